Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(16, 24)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(29, 12)
        Me.Label63.TabIndex = 12
        Me.Label63.Text = "下部"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(16, 3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(29, 12)
        Me.Label61.TabIndex = 11
        Me.Label61.Text = "上部"
        '
        'Lbl_Ysc12
        '
        Me.Lbl_Ysc12.AutoSize = True
        Me.Lbl_Ysc12.Location = New System.Drawing.Point(196, 24)
        Me.Lbl_Ysc12.Name = "Lbl_Ysc12"
        Me.Lbl_Ysc12.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Ysc12.TabIndex = 10
        Me.Lbl_Ysc12.Text = "*.***"
        '
        'Lbl_Ysc11
        '
        Me.Lbl_Ysc11.AutoSize = True
        Me.Lbl_Ysc11.Location = New System.Drawing.Point(151, 25)
        Me.Lbl_Ysc11.Name = "Lbl_Ysc11"
        Me.Lbl_Ysc11.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Ysc11.TabIndex = 9
        Me.Lbl_Ysc11.Text = "≦"
        '
        'Lbl_Ysc10
        '
        Me.Lbl_Ysc10.AutoSize = True
        Me.Lbl_Ysc10.Location = New System.Drawing.Point(78, 24)
        Me.Lbl_Ysc10.Name = "Lbl_Ysc10"
        Me.Lbl_Ysc10.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Ysc10.TabIndex = 8
        Me.Lbl_Ysc10.Text = "*.***"
        '
        'Lbl_Ysc02
        '
        Me.Lbl_Ysc02.AutoSize = True
        Me.Lbl_Ysc02.Location = New System.Drawing.Point(196, 3)
        Me.Lbl_Ysc02.Name = "Lbl_Ysc02"
        Me.Lbl_Ysc02.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Ysc02.TabIndex = 7
        Me.Lbl_Ysc02.Text = "*.***"
        '
        'Lbl_Ysc01
        '
        Me.Lbl_Ysc01.AutoSize = True
        Me.Lbl_Ysc01.Location = New System.Drawing.Point(151, 4)
        Me.Lbl_Ysc01.Name = "Lbl_Ysc01"
        Me.Lbl_Ysc01.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Ysc01.TabIndex = 6
        Me.Lbl_Ysc01.Text = "≦"
        '
        'Lbl_Ysc00
        '
        Me.Lbl_Ysc00.AutoSize = True
        Me.Lbl_Ysc00.Location = New System.Drawing.Point(78, 3)
        Me.Lbl_Ysc00.Name = "Lbl_Ysc00"
        Me.Lbl_Ysc00.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Ysc00.TabIndex = 5
        Me.Lbl_Ysc00.Text = "*.***"
        '
        'Pnl_gm000
        '
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm003)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm002)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm001)
        Me.Pnl_gm000.Controls.Add(Me.Btn_gm000)
        Me.Pnl_gm000.Controls.Add(Me.Cmb_Lst00)
        Me.Pnl_gm000.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm000.Name = "Pnl_gm000"
        Me.Pnl_gm000.Size = New System.Drawing.Size(108, 41)
        Me.Pnl_gm000.TabIndex = 0
        '
        'Btn_gm003
        '
        Me.Btn_gm003.Location = New System.Drawing.Point(81, 20)
        Me.Btn_gm003.Name = "Btn_gm003"
        Me.Btn_gm003.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm003.TabIndex = 4
        Me.Btn_gm003.Text = ">>"
        Me.Btn_gm003.UseVisualStyleBackColor = True
        '
        'Btn_gm002
        '
        Me.Btn_gm002.Location = New System.Drawing.Point(54, 20)
        Me.Btn_gm002.Name = "Btn_gm002"
        Me.Btn_gm002.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm002.TabIndex = 3
        Me.Btn_gm002.Text = ">"
        Me.Btn_gm002.UseVisualStyleBackColor = True
        '
        'Btn_gm001
        '
        Me.Btn_gm001.Location = New System.Drawing.Point(27, 20)
        Me.Btn_gm001.Name = "Btn_gm001"
        Me.Btn_gm001.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm001.TabIndex = 2
        Me.Btn_gm001.Text = "<"
        Me.Btn_gm001.UseVisualStyleBackColor = True
        '
        'Btn_gm000
        '
        Me.Btn_gm000.Location = New System.Drawing.Point(0, 20)
        Me.Btn_gm000.Name = "Btn_gm000"
        Me.Btn_gm000.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm000.TabIndex = 1
        Me.Btn_gm000.Text = "<<"
        Me.Btn_gm000.UseVisualStyleBackColor = True
        '
        'Cmb_Lst00
        '
        Me.Cmb_Lst00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst00.FormattingEnabled = True
        Me.Cmb_Lst00.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst00.Name = "Cmb_Lst00"
        Me.Cmb_Lst00.Size = New System.Drawing.Size(107, 20)
        Me.Cmb_Lst00.TabIndex = 1
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label132)
        Me.Panel10.Controls.Add(Me.Lbl_Sji2)
        Me.Panel10.Controls.Add(Me.Lbl_Sji1)
        Me.Panel10.Controls.Add(Me.Lbl_Sji0)
        Me.Panel10.Location = New System.Drawing.Point(172, 83)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(240, 21)
        Me.Panel10.TabIndex = 9
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(195, 4)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(27, 12)
        Me.Label132.TabIndex = 6
        Me.Label132.Text = "(kN)"
        '
        'Lbl_Sji2
        '
        Me.Lbl_Sji2.AutoSize = True
        Me.Lbl_Sji2.Location = New System.Drawing.Point(112, 4)
        Me.Lbl_Sji2.Name = "Lbl_Sji2"
        Me.Lbl_Sji2.Size = New System.Drawing.Size(71, 12)
        Me.Lbl_Sji2.TabIndex = 5
        Me.Lbl_Sji2.Text = "R = ****.***"
        '
        'Lbl_Sji1
        '
        Me.Lbl_Sji1.AutoSize = True
        Me.Lbl_Sji1.Location = New System.Drawing.Point(92, 4)
        Me.Lbl_Sji1.Name = "Lbl_Sji1"
        Me.Lbl_Sji1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Sji1.TabIndex = 4
        Me.Lbl_Sji1.Text = "≦"
        '
        'Lbl_Sji0
        '
        Me.Lbl_Sji0.AutoSize = True
        Me.Lbl_Sji0.Location = New System.Drawing.Point(6, 4)
        Me.Lbl_Sji0.Name = "Lbl_Sji0"
        Me.Lbl_Sji0.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_Sji0.TabIndex = 2
        Me.Lbl_Sji0.Text = "Ra = ****.***"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Pnl_Joken000)
        Me.Panel9.Controls.Add(Me.Lbl_Ork2)
        Me.Panel9.Controls.Add(Me.Lbl_Ork1)
        Me.Panel9.Controls.Add(Me.Lbl_Ork0)
        Me.Panel9.Location = New System.Drawing.Point(172, 43)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(240, 21)
        Me.Panel9.TabIndex = 8
        '
        'Pnl_Joken000
        '
        Me.Pnl_Joken000.Controls.Add(Me.Label69)
        Me.Pnl_Joken000.Controls.Add(Me.Label58)
        Me.Pnl_Joken000.Location = New System.Drawing.Point(176, 1)
        Me.Pnl_Joken000.Name = "Pnl_Joken000"
        Me.Pnl_Joken000.Size = New System.Drawing.Size(57, 18)
        Me.Pnl_Joken000.TabIndex = 8
        '
        'Label69
        '
        Me.Label69.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label69.Location = New System.Drawing.Point(36, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(8, 8)
        Me.Label69.TabIndex = 3
        Me.Label69.Text = "2"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(2, 4)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(49, 12)
        Me.Label58.TabIndex = 7
        Me.Label58.Text = "(N/mm )"
        '
        'Lbl_Ork2
        '
        Me.Lbl_Ork2.AutoSize = True
        Me.Lbl_Ork2.Location = New System.Drawing.Point(134, 4)
        Me.Lbl_Ork2.Name = "Lbl_Ork2"
        Me.Lbl_Ork2.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Ork2.TabIndex = 4
        Me.Lbl_Ork2.Text = "*.***"
        '
        'Lbl_Ork1
        '
        Me.Lbl_Ork1.AutoSize = True
        Me.Lbl_Ork1.Location = New System.Drawing.Point(92, 4)
        Me.Lbl_Ork1.Name = "Lbl_Ork1"
        Me.Lbl_Ork1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Ork1.TabIndex = 3
        Me.Lbl_Ork1.Text = "≦"
        '
        'Lbl_Ork0
        '
        Me.Lbl_Ork0.AutoSize = True
        Me.Lbl_Ork0.Location = New System.Drawing.Point(34, 4)
        Me.Lbl_Ork0.Name = "Lbl_Ork0"
        Me.Lbl_Ork0.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Ork0.TabIndex = 2
        Me.Lbl_Ork0.Text = "*.***"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Location = New System.Drawing.Point(3, 63)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(108, 21)
        Me.Panel3.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "変位量"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Lbl_Joken01)
        Me.Panel8.Location = New System.Drawing.Point(110, 83)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(63, 21)
        Me.Panel8.TabIndex = 7
        '
        'Lbl_Joken01
        '
        Me.Lbl_Joken01.AutoSize = True
        Me.Lbl_Joken01.Location = New System.Drawing.Point(6, 4)
        Me.Lbl_Joken01.Name = "Lbl_Joken01"
        Me.Lbl_Joken01.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_Joken01.TabIndex = 2
        Me.Lbl_Joken01.Text = "押し込み"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Location = New System.Drawing.Point(3, 83)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(108, 21)
        Me.Panel4.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "支持力"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Controls.Add(Me.Lbl_Hni2)
        Me.Panel7.Controls.Add(Me.Lbl_Hni1)
        Me.Panel7.Controls.Add(Me.Lbl_Hni0)
        Me.Panel7.Location = New System.Drawing.Point(110, 63)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(302, 21)
        Me.Panel7.TabIndex = 6
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(257, 4)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(28, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "(cm)"
        '
        'Lbl_Hni2
        '
        Me.Lbl_Hni2.AutoSize = True
        Me.Lbl_Hni2.Location = New System.Drawing.Point(196, 4)
        Me.Lbl_Hni2.Name = "Lbl_Hni2"
        Me.Lbl_Hni2.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Hni2.TabIndex = 4
        Me.Lbl_Hni2.Text = "*.***"
        '
        'Lbl_Hni1
        '
        Me.Lbl_Hni1.AutoSize = True
        Me.Lbl_Hni1.Location = New System.Drawing.Point(154, 4)
        Me.Lbl_Hni1.Name = "Lbl_Hni1"
        Me.Lbl_Hni1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Hni1.TabIndex = 3
        Me.Lbl_Hni1.Text = "≦"
        '
        'Lbl_Hni0
        '
        Me.Lbl_Hni0.AutoSize = True
        Me.Lbl_Hni0.Location = New System.Drawing.Point(96, 3)
        Me.Lbl_Hni0.Name = "Lbl_Hni0"
        Me.Lbl_Hni0.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Hni0.TabIndex = 2
        Me.Lbl_Hni0.Text = "*.***"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Lbl_KJ000)
        Me.Panel5.Location = New System.Drawing.Point(110, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(302, 41)
        Me.Panel5.TabIndex = 4
        '
        'Lbl_KJ000
        '
        Me.Lbl_KJ000.AutoSize = True
        Me.Lbl_KJ000.Location = New System.Drawing.Point(41, 13)
        Me.Lbl_KJ000.Name = "Lbl_KJ000"
        Me.Lbl_KJ000.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_KJ000.TabIndex = 2
        Me.Lbl_KJ000.Text = "検討条件"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Lbl_Joken00)
        Me.Panel6.Location = New System.Drawing.Point(110, 43)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(63, 21)
        Me.Panel6.TabIndex = 5
        '
        'Lbl_Joken00
        '
        Me.Lbl_Joken00.AutoSize = True
        Me.Lbl_Joken00.Location = New System.Drawing.Point(16, 4)
        Me.Lbl_Joken00.Name = "Lbl_Joken00"
        Me.Lbl_Joken00.Size = New System.Drawing.Size(29, 12)
        Me.Lbl_Joken00.TabIndex = 2
        Me.Lbl_Joken00.Text = "圧縮"
        '
        'Tab_P001
        '
        Me.Tab_P001.Controls.Add(Me.Panel14)
        Me.Tab_P001.Controls.Add(Me.Panel13)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P001.Size = New System.Drawing.Size(560, 227)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "杭頭部"
        Me.Tab_P001.UseVisualStyleBackColor = True
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.Pnl_gm102)
        Me.Panel14.Controls.Add(Me.Pnl_gm101)
        Me.Panel14.Controls.Add(Me.Pnl_gm103)
        Me.Panel14.Controls.Add(Me.Pnl_gm100)
        Me.Panel14.Controls.Add(Me.Panel23)
        Me.Panel14.Location = New System.Drawing.Point(80, 6)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(472, 192)
        Me.Panel14.TabIndex = 13
        '
        'Pnl_gm102
        '
        Me.Pnl_gm102.Controls.Add(Me.Panel72)
        Me.Pnl_gm102.Controls.Add(Me.Panel69)
        Me.Pnl_gm102.Controls.Add(Me.Panel58)
        Me.Pnl_gm102.Controls.Add(Me.Panel65)
        Me.Pnl_gm102.Controls.Add(Me.Panel67)
        Me.Pnl_gm102.Controls.Add(Me.Panel68)
        Me.Pnl_gm102.Controls.Add(Me.Panel64)
        Me.Pnl_gm102.Controls.Add(Me.Panel66)
        Me.Pnl_gm102.Controls.Add(Me.Panel70)
        Me.Pnl_gm102.Controls.Add(Me.Panel75)
        Me.Pnl_gm102.Location = New System.Drawing.Point(448, 17)
        Me.Pnl_gm102.Name = "Pnl_gm102"
        Me.Pnl_gm102.Size = New System.Drawing.Size(416, 125)
        Me.Pnl_gm102.TabIndex = 16
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Lbl_Gnk020)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk019)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk018)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk017)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk016)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk015)
        Me.Panel72.Controls.Add(Me.Lbl_Gnk014)
        Me.Panel72.Controls.Add(Me.ShapeContainer8)
        Me.Panel72.Location = New System.Drawing.Point(1, 90)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(409, 19)
        Me.Panel72.TabIndex = 17
        '
        'Lbl_Gnk020
        '
        Me.Lbl_Gnk020.Font = New System.Drawing.Font("MS UI Gothic", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Gnk020.Location = New System.Drawing.Point(362, 0)
        Me.Lbl_Gnk020.Name = "Lbl_Gnk020"
        Me.Lbl_Gnk020.Size = New System.Drawing.Size(6, 8)
        Me.Lbl_Gnk020.TabIndex = 3
        Me.Lbl_Gnk020.Text = "2"
        '
        'Lbl_Gnk019
        '
        Me.Lbl_Gnk019.AutoSize = True
        Me.Lbl_Gnk019.Location = New System.Drawing.Point(330, 4)
        Me.Lbl_Gnk019.Name = "Lbl_Gnk019"
        Me.Lbl_Gnk019.Size = New System.Drawing.Size(46, 12)
        Me.Lbl_Gnk019.TabIndex = 2
        Me.Lbl_Gnk019.Text = "(kN/m )"
        '
        'Lbl_Gnk018
        '
        Me.Lbl_Gnk018.AutoSize = True
        Me.Lbl_Gnk018.Location = New System.Drawing.Point(283, 3)
        Me.Lbl_Gnk018.Name = "Lbl_Gnk018"
        Me.Lbl_Gnk018.Size = New System.Drawing.Size(43, 12)
        Me.Lbl_Gnk018.TabIndex = 10
        Me.Lbl_Gnk018.Text = "100.000"
        '
        'Lbl_Gnk017
        '
        Me.Lbl_Gnk017.AutoSize = True
        Me.Lbl_Gnk017.Location = New System.Drawing.Point(217, 3)
        Me.Lbl_Gnk017.Name = "Lbl_Gnk017"
        Me.Lbl_Gnk017.Size = New System.Drawing.Size(61, 12)
        Me.Lbl_Gnk017.TabIndex = 9
        Me.Lbl_Gnk017.Text = "fpcd/γb ="
        '
        'Lbl_Gnk016
        '
        Me.Lbl_Gnk016.AutoSize = True
        Me.Lbl_Gnk016.Location = New System.Drawing.Point(197, 5)
        Me.Lbl_Gnk016.Name = "Lbl_Gnk016"
        Me.Lbl_Gnk016.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk016.TabIndex = 8
        Me.Lbl_Gnk016.Text = "≦"
        '
        'Lbl_Gnk015
        '
        Me.Lbl_Gnk015.AutoSize = True
        Me.Lbl_Gnk015.Location = New System.Drawing.Point(108, 3)
        Me.Lbl_Gnk015.Name = "Lbl_Gnk015"
        Me.Lbl_Gnk015.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk015.TabIndex = 7
        Me.Lbl_Gnk015.Text = "1.000"
        '
        'Lbl_Gnk014
        '
        Me.Lbl_Gnk014.AutoSize = True
        Me.Lbl_Gnk014.Location = New System.Drawing.Point(63, 3)
        Me.Lbl_Gnk014.Name = "Lbl_Gnk014"
        Me.Lbl_Gnk014.Size = New System.Drawing.Size(33, 12)
        Me.Lbl_Gnk014.TabIndex = 2
        Me.Lbl_Gnk014.Text = "τh ="
        '
        'ShapeContainer8
        '
        Me.ShapeContainer8.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer8.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer8.Name = "ShapeContainer8"
        Me.ShapeContainer8.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk003})
        Me.ShapeContainer8.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer8.TabIndex = 11
        Me.ShapeContainer8.TabStop = False
        '
        'Lin_Gnk003
        '
        Me.Lin_Gnk003.Name = "Lin_Gnk003"
        Me.Lin_Gnk003.X1 = 0
        Me.Lin_Gnk003.X2 = 403
        Me.Lin_Gnk003.Y1 = 16
        Me.Lin_Gnk003.Y2 = 0
        '
        'Panel69
        '
        Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel69.Controls.Add(Me.Label53)
        Me.Panel69.Location = New System.Drawing.Point(1, 72)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(409, 19)
        Me.Panel69.TabIndex = 16
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(103, 3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(201, 12)
        Me.Label53.TabIndex = 2
        Me.Label53.Text = "水平方向の押し抜きせん断に対する照査"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label42)
        Me.Panel58.Location = New System.Drawing.Point(1, 36)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(205, 19)
        Me.Panel58.TabIndex = 12
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(13, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(173, 12)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "押込み力／引抜き力に対する照査"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label46)
        Me.Panel65.Location = New System.Drawing.Point(205, 36)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(205, 19)
        Me.Panel65.TabIndex = 13
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(39, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(135, 12)
        Me.Label46.TabIndex = 2
        Me.Label46.Text = "曲げモーメントに対する照査"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Lbl_Gnk008)
        Me.Panel67.Controls.Add(Me.Lbl_Gnk007)
        Me.Panel67.Controls.Add(Me.Lbl_Gnk006)
        Me.Panel67.Controls.Add(Me.Lbl_Gnk005)
        Me.Panel67.Controls.Add(Me.Lbl_Gnk004)
        Me.Panel67.Controls.Add(Me.ShapeContainer6)
        Me.Panel67.Location = New System.Drawing.Point(1, 54)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(205, 19)
        Me.Panel67.TabIndex = 14
        '
        'Lbl_Gnk008
        '
        Me.Lbl_Gnk008.AutoSize = True
        Me.Lbl_Gnk008.Location = New System.Drawing.Point(163, 3)
        Me.Lbl_Gnk008.Name = "Lbl_Gnk008"
        Me.Lbl_Gnk008.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_Gnk008.TabIndex = 9
        Me.Lbl_Gnk008.Text = "(m)"
        '
        'Lbl_Gnk007
        '
        Me.Lbl_Gnk007.AutoSize = True
        Me.Lbl_Gnk007.Location = New System.Drawing.Point(105, 3)
        Me.Lbl_Gnk007.Name = "Lbl_Gnk007"
        Me.Lbl_Gnk007.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk007.TabIndex = 8
        Me.Lbl_Gnk007.Text = "1.000"
        '
        'Lbl_Gnk006
        '
        Me.Lbl_Gnk006.AutoSize = True
        Me.Lbl_Gnk006.Location = New System.Drawing.Point(81, 4)
        Me.Lbl_Gnk006.Name = "Lbl_Gnk006"
        Me.Lbl_Gnk006.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk006.TabIndex = 7
        Me.Lbl_Gnk006.Text = "≦"
        '
        'Lbl_Gnk005
        '
        Me.Lbl_Gnk005.AutoSize = True
        Me.Lbl_Gnk005.Location = New System.Drawing.Point(43, 3)
        Me.Lbl_Gnk005.Name = "Lbl_Gnk005"
        Me.Lbl_Gnk005.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk005.TabIndex = 6
        Me.Lbl_Gnk005.Text = "1.000"
        '
        'Lbl_Gnk004
        '
        Me.Lbl_Gnk004.AutoSize = True
        Me.Lbl_Gnk004.Location = New System.Drawing.Point(15, 3)
        Me.Lbl_Gnk004.Name = "Lbl_Gnk004"
        Me.Lbl_Gnk004.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_Gnk004.TabIndex = 2
        Me.Lbl_Gnk004.Text = "L = "
        '
        'ShapeContainer6
        '
        Me.ShapeContainer6.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer6.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer6.Name = "ShapeContainer6"
        Me.ShapeContainer6.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk001})
        Me.ShapeContainer6.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer6.TabIndex = 10
        Me.ShapeContainer6.TabStop = False
        '
        'Lin_Gnk001
        '
        Me.Lin_Gnk001.Name = "Lin_Gnk001"
        Me.Lin_Gnk001.X1 = 0
        Me.Lin_Gnk001.X2 = 201
        Me.Lin_Gnk001.Y1 = 17
        Me.Lin_Gnk001.Y2 = 0
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Lbl_Gnk013)
        Me.Panel68.Controls.Add(Me.Lbl_Gnk012)
        Me.Panel68.Controls.Add(Me.Lbl_Gnk011)
        Me.Panel68.Controls.Add(Me.Lbl_Gnk010)
        Me.Panel68.Controls.Add(Me.Lbl_Gnk009)
        Me.Panel68.Controls.Add(Me.ShapeContainer7)
        Me.Panel68.Location = New System.Drawing.Point(205, 54)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(205, 19)
        Me.Panel68.TabIndex = 15
        '
        'Lbl_Gnk013
        '
        Me.Lbl_Gnk013.AutoSize = True
        Me.Lbl_Gnk013.Location = New System.Drawing.Point(163, 3)
        Me.Lbl_Gnk013.Name = "Lbl_Gnk013"
        Me.Lbl_Gnk013.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_Gnk013.TabIndex = 14
        Me.Lbl_Gnk013.Text = "(m)"
        '
        'Lbl_Gnk012
        '
        Me.Lbl_Gnk012.AutoSize = True
        Me.Lbl_Gnk012.Location = New System.Drawing.Point(105, 3)
        Me.Lbl_Gnk012.Name = "Lbl_Gnk012"
        Me.Lbl_Gnk012.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk012.TabIndex = 13
        Me.Lbl_Gnk012.Text = "1.000"
        '
        'Lbl_Gnk011
        '
        Me.Lbl_Gnk011.AutoSize = True
        Me.Lbl_Gnk011.Location = New System.Drawing.Point(81, 4)
        Me.Lbl_Gnk011.Name = "Lbl_Gnk011"
        Me.Lbl_Gnk011.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk011.TabIndex = 12
        Me.Lbl_Gnk011.Text = "≦"
        '
        'Lbl_Gnk010
        '
        Me.Lbl_Gnk010.AutoSize = True
        Me.Lbl_Gnk010.Location = New System.Drawing.Point(43, 3)
        Me.Lbl_Gnk010.Name = "Lbl_Gnk010"
        Me.Lbl_Gnk010.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk010.TabIndex = 11
        Me.Lbl_Gnk010.Text = "1.000"
        '
        'Lbl_Gnk009
        '
        Me.Lbl_Gnk009.AutoSize = True
        Me.Lbl_Gnk009.Location = New System.Drawing.Point(15, 3)
        Me.Lbl_Gnk009.Name = "Lbl_Gnk009"
        Me.Lbl_Gnk009.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_Gnk009.TabIndex = 10
        Me.Lbl_Gnk009.Text = "L = "
        '
        'ShapeContainer7
        '
        Me.ShapeContainer7.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer7.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer7.Name = "ShapeContainer7"
        Me.ShapeContainer7.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk002})
        Me.ShapeContainer7.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer7.TabIndex = 15
        Me.ShapeContainer7.TabStop = False
        '
        'Lin_Gnk002
        '
        Me.Lin_Gnk002.Name = "Lin_Gnk002"
        Me.Lin_Gnk002.X1 = 0
        Me.Lin_Gnk002.X2 = 201
        Me.Lin_Gnk002.Y1 = 17
        Me.Lin_Gnk002.Y2 = 0
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label45)
        Me.Panel64.Location = New System.Drawing.Point(1, 0)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(205, 19)
        Me.Panel64.TabIndex = 5
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(37, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(134, 12)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "押抜きせん断に対する照査"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label47)
        Me.Panel66.Location = New System.Drawing.Point(205, 0)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(205, 19)
        Me.Panel66.TabIndex = 7
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(39, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(134, 12)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "引抜きせん断に対する照査"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Lbl_Gnk003)
        Me.Panel70.Controls.Add(Me.Lbl_Gnk002)
        Me.Panel70.Controls.Add(Me.Lbl_Gnk001)
        Me.Panel70.Controls.Add(Me.Lbl_Gnk000)
        Me.Panel70.Controls.Add(Me.ShapeContainer5)
        Me.Panel70.Location = New System.Drawing.Point(1, 18)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(205, 19)
        Me.Panel70.TabIndex = 10
        '
        'Lbl_Gnk003
        '
        Me.Lbl_Gnk003.AutoSize = True
        Me.Lbl_Gnk003.Location = New System.Drawing.Point(163, 3)
        Me.Lbl_Gnk003.Name = "Lbl_Gnk003"
        Me.Lbl_Gnk003.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk003.TabIndex = 5
        Me.Lbl_Gnk003.Text = "1.000"
        '
        'Lbl_Gnk002
        '
        Me.Lbl_Gnk002.AutoSize = True
        Me.Lbl_Gnk002.Location = New System.Drawing.Point(139, 4)
        Me.Lbl_Gnk002.Name = "Lbl_Gnk002"
        Me.Lbl_Gnk002.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk002.TabIndex = 4
        Me.Lbl_Gnk002.Text = "≦"
        '
        'Lbl_Gnk001
        '
        Me.Lbl_Gnk001.AutoSize = True
        Me.Lbl_Gnk001.Location = New System.Drawing.Point(101, 3)
        Me.Lbl_Gnk001.Name = "Lbl_Gnk001"
        Me.Lbl_Gnk001.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk001.TabIndex = 3
        Me.Lbl_Gnk001.Text = "1.000"
        '
        'Lbl_Gnk000
        '
        Me.Lbl_Gnk000.AutoSize = True
        Me.Lbl_Gnk000.Location = New System.Drawing.Point(15, 3)
        Me.Lbl_Gnk000.Name = "Lbl_Gnk000"
        Me.Lbl_Gnk000.Size = New System.Drawing.Size(81, 12)
        Me.Lbl_Gnk000.TabIndex = 2
        Me.Lbl_Gnk000.Text = "γi・Sd・Vpcd ="
        '
        'ShapeContainer5
        '
        Me.ShapeContainer5.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer5.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer5.Name = "ShapeContainer5"
        Me.ShapeContainer5.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk000})
        Me.ShapeContainer5.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer5.TabIndex = 6
        Me.ShapeContainer5.TabStop = False
        '
        'Lin_Gnk000
        '
        Me.Lin_Gnk000.Name = "Lin_Gnk000"
        Me.Lin_Gnk000.X1 = 0
        Me.Lin_Gnk000.X2 = 201
        Me.Lin_Gnk000.Y1 = 17
        Me.Lin_Gnk000.Y2 = 0
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Lbl_Gnk024)
        Me.Panel75.Controls.Add(Me.Lbl_Gnk023)
        Me.Panel75.Controls.Add(Me.Lbl_Gnk022)
        Me.Panel75.Controls.Add(Me.Lbl_Gnk021)
        Me.Panel75.Controls.Add(Me.ShapeContainer4)
        Me.Panel75.Location = New System.Drawing.Point(205, 18)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(205, 19)
        Me.Panel75.TabIndex = 11
        '
        'Lbl_Gnk024
        '
        Me.Lbl_Gnk024.AutoSize = True
        Me.Lbl_Gnk024.Location = New System.Drawing.Point(163, 3)
        Me.Lbl_Gnk024.Name = "Lbl_Gnk024"
        Me.Lbl_Gnk024.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk024.TabIndex = 9
        Me.Lbl_Gnk024.Text = "1.000"
        '
        'Lbl_Gnk023
        '
        Me.Lbl_Gnk023.AutoSize = True
        Me.Lbl_Gnk023.Location = New System.Drawing.Point(139, 4)
        Me.Lbl_Gnk023.Name = "Lbl_Gnk023"
        Me.Lbl_Gnk023.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk023.TabIndex = 8
        Me.Lbl_Gnk023.Text = "≦"
        '
        'Lbl_Gnk022
        '
        Me.Lbl_Gnk022.AutoSize = True
        Me.Lbl_Gnk022.Location = New System.Drawing.Point(101, 3)
        Me.Lbl_Gnk022.Name = "Lbl_Gnk022"
        Me.Lbl_Gnk022.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk022.TabIndex = 7
        Me.Lbl_Gnk022.Text = "1.000"
        '
        'Lbl_Gnk021
        '
        Me.Lbl_Gnk021.AutoSize = True
        Me.Lbl_Gnk021.Location = New System.Drawing.Point(15, 3)
        Me.Lbl_Gnk021.Name = "Lbl_Gnk021"
        Me.Lbl_Gnk021.Size = New System.Drawing.Size(81, 12)
        Me.Lbl_Gnk021.TabIndex = 6
        Me.Lbl_Gnk021.Text = "γi・Sd・Vpcd ="
        '
        'ShapeContainer4
        '
        Me.ShapeContainer4.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer4.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer4.Name = "ShapeContainer4"
        Me.ShapeContainer4.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk004})
        Me.ShapeContainer4.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer4.TabIndex = 10
        Me.ShapeContainer4.TabStop = False
        '
        'Lin_Gnk004
        '
        Me.Lin_Gnk004.Name = "Lin_Gnk004"
        Me.Lin_Gnk004.X1 = 0
        Me.Lin_Gnk004.X2 = 201
        Me.Lin_Gnk004.Y1 = 17
        Me.Lin_Gnk004.Y2 = 0
        '
        'Pnl_gm101
        '
        Me.Pnl_gm101.Controls.Add(Me.Panel78)
        Me.Pnl_gm101.Controls.Add(Me.Panel82)
        Me.Pnl_gm101.Controls.Add(Me.Panel86)
        Me.Pnl_gm101.Controls.Add(Me.Panel163)
        Me.Pnl_gm101.Controls.Add(Me.Panel164)
        Me.Pnl_gm101.Controls.Add(Me.Panel165)
        Me.Pnl_gm101.Controls.Add(Me.Panel166)
        Me.Pnl_gm101.Controls.Add(Me.Panel83)
        Me.Pnl_gm101.Controls.Add(Me.Panel79)
        Me.Pnl_gm101.Controls.Add(Me.Panel84)
        Me.Pnl_gm101.Controls.Add(Me.Panel85)
        Me.Pnl_gm101.Controls.Add(Me.Panel80)
        Me.Pnl_gm101.Controls.Add(Me.Panel81)
        Me.Pnl_gm101.Controls.Add(Me.Panel87)
        Me.Pnl_gm101.Location = New System.Drawing.Point(10, 47)
        Me.Pnl_gm101.Name = "Pnl_gm101"
        Me.Pnl_gm101.Size = New System.Drawing.Size(415, 150)
        Me.Pnl_gm101.TabIndex = 17
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Lbl_KTk02)
        Me.Panel78.Controls.Add(Me.Lbl_KTk01)
        Me.Panel78.Controls.Add(Me.Lbl_KTk00)
        Me.Panel78.Controls.Add(Me.ShapeContainer1)
        Me.Panel78.Location = New System.Drawing.Point(1, 36)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(205, 19)
        Me.Panel78.TabIndex = 12
        '
        'Lbl_KTk02
        '
        Me.Lbl_KTk02.AutoSize = True
        Me.Lbl_KTk02.Location = New System.Drawing.Point(117, 3)
        Me.Lbl_KTk02.Name = "Lbl_KTk02"
        Me.Lbl_KTk02.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_KTk02.TabIndex = 4
        Me.Lbl_KTk02.Text = "σcv = **.***"
        '
        'Lbl_KTk01
        '
        Me.Lbl_KTk01.AutoSize = True
        Me.Lbl_KTk01.Location = New System.Drawing.Point(91, 3)
        Me.Lbl_KTk01.Name = "Lbl_KTk01"
        Me.Lbl_KTk01.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_KTk01.TabIndex = 5
        Me.Lbl_KTk01.Text = "≦"
        '
        'Lbl_KTk00
        '
        Me.Lbl_KTk00.AutoSize = True
        Me.Lbl_KTk00.Location = New System.Drawing.Point(10, 3)
        Me.Lbl_KTk00.Name = "Lbl_KTk00"
        Me.Lbl_KTk00.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_KTk00.TabIndex = 2
        Me.Lbl_KTk00.Text = "σca = **.***"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk00})
        Me.ShapeContainer1.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer1.TabIndex = 3
        Me.ShapeContainer1.TabStop = False
        '
        'Lin_KTk00
        '
        Me.Lin_KTk00.Name = "Lin_KTk00"
        Me.Lin_KTk00.X1 = 1
        Me.Lin_KTk00.X2 = 203
        Me.Lin_KTk00.Y1 = 16
        Me.Lin_KTk00.Y2 = 0
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Lbl_KTk10)
        Me.Panel82.Controls.Add(Me.Lbl_KTk11)
        Me.Panel82.Controls.Add(Me.Lbl_KTk09)
        Me.Panel82.Controls.Add(Me.ShapeContainer3)
        Me.Panel82.Location = New System.Drawing.Point(205, 126)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(205, 19)
        Me.Panel82.TabIndex = 18
        '
        'Lbl_KTk10
        '
        Me.Lbl_KTk10.AutoSize = True
        Me.Lbl_KTk10.Location = New System.Drawing.Point(95, 3)
        Me.Lbl_KTk10.Name = "Lbl_KTk10"
        Me.Lbl_KTk10.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_KTk10.TabIndex = 11
        Me.Lbl_KTk10.Text = "≦"
        '
        'Lbl_KTk11
        '
        Me.Lbl_KTk11.AutoSize = True
        Me.Lbl_KTk11.Location = New System.Drawing.Point(122, 3)
        Me.Lbl_KTk11.Name = "Lbl_KTk11"
        Me.Lbl_KTk11.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_KTk11.TabIndex = 10
        Me.Lbl_KTk11.Text = "τh = **.***"
        '
        'Lbl_KTk09
        '
        Me.Lbl_KTk09.AutoSize = True
        Me.Lbl_KTk09.Location = New System.Drawing.Point(11, 3)
        Me.Lbl_KTk09.Name = "Lbl_KTk09"
        Me.Lbl_KTk09.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_KTk09.TabIndex = 9
        Me.Lbl_KTk09.Text = "τa = **.***"
        '
        'ShapeContainer3
        '
        Me.ShapeContainer3.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer3.Name = "ShapeContainer3"
        Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk02})
        Me.ShapeContainer3.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer3.TabIndex = 12
        Me.ShapeContainer3.TabStop = False
        '
        'Lin_KTk02
        '
        Me.Lin_KTk02.Name = "LineShape2"
        Me.Lin_KTk02.X1 = 0
        Me.Lin_KTk02.X2 = 202
        Me.Lin_KTk02.Y1 = 16
        Me.Lin_KTk02.Y2 = 0
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Lbl_KTk07)
        Me.Panel86.Controls.Add(Me.Lbl_KTk08)
        Me.Panel86.Controls.Add(Me.Lbl_KTk06)
        Me.Panel86.Controls.Add(Me.ShapeContainer2)
        Me.Panel86.Location = New System.Drawing.Point(1, 126)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(205, 19)
        Me.Panel86.TabIndex = 17
        '
        'Lbl_KTk07
        '
        Me.Lbl_KTk07.AutoSize = True
        Me.Lbl_KTk07.Location = New System.Drawing.Point(91, 3)
        Me.Lbl_KTk07.Name = "Lbl_KTk07"
        Me.Lbl_KTk07.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_KTk07.TabIndex = 11
        Me.Lbl_KTk07.Text = "≦"
        '
        'Lbl_KTk08
        '
        Me.Lbl_KTk08.AutoSize = True
        Me.Lbl_KTk08.Location = New System.Drawing.Point(119, 2)
        Me.Lbl_KTk08.Name = "Lbl_KTk08"
        Me.Lbl_KTk08.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_KTk08.TabIndex = 10
        Me.Lbl_KTk08.Text = "σch = **.***"
        '
        'Lbl_KTk06
        '
        Me.Lbl_KTk06.AutoSize = True
        Me.Lbl_KTk06.Location = New System.Drawing.Point(10, 2)
        Me.Lbl_KTk06.Name = "Lbl_KTk06"
        Me.Lbl_KTk06.Size = New System.Drawing.Size(75, 12)
        Me.Lbl_KTk06.TabIndex = 9
        Me.Lbl_KTk06.Text = "σca = **.***"
        '
        'ShapeContainer2
        '
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk01})
        Me.ShapeContainer2.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer2.TabIndex = 12
        Me.ShapeContainer2.TabStop = False
        '
        'Lin_KTk01
        '
        Me.Lin_KTk01.Name = "Lin_KTk01"
        Me.Lin_KTk01.X1 = 0
        Me.Lin_KTk01.X2 = 202
        Me.Lin_KTk01.Y1 = 16
        Me.Lin_KTk01.Y2 = 0
        '
        'Panel163
        '
        Me.Panel163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel163.Controls.Add(Me.Label28)
        Me.Panel163.Location = New System.Drawing.Point(1, 54)
        Me.Panel163.Name = "Panel163"
        Me.Panel163.Size = New System.Drawing.Size(205, 19)
        Me.Panel163.TabIndex = 19
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(13, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(173, 12)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "押込み力／引抜き力に対する照査"
        '
        'Panel164
        '
        Me.Panel164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel164.Controls.Add(Me.Label30)
        Me.Panel164.Location = New System.Drawing.Point(205, 54)
        Me.Panel164.Name = "Panel164"
        Me.Panel164.Size = New System.Drawing.Size(205, 19)
        Me.Panel164.TabIndex = 20
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(39, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(135, 12)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "曲げモーメントに対する照査"
        '
        'Panel165
        '
        Me.Panel165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel165.Controls.Add(Me.Lbl_KTk16)
        Me.Panel165.Controls.Add(Me.Lbl_KTk15)
        Me.Panel165.Controls.Add(Me.Lbl_KTk14)
        Me.Panel165.Controls.Add(Me.Lbl_KTk13)
        Me.Panel165.Controls.Add(Me.Lbl_KTk12)
        Me.Panel165.Controls.Add(Me.ShapeContainer48)
        Me.Panel165.Location = New System.Drawing.Point(1, 72)
        Me.Panel165.Name = "Panel165"
        Me.Panel165.Size = New System.Drawing.Size(205, 19)
        Me.Panel165.TabIndex = 21
        '
        'Lbl_KTk16
        '
        Me.Lbl_KTk16.AutoSize = True
        Me.Lbl_KTk16.Location = New System.Drawing.Point(163, 3)
        Me.Lbl_KTk16.Name = "Lbl_KTk16"
        Me.Lbl_KTk16.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_KTk16.TabIndex = 9
        Me.Lbl_KTk16.Text = "(m)"
        '
        'Lbl_KTk15
        '
        Me.Lbl_KTk15.AutoSize = True
        Me.Lbl_KTk15.Location = New System.Drawing.Point(119, 3)
        Me.Lbl_KTk15.Name = "Lbl_KTk15"
        Me.Lbl_KTk15.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_KTk15.TabIndex = 8
        Me.Lbl_KTk15.Text = "1.000"
        '
        'Lbl_KTk14
        '
        Me.Lbl_KTk14.AutoSize = True
    End Sub

End Class
