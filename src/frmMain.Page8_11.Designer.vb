''' <summary>
''' タブ 8 模式図, 9 計算条件, 10 部分係数, 11 杭補強・補修 のコントロール (frmMain.Page8_11.vb の Init_Page8_11 が作る)。
''' </summary>
Partial Class frmMain

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializePage8_11()
        Me.Btn_Msk00 = New System.Windows.Forms.Button
        Me.Chk_Msk00 = New System.Windows.Forms.CheckBox
        Me.Chk_Msk01 = New System.Windows.Forms.CheckBox
        Me.Lbl_Msk00 = New System.Windows.Forms.Label
        Me.Pic_Msk = New System.Windows.Forms.PictureBox
        Me.Sb_V_Msk = New System.Windows.Forms.VScrollBar
        Me.Sb_H_Msk = New System.Windows.Forms.HScrollBar
        Me.Tab_Cal = New System.Windows.Forms.TabControl
        Me.Tab_Cal0 = New System.Windows.Forms.TabPage
        Me.Tab_Cal1 = New System.Windows.Forms.TabPage
        Me.Tab_Cal2 = New System.Windows.Forms.TabPage
        Me.Fra_Cal00 = New System.Windows.Forms.GroupBox
        Me.Opt_Cal00 = New System.Windows.Forms.RadioButton
        Me.Opt_Cal01 = New System.Windows.Forms.RadioButton
        Me.Fra_Cal01 = New System.Windows.Forms.GroupBox
        Me.Opt_Cal02 = New System.Windows.Forms.RadioButton
        Me.Opt_Cal03 = New System.Windows.Forms.RadioButton
        Me.Fra_Cal02 = New System.Windows.Forms.GroupBox
        Me.Opt_Cal04 = New System.Windows.Forms.RadioButton
        Me.Opt_Cal05 = New System.Windows.Forms.RadioButton
        Me.Fra_Cal03 = New System.Windows.Forms.GroupBox
        Me.Opt_Cal06 = New System.Windows.Forms.RadioButton
        Me.Opt_Cal07 = New System.Windows.Forms.RadioButton
        Me.Fra_Cal04 = New System.Windows.Forms.GroupBox
        Me.Lbl_Cal00 = New System.Windows.Forms.Label
        Me.Txt_Cal00 = New System.Windows.Forms.TextBox
        Me.Lbl_Cal01 = New System.Windows.Forms.Label
        Me.Txt_Cal01 = New System.Windows.Forms.TextBox
        Me.Lbl_Cal02 = New System.Windows.Forms.Label
        Me.Grd_Cal = New VELNONIA.AEC_GRID
        Me.Fra_Cal06 = New System.Windows.Forms.GroupBox
        Me.Fra_Cal07 = New System.Windows.Forms.GroupBox
        Me.Opt_Cal08 = New System.Windows.Forms.RadioButton
        Me.Opt_Cal09 = New System.Windows.Forms.RadioButton
        Me.Fra_Cal08 = New System.Windows.Forms.GroupBox
        Me.Opt_Cal10 = New System.Windows.Forms.RadioButton
        Me.Opt_Cal11 = New System.Windows.Forms.RadioButton
        Me.Fra_Cal09 = New System.Windows.Forms.GroupBox
        Me.Opt_Cal12 = New System.Windows.Forms.RadioButton
        Me.Opt_Cal13 = New System.Windows.Forms.RadioButton
        Me.Fra_Cal05 = New System.Windows.Forms.GroupBox
        Me.Chk_Cal00 = New System.Windows.Forms.CheckBox
        Me.Txt_Cal02 = New System.Windows.Forms.TextBox
        Me.Chk_Cal01 = New System.Windows.Forms.CheckBox
        Me.Txt_Cal03 = New System.Windows.Forms.TextBox
        Me.Chk_Cal02 = New System.Windows.Forms.CheckBox
        Me.Txt_Cal04 = New System.Windows.Forms.TextBox
        Me.Chk_Cal03 = New System.Windows.Forms.CheckBox
        Me.Txt_Cal05 = New System.Windows.Forms.TextBox
        Me.Fra_Cal10 = New System.Windows.Forms.GroupBox
        Me.Opt_Cal14 = New System.Windows.Forms.RadioButton
        Me.Opt_Cal15 = New System.Windows.Forms.RadioButton
        Me.Lbl_Cal03 = New System.Windows.Forms.Label
        Me.Txt_Cal06 = New System.Windows.Forms.TextBox
        Me.Fra_Cal11 = New System.Windows.Forms.GroupBox
        Me.Opt_Cal16 = New System.Windows.Forms.RadioButton
        Me.Opt_Cal17 = New System.Windows.Forms.RadioButton
        Me.Pic_Cal = New System.Windows.Forms.PictureBox
        Me.Grd_Kto = New VELNONIA.AEC_GRID
        Me.Tab_Gnk = New System.Windows.Forms.TabControl
        Me.Tab_Gnk0 = New System.Windows.Forms.TabPage
        Me.Tab_Gnk1 = New System.Windows.Forms.TabPage
        Me.Tab_Gnk2 = New System.Windows.Forms.TabPage
        Me.Lbl_Gnk00 = New System.Windows.Forms.Label
        Me.Lbl_Gnk01 = New System.Windows.Forms.Label
        Me.Lbl_Gnk02 = New System.Windows.Forms.Label
        Me.Lbl_Gnk03 = New System.Windows.Forms.Label
        Me.Fra_Gnk00 = New System.Windows.Forms.GroupBox
        Me.Lbl_Gnk04 = New System.Windows.Forms.Label
        Me.Txt_Gnk00 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk01 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk02 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk03 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk05 = New System.Windows.Forms.Label
        Me.Txt_Gnk04 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk05 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk06 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk07 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk06 = New System.Windows.Forms.Label
        Me.Txt_Gnk08 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk09 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk10 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk11 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk07 = New System.Windows.Forms.Label
        Me.Txt_Gnk12 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk13 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk14 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk15 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk08 = New System.Windows.Forms.Label
        Me.Txt_Gnk16 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk17 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk18 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk19 = New System.Windows.Forms.TextBox
        Me.Fra_Gnk03 = New System.Windows.Forms.GroupBox
        Me.Lbl_Gnk09 = New System.Windows.Forms.Label
        Me.Txt_Gnk20 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk21 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk22 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk10 = New System.Windows.Forms.Label
        Me.Txt_Gnk23 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk24 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk25 = New System.Windows.Forms.TextBox
        Me.Fra_Gnk01 = New System.Windows.Forms.GroupBox
        Me.Lbl_Gnk11 = New System.Windows.Forms.Label
        Me.Txt_Gnk26 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk27 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk28 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk29 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk12 = New System.Windows.Forms.Label
        Me.Txt_Gnk30 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk31 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk32 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk33 = New System.Windows.Forms.TextBox
        Me.Fra_Gnk02 = New System.Windows.Forms.GroupBox
        Me.Lbl_Gnk13 = New System.Windows.Forms.Label
        Me.Txt_Gnk34 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk35 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk36 = New System.Windows.Forms.TextBox
        Me.Txt_Gnk37 = New System.Windows.Forms.TextBox
        Me.Fra_Gnk04 = New System.Windows.Forms.GroupBox
        Me.Lbl_Gnk14 = New System.Windows.Forms.Label
        Me.Chk_Gnk03 = New System.Windows.Forms.CheckBox
        Me.Chk_Gnk04 = New System.Windows.Forms.CheckBox
        Me.Lbl_Gnk15 = New System.Windows.Forms.Label
        Me.Chk_Gnk00 = New System.Windows.Forms.CheckBox
        Me.Chk_Gnk01 = New System.Windows.Forms.CheckBox
        Me.Chk_Gnk02 = New System.Windows.Forms.CheckBox
        Me.Lbl_Gnk16 = New System.Windows.Forms.Label
        Me.Chk_Gnk05 = New System.Windows.Forms.CheckBox
        Me.Chk_Gnk06 = New System.Windows.Forms.CheckBox
        Me.Fra_Gnk11 = New System.Windows.Forms.GroupBox
        Me.Opt_Gnk08 = New System.Windows.Forms.RadioButton
        Me.Opt_Gnk09 = New System.Windows.Forms.RadioButton
        Me.Fra_Gnk12 = New System.Windows.Forms.GroupBox
        Me.Lbl_Gnk17 = New System.Windows.Forms.Label
        Me.Txt_Gnk50 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk18 = New System.Windows.Forms.Label
        Me.Txt_Gnk51 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk19 = New System.Windows.Forms.Label
        Me.Txt_Gnk52 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk20 = New System.Windows.Forms.Label
        Me.Txt_Gnk53 = New System.Windows.Forms.TextBox
        Me.Fra_Gnk13 = New System.Windows.Forms.GroupBox
        Me.Lbl_Gnk21 = New System.Windows.Forms.Label
        Me.Txt_Gnk54 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk22 = New System.Windows.Forms.Label
        Me.Txt_Gnk55 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk23 = New System.Windows.Forms.Label
        Me.Txt_Gnk56 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk24 = New System.Windows.Forms.Label
        Me.Txt_Gnk57 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk25 = New System.Windows.Forms.Label
        Me.Txt_Gnk58 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk26 = New System.Windows.Forms.Label
        Me.Txt_Gnk59 = New System.Windows.Forms.TextBox
        Me.Fra_Gnk23 = New System.Windows.Forms.GroupBox
        Me.Opt_Gnk00 = New System.Windows.Forms.RadioButton
        Me.Opt_Gnk01 = New System.Windows.Forms.RadioButton
        Me.Fra_Gnk24 = New System.Windows.Forms.GroupBox
        Me.Opt_Gnk02 = New System.Windows.Forms.RadioButton
        Me.Opt_Gnk03 = New System.Windows.Forms.RadioButton
        Me.Fra_Gnk25 = New System.Windows.Forms.GroupBox
        Me.Opt_Gnk04 = New System.Windows.Forms.RadioButton
        Me.Opt_Gnk05 = New System.Windows.Forms.RadioButton
        Me.Fra_Gnk26 = New System.Windows.Forms.GroupBox
        Me.Opt_Gnk06 = New System.Windows.Forms.RadioButton
        Me.Opt_Gnk07 = New System.Windows.Forms.RadioButton
        Me.Fra_Gnk14 = New System.Windows.Forms.GroupBox
        Me.Lbl_Gnk27 = New System.Windows.Forms.Label
        Me.Txt_Gnk60 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk28 = New System.Windows.Forms.Label
        Me.Txt_Gnk61 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk29 = New System.Windows.Forms.Label
        Me.Txt_Gnk62 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk30 = New System.Windows.Forms.Label
        Me.Txt_Gnk63 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk31 = New System.Windows.Forms.Label
        Me.Txt_Gnk64 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk32 = New System.Windows.Forms.Label
        Me.Txt_Gnk65 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk33 = New System.Windows.Forms.Label
        Me.Txt_Gnk66 = New System.Windows.Forms.TextBox
        Me.Fra_Gnk40 = New System.Windows.Forms.GroupBox
        Me.Lbl_Gnk34 = New System.Windows.Forms.Label
        Me.Txt_Gnk70 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk35 = New System.Windows.Forms.Label
        Me.Txt_Gnk71 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk36 = New System.Windows.Forms.Label
        Me.Txt_Gnk73 = New System.Windows.Forms.TextBox
        Me.Fra_Gnk41 = New System.Windows.Forms.GroupBox
        Me.Txt_Gnk72 = New System.Windows.Forms.TextBox
        Me.Lbl_Gnk37 = New System.Windows.Forms.Label
        Me.Lbl_Gnk38 = New System.Windows.Forms.Label
        Me.Grd_Gnk01 = New VELNONIA.AEC_GRID
        Me.Lbl_Gnk39 = New System.Windows.Forms.Label
        Me.Grd_Gnk00 = New VELNONIA.AEC_GRID
        Me.Tab_Hky = New System.Windows.Forms.TabControl
        Me.Tab_Hky0 = New System.Windows.Forms.TabPage
        Me.Tab_Hky1 = New System.Windows.Forms.TabPage
        Me.Lbl_Hky00 = New System.Windows.Forms.Label
        Me.Lbl_Hky01 = New System.Windows.Forms.Label
        Me.Lbl_Hky02 = New System.Windows.Forms.Label
        Me.Lbl_Hky03 = New System.Windows.Forms.Label
        Me.Cmb_Hky00 = New System.Windows.Forms.ComboBox
        Me.Cmb_Hky02 = New System.Windows.Forms.ComboBox
        Me.Cmb_Hky04 = New System.Windows.Forms.ComboBox
        Me.Lbl_Hky04 = New System.Windows.Forms.Label
        Me.Cmb_Hky01 = New System.Windows.Forms.ComboBox
        Me.Cmb_Hky03 = New System.Windows.Forms.ComboBox
        Me.Cmb_Hky05 = New System.Windows.Forms.ComboBox
        Me.Lbl_Hky05 = New System.Windows.Forms.Label
        Me.Txt_Hky00 = New System.Windows.Forms.TextBox
        Me.Txt_Hky13 = New System.Windows.Forms.TextBox
        Me.Txt_Hky26 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky06 = New System.Windows.Forms.Label
        Me.Txt_Hky01 = New System.Windows.Forms.TextBox
        Me.Txt_Hky14 = New System.Windows.Forms.TextBox
        Me.Txt_Hky27 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky07 = New System.Windows.Forms.Label
        Me.Txt_Hky02 = New System.Windows.Forms.TextBox
        Me.Txt_Hky15 = New System.Windows.Forms.TextBox
        Me.Txt_Hky28 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky08 = New System.Windows.Forms.Label
        Me.Txt_Hky03 = New System.Windows.Forms.TextBox
        Me.Txt_Hky16 = New System.Windows.Forms.TextBox
        Me.Txt_Hky29 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky09 = New System.Windows.Forms.Label
        Me.Txt_Hky04 = New System.Windows.Forms.TextBox
        Me.Txt_Hky17 = New System.Windows.Forms.TextBox
        Me.Txt_Hky30 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky10 = New System.Windows.Forms.Label
        Me.Txt_Hky05 = New System.Windows.Forms.TextBox
        Me.Txt_Hky18 = New System.Windows.Forms.TextBox
        Me.Txt_Hky31 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky11 = New System.Windows.Forms.Label
        Me.Cmb_Hky06 = New System.Windows.Forms.ComboBox
        Me.Cmb_Hky07 = New System.Windows.Forms.ComboBox
        Me.Cmb_Hky08 = New System.Windows.Forms.ComboBox
        Me.Lbl_Hky12 = New System.Windows.Forms.Label
        Me.Txt_Hky06 = New System.Windows.Forms.TextBox
        Me.Txt_Hky19 = New System.Windows.Forms.TextBox
        Me.Txt_Hky32 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky13 = New System.Windows.Forms.Label
        Me.Txt_Hky07 = New System.Windows.Forms.TextBox
        Me.Txt_Hky20 = New System.Windows.Forms.TextBox
        Me.Txt_Hky33 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky14 = New System.Windows.Forms.Label
        Me.Txt_Hky08 = New System.Windows.Forms.TextBox
        Me.Txt_Hky21 = New System.Windows.Forms.TextBox
        Me.Txt_Hky34 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky15 = New System.Windows.Forms.Label
        Me.Txt_Hky09 = New System.Windows.Forms.TextBox
        Me.Txt_Hky22 = New System.Windows.Forms.TextBox
        Me.Txt_Hky35 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky16 = New System.Windows.Forms.Label
        Me.Txt_Hky10 = New System.Windows.Forms.TextBox
        Me.Txt_Hky23 = New System.Windows.Forms.TextBox
        Me.Txt_Hky36 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky17 = New System.Windows.Forms.Label
        Me.Txt_Hky11 = New System.Windows.Forms.TextBox
        Me.Txt_Hky24 = New System.Windows.Forms.TextBox
        Me.Txt_Hky37 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky18 = New System.Windows.Forms.Label
        Me.Txt_Hky12 = New System.Windows.Forms.TextBox
        Me.Txt_Hky25 = New System.Windows.Forms.TextBox
        Me.Txt_Hky38 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky19 = New System.Windows.Forms.Label
        Me.Lbl_Hky20 = New System.Windows.Forms.Label
        Me.Lbl_Hky21 = New System.Windows.Forms.Label
        Me.Lbl_Hky22 = New System.Windows.Forms.Label
        Me.Lbl_Hky23 = New System.Windows.Forms.Label
        Me.Lbl_Hky24 = New System.Windows.Forms.Label
        Me.Lbl_Hky25 = New System.Windows.Forms.Label
        Me.Lbl_Hky26 = New System.Windows.Forms.Label
        Me.Txt_Hky39 = New System.Windows.Forms.TextBox
        Me.Txt_Hky40 = New System.Windows.Forms.TextBox
        Me.Txt_Hky41 = New System.Windows.Forms.TextBox
        Me.Txt_Hky42 = New System.Windows.Forms.TextBox
        Me.Txt_Hky43 = New System.Windows.Forms.TextBox
        Me.Txt_Hky44 = New System.Windows.Forms.TextBox
        Me.Txt_Hky45 = New System.Windows.Forms.TextBox
        Me.Lbl_Hky27 = New System.Windows.Forms.Label
        Me.Txt_Hky46 = New System.Windows.Forms.TextBox
        Me.Txt_Hky47 = New System.Windows.Forms.TextBox
        Me.Txt_Hky48 = New System.Windows.Forms.TextBox
        Me.Txt_Hky49 = New System.Windows.Forms.TextBox
        Me.Txt_Hky50 = New System.Windows.Forms.TextBox
        Me.Txt_Hky51 = New System.Windows.Forms.TextBox
        Me.Txt_Hky52 = New System.Windows.Forms.TextBox
        Me.Chk_Hky00 = New System.Windows.Forms.CheckBox
        Me.Lbl_Hky28 = New System.Windows.Forms.Label
        Me.Txt_Hky55 = New System.Windows.Forms.TextBox
        Me.Pic_Hky0 = New System.Windows.Forms.PictureBox
        Me.Pic_Hky1 = New System.Windows.Forms.PictureBox
        Me.Pic_Hky2 = New System.Windows.Forms.PictureBox
        Me.Pic_Hky3 = New System.Windows.Forms.PictureBox
        Me.Lbl_Hky29 = New System.Windows.Forms.Label
        Me.Grd_Hky0 = New VELNONIA.AEC_GRID
        Me.Lbl_Hky30 = New System.Windows.Forms.Label
        Me.Grd_Hky1 = New VELNONIA.AEC_GRID
        Me.Lbl_Hky31 = New System.Windows.Forms.Label
        Me.Grd_Hky2 = New VELNONIA.AEC_GRID
        CType(Me.Grd_Cal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd_Kto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd_Gnk01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd_Gnk00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd_Hky0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd_Hky1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd_Hky2, System.ComponentModel.ISupportInitialize).BeginInit()
        'TabPage08
        Me.TabPage08.Controls.Add(Me.Btn_Msk00)
        Me.TabPage08.Controls.Add(Me.Chk_Msk00)
        Me.TabPage08.Controls.Add(Me.Chk_Msk01)
        Me.TabPage08.Controls.Add(Me.Lbl_Msk00)
        Me.TabPage08.Controls.Add(Me.Pic_Msk)
        Me.TabPage08.Controls.Add(Me.Sb_V_Msk)
        Me.TabPage08.Controls.Add(Me.Sb_H_Msk)
        'TabPage09
        Me.TabPage09.Controls.Add(Me.Tab_Cal)
        'TabPage10
        Me.TabPage10.Controls.Add(Me.Tab_Gnk)
        'TabPage11
        Me.TabPage11.Controls.Add(Me.Tab_Hky)
        'TabPage08 の中
        Me.Btn_Msk00.Location = New System.Drawing.Point(8, 6)
        Me.Btn_Msk00.Name = "Btn_Msk00"
        Me.Btn_Msk00.Size = New System.Drawing.Size(90, 24)
        Me.Btn_Msk00.TabIndex = 0
        Me.Btn_Msk00.Text = "全体表示"
        Me.Chk_Msk00.Location = New System.Drawing.Point(104, 6)
        Me.Chk_Msk00.Name = "Chk_Msk00"
        Me.Chk_Msk00.Size = New System.Drawing.Size(70, 24)
        Me.Chk_Msk00.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk_Msk00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_Msk00.TabIndex = 1
        Me.Chk_Msk00.Text = "拡大"
        Me.Chk_Msk01.Location = New System.Drawing.Point(180, 6)
        Me.Chk_Msk01.Name = "Chk_Msk01"
        Me.Chk_Msk01.Size = New System.Drawing.Size(70, 24)
        Me.Chk_Msk01.Appearance = System.Windows.Forms.Appearance.Button
        Me.Chk_Msk01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Chk_Msk01.TabIndex = 2
        Me.Chk_Msk01.Text = "縮小"
        Me.Lbl_Msk00.AutoSize = True
        Me.Lbl_Msk00.Location = New System.Drawing.Point(262, 12)
        Me.Lbl_Msk00.Name = "Lbl_Msk00"
        Me.Lbl_Msk00.Text = "拡大・縮小：押してから表示範囲の２点をクリック（またはドラッグ）します。右クリックで中止します"
        Me.Pic_Msk.Location = New System.Drawing.Point(8, 36)
        Me.Pic_Msk.Name = "Pic_Msk"
        Me.Pic_Msk.Size = New System.Drawing.Size(950, 470)
        Me.Pic_Msk.TabIndex = 3
        Me.Sb_V_Msk.Location = New System.Drawing.Point(958, 36)
        Me.Sb_V_Msk.Name = "Sb_V_Msk"
        Me.Sb_V_Msk.Size = New System.Drawing.Size(17, 470)
        Me.Sb_V_Msk.Minimum = -100
        Me.Sb_V_Msk.TabIndex = 4
        Me.Sb_H_Msk.Location = New System.Drawing.Point(8, 506)
        Me.Sb_H_Msk.Name = "Sb_H_Msk"
        Me.Sb_H_Msk.Size = New System.Drawing.Size(950, 17)
        Me.Sb_H_Msk.Minimum = -100
        Me.Sb_H_Msk.TabIndex = 5
        'TabPage09 の中
        Me.Tab_Cal.Controls.Add(Me.Tab_Cal0)
        Me.Tab_Cal.Controls.Add(Me.Tab_Cal1)
        Me.Tab_Cal.Controls.Add(Me.Tab_Cal2)
        Me.Tab_Cal.Name = "Tab_Cal"
        Me.Tab_Cal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab_Cal.SelectedIndex = 0
        Me.Tab_Cal.TabIndex = 0
        Me.Tab_Cal0.Controls.Add(Me.Fra_Cal00)
        Me.Tab_Cal0.Controls.Add(Me.Fra_Cal01)
        Me.Tab_Cal0.Controls.Add(Me.Fra_Cal02)
        Me.Tab_Cal0.Controls.Add(Me.Fra_Cal03)
        Me.Tab_Cal0.Controls.Add(Me.Fra_Cal04)
        Me.Tab_Cal0.Controls.Add(Me.Lbl_Cal02)
        Me.Tab_Cal0.Controls.Add(Me.Grd_Cal)
        Me.Tab_Cal0.Name = "Tab_Cal0"
        Me.Tab_Cal0.UseVisualStyleBackColor = True
        Me.Tab_Cal0.TabIndex = 0
        Me.Tab_Cal0.Text = "計算条件"
        Me.Tab_Cal1.Controls.Add(Me.Fra_Cal06)
        Me.Tab_Cal1.Controls.Add(Me.Fra_Cal09)
        Me.Tab_Cal1.Name = "Tab_Cal1"
        Me.Tab_Cal1.UseVisualStyleBackColor = True
        Me.Tab_Cal1.TabIndex = 1
        Me.Tab_Cal1.Text = "支持力"
        Me.Tab_Cal2.Controls.Add(Me.Fra_Cal05)
        Me.Tab_Cal2.Controls.Add(Me.Fra_Cal10)
        Me.Tab_Cal2.Controls.Add(Me.Fra_Cal11)
        Me.Tab_Cal2.Controls.Add(Me.Pic_Cal)
        Me.Tab_Cal2.Controls.Add(Me.Grd_Kto)
        Me.Tab_Cal2.Name = "Tab_Cal2"
        Me.Tab_Cal2.UseVisualStyleBackColor = True
        Me.Tab_Cal2.TabIndex = 2
        Me.Tab_Cal2.Text = "杭頭部"
        Me.Fra_Cal00.Controls.Add(Me.Opt_Cal00)
        Me.Fra_Cal00.Controls.Add(Me.Opt_Cal01)
        Me.Fra_Cal00.Location = New System.Drawing.Point(8, 8)
        Me.Fra_Cal00.Name = "Fra_Cal00"
        Me.Fra_Cal00.Size = New System.Drawing.Size(260, 48)
        Me.Fra_Cal00.TabIndex = 0
        Me.Fra_Cal00.Text = "杭先端の支持条件"
        Me.Opt_Cal00.Location = New System.Drawing.Point(12, 18)
        Me.Opt_Cal00.Name = "Opt_Cal00"
        Me.Opt_Cal00.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal00.TabIndex = 0
        Me.Opt_Cal00.Text = "自由"
        Me.Opt_Cal01.Location = New System.Drawing.Point(122, 18)
        Me.Opt_Cal01.Name = "Opt_Cal01"
        Me.Opt_Cal01.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal01.TabIndex = 1
        Me.Opt_Cal01.Text = "ヒンジ"
        Me.Fra_Cal01.Controls.Add(Me.Opt_Cal02)
        Me.Fra_Cal01.Controls.Add(Me.Opt_Cal03)
        Me.Fra_Cal01.Location = New System.Drawing.Point(8, 62)
        Me.Fra_Cal01.Name = "Fra_Cal01"
        Me.Fra_Cal01.Size = New System.Drawing.Size(260, 48)
        Me.Fra_Cal01.TabIndex = 1
        Me.Fra_Cal01.Text = "座屈長計算方法"
        Me.Opt_Cal02.Location = New System.Drawing.Point(12, 18)
        Me.Opt_Cal02.Name = "Opt_Cal02"
        Me.Opt_Cal02.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal02.TabIndex = 0
        Me.Opt_Cal02.Text = "方法１"
        Me.Opt_Cal03.Location = New System.Drawing.Point(122, 18)
        Me.Opt_Cal03.Name = "Opt_Cal03"
        Me.Opt_Cal03.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal03.TabIndex = 1
        Me.Opt_Cal03.Text = "方法２"
        Me.Fra_Cal02.Controls.Add(Me.Opt_Cal04)
        Me.Fra_Cal02.Controls.Add(Me.Opt_Cal05)
        Me.Fra_Cal02.Location = New System.Drawing.Point(8, 116)
        Me.Fra_Cal02.Name = "Fra_Cal02"
        Me.Fra_Cal02.Size = New System.Drawing.Size(260, 48)
        Me.Fra_Cal02.TabIndex = 2
        Me.Fra_Cal02.Text = "杭の応力照査の方法"
        Me.Opt_Cal04.Location = New System.Drawing.Point(12, 18)
        Me.Opt_Cal04.Name = "Opt_Cal04"
        Me.Opt_Cal04.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal04.TabIndex = 0
        Me.Opt_Cal04.Text = "方法１"
        Me.Opt_Cal05.Location = New System.Drawing.Point(122, 18)
        Me.Opt_Cal05.Name = "Opt_Cal05"
        Me.Opt_Cal05.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal05.TabIndex = 1
        Me.Opt_Cal05.Text = "方法２"
        Me.Fra_Cal03.Controls.Add(Me.Opt_Cal06)
        Me.Fra_Cal03.Controls.Add(Me.Opt_Cal07)
        Me.Fra_Cal03.Location = New System.Drawing.Point(8, 170)
        Me.Fra_Cal03.Name = "Fra_Cal03"
        Me.Fra_Cal03.Size = New System.Drawing.Size(260, 48)
        Me.Fra_Cal03.TabIndex = 3
        Me.Fra_Cal03.Text = "根入れ長の検討方法"
        Me.Opt_Cal06.Location = New System.Drawing.Point(12, 18)
        Me.Opt_Cal06.Name = "Opt_Cal06"
        Me.Opt_Cal06.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal06.TabIndex = 0
        Me.Opt_Cal06.Text = "L ≧ X／β"
        Me.Opt_Cal07.Location = New System.Drawing.Point(122, 18)
        Me.Opt_Cal07.Name = "Opt_Cal07"
        Me.Opt_Cal07.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal07.TabIndex = 1
        Me.Opt_Cal07.Text = "ΣβL ≧ X"
        Me.Fra_Cal04.Controls.Add(Me.Lbl_Cal00)
        Me.Fra_Cal04.Controls.Add(Me.Txt_Cal00)
        Me.Fra_Cal04.Controls.Add(Me.Lbl_Cal01)
        Me.Fra_Cal04.Controls.Add(Me.Txt_Cal01)
        Me.Fra_Cal04.Location = New System.Drawing.Point(8, 224)
        Me.Fra_Cal04.Name = "Fra_Cal04"
        Me.Fra_Cal04.Size = New System.Drawing.Size(260, 72)
        Me.Fra_Cal04.TabIndex = 4
        Me.Fra_Cal04.Text = "根入れ長の検討で使用する値 X"
        Me.Lbl_Cal00.AutoSize = True
        Me.Lbl_Cal00.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Cal00.Name = "Lbl_Cal00"
        Me.Lbl_Cal00.Text = "X"
        Me.Txt_Cal00.Location = New System.Drawing.Point(150, 18)
        Me.Txt_Cal00.Name = "Txt_Cal00"
        Me.Txt_Cal00.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cal00.TabIndex = 0
        Me.Lbl_Cal01.AutoSize = True
        Me.Lbl_Cal01.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_Cal01.Name = "Lbl_Cal01"
        Me.Lbl_Cal01.Text = "X（継手位置以降）"
        Me.Txt_Cal01.Location = New System.Drawing.Point(150, 42)
        Me.Txt_Cal01.Name = "Txt_Cal01"
        Me.Txt_Cal01.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cal01.TabIndex = 1
        Me.Lbl_Cal02.AutoSize = True
        Me.Lbl_Cal02.Location = New System.Drawing.Point(290, 10)
        Me.Lbl_Cal02.Name = "Lbl_Cal02"
        Me.Lbl_Cal02.Text = "任意点の断面力　出力する標高 (m)"
        Me.Grd_Cal.Location = New System.Drawing.Point(290, 28)
        Me.Grd_Cal.Name = "Grd_Cal"
        Me.Grd_Cal.Size = New System.Drawing.Size(276, 386)
        Me.Grd_Cal.TabIndex = 5
        Me.Fra_Cal06.Controls.Add(Me.Fra_Cal07)
        Me.Fra_Cal06.Controls.Add(Me.Fra_Cal08)
        Me.Fra_Cal06.Location = New System.Drawing.Point(8, 8)
        Me.Fra_Cal06.Name = "Fra_Cal06"
        Me.Fra_Cal06.Size = New System.Drawing.Size(300, 112)
        Me.Fra_Cal06.TabIndex = 0
        Me.Fra_Cal06.Text = "支持力計算で使用する杭重量の考え方"
        Me.Fra_Cal07.Controls.Add(Me.Opt_Cal08)
        Me.Fra_Cal07.Controls.Add(Me.Opt_Cal09)
        Me.Fra_Cal07.Location = New System.Drawing.Point(10, 18)
        Me.Fra_Cal07.Name = "Fra_Cal07"
        Me.Fra_Cal07.Size = New System.Drawing.Size(280, 42)
        Me.Fra_Cal07.TabIndex = 0
        Me.Fra_Cal07.Text = "押込み"
        Me.Opt_Cal08.Location = New System.Drawing.Point(12, 16)
        Me.Opt_Cal08.Name = "Opt_Cal08"
        Me.Opt_Cal08.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal08.TabIndex = 0
        Me.Opt_Cal08.Text = "方法１"
        Me.Opt_Cal09.Location = New System.Drawing.Point(122, 16)
        Me.Opt_Cal09.Name = "Opt_Cal09"
        Me.Opt_Cal09.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal09.TabIndex = 1
        Me.Opt_Cal09.Text = "方法２"
        Me.Fra_Cal08.Controls.Add(Me.Opt_Cal10)
        Me.Fra_Cal08.Controls.Add(Me.Opt_Cal11)
        Me.Fra_Cal08.Location = New System.Drawing.Point(10, 64)
        Me.Fra_Cal08.Name = "Fra_Cal08"
        Me.Fra_Cal08.Size = New System.Drawing.Size(280, 42)
        Me.Fra_Cal08.TabIndex = 1
        Me.Fra_Cal08.Text = "引抜き"
        Me.Opt_Cal10.Location = New System.Drawing.Point(12, 16)
        Me.Opt_Cal10.Name = "Opt_Cal10"
        Me.Opt_Cal10.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal10.TabIndex = 0
        Me.Opt_Cal10.Text = "方法１"
        Me.Opt_Cal11.Location = New System.Drawing.Point(122, 16)
        Me.Opt_Cal11.Name = "Opt_Cal11"
        Me.Opt_Cal11.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal11.TabIndex = 1
        Me.Opt_Cal11.Text = "方法２"
        Me.Fra_Cal09.Controls.Add(Me.Opt_Cal12)
        Me.Fra_Cal09.Controls.Add(Me.Opt_Cal13)
        Me.Fra_Cal09.Location = New System.Drawing.Point(8, 126)
        Me.Fra_Cal09.Name = "Fra_Cal09"
        Me.Fra_Cal09.Size = New System.Drawing.Size(300, 48)
        Me.Fra_Cal09.TabIndex = 1
        Me.Fra_Cal09.Text = "打込鋼管での杭先端N値の設定方法"
        Me.Opt_Cal12.Location = New System.Drawing.Point(12, 18)
        Me.Opt_Cal12.Name = "Opt_Cal12"
        Me.Opt_Cal12.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal12.TabIndex = 0
        Me.Opt_Cal12.Text = "方法１"
        Me.Opt_Cal13.Location = New System.Drawing.Point(122, 18)
        Me.Opt_Cal13.Name = "Opt_Cal13"
        Me.Opt_Cal13.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal13.TabIndex = 1
        Me.Opt_Cal13.Text = "方法２"
        Me.Fra_Cal05.Controls.Add(Me.Chk_Cal00)
        Me.Fra_Cal05.Controls.Add(Me.Txt_Cal02)
        Me.Fra_Cal05.Controls.Add(Me.Chk_Cal01)
        Me.Fra_Cal05.Controls.Add(Me.Txt_Cal03)
        Me.Fra_Cal05.Controls.Add(Me.Chk_Cal02)
        Me.Fra_Cal05.Controls.Add(Me.Txt_Cal04)
        Me.Fra_Cal05.Controls.Add(Me.Chk_Cal03)
        Me.Fra_Cal05.Controls.Add(Me.Txt_Cal05)
        Me.Fra_Cal05.Location = New System.Drawing.Point(8, 8)
        Me.Fra_Cal05.Name = "Fra_Cal05"
        Me.Fra_Cal05.Size = New System.Drawing.Size(340, 136)
        Me.Fra_Cal05.TabIndex = 0
        Me.Fra_Cal05.Text = "杭頭部の結合計算（検討項目・部材係数）"
        Me.Chk_Cal00.Location = New System.Drawing.Point(12, 22)
        Me.Chk_Cal00.Name = "Chk_Cal00"
        Me.Chk_Cal00.Size = New System.Drawing.Size(220, 18)
        Me.Chk_Cal00.TabIndex = 0
        Me.Chk_Cal00.Text = "上部工コンクリートの垂直支圧"
        Me.Txt_Cal02.Location = New System.Drawing.Point(246, 20)
        Me.Txt_Cal02.Name = "Txt_Cal02"
        Me.Txt_Cal02.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cal02.TabIndex = 1
        Me.Chk_Cal01.Location = New System.Drawing.Point(12, 48)
        Me.Chk_Cal01.Name = "Chk_Cal01"
        Me.Chk_Cal01.Size = New System.Drawing.Size(220, 18)
        Me.Chk_Cal01.TabIndex = 2
        Me.Chk_Cal01.Text = "上部工コンクリートの水平支圧"
        Me.Txt_Cal03.Location = New System.Drawing.Point(246, 46)
        Me.Txt_Cal03.Name = "Txt_Cal03"
        Me.Txt_Cal03.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cal03.TabIndex = 3
        Me.Chk_Cal02.Location = New System.Drawing.Point(12, 74)
        Me.Chk_Cal02.Name = "Chk_Cal02"
        Me.Chk_Cal02.Size = New System.Drawing.Size(220, 18)
        Me.Chk_Cal02.TabIndex = 4
        Me.Chk_Cal02.Text = "押抜きせん断"
        Me.Txt_Cal04.Location = New System.Drawing.Point(246, 72)
        Me.Txt_Cal04.Name = "Txt_Cal04"
        Me.Txt_Cal04.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cal04.TabIndex = 5
        Me.Chk_Cal03.Location = New System.Drawing.Point(12, 100)
        Me.Chk_Cal03.Name = "Chk_Cal03"
        Me.Chk_Cal03.Size = New System.Drawing.Size(220, 18)
        Me.Chk_Cal03.TabIndex = 6
        Me.Chk_Cal03.Text = "水平方向の押抜きせん断"
        Me.Txt_Cal05.Location = New System.Drawing.Point(246, 98)
        Me.Txt_Cal05.Name = "Txt_Cal05"
        Me.Txt_Cal05.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cal05.TabIndex = 7
        Me.Fra_Cal10.Controls.Add(Me.Opt_Cal14)
        Me.Fra_Cal10.Controls.Add(Me.Opt_Cal15)
        Me.Fra_Cal10.Controls.Add(Me.Lbl_Cal03)
        Me.Fra_Cal10.Controls.Add(Me.Txt_Cal06)
        Me.Fra_Cal10.Location = New System.Drawing.Point(8, 150)
        Me.Fra_Cal10.Name = "Fra_Cal10"
        Me.Fra_Cal10.Size = New System.Drawing.Size(340, 72)
        Me.Fra_Cal10.TabIndex = 1
        Me.Fra_Cal10.Text = "支圧強度の考え方"
        Me.Opt_Cal14.Location = New System.Drawing.Point(12, 18)
        Me.Opt_Cal14.Name = "Opt_Cal14"
        Me.Opt_Cal14.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal14.TabIndex = 0
        Me.Opt_Cal14.Text = "方法１"
        Me.Opt_Cal15.Location = New System.Drawing.Point(122, 18)
        Me.Opt_Cal15.Name = "Opt_Cal15"
        Me.Opt_Cal15.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal15.TabIndex = 1
        Me.Opt_Cal15.Text = "方法２"
        Me.Lbl_Cal03.AutoSize = True
        Me.Lbl_Cal03.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_Cal03.Name = "Lbl_Cal03"
        Me.Lbl_Cal03.Text = "無筋コンクリートの上限値 (N/mm2)"
        Me.Txt_Cal06.Location = New System.Drawing.Point(246, 42)
        Me.Txt_Cal06.Name = "Txt_Cal06"
        Me.Txt_Cal06.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Cal06.TabIndex = 2
        Me.Fra_Cal11.Controls.Add(Me.Opt_Cal16)
        Me.Fra_Cal11.Controls.Add(Me.Opt_Cal17)
        Me.Fra_Cal11.Location = New System.Drawing.Point(8, 228)
        Me.Fra_Cal11.Name = "Fra_Cal11"
        Me.Fra_Cal11.Size = New System.Drawing.Size(340, 48)
        Me.Fra_Cal11.TabIndex = 2
        Me.Fra_Cal11.Text = "杭中心位置の設定"
        Me.Opt_Cal16.Location = New System.Drawing.Point(12, 18)
        Me.Opt_Cal16.Name = "Opt_Cal16"
        Me.Opt_Cal16.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal16.TabIndex = 0
        Me.Opt_Cal16.Text = "方法１"
        Me.Opt_Cal17.Location = New System.Drawing.Point(122, 18)
        Me.Opt_Cal17.Name = "Opt_Cal17"
        Me.Opt_Cal17.Size = New System.Drawing.Size(100, 18)
        Me.Opt_Cal17.TabIndex = 1
        Me.Opt_Cal17.Text = "方法２"
        Me.Pic_Cal.Location = New System.Drawing.Point(370, 8)
        Me.Pic_Cal.Name = "Pic_Cal"
        Me.Pic_Cal.Size = New System.Drawing.Size(250, 310)
        Me.Pic_Cal.TabIndex = 3
        Me.Grd_Kto.Location = New System.Drawing.Point(8, 326)
        Me.Grd_Kto.Name = "Grd_Kto"
        Me.Grd_Kto.Size = New System.Drawing.Size(396, 300)
        Me.Grd_Kto.TabIndex = 4
        'TabPage10 の中
        Me.Tab_Gnk.Controls.Add(Me.Tab_Gnk0)
        Me.Tab_Gnk.Controls.Add(Me.Tab_Gnk1)
        Me.Tab_Gnk.Controls.Add(Me.Tab_Gnk2)
        Me.Tab_Gnk.Name = "Tab_Gnk"
        Me.Tab_Gnk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab_Gnk.SelectedIndex = 0
        Me.Tab_Gnk.TabIndex = 0
        Me.Tab_Gnk0.Controls.Add(Me.Lbl_Gnk00)
        Me.Tab_Gnk0.Controls.Add(Me.Lbl_Gnk01)
        Me.Tab_Gnk0.Controls.Add(Me.Lbl_Gnk02)
        Me.Tab_Gnk0.Controls.Add(Me.Lbl_Gnk03)
        Me.Tab_Gnk0.Controls.Add(Me.Fra_Gnk00)
        Me.Tab_Gnk0.Controls.Add(Me.Fra_Gnk03)
        Me.Tab_Gnk0.Controls.Add(Me.Fra_Gnk01)
        Me.Tab_Gnk0.Controls.Add(Me.Fra_Gnk02)
        Me.Tab_Gnk0.Controls.Add(Me.Fra_Gnk04)
        Me.Tab_Gnk0.Name = "Tab_Gnk0"
        Me.Tab_Gnk0.UseVisualStyleBackColor = True
        Me.Tab_Gnk0.TabIndex = 0
        Me.Tab_Gnk0.Text = "部分係数・検討項目"
        Me.Tab_Gnk1.Controls.Add(Me.Fra_Gnk11)
        Me.Tab_Gnk1.Controls.Add(Me.Fra_Gnk12)
        Me.Tab_Gnk1.Controls.Add(Me.Fra_Gnk13)
        Me.Tab_Gnk1.Controls.Add(Me.Fra_Gnk23)
        Me.Tab_Gnk1.Controls.Add(Me.Fra_Gnk24)
        Me.Tab_Gnk1.Controls.Add(Me.Fra_Gnk25)
        Me.Tab_Gnk1.Controls.Add(Me.Fra_Gnk26)
        Me.Tab_Gnk1.Controls.Add(Me.Fra_Gnk14)
        Me.Tab_Gnk1.Name = "Tab_Gnk1"
        Me.Tab_Gnk1.UseVisualStyleBackColor = True
        Me.Tab_Gnk1.TabIndex = 1
        Me.Tab_Gnk1.Text = "使用限界"
        Me.Tab_Gnk2.Controls.Add(Me.Fra_Gnk40)
        Me.Tab_Gnk2.Controls.Add(Me.Fra_Gnk41)
        Me.Tab_Gnk2.Controls.Add(Me.Lbl_Gnk38)
        Me.Tab_Gnk2.Controls.Add(Me.Grd_Gnk01)
        Me.Tab_Gnk2.Controls.Add(Me.Lbl_Gnk39)
        Me.Tab_Gnk2.Controls.Add(Me.Grd_Gnk00)
        Me.Tab_Gnk2.Name = "Tab_Gnk2"
        Me.Tab_Gnk2.UseVisualStyleBackColor = True
        Me.Tab_Gnk2.TabIndex = 2
        Me.Tab_Gnk2.Text = "カーテン版－波条件"
        Me.Lbl_Gnk00.AutoSize = True
        Me.Lbl_Gnk00.Location = New System.Drawing.Point(152, 10)
        Me.Lbl_Gnk00.Name = "Lbl_Gnk00"
        Me.Lbl_Gnk00.Text = "終局(波浪時)"
        Me.Lbl_Gnk01.AutoSize = True
        Me.Lbl_Gnk01.Location = New System.Drawing.Point(232, 10)
        Me.Lbl_Gnk01.Name = "Lbl_Gnk01"
        Me.Lbl_Gnk01.Text = "終局(地震時)"
        Me.Lbl_Gnk02.AutoSize = True
        Me.Lbl_Gnk02.Location = New System.Drawing.Point(312, 10)
        Me.Lbl_Gnk02.Name = "Lbl_Gnk02"
        Me.Lbl_Gnk02.Text = "使用"
        Me.Lbl_Gnk03.AutoSize = True
        Me.Lbl_Gnk03.Location = New System.Drawing.Point(392, 10)
        Me.Lbl_Gnk03.Name = "Lbl_Gnk03"
        Me.Lbl_Gnk03.Text = "疲労"
        Me.Fra_Gnk00.Controls.Add(Me.Lbl_Gnk04)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk00)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk01)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk02)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk03)
        Me.Fra_Gnk00.Controls.Add(Me.Lbl_Gnk05)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk04)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk05)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk06)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk07)
        Me.Fra_Gnk00.Controls.Add(Me.Lbl_Gnk06)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk08)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk09)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk10)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk11)
        Me.Fra_Gnk00.Controls.Add(Me.Lbl_Gnk07)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk12)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk13)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk14)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk15)
        Me.Fra_Gnk00.Controls.Add(Me.Lbl_Gnk08)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk16)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk17)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk18)
        Me.Fra_Gnk00.Controls.Add(Me.Txt_Gnk19)
        Me.Fra_Gnk00.Location = New System.Drawing.Point(8, 28)
        Me.Fra_Gnk00.Name = "Fra_Gnk00"
        Me.Fra_Gnk00.Size = New System.Drawing.Size(480, 144)
        Me.Fra_Gnk00.TabIndex = 0
        Me.Fra_Gnk00.Text = "荷重係数"
        Me.Lbl_Gnk04.AutoSize = True
        Me.Lbl_Gnk04.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Gnk04.Name = "Lbl_Gnk04"
        Me.Lbl_Gnk04.Text = "γfa"
        Me.Txt_Gnk00.Location = New System.Drawing.Point(142, 18)
        Me.Txt_Gnk00.Name = "Txt_Gnk00"
        Me.Txt_Gnk00.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk00.TabIndex = 0
        Me.Txt_Gnk01.Location = New System.Drawing.Point(222, 18)
        Me.Txt_Gnk01.Name = "Txt_Gnk01"
        Me.Txt_Gnk01.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk01.TabIndex = 1
        Me.Txt_Gnk02.Location = New System.Drawing.Point(302, 18)
        Me.Txt_Gnk02.Name = "Txt_Gnk02"
        Me.Txt_Gnk02.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk02.TabIndex = 2
        Me.Txt_Gnk03.Location = New System.Drawing.Point(382, 18)
        Me.Txt_Gnk03.Name = "Txt_Gnk03"
        Me.Txt_Gnk03.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk03.TabIndex = 3
        Me.Lbl_Gnk05.AutoSize = True
        Me.Lbl_Gnk05.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_Gnk05.Name = "Lbl_Gnk05"
        Me.Lbl_Gnk05.Text = "γfb"
        Me.Txt_Gnk04.Location = New System.Drawing.Point(142, 42)
        Me.Txt_Gnk04.Name = "Txt_Gnk04"
        Me.Txt_Gnk04.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk04.TabIndex = 4
        Me.Txt_Gnk05.Location = New System.Drawing.Point(222, 42)
        Me.Txt_Gnk05.Name = "Txt_Gnk05"
        Me.Txt_Gnk05.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk05.TabIndex = 5
        Me.Txt_Gnk06.Location = New System.Drawing.Point(302, 42)
        Me.Txt_Gnk06.Name = "Txt_Gnk06"
        Me.Txt_Gnk06.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk06.TabIndex = 6
        Me.Txt_Gnk07.Location = New System.Drawing.Point(382, 42)
        Me.Txt_Gnk07.Name = "Txt_Gnk07"
        Me.Txt_Gnk07.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk07.TabIndex = 7
        Me.Lbl_Gnk06.AutoSize = True
        Me.Lbl_Gnk06.Location = New System.Drawing.Point(12, 70)
        Me.Lbl_Gnk06.Name = "Lbl_Gnk06"
        Me.Lbl_Gnk06.Text = "γfc"
        Me.Txt_Gnk08.Location = New System.Drawing.Point(142, 66)
        Me.Txt_Gnk08.Name = "Txt_Gnk08"
        Me.Txt_Gnk08.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk08.TabIndex = 8
        Me.Txt_Gnk09.Location = New System.Drawing.Point(222, 66)
        Me.Txt_Gnk09.Name = "Txt_Gnk09"
        Me.Txt_Gnk09.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk09.TabIndex = 9
        Me.Txt_Gnk10.Location = New System.Drawing.Point(302, 66)
        Me.Txt_Gnk10.Name = "Txt_Gnk10"
        Me.Txt_Gnk10.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk10.TabIndex = 10
        Me.Txt_Gnk11.Location = New System.Drawing.Point(382, 66)
        Me.Txt_Gnk11.Name = "Txt_Gnk11"
        Me.Txt_Gnk11.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk11.TabIndex = 11
        Me.Lbl_Gnk07.AutoSize = True
        Me.Lbl_Gnk07.Location = New System.Drawing.Point(12, 94)
        Me.Lbl_Gnk07.Name = "Lbl_Gnk07"
        Me.Lbl_Gnk07.Text = "γfd"
        Me.Txt_Gnk12.Location = New System.Drawing.Point(142, 90)
        Me.Txt_Gnk12.Name = "Txt_Gnk12"
        Me.Txt_Gnk12.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk12.TabIndex = 12
        Me.Txt_Gnk13.Location = New System.Drawing.Point(222, 90)
        Me.Txt_Gnk13.Name = "Txt_Gnk13"
        Me.Txt_Gnk13.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk13.TabIndex = 13
        Me.Txt_Gnk14.Location = New System.Drawing.Point(302, 90)
        Me.Txt_Gnk14.Name = "Txt_Gnk14"
        Me.Txt_Gnk14.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk14.TabIndex = 14
        Me.Txt_Gnk15.Location = New System.Drawing.Point(382, 90)
        Me.Txt_Gnk15.Name = "Txt_Gnk15"
        Me.Txt_Gnk15.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk15.TabIndex = 15
        Me.Lbl_Gnk08.AutoSize = True
        Me.Lbl_Gnk08.Location = New System.Drawing.Point(12, 118)
        Me.Lbl_Gnk08.Name = "Lbl_Gnk08"
        Me.Lbl_Gnk08.Text = "γfe"
        Me.Txt_Gnk16.Location = New System.Drawing.Point(142, 114)
        Me.Txt_Gnk16.Name = "Txt_Gnk16"
        Me.Txt_Gnk16.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk16.TabIndex = 16
        Me.Txt_Gnk17.Location = New System.Drawing.Point(222, 114)
        Me.Txt_Gnk17.Name = "Txt_Gnk17"
        Me.Txt_Gnk17.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk17.TabIndex = 17
        Me.Txt_Gnk18.Location = New System.Drawing.Point(302, 114)
        Me.Txt_Gnk18.Name = "Txt_Gnk18"
        Me.Txt_Gnk18.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk18.TabIndex = 18
        Me.Txt_Gnk19.Location = New System.Drawing.Point(382, 114)
        Me.Txt_Gnk19.Name = "Txt_Gnk19"
        Me.Txt_Gnk19.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk19.TabIndex = 19
        Me.Fra_Gnk03.Controls.Add(Me.Lbl_Gnk09)
        Me.Fra_Gnk03.Controls.Add(Me.Txt_Gnk20)
        Me.Fra_Gnk03.Controls.Add(Me.Txt_Gnk21)
        Me.Fra_Gnk03.Controls.Add(Me.Txt_Gnk22)
        Me.Fra_Gnk03.Controls.Add(Me.Lbl_Gnk10)
        Me.Fra_Gnk03.Controls.Add(Me.Txt_Gnk23)
        Me.Fra_Gnk03.Controls.Add(Me.Txt_Gnk24)
        Me.Fra_Gnk03.Controls.Add(Me.Txt_Gnk25)
        Me.Fra_Gnk03.Location = New System.Drawing.Point(8, 176)
        Me.Fra_Gnk03.Name = "Fra_Gnk03"
        Me.Fra_Gnk03.Size = New System.Drawing.Size(480, 70)
        Me.Fra_Gnk03.TabIndex = 1
        Me.Fra_Gnk03.Text = "材料係数"
        Me.Lbl_Gnk09.AutoSize = True
        Me.Lbl_Gnk09.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Gnk09.Name = "Lbl_Gnk09"
        Me.Lbl_Gnk09.Text = "コンクリート γc"
        Me.Txt_Gnk20.Location = New System.Drawing.Point(142, 18)
        Me.Txt_Gnk20.Name = "Txt_Gnk20"
        Me.Txt_Gnk20.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk20.TabIndex = 0
        Me.Txt_Gnk21.Location = New System.Drawing.Point(302, 18)
        Me.Txt_Gnk21.Name = "Txt_Gnk21"
        Me.Txt_Gnk21.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk21.TabIndex = 1
        Me.Txt_Gnk22.Location = New System.Drawing.Point(382, 18)
        Me.Txt_Gnk22.Name = "Txt_Gnk22"
        Me.Txt_Gnk22.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk22.TabIndex = 2
        Me.Lbl_Gnk10.AutoSize = True
        Me.Lbl_Gnk10.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_Gnk10.Name = "Lbl_Gnk10"
        Me.Lbl_Gnk10.Text = "鋼材 γs"
        Me.Txt_Gnk23.Location = New System.Drawing.Point(142, 42)
        Me.Txt_Gnk23.Name = "Txt_Gnk23"
        Me.Txt_Gnk23.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk23.TabIndex = 3
        Me.Txt_Gnk24.Location = New System.Drawing.Point(302, 42)
        Me.Txt_Gnk24.Name = "Txt_Gnk24"
        Me.Txt_Gnk24.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk24.TabIndex = 4
        Me.Txt_Gnk25.Location = New System.Drawing.Point(382, 42)
        Me.Txt_Gnk25.Name = "Txt_Gnk25"
        Me.Txt_Gnk25.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk25.TabIndex = 5
        Me.Fra_Gnk01.Controls.Add(Me.Lbl_Gnk11)
        Me.Fra_Gnk01.Controls.Add(Me.Txt_Gnk26)
        Me.Fra_Gnk01.Controls.Add(Me.Txt_Gnk27)
        Me.Fra_Gnk01.Controls.Add(Me.Txt_Gnk28)
        Me.Fra_Gnk01.Controls.Add(Me.Txt_Gnk29)
        Me.Fra_Gnk01.Controls.Add(Me.Lbl_Gnk12)
        Me.Fra_Gnk01.Controls.Add(Me.Txt_Gnk30)
        Me.Fra_Gnk01.Controls.Add(Me.Txt_Gnk31)
        Me.Fra_Gnk01.Controls.Add(Me.Txt_Gnk32)
        Me.Fra_Gnk01.Controls.Add(Me.Txt_Gnk33)
        Me.Fra_Gnk01.Location = New System.Drawing.Point(8, 250)
        Me.Fra_Gnk01.Name = "Fra_Gnk01"
        Me.Fra_Gnk01.Size = New System.Drawing.Size(480, 70)
        Me.Fra_Gnk01.TabIndex = 2
        Me.Fra_Gnk01.Text = "部材係数"
        Me.Lbl_Gnk11.AutoSize = True
        Me.Lbl_Gnk11.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Gnk11.Name = "Lbl_Gnk11"
        Me.Lbl_Gnk11.Text = "γba"
        Me.Txt_Gnk26.Location = New System.Drawing.Point(142, 18)
        Me.Txt_Gnk26.Name = "Txt_Gnk26"
        Me.Txt_Gnk26.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk26.TabIndex = 0
        Me.Txt_Gnk27.Location = New System.Drawing.Point(222, 18)
        Me.Txt_Gnk27.Name = "Txt_Gnk27"
        Me.Txt_Gnk27.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk27.TabIndex = 1
        Me.Txt_Gnk28.Location = New System.Drawing.Point(302, 18)
        Me.Txt_Gnk28.Name = "Txt_Gnk28"
        Me.Txt_Gnk28.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk28.TabIndex = 2
        Me.Txt_Gnk29.Location = New System.Drawing.Point(382, 18)
        Me.Txt_Gnk29.Name = "Txt_Gnk29"
        Me.Txt_Gnk29.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk29.TabIndex = 3
        Me.Lbl_Gnk12.AutoSize = True
        Me.Lbl_Gnk12.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_Gnk12.Name = "Lbl_Gnk12"
        Me.Lbl_Gnk12.Text = "γbb"
        Me.Txt_Gnk30.Location = New System.Drawing.Point(142, 42)
        Me.Txt_Gnk30.Name = "Txt_Gnk30"
        Me.Txt_Gnk30.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk30.TabIndex = 4
        Me.Txt_Gnk31.Location = New System.Drawing.Point(222, 42)
        Me.Txt_Gnk31.Name = "Txt_Gnk31"
        Me.Txt_Gnk31.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk31.TabIndex = 5
        Me.Txt_Gnk32.Location = New System.Drawing.Point(302, 42)
        Me.Txt_Gnk32.Name = "Txt_Gnk32"
        Me.Txt_Gnk32.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk32.TabIndex = 6
        Me.Txt_Gnk33.Location = New System.Drawing.Point(382, 42)
        Me.Txt_Gnk33.Name = "Txt_Gnk33"
        Me.Txt_Gnk33.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk33.TabIndex = 7
        Me.Fra_Gnk02.Controls.Add(Me.Lbl_Gnk13)
        Me.Fra_Gnk02.Controls.Add(Me.Txt_Gnk34)
        Me.Fra_Gnk02.Controls.Add(Me.Txt_Gnk35)
        Me.Fra_Gnk02.Controls.Add(Me.Txt_Gnk36)
        Me.Fra_Gnk02.Controls.Add(Me.Txt_Gnk37)
        Me.Fra_Gnk02.Location = New System.Drawing.Point(8, 324)
        Me.Fra_Gnk02.Name = "Fra_Gnk02"
        Me.Fra_Gnk02.Size = New System.Drawing.Size(480, 46)
        Me.Fra_Gnk02.TabIndex = 3
        Me.Fra_Gnk02.Text = "構造物係数"
        Me.Lbl_Gnk13.AutoSize = True
        Me.Lbl_Gnk13.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Gnk13.Name = "Lbl_Gnk13"
        Me.Lbl_Gnk13.Text = "γi"
        Me.Txt_Gnk34.Location = New System.Drawing.Point(142, 18)
        Me.Txt_Gnk34.Name = "Txt_Gnk34"
        Me.Txt_Gnk34.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk34.TabIndex = 0
        Me.Txt_Gnk35.Location = New System.Drawing.Point(222, 18)
        Me.Txt_Gnk35.Name = "Txt_Gnk35"
        Me.Txt_Gnk35.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk35.TabIndex = 1
        Me.Txt_Gnk36.Location = New System.Drawing.Point(302, 18)
        Me.Txt_Gnk36.Name = "Txt_Gnk36"
        Me.Txt_Gnk36.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk36.TabIndex = 2
        Me.Txt_Gnk37.Location = New System.Drawing.Point(382, 18)
        Me.Txt_Gnk37.Name = "Txt_Gnk37"
        Me.Txt_Gnk37.Size = New System.Drawing.Size(70, 19)
        Me.Txt_Gnk37.TabIndex = 3
        Me.Fra_Gnk04.Controls.Add(Me.Lbl_Gnk14)
        Me.Fra_Gnk04.Controls.Add(Me.Chk_Gnk03)
        Me.Fra_Gnk04.Controls.Add(Me.Chk_Gnk04)
        Me.Fra_Gnk04.Controls.Add(Me.Lbl_Gnk15)
        Me.Fra_Gnk04.Controls.Add(Me.Chk_Gnk00)
        Me.Fra_Gnk04.Controls.Add(Me.Chk_Gnk01)
        Me.Fra_Gnk04.Controls.Add(Me.Chk_Gnk02)
        Me.Fra_Gnk04.Controls.Add(Me.Lbl_Gnk16)
        Me.Fra_Gnk04.Controls.Add(Me.Chk_Gnk05)
        Me.Fra_Gnk04.Controls.Add(Me.Chk_Gnk06)
        Me.Fra_Gnk04.Location = New System.Drawing.Point(510, 28)
        Me.Fra_Gnk04.Name = "Fra_Gnk04"
        Me.Fra_Gnk04.Size = New System.Drawing.Size(380, 96)
        Me.Fra_Gnk04.TabIndex = 4
        Me.Fra_Gnk04.Text = "検討項目"
        Me.Lbl_Gnk14.AutoSize = True
        Me.Lbl_Gnk14.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Gnk14.Name = "Lbl_Gnk14"
        Me.Lbl_Gnk14.Text = "終局限界"
        Me.Chk_Gnk03.Location = New System.Drawing.Point(90, 20)
        Me.Chk_Gnk03.Name = "Chk_Gnk03"
        Me.Chk_Gnk03.Size = New System.Drawing.Size(92, 18)
        Me.Chk_Gnk03.TabIndex = 0
        Me.Chk_Gnk03.Text = "曲げ"
        Me.Chk_Gnk04.Location = New System.Drawing.Point(185, 20)
        Me.Chk_Gnk04.Name = "Chk_Gnk04"
        Me.Chk_Gnk04.Size = New System.Drawing.Size(92, 18)
        Me.Chk_Gnk04.TabIndex = 1
        Me.Chk_Gnk04.Text = "せん断"
        Me.Lbl_Gnk15.AutoSize = True
        Me.Lbl_Gnk15.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_Gnk15.Name = "Lbl_Gnk15"
        Me.Lbl_Gnk15.Text = "使用限界"
        Me.Chk_Gnk00.Location = New System.Drawing.Point(90, 44)
        Me.Chk_Gnk00.Name = "Chk_Gnk00"
        Me.Chk_Gnk00.Size = New System.Drawing.Size(92, 18)
        Me.Chk_Gnk00.TabIndex = 2
        Me.Chk_Gnk00.Text = "曲げひび割れ"
        Me.Chk_Gnk01.Location = New System.Drawing.Point(185, 44)
        Me.Chk_Gnk01.Name = "Chk_Gnk01"
        Me.Chk_Gnk01.Size = New System.Drawing.Size(92, 18)
        Me.Chk_Gnk01.TabIndex = 3
        Me.Chk_Gnk01.Text = "せん断"
        Me.Chk_Gnk02.Location = New System.Drawing.Point(280, 44)
        Me.Chk_Gnk02.Name = "Chk_Gnk02"
        Me.Chk_Gnk02.Size = New System.Drawing.Size(92, 18)
        Me.Chk_Gnk02.TabIndex = 4
        Me.Chk_Gnk02.Text = "塩化物"
        Me.Lbl_Gnk16.AutoSize = True
        Me.Lbl_Gnk16.Location = New System.Drawing.Point(12, 70)
        Me.Lbl_Gnk16.Name = "Lbl_Gnk16"
        Me.Lbl_Gnk16.Text = "疲労限界"
        Me.Chk_Gnk05.Location = New System.Drawing.Point(90, 68)
        Me.Chk_Gnk05.Name = "Chk_Gnk05"
        Me.Chk_Gnk05.Size = New System.Drawing.Size(92, 18)
        Me.Chk_Gnk05.TabIndex = 5
        Me.Chk_Gnk05.Text = "曲げ"
        Me.Chk_Gnk06.Location = New System.Drawing.Point(185, 68)
        Me.Chk_Gnk06.Name = "Chk_Gnk06"
        Me.Chk_Gnk06.Size = New System.Drawing.Size(92, 18)
        Me.Chk_Gnk06.TabIndex = 6
        Me.Chk_Gnk06.Text = "せん断"
        Me.Fra_Gnk11.Controls.Add(Me.Opt_Gnk08)
        Me.Fra_Gnk11.Controls.Add(Me.Opt_Gnk09)
        Me.Fra_Gnk11.Location = New System.Drawing.Point(8, 8)
        Me.Fra_Gnk11.Name = "Fra_Gnk11"
        Me.Fra_Gnk11.Size = New System.Drawing.Size(470, 48)
        Me.Fra_Gnk11.TabIndex = 0
        Me.Fra_Gnk11.Text = "曲げひび割れの検討方法"
        Me.Opt_Gnk08.Location = New System.Drawing.Point(12, 18)
        Me.Opt_Gnk08.Name = "Opt_Gnk08"
        Me.Opt_Gnk08.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk08.TabIndex = 0
        Me.Opt_Gnk08.Text = "平成8年制定示方書"
        Me.Opt_Gnk09.Location = New System.Drawing.Point(222, 18)
        Me.Opt_Gnk09.Name = "Opt_Gnk09"
        Me.Opt_Gnk09.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk09.TabIndex = 1
        Me.Opt_Gnk09.Text = "2002年制定示方書"
        Me.Fra_Gnk12.Controls.Add(Me.Lbl_Gnk17)
        Me.Fra_Gnk12.Controls.Add(Me.Txt_Gnk50)
        Me.Fra_Gnk12.Controls.Add(Me.Lbl_Gnk18)
        Me.Fra_Gnk12.Controls.Add(Me.Txt_Gnk51)
        Me.Fra_Gnk12.Controls.Add(Me.Lbl_Gnk19)
        Me.Fra_Gnk12.Controls.Add(Me.Txt_Gnk52)
        Me.Fra_Gnk12.Controls.Add(Me.Lbl_Gnk20)
        Me.Fra_Gnk12.Controls.Add(Me.Txt_Gnk53)
        Me.Fra_Gnk12.Location = New System.Drawing.Point(8, 62)
        Me.Fra_Gnk12.Name = "Fra_Gnk12"
        Me.Fra_Gnk12.Size = New System.Drawing.Size(470, 118)
        Me.Fra_Gnk12.TabIndex = 1
        Me.Fra_Gnk12.Text = "ひび割れ"
        Me.Lbl_Gnk17.AutoSize = True
        Me.Lbl_Gnk17.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Gnk17.Name = "Lbl_Gnk17"
        Me.Lbl_Gnk17.Text = "乾燥収縮・クリープの影響 ε'csd"
        Me.Txt_Gnk50.Location = New System.Drawing.Point(370, 18)
        Me.Txt_Gnk50.Name = "Txt_Gnk50"
        Me.Txt_Gnk50.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk50.TabIndex = 0
        Me.Lbl_Gnk18.AutoSize = True
        Me.Lbl_Gnk18.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_Gnk18.Name = "Lbl_Gnk18"
        Me.Lbl_Gnk18.Text = "許容ひび割れ幅の係数"
        Me.Txt_Gnk51.Location = New System.Drawing.Point(370, 42)
        Me.Txt_Gnk51.Name = "Txt_Gnk51"
        Me.Txt_Gnk51.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk51.TabIndex = 1
        Me.Lbl_Gnk19.AutoSize = True
        Me.Lbl_Gnk19.Location = New System.Drawing.Point(12, 70)
        Me.Lbl_Gnk19.Name = "Lbl_Gnk19"
        Me.Lbl_Gnk19.Text = "鉄筋応力度増加量の制限値 (N/mm2)"
        Me.Txt_Gnk52.Location = New System.Drawing.Point(370, 66)
        Me.Txt_Gnk52.Name = "Txt_Gnk52"
        Me.Txt_Gnk52.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk52.TabIndex = 2
        Me.Lbl_Gnk20.AutoSize = True
        Me.Lbl_Gnk20.Location = New System.Drawing.Point(12, 94)
        Me.Lbl_Gnk20.Name = "Lbl_Gnk20"
        Me.Lbl_Gnk20.Text = "変動荷重の頻度の影響 k2"
        Me.Txt_Gnk53.Location = New System.Drawing.Point(370, 90)
        Me.Txt_Gnk53.Name = "Txt_Gnk53"
        Me.Txt_Gnk53.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk53.TabIndex = 3
        Me.Fra_Gnk13.Controls.Add(Me.Lbl_Gnk21)
        Me.Fra_Gnk13.Controls.Add(Me.Txt_Gnk54)
        Me.Fra_Gnk13.Controls.Add(Me.Lbl_Gnk22)
        Me.Fra_Gnk13.Controls.Add(Me.Txt_Gnk55)
        Me.Fra_Gnk13.Controls.Add(Me.Lbl_Gnk23)
        Me.Fra_Gnk13.Controls.Add(Me.Txt_Gnk56)
        Me.Fra_Gnk13.Controls.Add(Me.Lbl_Gnk24)
        Me.Fra_Gnk13.Controls.Add(Me.Txt_Gnk57)
        Me.Fra_Gnk13.Controls.Add(Me.Lbl_Gnk25)
        Me.Fra_Gnk13.Controls.Add(Me.Txt_Gnk58)
        Me.Fra_Gnk13.Controls.Add(Me.Lbl_Gnk26)
        Me.Fra_Gnk13.Controls.Add(Me.Txt_Gnk59)
        Me.Fra_Gnk13.Location = New System.Drawing.Point(8, 186)
        Me.Fra_Gnk13.Name = "Fra_Gnk13"
        Me.Fra_Gnk13.Size = New System.Drawing.Size(470, 166)
        Me.Fra_Gnk13.TabIndex = 2
        Me.Fra_Gnk13.Text = "中性化"
        Me.Lbl_Gnk21.AutoSize = True
        Me.Lbl_Gnk21.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Gnk21.Name = "Lbl_Gnk21"
        Me.Lbl_Gnk21.Text = "水セメント比 (%)"
        Me.Txt_Gnk54.Location = New System.Drawing.Point(370, 18)
        Me.Txt_Gnk54.Name = "Txt_Gnk54"
        Me.Txt_Gnk54.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk54.TabIndex = 0
        Me.Lbl_Gnk22.AutoSize = True
        Me.Lbl_Gnk22.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_Gnk22.Name = "Lbl_Gnk22"
        Me.Lbl_Gnk22.Text = "中性化深さのばらつき γcb"
        Me.Txt_Gnk55.Location = New System.Drawing.Point(370, 42)
        Me.Txt_Gnk55.Name = "Txt_Gnk55"
        Me.Txt_Gnk55.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk55.TabIndex = 1
        Me.Lbl_Gnk23.AutoSize = True
        Me.Lbl_Gnk23.Location = New System.Drawing.Point(12, 70)
        Me.Lbl_Gnk23.Name = "Lbl_Gnk23"
        Me.Lbl_Gnk23.Text = "環境作用の程度 βe"
        Me.Txt_Gnk56.Location = New System.Drawing.Point(370, 66)
        Me.Txt_Gnk56.Name = "Txt_Gnk56"
        Me.Txt_Gnk56.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk56.TabIndex = 2
        Me.Lbl_Gnk24.AutoSize = True
        Me.Lbl_Gnk24.Location = New System.Drawing.Point(12, 94)
        Me.Lbl_Gnk24.Name = "Lbl_Gnk24"
        Me.Lbl_Gnk24.Text = "中性化速度係数の精度 γe"
        Me.Txt_Gnk57.Location = New System.Drawing.Point(370, 90)
        Me.Txt_Gnk57.Name = "Txt_Gnk57"
        Me.Txt_Gnk57.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk57.TabIndex = 3
        Me.Lbl_Gnk25.AutoSize = True
        Me.Lbl_Gnk25.Location = New System.Drawing.Point(12, 118)
        Me.Lbl_Gnk25.Name = "Lbl_Gnk25"
        Me.Lbl_Gnk25.Text = "かぶりの設計値 (mm)"
        Me.Txt_Gnk58.Location = New System.Drawing.Point(370, 114)
        Me.Txt_Gnk58.Name = "Txt_Gnk58"
        Me.Txt_Gnk58.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk58.TabIndex = 4
        Me.Lbl_Gnk26.AutoSize = True
        Me.Lbl_Gnk26.Location = New System.Drawing.Point(12, 142)
        Me.Lbl_Gnk26.Name = "Lbl_Gnk26"
        Me.Lbl_Gnk26.Text = "中性化残り (mm)"
        Me.Txt_Gnk59.Location = New System.Drawing.Point(370, 138)
        Me.Txt_Gnk59.Name = "Txt_Gnk59"
        Me.Txt_Gnk59.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk59.TabIndex = 5
        Me.Fra_Gnk23.Controls.Add(Me.Opt_Gnk00)
        Me.Fra_Gnk23.Controls.Add(Me.Opt_Gnk01)
        Me.Fra_Gnk23.Location = New System.Drawing.Point(490, 8)
        Me.Fra_Gnk23.Name = "Fra_Gnk23"
        Me.Fra_Gnk23.Size = New System.Drawing.Size(480, 44)
        Me.Fra_Gnk23.TabIndex = 3
        Me.Fra_Gnk23.Text = "塩化物イオン濃度の照査方法"
        Me.Opt_Gnk00.Location = New System.Drawing.Point(12, 17)
        Me.Opt_Gnk00.Name = "Opt_Gnk00"
        Me.Opt_Gnk00.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk00.TabIndex = 0
        Me.Opt_Gnk00.Text = "方法１"
        Me.Opt_Gnk01.Location = New System.Drawing.Point(222, 17)
        Me.Opt_Gnk01.Name = "Opt_Gnk01"
        Me.Opt_Gnk01.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk01.TabIndex = 1
        Me.Opt_Gnk01.Text = "方法２"
        Me.Fra_Gnk24.Controls.Add(Me.Opt_Gnk02)
        Me.Fra_Gnk24.Controls.Add(Me.Opt_Gnk03)
        Me.Fra_Gnk24.Location = New System.Drawing.Point(490, 56)
        Me.Fra_Gnk24.Name = "Fra_Gnk24"
        Me.Fra_Gnk24.Size = New System.Drawing.Size(480, 44)
        Me.Fra_Gnk24.TabIndex = 4
        Me.Fra_Gnk24.Text = "塩化物イオンの拡散係数 Dd の算定方法"
        Me.Opt_Gnk02.Location = New System.Drawing.Point(12, 17)
        Me.Opt_Gnk02.Name = "Opt_Gnk02"
        Me.Opt_Gnk02.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk02.TabIndex = 0
        Me.Opt_Gnk02.Text = "方法１"
        Me.Opt_Gnk03.Location = New System.Drawing.Point(222, 17)
        Me.Opt_Gnk03.Name = "Opt_Gnk03"
        Me.Opt_Gnk03.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk03.TabIndex = 1
        Me.Opt_Gnk03.Text = "方法２"
        Me.Fra_Gnk25.Controls.Add(Me.Opt_Gnk04)
        Me.Fra_Gnk25.Controls.Add(Me.Opt_Gnk05)
        Me.Fra_Gnk25.Location = New System.Drawing.Point(490, 104)
        Me.Fra_Gnk25.Name = "Fra_Gnk25"
        Me.Fra_Gnk25.Size = New System.Drawing.Size(480, 44)
        Me.Fra_Gnk25.TabIndex = 5
        Me.Fra_Gnk25.Text = "使用するコンクリートの種類"
        Me.Opt_Gnk04.Location = New System.Drawing.Point(12, 17)
        Me.Opt_Gnk04.Name = "Opt_Gnk04"
        Me.Opt_Gnk04.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk04.TabIndex = 0
        Me.Opt_Gnk04.Text = "普通ポルトランドセメント"
        Me.Opt_Gnk05.Location = New System.Drawing.Point(222, 17)
        Me.Opt_Gnk05.Name = "Opt_Gnk05"
        Me.Opt_Gnk05.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk05.TabIndex = 1
        Me.Opt_Gnk05.Text = "高炉セメント等"
        Me.Fra_Gnk26.Controls.Add(Me.Opt_Gnk06)
        Me.Fra_Gnk26.Controls.Add(Me.Opt_Gnk07)
        Me.Fra_Gnk26.Location = New System.Drawing.Point(490, 152)
        Me.Fra_Gnk26.Name = "Fra_Gnk26"
        Me.Fra_Gnk26.Size = New System.Drawing.Size(480, 44)
        Me.Fra_Gnk26.TabIndex = 6
        Me.Fra_Gnk26.Text = "拡散係数の特性値 Dk の算定"
        Me.Opt_Gnk06.Location = New System.Drawing.Point(12, 17)
        Me.Opt_Gnk06.Name = "Opt_Gnk06"
        Me.Opt_Gnk06.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk06.TabIndex = 0
        Me.Opt_Gnk06.Text = "方法１"
        Me.Opt_Gnk07.Location = New System.Drawing.Point(222, 17)
        Me.Opt_Gnk07.Name = "Opt_Gnk07"
        Me.Opt_Gnk07.Size = New System.Drawing.Size(200, 18)
        Me.Opt_Gnk07.TabIndex = 1
        Me.Opt_Gnk07.Text = "方法２"
        Me.Fra_Gnk14.Controls.Add(Me.Lbl_Gnk27)
        Me.Fra_Gnk14.Controls.Add(Me.Txt_Gnk60)
        Me.Fra_Gnk14.Controls.Add(Me.Lbl_Gnk28)
        Me.Fra_Gnk14.Controls.Add(Me.Txt_Gnk61)
        Me.Fra_Gnk14.Controls.Add(Me.Lbl_Gnk29)
        Me.Fra_Gnk14.Controls.Add(Me.Txt_Gnk62)
        Me.Fra_Gnk14.Controls.Add(Me.Lbl_Gnk30)
        Me.Fra_Gnk14.Controls.Add(Me.Txt_Gnk63)
        Me.Fra_Gnk14.Controls.Add(Me.Lbl_Gnk31)
        Me.Fra_Gnk14.Controls.Add(Me.Txt_Gnk64)
        Me.Fra_Gnk14.Controls.Add(Me.Lbl_Gnk32)
        Me.Fra_Gnk14.Controls.Add(Me.Txt_Gnk65)
        Me.Fra_Gnk14.Controls.Add(Me.Lbl_Gnk33)
        Me.Fra_Gnk14.Controls.Add(Me.Txt_Gnk66)
        Me.Fra_Gnk14.Location = New System.Drawing.Point(490, 200)
        Me.Fra_Gnk14.Name = "Fra_Gnk14"
        Me.Fra_Gnk14.Size = New System.Drawing.Size(480, 190)
        Me.Fra_Gnk14.TabIndex = 7
        Me.Fra_Gnk14.Text = "塩化物イオン"
        Me.Lbl_Gnk27.AutoSize = True
        Me.Lbl_Gnk27.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Gnk27.Name = "Lbl_Gnk27"
        Me.Lbl_Gnk27.Text = "鉄筋腐食発生限界濃度 Clim (kg/m3)"
        Me.Txt_Gnk60.Location = New System.Drawing.Point(370, 18)
        Me.Txt_Gnk60.Name = "Txt_Gnk60"
        Me.Txt_Gnk60.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk60.TabIndex = 0
        Me.Lbl_Gnk28.AutoSize = True
        Me.Lbl_Gnk28.Location = New System.Drawing.Point(12, 46)
        Me.Lbl_Gnk28.Name = "Lbl_Gnk28"
        Me.Lbl_Gnk28.Text = "表面塩化物イオン濃度 C0 (kg/m3)"
        Me.Txt_Gnk61.Location = New System.Drawing.Point(370, 42)
        Me.Txt_Gnk61.Name = "Txt_Gnk61"
        Me.Txt_Gnk61.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk61.TabIndex = 1
        Me.Lbl_Gnk29.AutoSize = True
        Me.Lbl_Gnk29.Location = New System.Drawing.Point(12, 70)
        Me.Lbl_Gnk29.Name = "Lbl_Gnk29"
        Me.Lbl_Gnk29.Text = "ひび割れの影響を表す定数 δ0"
        Me.Txt_Gnk62.Location = New System.Drawing.Point(370, 66)
        Me.Txt_Gnk62.Name = "Txt_Gnk62"
        Me.Txt_Gnk62.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk62.TabIndex = 2
        Me.Lbl_Gnk30.AutoSize = True
        Me.Lbl_Gnk30.Location = New System.Drawing.Point(12, 94)
        Me.Lbl_Gnk30.Name = "Lbl_Gnk30"
        Me.Lbl_Gnk30.Text = "拡散係数の特性値 Dk (cm2/年)"
        Me.Txt_Gnk63.Location = New System.Drawing.Point(370, 90)
        Me.Txt_Gnk63.Name = "Txt_Gnk63"
        Me.Txt_Gnk63.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk63.TabIndex = 3
        Me.Lbl_Gnk31.AutoSize = True
        Me.Lbl_Gnk31.Location = New System.Drawing.Point(12, 118)
        Me.Lbl_Gnk31.Name = "Lbl_Gnk31"
        Me.Lbl_Gnk31.Text = "拡散係数の換算係数"
        Me.Txt_Gnk64.Location = New System.Drawing.Point(370, 114)
        Me.Txt_Gnk64.Name = "Txt_Gnk64"
        Me.Txt_Gnk64.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk64.TabIndex = 4
        Me.Lbl_Gnk32.AutoSize = True
        Me.Lbl_Gnk32.Location = New System.Drawing.Point(12, 142)
        Me.Lbl_Gnk32.Name = "Lbl_Gnk32"
        Me.Lbl_Gnk32.Text = "拡散係数の予測値の精度 γc"
        Me.Txt_Gnk65.Location = New System.Drawing.Point(370, 138)
        Me.Txt_Gnk65.Name = "Txt_Gnk65"
        Me.Txt_Gnk65.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk65.TabIndex = 5
        Me.Lbl_Gnk33.AutoSize = True
        Me.Lbl_Gnk33.Location = New System.Drawing.Point(12, 166)
        Me.Lbl_Gnk33.Name = "Lbl_Gnk33"
        Me.Lbl_Gnk33.Text = "塩化物イオン濃度のばらつき γcl"
        Me.Txt_Gnk66.Location = New System.Drawing.Point(370, 162)
        Me.Txt_Gnk66.Name = "Txt_Gnk66"
        Me.Txt_Gnk66.Size = New System.Drawing.Size(86, 19)
        Me.Txt_Gnk66.TabIndex = 6
        Me.Fra_Gnk40.Controls.Add(Me.Lbl_Gnk34)
        Me.Fra_Gnk40.Controls.Add(Me.Txt_Gnk70)
        Me.Fra_Gnk40.Controls.Add(Me.Lbl_Gnk35)
        Me.Fra_Gnk40.Controls.Add(Me.Txt_Gnk71)
        Me.Fra_Gnk40.Controls.Add(Me.Lbl_Gnk36)
        Me.Fra_Gnk40.Controls.Add(Me.Txt_Gnk73)
        Me.Fra_Gnk40.Location = New System.Drawing.Point(8, 8)
        Me.Fra_Gnk40.Name = "Fra_Gnk40"
        Me.Fra_Gnk40.Size = New System.Drawing.Size(470, 48)
        Me.Fra_Gnk40.TabIndex = 0
        Me.Fra_Gnk40.Text = "波圧の補正係数λ（合田式）"
        Me.Lbl_Gnk34.AutoSize = True
        Me.Lbl_Gnk34.Location = New System.Drawing.Point(12, 22)
        Me.Lbl_Gnk34.Name = "Lbl_Gnk34"
        Me.Lbl_Gnk34.Text = "λ1"
        Me.Txt_Gnk70.Location = New System.Drawing.Point(44, 18)
        Me.Txt_Gnk70.Name = "Txt_Gnk70"
        Me.Txt_Gnk70.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Gnk70.TabIndex = 0
        Me.Lbl_Gnk35.AutoSize = True
        Me.Lbl_Gnk35.Location = New System.Drawing.Point(162, 22)
        Me.Lbl_Gnk35.Name = "Lbl_Gnk35"
        Me.Lbl_Gnk35.Text = "λ2"
        Me.Txt_Gnk71.Location = New System.Drawing.Point(194, 18)
        Me.Txt_Gnk71.Name = "Txt_Gnk71"
        Me.Txt_Gnk71.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Gnk71.TabIndex = 1
        Me.Lbl_Gnk36.AutoSize = True
        Me.Lbl_Gnk36.Location = New System.Drawing.Point(312, 22)
        Me.Lbl_Gnk36.Name = "Lbl_Gnk36"
        Me.Lbl_Gnk36.Text = "λ3"
        Me.Txt_Gnk73.Location = New System.Drawing.Point(344, 18)
        Me.Txt_Gnk73.Name = "Txt_Gnk73"
        Me.Txt_Gnk73.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Gnk73.TabIndex = 2
        Me.Fra_Gnk41.Controls.Add(Me.Txt_Gnk72)
        Me.Fra_Gnk41.Controls.Add(Me.Lbl_Gnk37)
        Me.Fra_Gnk41.Location = New System.Drawing.Point(490, 8)
        Me.Fra_Gnk41.Name = "Fra_Gnk41"
        Me.Fra_Gnk41.Size = New System.Drawing.Size(300, 48)
        Me.Fra_Gnk41.TabIndex = 1
        Me.Fra_Gnk41.Text = "疲労限界状態で検討する潮位"
        Me.Txt_Gnk72.Location = New System.Drawing.Point(12, 18)
        Me.Txt_Gnk72.Name = "Txt_Gnk72"
        Me.Txt_Gnk72.Size = New System.Drawing.Size(80, 19)
        Me.Txt_Gnk72.TabIndex = 0
        Me.Lbl_Gnk37.AutoSize = True
        Me.Lbl_Gnk37.Location = New System.Drawing.Point(98, 22)
        Me.Lbl_Gnk37.Name = "Lbl_Gnk37"
        Me.Lbl_Gnk37.Text = "(m)"
        Me.Lbl_Gnk38.AutoSize = True
        Me.Lbl_Gnk38.Location = New System.Drawing.Point(8, 64)
        Me.Lbl_Gnk38.Name = "Lbl_Gnk38"
        Me.Lbl_Gnk38.Text = "使用限界状態の波（潮位ごと）"
        Me.Grd_Gnk01.Location = New System.Drawing.Point(8, 82)
        Me.Grd_Gnk01.Name = "Grd_Gnk01"
        Me.Grd_Gnk01.Size = New System.Drawing.Size(884, 98)
        Me.Grd_Gnk01.TabIndex = 2
        Me.Lbl_Gnk39.AutoSize = True
        Me.Lbl_Gnk39.Location = New System.Drawing.Point(8, 190)
        Me.Lbl_Gnk39.Name = "Lbl_Gnk39"
        Me.Lbl_Gnk39.Text = "疲労限界状態の波"
        Me.Grd_Gnk00.Location = New System.Drawing.Point(8, 208)
        Me.Grd_Gnk00.Name = "Grd_Gnk00"
        Me.Grd_Gnk00.Size = New System.Drawing.Size(922, 300)
        Me.Grd_Gnk00.TabIndex = 3
        'TabPage11 の中
        Me.Tab_Hky.Controls.Add(Me.Tab_Hky0)
        Me.Tab_Hky.Controls.Add(Me.Tab_Hky1)
        Me.Tab_Hky.Name = "Tab_Hky"
        Me.Tab_Hky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab_Hky.SelectedIndex = 0
        Me.Tab_Hky.TabIndex = 0
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky00)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky01)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky02)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky03)
        Me.Tab_Hky0.Controls.Add(Me.Cmb_Hky00)
        Me.Tab_Hky0.Controls.Add(Me.Cmb_Hky02)
        Me.Tab_Hky0.Controls.Add(Me.Cmb_Hky04)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky04)
        Me.Tab_Hky0.Controls.Add(Me.Cmb_Hky01)
        Me.Tab_Hky0.Controls.Add(Me.Cmb_Hky03)
        Me.Tab_Hky0.Controls.Add(Me.Cmb_Hky05)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky05)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky00)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky13)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky26)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky06)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky01)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky14)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky27)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky07)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky02)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky15)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky28)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky08)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky03)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky16)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky29)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky09)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky04)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky17)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky30)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky10)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky05)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky18)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky31)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky11)
        Me.Tab_Hky0.Controls.Add(Me.Cmb_Hky06)
        Me.Tab_Hky0.Controls.Add(Me.Cmb_Hky07)
        Me.Tab_Hky0.Controls.Add(Me.Cmb_Hky08)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky12)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky06)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky19)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky32)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky13)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky07)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky20)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky33)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky14)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky08)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky21)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky34)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky15)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky09)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky22)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky35)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky16)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky10)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky23)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky36)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky17)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky11)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky24)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky37)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky18)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky12)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky25)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky38)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky19)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky20)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky21)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky22)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky23)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky24)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky25)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky26)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky39)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky40)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky41)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky42)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky43)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky44)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky45)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky27)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky46)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky47)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky48)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky49)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky50)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky51)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky52)
        Me.Tab_Hky0.Controls.Add(Me.Chk_Hky00)
        Me.Tab_Hky0.Controls.Add(Me.Lbl_Hky28)
        Me.Tab_Hky0.Controls.Add(Me.Txt_Hky55)
        Me.Tab_Hky0.Controls.Add(Me.Pic_Hky0)
        Me.Tab_Hky0.Controls.Add(Me.Pic_Hky1)
        Me.Tab_Hky0.Controls.Add(Me.Pic_Hky2)
        Me.Tab_Hky0.Controls.Add(Me.Pic_Hky3)
        Me.Tab_Hky0.Name = "Tab_Hky0"
        Me.Tab_Hky0.UseVisualStyleBackColor = True
        Me.Tab_Hky0.TabIndex = 0
        Me.Tab_Hky0.Text = "杭補強・補修"
        Me.Tab_Hky1.Controls.Add(Me.Lbl_Hky29)
        Me.Tab_Hky1.Controls.Add(Me.Grd_Hky0)
        Me.Tab_Hky1.Controls.Add(Me.Lbl_Hky30)
        Me.Tab_Hky1.Controls.Add(Me.Grd_Hky1)
        Me.Tab_Hky1.Controls.Add(Me.Lbl_Hky31)
        Me.Tab_Hky1.Controls.Add(Me.Grd_Hky2)
        Me.Tab_Hky1.Name = "Tab_Hky1"
        Me.Tab_Hky1.UseVisualStyleBackColor = True
        Me.Tab_Hky1.TabIndex = 1
        Me.Tab_Hky1.Text = "腐食しろ"
        Me.Lbl_Hky00.AutoSize = True
        Me.Lbl_Hky00.Location = New System.Drawing.Point(200, 6)
        Me.Lbl_Hky00.Name = "Lbl_Hky00"
        Me.Lbl_Hky00.Text = "杭1列目"
        Me.Lbl_Hky01.AutoSize = True
        Me.Lbl_Hky01.Location = New System.Drawing.Point(282, 6)
        Me.Lbl_Hky01.Name = "Lbl_Hky01"
        Me.Lbl_Hky01.Text = "杭2列目"
        Me.Lbl_Hky02.AutoSize = True
        Me.Lbl_Hky02.Location = New System.Drawing.Point(364, 6)
        Me.Lbl_Hky02.Name = "Lbl_Hky02"
        Me.Lbl_Hky02.Text = "杭3列目"
        Me.Lbl_Hky03.AutoSize = True
        Me.Lbl_Hky03.Location = New System.Drawing.Point(8, 27)
        Me.Lbl_Hky03.Name = "Lbl_Hky03"
        Me.Lbl_Hky03.Text = "補強方法"
        Me.Cmb_Hky00.Location = New System.Drawing.Point(196, 24)
        Me.Cmb_Hky00.Name = "Cmb_Hky00"
        Me.Cmb_Hky00.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Hky00.TabIndex = 0
        Me.Cmb_Hky02.Location = New System.Drawing.Point(278, 24)
        Me.Cmb_Hky02.Name = "Cmb_Hky02"
        Me.Cmb_Hky02.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Hky02.TabIndex = 1
        Me.Cmb_Hky04.Location = New System.Drawing.Point(360, 24)
        Me.Cmb_Hky04.Name = "Cmb_Hky04"
        Me.Cmb_Hky04.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Hky04.TabIndex = 2
        Me.Lbl_Hky04.AutoSize = True
        Me.Lbl_Hky04.Location = New System.Drawing.Point(8, 49)
        Me.Lbl_Hky04.Name = "Lbl_Hky04"
        Me.Lbl_Hky04.Text = "鋼材の材質"
        Me.Cmb_Hky01.Location = New System.Drawing.Point(196, 46)
        Me.Cmb_Hky01.Name = "Cmb_Hky01"
        Me.Cmb_Hky01.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Hky01.TabIndex = 3
        Me.Cmb_Hky03.Location = New System.Drawing.Point(278, 46)
        Me.Cmb_Hky03.Name = "Cmb_Hky03"
        Me.Cmb_Hky03.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Hky03.TabIndex = 4
        Me.Cmb_Hky05.Location = New System.Drawing.Point(360, 46)
        Me.Cmb_Hky05.Name = "Cmb_Hky05"
        Me.Cmb_Hky05.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Hky05.TabIndex = 5
        Me.Lbl_Hky05.AutoSize = True
        Me.Lbl_Hky05.Location = New System.Drawing.Point(8, 71)
        Me.Lbl_Hky05.Name = "Lbl_Hky05"
        Me.Lbl_Hky05.Text = "補強材の上限位置 (m)"
        Me.Txt_Hky00.Location = New System.Drawing.Point(196, 68)
        Me.Txt_Hky00.Name = "Txt_Hky00"
        Me.Txt_Hky00.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky00.TabIndex = 6
        Me.Txt_Hky13.Location = New System.Drawing.Point(278, 68)
        Me.Txt_Hky13.Name = "Txt_Hky13"
        Me.Txt_Hky13.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky13.TabIndex = 7
        Me.Txt_Hky26.Location = New System.Drawing.Point(360, 68)
        Me.Txt_Hky26.Name = "Txt_Hky26"
        Me.Txt_Hky26.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky26.TabIndex = 8
        Me.Lbl_Hky06.AutoSize = True
        Me.Lbl_Hky06.Location = New System.Drawing.Point(8, 93)
        Me.Lbl_Hky06.Name = "Lbl_Hky06"
        Me.Lbl_Hky06.Text = "補強材の下限位置 (m)"
        Me.Txt_Hky01.Location = New System.Drawing.Point(196, 90)
        Me.Txt_Hky01.Name = "Txt_Hky01"
        Me.Txt_Hky01.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky01.TabIndex = 9
        Me.Txt_Hky14.Location = New System.Drawing.Point(278, 90)
        Me.Txt_Hky14.Name = "Txt_Hky14"
        Me.Txt_Hky14.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky14.TabIndex = 10
        Me.Txt_Hky27.Location = New System.Drawing.Point(360, 90)
        Me.Txt_Hky27.Name = "Txt_Hky27"
        Me.Txt_Hky27.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky27.TabIndex = 11
        Me.Lbl_Hky07.AutoSize = True
        Me.Lbl_Hky07.Location = New System.Drawing.Point(8, 115)
        Me.Lbl_Hky07.Name = "Lbl_Hky07"
        Me.Lbl_Hky07.Text = "補強材のヤング係数"
        Me.Txt_Hky02.Location = New System.Drawing.Point(196, 112)
        Me.Txt_Hky02.Name = "Txt_Hky02"
        Me.Txt_Hky02.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky02.TabIndex = 12
        Me.Txt_Hky15.Location = New System.Drawing.Point(278, 112)
        Me.Txt_Hky15.Name = "Txt_Hky15"
        Me.Txt_Hky15.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky15.TabIndex = 13
        Me.Txt_Hky28.Location = New System.Drawing.Point(360, 112)
        Me.Txt_Hky28.Name = "Txt_Hky28"
        Me.Txt_Hky28.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky28.TabIndex = 14
        Me.Lbl_Hky08.AutoSize = True
        Me.Lbl_Hky08.Location = New System.Drawing.Point(8, 137)
        Me.Lbl_Hky08.Name = "Lbl_Hky08"
        Me.Lbl_Hky08.Text = "補強材の単位体積重量 (kN/m3)"
        Me.Txt_Hky03.Location = New System.Drawing.Point(196, 134)
        Me.Txt_Hky03.Name = "Txt_Hky03"
        Me.Txt_Hky03.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky03.TabIndex = 15
        Me.Txt_Hky16.Location = New System.Drawing.Point(278, 134)
        Me.Txt_Hky16.Name = "Txt_Hky16"
        Me.Txt_Hky16.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky16.TabIndex = 16
        Me.Txt_Hky29.Location = New System.Drawing.Point(360, 134)
        Me.Txt_Hky29.Name = "Txt_Hky29"
        Me.Txt_Hky29.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky29.TabIndex = 17
        Me.Lbl_Hky09.AutoSize = True
        Me.Lbl_Hky09.Location = New System.Drawing.Point(8, 159)
        Me.Lbl_Hky09.Name = "Lbl_Hky09"
        Me.Lbl_Hky09.Text = "コンクリート厚 (mm)"
        Me.Txt_Hky04.Location = New System.Drawing.Point(196, 156)
        Me.Txt_Hky04.Name = "Txt_Hky04"
        Me.Txt_Hky04.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky04.TabIndex = 18
        Me.Txt_Hky17.Location = New System.Drawing.Point(278, 156)
        Me.Txt_Hky17.Name = "Txt_Hky17"
        Me.Txt_Hky17.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky17.TabIndex = 19
        Me.Txt_Hky30.Location = New System.Drawing.Point(360, 156)
        Me.Txt_Hky30.Name = "Txt_Hky30"
        Me.Txt_Hky30.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky30.TabIndex = 20
        Me.Lbl_Hky10.AutoSize = True
        Me.Lbl_Hky10.Location = New System.Drawing.Point(8, 181)
        Me.Lbl_Hky10.Name = "Lbl_Hky10"
        Me.Lbl_Hky10.Text = "鉄筋本数 (本)"
        Me.Txt_Hky05.Location = New System.Drawing.Point(196, 178)
        Me.Txt_Hky05.Name = "Txt_Hky05"
        Me.Txt_Hky05.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky05.TabIndex = 21
        Me.Txt_Hky18.Location = New System.Drawing.Point(278, 178)
        Me.Txt_Hky18.Name = "Txt_Hky18"
        Me.Txt_Hky18.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky18.TabIndex = 22
        Me.Txt_Hky31.Location = New System.Drawing.Point(360, 178)
        Me.Txt_Hky31.Name = "Txt_Hky31"
        Me.Txt_Hky31.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky31.TabIndex = 23
        Me.Lbl_Hky11.AutoSize = True
        Me.Lbl_Hky11.Location = New System.Drawing.Point(8, 203)
        Me.Lbl_Hky11.Name = "Lbl_Hky11"
        Me.Lbl_Hky11.Text = "鉄筋径"
        Me.Cmb_Hky06.Location = New System.Drawing.Point(196, 200)
        Me.Cmb_Hky06.Name = "Cmb_Hky06"
        Me.Cmb_Hky06.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Hky06.TabIndex = 24
        Me.Cmb_Hky07.Location = New System.Drawing.Point(278, 200)
        Me.Cmb_Hky07.Name = "Cmb_Hky07"
        Me.Cmb_Hky07.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Hky07.TabIndex = 25
        Me.Cmb_Hky08.Location = New System.Drawing.Point(360, 200)
        Me.Cmb_Hky08.Name = "Cmb_Hky08"
        Me.Cmb_Hky08.Size = New System.Drawing.Size(78, 20)
        Me.Cmb_Hky08.TabIndex = 26
        Me.Lbl_Hky12.AutoSize = True
        Me.Lbl_Hky12.Location = New System.Drawing.Point(8, 225)
        Me.Lbl_Hky12.Name = "Lbl_Hky12"
        Me.Lbl_Hky12.Text = "有効かぶり (mm)"
        Me.Txt_Hky06.Location = New System.Drawing.Point(196, 222)
        Me.Txt_Hky06.Name = "Txt_Hky06"
        Me.Txt_Hky06.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky06.TabIndex = 27
        Me.Txt_Hky19.Location = New System.Drawing.Point(278, 222)
        Me.Txt_Hky19.Name = "Txt_Hky19"
        Me.Txt_Hky19.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky19.TabIndex = 28
        Me.Txt_Hky32.Location = New System.Drawing.Point(360, 222)
        Me.Txt_Hky32.Name = "Txt_Hky32"
        Me.Txt_Hky32.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky32.TabIndex = 29
        Me.Lbl_Hky13.AutoSize = True
        Me.Lbl_Hky13.Location = New System.Drawing.Point(8, 247)
        Me.Lbl_Hky13.Name = "Lbl_Hky13"
        Me.Lbl_Hky13.Text = "スタッド軸径 (mm)"
        Me.Txt_Hky07.Location = New System.Drawing.Point(196, 244)
        Me.Txt_Hky07.Name = "Txt_Hky07"
        Me.Txt_Hky07.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky07.TabIndex = 30
        Me.Txt_Hky20.Location = New System.Drawing.Point(278, 244)
        Me.Txt_Hky20.Name = "Txt_Hky20"
        Me.Txt_Hky20.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky20.TabIndex = 31
        Me.Txt_Hky33.Location = New System.Drawing.Point(360, 244)
        Me.Txt_Hky33.Name = "Txt_Hky33"
        Me.Txt_Hky33.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky33.TabIndex = 32
        Me.Lbl_Hky14.AutoSize = True
        Me.Lbl_Hky14.Location = New System.Drawing.Point(8, 269)
        Me.Lbl_Hky14.Name = "Lbl_Hky14"
        Me.Lbl_Hky14.Text = "スタッド高さ (mm)"
        Me.Txt_Hky08.Location = New System.Drawing.Point(196, 266)
        Me.Txt_Hky08.Name = "Txt_Hky08"
        Me.Txt_Hky08.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky08.TabIndex = 33
        Me.Txt_Hky21.Location = New System.Drawing.Point(278, 266)
        Me.Txt_Hky21.Name = "Txt_Hky21"
        Me.Txt_Hky21.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky21.TabIndex = 34
        Me.Txt_Hky34.Location = New System.Drawing.Point(360, 266)
        Me.Txt_Hky34.Name = "Txt_Hky34"
        Me.Txt_Hky34.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky34.TabIndex = 35
        Me.Lbl_Hky15.AutoSize = True
        Me.Lbl_Hky15.Location = New System.Drawing.Point(8, 291)
        Me.Lbl_Hky15.Name = "Lbl_Hky15"
        Me.Lbl_Hky15.Text = "水セメント比 (%)"
        Me.Txt_Hky09.Location = New System.Drawing.Point(196, 288)
        Me.Txt_Hky09.Name = "Txt_Hky09"
        Me.Txt_Hky09.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky09.TabIndex = 36
        Me.Txt_Hky22.Location = New System.Drawing.Point(278, 288)
        Me.Txt_Hky22.Name = "Txt_Hky22"
        Me.Txt_Hky22.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky22.TabIndex = 37
        Me.Txt_Hky35.Location = New System.Drawing.Point(360, 288)
        Me.Txt_Hky35.Name = "Txt_Hky35"
        Me.Txt_Hky35.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky35.TabIndex = 38
        Me.Lbl_Hky16.AutoSize = True
        Me.Lbl_Hky16.Location = New System.Drawing.Point(8, 313)
        Me.Lbl_Hky16.Name = "Lbl_Hky16"
        Me.Lbl_Hky16.Text = "鉄板厚 (mm)"
        Me.Txt_Hky10.Location = New System.Drawing.Point(196, 310)
        Me.Txt_Hky10.Name = "Txt_Hky10"
        Me.Txt_Hky10.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky10.TabIndex = 39
        Me.Txt_Hky23.Location = New System.Drawing.Point(278, 310)
        Me.Txt_Hky23.Name = "Txt_Hky23"
        Me.Txt_Hky23.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky23.TabIndex = 40
        Me.Txt_Hky36.Location = New System.Drawing.Point(360, 310)
        Me.Txt_Hky36.Name = "Txt_Hky36"
        Me.Txt_Hky36.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky36.TabIndex = 41
        Me.Lbl_Hky17.AutoSize = True
        Me.Lbl_Hky17.Location = New System.Drawing.Point(8, 335)
        Me.Lbl_Hky17.Name = "Lbl_Hky17"
        Me.Lbl_Hky17.Text = "溶接のど厚 (mm)"
        Me.Txt_Hky11.Location = New System.Drawing.Point(196, 332)
        Me.Txt_Hky11.Name = "Txt_Hky11"
        Me.Txt_Hky11.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky11.TabIndex = 42
        Me.Txt_Hky24.Location = New System.Drawing.Point(278, 332)
        Me.Txt_Hky24.Name = "Txt_Hky24"
        Me.Txt_Hky24.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky24.TabIndex = 43
        Me.Txt_Hky37.Location = New System.Drawing.Point(360, 332)
        Me.Txt_Hky37.Name = "Txt_Hky37"
        Me.Txt_Hky37.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky37.TabIndex = 44
        Me.Lbl_Hky18.AutoSize = True
        Me.Lbl_Hky18.Location = New System.Drawing.Point(8, 357)
        Me.Lbl_Hky18.Name = "Lbl_Hky18"
        Me.Lbl_Hky18.Text = "溶接低減率"
        Me.Txt_Hky12.Location = New System.Drawing.Point(196, 354)
        Me.Txt_Hky12.Name = "Txt_Hky12"
        Me.Txt_Hky12.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky12.TabIndex = 45
        Me.Txt_Hky25.Location = New System.Drawing.Point(278, 354)
        Me.Txt_Hky25.Name = "Txt_Hky25"
        Me.Txt_Hky25.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky25.TabIndex = 46
        Me.Txt_Hky38.Location = New System.Drawing.Point(360, 354)
        Me.Txt_Hky38.Name = "Txt_Hky38"
        Me.Txt_Hky38.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky38.TabIndex = 47
        Me.Lbl_Hky19.AutoSize = True
        Me.Lbl_Hky19.Location = New System.Drawing.Point(50, 386)
        Me.Lbl_Hky19.Name = "Lbl_Hky19"
        Me.Lbl_Hky19.Text = "鉄筋段数"
        Me.Lbl_Hky20.AutoSize = True
        Me.Lbl_Hky20.Location = New System.Drawing.Point(108, 386)
        Me.Lbl_Hky20.Name = "Lbl_Hky20"
        Me.Lbl_Hky20.Text = "段当本数"
        Me.Lbl_Hky21.AutoSize = True
        Me.Lbl_Hky21.Location = New System.Drawing.Point(166, 386)
        Me.Lbl_Hky21.Name = "Lbl_Hky21"
        Me.Lbl_Hky21.Text = "ｽﾀｯﾄﾞ上限"
        Me.Lbl_Hky22.AutoSize = True
        Me.Lbl_Hky22.Location = New System.Drawing.Point(224, 386)
        Me.Lbl_Hky22.Name = "Lbl_Hky22"
        Me.Lbl_Hky22.Text = "ｽﾀｯﾄﾞ下限"
        Me.Lbl_Hky23.AutoSize = True
        Me.Lbl_Hky23.Location = New System.Drawing.Point(282, 386)
        Me.Lbl_Hky23.Name = "Lbl_Hky23"
        Me.Lbl_Hky23.Text = "ｽﾘｯﾄ数"
        Me.Lbl_Hky24.AutoSize = True
        Me.Lbl_Hky24.Location = New System.Drawing.Point(340, 386)
        Me.Lbl_Hky24.Name = "Lbl_Hky24"
        Me.Lbl_Hky24.Text = "ｽﾘｯﾄ長さ"
        Me.Lbl_Hky25.AutoSize = True
        Me.Lbl_Hky25.Location = New System.Drawing.Point(398, 386)
        Me.Lbl_Hky25.Name = "Lbl_Hky25"
        Me.Lbl_Hky25.Text = "ｽﾘｯﾄ幅"
        Me.Lbl_Hky26.AutoSize = True
        Me.Lbl_Hky26.Location = New System.Drawing.Point(8, 407)
        Me.Lbl_Hky26.Name = "Lbl_Hky26"
        Me.Lbl_Hky26.Text = "上部"
        Me.Txt_Hky39.Location = New System.Drawing.Point(48, 404)
        Me.Txt_Hky39.Name = "Txt_Hky39"
        Me.Txt_Hky39.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky39.TabIndex = 48
        Me.Txt_Hky40.Location = New System.Drawing.Point(106, 404)
        Me.Txt_Hky40.Name = "Txt_Hky40"
        Me.Txt_Hky40.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky40.TabIndex = 49
        Me.Txt_Hky41.Location = New System.Drawing.Point(164, 404)
        Me.Txt_Hky41.Name = "Txt_Hky41"
        Me.Txt_Hky41.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky41.TabIndex = 50
        Me.Txt_Hky42.Location = New System.Drawing.Point(222, 404)
        Me.Txt_Hky42.Name = "Txt_Hky42"
        Me.Txt_Hky42.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky42.TabIndex = 51
        Me.Txt_Hky43.Location = New System.Drawing.Point(280, 404)
        Me.Txt_Hky43.Name = "Txt_Hky43"
        Me.Txt_Hky43.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky43.TabIndex = 52
        Me.Txt_Hky44.Location = New System.Drawing.Point(338, 404)
        Me.Txt_Hky44.Name = "Txt_Hky44"
        Me.Txt_Hky44.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky44.TabIndex = 53
        Me.Txt_Hky45.Location = New System.Drawing.Point(396, 404)
        Me.Txt_Hky45.Name = "Txt_Hky45"
        Me.Txt_Hky45.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky45.TabIndex = 54
        Me.Lbl_Hky27.AutoSize = True
        Me.Lbl_Hky27.Location = New System.Drawing.Point(8, 429)
        Me.Lbl_Hky27.Name = "Lbl_Hky27"
        Me.Lbl_Hky27.Text = "下部"
        Me.Txt_Hky46.Location = New System.Drawing.Point(48, 426)
        Me.Txt_Hky46.Name = "Txt_Hky46"
        Me.Txt_Hky46.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky46.TabIndex = 55
        Me.Txt_Hky47.Location = New System.Drawing.Point(106, 426)
        Me.Txt_Hky47.Name = "Txt_Hky47"
        Me.Txt_Hky47.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky47.TabIndex = 56
        Me.Txt_Hky48.Location = New System.Drawing.Point(164, 426)
        Me.Txt_Hky48.Name = "Txt_Hky48"
        Me.Txt_Hky48.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky48.TabIndex = 57
        Me.Txt_Hky49.Location = New System.Drawing.Point(222, 426)
        Me.Txt_Hky49.Name = "Txt_Hky49"
        Me.Txt_Hky49.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky49.TabIndex = 58
        Me.Txt_Hky50.Location = New System.Drawing.Point(280, 426)
        Me.Txt_Hky50.Name = "Txt_Hky50"
        Me.Txt_Hky50.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky50.TabIndex = 59
        Me.Txt_Hky51.Location = New System.Drawing.Point(338, 426)
        Me.Txt_Hky51.Name = "Txt_Hky51"
        Me.Txt_Hky51.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky51.TabIndex = 60
        Me.Txt_Hky52.Location = New System.Drawing.Point(396, 426)
        Me.Txt_Hky52.Name = "Txt_Hky52"
        Me.Txt_Hky52.Size = New System.Drawing.Size(54, 19)
        Me.Txt_Hky52.TabIndex = 61
        Me.Chk_Hky00.Location = New System.Drawing.Point(8, 454)
        Me.Chk_Hky00.Name = "Chk_Hky00"
        Me.Chk_Hky00.Size = New System.Drawing.Size(200, 18)
        Me.Chk_Hky00.TabIndex = 62
        Me.Chk_Hky00.Text = "鉄筋径を指定する"
        Me.Lbl_Hky28.AutoSize = True
        Me.Lbl_Hky28.Location = New System.Drawing.Point(220, 457)
        Me.Lbl_Hky28.Name = "Lbl_Hky28"
        Me.Lbl_Hky28.Text = "スタッドの引張応力 (N/mm2)"
        Me.Txt_Hky55.Location = New System.Drawing.Point(378, 454)
        Me.Txt_Hky55.Name = "Txt_Hky55"
        Me.Txt_Hky55.Size = New System.Drawing.Size(78, 19)
        Me.Txt_Hky55.TabIndex = 63
        Me.Pic_Hky0.Location = New System.Drawing.Point(470, 6)
        Me.Pic_Hky0.Name = "Pic_Hky0"
        Me.Pic_Hky0.Size = New System.Drawing.Size(250, 285)
        Me.Pic_Hky0.TabIndex = 64
        Me.Pic_Hky1.Location = New System.Drawing.Point(726, 6)
        Me.Pic_Hky1.Name = "Pic_Hky1"
        Me.Pic_Hky1.Size = New System.Drawing.Size(250, 285)
        Me.Pic_Hky1.TabIndex = 65
        Me.Pic_Hky2.Location = New System.Drawing.Point(470, 296)
        Me.Pic_Hky2.Name = "Pic_Hky2"
        Me.Pic_Hky2.Size = New System.Drawing.Size(250, 215)
        Me.Pic_Hky2.TabIndex = 66
        Me.Pic_Hky3.Location = New System.Drawing.Point(726, 296)
        Me.Pic_Hky3.Name = "Pic_Hky3"
        Me.Pic_Hky3.Size = New System.Drawing.Size(250, 215)
        Me.Pic_Hky3.TabIndex = 67
        Me.Lbl_Hky29.AutoSize = True
        Me.Lbl_Hky29.Location = New System.Drawing.Point(8, 10)
        Me.Lbl_Hky29.Name = "Lbl_Hky29"
        Me.Lbl_Hky29.Text = "杭1列目"
        Me.Grd_Hky0.Location = New System.Drawing.Point(8, 28)
        Me.Grd_Hky0.Name = "Grd_Hky0"
        Me.Grd_Hky0.Size = New System.Drawing.Size(303, 386)
        Me.Grd_Hky0.TabIndex = 0
        Me.Lbl_Hky30.AutoSize = True
        Me.Lbl_Hky30.Location = New System.Drawing.Point(328, 10)
        Me.Lbl_Hky30.Name = "Lbl_Hky30"
        Me.Lbl_Hky30.Text = "杭2列目"
        Me.Grd_Hky1.Location = New System.Drawing.Point(328, 28)
        Me.Grd_Hky1.Name = "Grd_Hky1"
        Me.Grd_Hky1.Size = New System.Drawing.Size(303, 386)
        Me.Grd_Hky1.TabIndex = 1
        Me.Lbl_Hky31.AutoSize = True
        Me.Lbl_Hky31.Location = New System.Drawing.Point(648, 10)
        Me.Lbl_Hky31.Name = "Lbl_Hky31"
        Me.Lbl_Hky31.Text = "杭3列目"
        Me.Grd_Hky2.Location = New System.Drawing.Point(648, 28)
        Me.Grd_Hky2.Name = "Grd_Hky2"
        Me.Grd_Hky2.Size = New System.Drawing.Size(303, 386)
        Me.Grd_Hky2.TabIndex = 2
        CType(Me.Grd_Cal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd_Kto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd_Gnk01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd_Gnk00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd_Hky0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd_Hky1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd_Hky2, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Btn_Msk00 As System.Windows.Forms.Button
    Friend WithEvents Chk_Msk00 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Msk01 As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_Msk00 As System.Windows.Forms.Label
    Friend WithEvents Pic_Msk As System.Windows.Forms.PictureBox
    Friend WithEvents Sb_V_Msk As System.Windows.Forms.VScrollBar
    Friend WithEvents Sb_H_Msk As System.Windows.Forms.HScrollBar
    Friend WithEvents Tab_Cal As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Cal0 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Cal1 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Cal2 As System.Windows.Forms.TabPage
    Friend WithEvents Fra_Cal00 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cal00 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cal01 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Cal01 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cal02 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cal03 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Cal02 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cal04 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cal05 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Cal03 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cal06 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cal07 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Cal04 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Cal00 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cal00 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cal01 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cal01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Cal02 As System.Windows.Forms.Label
    Friend WithEvents Grd_Cal As VELNONIA.AEC_GRID
    Friend WithEvents Fra_Cal06 As System.Windows.Forms.GroupBox
    Friend WithEvents Fra_Cal07 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cal08 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cal09 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Cal08 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cal10 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cal11 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Cal09 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cal12 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cal13 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Cal05 As System.Windows.Forms.GroupBox
    Friend WithEvents Chk_Cal00 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Cal02 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Cal01 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Cal03 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Cal02 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Cal04 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Cal03 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_Cal05 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Cal10 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cal14 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cal15 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl_Cal03 As System.Windows.Forms.Label
    Friend WithEvents Txt_Cal06 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Cal11 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Cal16 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Cal17 As System.Windows.Forms.RadioButton
    Friend WithEvents Pic_Cal As System.Windows.Forms.PictureBox
    Friend WithEvents Grd_Kto As VELNONIA.AEC_GRID
    Friend WithEvents Tab_Gnk As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Gnk0 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Gnk1 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Gnk2 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_Gnk00 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Gnk01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Gnk02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Gnk03 As System.Windows.Forms.Label
    Friend WithEvents Fra_Gnk00 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Gnk04 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk00 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk01 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk03 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk05 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk07 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk06 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk11 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk07 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk12 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk13 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk14 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk15 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk08 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk16 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk17 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk18 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk19 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Gnk03 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Gnk09 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk20 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk21 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk22 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk10 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk23 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk24 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk25 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Gnk01 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Gnk11 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk26 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk27 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk28 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk29 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk30 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk31 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk32 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk33 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Gnk02 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Gnk13 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk34 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk35 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk36 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Gnk37 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Gnk04 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Gnk14 As System.Windows.Forms.Label
    Friend WithEvents Chk_Gnk03 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Gnk04 As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_Gnk15 As System.Windows.Forms.Label
    Friend WithEvents Chk_Gnk00 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Gnk01 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Gnk02 As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_Gnk16 As System.Windows.Forms.Label
    Friend WithEvents Chk_Gnk05 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Gnk06 As System.Windows.Forms.CheckBox
    Friend WithEvents Fra_Gnk11 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Gnk08 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Gnk09 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Gnk12 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Gnk17 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk50 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk18 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk51 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk19 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk52 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk20 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk53 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Gnk13 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Gnk21 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk54 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk22 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk55 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk23 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk56 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk24 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk57 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk25 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk58 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk26 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk59 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Gnk23 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Gnk00 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Gnk01 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Gnk24 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Gnk02 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Gnk03 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Gnk25 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Gnk04 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Gnk05 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Gnk26 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_Gnk06 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_Gnk07 As System.Windows.Forms.RadioButton
    Friend WithEvents Fra_Gnk14 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Gnk27 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk60 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk28 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk61 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk29 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk62 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk30 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk63 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk31 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk64 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk32 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk65 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk33 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk66 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Gnk40 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Gnk34 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk70 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk35 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk71 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk36 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gnk73 As System.Windows.Forms.TextBox
    Friend WithEvents Fra_Gnk41 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Gnk72 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Gnk37 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Gnk38 As System.Windows.Forms.Label
    Friend WithEvents Grd_Gnk01 As VELNONIA.AEC_GRID
    Friend WithEvents Lbl_Gnk39 As System.Windows.Forms.Label
    Friend WithEvents Grd_Gnk00 As VELNONIA.AEC_GRID
    Friend WithEvents Tab_Hky As System.Windows.Forms.TabControl
    Friend WithEvents Tab_Hky0 As System.Windows.Forms.TabPage
    Friend WithEvents Tab_Hky1 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl_Hky00 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky01 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky02 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky03 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Hky00 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Hky02 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Hky04 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Hky04 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Hky01 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Hky03 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Hky05 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Hky05 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky00 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky13 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky26 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky06 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky01 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky14 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky27 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky07 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky15 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky28 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky08 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky16 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky29 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky09 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky17 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky30 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky10 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky05 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky18 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky31 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky11 As System.Windows.Forms.Label
    Friend WithEvents Cmb_Hky06 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Hky07 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_Hky08 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_Hky12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky06 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky19 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky32 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky13 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky20 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky33 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky14 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky08 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky21 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky34 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky15 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky09 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky22 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky35 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky16 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky10 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky23 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky36 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky17 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky11 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky24 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky37 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky18 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky12 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky25 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky38 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky19 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky20 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky21 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky22 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky23 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky24 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky25 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Hky26 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky39 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky40 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky41 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky42 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky43 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky44 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky45 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Hky27 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky46 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky47 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky48 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky49 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky50 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky51 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_Hky52 As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Hky00 As System.Windows.Forms.CheckBox
    Friend WithEvents Lbl_Hky28 As System.Windows.Forms.Label
    Friend WithEvents Txt_Hky55 As System.Windows.Forms.TextBox
    Friend WithEvents Pic_Hky0 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Hky1 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Hky2 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Hky3 As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl_Hky29 As System.Windows.Forms.Label
    Friend WithEvents Grd_Hky0 As VELNONIA.AEC_GRID
    Friend WithEvents Lbl_Hky30 As System.Windows.Forms.Label
    Friend WithEvents Grd_Hky1 As VELNONIA.AEC_GRID
    Friend WithEvents Lbl_Hky31 As System.Windows.Forms.Label
    Friend WithEvents Grd_Hky2 As VELNONIA.AEC_GRID
End Class
