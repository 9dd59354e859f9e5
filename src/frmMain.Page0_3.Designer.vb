'   タブ 0-3（基本条件, 波条件, 上部工, カーテン版）のコントロール。部分係数の欄は Make_Bk_Boxes が作る
Partial Class frmMain

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializePage0_3()
        Me.Tab_Kjk = New System.Windows.Forms.TabControl
        Me.Tab_Kjk0 = New System.Windows.Forms.TabPage
        Me.Tab_Kjk1 = New System.Windows.Forms.TabPage
        Me.Tab_Kjk2 = New System.Windows.Forms.TabPage
        Me.Grp_Khn00 = New System.Windows.Forms.GroupBox
        Me.Txt_Khn00 = New System.Windows.Forms.TextBox
        Me.Grp_Khn01 = New System.Windows.Forms.GroupBox
        Me.Opt_Khn00 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn01 = New System.Windows.Forms.RadioButton
        Me.Grp_Khn03 = New System.Windows.Forms.GroupBox
        Me.Opt_Khn07 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn08 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn09 = New System.Windows.Forms.RadioButton
        Me.Grp_Khn04 = New System.Windows.Forms.GroupBox
        Me.Opt_Khn02 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn03 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn04 = New System.Windows.Forms.RadioButton
        Me.Grp_Khn05 = New System.Windows.Forms.GroupBox
        Me.Opt_Khn05 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn06 = New System.Windows.Forms.RadioButton
        Me.Chk_Khn00 = New System.Windows.Forms.CheckBox
        Me.Chk_Khn01 = New System.Windows.Forms.CheckBox
        Me.Grp_Khn02 = New System.Windows.Forms.GroupBox
        Me.Lbl_Khn00 = New System.Windows.Forms.Label
        Me.Txt_Khn01 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn01 = New System.Windows.Forms.Label
        Me.Txt_Khn02 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn02 = New System.Windows.Forms.Label
        Me.Txt_Khn03 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn03 = New System.Windows.Forms.Label
        Me.Txt_Khn04 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn04 = New System.Windows.Forms.Label
        Me.Txt_Khn05 = New System.Windows.Forms.TextBox
        Me.Grp_Khn06 = New System.Windows.Forms.GroupBox
        Me.Lbl_Khn05 = New System.Windows.Forms.Label
        Me.Txt_Khn06 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn06 = New System.Windows.Forms.Label
        Me.Txt_Khn07 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn07 = New System.Windows.Forms.Label
        Me.Txt_Khn08 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn08 = New System.Windows.Forms.Label
        Me.Txt_Khn09 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn09 = New System.Windows.Forms.Label
        Me.Txt_Khn10 = New System.Windows.Forms.TextBox
        Me.Pic_Khn = New System.Windows.Forms.PictureBox
        Me.Grp_Khn07 = New System.Windows.Forms.GroupBox
        Me.Opt_Khn10 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn11 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn12 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn13 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn14 = New System.Windows.Forms.RadioButton
        Me.Grp_Khn13 = New System.Windows.Forms.GroupBox
        Me.Opt_Khn21 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn22 = New System.Windows.Forms.RadioButton
        Me.Grp_Khn10 = New System.Windows.Forms.GroupBox
        Me.Opt_Khn15 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn16 = New System.Windows.Forms.RadioButton
        Me.Grp_Khn12 = New System.Windows.Forms.GroupBox
        Me.Opt_Khn17 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn18 = New System.Windows.Forms.RadioButton
        Me.Grp_Khn11 = New System.Windows.Forms.GroupBox
        Me.Opt_Khn19 = New System.Windows.Forms.RadioButton
        Me.Opt_Khn20 = New System.Windows.Forms.RadioButton
        Me.Grp_Khn08 = New System.Windows.Forms.GroupBox
        Me.Lbl_Khn10 = New System.Windows.Forms.Label
        Me.Txt_Khn11 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn11 = New System.Windows.Forms.Label
        Me.Txt_Khn12 = New System.Windows.Forms.TextBox
        Me.Grp_Khn09 = New System.Windows.Forms.GroupBox
        Me.Lbl_Khn12 = New System.Windows.Forms.Label
        Me.Txt_Khn13 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn13 = New System.Windows.Forms.Label
        Me.Txt_Khn14 = New System.Windows.Forms.TextBox
        Me.Lbl_Khn14 = New System.Windows.Forms.Label
        Me.Txt_Khn15 = New System.Windows.Forms.TextBox
        Me.Tab_Hko = New System.Windows.Forms.TabControl
        Me.Tab_Hko0 = New System.Windows.Forms.TabPage
        Me.Tab_Hko1 = New System.Windows.Forms.TabPage
        Me.Grp_Hko03 = New System.Windows.Forms.GroupBox
        Me.Grid_Nami = New VELNONIA.AEC_GRID
        Me.Grp_Hko00 = New System.Windows.Forms.GroupBox
        Me.Opt_Hko00 = New System.Windows.Forms.RadioButton
        Me.Opt_Hko01 = New System.Windows.Forms.RadioButton
        Me.Opt_Hko02 = New System.Windows.Forms.RadioButton
        Me.Grp_Hko01 = New System.Windows.Forms.GroupBox
        Me.Opt_Hko03 = New System.Windows.Forms.RadioButton
        Me.Opt_Hko04 = New System.Windows.Forms.RadioButton
        Me.Opt_Hko05 = New System.Windows.Forms.RadioButton
        Me.Grp_Hko04 = New System.Windows.Forms.GroupBox
        Me.Opt_Hko06 = New System.Windows.Forms.RadioButton
        Me.Opt_Hko07 = New System.Windows.Forms.RadioButton
        Me.Grp_Hko02 = New System.Windows.Forms.GroupBox
        Me.Lbl_Hko00 = New System.Windows.Forms.Label
        Me.Txt_Hko00 = New System.Windows.Forms.TextBox
        Me.Lbl_Hko01 = New System.Windows.Forms.Label
        Me.Txt_Hko01 = New System.Windows.Forms.TextBox
        Me.Lbl_Hko02 = New System.Windows.Forms.Label
        Me.Txt_Hko02 = New System.Windows.Forms.TextBox
        Me.Lbl_Hko03 = New System.Windows.Forms.Label
        Me.Txt_Hko03 = New System.Windows.Forms.TextBox
        Me.Lbl_Hko04 = New System.Windows.Forms.Label
        Me.Txt_Hko04 = New System.Windows.Forms.TextBox
        Me.Lbl_Hko05 = New System.Windows.Forms.Label
        Me.Txt_Hko05 = New System.Windows.Forms.TextBox
        Me.Pic_Nami = New System.Windows.Forms.PictureBox
        Me.Lbl_Hko06 = New System.Windows.Forms.Label
        Me.Cmb_Tkj = New System.Windows.Forms.ComboBox
        Me.Lbl_Hko07 = New System.Windows.Forms.Label
        Me.Cmb_Kui = New System.Windows.Forms.ComboBox
        Me.Grid_Tkj = New VELNONIA.AEC_GRID
        Me.Pic_Tkj = New System.Windows.Forms.PictureBox
        Me.Grp_Jbk00 = New System.Windows.Forms.GroupBox
        Me.Grid_Jbk = New VELNONIA.AEC_GRID
        Me.Grp_Jbk01 = New System.Windows.Forms.GroupBox
        Me.Lbl_Jbk00 = New System.Windows.Forms.Label
        Me.Txt_Jbk00 = New System.Windows.Forms.TextBox
        Me.Lbl_Jbk01 = New System.Windows.Forms.Label
        Me.Txt_Jbk01 = New System.Windows.Forms.TextBox
        Me.Pic_Jbk = New System.Windows.Forms.PictureBox
        Me.Tab_Cwl = New System.Windows.Forms.TabControl
        Me.Tab_Cwl0 = New System.Windows.Forms.TabPage
        Me.Tab_Cwl1 = New System.Windows.Forms.TabPage
        Me.Grp_Cwl10 = New System.Windows.Forms.GroupBox
        Me.Opt_Cwl00 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl01 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl02 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl03 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl04 = New System.Windows.Forms.RadioButton
        Me.Grp_Cwl00 = New System.Windows.Forms.GroupBox
        Me.Lbl_Cwl00 = New System.Windows.Forms.Label
        Me.Txt_Cwl00 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl01 = New System.Windows.Forms.Label
        Me.Txt_Cwl01 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl02 = New System.Windows.Forms.Label
        Me.Txt_Cwl02 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl03 = New System.Windows.Forms.Label
        Me.Txt_Cwl03 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl04 = New System.Windows.Forms.Label
        Me.Txt_Cwl04 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl05 = New System.Windows.Forms.Label
        Me.Txt_Cwl05 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl06 = New System.Windows.Forms.Label
        Me.Txt_Cwl06 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl07 = New System.Windows.Forms.Label
        Me.Txt_Cwl07 = New System.Windows.Forms.TextBox
        Me.Grp_Cwl01 = New System.Windows.Forms.GroupBox
        Me.Lbl_Cwl08 = New System.Windows.Forms.Label
        Me.Txt_Cwl08 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl09 = New System.Windows.Forms.Label
        Me.Txt_Cwl09 = New System.Windows.Forms.TextBox
        Me.Grp_Cwl05 = New System.Windows.Forms.GroupBox
        Me.Opt_Cwl05 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl06 = New System.Windows.Forms.RadioButton
        Me.Grp_Cwl02 = New System.Windows.Forms.GroupBox
        Me.Lbl_Cwl10 = New System.Windows.Forms.Label
        Me.Txt_Cwl10 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl11 = New System.Windows.Forms.Label
        Me.Txt_Cwl11 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl12 = New System.Windows.Forms.Label
        Me.Txt_Cwl26 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl13 = New System.Windows.Forms.Label
        Me.Txt_Cwl21 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl14 = New System.Windows.Forms.Label
        Me.Txt_Cwl22 = New System.Windows.Forms.TextBox
        Me.Grp_Cwl03 = New System.Windows.Forms.GroupBox
        Me.Lbl_Cwl15 = New System.Windows.Forms.Label
        Me.Txt_Cwl12 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl16 = New System.Windows.Forms.Label
        Me.Txt_Cwl13 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl17 = New System.Windows.Forms.Label
        Me.Txt_Cwl14 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl18 = New System.Windows.Forms.Label
        Me.Txt_Cwl15 = New System.Windows.Forms.TextBox
        Me.Chk_Cwl00 = New System.Windows.Forms.CheckBox
        Me.Txt_Cwl27 = New System.Windows.Forms.TextBox
        Me.Txt_Cwl28 = New System.Windows.Forms.TextBox
        Me.Pic_Cwl = New System.Windows.Forms.PictureBox
        Me.Grp_Cwl06 = New System.Windows.Forms.GroupBox
        Me.Opt_Cwl07 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl08 = New System.Windows.Forms.RadioButton
        Me.Lbl_Cwl19 = New System.Windows.Forms.Label
        Me.Txt_Cwl16 = New System.Windows.Forms.TextBox
        Me.Grp_Cwl11 = New System.Windows.Forms.GroupBox
        Me.Opt_Cwl15 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl16 = New System.Windows.Forms.RadioButton
        Me.Lbl_Cwl20 = New System.Windows.Forms.Label
        Me.Txt_Cwl23 = New System.Windows.Forms.TextBox
        Me.Grp_Cwl04 = New System.Windows.Forms.GroupBox
        Me.Opt_Cwl09 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl10 = New System.Windows.Forms.RadioButton
        Me.Grp_Cwl08 = New System.Windows.Forms.GroupBox
        Me.Opt_Cwl11 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl12 = New System.Windows.Forms.RadioButton
        Me.Grp_Cwl09 = New System.Windows.Forms.GroupBox
        Me.Opt_Cwl13 = New System.Windows.Forms.RadioButton
        Me.Opt_Cwl14 = New System.Windows.Forms.RadioButton
        Me.Lbl_Cwl21 = New System.Windows.Forms.Label
        Me.Txt_Cwl24 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl22 = New System.Windows.Forms.Label
        Me.Txt_Cwl25 = New System.Windows.Forms.TextBox
        Me.Grp_Cwl07 = New System.Windows.Forms.GroupBox
        Me.Lbl_Cwl23 = New System.Windows.Forms.Label
        Me.Txt_Cwl17 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl24 = New System.Windows.Forms.Label
        Me.Txt_Cwl18 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl25 = New System.Windows.Forms.Label
        Me.Txt_Cwl19 = New System.Windows.Forms.TextBox
        Me.Lbl_Cwl26 = New System.Windows.Forms.Label
        Me.Txt_Cwl20 = New System.Windows.Forms.TextBox
        'Tab_Kjk
        Me.Tab_Kjk.Controls.Add(Me.Tab_Kjk0)
        Me.Tab_Kjk.Controls.Add(Me.Tab_Kjk1)
        Me.Tab_Kjk.Controls.Add(Me.Tab_Kjk2)
        Me.Tab_Kjk.Location = New System.Drawing.Point(4, 70)
        Me.Tab_Kjk.Name = "Tab_Kjk"
        Me.Tab_Kjk.Size = New System.Drawing.Size(984, 468)
        Me.Tab_Kjk.TabIndex = 2
        'Tab_Kjk0
        Me.Tab_Kjk0.Controls.Add(Me.Grp_Khn00)
        Me.Tab_Kjk0.Controls.Add(Me.Grp_Khn01)
        Me.Tab_Kjk0.Controls.Add(Me.Grp_Khn03)
        Me.Tab_Kjk0.Controls.Add(Me.Grp_Khn04)
        Me.Tab_Kjk0.Controls.Add(Me.Grp_Khn05)
        Me.Tab_Kjk0.Controls.Add(Me.Chk_Khn00)
        Me.Tab_Kjk0.Controls.Add(Me.Chk_Khn01)
        Me.Tab_Kjk0.Controls.Add(Me.Grp_Khn02)
        Me.Tab_Kjk0.Controls.Add(Me.Grp_Khn06)
        Me.Tab_Kjk0.Controls.Add(Me.Pic_Khn)
        Me.Tab_Kjk0.Name = "Tab_Kjk0"
        Me.Tab_Kjk0.TabIndex = 0
        Me.Tab_Kjk0.Text = "条件その１"
        'Tab_Kjk1
        Me.Tab_Kjk1.Controls.Add(Me.Grp_Khn07)
        Me.Tab_Kjk1.Controls.Add(Me.Grp_Khn13)
        Me.Tab_Kjk1.Controls.Add(Me.Grp_Khn10)
        Me.Tab_Kjk1.Controls.Add(Me.Grp_Khn12)
        Me.Tab_Kjk1.Controls.Add(Me.Grp_Khn11)
        Me.Tab_Kjk1.Controls.Add(Me.Grp_Khn08)
        Me.Tab_Kjk1.Controls.Add(Me.Grp_Khn09)
        Me.Tab_Kjk1.Controls.Add(Me.Lbl_Khn14)
        Me.Tab_Kjk1.Controls.Add(Me.Txt_Khn15)
        Me.Tab_Kjk1.Name = "Tab_Kjk1"
        Me.Tab_Kjk1.TabIndex = 1
        Me.Tab_Kjk1.Text = "条件その２"
        'Tab_Kjk2
        Me.Tab_Kjk2.Name = "Tab_Kjk2"
        Me.Tab_Kjk2.TabIndex = 2
        Me.Tab_Kjk2.Text = "部分係数"
        'Grp_Khn00
        Me.Grp_Khn00.Controls.Add(Me.Txt_Khn00)
        Me.Grp_Khn00.Location = New System.Drawing.Point(6, 6)
        Me.Grp_Khn00.Name = "Grp_Khn00"
        Me.Grp_Khn00.Size = New System.Drawing.Size(400, 46)
        Me.Grp_Khn00.TabIndex = 0
        Me.Grp_Khn00.Text = "業務名称"
        'Txt_Khn00
        Me.Txt_Khn00.MaxLength = 60
        Me.Txt_Khn00.Location = New System.Drawing.Point(10, 18)
        Me.Txt_Khn00.Name = "Txt_Khn00"
        Me.Txt_Khn00.Size = New System.Drawing.Size(380, 19)
        Me.Txt_Khn00.TabIndex = 0
        'Grp_Khn01
        Me.Grp_Khn01.Controls.Add(Me.Opt_Khn00)
        Me.Grp_Khn01.Controls.Add(Me.Opt_Khn01)
        Me.Grp_Khn01.Location = New System.Drawing.Point(6, 56)
        Me.Grp_Khn01.Name = "Grp_Khn01"
        Me.Grp_Khn01.Size = New System.Drawing.Size(400, 46)
        Me.Grp_Khn01.TabIndex = 1
        Me.Grp_Khn01.Text = "構造物"
        'Opt_Khn00
        Me.Opt_Khn00.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Khn00.Name = "Opt_Khn00"
        Me.Opt_Khn00.Size = New System.Drawing.Size(180, 20)
        Me.Opt_Khn00.TabIndex = 0
        Me.Opt_Khn00.Text = "カーテンウォール式防波堤"
        'Opt_Khn01
        Me.Opt_Khn01.Location = New System.Drawing.Point(210, 18)
        Me.Opt_Khn01.Name = "Opt_Khn01"
        Me.Opt_Khn01.Size = New System.Drawing.Size(128, 20)
        Me.Opt_Khn01.TabIndex = 1
        Me.Opt_Khn01.Text = "自立鋼管式防波堤"
        'Grp_Khn03
        Me.Grp_Khn03.Controls.Add(Me.Opt_Khn07)
        Me.Grp_Khn03.Controls.Add(Me.Opt_Khn08)
        Me.Grp_Khn03.Controls.Add(Me.Opt_Khn09)
        Me.Grp_Khn03.Location = New System.Drawing.Point(6, 106)
        Me.Grp_Khn03.Name = "Grp_Khn03"
        Me.Grp_Khn03.Size = New System.Drawing.Size(400, 46)
        Me.Grp_Khn03.TabIndex = 2
        Me.Grp_Khn03.Text = "設計基準"
        'Opt_Khn07
        Me.Opt_Khn07.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Khn07.Name = "Opt_Khn07"
        Me.Opt_Khn07.Size = New System.Drawing.Size(120, 20)
        Me.Opt_Khn07.TabIndex = 0
        Me.Opt_Khn07.Text = "港湾基準（H11）"
        'Opt_Khn08
        Me.Opt_Khn08.Location = New System.Drawing.Point(140, 18)
        Me.Opt_Khn08.Name = "Opt_Khn08"
        Me.Opt_Khn08.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Khn08.TabIndex = 1
        Me.Opt_Khn08.Text = "漁港基準"
        'Opt_Khn09
        Me.Opt_Khn09.Location = New System.Drawing.Point(270, 18)
        Me.Opt_Khn09.Name = "Opt_Khn09"
        Me.Opt_Khn09.Size = New System.Drawing.Size(120, 20)
        Me.Opt_Khn09.TabIndex = 2
        Me.Opt_Khn09.Text = "港湾基準（H19）"
        'Grp_Khn04
        Me.Grp_Khn04.Controls.Add(Me.Opt_Khn02)
        Me.Grp_Khn04.Controls.Add(Me.Opt_Khn03)
        Me.Grp_Khn04.Controls.Add(Me.Opt_Khn04)
        Me.Grp_Khn04.Location = New System.Drawing.Point(6, 156)
        Me.Grp_Khn04.Name = "Grp_Khn04"
        Me.Grp_Khn04.Size = New System.Drawing.Size(196, 46)
        Me.Grp_Khn04.TabIndex = 3
        Me.Grp_Khn04.Text = "杭本数"
        'Opt_Khn02
        Me.Opt_Khn02.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Khn02.Name = "Opt_Khn02"
        Me.Opt_Khn02.Size = New System.Drawing.Size(43, 20)
        Me.Opt_Khn02.TabIndex = 0
        Me.Opt_Khn02.Text = "1本"
        'Opt_Khn03
        Me.Opt_Khn03.Location = New System.Drawing.Point(70, 18)
        Me.Opt_Khn03.Name = "Opt_Khn03"
        Me.Opt_Khn03.Size = New System.Drawing.Size(43, 20)
        Me.Opt_Khn03.TabIndex = 1
        Me.Opt_Khn03.Text = "2本"
        'Opt_Khn04
        Me.Opt_Khn04.Location = New System.Drawing.Point(130, 18)
        Me.Opt_Khn04.Name = "Opt_Khn04"
        Me.Opt_Khn04.Size = New System.Drawing.Size(43, 20)
        Me.Opt_Khn04.TabIndex = 2
        Me.Opt_Khn04.Text = "3本"
        'Grp_Khn05
        Me.Grp_Khn05.Controls.Add(Me.Opt_Khn05)
        Me.Grp_Khn05.Controls.Add(Me.Opt_Khn06)
        Me.Grp_Khn05.Location = New System.Drawing.Point(210, 156)
        Me.Grp_Khn05.Name = "Grp_Khn05"
        Me.Grp_Khn05.Size = New System.Drawing.Size(196, 46)
        Me.Grp_Khn05.TabIndex = 4
        Me.Grp_Khn05.Text = "杭種類"
        'Opt_Khn05
        Me.Opt_Khn05.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Khn05.Name = "Opt_Khn05"
        Me.Opt_Khn05.Size = New System.Drawing.Size(63, 20)
        Me.Opt_Khn05.TabIndex = 0
        Me.Opt_Khn05.Text = "鋼管杭"
        'Opt_Khn06
        Me.Opt_Khn06.Location = New System.Drawing.Point(100, 18)
        Me.Opt_Khn06.Name = "Opt_Khn06"
        Me.Opt_Khn06.Size = New System.Drawing.Size(63, 20)
        Me.Opt_Khn06.TabIndex = 1
        Me.Opt_Khn06.Text = "Ｈ形鋼"
        'Chk_Khn00
        Me.Chk_Khn00.Location = New System.Drawing.Point(12, 212)
        Me.Chk_Khn00.Name = "Chk_Khn00"
        Me.Chk_Khn00.Size = New System.Drawing.Size(154, 20)
        Me.Chk_Khn00.TabIndex = 5
        Me.Chk_Khn00.Text = "カーテン版を設けない"
        'Chk_Khn01
        Me.Chk_Khn01.Location = New System.Drawing.Point(12, 236)
        Me.Chk_Khn01.Name = "Chk_Khn01"
        Me.Chk_Khn01.Size = New System.Drawing.Size(141, 20)
        Me.Chk_Khn01.TabIndex = 6
        Me.Chk_Khn01.Text = "杭補強・補修を行う"
        'Grp_Khn02
        Me.Grp_Khn02.Controls.Add(Me.Lbl_Khn00)
        Me.Grp_Khn02.Controls.Add(Me.Txt_Khn01)
        Me.Grp_Khn02.Controls.Add(Me.Lbl_Khn01)
        Me.Grp_Khn02.Controls.Add(Me.Txt_Khn02)
        Me.Grp_Khn02.Controls.Add(Me.Lbl_Khn02)
        Me.Grp_Khn02.Controls.Add(Me.Txt_Khn03)
        Me.Grp_Khn02.Controls.Add(Me.Lbl_Khn03)
        Me.Grp_Khn02.Controls.Add(Me.Txt_Khn04)
        Me.Grp_Khn02.Controls.Add(Me.Lbl_Khn04)
        Me.Grp_Khn02.Controls.Add(Me.Txt_Khn05)
        Me.Grp_Khn02.Location = New System.Drawing.Point(412, 6)
        Me.Grp_Khn02.Name = "Grp_Khn02"
        Me.Grp_Khn02.Size = New System.Drawing.Size(230, 146)
        Me.Grp_Khn02.TabIndex = 7
        Me.Grp_Khn02.Text = "形状高さ（標高 m）"
        'Lbl_Khn00
        Me.Lbl_Khn00.AutoSize = True
        Me.Lbl_Khn00.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Khn00.Name = "Lbl_Khn00"
        Me.Lbl_Khn00.Text = "a 上部工天端高"
        'Txt_Khn01
        Me.Txt_Khn01.Location = New System.Drawing.Point(140, 18)
        Me.Txt_Khn01.Name = "Txt_Khn01"
        Me.Txt_Khn01.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn01.TabIndex = 0
        'Lbl_Khn01
        Me.Lbl_Khn01.AutoSize = True
        Me.Lbl_Khn01.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Khn01.Name = "Lbl_Khn01"
        Me.Lbl_Khn01.Text = "b 上部工下面高"
        'Txt_Khn02
        Me.Txt_Khn02.Location = New System.Drawing.Point(140, 43)
        Me.Txt_Khn02.Name = "Txt_Khn02"
        Me.Txt_Khn02.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn02.TabIndex = 1
        'Lbl_Khn02
        Me.Lbl_Khn02.AutoSize = True
        Me.Lbl_Khn02.Location = New System.Drawing.Point(10, 71)
        Me.Lbl_Khn02.Name = "Lbl_Khn02"
        Me.Lbl_Khn02.Text = "c ｶｰﾃﾝ版の下端高"
        'Txt_Khn03
        Me.Txt_Khn03.Location = New System.Drawing.Point(140, 68)
        Me.Txt_Khn03.Name = "Txt_Khn03"
        Me.Txt_Khn03.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn03.TabIndex = 2
        'Lbl_Khn03
        Me.Lbl_Khn03.AutoSize = True
        Me.Lbl_Khn03.Location = New System.Drawing.Point(10, 96)
        Me.Lbl_Khn03.Name = "Lbl_Khn03"
        Me.Lbl_Khn03.Text = "d ﾏｳﾝﾄﾞ天端高"
        'Txt_Khn04
        Me.Txt_Khn04.Location = New System.Drawing.Point(140, 93)
        Me.Txt_Khn04.Name = "Txt_Khn04"
        Me.Txt_Khn04.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn04.TabIndex = 3
        'Lbl_Khn04
        Me.Lbl_Khn04.AutoSize = True
        Me.Lbl_Khn04.Location = New System.Drawing.Point(10, 121)
        Me.Lbl_Khn04.Name = "Lbl_Khn04"
        Me.Lbl_Khn04.Text = "e 地盤高"
        'Txt_Khn05
        Me.Txt_Khn05.Location = New System.Drawing.Point(140, 118)
        Me.Txt_Khn05.Name = "Txt_Khn05"
        Me.Txt_Khn05.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn05.TabIndex = 4
        'Grp_Khn06
        Me.Grp_Khn06.Controls.Add(Me.Lbl_Khn05)
        Me.Grp_Khn06.Controls.Add(Me.Txt_Khn06)
        Me.Grp_Khn06.Controls.Add(Me.Lbl_Khn06)
        Me.Grp_Khn06.Controls.Add(Me.Txt_Khn07)
        Me.Grp_Khn06.Controls.Add(Me.Lbl_Khn07)
        Me.Grp_Khn06.Controls.Add(Me.Txt_Khn08)
        Me.Grp_Khn06.Controls.Add(Me.Lbl_Khn08)
        Me.Grp_Khn06.Controls.Add(Me.Txt_Khn09)
        Me.Grp_Khn06.Controls.Add(Me.Lbl_Khn09)
        Me.Grp_Khn06.Controls.Add(Me.Txt_Khn10)
        Me.Grp_Khn06.Location = New System.Drawing.Point(412, 158)
        Me.Grp_Khn06.Name = "Grp_Khn06"
        Me.Grp_Khn06.Size = New System.Drawing.Size(230, 146)
        Me.Grp_Khn06.TabIndex = 8
        Me.Grp_Khn06.Text = "潮位（標高 m）"
        'Lbl_Khn05
        Me.Lbl_Khn05.AutoSize = True
        Me.Lbl_Khn05.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Khn05.Name = "Lbl_Khn05"
        Me.Lbl_Khn05.Text = "H.H.W.L"
        'Txt_Khn06
        Me.Txt_Khn06.Location = New System.Drawing.Point(140, 18)
        Me.Txt_Khn06.Name = "Txt_Khn06"
        Me.Txt_Khn06.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn06.TabIndex = 0
        'Lbl_Khn06
        Me.Lbl_Khn06.AutoSize = True
        Me.Lbl_Khn06.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Khn06.Name = "Lbl_Khn06"
        Me.Lbl_Khn06.Text = "H.W.L"
        'Txt_Khn07
        Me.Txt_Khn07.Location = New System.Drawing.Point(140, 43)
        Me.Txt_Khn07.Name = "Txt_Khn07"
        Me.Txt_Khn07.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn07.TabIndex = 1
        'Lbl_Khn07
        Me.Lbl_Khn07.AutoSize = True
        Me.Lbl_Khn07.Location = New System.Drawing.Point(10, 71)
        Me.Lbl_Khn07.Name = "Lbl_Khn07"
        Me.Lbl_Khn07.Text = "L.W.L"
        'Txt_Khn08
        Me.Txt_Khn08.Location = New System.Drawing.Point(140, 68)
        Me.Txt_Khn08.Name = "Txt_Khn08"
        Me.Txt_Khn08.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn08.TabIndex = 2
        'Lbl_Khn08
        Me.Lbl_Khn08.AutoSize = True
        Me.Lbl_Khn08.Location = New System.Drawing.Point(10, 96)
        Me.Lbl_Khn08.Name = "Lbl_Khn08"
        Me.Lbl_Khn08.Text = "任意潮位"
        'Txt_Khn09
        Me.Txt_Khn09.Location = New System.Drawing.Point(140, 93)
        Me.Txt_Khn09.Name = "Txt_Khn09"
        Me.Txt_Khn09.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn09.TabIndex = 3
        'Lbl_Khn09
        Me.Lbl_Khn09.AutoSize = True
        Me.Lbl_Khn09.Location = New System.Drawing.Point(10, 121)
        Me.Lbl_Khn09.Name = "Lbl_Khn09"
        Me.Lbl_Khn09.Text = "任意潮位の名称"
        'Txt_Khn10
        Me.Txt_Khn10.Location = New System.Drawing.Point(140, 118)
        Me.Txt_Khn10.Name = "Txt_Khn10"
        Me.Txt_Khn10.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn10.TabIndex = 4
        'Pic_Khn
        Me.Pic_Khn.Location = New System.Drawing.Point(650, 6)
        Me.Pic_Khn.Name = "Pic_Khn"
        Me.Pic_Khn.Size = New System.Drawing.Size(320, 370)
        'Grp_Khn07
        Me.Grp_Khn07.Controls.Add(Me.Opt_Khn10)
        Me.Grp_Khn07.Controls.Add(Me.Opt_Khn11)
        Me.Grp_Khn07.Controls.Add(Me.Opt_Khn12)
        Me.Grp_Khn07.Controls.Add(Me.Opt_Khn13)
        Me.Grp_Khn07.Controls.Add(Me.Opt_Khn14)
        Me.Grp_Khn07.Location = New System.Drawing.Point(6, 6)
        Me.Grp_Khn07.Name = "Grp_Khn07"
        Me.Grp_Khn07.Size = New System.Drawing.Size(300, 140)
        Me.Grp_Khn07.TabIndex = 0
        Me.Grp_Khn07.Text = "計算方法"
        'Opt_Khn10
        Me.Opt_Khn10.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Khn10.Name = "Opt_Khn10"
        Me.Opt_Khn10.Size = New System.Drawing.Size(89, 20)
        Me.Opt_Khn10.TabIndex = 0
        Me.Opt_Khn10.Text = "計算方法１"
        'Opt_Khn11
        Me.Opt_Khn11.Location = New System.Drawing.Point(10, 41)
        Me.Opt_Khn11.Name = "Opt_Khn11"
        Me.Opt_Khn11.Size = New System.Drawing.Size(89, 20)
        Me.Opt_Khn11.TabIndex = 1
        Me.Opt_Khn11.Text = "計算方法２"
        'Opt_Khn12
        Me.Opt_Khn12.Location = New System.Drawing.Point(10, 64)
        Me.Opt_Khn12.Name = "Opt_Khn12"
        Me.Opt_Khn12.Size = New System.Drawing.Size(193, 20)
        Me.Opt_Khn12.TabIndex = 2
        Me.Opt_Khn12.Text = "チャンの方法（自立鋼管式）"
        'Opt_Khn13
        Me.Opt_Khn13.Location = New System.Drawing.Point(10, 87)
        Me.Opt_Khn13.Name = "Opt_Khn13"
        Me.Opt_Khn13.Size = New System.Drawing.Size(160, 20)
        Me.Opt_Khn13.TabIndex = 3
        Me.Opt_Khn13.Text = "C型地盤（自立鋼管式）"
        'Opt_Khn14
        Me.Opt_Khn14.Location = New System.Drawing.Point(10, 110)
        Me.Opt_Khn14.Name = "Opt_Khn14"
        Me.Opt_Khn14.Size = New System.Drawing.Size(160, 20)
        Me.Opt_Khn14.TabIndex = 4
        Me.Opt_Khn14.Text = "S型地盤（自立鋼管式）"
        'Grp_Khn13
        Me.Grp_Khn13.Controls.Add(Me.Opt_Khn21)
        Me.Grp_Khn13.Controls.Add(Me.Opt_Khn22)
        Me.Grp_Khn13.Location = New System.Drawing.Point(6, 152)
        Me.Grp_Khn13.Name = "Grp_Khn13"
        Me.Grp_Khn13.Size = New System.Drawing.Size(300, 46)
        Me.Grp_Khn13.TabIndex = 1
        Me.Grp_Khn13.Text = "チャンの方法での変位量の計算方法"
        'Opt_Khn21
        Me.Opt_Khn21.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Khn21.Name = "Opt_Khn21"
        Me.Opt_Khn21.Size = New System.Drawing.Size(63, 20)
        Me.Opt_Khn21.TabIndex = 0
        Me.Opt_Khn21.Text = "方法１"
        'Opt_Khn22
        Me.Opt_Khn22.Location = New System.Drawing.Point(150, 18)
        Me.Opt_Khn22.Name = "Opt_Khn22"
        Me.Opt_Khn22.Size = New System.Drawing.Size(63, 20)
        Me.Opt_Khn22.TabIndex = 1
        Me.Opt_Khn22.Text = "方法２"
        'Grp_Khn10
        Me.Grp_Khn10.Controls.Add(Me.Opt_Khn15)
        Me.Grp_Khn10.Controls.Add(Me.Opt_Khn16)
        Me.Grp_Khn10.Location = New System.Drawing.Point(312, 6)
        Me.Grp_Khn10.Name = "Grp_Khn10"
        Me.Grp_Khn10.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Khn10.TabIndex = 2
        Me.Grp_Khn10.Text = "杭頭の条件"
        'Opt_Khn15
        Me.Opt_Khn15.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Khn15.Name = "Opt_Khn15"
        Me.Opt_Khn15.Size = New System.Drawing.Size(102, 20)
        Me.Opt_Khn15.TabIndex = 0
        Me.Opt_Khn15.Text = "杭頭固定のみ"
        'Opt_Khn16
        Me.Opt_Khn16.Location = New System.Drawing.Point(170, 18)
        Me.Opt_Khn16.Name = "Opt_Khn16"
        Me.Opt_Khn16.Size = New System.Drawing.Size(115, 20)
        Me.Opt_Khn16.TabIndex = 1
        Me.Opt_Khn16.Text = "杭頭固定／ピン"
        'Grp_Khn12
        Me.Grp_Khn12.Controls.Add(Me.Opt_Khn17)
        Me.Grp_Khn12.Controls.Add(Me.Opt_Khn18)
        Me.Grp_Khn12.Location = New System.Drawing.Point(312, 56)
        Me.Grp_Khn12.Name = "Grp_Khn12"
        Me.Grp_Khn12.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Khn12.TabIndex = 3
        Me.Grp_Khn12.Text = "杭への波圧の作用"
        'Opt_Khn17
        Me.Opt_Khn17.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Khn17.Name = "Opt_Khn17"
        Me.Opt_Khn17.Size = New System.Drawing.Size(102, 20)
        Me.Opt_Khn17.TabIndex = 0
        Me.Opt_Khn17.Text = "作用させない"
        'Opt_Khn18
        Me.Opt_Khn18.Location = New System.Drawing.Point(170, 18)
        Me.Opt_Khn18.Name = "Opt_Khn18"
        Me.Opt_Khn18.Size = New System.Drawing.Size(89, 20)
        Me.Opt_Khn18.TabIndex = 1
        Me.Opt_Khn18.Text = "作用させる"
        'Grp_Khn11
        Me.Grp_Khn11.Controls.Add(Me.Opt_Khn19)
        Me.Grp_Khn11.Controls.Add(Me.Opt_Khn20)
        Me.Grp_Khn11.Location = New System.Drawing.Point(312, 106)
        Me.Grp_Khn11.Name = "Grp_Khn11"
        Me.Grp_Khn11.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Khn11.TabIndex = 4
        Me.Grp_Khn11.Text = "カーテン版の重量（杭の断面／支持力計算）"
        'Opt_Khn19
        Me.Opt_Khn19.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Khn19.Name = "Opt_Khn19"
        Me.Opt_Khn19.Size = New System.Drawing.Size(89, 20)
        Me.Opt_Khn19.TabIndex = 0
        Me.Opt_Khn19.Text = "考慮しない"
        'Opt_Khn20
        Me.Opt_Khn20.Location = New System.Drawing.Point(170, 18)
        Me.Opt_Khn20.Name = "Opt_Khn20"
        Me.Opt_Khn20.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Khn20.TabIndex = 1
        Me.Opt_Khn20.Text = "考慮する"
        'Grp_Khn08
        Me.Grp_Khn08.Controls.Add(Me.Lbl_Khn10)
        Me.Grp_Khn08.Controls.Add(Me.Txt_Khn11)
        Me.Grp_Khn08.Controls.Add(Me.Lbl_Khn11)
        Me.Grp_Khn08.Controls.Add(Me.Txt_Khn12)
        Me.Grp_Khn08.Location = New System.Drawing.Point(312, 156)
        Me.Grp_Khn08.Name = "Grp_Khn08"
        Me.Grp_Khn08.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Khn08.TabIndex = 5
        Me.Grp_Khn08.Text = "鋼管頭部の許容変位量"
        'Lbl_Khn10
        Me.Lbl_Khn10.AutoSize = True
        Me.Lbl_Khn10.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Khn10.Name = "Lbl_Khn10"
        Me.Lbl_Khn10.Text = "波圧時"
        'Txt_Khn11
        Me.Txt_Khn11.Location = New System.Drawing.Point(60, 18)
        Me.Txt_Khn11.Name = "Txt_Khn11"
        Me.Txt_Khn11.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn11.TabIndex = 0
        'Lbl_Khn11
        Me.Lbl_Khn11.AutoSize = True
        Me.Lbl_Khn11.Location = New System.Drawing.Point(170, 21)
        Me.Lbl_Khn11.Name = "Lbl_Khn11"
        Me.Lbl_Khn11.Text = "地震時"
        'Txt_Khn12
        Me.Txt_Khn12.Location = New System.Drawing.Point(220, 18)
        Me.Txt_Khn12.Name = "Txt_Khn12"
        Me.Txt_Khn12.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn12.TabIndex = 1
        'Grp_Khn09
        Me.Grp_Khn09.Controls.Add(Me.Lbl_Khn12)
        Me.Grp_Khn09.Controls.Add(Me.Txt_Khn13)
        Me.Grp_Khn09.Controls.Add(Me.Lbl_Khn13)
        Me.Grp_Khn09.Controls.Add(Me.Txt_Khn14)
        Me.Grp_Khn09.Location = New System.Drawing.Point(312, 206)
        Me.Grp_Khn09.Name = "Grp_Khn09"
        Me.Grp_Khn09.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Khn09.TabIndex = 6
        Me.Grp_Khn09.Text = "コンクリートの基準強度（N/mm2）"
        'Lbl_Khn12
        Me.Lbl_Khn12.AutoSize = True
        Me.Lbl_Khn12.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Khn12.Name = "Lbl_Khn12"
        Me.Lbl_Khn12.Text = "上部工"
        'Txt_Khn13
        Me.Txt_Khn13.Location = New System.Drawing.Point(60, 18)
        Me.Txt_Khn13.Name = "Txt_Khn13"
        Me.Txt_Khn13.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn13.TabIndex = 0
        'Lbl_Khn13
        Me.Lbl_Khn13.AutoSize = True
        Me.Lbl_Khn13.Location = New System.Drawing.Point(150, 21)
        Me.Lbl_Khn13.Name = "Lbl_Khn13"
        Me.Lbl_Khn13.Text = "カーテン版"
        'Txt_Khn14
        Me.Txt_Khn14.Location = New System.Drawing.Point(220, 18)
        Me.Txt_Khn14.Name = "Txt_Khn14"
        Me.Txt_Khn14.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn14.TabIndex = 1
        'Lbl_Khn14
        Me.Lbl_Khn14.AutoSize = True
        Me.Lbl_Khn14.Location = New System.Drawing.Point(318, 265)
        Me.Lbl_Khn14.Name = "Lbl_Khn14"
        Me.Lbl_Khn14.Text = "構造物の沈下量（m）"
        'Txt_Khn15
        Me.Txt_Khn15.Location = New System.Drawing.Point(452, 262)
        Me.Txt_Khn15.Name = "Txt_Khn15"
        Me.Txt_Khn15.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Khn15.TabIndex = 7
        'Tab_Hko
        Me.Tab_Hko.Controls.Add(Me.Tab_Hko0)
        Me.Tab_Hko.Controls.Add(Me.Tab_Hko1)
        Me.Tab_Hko.Location = New System.Drawing.Point(4, 4)
        Me.Tab_Hko.Name = "Tab_Hko"
        Me.Tab_Hko.Size = New System.Drawing.Size(984, 535)
        Me.Tab_Hko.TabIndex = 0
        'Tab_Hko0
        Me.Tab_Hko0.Controls.Add(Me.Grp_Hko03)
        Me.Tab_Hko0.Controls.Add(Me.Grp_Hko00)
        Me.Tab_Hko0.Controls.Add(Me.Grp_Hko01)
        Me.Tab_Hko0.Controls.Add(Me.Grp_Hko04)
        Me.Tab_Hko0.Controls.Add(Me.Grp_Hko02)
        Me.Tab_Hko0.Controls.Add(Me.Pic_Nami)
        Me.Tab_Hko0.Name = "Tab_Hko0"
        Me.Tab_Hko0.TabIndex = 0
        Me.Tab_Hko0.Text = "波条件"
        'Tab_Hko1
        Me.Tab_Hko1.Controls.Add(Me.Lbl_Hko06)
        Me.Tab_Hko1.Controls.Add(Me.Cmb_Tkj)
        Me.Tab_Hko1.Controls.Add(Me.Lbl_Hko07)
        Me.Tab_Hko1.Controls.Add(Me.Cmb_Kui)
        Me.Tab_Hko1.Controls.Add(Me.Grid_Tkj)
        Me.Tab_Hko1.Controls.Add(Me.Pic_Tkj)
        Me.Tab_Hko1.Name = "Tab_Hko1"
        Me.Tab_Hko1.TabIndex = 1
        Me.Tab_Hko1.Text = "直接入力"
        'Grp_Hko03
        Me.Grp_Hko03.Controls.Add(Me.Grid_Nami)
        Me.Grp_Hko03.Location = New System.Drawing.Point(6, 6)
        Me.Grp_Hko03.Name = "Grp_Hko03"
        Me.Grp_Hko03.Size = New System.Drawing.Size(656, 252)
        Me.Grp_Hko03.TabIndex = 0
        Me.Grp_Hko03.Text = "潮位ごとの波条件"
        'Grid_Nami
        Me.Grid_Nami.Location = New System.Drawing.Point(8, 16)
        Me.Grid_Nami.Name = "Grid_Nami"
        Me.Grid_Nami.Size = New System.Drawing.Size(640, 230)
        Me.Grid_Nami.TabIndex = 0
        'Grp_Hko00
        Me.Grp_Hko00.Controls.Add(Me.Opt_Hko00)
        Me.Grp_Hko00.Controls.Add(Me.Opt_Hko01)
        Me.Grp_Hko00.Controls.Add(Me.Opt_Hko02)
        Me.Grp_Hko00.Location = New System.Drawing.Point(6, 264)
        Me.Grp_Hko00.Name = "Grp_Hko00"
        Me.Grp_Hko00.Size = New System.Drawing.Size(320, 46)
        Me.Grp_Hko00.TabIndex = 1
        Me.Grp_Hko00.Text = "波圧算定式"
        'Opt_Hko00
        Me.Opt_Hko00.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Hko00.Name = "Opt_Hko00"
        Me.Opt_Hko00.Size = New System.Drawing.Size(63, 20)
        Me.Opt_Hko00.TabIndex = 0
        Me.Opt_Hko00.Text = "合田式"
        'Opt_Hko01
        Me.Opt_Hko01.Location = New System.Drawing.Point(100, 18)
        Me.Opt_Hko01.Name = "Opt_Hko01"
        Me.Opt_Hko01.Size = New System.Drawing.Size(102, 20)
        Me.Opt_Hko01.TabIndex = 1
        Me.Opt_Hko01.Text = "黒田／広井式"
        'Opt_Hko02
        Me.Opt_Hko02.Location = New System.Drawing.Point(220, 18)
        Me.Opt_Hko02.Name = "Opt_Hko02"
        Me.Opt_Hko02.Size = New System.Drawing.Size(63, 20)
        Me.Opt_Hko02.TabIndex = 2
        Me.Opt_Hko02.Text = "沿い波"
        'Grp_Hko01
        Me.Grp_Hko01.Controls.Add(Me.Opt_Hko03)
        Me.Grp_Hko01.Controls.Add(Me.Opt_Hko04)
        Me.Grp_Hko01.Controls.Add(Me.Opt_Hko05)
        Me.Grp_Hko01.Location = New System.Drawing.Point(6, 314)
        Me.Grp_Hko01.Name = "Grp_Hko01"
        Me.Grp_Hko01.Size = New System.Drawing.Size(320, 90)
        Me.Grp_Hko01.TabIndex = 2
        Me.Grp_Hko01.Text = "波圧作用範囲"
        'Opt_Hko03
        Me.Opt_Hko03.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Hko03.Name = "Opt_Hko03"
        Me.Opt_Hko03.Size = New System.Drawing.Size(232, 20)
        Me.Opt_Hko03.TabIndex = 0
        Me.Opt_Hko03.Text = "マウンドを無視（仮想海底面まで）"
        'Opt_Hko04
        Me.Opt_Hko04.Location = New System.Drawing.Point(10, 41)
        Me.Opt_Hko04.Name = "Opt_Hko04"
        Me.Opt_Hko04.Size = New System.Drawing.Size(141, 20)
        Me.Opt_Hko04.TabIndex = 1
        Me.Opt_Hko04.Text = "マウンド天端高まで"
        'Opt_Hko05
        Me.Opt_Hko05.Location = New System.Drawing.Point(10, 64)
        Me.Opt_Hko05.Name = "Opt_Hko05"
        Me.Opt_Hko05.Size = New System.Drawing.Size(284, 20)
        Me.Opt_Hko05.TabIndex = 2
        Me.Opt_Hko05.Text = "マウンド天端高まで（仮想海底面まで延長）"
        'Grp_Hko04
        Me.Grp_Hko04.Controls.Add(Me.Opt_Hko06)
        Me.Grp_Hko04.Controls.Add(Me.Opt_Hko07)
        Me.Grp_Hko04.Location = New System.Drawing.Point(336, 264)
        Me.Grp_Hko04.Name = "Grp_Hko04"
        Me.Grp_Hko04.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Hko04.TabIndex = 3
        Me.Grp_Hko04.Text = "揚圧力算定"
        'Opt_Hko06
        Me.Opt_Hko06.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Hko06.Name = "Opt_Hko06"
        Me.Opt_Hko06.Size = New System.Drawing.Size(89, 20)
        Me.Opt_Hko06.TabIndex = 0
        Me.Opt_Hko06.Text = "考慮しない"
        'Opt_Hko07
        Me.Opt_Hko07.Location = New System.Drawing.Point(150, 18)
        Me.Opt_Hko07.Name = "Opt_Hko07"
        Me.Opt_Hko07.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Hko07.TabIndex = 1
        Me.Opt_Hko07.Text = "考慮する"
        'Grp_Hko02
        Me.Grp_Hko02.Controls.Add(Me.Lbl_Hko00)
        Me.Grp_Hko02.Controls.Add(Me.Txt_Hko00)
        Me.Grp_Hko02.Controls.Add(Me.Lbl_Hko01)
        Me.Grp_Hko02.Controls.Add(Me.Txt_Hko01)
        Me.Grp_Hko02.Controls.Add(Me.Lbl_Hko02)
        Me.Grp_Hko02.Controls.Add(Me.Txt_Hko02)
        Me.Grp_Hko02.Controls.Add(Me.Lbl_Hko03)
        Me.Grp_Hko02.Controls.Add(Me.Txt_Hko03)
        Me.Grp_Hko02.Controls.Add(Me.Lbl_Hko04)
        Me.Grp_Hko02.Controls.Add(Me.Txt_Hko04)
        Me.Grp_Hko02.Controls.Add(Me.Lbl_Hko05)
        Me.Grp_Hko02.Controls.Add(Me.Txt_Hko05)
        Me.Grp_Hko02.Location = New System.Drawing.Point(336, 314)
        Me.Grp_Hko02.Name = "Grp_Hko02"
        Me.Grp_Hko02.Size = New System.Drawing.Size(330, 72)
        Me.Grp_Hko02.TabIndex = 4
        Me.Grp_Hko02.Text = "波圧の補正係数λ（合田式）"
        'Lbl_Hko00
        Me.Lbl_Hko00.AutoSize = True
        Me.Lbl_Hko00.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Hko00.Name = "Lbl_Hko00"
        Me.Lbl_Hko00.Text = "λ1"
        'Txt_Hko00
        Me.Txt_Hko00.Location = New System.Drawing.Point(40, 18)
        Me.Txt_Hko00.Name = "Txt_Hko00"
        Me.Txt_Hko00.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Hko00.TabIndex = 0
        'Lbl_Hko01
        Me.Lbl_Hko01.AutoSize = True
        Me.Lbl_Hko01.Location = New System.Drawing.Point(116, 21)
        Me.Lbl_Hko01.Name = "Lbl_Hko01"
        Me.Lbl_Hko01.Text = "λ2"
        'Txt_Hko01
        Me.Txt_Hko01.Location = New System.Drawing.Point(146, 18)
        Me.Txt_Hko01.Name = "Txt_Hko01"
        Me.Txt_Hko01.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Hko01.TabIndex = 1
        'Lbl_Hko02
        Me.Lbl_Hko02.AutoSize = True
        Me.Lbl_Hko02.Location = New System.Drawing.Point(222, 21)
        Me.Lbl_Hko02.Name = "Lbl_Hko02"
        Me.Lbl_Hko02.Text = "λ3"
        'Txt_Hko02
        Me.Txt_Hko02.Location = New System.Drawing.Point(252, 18)
        Me.Txt_Hko02.Name = "Txt_Hko02"
        Me.Txt_Hko02.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Hko02.TabIndex = 2
        'Lbl_Hko03
        Me.Lbl_Hko03.AutoSize = True
        Me.Lbl_Hko03.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Hko03.Name = "Lbl_Hko03"
        Me.Lbl_Hko03.Text = "γa"
        'Txt_Hko03
        Me.Txt_Hko03.Location = New System.Drawing.Point(40, 43)
        Me.Txt_Hko03.Name = "Txt_Hko03"
        Me.Txt_Hko03.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Hko03.TabIndex = 3
        'Lbl_Hko04
        Me.Lbl_Hko04.AutoSize = True
        Me.Lbl_Hko04.Location = New System.Drawing.Point(116, 46)
        Me.Lbl_Hko04.Name = "Lbl_Hko04"
        Me.Lbl_Hko04.Text = "γb"
        'Txt_Hko04
        Me.Txt_Hko04.Location = New System.Drawing.Point(146, 43)
        Me.Txt_Hko04.Name = "Txt_Hko04"
        Me.Txt_Hko04.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Hko04.TabIndex = 4
        'Lbl_Hko05
        Me.Lbl_Hko05.AutoSize = True
        Me.Lbl_Hko05.Location = New System.Drawing.Point(222, 46)
        Me.Lbl_Hko05.Name = "Lbl_Hko05"
        Me.Lbl_Hko05.Text = "γc"
        'Txt_Hko05
        Me.Txt_Hko05.Location = New System.Drawing.Point(252, 43)
        Me.Txt_Hko05.Name = "Txt_Hko05"
        Me.Txt_Hko05.Size = New System.Drawing.Size(60, 19)
        Me.Txt_Hko05.TabIndex = 5
        'Pic_Nami
        Me.Pic_Nami.Location = New System.Drawing.Point(668, 6)
        Me.Pic_Nami.Name = "Pic_Nami"
        Me.Pic_Nami.Size = New System.Drawing.Size(306, 280)
        'Lbl_Hko06
        Me.Lbl_Hko06.AutoSize = True
        Me.Lbl_Hko06.Location = New System.Drawing.Point(8, 11)
        Me.Lbl_Hko06.Name = "Lbl_Hko06"
        Me.Lbl_Hko06.Text = "ケース"
        'Cmb_Tkj
        Me.Cmb_Tkj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Tkj.Location = New System.Drawing.Point(56, 8)
        Me.Cmb_Tkj.Name = "Cmb_Tkj"
        Me.Cmb_Tkj.Size = New System.Drawing.Size(260, 20)
        Me.Cmb_Tkj.TabIndex = 0
        'Lbl_Hko07
        Me.Lbl_Hko07.AutoSize = True
        Me.Lbl_Hko07.Location = New System.Drawing.Point(330, 11)
        Me.Lbl_Hko07.Name = "Lbl_Hko07"
        Me.Lbl_Hko07.Text = "杭"
        'Cmb_Kui
        Me.Cmb_Kui.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Kui.Location = New System.Drawing.Point(350, 8)
        Me.Cmb_Kui.Name = "Cmb_Kui"
        Me.Cmb_Kui.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Kui.TabIndex = 1
        'Grid_Tkj
        Me.Grid_Tkj.Location = New System.Drawing.Point(8, 36)
        Me.Grid_Tkj.Name = "Grid_Tkj"
        Me.Grid_Tkj.Size = New System.Drawing.Size(420, 400)
        Me.Grid_Tkj.TabIndex = 2
        'Pic_Tkj
        Me.Pic_Tkj.Location = New System.Drawing.Point(440, 8)
        Me.Pic_Tkj.Name = "Pic_Tkj"
        Me.Pic_Tkj.Size = New System.Drawing.Size(440, 440)
        'Grp_Jbk00
        Me.Grp_Jbk00.Controls.Add(Me.Grid_Jbk)
        Me.Grp_Jbk00.Location = New System.Drawing.Point(6, 6)
        Me.Grp_Jbk00.Name = "Grp_Jbk00"
        Me.Grp_Jbk00.Size = New System.Drawing.Size(250, 430)
        Me.Grp_Jbk00.TabIndex = 0
        Me.Grp_Jbk00.Text = "上部工の形状（原点は上部工下面の左端, m）"
        'Grid_Jbk
        Me.Grid_Jbk.Location = New System.Drawing.Point(8, 18)
        Me.Grid_Jbk.Name = "Grid_Jbk"
        Me.Grid_Jbk.Size = New System.Drawing.Size(234, 404)
        Me.Grid_Jbk.TabIndex = 0
        'Grp_Jbk01
        Me.Grp_Jbk01.Controls.Add(Me.Lbl_Jbk00)
        Me.Grp_Jbk01.Controls.Add(Me.Txt_Jbk00)
        Me.Grp_Jbk01.Controls.Add(Me.Lbl_Jbk01)
        Me.Grp_Jbk01.Controls.Add(Me.Txt_Jbk01)
        Me.Grp_Jbk01.Location = New System.Drawing.Point(6, 442)
        Me.Grp_Jbk01.Name = "Grp_Jbk01"
        Me.Grp_Jbk01.Size = New System.Drawing.Size(250, 72)
        Me.Grp_Jbk01.TabIndex = 1
        Me.Grp_Jbk01.Text = "単位体積重量（kN/m3）"
        'Lbl_Jbk00
        Me.Lbl_Jbk00.AutoSize = True
        Me.Lbl_Jbk00.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Jbk00.Name = "Lbl_Jbk00"
        Me.Lbl_Jbk00.Text = "空中"
        'Txt_Jbk00
        Me.Txt_Jbk00.Location = New System.Drawing.Point(100, 18)
        Me.Txt_Jbk00.Name = "Txt_Jbk00"
        Me.Txt_Jbk00.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Jbk00.TabIndex = 0
        'Lbl_Jbk01
        Me.Lbl_Jbk01.AutoSize = True
        Me.Lbl_Jbk01.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Jbk01.Name = "Lbl_Jbk01"
        Me.Lbl_Jbk01.Text = "水中"
        'Txt_Jbk01
        Me.Txt_Jbk01.Location = New System.Drawing.Point(100, 43)
        Me.Txt_Jbk01.Name = "Txt_Jbk01"
        Me.Txt_Jbk01.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Jbk01.TabIndex = 1
        'Pic_Jbk
        Me.Pic_Jbk.Location = New System.Drawing.Point(266, 6)
        Me.Pic_Jbk.Name = "Pic_Jbk"
        Me.Pic_Jbk.Size = New System.Drawing.Size(500, 500)
        'Tab_Cwl
        Me.Tab_Cwl.Controls.Add(Me.Tab_Cwl0)
        Me.Tab_Cwl.Controls.Add(Me.Tab_Cwl1)
        Me.Tab_Cwl.Location = New System.Drawing.Point(4, 4)
        Me.Tab_Cwl.Name = "Tab_Cwl"
        Me.Tab_Cwl.Size = New System.Drawing.Size(984, 535)
        Me.Tab_Cwl.TabIndex = 0
        'Tab_Cwl0
        Me.Tab_Cwl0.Controls.Add(Me.Grp_Cwl10)
        Me.Tab_Cwl0.Controls.Add(Me.Grp_Cwl00)
        Me.Tab_Cwl0.Controls.Add(Me.Grp_Cwl01)
        Me.Tab_Cwl0.Controls.Add(Me.Grp_Cwl05)
        Me.Tab_Cwl0.Controls.Add(Me.Grp_Cwl02)
        Me.Tab_Cwl0.Controls.Add(Me.Grp_Cwl03)
        Me.Tab_Cwl0.Controls.Add(Me.Pic_Cwl)
        Me.Tab_Cwl0.Name = "Tab_Cwl0"
        Me.Tab_Cwl0.TabIndex = 0
        Me.Tab_Cwl0.Text = "カーテン版"
        'Tab_Cwl1
        Me.Tab_Cwl1.Controls.Add(Me.Grp_Cwl06)
        Me.Tab_Cwl1.Controls.Add(Me.Grp_Cwl11)
        Me.Tab_Cwl1.Controls.Add(Me.Grp_Cwl04)
        Me.Tab_Cwl1.Controls.Add(Me.Grp_Cwl08)
        Me.Tab_Cwl1.Controls.Add(Me.Grp_Cwl09)
        Me.Tab_Cwl1.Controls.Add(Me.Grp_Cwl07)
        Me.Tab_Cwl1.Name = "Tab_Cwl1"
        Me.Tab_Cwl1.TabIndex = 1
        Me.Tab_Cwl1.Text = "形状チェック"
        'Grp_Cwl10
        Me.Grp_Cwl10.Controls.Add(Me.Opt_Cwl00)
        Me.Grp_Cwl10.Controls.Add(Me.Opt_Cwl01)
        Me.Grp_Cwl10.Controls.Add(Me.Opt_Cwl02)
        Me.Grp_Cwl10.Controls.Add(Me.Opt_Cwl03)
        Me.Grp_Cwl10.Controls.Add(Me.Opt_Cwl04)
        Me.Grp_Cwl10.Location = New System.Drawing.Point(6, 6)
        Me.Grp_Cwl10.Name = "Grp_Cwl10"
        Me.Grp_Cwl10.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Cwl10.TabIndex = 0
        Me.Grp_Cwl10.Text = "形状タイプ"
        'Opt_Cwl00
        Me.Opt_Cwl00.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Cwl00.Name = "Opt_Cwl00"
        Me.Opt_Cwl00.Size = New System.Drawing.Size(60, 20)
        Me.Opt_Cwl00.TabIndex = 0
        Me.Opt_Cwl00.Text = "type-1"
        'Opt_Cwl01
        Me.Opt_Cwl01.Location = New System.Drawing.Point(74, 18)
        Me.Opt_Cwl01.Name = "Opt_Cwl01"
        Me.Opt_Cwl01.Size = New System.Drawing.Size(60, 20)
        Me.Opt_Cwl01.TabIndex = 1
        Me.Opt_Cwl01.Text = "type-2"
        'Opt_Cwl02
        Me.Opt_Cwl02.Location = New System.Drawing.Point(138, 18)
        Me.Opt_Cwl02.Name = "Opt_Cwl02"
        Me.Opt_Cwl02.Size = New System.Drawing.Size(60, 20)
        Me.Opt_Cwl02.TabIndex = 2
        Me.Opt_Cwl02.Text = "type-3"
        'Opt_Cwl03
        Me.Opt_Cwl03.Location = New System.Drawing.Point(202, 18)
        Me.Opt_Cwl03.Name = "Opt_Cwl03"
        Me.Opt_Cwl03.Size = New System.Drawing.Size(60, 20)
        Me.Opt_Cwl03.TabIndex = 3
        Me.Opt_Cwl03.Text = "type-4"
        'Opt_Cwl04
        Me.Opt_Cwl04.Location = New System.Drawing.Point(266, 18)
        Me.Opt_Cwl04.Name = "Opt_Cwl04"
        Me.Opt_Cwl04.Size = New System.Drawing.Size(60, 20)
        Me.Opt_Cwl04.TabIndex = 4
        Me.Opt_Cwl04.Text = "type-5"
        'Grp_Cwl00
        Me.Grp_Cwl00.Controls.Add(Me.Lbl_Cwl00)
        Me.Grp_Cwl00.Controls.Add(Me.Txt_Cwl00)
        Me.Grp_Cwl00.Controls.Add(Me.Lbl_Cwl01)
        Me.Grp_Cwl00.Controls.Add(Me.Txt_Cwl01)
        Me.Grp_Cwl00.Controls.Add(Me.Lbl_Cwl02)
        Me.Grp_Cwl00.Controls.Add(Me.Txt_Cwl02)
        Me.Grp_Cwl00.Controls.Add(Me.Lbl_Cwl03)
        Me.Grp_Cwl00.Controls.Add(Me.Txt_Cwl03)
        Me.Grp_Cwl00.Controls.Add(Me.Lbl_Cwl04)
        Me.Grp_Cwl00.Controls.Add(Me.Txt_Cwl04)
        Me.Grp_Cwl00.Controls.Add(Me.Lbl_Cwl05)
        Me.Grp_Cwl00.Controls.Add(Me.Txt_Cwl05)
        Me.Grp_Cwl00.Controls.Add(Me.Lbl_Cwl06)
        Me.Grp_Cwl00.Controls.Add(Me.Txt_Cwl06)
        Me.Grp_Cwl00.Controls.Add(Me.Lbl_Cwl07)
        Me.Grp_Cwl00.Controls.Add(Me.Txt_Cwl07)
        Me.Grp_Cwl00.Location = New System.Drawing.Point(6, 56)
        Me.Grp_Cwl00.Name = "Grp_Cwl00"
        Me.Grp_Cwl00.Size = New System.Drawing.Size(330, 228)
        Me.Grp_Cwl00.TabIndex = 1
        Me.Grp_Cwl00.Text = "各部の寸法（m）"
        'Lbl_Cwl00
        Me.Lbl_Cwl00.AutoSize = True
        Me.Lbl_Cwl00.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Cwl00.Name = "Lbl_Cwl00"
        Me.Lbl_Cwl00.Text = "a 高さ１"
        'Txt_Cwl00
        Me.Txt_Cwl00.Location = New System.Drawing.Point(200, 18)
        Me.Txt_Cwl00.Name = "Txt_Cwl00"
        Me.Txt_Cwl00.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl00.TabIndex = 0
        'Lbl_Cwl01
        Me.Lbl_Cwl01.AutoSize = True
        Me.Lbl_Cwl01.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Cwl01.Name = "Lbl_Cwl01"
        Me.Lbl_Cwl01.Text = "b 高さ２"
        'Txt_Cwl01
        Me.Txt_Cwl01.Location = New System.Drawing.Point(200, 43)
        Me.Txt_Cwl01.Name = "Txt_Cwl01"
        Me.Txt_Cwl01.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl01.TabIndex = 1
        'Lbl_Cwl02
        Me.Lbl_Cwl02.AutoSize = True
        Me.Lbl_Cwl02.Location = New System.Drawing.Point(10, 71)
        Me.Lbl_Cwl02.Name = "Lbl_Cwl02"
        Me.Lbl_Cwl02.Text = "c 幅１"
        'Txt_Cwl02
        Me.Txt_Cwl02.Location = New System.Drawing.Point(200, 68)
        Me.Txt_Cwl02.Name = "Txt_Cwl02"
        Me.Txt_Cwl02.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl02.TabIndex = 2
        'Lbl_Cwl03
        Me.Lbl_Cwl03.AutoSize = True
        Me.Lbl_Cwl03.Location = New System.Drawing.Point(10, 96)
        Me.Lbl_Cwl03.Name = "Lbl_Cwl03"
        Me.Lbl_Cwl03.Text = "d 幅２"
        'Txt_Cwl03
        Me.Txt_Cwl03.Location = New System.Drawing.Point(200, 93)
        Me.Txt_Cwl03.Name = "Txt_Cwl03"
        Me.Txt_Cwl03.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl03.TabIndex = 3
        'Lbl_Cwl04
        Me.Lbl_Cwl04.AutoSize = True
        Me.Lbl_Cwl04.Location = New System.Drawing.Point(10, 121)
        Me.Lbl_Cwl04.Name = "Lbl_Cwl04"
        Me.Lbl_Cwl04.Text = "e 幅３"
        'Txt_Cwl04
        Me.Txt_Cwl04.Location = New System.Drawing.Point(200, 118)
        Me.Txt_Cwl04.Name = "Txt_Cwl04"
        Me.Txt_Cwl04.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl04.TabIndex = 4
        'Lbl_Cwl05
        Me.Lbl_Cwl05.AutoSize = True
        Me.Lbl_Cwl05.Location = New System.Drawing.Point(10, 146)
        Me.Lbl_Cwl05.Name = "Lbl_Cwl05"
        Me.Lbl_Cwl05.Text = "n 比率"
        'Txt_Cwl05
        Me.Txt_Cwl05.Location = New System.Drawing.Point(200, 143)
        Me.Txt_Cwl05.Name = "Txt_Cwl05"
        Me.Txt_Cwl05.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl05.TabIndex = 5
        'Lbl_Cwl06
        Me.Lbl_Cwl06.AutoSize = True
        Me.Lbl_Cwl06.Location = New System.Drawing.Point(10, 171)
        Me.Lbl_Cwl06.Name = "Lbl_Cwl06"
        Me.Lbl_Cwl06.Text = "ハンチ"
        'Txt_Cwl06
        Me.Txt_Cwl06.Location = New System.Drawing.Point(200, 168)
        Me.Txt_Cwl06.Name = "Txt_Cwl06"
        Me.Txt_Cwl06.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl06.TabIndex = 6
        'Lbl_Cwl07
        Me.Lbl_Cwl07.AutoSize = True
        Me.Lbl_Cwl07.Location = New System.Drawing.Point(10, 196)
        Me.Lbl_Cwl07.Name = "Lbl_Cwl07"
        Me.Lbl_Cwl07.Text = "前面から杭中心までの距離"
        'Txt_Cwl07
        Me.Txt_Cwl07.Location = New System.Drawing.Point(200, 193)
        Me.Txt_Cwl07.Name = "Txt_Cwl07"
        Me.Txt_Cwl07.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl07.TabIndex = 7
        'Grp_Cwl01
        Me.Grp_Cwl01.Controls.Add(Me.Lbl_Cwl08)
        Me.Grp_Cwl01.Controls.Add(Me.Txt_Cwl08)
        Me.Grp_Cwl01.Controls.Add(Me.Lbl_Cwl09)
        Me.Grp_Cwl01.Controls.Add(Me.Txt_Cwl09)
        Me.Grp_Cwl01.Location = New System.Drawing.Point(6, 290)
        Me.Grp_Cwl01.Name = "Grp_Cwl01"
        Me.Grp_Cwl01.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Cwl01.TabIndex = 2
        Me.Grp_Cwl01.Text = "単位体積重量（kN/m3）"
        'Lbl_Cwl08
        Me.Lbl_Cwl08.AutoSize = True
        Me.Lbl_Cwl08.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Cwl08.Name = "Lbl_Cwl08"
        Me.Lbl_Cwl08.Text = "空中"
        'Txt_Cwl08
        Me.Txt_Cwl08.Location = New System.Drawing.Point(50, 18)
        Me.Txt_Cwl08.Name = "Txt_Cwl08"
        Me.Txt_Cwl08.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl08.TabIndex = 0
        'Lbl_Cwl09
        Me.Lbl_Cwl09.AutoSize = True
        Me.Lbl_Cwl09.Location = New System.Drawing.Point(160, 21)
        Me.Lbl_Cwl09.Name = "Lbl_Cwl09"
        Me.Lbl_Cwl09.Text = "水中"
        'Txt_Cwl09
        Me.Txt_Cwl09.Location = New System.Drawing.Point(200, 18)
        Me.Txt_Cwl09.Name = "Txt_Cwl09"
        Me.Txt_Cwl09.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl09.TabIndex = 1
        'Grp_Cwl05
        Me.Grp_Cwl05.Controls.Add(Me.Opt_Cwl05)
        Me.Grp_Cwl05.Controls.Add(Me.Opt_Cwl06)
        Me.Grp_Cwl05.Location = New System.Drawing.Point(6, 342)
        Me.Grp_Cwl05.Name = "Grp_Cwl05"
        Me.Grp_Cwl05.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Cwl05.TabIndex = 3
        Me.Grp_Cwl05.Text = "カーテン版の検討方法"
        'Opt_Cwl05
        Me.Opt_Cwl05.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Cwl05.Name = "Opt_Cwl05"
        Me.Opt_Cwl05.Size = New System.Drawing.Size(89, 20)
        Me.Opt_Cwl05.TabIndex = 0
        Me.Opt_Cwl05.Text = "港外側のみ"
        'Opt_Cwl06
        Me.Opt_Cwl06.Location = New System.Drawing.Point(150, 18)
        Me.Opt_Cwl06.Name = "Opt_Cwl06"
        Me.Opt_Cwl06.Size = New System.Drawing.Size(115, 20)
        Me.Opt_Cwl06.TabIndex = 1
        Me.Opt_Cwl06.Text = "港外側・港内側"
        'Grp_Cwl02
        Me.Grp_Cwl02.Controls.Add(Me.Lbl_Cwl10)
        Me.Grp_Cwl02.Controls.Add(Me.Txt_Cwl10)
        Me.Grp_Cwl02.Controls.Add(Me.Lbl_Cwl11)
        Me.Grp_Cwl02.Controls.Add(Me.Txt_Cwl11)
        Me.Grp_Cwl02.Controls.Add(Me.Lbl_Cwl12)
        Me.Grp_Cwl02.Controls.Add(Me.Txt_Cwl26)
        Me.Grp_Cwl02.Controls.Add(Me.Lbl_Cwl13)
        Me.Grp_Cwl02.Controls.Add(Me.Txt_Cwl21)
        Me.Grp_Cwl02.Controls.Add(Me.Lbl_Cwl14)
        Me.Grp_Cwl02.Controls.Add(Me.Txt_Cwl22)
        Me.Grp_Cwl02.Location = New System.Drawing.Point(342, 6)
        Me.Grp_Cwl02.Name = "Grp_Cwl02"
        Me.Grp_Cwl02.Size = New System.Drawing.Size(290, 150)
        Me.Grp_Cwl02.TabIndex = 4
        Me.Grp_Cwl02.Text = "鉄筋・コンクリート"
        'Lbl_Cwl10
        Me.Lbl_Cwl10.AutoSize = True
        Me.Lbl_Cwl10.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Cwl10.Name = "Lbl_Cwl10"
        Me.Lbl_Cwl10.Text = "鉄筋の fyk（N/mm2）"
        'Txt_Cwl10
        Me.Txt_Cwl10.Location = New System.Drawing.Point(190, 18)
        Me.Txt_Cwl10.Name = "Txt_Cwl10"
        Me.Txt_Cwl10.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl10.TabIndex = 0
        'Lbl_Cwl11
        Me.Lbl_Cwl11.AutoSize = True
        Me.Lbl_Cwl11.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Cwl11.Name = "Lbl_Cwl11"
        Me.Lbl_Cwl11.Text = "鉄筋の fuk（N/mm2）"
        'Txt_Cwl11
        Me.Txt_Cwl11.Location = New System.Drawing.Point(190, 43)
        Me.Txt_Cwl11.Name = "Txt_Cwl11"
        Me.Txt_Cwl11.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl11.TabIndex = 1
        'Lbl_Cwl12
        Me.Lbl_Cwl12.AutoSize = True
        Me.Lbl_Cwl12.Location = New System.Drawing.Point(10, 71)
        Me.Lbl_Cwl12.Name = "Lbl_Cwl12"
        Me.Lbl_Cwl12.Text = "鉄筋の許容応力度（N/mm2）"
        'Txt_Cwl26
        Me.Txt_Cwl26.Location = New System.Drawing.Point(190, 68)
        Me.Txt_Cwl26.Name = "Txt_Cwl26"
        Me.Txt_Cwl26.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl26.TabIndex = 2
        'Lbl_Cwl13
        Me.Lbl_Cwl13.AutoSize = True
        Me.Lbl_Cwl13.Location = New System.Drawing.Point(10, 96)
        Me.Lbl_Cwl13.Name = "Lbl_Cwl13"
        Me.Lbl_Cwl13.Text = "コンクリートの膨張率"
        'Txt_Cwl21
        Me.Txt_Cwl21.Location = New System.Drawing.Point(190, 93)
        Me.Txt_Cwl21.Name = "Txt_Cwl21"
        Me.Txt_Cwl21.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl21.TabIndex = 3
        'Lbl_Cwl14
        Me.Lbl_Cwl14.AutoSize = True
        Me.Lbl_Cwl14.Location = New System.Drawing.Point(10, 121)
        Me.Lbl_Cwl14.Name = "Lbl_Cwl14"
        Me.Lbl_Cwl14.Text = "モルタル厚（m）"
        'Txt_Cwl22
        Me.Txt_Cwl22.Location = New System.Drawing.Point(190, 118)
        Me.Txt_Cwl22.Name = "Txt_Cwl22"
        Me.Txt_Cwl22.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl22.TabIndex = 4
        'Grp_Cwl03
        Me.Grp_Cwl03.Controls.Add(Me.Lbl_Cwl15)
        Me.Grp_Cwl03.Controls.Add(Me.Txt_Cwl12)
        Me.Grp_Cwl03.Controls.Add(Me.Lbl_Cwl16)
        Me.Grp_Cwl03.Controls.Add(Me.Txt_Cwl13)
        Me.Grp_Cwl03.Controls.Add(Me.Lbl_Cwl17)
        Me.Grp_Cwl03.Controls.Add(Me.Txt_Cwl14)
        Me.Grp_Cwl03.Controls.Add(Me.Lbl_Cwl18)
        Me.Grp_Cwl03.Controls.Add(Me.Txt_Cwl15)
        Me.Grp_Cwl03.Controls.Add(Me.Chk_Cwl00)
        Me.Grp_Cwl03.Controls.Add(Me.Txt_Cwl27)
        Me.Grp_Cwl03.Controls.Add(Me.Txt_Cwl28)
        Me.Grp_Cwl03.Location = New System.Drawing.Point(342, 162)
        Me.Grp_Cwl03.Name = "Grp_Cwl03"
        Me.Grp_Cwl03.Size = New System.Drawing.Size(290, 180)
        Me.Grp_Cwl03.TabIndex = 5
        Me.Grp_Cwl03.Text = "鉄筋ピッチ・かぶり（m）"
        'Lbl_Cwl15
        Me.Lbl_Cwl15.AutoSize = True
        Me.Lbl_Cwl15.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Cwl15.Name = "Lbl_Cwl15"
        Me.Lbl_Cwl15.Text = "ピッチ（前面）"
        'Txt_Cwl12
        Me.Txt_Cwl12.Location = New System.Drawing.Point(190, 18)
        Me.Txt_Cwl12.Name = "Txt_Cwl12"
        Me.Txt_Cwl12.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl12.TabIndex = 0
        'Lbl_Cwl16
        Me.Lbl_Cwl16.AutoSize = True
        Me.Lbl_Cwl16.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Cwl16.Name = "Lbl_Cwl16"
        Me.Lbl_Cwl16.Text = "かぶり（前面）"
        'Txt_Cwl13
        Me.Txt_Cwl13.Location = New System.Drawing.Point(190, 43)
        Me.Txt_Cwl13.Name = "Txt_Cwl13"
        Me.Txt_Cwl13.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl13.TabIndex = 1
        'Lbl_Cwl17
        Me.Lbl_Cwl17.AutoSize = True
        Me.Lbl_Cwl17.Location = New System.Drawing.Point(10, 71)
        Me.Lbl_Cwl17.Name = "Lbl_Cwl17"
        Me.Lbl_Cwl17.Text = "ピッチ（背面）"
        'Txt_Cwl14
        Me.Txt_Cwl14.Location = New System.Drawing.Point(190, 68)
        Me.Txt_Cwl14.Name = "Txt_Cwl14"
        Me.Txt_Cwl14.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl14.TabIndex = 2
        'Lbl_Cwl18
        Me.Lbl_Cwl18.AutoSize = True
        Me.Lbl_Cwl18.Location = New System.Drawing.Point(10, 96)
        Me.Lbl_Cwl18.Name = "Lbl_Cwl18"
        Me.Lbl_Cwl18.Text = "かぶり（背面）"
        'Txt_Cwl15
        Me.Txt_Cwl15.Location = New System.Drawing.Point(190, 93)
        Me.Txt_Cwl15.Name = "Txt_Cwl15"
        Me.Txt_Cwl15.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl15.TabIndex = 3
        'Chk_Cwl00
        Me.Chk_Cwl00.Location = New System.Drawing.Point(10, 120)
        Me.Chk_Cwl00.Name = "Chk_Cwl00"
        Me.Chk_Cwl00.Size = New System.Drawing.Size(154, 20)
        Me.Chk_Cwl00.TabIndex = 4
        Me.Chk_Cwl00.Text = "鉄筋径（前面・背面）"
        'Txt_Cwl27
        Me.Txt_Cwl27.Location = New System.Drawing.Point(170, 118)
        Me.Txt_Cwl27.Name = "Txt_Cwl27"
        Me.Txt_Cwl27.Size = New System.Drawing.Size(52, 19)
        Me.Txt_Cwl27.TabIndex = 5
        'Txt_Cwl28
        Me.Txt_Cwl28.Location = New System.Drawing.Point(228, 118)
        Me.Txt_Cwl28.Name = "Txt_Cwl28"
        Me.Txt_Cwl28.Size = New System.Drawing.Size(52, 19)
        Me.Txt_Cwl28.TabIndex = 6
        'Pic_Cwl
        Me.Pic_Cwl.Location = New System.Drawing.Point(640, 6)
        Me.Pic_Cwl.Name = "Pic_Cwl"
        Me.Pic_Cwl.Size = New System.Drawing.Size(330, 420)
        'Grp_Cwl06
        Me.Grp_Cwl06.Controls.Add(Me.Opt_Cwl07)
        Me.Grp_Cwl06.Controls.Add(Me.Opt_Cwl08)
        Me.Grp_Cwl06.Controls.Add(Me.Lbl_Cwl19)
        Me.Grp_Cwl06.Controls.Add(Me.Txt_Cwl16)
        Me.Grp_Cwl06.Location = New System.Drawing.Point(6, 6)
        Me.Grp_Cwl06.Name = "Grp_Cwl06"
        Me.Grp_Cwl06.Size = New System.Drawing.Size(330, 70)
        Me.Grp_Cwl06.TabIndex = 0
        Me.Grp_Cwl06.Text = "カーテン版の張り出し長の算定方法"
        'Opt_Cwl07
        Me.Opt_Cwl07.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Cwl07.Name = "Opt_Cwl07"
        Me.Opt_Cwl07.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Cwl07.TabIndex = 0
        Me.Opt_Cwl07.Text = "自動計算"
        'Opt_Cwl08
        Me.Opt_Cwl08.Location = New System.Drawing.Point(150, 18)
        Me.Opt_Cwl08.Name = "Opt_Cwl08"
        Me.Opt_Cwl08.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Cwl08.TabIndex = 1
        Me.Opt_Cwl08.Text = "入力する"
        'Lbl_Cwl19
        Me.Lbl_Cwl19.AutoSize = True
        Me.Lbl_Cwl19.Location = New System.Drawing.Point(10, 45)
        Me.Lbl_Cwl19.Name = "Lbl_Cwl19"
        Me.Lbl_Cwl19.Text = "張り出し長（m）"
        'Txt_Cwl16
        Me.Txt_Cwl16.Location = New System.Drawing.Point(200, 42)
        Me.Txt_Cwl16.Name = "Txt_Cwl16"
        Me.Txt_Cwl16.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl16.TabIndex = 2
        'Grp_Cwl11
        Me.Grp_Cwl11.Controls.Add(Me.Opt_Cwl15)
        Me.Grp_Cwl11.Controls.Add(Me.Opt_Cwl16)
        Me.Grp_Cwl11.Controls.Add(Me.Lbl_Cwl20)
        Me.Grp_Cwl11.Controls.Add(Me.Txt_Cwl23)
        Me.Grp_Cwl11.Location = New System.Drawing.Point(6, 82)
        Me.Grp_Cwl11.Name = "Grp_Cwl11"
        Me.Grp_Cwl11.Size = New System.Drawing.Size(330, 70)
        Me.Grp_Cwl11.TabIndex = 1
        Me.Grp_Cwl11.Text = "カーテン版の張り出し長（鉛直方向）の算定方法"
        'Opt_Cwl15
        Me.Opt_Cwl15.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Cwl15.Name = "Opt_Cwl15"
        Me.Opt_Cwl15.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Cwl15.TabIndex = 0
        Me.Opt_Cwl15.Text = "自動計算"
        'Opt_Cwl16
        Me.Opt_Cwl16.Location = New System.Drawing.Point(150, 18)
        Me.Opt_Cwl16.Name = "Opt_Cwl16"
        Me.Opt_Cwl16.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Cwl16.TabIndex = 1
        Me.Opt_Cwl16.Text = "入力する"
        'Lbl_Cwl20
        Me.Lbl_Cwl20.AutoSize = True
        Me.Lbl_Cwl20.Location = New System.Drawing.Point(10, 45)
        Me.Lbl_Cwl20.Name = "Lbl_Cwl20"
        Me.Lbl_Cwl20.Text = "張り出し長（鉛直方向, m）"
        'Txt_Cwl23
        Me.Txt_Cwl23.Location = New System.Drawing.Point(200, 42)
        Me.Txt_Cwl23.Name = "Txt_Cwl23"
        Me.Txt_Cwl23.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl23.TabIndex = 2
        'Grp_Cwl04
        Me.Grp_Cwl04.Controls.Add(Me.Opt_Cwl09)
        Me.Grp_Cwl04.Controls.Add(Me.Opt_Cwl10)
        Me.Grp_Cwl04.Location = New System.Drawing.Point(6, 158)
        Me.Grp_Cwl04.Name = "Grp_Cwl04"
        Me.Grp_Cwl04.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Cwl04.TabIndex = 2
        Me.Grp_Cwl04.Text = "吊り上げ時の検討"
        'Opt_Cwl09
        Me.Opt_Cwl09.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Cwl09.Name = "Opt_Cwl09"
        Me.Opt_Cwl09.Size = New System.Drawing.Size(89, 20)
        Me.Opt_Cwl09.TabIndex = 0
        Me.Opt_Cwl09.Text = "検討しない"
        'Opt_Cwl10
        Me.Opt_Cwl10.Location = New System.Drawing.Point(150, 18)
        Me.Opt_Cwl10.Name = "Opt_Cwl10"
        Me.Opt_Cwl10.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Cwl10.TabIndex = 1
        Me.Opt_Cwl10.Text = "検討する"
        'Grp_Cwl08
        Me.Grp_Cwl08.Controls.Add(Me.Opt_Cwl11)
        Me.Grp_Cwl08.Controls.Add(Me.Opt_Cwl12)
        Me.Grp_Cwl08.Location = New System.Drawing.Point(342, 6)
        Me.Grp_Cwl08.Name = "Grp_Cwl08"
        Me.Grp_Cwl08.Size = New System.Drawing.Size(330, 46)
        Me.Grp_Cwl08.TabIndex = 3
        Me.Grp_Cwl08.Text = "かぶり厚の考え方"
        'Opt_Cwl11
        Me.Opt_Cwl11.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Cwl11.Name = "Opt_Cwl11"
        Me.Opt_Cwl11.Size = New System.Drawing.Size(102, 20)
        Me.Opt_Cwl11.TabIndex = 0
        Me.Opt_Cwl11.Text = "鉄筋中心まで"
        'Opt_Cwl12
        Me.Opt_Cwl12.Location = New System.Drawing.Point(150, 18)
        Me.Opt_Cwl12.Name = "Opt_Cwl12"
        Me.Opt_Cwl12.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Cwl12.TabIndex = 1
        Me.Opt_Cwl12.Text = "純かぶり"
        'Grp_Cwl09
        Me.Grp_Cwl09.Controls.Add(Me.Opt_Cwl13)
        Me.Grp_Cwl09.Controls.Add(Me.Opt_Cwl14)
        Me.Grp_Cwl09.Controls.Add(Me.Lbl_Cwl21)
        Me.Grp_Cwl09.Controls.Add(Me.Txt_Cwl24)
        Me.Grp_Cwl09.Controls.Add(Me.Lbl_Cwl22)
        Me.Grp_Cwl09.Controls.Add(Me.Txt_Cwl25)
        Me.Grp_Cwl09.Location = New System.Drawing.Point(342, 58)
        Me.Grp_Cwl09.Name = "Grp_Cwl09"
        Me.Grp_Cwl09.Size = New System.Drawing.Size(330, 94)
        Me.Grp_Cwl09.TabIndex = 4
        Me.Grp_Cwl09.Text = "純かぶりの設定方法"
        'Opt_Cwl13
        Me.Opt_Cwl13.Location = New System.Drawing.Point(10, 18)
        Me.Opt_Cwl13.Name = "Opt_Cwl13"
        Me.Opt_Cwl13.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Cwl13.TabIndex = 0
        Me.Opt_Cwl13.Text = "自動計算"
        'Opt_Cwl14
        Me.Opt_Cwl14.Location = New System.Drawing.Point(150, 18)
        Me.Opt_Cwl14.Name = "Opt_Cwl14"
        Me.Opt_Cwl14.Size = New System.Drawing.Size(76, 20)
        Me.Opt_Cwl14.TabIndex = 1
        Me.Opt_Cwl14.Text = "入力する"
        'Lbl_Cwl21
        Me.Lbl_Cwl21.AutoSize = True
        Me.Lbl_Cwl21.Location = New System.Drawing.Point(10, 45)
        Me.Lbl_Cwl21.Name = "Lbl_Cwl21"
        Me.Lbl_Cwl21.Text = "純かぶり 前面（mm）"
        'Txt_Cwl24
        Me.Txt_Cwl24.Location = New System.Drawing.Point(200, 42)
        Me.Txt_Cwl24.Name = "Txt_Cwl24"
        Me.Txt_Cwl24.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl24.TabIndex = 2
        'Lbl_Cwl22
        Me.Lbl_Cwl22.AutoSize = True
        Me.Lbl_Cwl22.Location = New System.Drawing.Point(10, 70)
        Me.Lbl_Cwl22.Name = "Lbl_Cwl22"
        Me.Lbl_Cwl22.Text = "純かぶり 背面（mm）"
        'Txt_Cwl25
        Me.Txt_Cwl25.Location = New System.Drawing.Point(200, 67)
        Me.Txt_Cwl25.Name = "Txt_Cwl25"
        Me.Txt_Cwl25.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl25.TabIndex = 3
        'Grp_Cwl07
        Me.Grp_Cwl07.Controls.Add(Me.Lbl_Cwl23)
        Me.Grp_Cwl07.Controls.Add(Me.Txt_Cwl17)
        Me.Grp_Cwl07.Controls.Add(Me.Lbl_Cwl24)
        Me.Grp_Cwl07.Controls.Add(Me.Txt_Cwl18)
        Me.Grp_Cwl07.Controls.Add(Me.Lbl_Cwl25)
        Me.Grp_Cwl07.Controls.Add(Me.Txt_Cwl19)
        Me.Grp_Cwl07.Controls.Add(Me.Lbl_Cwl26)
        Me.Grp_Cwl07.Controls.Add(Me.Txt_Cwl20)
        Me.Grp_Cwl07.Location = New System.Drawing.Point(342, 158)
        Me.Grp_Cwl07.Name = "Grp_Cwl07"
        Me.Grp_Cwl07.Size = New System.Drawing.Size(330, 122)
        Me.Grp_Cwl07.TabIndex = 5
        Me.Grp_Cwl07.Text = "鉄筋ピッチ・かぶり（鉛直方向, mm）"
        'Lbl_Cwl23
        Me.Lbl_Cwl23.AutoSize = True
        Me.Lbl_Cwl23.Location = New System.Drawing.Point(10, 21)
        Me.Lbl_Cwl23.Name = "Lbl_Cwl23"
        Me.Lbl_Cwl23.Text = "ピッチ（前面）"
        'Txt_Cwl17
        Me.Txt_Cwl17.Location = New System.Drawing.Point(200, 18)
        Me.Txt_Cwl17.Name = "Txt_Cwl17"
        Me.Txt_Cwl17.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl17.TabIndex = 0
        'Lbl_Cwl24
        Me.Lbl_Cwl24.AutoSize = True
        Me.Lbl_Cwl24.Location = New System.Drawing.Point(10, 46)
        Me.Lbl_Cwl24.Name = "Lbl_Cwl24"
        Me.Lbl_Cwl24.Text = "ピッチ（背面）"
        'Txt_Cwl18
        Me.Txt_Cwl18.Location = New System.Drawing.Point(200, 43)
        Me.Txt_Cwl18.Name = "Txt_Cwl18"
        Me.Txt_Cwl18.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl18.TabIndex = 1
        'Lbl_Cwl25
        Me.Lbl_Cwl25.AutoSize = True
        Me.Lbl_Cwl25.Location = New System.Drawing.Point(10, 71)
        Me.Lbl_Cwl25.Name = "Lbl_Cwl25"
        Me.Lbl_Cwl25.Text = "かぶり（前面）"
        'Txt_Cwl19
        Me.Txt_Cwl19.Location = New System.Drawing.Point(200, 68)
        Me.Txt_Cwl19.Name = "Txt_Cwl19"
        Me.Txt_Cwl19.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl19.TabIndex = 2
        'Lbl_Cwl26
        Me.Lbl_Cwl26.AutoSize = True
        Me.Lbl_Cwl26.Location = New System.Drawing.Point(10, 96)
        Me.Lbl_Cwl26.Name = "Lbl_Cwl26"
        Me.Lbl_Cwl26.Text = "かぶり（背面）"
        'Txt_Cwl20
        Me.Txt_Cwl20.Location = New System.Drawing.Point(200, 93)
        Me.Txt_Cwl20.Name = "Txt_Cwl20"
        Me.Txt_Cwl20.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cwl20.TabIndex = 3
        'TabPage00
        Me.TabPage00.Controls.Add(Me.Tab_Kjk)
        'TabPage01
        Me.TabPage01.Controls.Add(Me.Tab_Hko)
        'TabPage02
        Me.TabPage02.Controls.Add(Me.Grp_Jbk00)
        Me.TabPage02.Controls.Add(Me.Grp_Jbk01)
        Me.TabPage02.Controls.Add(Me.Pic_Jbk)
        'TabPage03
        Me.TabPage03.Controls.Add(Me.Tab_Cwl)
    End Sub
    Friend WithEvents Tab_Kjk As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Kjk0 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Kjk1 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Kjk2 As System.Windows.Forms.TabPage
    Friend WithEvents Grp_Khn00 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Khn00 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Khn01 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Khn00 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn01 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Khn03 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Khn07 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn08 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn09 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Khn04 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Khn02 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn03 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn04 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Khn05 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Khn05 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn06 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_Khn00 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Khn01 As System.Windows.Forms.CheckBox
    Friend WithEvents Grp_Khn02 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Khn00 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn01 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn02 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn02 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn03 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn03 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn04 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn04 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn05 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Khn06 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Khn05 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn06 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn06 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn07 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn07 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn08 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn08 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn09 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn09 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn10 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_Khn As System.Windows.Forms.PictureBox
    Friend WithEvents Grp_Khn07 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Khn10 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn11 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn12 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn13 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn14 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Khn13 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Khn21 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn22 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Khn10 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Khn15 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn16 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Khn12 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Khn17 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn18 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Khn11 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Khn19 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Khn20 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Khn08 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Khn10 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn11 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn11 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn12 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Khn09 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Khn12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn13 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn13 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn14 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Khn14 As System.Windows.Forms.Label
    Friend WithEvents Txt_Khn15 As System.Windows.Forms.TextBox
    Friend WithEvents Tab_Hko As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Hko0 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Hko1 As System.Windows.Forms.TabPage
    Friend WithEvents Grp_Hko03 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid_Nami As VELNONIA.AEC_GRID
    Friend WithEvents Grp_Hko00 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Hko00 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Hko01 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Hko02 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Hko01 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Hko03 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Hko04 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Hko05 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Hko04 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Hko06 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Hko07 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Hko02 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Hko00 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hko00 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hko01 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hko01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hko02 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hko02 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hko03 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hko03 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hko04 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hko04 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hko05 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hko05 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_Nami As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_Hko06 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Tkj As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Hko07 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Kui As System.Windows.Forms.ComboBox
    Friend WithEvents Grid_Tkj As VELNONIA.AEC_GRID
    Friend WithEvents Pic_Tkj As System.Windows.Forms.PictureBox
    Friend WithEvents Grp_Jbk00 As System.Windows.Forms.GroupBox
    Friend WithEvents Grid_Jbk As VELNONIA.AEC_GRID
    Friend WithEvents Grp_Jbk01 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Jbk00 As System.Windows.Forms.Label
    Friend WithEvents Txt_Jbk00 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Jbk01 As System.Windows.Forms.Label
    Friend WithEvents Txt_Jbk01 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_Jbk As System.Windows.Forms.PictureBox
    Friend WithEvents Tab_Cwl As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Cwl0 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Cwl1 As System.Windows.Forms.TabPage
    Friend WithEvents Grp_Cwl10 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cwl00 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl01 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl02 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl03 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl04 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Cwl00 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Cwl00 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl00 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl01 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl02 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl02 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl03 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl03 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl04 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl04 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl05 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl05 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl06 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl06 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl07 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl07 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Cwl01 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Cwl08 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl08 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl09 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl09 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Cwl05 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cwl05 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl06 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Cwl02 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Cwl10 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl10 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl11 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl11 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl26 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl13 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl21 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl14 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl22 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Cwl03 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Cwl15 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl12 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl16 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl13 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl17 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl14 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl18 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl15 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Cwl00 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Cwl27 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Cwl28 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_Cwl As System.Windows.Forms.PictureBox
    Friend WithEvents Grp_Cwl06 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cwl07 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl08 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl_Cwl19 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl16 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Cwl11 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cwl15 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl16 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl_Cwl20 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl23 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Cwl04 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cwl09 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl10 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Cwl08 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cwl11 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl12 As System.Windows.Forms.RadioButton
    Friend WithEvents Grp_Cwl09 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cwl13 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cwl14 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl_Cwl21 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl24 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl22 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl25 As System.Windows.Forms.TextBox
    Friend WithEvents Grp_Cwl07 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Cwl23 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl17 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl24 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl18 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl25 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl19 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cwl26 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cwl20 As System.Windows.Forms.TextBox
End Class
