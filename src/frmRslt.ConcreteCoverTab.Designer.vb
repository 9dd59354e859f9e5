Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre13)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre12)
        Me.Pnl_Nre1.Controls.Add(Me.Label49)
        Me.Pnl_Nre1.Controls.Add(Me.Label5)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre04)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre03)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre05)
        Me.Pnl_Nre1.Location = New System.Drawing.Point(7, 28)
        Me.Pnl_Nre1.Name = "Pnl_Nre1"
        Me.Pnl_Nre1.Size = New System.Drawing.Size(394, 22)
        Me.Pnl_Nre1.TabIndex = 16
        '
        'Lbl_Nre10
        '
        Me.Lbl_Nre10.AutoSize = True
        Me.Lbl_Nre10.Location = New System.Drawing.Point(218, 5)
        Me.Lbl_Nre10.Name = "Lbl_Nre10"
        Me.Lbl_Nre10.Size = New System.Drawing.Size(51, 12)
        Me.Lbl_Nre10.TabIndex = 22
        Me.Lbl_Nre10.Text = "/ ΣβL="
        '
        'Lbl_Nre11
        '
        Me.Lbl_Nre11.AutoSize = True
        Me.Lbl_Nre11.Location = New System.Drawing.Point(275, 5)
        Me.Lbl_Nre11.Name = "Lbl_Nre11"
        Me.Lbl_Nre11.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_Nre11.TabIndex = 21
        Me.Lbl_Nre11.Text = "*.**/β"
        '
        'Lbl_Nre13
        '
        Me.Lbl_Nre13.AutoSize = True
        Me.Lbl_Nre13.Location = New System.Drawing.Point(347, 5)
        Me.Lbl_Nre13.Name = "Lbl_Nre13"
        Me.Lbl_Nre13.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_Nre13.TabIndex = 20
        Me.Lbl_Nre13.Text = "*.**/β"
        '
        'Lbl_Nre12
        '
        Me.Lbl_Nre12.AutoSize = True
        Me.Lbl_Nre12.Location = New System.Drawing.Point(324, 5)
        Me.Lbl_Nre12.Name = "Lbl_Nre12"
        Me.Lbl_Nre12.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nre12.TabIndex = 19
        Me.Lbl_Nre12.Text = "≦"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(3, 5)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(53, 12)
        Me.Label49.TabIndex = 16
        Me.Label49.Text = "継手根入"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(193, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(22, 12)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "(m)"
        '
        'Lbl_Nre04
        '
        Me.Lbl_Nre04.AutoSize = True
        Me.Lbl_Nre04.Location = New System.Drawing.Point(129, 5)
        Me.Lbl_Nre04.Name = "Lbl_Nre04"
        Me.Lbl_Nre04.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nre04.TabIndex = 9
        Me.Lbl_Nre04.Text = "≦"
        '
        'Lbl_Nre03
        '
        Me.Lbl_Nre03.AutoSize = True
        Me.Lbl_Nre03.Location = New System.Drawing.Point(62, 5)
        Me.Lbl_Nre03.Name = "Lbl_Nre03"
        Me.Lbl_Nre03.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_Nre03.TabIndex = 12
        Me.Lbl_Nre03.Text = "L = ***.***"
        '
        'Lbl_Nre05
        '
        Me.Lbl_Nre05.AutoSize = True
        Me.Lbl_Nre05.Location = New System.Drawing.Point(148, 5)
        Me.Lbl_Nre05.Name = "Lbl_Nre05"
        Me.Lbl_Nre05.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_Nre05.TabIndex = 10
        Me.Lbl_Nre05.Text = "***.***"
        '
        'Pnl_Nre0
        '
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre06)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre09)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre08)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre07)
        Me.Pnl_Nre0.Controls.Add(Me.Label39)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre02)
        Me.Pnl_Nre0.Controls.Add(Me.Label21)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre01)
        Me.Pnl_Nre0.Controls.Add(Me.Lbl_Nre00)
        Me.Pnl_Nre0.Location = New System.Drawing.Point(7, 5)
        Me.Pnl_Nre0.Name = "Pnl_Nre0"
        Me.Pnl_Nre0.Size = New System.Drawing.Size(394, 22)
        Me.Pnl_Nre0.TabIndex = 15
        '
        'Lbl_Nre06
        '
        Me.Lbl_Nre06.AutoSize = True
        Me.Lbl_Nre06.Location = New System.Drawing.Point(218, 5)
        Me.Lbl_Nre06.Name = "Lbl_Nre06"
        Me.Lbl_Nre06.Size = New System.Drawing.Size(51, 12)
        Me.Lbl_Nre06.TabIndex = 19
        Me.Lbl_Nre06.Text = "/ ΣβL="
        '
        'Lbl_Nre09
        '
        Me.Lbl_Nre09.AutoSize = True
        Me.Lbl_Nre09.Location = New System.Drawing.Point(347, 5)
        Me.Lbl_Nre09.Name = "Lbl_Nre09"
        Me.Lbl_Nre09.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_Nre09.TabIndex = 17
        Me.Lbl_Nre09.Text = "*.**/β"
        '
        'Lbl_Nre08
        '
        Me.Lbl_Nre08.AutoSize = True
        Me.Lbl_Nre08.Location = New System.Drawing.Point(324, 5)
        Me.Lbl_Nre08.Name = "Lbl_Nre08"
        Me.Lbl_Nre08.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nre08.TabIndex = 16
        Me.Lbl_Nre08.Text = "≦"
        '
        'Lbl_Nre07
        '
        Me.Lbl_Nre07.AutoSize = True
        Me.Lbl_Nre07.Location = New System.Drawing.Point(275, 5)
        Me.Lbl_Nre07.Name = "Lbl_Nre07"
        Me.Lbl_Nre07.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_Nre07.TabIndex = 18
        Me.Lbl_Nre07.Text = "*.**/β"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(3, 5)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(52, 12)
        Me.Label39.TabIndex = 15
        Me.Label39.Text = "根入れ長"
        '
        'Lbl_Nre02
        '
        Me.Lbl_Nre02.AutoSize = True
        Me.Lbl_Nre02.Location = New System.Drawing.Point(148, 5)
        Me.Lbl_Nre02.Name = "Lbl_Nre02"
        Me.Lbl_Nre02.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_Nre02.TabIndex = 7
        Me.Lbl_Nre02.Text = "***.***"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(193, 5)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 12)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "(m)"
        '
        'Lbl_Nre01
        '
        Me.Lbl_Nre01.AutoSize = True
        Me.Lbl_Nre01.Location = New System.Drawing.Point(129, 5)
        Me.Lbl_Nre01.Name = "Lbl_Nre01"
        Me.Lbl_Nre01.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Nre01.TabIndex = 6
        Me.Lbl_Nre01.Text = "≦"
        '
        'Lbl_Nre00
        '
        Me.Lbl_Nre00.AutoSize = True
        Me.Lbl_Nre00.Location = New System.Drawing.Point(62, 5)
        Me.Lbl_Nre00.Name = "Lbl_Nre00"
        Me.Lbl_Nre00.Size = New System.Drawing.Size(63, 12)
        Me.Lbl_Nre00.TabIndex = 11
        Me.Lbl_Nre00.Text = "L = ***.***"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Location = New System.Drawing.Point(110, 3)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(302, 41)
        Me.Panel35.TabIndex = 4
        '
        'Tab_P004
        '
        Me.Tab_P004.Controls.Add(Me.Panel49)
        Me.Tab_P004.Controls.Add(Me.Panel50)
        Me.Tab_P004.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P004.Name = "Tab_P004"
        Me.Tab_P004.Size = New System.Drawing.Size(560, 227)
        Me.Tab_P004.TabIndex = 4
        Me.Tab_P004.Text = "コンクリート被覆"
        Me.Tab_P004.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.Txt_Lst02)
        Me.Panel49.Controls.Add(Me.Label41)
        Me.Panel49.Controls.Add(Me.Btn_gm407)
        Me.Panel49.Controls.Add(Me.Btn_gm406)
        Me.Panel49.Controls.Add(Me.Btn_gm405)
        Me.Panel49.Controls.Add(Me.Btn_gm404)
        Me.Panel49.Location = New System.Drawing.Point(80, 201)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(207, 26)
        Me.Panel49.TabIndex = 14
        '
        'Txt_Lst02
        '
        Me.Txt_Lst02.Location = New System.Drawing.Point(34, 2)
        Me.Txt_Lst02.Name = "Txt_Lst02"
        Me.Txt_Lst02.Size = New System.Drawing.Size(44, 19)
        Me.Txt_Lst02.TabIndex = 6
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(3, 5)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(30, 12)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "Page"
        '
        'Btn_gm407
        '
        Me.Btn_gm407.Location = New System.Drawing.Point(176, 2)
        Me.Btn_gm407.Name = "Btn_gm407"
        Me.Btn_gm407.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm407.TabIndex = 4
        Me.Btn_gm407.Text = ">>"
        Me.Btn_gm407.UseVisualStyleBackColor = True
        '
        'Btn_gm406
        '
        Me.Btn_gm406.Location = New System.Drawing.Point(149, 2)
        Me.Btn_gm406.Name = "Btn_gm406"
        Me.Btn_gm406.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm406.TabIndex = 3
        Me.Btn_gm406.Text = ">"
        Me.Btn_gm406.UseVisualStyleBackColor = True
        '
        'Btn_gm405
        '
        Me.Btn_gm405.Location = New System.Drawing.Point(122, 2)
        Me.Btn_gm405.Name = "Btn_gm405"
        Me.Btn_gm405.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm405.TabIndex = 2
        Me.Btn_gm405.Text = "<"
        Me.Btn_gm405.UseVisualStyleBackColor = True
        '
        'Btn_gm404
        '
        Me.Btn_gm404.Location = New System.Drawing.Point(95, 2)
        Me.Btn_gm404.Name = "Btn_gm404"
        Me.Btn_gm404.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm404.TabIndex = 1
        Me.Btn_gm404.Text = "<<"
        Me.Btn_gm404.UseVisualStyleBackColor = True
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.Panel162)
        Me.Panel50.Controls.Add(Me.Pnl_gm402)
        Me.Panel50.Controls.Add(Me.Pnl_gm403)
        Me.Panel50.Controls.Add(Me.Pnl_gm401)
        Me.Panel50.Controls.Add(Me.Pnl_gm400)
        Me.Panel50.Controls.Add(Me.Panel59)
        Me.Panel50.Location = New System.Drawing.Point(80, 6)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(461, 191)
        Me.Panel50.TabIndex = 13
        '
        'Panel162
        '
        Me.Panel162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel162.Controls.Add(Me.Cmb_Edt40)
        Me.Panel162.Controls.Add(Me.Label27)
        Me.Panel162.Location = New System.Drawing.Point(350, 3)
        Me.Panel162.Name = "Panel162"
        Me.Panel162.Size = New System.Drawing.Size(62, 41)
        Me.Panel162.TabIndex = 15
        '
        'Cmb_Edt40
        '
        Me.Cmb_Edt40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edt40.FormattingEnabled = True
        Me.Cmb_Edt40.Location = New System.Drawing.Point(-1, 20)
        Me.Cmb_Edt40.Name = "Cmb_Edt40"
        Me.Cmb_Edt40.Size = New System.Drawing.Size(62, 20)
        Me.Cmb_Edt40.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(9, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 12)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "鉄筋径"
        '
        'Pnl_gm402
        '
        Me.Pnl_gm402.Controls.Add(Me.Panel48)
        Me.Pnl_gm402.Controls.Add(Me.Panel36)
        Me.Pnl_gm402.Controls.Add(Me.Panel40)
        Me.Pnl_gm402.Controls.Add(Me.Panel42)
        Me.Pnl_gm402.Controls.Add(Me.Panel43)
        Me.Pnl_gm402.Controls.Add(Me.Panel46)
        Me.Pnl_gm402.Location = New System.Drawing.Point(2, 104)
        Me.Pnl_gm402.Name = "Pnl_gm402"
        Me.Pnl_gm402.Size = New System.Drawing.Size(431, 55)
        Me.Pnl_gm402.TabIndex = 17
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label82)
        Me.Panel48.Location = New System.Drawing.Point(1, 27)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(108, 28)
        Me.Panel48.TabIndex = 26
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(28, 7)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(53, 12)
        Me.Label82.TabIndex = 2
        Me.Label82.Text = "使用限界"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Lbl_c_Gnk3)
        Me.Panel36.Controls.Add(Me.Lbl_c_Gnk4)
        Me.Panel36.Controls.Add(Me.Lbl_c_Gnk5)
        Me.Panel36.Location = New System.Drawing.Point(170, 27)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(240, 28)
        Me.Panel36.TabIndex = 25
        '
        'Lbl_c_Gnk3
        '
        Me.Lbl_c_Gnk3.AutoSize = True
        Me.Lbl_c_Gnk3.Location = New System.Drawing.Point(16, 7)
        Me.Lbl_c_Gnk3.Name = "Lbl_c_Gnk3"
        Me.Lbl_c_Gnk3.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Gnk3.TabIndex = 5
        Me.Lbl_c_Gnk3.Text = "***.***"
        '
        'Lbl_c_Gnk4
        '
        Me.Lbl_c_Gnk4.AutoSize = True
        Me.Lbl_c_Gnk4.Location = New System.Drawing.Point(83, 7)
        Me.Lbl_c_Gnk4.Name = "Lbl_c_Gnk4"
        Me.Lbl_c_Gnk4.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_c_Gnk4.TabIndex = 6
        Me.Lbl_c_Gnk4.Text = "≦"
        '
        'Lbl_c_Gnk5
        '
        Me.Lbl_c_Gnk5.AutoSize = True
        Me.Lbl_c_Gnk5.Location = New System.Drawing.Point(120, 7)
        Me.Lbl_c_Gnk5.Name = "Lbl_c_Gnk5"
        Me.Lbl_c_Gnk5.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Gnk5.TabIndex = 7
        Me.Lbl_c_Gnk5.Text = "***.***"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label34)
        Me.Panel40.Location = New System.Drawing.Point(108, 27)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(63, 28)
        Me.Panel40.TabIndex = 24
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 1)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(48, 24)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "曲げ　　ひび割れ"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label35)
        Me.Panel42.Location = New System.Drawing.Point(108, 0)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(63, 28)
        Me.Panel42.TabIndex = 23
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(17, 7)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 12)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "曲げ"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label36)
        Me.Panel43.Location = New System.Drawing.Point(1, 0)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(108, 28)
        Me.Panel43.TabIndex = 22
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(28, 7)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 12)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "終局限界"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Lbl_c_Gnk0)
        Me.Panel46.Controls.Add(Me.Lbl_c_Gnk1)
        Me.Panel46.Controls.Add(Me.Lbl_c_Gnk2)
        Me.Panel46.Location = New System.Drawing.Point(170, 0)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(240, 28)
        Me.Panel46.TabIndex = 21
        '
        'Lbl_c_Gnk0
        '
        Me.Lbl_c_Gnk0.AutoSize = True
        Me.Lbl_c_Gnk0.Location = New System.Drawing.Point(16, 7)
        Me.Lbl_c_Gnk0.Name = "Lbl_c_Gnk0"
        Me.Lbl_c_Gnk0.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Gnk0.TabIndex = 5
        Me.Lbl_c_Gnk0.Text = "***.***"
        '
        'Lbl_c_Gnk1
        '
        Me.Lbl_c_Gnk1.AutoSize = True
        Me.Lbl_c_Gnk1.Location = New System.Drawing.Point(83, 7)
        Me.Lbl_c_Gnk1.Name = "Lbl_c_Gnk1"
        Me.Lbl_c_Gnk1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_c_Gnk1.TabIndex = 6
        Me.Lbl_c_Gnk1.Text = "≦"
        '
        'Lbl_c_Gnk2
        '
        Me.Lbl_c_Gnk2.AutoSize = True
        Me.Lbl_c_Gnk2.Location = New System.Drawing.Point(120, 7)
        Me.Lbl_c_Gnk2.Name = "Lbl_c_Gnk2"
        Me.Lbl_c_Gnk2.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Gnk2.TabIndex = 7
        Me.Lbl_c_Gnk2.Text = "***.***"
        '
        'Pnl_gm403
        '
        Me.Pnl_gm403.Controls.Add(Me.Panel161)
        Me.Pnl_gm403.Controls.Add(Me.Panel30)
        Me.Pnl_gm403.Controls.Add(Me.Panel52)
        Me.Pnl_gm403.Controls.Add(Me.Panel28)
        Me.Pnl_gm403.Controls.Add(Me.Panel45)
        Me.Pnl_gm403.Location = New System.Drawing.Point(5, 161)
        Me.Pnl_gm403.Name = "Pnl_gm403"
        Me.Pnl_gm403.Size = New System.Drawing.Size(431, 55)
        Me.Pnl_gm403.TabIndex = 18
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.Lbl_c_Std3)
        Me.Panel161.Controls.Add(Me.Lbl_c_Std4)
        Me.Panel161.Controls.Add(Me.Lbl_c_Std5)
        Me.Panel161.Controls.Add(Me.Label105)
        Me.Panel161.Location = New System.Drawing.Point(170, 27)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(240, 28)
        Me.Panel161.TabIndex = 20
        '
        'Lbl_c_Std3
        '
        Me.Lbl_c_Std3.AutoSize = True
        Me.Lbl_c_Std3.Location = New System.Drawing.Point(16, 7)
        Me.Lbl_c_Std3.Name = "Lbl_c_Std3"
        Me.Lbl_c_Std3.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Std3.TabIndex = 5
        Me.Lbl_c_Std3.Text = "***.***"
        '
        'Lbl_c_Std4
        '
        Me.Lbl_c_Std4.AutoSize = True
        Me.Lbl_c_Std4.Location = New System.Drawing.Point(83, 7)
        Me.Lbl_c_Std4.Name = "Lbl_c_Std4"
        Me.Lbl_c_Std4.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_c_Std4.TabIndex = 6
        Me.Lbl_c_Std4.Text = "≦"
        '
        'Lbl_c_Std5
        '
        Me.Lbl_c_Std5.AutoSize = True
        Me.Lbl_c_Std5.Location = New System.Drawing.Point(120, 7)
        Me.Lbl_c_Std5.Name = "Lbl_c_Std5"
        Me.Lbl_c_Std5.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Std5.TabIndex = 7
        Me.Lbl_c_Std5.Text = "***.***"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(197, 7)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(25, 12)
        Me.Label105.TabIndex = 2
        Me.Label105.Text = "(本)"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label24)
        Me.Panel30.Location = New System.Drawing.Point(1, 0)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(108, 55)
        Me.Panel30.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(36, 24)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(38, 12)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "スタッド"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label93)
        Me.Panel52.Location = New System.Drawing.Point(108, 27)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(63, 28)
        Me.Panel52.TabIndex = 19
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(17, 7)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(29, 12)
        Me.Label93.TabIndex = 2
        Me.Label93.Text = "下部"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Lbl_c_Std0)
        Me.Panel28.Controls.Add(Me.Lbl_c_Std1)
        Me.Panel28.Controls.Add(Me.Lbl_c_Std2)
        Me.Panel28.Controls.Add(Me.Label22)
        Me.Panel28.Location = New System.Drawing.Point(170, 0)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(240, 28)
        Me.Panel28.TabIndex = 10
        '
        'Lbl_c_Std0
        '
        Me.Lbl_c_Std0.AutoSize = True
        Me.Lbl_c_Std0.Location = New System.Drawing.Point(16, 7)
        Me.Lbl_c_Std0.Name = "Lbl_c_Std0"
        Me.Lbl_c_Std0.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Std0.TabIndex = 5
        Me.Lbl_c_Std0.Text = "***.***"
        '
        'Lbl_c_Std1
        '
        Me.Lbl_c_Std1.AutoSize = True
        Me.Lbl_c_Std1.Location = New System.Drawing.Point(83, 7)
        Me.Lbl_c_Std1.Name = "Lbl_c_Std1"
        Me.Lbl_c_Std1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_c_Std1.TabIndex = 6
        Me.Lbl_c_Std1.Text = "≦"
        '
        'Lbl_c_Std2
        '
        Me.Lbl_c_Std2.AutoSize = True
        Me.Lbl_c_Std2.Location = New System.Drawing.Point(120, 7)
        Me.Lbl_c_Std2.Name = "Lbl_c_Std2"
        Me.Lbl_c_Std2.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Std2.TabIndex = 7
        Me.Lbl_c_Std2.Text = "***.***"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(197, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(25, 12)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "(本)"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label84)
        Me.Panel45.Location = New System.Drawing.Point(108, 0)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(63, 28)
        Me.Panel45.TabIndex = 18
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(17, 7)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(29, 12)
        Me.Label84.TabIndex = 2
        Me.Label84.Text = "上部"
        '
        'Pnl_gm401
        '
        Me.Pnl_gm401.Controls.Add(Me.Panel53)
        Me.Pnl_gm401.Controls.Add(Me.Panel60)
        Me.Pnl_gm401.Controls.Add(Me.Panel54)
        Me.Pnl_gm401.Location = New System.Drawing.Point(2, 47)
        Me.Pnl_gm401.Name = "Pnl_gm401"
        Me.Pnl_gm401.Size = New System.Drawing.Size(433, 55)
        Me.Pnl_gm401.TabIndex = 16
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label43)
        Me.Panel53.Location = New System.Drawing.Point(1, 0)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(108, 55)
        Me.Panel53.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(33, 22)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(41, 12)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "応力度"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Lbl_KJ401)
        Me.Panel60.Location = New System.Drawing.Point(108, 0)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(63, 55)
        Me.Panel60.TabIndex = 5
        '
        'Lbl_KJ401
        '
        Me.Lbl_KJ401.AutoSize = True
        Me.Lbl_KJ401.Location = New System.Drawing.Point(17, 22)
        Me.Lbl_KJ401.Name = "Lbl_KJ401"
        Me.Lbl_KJ401.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_KJ401.TabIndex = 2
        Me.Lbl_KJ401.Text = "圧縮"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Pnl_Joken401)
        Me.Panel54.Controls.Add(Me.Pnl_Joken400)
        Me.Panel54.Location = New System.Drawing.Point(170, 0)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(240, 55)
        Me.Panel54.TabIndex = 8
        '
        'Pnl_Joken401
        '
        Me.Pnl_Joken401.Controls.Add(Me.Lbl_c_Ork3)
        Me.Pnl_Joken401.Controls.Add(Me.Panel55)
        Me.Pnl_Joken401.Controls.Add(Me.Lbl_c_Ork4)
        Me.Pnl_Joken401.Controls.Add(Me.Lbl_c_Ork5)
        Me.Pnl_Joken401.Location = New System.Drawing.Point(2, 29)
        Me.Pnl_Joken401.Name = "Pnl_Joken401"
        Me.Pnl_Joken401.Size = New System.Drawing.Size(233, 18)
        Me.Pnl_Joken401.TabIndex = 11
        '
        'Lbl_c_Ork3
        '
        Me.Lbl_c_Ork3.AutoSize = True
        Me.Lbl_c_Ork3.Location = New System.Drawing.Point(14, 3)
        Me.Lbl_c_Ork3.Name = "Lbl_c_Ork3"
        Me.Lbl_c_Ork3.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Ork3.TabIndex = 2
        Me.Lbl_c_Ork3.Text = "***.***"
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.Label80)
        Me.Panel55.Controls.Add(Me.Lbl_c_Ork7)
        Me.Panel55.Location = New System.Drawing.Point(172, 0)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(57, 18)
        Me.Panel55.TabIndex = 9
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(33, 0)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(8, 8)
        Me.Label80.TabIndex = 3
        Me.Label80.Text = "2"
        '
        'Lbl_c_Ork7
        '
        Me.Lbl_c_Ork7.AutoSize = True
        Me.Lbl_c_Ork7.Location = New System.Drawing.Point(2, 4)
        Me.Lbl_c_Ork7.Name = "Lbl_c_Ork7"
        Me.Lbl_c_Ork7.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_c_Ork7.TabIndex = 7
        Me.Lbl_c_Ork7.Text = "(kN/m )"
        '
        'Lbl_c_Ork4
        '
        Me.Lbl_c_Ork4.AutoSize = True
        Me.Lbl_c_Ork4.Location = New System.Drawing.Point(81, 3)
        Me.Lbl_c_Ork4.Name = "Lbl_c_Ork4"
        Me.Lbl_c_Ork4.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_c_Ork4.TabIndex = 3
        Me.Lbl_c_Ork4.Text = "≦"
        '
        'Lbl_c_Ork5
        '
        Me.Lbl_c_Ork5.AutoSize = True
        Me.Lbl_c_Ork5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_c_Ork5.Location = New System.Drawing.Point(118, 3)
        Me.Lbl_c_Ork5.Name = "Lbl_c_Ork5"
        Me.Lbl_c_Ork5.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Ork5.TabIndex = 4
        Me.Lbl_c_Ork5.Text = "***.***"
        '
        'Pnl_Joken400
        '
        Me.Pnl_Joken400.Controls.Add(Me.Lbl_c_Ork0)
        Me.Pnl_Joken400.Controls.Add(Me.Panel44)
        Me.Pnl_Joken400.Controls.Add(Me.Lbl_c_Ork1)
        Me.Pnl_Joken400.Controls.Add(Me.Lbl_c_Ork2)
        Me.Pnl_Joken400.Location = New System.Drawing.Point(2, 7)
        Me.Pnl_Joken400.Name = "Pnl_Joken400"
        Me.Pnl_Joken400.Size = New System.Drawing.Size(233, 18)
        Me.Pnl_Joken400.TabIndex = 10
        '
        'Lbl_c_Ork0
        '
        Me.Lbl_c_Ork0.AutoSize = True
        Me.Lbl_c_Ork0.Location = New System.Drawing.Point(14, 3)
        Me.Lbl_c_Ork0.Name = "Lbl_c_Ork0"
        Me.Lbl_c_Ork0.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Ork0.TabIndex = 2
        Me.Lbl_c_Ork0.Text = "***.***"
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.Lbl_c_Ork8)
        Me.Panel44.Controls.Add(Me.Lbl_c_Ork6)
        Me.Panel44.Location = New System.Drawing.Point(172, 0)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(57, 18)
        Me.Panel44.TabIndex = 9
        '
        'Lbl_c_Ork8
        '
        Me.Lbl_c_Ork8.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_c_Ork8.Location = New System.Drawing.Point(33, 0)
        Me.Lbl_c_Ork8.Name = "Lbl_c_Ork8"
        Me.Lbl_c_Ork8.Size = New System.Drawing.Size(8, 8)
        Me.Lbl_c_Ork8.TabIndex = 3
        Me.Lbl_c_Ork8.Text = "2"
        '
        'Lbl_c_Ork6
        '
        Me.Lbl_c_Ork6.AutoSize = True
        Me.Lbl_c_Ork6.Location = New System.Drawing.Point(2, 4)
        Me.Lbl_c_Ork6.Name = "Lbl_c_Ork6"
        Me.Lbl_c_Ork6.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_c_Ork6.TabIndex = 7
        Me.Lbl_c_Ork6.Text = "(kN/m )"
        '
        'Lbl_c_Ork1
        '
        Me.Lbl_c_Ork1.AutoSize = True
        Me.Lbl_c_Ork1.Location = New System.Drawing.Point(81, 3)
        Me.Lbl_c_Ork1.Name = "Lbl_c_Ork1"
        Me.Lbl_c_Ork1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_c_Ork1.TabIndex = 3
        Me.Lbl_c_Ork1.Text = "≦"
        '
        'Lbl_c_Ork2
        '
        Me.Lbl_c_Ork2.AutoSize = True
        Me.Lbl_c_Ork2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lbl_c_Ork2.Location = New System.Drawing.Point(118, 3)
        Me.Lbl_c_Ork2.Name = "Lbl_c_Ork2"
        Me.Lbl_c_Ork2.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_c_Ork2.TabIndex = 4
        Me.Lbl_c_Ork2.Text = "***.***"
        '
        'Pnl_gm400
        '
        Me.Pnl_gm400.Controls.Add(Me.Btn_gm403)
        Me.Pnl_gm400.Controls.Add(Me.Btn_gm402)
        Me.Pnl_gm400.Controls.Add(Me.Btn_gm401)
        Me.Pnl_gm400.Controls.Add(Me.Btn_gm400)
        Me.Pnl_gm400.Controls.Add(Me.Cmb_Lst04)
        Me.Pnl_gm400.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm400.Name = "Pnl_gm400"
        Me.Pnl_gm400.Size = New System.Drawing.Size(108, 41)
        Me.Pnl_gm400.TabIndex = 0
        '
        'Btn_gm403
        '
        Me.Btn_gm403.Location = New System.Drawing.Point(81, 20)
        Me.Btn_gm403.Name = "Btn_gm403"
        Me.Btn_gm403.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm403.TabIndex = 4
        Me.Btn_gm403.Text = ">>"
        Me.Btn_gm403.UseVisualStyleBackColor = True
        '
        'Btn_gm402
        '
        Me.Btn_gm402.Location = New System.Drawing.Point(54, 20)
        Me.Btn_gm402.Name = "Btn_gm402"
        Me.Btn_gm402.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm402.TabIndex = 3
        Me.Btn_gm402.Text = ">"
        Me.Btn_gm402.UseVisualStyleBackColor = True
        '
        'Btn_gm401
        '
        Me.Btn_gm401.Location = New System.Drawing.Point(27, 20)
        Me.Btn_gm401.Name = "Btn_gm401"
        Me.Btn_gm401.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm401.TabIndex = 2
        Me.Btn_gm401.Text = "<"
        Me.Btn_gm401.UseVisualStyleBackColor = True
        '
        'Btn_gm400
        '
        Me.Btn_gm400.Location = New System.Drawing.Point(0, 20)
        Me.Btn_gm400.Name = "Btn_gm400"
        Me.Btn_gm400.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm400.TabIndex = 1
        Me.Btn_gm400.Text = "<<"
        Me.Btn_gm400.UseVisualStyleBackColor = True
        '
        'Cmb_Lst04
        '
        Me.Cmb_Lst04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst04.FormattingEnabled = True
        Me.Cmb_Lst04.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst04.Name = "Cmb_Lst04"
        Me.Cmb_Lst04.Size = New System.Drawing.Size(107, 20)
        Me.Cmb_Lst04.TabIndex = 1
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Lbl_KJ400)
        Me.Panel59.Location = New System.Drawing.Point(110, 3)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(241, 41)
        Me.Panel59.TabIndex = 4
        '
        'Lbl_KJ400
        '
        Me.Lbl_KJ400.AutoSize = True
        Me.Lbl_KJ400.Location = New System.Drawing.Point(41, 13)
        Me.Lbl_KJ400.Name = "Lbl_KJ400"
        Me.Lbl_KJ400.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_KJ400.TabIndex = 2
        Me.Lbl_KJ400.Text = "検討条件"
        '
        'Tab_P200
        '
        Me.Tab_P200.Controls.Add(Me.Panel62)
        Me.Tab_P200.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P200.Name = "Tab_P200"
        Me.Tab_P200.Size = New System.Drawing.Size(573, 363)
        Me.Tab_P200.TabIndex = 5
        Me.Tab_P200.Text = "カーテン版"
        Me.Tab_P200.UseVisualStyleBackColor = True
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.Pnl_gm502)
        Me.Panel62.Controls.Add(Me.Pnl_gm511)
        Me.Panel62.Controls.Add(Me.Pnl_gm501)
        Me.Panel62.Controls.Add(Me.Pnl_gm510)
        Me.Panel62.Controls.Add(Me.Pnl_gm503)
        Me.Panel62.Controls.Add(Me.Pnl_gm500)
        Me.Panel62.Controls.Add(Me.Pnl_gm504)
        Me.Panel62.Location = New System.Drawing.Point(76, 3)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(478, 339)
        Me.Panel62.TabIndex = 13
        '
        'Pnl_gm502
        '
        Me.Pnl_gm502.Controls.Add(Me.Panel142)
        Me.Pnl_gm502.Controls.Add(Me.Panel137)
        Me.Pnl_gm502.Controls.Add(Me.Panel130)
        Me.Pnl_gm502.Controls.Add(Me.Panel131)
        Me.Pnl_gm502.Controls.Add(Me.Panel133)
        Me.Pnl_gm502.Controls.Add(Me.Panel135)
        Me.Pnl_gm502.Controls.Add(Me.Panel107)
        Me.Pnl_gm502.Controls.Add(Me.Panel122)
        Me.Pnl_gm502.Controls.Add(Me.Panel105)
        Me.Pnl_gm502.Controls.Add(Me.Panel104)
        Me.Pnl_gm502.Controls.Add(Me.Panel101)
        Me.Pnl_gm502.Controls.Add(Me.Panel100)
        Me.Pnl_gm502.Controls.Add(Me.Panel106)
        Me.Pnl_gm502.Controls.Add(Me.Panel108)
        Me.Pnl_gm502.Controls.Add(Me.Panel110)
        Me.Pnl_gm502.Controls.Add(Me.Panel112)
        Me.Pnl_gm502.Controls.Add(Me.Panel115)
        Me.Pnl_gm502.Controls.Add(Me.Panel116)
        Me.Pnl_gm502.Controls.Add(Me.Panel118)
        Me.Pnl_gm502.Controls.Add(Me.Panel119)
        Me.Pnl_gm502.Controls.Add(Me.Panel120)
        Me.Pnl_gm502.Controls.Add(Me.Panel121)
        Me.Pnl_gm502.Controls.Add(Me.Panel123)
        Me.Pnl_gm502.Controls.Add(Me.Panel124)
        Me.Pnl_gm502.Controls.Add(Me.Panel125)
        Me.Pnl_gm502.Controls.Add(Me.Panel126)
        Me.Pnl_gm502.Controls.Add(Me.Panel127)
        Me.Pnl_gm502.Controls.Add(Me.Panel128)
        Me.Pnl_gm502.Controls.Add(Me.Panel129)
        Me.Pnl_gm502.Location = New System.Drawing.Point(36, 93)
        Me.Pnl_gm502.Name = "Pnl_gm502"
        Me.Pnl_gm502.Size = New System.Drawing.Size(417, 211)
        Me.Pnl_gm502.TabIndex = 21
        '
        'Panel142
        '
        Me.Panel142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel142.Controls.Add(Me.Lbl_cwg032)
        Me.Panel142.Controls.Add(Me.Lbl_cwg031)
        Me.Panel142.Controls.Add(Me.Lbl_cwg030)
        Me.Panel142.Controls.Add(Me.ShapeContainer31)
        Me.Panel142.Location = New System.Drawing.Point(108, 180)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(302, 19)
        Me.Panel142.TabIndex = 41
        '
        'Lbl_cwg032
        '
        Me.Lbl_cwg032.AutoSize = True
        Me.Lbl_cwg032.Location = New System.Drawing.Point(168, 3)
        Me.Lbl_cwg032.Name = "Lbl_cwg032"
        Me.Lbl_cwg032.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg032.TabIndex = 10
        Me.Lbl_cwg032.Text = "1.000"
        '
        'Lbl_cwg031
        '
        Me.Lbl_cwg031.AutoSize = True
        Me.Lbl_cwg031.Location = New System.Drawing.Point(141, 3)
        Me.Lbl_cwg031.Name = "Lbl_cwg031"
        Me.Lbl_cwg031.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg031.TabIndex = 9
        Me.Lbl_cwg031.Text = "≦"
        '
        'Lbl_cwg030
        '
        Me.Lbl_cwg030.AutoSize = True
        Me.Lbl_cwg030.Location = New System.Drawing.Point(100, 3)
        Me.Lbl_cwg030.Name = "Lbl_cwg030"
        Me.Lbl_cwg030.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg030.TabIndex = 8
        Me.Lbl_cwg030.Text = "*.***"
        '
        'ShapeContainer31
        '
        Me.ShapeContainer31.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer31.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer31.Name = "ShapeContainer31"
        Me.ShapeContainer31.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg006})
        Me.ShapeContainer31.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer31.TabIndex = 11
        Me.ShapeContainer31.TabStop = False
        '
        'Lin_CWg006
        '
        Me.Lin_CWg006.Name = "Lin_CWg006"
        Me.Lin_CWg006.X1 = 1
        Me.Lin_CWg006.X2 = 300
        Me.Lin_CWg006.Y1 = 16
        Me.Lin_CWg006.Y2 = 0
        '
        'Panel137
        '
        Me.Panel137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel137.Controls.Add(Me.Lbl_cwg029)
        Me.Panel137.Controls.Add(Me.Lbl_cwg028)
        Me.Panel137.Controls.Add(Me.Lbl_cwg027)
        Me.Panel137.Controls.Add(Me.ShapeContainer30)
        Me.Panel137.Location = New System.Drawing.Point(108, 162)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(302, 19)
        Me.Panel137.TabIndex = 40
        '
        'Lbl_cwg029
        '
        Me.Lbl_cwg029.AutoSize = True
        Me.Lbl_cwg029.Location = New System.Drawing.Point(168, 3)
        Me.Lbl_cwg029.Name = "Lbl_cwg029"
        Me.Lbl_cwg029.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg029.TabIndex = 10
        Me.Lbl_cwg029.Text = "1.000"
        '
        'Lbl_cwg028
        '
        Me.Lbl_cwg028.AutoSize = True
        Me.Lbl_cwg028.Location = New System.Drawing.Point(141, 3)
        Me.Lbl_cwg028.Name = "Lbl_cwg028"
        Me.Lbl_cwg028.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg028.TabIndex = 9
        Me.Lbl_cwg028.Text = "≦"
        '
        'Lbl_cwg027
        '
        Me.Lbl_cwg027.AutoSize = True
        Me.Lbl_cwg027.Location = New System.Drawing.Point(100, 3)
        Me.Lbl_cwg027.Name = "Lbl_cwg027"
        Me.Lbl_cwg027.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg027.TabIndex = 8
        Me.Lbl_cwg027.Text = "*.***"
        '
        'ShapeContainer30
        '
        Me.ShapeContainer30.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer30.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer30.Name = "ShapeContainer30"
        Me.ShapeContainer30.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg005})
        Me.ShapeContainer30.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer30.TabIndex = 11
        Me.ShapeContainer30.TabStop = False
        '
        'Lin_CWg005
        '
        Me.Lin_CWg005.Name = "Lin_CWg005"
        Me.Lin_CWg005.X1 = 1
        Me.Lin_CWg005.X2 = 300
        Me.Lin_CWg005.Y1 = 16
        Me.Lin_CWg005.Y2 = 0
        '
        'Panel130
        '
        Me.Panel130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel130.Controls.Add(Me.Label48)
        Me.Panel130.Location = New System.Drawing.Point(57, 144)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(52, 19)
        Me.Panel130.TabIndex = 39
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(29, 12)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "鉄筋"
        '
        'Panel131
        '
        Me.Panel131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel131.Controls.Add(Me.Label51)
        Me.Panel131.Location = New System.Drawing.Point(57, 126)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(52, 19)
        Me.Panel131.TabIndex = 38
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(3, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 12)
        Me.Label51.TabIndex = 2
        Me.Label51.Text = "ｺﾝｸﾘｰﾄ"
        '
        'Panel133
        '
        Me.Panel133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel133.Controls.Add(Me.Lbl_cwg026)
        Me.Panel133.Controls.Add(Me.Lbl_cwg025)
        Me.Panel133.Controls.Add(Me.Lbl_cwg024)
        Me.Panel133.Controls.Add(Me.ShapeContainer29)
        Me.Panel133.Location = New System.Drawing.Point(108, 144)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(302, 19)
        Me.Panel133.TabIndex = 37
        '
        'Lbl_cwg026
        '
        Me.Lbl_cwg026.AutoSize = True
        Me.Lbl_cwg026.Location = New System.Drawing.Point(169, 3)
        Me.Lbl_cwg026.Name = "Lbl_cwg026"
        Me.Lbl_cwg026.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg026.TabIndex = 10
        Me.Lbl_cwg026.Text = "1.000"
        '
        'Lbl_cwg025
        '
        Me.Lbl_cwg025.AutoSize = True
        Me.Lbl_cwg025.Location = New System.Drawing.Point(142, 3)
        Me.Lbl_cwg025.Name = "Lbl_cwg025"
        Me.Lbl_cwg025.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg025.TabIndex = 9
        Me.Lbl_cwg025.Text = "≦"
        '
        'Lbl_cwg024
        '
        Me.Lbl_cwg024.AutoSize = True
        Me.Lbl_cwg024.Location = New System.Drawing.Point(101, 3)
        Me.Lbl_cwg024.Name = "Lbl_cwg024"
        Me.Lbl_cwg024.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg024.TabIndex = 8
        Me.Lbl_cwg024.Text = "*.***"
        '
        'ShapeContainer29
        '
        Me.ShapeContainer29.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer29.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer29.Name = "ShapeContainer29"
        Me.ShapeContainer29.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg004})
        Me.ShapeContainer29.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer29.TabIndex = 11
        Me.ShapeContainer29.TabStop = False
        '
        'Lin_CWg004
        '
        Me.Lin_CWg004.Name = "Lin_CWg004"
        Me.Lin_CWg004.X1 = 1
        Me.Lin_CWg004.X2 = 300
        Me.Lin_CWg004.Y1 = 16
        Me.Lin_CWg004.Y2 = 0
        '
        'Panel135
        '
        Me.Panel135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel135.Controls.Add(Me.Lbl_cwg023)
        Me.Panel135.Controls.Add(Me.Lbl_cwg022)
    End Sub
End Class
