Partial Class frmMain

    '杭寸法・打設条件・土質条件・外力 (タブ 4～7)
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializePage4_7()
        Me.Tab_P04 = New System.Windows.Forms.TabControl
        Me.TabP04_0 = New System.Windows.Forms.TabPage
        Me.TabP04_1 = New System.Windows.Forms.TabPage
        Me.Lbl04_00 = New System.Windows.Forms.Label
        Me.Txt04_00 = New System.Windows.Forms.TextBox
        Me.Gb04_0 = New System.Windows.Forms.GroupBox
        Me.Opt04_00 = New System.Windows.Forms.RadioButton
        Me.Opt04_01 = New System.Windows.Forms.RadioButton
        Me.Chk04_00 = New System.Windows.Forms.CheckBox
        Me.Bt04_KuiNum = New System.Windows.Forms.Button
        Me.Lbl04_01 = New System.Windows.Forms.Label
        Me.Bt04_Jtn0 = New System.Windows.Forms.Button
        Me.Lbl04_02 = New System.Windows.Forms.Label
        Me.Bt04_Jtn1 = New System.Windows.Forms.Button
        Me.Lbl04_03 = New System.Windows.Forms.Label
        Me.Bt04_Jtn2 = New System.Windows.Forms.Button
        Me.Lbl04_04 = New System.Windows.Forms.Label
        Me.Txt04_01 = New System.Windows.Forms.TextBox
        Me.Txt04_16 = New System.Windows.Forms.TextBox
        Me.Txt04_31 = New System.Windows.Forms.TextBox
        Me.Lbl04_05 = New System.Windows.Forms.Label
        Me.Txt04_02 = New System.Windows.Forms.TextBox
        Me.Txt04_17 = New System.Windows.Forms.TextBox
        Me.Txt04_32 = New System.Windows.Forms.TextBox
        Me.Lbl04_06 = New System.Windows.Forms.Label
        Me.Txt04_03 = New System.Windows.Forms.TextBox
        Me.Txt04_18 = New System.Windows.Forms.TextBox
        Me.Txt04_33 = New System.Windows.Forms.TextBox
        Me.Lbl04_07 = New System.Windows.Forms.Label
        Me.Txt04_04 = New System.Windows.Forms.TextBox
        Me.Txt04_19 = New System.Windows.Forms.TextBox
        Me.Txt04_34 = New System.Windows.Forms.TextBox
        Me.Lbl04_08 = New System.Windows.Forms.Label
        Me.Cmb04_00 = New System.Windows.Forms.ComboBox
        Me.Cmb04_12 = New System.Windows.Forms.ComboBox
        Me.Cmb04_24 = New System.Windows.Forms.ComboBox
        Me.Lbl04_09 = New System.Windows.Forms.Label
        Me.Txt04_05 = New System.Windows.Forms.TextBox
        Me.Cmb04_01 = New System.Windows.Forms.ComboBox
        Me.Txt04_20 = New System.Windows.Forms.TextBox
        Me.Cmb04_13 = New System.Windows.Forms.ComboBox
        Me.Txt04_35 = New System.Windows.Forms.TextBox
        Me.Cmb04_25 = New System.Windows.Forms.ComboBox
        Me.Lbl04_10 = New System.Windows.Forms.Label
        Me.Txt04_06 = New System.Windows.Forms.TextBox
        Me.Cmb04_02 = New System.Windows.Forms.ComboBox
        Me.Txt04_21 = New System.Windows.Forms.TextBox
        Me.Cmb04_14 = New System.Windows.Forms.ComboBox
        Me.Txt04_36 = New System.Windows.Forms.TextBox
        Me.Cmb04_26 = New System.Windows.Forms.ComboBox
        Me.Lbl04_11 = New System.Windows.Forms.Label
        Me.Txt04_07 = New System.Windows.Forms.TextBox
        Me.Cmb04_03 = New System.Windows.Forms.ComboBox
        Me.Txt04_22 = New System.Windows.Forms.TextBox
        Me.Cmb04_15 = New System.Windows.Forms.ComboBox
        Me.Txt04_37 = New System.Windows.Forms.TextBox
        Me.Cmb04_27 = New System.Windows.Forms.ComboBox
        Me.Lbl04_12 = New System.Windows.Forms.Label
        Me.Cmb04_04 = New System.Windows.Forms.ComboBox
        Me.Cmb04_16 = New System.Windows.Forms.ComboBox
        Me.Cmb04_28 = New System.Windows.Forms.ComboBox
        Me.Lbl04_13 = New System.Windows.Forms.Label
        Me.Txt04_12 = New System.Windows.Forms.TextBox
        Me.Txt04_27 = New System.Windows.Forms.TextBox
        Me.Txt04_42 = New System.Windows.Forms.TextBox
        Me.Lbl04_14 = New System.Windows.Forms.Label
        Me.Txt04_13 = New System.Windows.Forms.TextBox
        Me.Txt04_28 = New System.Windows.Forms.TextBox
        Me.Txt04_43 = New System.Windows.Forms.TextBox
        Me.Lbl04_15 = New System.Windows.Forms.Label
        Me.Txt04_14 = New System.Windows.Forms.TextBox
        Me.Txt04_29 = New System.Windows.Forms.TextBox
        Me.Txt04_44 = New System.Windows.Forms.TextBox
        Me.Lbl04_16 = New System.Windows.Forms.Label
        Me.Txt04_15 = New System.Windows.Forms.TextBox
        Me.Txt04_30 = New System.Windows.Forms.TextBox
        Me.Txt04_45 = New System.Windows.Forms.TextBox
        Me.Lbl04_Hko = New System.Windows.Forms.Label
        Me.Cmb04_11 = New System.Windows.Forms.ComboBox
        Me.Cmb04_23 = New System.Windows.Forms.ComboBox
        Me.Cmb04_35 = New System.Windows.Forms.ComboBox
        Me.Lbl04_17 = New System.Windows.Forms.Label
        Me.Txt04_08 = New System.Windows.Forms.TextBox
        Me.Cmb04_05 = New System.Windows.Forms.ComboBox
        Me.Txt04_23 = New System.Windows.Forms.TextBox
        Me.Cmb04_17 = New System.Windows.Forms.ComboBox
        Me.Txt04_38 = New System.Windows.Forms.TextBox
        Me.Cmb04_29 = New System.Windows.Forms.ComboBox
        Me.Lbl04_18 = New System.Windows.Forms.Label
        Me.Txt04_09 = New System.Windows.Forms.TextBox
        Me.Cmb04_06 = New System.Windows.Forms.ComboBox
        Me.Txt04_24 = New System.Windows.Forms.TextBox
        Me.Cmb04_18 = New System.Windows.Forms.ComboBox
        Me.Txt04_39 = New System.Windows.Forms.TextBox
        Me.Cmb04_30 = New System.Windows.Forms.ComboBox
        Me.Lbl04_19 = New System.Windows.Forms.Label
        Me.Txt04_10 = New System.Windows.Forms.TextBox
        Me.Cmb04_07 = New System.Windows.Forms.ComboBox
        Me.Txt04_25 = New System.Windows.Forms.TextBox
        Me.Cmb04_19 = New System.Windows.Forms.ComboBox
        Me.Txt04_40 = New System.Windows.Forms.TextBox
        Me.Cmb04_31 = New System.Windows.Forms.ComboBox
        Me.Lbl04_20 = New System.Windows.Forms.Label
        Me.Txt04_11 = New System.Windows.Forms.TextBox
        Me.Cmb04_08 = New System.Windows.Forms.ComboBox
        Me.Txt04_26 = New System.Windows.Forms.TextBox
        Me.Cmb04_20 = New System.Windows.Forms.ComboBox
        Me.Txt04_41 = New System.Windows.Forms.TextBox
        Me.Cmb04_32 = New System.Windows.Forms.ComboBox
        Me.Lbl04_21 = New System.Windows.Forms.Label
        Me.Cmb04_09 = New System.Windows.Forms.ComboBox
        Me.Cmb04_21 = New System.Windows.Forms.ComboBox
        Me.Cmb04_33 = New System.Windows.Forms.ComboBox
        Me.Lbl04_22 = New System.Windows.Forms.Label
        Me.Cmb04_10 = New System.Windows.Forms.ComboBox
        Me.Cmb04_22 = New System.Windows.Forms.ComboBox
        Me.Cmb04_34 = New System.Windows.Forms.ComboBox
        Me.Lbl04_23 = New System.Windows.Forms.Label
        Me.Txt04_85 = New System.Windows.Forms.TextBox
        Me.Txt04_86 = New System.Windows.Forms.TextBox
        Me.Txt04_87 = New System.Windows.Forms.TextBox
        Me.Lbl04_24 = New System.Windows.Forms.Label
        Me.Cmb04_36 = New System.Windows.Forms.ComboBox
        Me.Cmb04_37 = New System.Windows.Forms.ComboBox
        Me.Cmb04_38 = New System.Windows.Forms.ComboBox
        Me.Pic04_0 = New System.Windows.Forms.PictureBox
        Me.Pic04_1 = New System.Windows.Forms.PictureBox
        Me.Lbl04_25 = New System.Windows.Forms.Label
        Me.Grid04_0 = New VELNONIA.AEC_GRID
        Me.Lbl04_26 = New System.Windows.Forms.Label
        Me.Grid04_1 = New VELNONIA.AEC_GRID
        Me.Lbl04_27 = New System.Windows.Forms.Label
        Me.Grid04_2 = New VELNONIA.AEC_GRID
        Me.Lbl04_28 = New System.Windows.Forms.Label
        Me.Txt04_80 = New System.Windows.Forms.TextBox
        Me.Lbl04_29 = New System.Windows.Forms.Label
        Me.Txt04_81 = New System.Windows.Forms.TextBox
        Me.Lbl04_30 = New System.Windows.Forms.Label
        Me.Txt04_82 = New System.Windows.Forms.TextBox
        Me.Gb05_0 = New System.Windows.Forms.GroupBox
        Me.Opt05_00 = New System.Windows.Forms.RadioButton
        Me.Opt05_01 = New System.Windows.Forms.RadioButton
        Me.Opt05_02 = New System.Windows.Forms.RadioButton
        Me.Gb05_1 = New System.Windows.Forms.GroupBox
        Me.Opt05_04 = New System.Windows.Forms.RadioButton
        Me.Opt05_05 = New System.Windows.Forms.RadioButton
        Me.Opt05_06 = New System.Windows.Forms.RadioButton
        Me.Gb05_2 = New System.Windows.Forms.GroupBox
        Me.Opt05_07 = New System.Windows.Forms.RadioButton
        Me.Opt05_08 = New System.Windows.Forms.RadioButton
        Me.Gb05_3 = New System.Windows.Forms.GroupBox
        Me.Opt05_30 = New System.Windows.Forms.RadioButton
        Me.Opt05_31 = New System.Windows.Forms.RadioButton
        Me.Gb05_4 = New System.Windows.Forms.GroupBox
        Me.Opt05_20 = New System.Windows.Forms.RadioButton
        Me.Opt05_21 = New System.Windows.Forms.RadioButton
        Me.Opt05_22 = New System.Windows.Forms.RadioButton
        Me.Lbl05_00 = New System.Windows.Forms.Label
        Me.Grid05_0 = New VELNONIA.AEC_GRID
        Me.Lbl05_01 = New System.Windows.Forms.Label
        Me.Grid05_1 = New VELNONIA.AEC_GRID
        Me.Lbl05_02 = New System.Windows.Forms.Label
        Me.Grid05_2 = New VELNONIA.AEC_GRID
        Me.Gb06_0 = New System.Windows.Forms.GroupBox
        Me.Opt06_00 = New System.Windows.Forms.RadioButton
        Me.Opt06_01 = New System.Windows.Forms.RadioButton
        Me.Opt06_02 = New System.Windows.Forms.RadioButton
        Me.Lbl06_00 = New System.Windows.Forms.Label
        Me.Txt06_01 = New System.Windows.Forms.TextBox
        Me.Lbl06_01 = New System.Windows.Forms.Label
        Me.Lbl06_02 = New System.Windows.Forms.Label
        Me.Lbl06_03 = New System.Windows.Forms.Label
        Me.Lbl06_04 = New System.Windows.Forms.Label
        Me.Txt06_02 = New System.Windows.Forms.TextBox
        Me.Txt06_03 = New System.Windows.Forms.TextBox
        Me.Txt06_07 = New System.Windows.Forms.TextBox
        Me.Txt06_08 = New System.Windows.Forms.TextBox
        Me.Gb06_1 = New System.Windows.Forms.GroupBox
        Me.Lbl06_05 = New System.Windows.Forms.Label
        Me.Txt06_04 = New System.Windows.Forms.TextBox
        Me.Lbl06_06 = New System.Windows.Forms.Label
        Me.Txt06_05 = New System.Windows.Forms.TextBox
        Me.Gb06_4 = New System.Windows.Forms.GroupBox
        Me.Opt06_03 = New System.Windows.Forms.RadioButton
        Me.Opt06_04 = New System.Windows.Forms.RadioButton
        Me.Lbl06_07 = New System.Windows.Forms.Label
        Me.Txt06_00 = New System.Windows.Forms.TextBox
        Me.Gb06_5 = New System.Windows.Forms.GroupBox
        Me.Tab_P06 = New System.Windows.Forms.TabControl
        Me.TabP06_0 = New System.Windows.Forms.TabPage
        Me.Lbl06_08 = New System.Windows.Forms.Label
        Me.Txt06_06_0 = New System.Windows.Forms.TextBox
        Me.Grid06_0 = New VELNONIA.AEC_GRID
        Me.TabP06_1 = New System.Windows.Forms.TabPage
        Me.Lbl06_09 = New System.Windows.Forms.Label
        Me.Txt06_06_1 = New System.Windows.Forms.TextBox
        Me.Grid06_1 = New VELNONIA.AEC_GRID
        Me.TabP06_2 = New System.Windows.Forms.TabPage
        Me.Lbl06_10 = New System.Windows.Forms.Label
        Me.Txt06_06_2 = New System.Windows.Forms.TextBox
        Me.Grid06_2 = New VELNONIA.AEC_GRID
        Me.Tab_P07 = New System.Windows.Forms.TabControl
        Me.TabP07_0 = New System.Windows.Forms.TabPage
        Me.Chk07_0 = New System.Windows.Forms.CheckBox
        Me.Chk07_1 = New System.Windows.Forms.CheckBox
        Me.Grid07_0 = New VELNONIA.AEC_GRID
        Me.TabP07_1 = New System.Windows.Forms.TabPage
        Me.Chk07_2 = New System.Windows.Forms.CheckBox
        Me.Chk07_3 = New System.Windows.Forms.CheckBox
        Me.Grid07_1 = New VELNONIA.AEC_GRID
        Me.Pic07 = New System.Windows.Forms.PictureBox
        CType(Me.Grid04_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid04_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid04_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid05_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid05_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid05_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid06_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid06_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid06_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid07_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid07_1, System.ComponentModel.ISupportInitialize).BeginInit()
        'TabPage04
        Me.Tab_P04.Controls.Add(Me.TabP04_0)
        Me.Tab_P04.Controls.Add(Me.TabP04_1)
        Me.Tab_P04.Location = New System.Drawing.Point(4, 4)
        Me.Tab_P04.Name = "Tab_P04"
        Me.Tab_P04.Size = New System.Drawing.Size(982, 536)
        Me.Tab_P04.TabIndex = 0
        Me.TabP04_0.Controls.Add(Me.Lbl04_00)
        Me.TabP04_0.Controls.Add(Me.Txt04_00)
        Me.TabP04_0.Controls.Add(Me.Gb04_0)
        Me.TabP04_0.Controls.Add(Me.Chk04_00)
        Me.TabP04_0.Controls.Add(Me.Bt04_KuiNum)
        Me.TabP04_0.Controls.Add(Me.Lbl04_01)
        Me.TabP04_0.Controls.Add(Me.Bt04_Jtn0)
        Me.TabP04_0.Controls.Add(Me.Lbl04_02)
        Me.TabP04_0.Controls.Add(Me.Bt04_Jtn1)
        Me.TabP04_0.Controls.Add(Me.Lbl04_03)
        Me.TabP04_0.Controls.Add(Me.Bt04_Jtn2)
        Me.TabP04_0.Controls.Add(Me.Lbl04_04)
        Me.TabP04_0.Controls.Add(Me.Txt04_01)
        Me.TabP04_0.Controls.Add(Me.Txt04_16)
        Me.TabP04_0.Controls.Add(Me.Txt04_31)
        Me.TabP04_0.Controls.Add(Me.Lbl04_05)
        Me.TabP04_0.Controls.Add(Me.Txt04_02)
        Me.TabP04_0.Controls.Add(Me.Txt04_17)
        Me.TabP04_0.Controls.Add(Me.Txt04_32)
        Me.TabP04_0.Controls.Add(Me.Lbl04_06)
        Me.TabP04_0.Controls.Add(Me.Txt04_03)
        Me.TabP04_0.Controls.Add(Me.Txt04_18)
        Me.TabP04_0.Controls.Add(Me.Txt04_33)
        Me.TabP04_0.Controls.Add(Me.Lbl04_07)
        Me.TabP04_0.Controls.Add(Me.Txt04_04)
        Me.TabP04_0.Controls.Add(Me.Txt04_19)
        Me.TabP04_0.Controls.Add(Me.Txt04_34)
        Me.TabP04_0.Controls.Add(Me.Lbl04_08)
        Me.TabP04_0.Controls.Add(Me.Cmb04_00)
        Me.TabP04_0.Controls.Add(Me.Cmb04_12)
        Me.TabP04_0.Controls.Add(Me.Cmb04_24)
        Me.TabP04_0.Controls.Add(Me.Lbl04_09)
        Me.TabP04_0.Controls.Add(Me.Txt04_05)
        Me.TabP04_0.Controls.Add(Me.Cmb04_01)
        Me.TabP04_0.Controls.Add(Me.Txt04_20)
        Me.TabP04_0.Controls.Add(Me.Cmb04_13)
        Me.TabP04_0.Controls.Add(Me.Txt04_35)
        Me.TabP04_0.Controls.Add(Me.Cmb04_25)
        Me.TabP04_0.Controls.Add(Me.Lbl04_10)
        Me.TabP04_0.Controls.Add(Me.Txt04_06)
        Me.TabP04_0.Controls.Add(Me.Cmb04_02)
        Me.TabP04_0.Controls.Add(Me.Txt04_21)
        Me.TabP04_0.Controls.Add(Me.Cmb04_14)
        Me.TabP04_0.Controls.Add(Me.Txt04_36)
        Me.TabP04_0.Controls.Add(Me.Cmb04_26)
        Me.TabP04_0.Controls.Add(Me.Lbl04_11)
        Me.TabP04_0.Controls.Add(Me.Txt04_07)
        Me.TabP04_0.Controls.Add(Me.Cmb04_03)
        Me.TabP04_0.Controls.Add(Me.Txt04_22)
        Me.TabP04_0.Controls.Add(Me.Cmb04_15)
        Me.TabP04_0.Controls.Add(Me.Txt04_37)
        Me.TabP04_0.Controls.Add(Me.Cmb04_27)
        Me.TabP04_0.Controls.Add(Me.Lbl04_12)
        Me.TabP04_0.Controls.Add(Me.Cmb04_04)
        Me.TabP04_0.Controls.Add(Me.Cmb04_16)
        Me.TabP04_0.Controls.Add(Me.Cmb04_28)
        Me.TabP04_0.Controls.Add(Me.Lbl04_13)
        Me.TabP04_0.Controls.Add(Me.Txt04_12)
        Me.TabP04_0.Controls.Add(Me.Txt04_27)
        Me.TabP04_0.Controls.Add(Me.Txt04_42)
        Me.TabP04_0.Controls.Add(Me.Lbl04_14)
        Me.TabP04_0.Controls.Add(Me.Txt04_13)
        Me.TabP04_0.Controls.Add(Me.Txt04_28)
        Me.TabP04_0.Controls.Add(Me.Txt04_43)
        Me.TabP04_0.Controls.Add(Me.Lbl04_15)
        Me.TabP04_0.Controls.Add(Me.Txt04_14)
        Me.TabP04_0.Controls.Add(Me.Txt04_29)
        Me.TabP04_0.Controls.Add(Me.Txt04_44)
        Me.TabP04_0.Controls.Add(Me.Lbl04_16)
        Me.TabP04_0.Controls.Add(Me.Txt04_15)
        Me.TabP04_0.Controls.Add(Me.Txt04_30)
        Me.TabP04_0.Controls.Add(Me.Txt04_45)
        Me.TabP04_0.Controls.Add(Me.Lbl04_Hko)
        Me.TabP04_0.Controls.Add(Me.Cmb04_11)
        Me.TabP04_0.Controls.Add(Me.Cmb04_23)
        Me.TabP04_0.Controls.Add(Me.Cmb04_35)
        Me.TabP04_0.Controls.Add(Me.Lbl04_17)
        Me.TabP04_0.Controls.Add(Me.Txt04_08)
        Me.TabP04_0.Controls.Add(Me.Cmb04_05)
        Me.TabP04_0.Controls.Add(Me.Txt04_23)
        Me.TabP04_0.Controls.Add(Me.Cmb04_17)
        Me.TabP04_0.Controls.Add(Me.Txt04_38)
        Me.TabP04_0.Controls.Add(Me.Cmb04_29)
        Me.TabP04_0.Controls.Add(Me.Lbl04_18)
        Me.TabP04_0.Controls.Add(Me.Txt04_09)
        Me.TabP04_0.Controls.Add(Me.Cmb04_06)
        Me.TabP04_0.Controls.Add(Me.Txt04_24)
        Me.TabP04_0.Controls.Add(Me.Cmb04_18)
        Me.TabP04_0.Controls.Add(Me.Txt04_39)
        Me.TabP04_0.Controls.Add(Me.Cmb04_30)
        Me.TabP04_0.Controls.Add(Me.Lbl04_19)
        Me.TabP04_0.Controls.Add(Me.Txt04_10)
        Me.TabP04_0.Controls.Add(Me.Cmb04_07)
        Me.TabP04_0.Controls.Add(Me.Txt04_25)
        Me.TabP04_0.Controls.Add(Me.Cmb04_19)
        Me.TabP04_0.Controls.Add(Me.Txt04_40)
        Me.TabP04_0.Controls.Add(Me.Cmb04_31)
        Me.TabP04_0.Controls.Add(Me.Lbl04_20)
        Me.TabP04_0.Controls.Add(Me.Txt04_11)
        Me.TabP04_0.Controls.Add(Me.Cmb04_08)
        Me.TabP04_0.Controls.Add(Me.Txt04_26)
        Me.TabP04_0.Controls.Add(Me.Cmb04_20)
        Me.TabP04_0.Controls.Add(Me.Txt04_41)
        Me.TabP04_0.Controls.Add(Me.Cmb04_32)
        Me.TabP04_0.Controls.Add(Me.Lbl04_21)
        Me.TabP04_0.Controls.Add(Me.Cmb04_09)
        Me.TabP04_0.Controls.Add(Me.Cmb04_21)
        Me.TabP04_0.Controls.Add(Me.Cmb04_33)
        Me.TabP04_0.Controls.Add(Me.Lbl04_22)
        Me.TabP04_0.Controls.Add(Me.Cmb04_10)
        Me.TabP04_0.Controls.Add(Me.Cmb04_22)
        Me.TabP04_0.Controls.Add(Me.Cmb04_34)
        Me.TabP04_0.Controls.Add(Me.Lbl04_23)
        Me.TabP04_0.Controls.Add(Me.Txt04_85)
        Me.TabP04_0.Controls.Add(Me.Txt04_86)
        Me.TabP04_0.Controls.Add(Me.Txt04_87)
        Me.TabP04_0.Controls.Add(Me.Lbl04_24)
        Me.TabP04_0.Controls.Add(Me.Cmb04_36)
        Me.TabP04_0.Controls.Add(Me.Cmb04_37)
        Me.TabP04_0.Controls.Add(Me.Cmb04_38)
        Me.TabP04_0.Controls.Add(Me.Pic04_0)
        Me.TabP04_0.Controls.Add(Me.Pic04_1)
        Me.TabP04_0.Name = "TabP04_0"
        Me.TabP04_0.TabIndex = 0
        Me.TabP04_0.Text = "杭寸法"
        Me.TabP04_0.UseVisualStyleBackColor = True
        Me.TabP04_1.Controls.Add(Me.Lbl04_25)
        Me.TabP04_1.Controls.Add(Me.Grid04_0)
        Me.TabP04_1.Controls.Add(Me.Lbl04_26)
        Me.TabP04_1.Controls.Add(Me.Grid04_1)
        Me.TabP04_1.Controls.Add(Me.Lbl04_27)
        Me.TabP04_1.Controls.Add(Me.Grid04_2)
        Me.TabP04_1.Controls.Add(Me.Lbl04_28)
        Me.TabP04_1.Controls.Add(Me.Txt04_80)
        Me.TabP04_1.Controls.Add(Me.Lbl04_29)
        Me.TabP04_1.Controls.Add(Me.Txt04_81)
        Me.TabP04_1.Controls.Add(Me.Lbl04_30)
        Me.TabP04_1.Controls.Add(Me.Txt04_82)
        Me.TabP04_1.Name = "TabP04_1"
        Me.TabP04_1.TabIndex = 1
        Me.TabP04_1.Text = "腐食"
        Me.TabP04_1.UseVisualStyleBackColor = True
        Me.Lbl04_00.AutoSize = True
        Me.Lbl04_00.Location = New System.Drawing.Point(6, 15)
        Me.Lbl04_00.Name = "Lbl04_00"
        Me.Lbl04_00.Text = "杭縦断方向間隔 (m)"
        Me.Txt04_00.Location = New System.Drawing.Point(120, 12)
        Me.Txt04_00.Name = "Txt04_00"
        Me.Txt04_00.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_00.TabIndex = 0
        Me.Gb04_0.Controls.Add(Me.Opt04_00)
        Me.Gb04_0.Controls.Add(Me.Opt04_01)
        Me.Gb04_0.Location = New System.Drawing.Point(190, 0)
        Me.Gb04_0.Name = "Gb04_0"
        Me.Gb04_0.Size = New System.Drawing.Size(160, 40)
        Me.Gb04_0.TabIndex = 1
        Me.Gb04_0.Text = "杭頭部の水平カット"
        Me.Opt04_00.Location = New System.Drawing.Point(10, 16)
        Me.Opt04_00.Name = "Opt04_00"
        Me.Opt04_00.Size = New System.Drawing.Size(70, 18)
        Me.Opt04_00.TabIndex = 0
        Me.Opt04_00.Text = "しない"
        Me.Opt04_01.Location = New System.Drawing.Point(90, 16)
        Me.Opt04_01.Name = "Opt04_01"
        Me.Opt04_01.Size = New System.Drawing.Size(60, 18)
        Me.Opt04_01.TabIndex = 1
        Me.Opt04_01.Text = "する"
        Me.Chk04_00.AutoSize = True
        Me.Chk04_00.Location = New System.Drawing.Point(360, 12)
        Me.Chk04_00.Name = "Chk04_00"
        Me.Chk04_00.TabIndex = 2
        Me.Chk04_00.Text = "カタログ値を使用する"
        Me.Bt04_KuiNum.Location = New System.Drawing.Point(496, 8)
        Me.Bt04_KuiNum.Name = "Bt04_KuiNum"
        Me.Bt04_KuiNum.Size = New System.Drawing.Size(104, 23)
        Me.Bt04_KuiNum.TabIndex = 3
        Me.Bt04_KuiNum.Text = "杭本数の設定..."
        Me.Bt04_KuiNum.UseVisualStyleBackColor = True
        Me.Lbl04_01.AutoSize = True
        Me.Lbl04_01.Location = New System.Drawing.Point(176, 49)
        Me.Lbl04_01.Name = "Lbl04_01"
        Me.Lbl04_01.Text = "杭1列目"
        Me.Bt04_Jtn0.Location = New System.Drawing.Point(240, 44)
        Me.Bt04_Jtn0.Name = "Bt04_Jtn0"
        Me.Bt04_Jtn0.Size = New System.Drawing.Size(72, 22)
        Me.Bt04_Jtn0.TabIndex = 4
        Me.Bt04_Jtn0.Text = "充填材..."
        Me.Bt04_Jtn0.UseVisualStyleBackColor = True
        Me.Lbl04_02.AutoSize = True
        Me.Lbl04_02.Location = New System.Drawing.Point(316, 49)
        Me.Lbl04_02.Name = "Lbl04_02"
        Me.Lbl04_02.Text = "杭2列目"
        Me.Bt04_Jtn1.Location = New System.Drawing.Point(380, 44)
        Me.Bt04_Jtn1.Name = "Bt04_Jtn1"
        Me.Bt04_Jtn1.Size = New System.Drawing.Size(72, 22)
        Me.Bt04_Jtn1.TabIndex = 5
        Me.Bt04_Jtn1.Text = "充填材..."
        Me.Bt04_Jtn1.UseVisualStyleBackColor = True
        Me.Lbl04_03.AutoSize = True
        Me.Lbl04_03.Location = New System.Drawing.Point(456, 49)
        Me.Lbl04_03.Name = "Lbl04_03"
        Me.Lbl04_03.Text = "杭3列目"
        Me.Bt04_Jtn2.Location = New System.Drawing.Point(520, 44)
        Me.Bt04_Jtn2.Name = "Bt04_Jtn2"
        Me.Bt04_Jtn2.Size = New System.Drawing.Size(72, 22)
        Me.Bt04_Jtn2.TabIndex = 6
        Me.Bt04_Jtn2.Text = "充填材..."
        Me.Bt04_Jtn2.UseVisualStyleBackColor = True
        Me.Lbl04_04.AutoSize = True
        Me.Lbl04_04.Location = New System.Drawing.Point(6, 71)
        Me.Lbl04_04.Name = "Lbl04_04"
        Me.Lbl04_04.Text = "杭間隔 (m)"
        Me.Txt04_01.Location = New System.Drawing.Point(176, 68)
        Me.Txt04_01.Name = "Txt04_01"
        Me.Txt04_01.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_01.TabIndex = 7
        Me.Txt04_16.Location = New System.Drawing.Point(316, 68)
        Me.Txt04_16.Name = "Txt04_16"
        Me.Txt04_16.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_16.TabIndex = 8
        Me.Txt04_31.Location = New System.Drawing.Point(456, 68)
        Me.Txt04_31.Name = "Txt04_31"
        Me.Txt04_31.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_31.TabIndex = 9
        Me.Lbl04_05.AutoSize = True
        Me.Lbl04_05.Location = New System.Drawing.Point(6, 91)
        Me.Lbl04_05.Name = "Lbl04_05"
        Me.Lbl04_05.Text = "杭長（埋込長含む） (m)"
        Me.Txt04_02.Location = New System.Drawing.Point(176, 88)
        Me.Txt04_02.Name = "Txt04_02"
        Me.Txt04_02.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_02.TabIndex = 10
        Me.Txt04_17.Location = New System.Drawing.Point(316, 88)
        Me.Txt04_17.Name = "Txt04_17"
        Me.Txt04_17.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_17.TabIndex = 11
        Me.Txt04_32.Location = New System.Drawing.Point(456, 88)
        Me.Txt04_32.Name = "Txt04_32"
        Me.Txt04_32.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_32.TabIndex = 12
        Me.Lbl04_06.AutoSize = True
        Me.Lbl04_06.Location = New System.Drawing.Point(6, 111)
        Me.Lbl04_06.Name = "Lbl04_06"
        Me.Lbl04_06.Text = "埋込長 (m)"
        Me.Txt04_03.Location = New System.Drawing.Point(176, 108)
        Me.Txt04_03.Name = "Txt04_03"
        Me.Txt04_03.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_03.TabIndex = 13
        Me.Txt04_18.Location = New System.Drawing.Point(316, 108)
        Me.Txt04_18.Name = "Txt04_18"
        Me.Txt04_18.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_18.TabIndex = 14
        Me.Txt04_33.Location = New System.Drawing.Point(456, 108)
        Me.Txt04_33.Name = "Txt04_33"
        Me.Txt04_33.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_33.TabIndex = 15
        Me.Lbl04_07.AutoSize = True
        Me.Lbl04_07.Location = New System.Drawing.Point(6, 131)
        Me.Lbl04_07.Name = "Lbl04_07"
        Me.Lbl04_07.Text = "傾斜角 (度)"
        Me.Txt04_04.Location = New System.Drawing.Point(176, 128)
        Me.Txt04_04.Name = "Txt04_04"
        Me.Txt04_04.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_04.TabIndex = 16
        Me.Txt04_19.Location = New System.Drawing.Point(316, 128)
        Me.Txt04_19.Name = "Txt04_19"
        Me.Txt04_19.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_19.TabIndex = 17
        Me.Txt04_34.Location = New System.Drawing.Point(456, 128)
        Me.Txt04_34.Name = "Txt04_34"
        Me.Txt04_34.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_34.TabIndex = 18
        Me.Lbl04_08.AutoSize = True
        Me.Lbl04_08.Location = New System.Drawing.Point(6, 151)
        Me.Lbl04_08.Name = "Lbl04_08"
        Me.Lbl04_08.Text = "杭の種類"
        Me.Cmb04_00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_00.Location = New System.Drawing.Point(176, 148)
        Me.Cmb04_00.Name = "Cmb04_00"
        Me.Cmb04_00.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_00.TabIndex = 19
        Me.Cmb04_12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_12.Location = New System.Drawing.Point(316, 148)
        Me.Cmb04_12.Name = "Cmb04_12"
        Me.Cmb04_12.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_12.TabIndex = 20
        Me.Cmb04_24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_24.Location = New System.Drawing.Point(456, 148)
        Me.Cmb04_24.Name = "Cmb04_24"
        Me.Cmb04_24.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_24.TabIndex = 21
        Me.Lbl04_09.AutoSize = True
        Me.Lbl04_09.Location = New System.Drawing.Point(6, 171)
        Me.Lbl04_09.Name = "Lbl04_09"
        Me.Lbl04_09.Text = "杭径 (mm)"
        Me.Txt04_05.Location = New System.Drawing.Point(176, 168)
        Me.Txt04_05.Name = "Txt04_05"
        Me.Txt04_05.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_05.TabIndex = 22
        Me.Cmb04_01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_01.Location = New System.Drawing.Point(240, 168)
        Me.Cmb04_01.Name = "Cmb04_01"
        Me.Cmb04_01.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_01.TabIndex = 23
        Me.Txt04_20.Location = New System.Drawing.Point(316, 168)
        Me.Txt04_20.Name = "Txt04_20"
        Me.Txt04_20.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_20.TabIndex = 24
        Me.Cmb04_13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_13.Location = New System.Drawing.Point(380, 168)
        Me.Cmb04_13.Name = "Cmb04_13"
        Me.Cmb04_13.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_13.TabIndex = 25
        Me.Txt04_35.Location = New System.Drawing.Point(456, 168)
        Me.Txt04_35.Name = "Txt04_35"
        Me.Txt04_35.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_35.TabIndex = 26
        Me.Cmb04_25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_25.Location = New System.Drawing.Point(520, 168)
        Me.Cmb04_25.Name = "Cmb04_25"
        Me.Cmb04_25.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_25.TabIndex = 27
        Me.Lbl04_10.AutoSize = True
        Me.Lbl04_10.Location = New System.Drawing.Point(6, 191)
        Me.Lbl04_10.Name = "Lbl04_10"
        Me.Lbl04_10.Text = "杭厚さ (mm)"
        Me.Txt04_06.Location = New System.Drawing.Point(176, 188)
        Me.Txt04_06.Name = "Txt04_06"
        Me.Txt04_06.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_06.TabIndex = 28
        Me.Cmb04_02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_02.Location = New System.Drawing.Point(240, 188)
        Me.Cmb04_02.Name = "Cmb04_02"
        Me.Cmb04_02.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_02.TabIndex = 29
        Me.Txt04_21.Location = New System.Drawing.Point(316, 188)
        Me.Txt04_21.Name = "Txt04_21"
        Me.Txt04_21.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_21.TabIndex = 30
        Me.Cmb04_14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_14.Location = New System.Drawing.Point(380, 188)
        Me.Cmb04_14.Name = "Cmb04_14"
        Me.Cmb04_14.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_14.TabIndex = 31
        Me.Txt04_36.Location = New System.Drawing.Point(456, 188)
        Me.Txt04_36.Name = "Txt04_36"
        Me.Txt04_36.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_36.TabIndex = 32
        Me.Cmb04_26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_26.Location = New System.Drawing.Point(520, 188)
        Me.Cmb04_26.Name = "Cmb04_26"
        Me.Cmb04_26.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_26.TabIndex = 33
        Me.Lbl04_11.AutoSize = True
        Me.Lbl04_11.Location = New System.Drawing.Point(6, 211)
        Me.Lbl04_11.Name = "Lbl04_11"
        Me.Lbl04_11.Text = "継手位置以降の杭厚さ (mm)"
        Me.Txt04_07.Location = New System.Drawing.Point(176, 208)
        Me.Txt04_07.Name = "Txt04_07"
        Me.Txt04_07.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_07.TabIndex = 34
        Me.Cmb04_03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_03.Location = New System.Drawing.Point(240, 208)
        Me.Cmb04_03.Name = "Cmb04_03"
        Me.Cmb04_03.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_03.TabIndex = 35
        Me.Txt04_22.Location = New System.Drawing.Point(316, 208)
        Me.Txt04_22.Name = "Txt04_22"
        Me.Txt04_22.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_22.TabIndex = 36
        Me.Cmb04_15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_15.Location = New System.Drawing.Point(380, 208)
        Me.Cmb04_15.Name = "Cmb04_15"
        Me.Cmb04_15.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_15.TabIndex = 37
        Me.Txt04_37.Location = New System.Drawing.Point(456, 208)
        Me.Txt04_37.Name = "Txt04_37"
        Me.Txt04_37.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_37.TabIndex = 38
        Me.Cmb04_27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_27.Location = New System.Drawing.Point(520, 208)
        Me.Cmb04_27.Name = "Cmb04_27"
        Me.Cmb04_27.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_27.TabIndex = 39
        Me.Lbl04_12.AutoSize = True
        Me.Lbl04_12.Location = New System.Drawing.Point(6, 231)
        Me.Lbl04_12.Name = "Lbl04_12"
        Me.Lbl04_12.Text = "継手位置以降の杭の種類"
        Me.Cmb04_04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_04.Location = New System.Drawing.Point(176, 228)
        Me.Cmb04_04.Name = "Cmb04_04"
        Me.Cmb04_04.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_04.TabIndex = 40
        Me.Cmb04_16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_16.Location = New System.Drawing.Point(316, 228)
        Me.Cmb04_16.Name = "Cmb04_16"
        Me.Cmb04_16.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_16.TabIndex = 41
        Me.Cmb04_28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_28.Location = New System.Drawing.Point(456, 228)
        Me.Cmb04_28.Name = "Cmb04_28"
        Me.Cmb04_28.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_28.TabIndex = 42
        Me.Lbl04_13.AutoSize = True
        Me.Lbl04_13.Location = New System.Drawing.Point(6, 251)
        Me.Lbl04_13.Name = "Lbl04_13"
        Me.Lbl04_13.Text = "杭頭から継手位置までの長さ (m)"
        Me.Txt04_12.Location = New System.Drawing.Point(176, 248)
        Me.Txt04_12.Name = "Txt04_12"
        Me.Txt04_12.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_12.TabIndex = 43
        Me.Txt04_27.Location = New System.Drawing.Point(316, 248)
        Me.Txt04_27.Name = "Txt04_27"
        Me.Txt04_27.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_27.TabIndex = 44
        Me.Txt04_42.Location = New System.Drawing.Point(456, 248)
        Me.Txt04_42.Name = "Txt04_42"
        Me.Txt04_42.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_42.TabIndex = 45
        Me.Lbl04_14.AutoSize = True
        Me.Lbl04_14.Location = New System.Drawing.Point(6, 271)
        Me.Lbl04_14.Name = "Lbl04_14"
        Me.Lbl04_14.Text = "継手位置の応力度低減率"
        Me.Txt04_13.Location = New System.Drawing.Point(176, 268)
        Me.Txt04_13.Name = "Txt04_13"
        Me.Txt04_13.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_13.TabIndex = 46
        Me.Txt04_28.Location = New System.Drawing.Point(316, 268)
        Me.Txt04_28.Name = "Txt04_28"
        Me.Txt04_28.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_28.TabIndex = 47
        Me.Txt04_43.Location = New System.Drawing.Point(456, 268)
        Me.Txt04_43.Name = "Txt04_43"
        Me.Txt04_43.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_43.TabIndex = 48
        Me.Lbl04_15.AutoSize = True
        Me.Lbl04_15.Location = New System.Drawing.Point(6, 291)
        Me.Lbl04_15.Name = "Lbl04_15"
        Me.Lbl04_15.Text = "断面諸元の低減率"
        Me.Txt04_14.Location = New System.Drawing.Point(176, 288)
        Me.Txt04_14.Name = "Txt04_14"
        Me.Txt04_14.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_14.TabIndex = 49
        Me.Txt04_29.Location = New System.Drawing.Point(316, 288)
        Me.Txt04_29.Name = "Txt04_29"
        Me.Txt04_29.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_29.TabIndex = 50
        Me.Txt04_44.Location = New System.Drawing.Point(456, 288)
        Me.Txt04_44.Name = "Txt04_44"
        Me.Txt04_44.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_44.TabIndex = 51
        Me.Lbl04_16.AutoSize = True
        Me.Lbl04_16.Location = New System.Drawing.Point(6, 311)
        Me.Lbl04_16.Name = "Lbl04_16"
        Me.Lbl04_16.Text = "継手位置以降の断面諸元の低減率"
        Me.Txt04_15.Location = New System.Drawing.Point(176, 308)
        Me.Txt04_15.Name = "Txt04_15"
        Me.Txt04_15.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_15.TabIndex = 52
        Me.Txt04_30.Location = New System.Drawing.Point(316, 308)
        Me.Txt04_30.Name = "Txt04_30"
        Me.Txt04_30.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_30.TabIndex = 53
        Me.Txt04_45.Location = New System.Drawing.Point(456, 308)
        Me.Txt04_45.Name = "Txt04_45"
        Me.Txt04_45.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_45.TabIndex = 54
        Me.Lbl04_Hko.AutoSize = True
        Me.Lbl04_Hko.Location = New System.Drawing.Point(6, 331)
        Me.Lbl04_Hko.Name = "Lbl04_Hko"
        Me.Lbl04_Hko.Text = "Ｈ形鋼の規格"
        Me.Cmb04_11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_11.Location = New System.Drawing.Point(176, 328)
        Me.Cmb04_11.Name = "Cmb04_11"
        Me.Cmb04_11.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_11.TabIndex = 55
        Me.Cmb04_23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_23.Location = New System.Drawing.Point(316, 328)
        Me.Cmb04_23.Name = "Cmb04_23"
        Me.Cmb04_23.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_23.TabIndex = 56
        Me.Cmb04_35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_35.Location = New System.Drawing.Point(456, 328)
        Me.Cmb04_35.Name = "Cmb04_35"
        Me.Cmb04_35.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_35.TabIndex = 57
        Me.Lbl04_17.AutoSize = True
        Me.Lbl04_17.Location = New System.Drawing.Point(6, 351)
        Me.Lbl04_17.Name = "Lbl04_17"
        Me.Lbl04_17.Text = "Ｈ形鋼の高さ H (mm)"
        Me.Txt04_08.Location = New System.Drawing.Point(176, 348)
        Me.Txt04_08.Name = "Txt04_08"
        Me.Txt04_08.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_08.TabIndex = 58
        Me.Cmb04_05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_05.Location = New System.Drawing.Point(240, 348)
        Me.Cmb04_05.Name = "Cmb04_05"
        Me.Cmb04_05.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_05.TabIndex = 59
        Me.Txt04_23.Location = New System.Drawing.Point(316, 348)
        Me.Txt04_23.Name = "Txt04_23"
        Me.Txt04_23.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_23.TabIndex = 60
        Me.Cmb04_17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_17.Location = New System.Drawing.Point(380, 348)
        Me.Cmb04_17.Name = "Cmb04_17"
        Me.Cmb04_17.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_17.TabIndex = 61
        Me.Txt04_38.Location = New System.Drawing.Point(456, 348)
        Me.Txt04_38.Name = "Txt04_38"
        Me.Txt04_38.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_38.TabIndex = 62
        Me.Cmb04_29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_29.Location = New System.Drawing.Point(520, 348)
        Me.Cmb04_29.Name = "Cmb04_29"
        Me.Cmb04_29.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_29.TabIndex = 63
        Me.Lbl04_18.AutoSize = True
        Me.Lbl04_18.Location = New System.Drawing.Point(6, 371)
        Me.Lbl04_18.Name = "Lbl04_18"
        Me.Lbl04_18.Text = "Ｈ形鋼の幅 B (mm)"
        Me.Txt04_09.Location = New System.Drawing.Point(176, 368)
        Me.Txt04_09.Name = "Txt04_09"
        Me.Txt04_09.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_09.TabIndex = 64
        Me.Cmb04_06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_06.Location = New System.Drawing.Point(240, 368)
        Me.Cmb04_06.Name = "Cmb04_06"
        Me.Cmb04_06.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_06.TabIndex = 65
        Me.Txt04_24.Location = New System.Drawing.Point(316, 368)
        Me.Txt04_24.Name = "Txt04_24"
        Me.Txt04_24.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_24.TabIndex = 66
        Me.Cmb04_18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_18.Location = New System.Drawing.Point(380, 368)
        Me.Cmb04_18.Name = "Cmb04_18"
        Me.Cmb04_18.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_18.TabIndex = 67
        Me.Txt04_39.Location = New System.Drawing.Point(456, 368)
        Me.Txt04_39.Name = "Txt04_39"
        Me.Txt04_39.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_39.TabIndex = 68
        Me.Cmb04_30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_30.Location = New System.Drawing.Point(520, 368)
        Me.Cmb04_30.Name = "Cmb04_30"
        Me.Cmb04_30.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_30.TabIndex = 69
        Me.Lbl04_19.AutoSize = True
        Me.Lbl04_19.Location = New System.Drawing.Point(6, 391)
        Me.Lbl04_19.Name = "Lbl04_19"
        Me.Lbl04_19.Text = "Ｈ形鋼のウェブ t1 (mm)"
        Me.Txt04_10.Location = New System.Drawing.Point(176, 388)
        Me.Txt04_10.Name = "Txt04_10"
        Me.Txt04_10.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_10.TabIndex = 70
        Me.Cmb04_07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_07.Location = New System.Drawing.Point(240, 388)
        Me.Cmb04_07.Name = "Cmb04_07"
        Me.Cmb04_07.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_07.TabIndex = 71
        Me.Txt04_25.Location = New System.Drawing.Point(316, 388)
        Me.Txt04_25.Name = "Txt04_25"
        Me.Txt04_25.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_25.TabIndex = 72
        Me.Cmb04_19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_19.Location = New System.Drawing.Point(380, 388)
        Me.Cmb04_19.Name = "Cmb04_19"
        Me.Cmb04_19.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_19.TabIndex = 73
        Me.Txt04_40.Location = New System.Drawing.Point(456, 388)
        Me.Txt04_40.Name = "Txt04_40"
        Me.Txt04_40.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_40.TabIndex = 74
        Me.Cmb04_31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_31.Location = New System.Drawing.Point(520, 388)
        Me.Cmb04_31.Name = "Cmb04_31"
        Me.Cmb04_31.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_31.TabIndex = 75
        Me.Lbl04_20.AutoSize = True
        Me.Lbl04_20.Location = New System.Drawing.Point(6, 411)
        Me.Lbl04_20.Name = "Lbl04_20"
        Me.Lbl04_20.Text = "Ｈ形鋼のフランジ t2 (mm)"
        Me.Txt04_11.Location = New System.Drawing.Point(176, 408)
        Me.Txt04_11.Name = "Txt04_11"
        Me.Txt04_11.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_11.TabIndex = 76
        Me.Cmb04_08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_08.Location = New System.Drawing.Point(240, 408)
        Me.Cmb04_08.Name = "Cmb04_08"
        Me.Cmb04_08.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_08.TabIndex = 77
        Me.Txt04_26.Location = New System.Drawing.Point(316, 408)
        Me.Txt04_26.Name = "Txt04_26"
        Me.Txt04_26.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_26.TabIndex = 78
        Me.Cmb04_20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_20.Location = New System.Drawing.Point(380, 408)
        Me.Cmb04_20.Name = "Cmb04_20"
        Me.Cmb04_20.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_20.TabIndex = 79
        Me.Txt04_41.Location = New System.Drawing.Point(456, 408)
        Me.Txt04_41.Name = "Txt04_41"
        Me.Txt04_41.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_41.TabIndex = 80
        Me.Cmb04_32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_32.Location = New System.Drawing.Point(520, 408)
        Me.Cmb04_32.Name = "Cmb04_32"
        Me.Cmb04_32.Size = New System.Drawing.Size(72, 20)
        Me.Cmb04_32.TabIndex = 81
        Me.Lbl04_21.AutoSize = True
        Me.Lbl04_21.Location = New System.Drawing.Point(6, 431)
        Me.Lbl04_21.Name = "Lbl04_21"
        Me.Lbl04_21.Text = "Ｈ形鋼 継手位置以降の種類"
        Me.Cmb04_09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_09.Location = New System.Drawing.Point(176, 428)
        Me.Cmb04_09.Name = "Cmb04_09"
        Me.Cmb04_09.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_09.TabIndex = 82
        Me.Cmb04_21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_21.Location = New System.Drawing.Point(316, 428)
        Me.Cmb04_21.Name = "Cmb04_21"
        Me.Cmb04_21.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_21.TabIndex = 83
        Me.Cmb04_33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_33.Location = New System.Drawing.Point(456, 428)
        Me.Cmb04_33.Name = "Cmb04_33"
        Me.Cmb04_33.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_33.TabIndex = 84
        Me.Lbl04_22.AutoSize = True
        Me.Lbl04_22.Location = New System.Drawing.Point(6, 451)
        Me.Lbl04_22.Name = "Lbl04_22"
        Me.Lbl04_22.Text = "Ｈ形鋼の設置方向"
        Me.Cmb04_10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_10.Location = New System.Drawing.Point(176, 448)
        Me.Cmb04_10.Name = "Cmb04_10"
        Me.Cmb04_10.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_10.TabIndex = 85
        Me.Cmb04_22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_22.Location = New System.Drawing.Point(316, 448)
        Me.Cmb04_22.Name = "Cmb04_22"
        Me.Cmb04_22.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_22.TabIndex = 86
        Me.Cmb04_34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb04_34.Location = New System.Drawing.Point(456, 448)
        Me.Cmb04_34.Name = "Cmb04_34"
        Me.Cmb04_34.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_34.TabIndex = 87
        Me.Lbl04_23.AutoSize = True
        Me.Lbl04_23.Location = New System.Drawing.Point(6, 471)
        Me.Lbl04_23.Name = "Lbl04_23"
        Me.Lbl04_23.Text = "杭本数"
        Me.Txt04_85.Location = New System.Drawing.Point(176, 468)
        Me.Txt04_85.Name = "Txt04_85"
        Me.Txt04_85.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_85.TabIndex = 88
        Me.Txt04_86.Location = New System.Drawing.Point(316, 468)
        Me.Txt04_86.Name = "Txt04_86"
        Me.Txt04_86.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_86.TabIndex = 89
        Me.Txt04_87.Location = New System.Drawing.Point(456, 468)
        Me.Txt04_87.Name = "Txt04_87"
        Me.Txt04_87.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_87.TabIndex = 90
        Me.Lbl04_24.AutoSize = True
        Me.Lbl04_24.Location = New System.Drawing.Point(6, 491)
        Me.Lbl04_24.Name = "Lbl04_24"
        Me.Lbl04_24.Text = "鋼管矢板の継手有効間隔 (m)"
        Me.Cmb04_36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.Cmb04_36.Location = New System.Drawing.Point(176, 488)
        Me.Cmb04_36.Name = "Cmb04_36"
        Me.Cmb04_36.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_36.TabIndex = 91
        Me.Cmb04_37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.Cmb04_37.Location = New System.Drawing.Point(316, 488)
        Me.Cmb04_37.Name = "Cmb04_37"
        Me.Cmb04_37.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_37.TabIndex = 92
        Me.Cmb04_38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.Cmb04_38.Location = New System.Drawing.Point(456, 488)
        Me.Cmb04_38.Name = "Cmb04_38"
        Me.Cmb04_38.Size = New System.Drawing.Size(136, 20)
        Me.Cmb04_38.TabIndex = 93
        Me.Pic04_0.BackColor = System.Drawing.Color.Black
        Me.Pic04_0.Location = New System.Drawing.Point(610, 4)
        Me.Pic04_0.Name = "Pic04_0"
        Me.Pic04_0.Size = New System.Drawing.Size(250, 250)
        Me.Pic04_0.TabStop = False
        Me.Pic04_1.BackColor = System.Drawing.Color.Black
        Me.Pic04_1.Location = New System.Drawing.Point(610, 260)
        Me.Pic04_1.Name = "Pic04_1"
        Me.Pic04_1.Size = New System.Drawing.Size(250, 250)
        Me.Pic04_1.TabStop = False
        Me.Lbl04_25.AutoSize = True
        Me.Lbl04_25.Location = New System.Drawing.Point(6, 8)
        Me.Lbl04_25.Name = "Lbl04_25"
        Me.Lbl04_25.Text = "杭1列目"
        Me.Grid04_0.Location = New System.Drawing.Point(6, 26)
        Me.Grid04_0.Name = "Grid04_0"
        Me.Grid04_0.Size = New System.Drawing.Size(270, 300)
        Me.Grid04_0.TabIndex = 0
        Me.Lbl04_26.AutoSize = True
        Me.Lbl04_26.Location = New System.Drawing.Point(286, 8)
        Me.Lbl04_26.Name = "Lbl04_26"
        Me.Lbl04_26.Text = "杭2列目"
        Me.Grid04_1.Location = New System.Drawing.Point(286, 26)
        Me.Grid04_1.Name = "Grid04_1"
        Me.Grid04_1.Size = New System.Drawing.Size(270, 300)
        Me.Grid04_1.TabIndex = 1
        Me.Lbl04_27.AutoSize = True
        Me.Lbl04_27.Location = New System.Drawing.Point(566, 8)
        Me.Lbl04_27.Name = "Lbl04_27"
        Me.Lbl04_27.Text = "杭3列目"
        Me.Grid04_2.Location = New System.Drawing.Point(566, 26)
        Me.Grid04_2.Name = "Grid04_2"
        Me.Grid04_2.Size = New System.Drawing.Size(270, 300)
        Me.Grid04_2.TabIndex = 2
        Me.Lbl04_28.AutoSize = True
        Me.Lbl04_28.Location = New System.Drawing.Point(6, 343)
        Me.Lbl04_28.Name = "Lbl04_28"
        Me.Lbl04_28.Text = "電気防食率"
        Me.Txt04_80.Location = New System.Drawing.Point(150, 340)
        Me.Txt04_80.Name = "Txt04_80"
        Me.Txt04_80.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_80.TabIndex = 3
        Me.Lbl04_29.AutoSize = True
        Me.Lbl04_29.Location = New System.Drawing.Point(6, 367)
        Me.Lbl04_29.Name = "Lbl04_29"
        Me.Lbl04_29.Text = "電気防食有効年数 (年)"
        Me.Txt04_81.Location = New System.Drawing.Point(150, 364)
        Me.Txt04_81.Name = "Txt04_81"
        Me.Txt04_81.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_81.TabIndex = 4
        Me.Lbl04_30.AutoSize = True
        Me.Lbl04_30.Location = New System.Drawing.Point(6, 391)
        Me.Lbl04_30.Name = "Lbl04_30"
        Me.Lbl04_30.Text = "耐用年数 (年)"
        Me.Txt04_82.Location = New System.Drawing.Point(150, 388)
        Me.Txt04_82.Name = "Txt04_82"
        Me.Txt04_82.Size = New System.Drawing.Size(62, 19)
        Me.Txt04_82.TabIndex = 5
        'TabPage05
        Me.Gb05_0.Controls.Add(Me.Opt05_00)
        Me.Gb05_0.Controls.Add(Me.Opt05_01)
        Me.Gb05_0.Controls.Add(Me.Opt05_02)
        Me.Gb05_0.Location = New System.Drawing.Point(6, 6)
        Me.Gb05_0.Name = "Gb05_0"
        Me.Gb05_0.Size = New System.Drawing.Size(300, 90)
        Me.Gb05_0.TabIndex = 0
        Me.Gb05_0.Text = "打設工法"
        Me.Opt05_00.AutoSize = True
        Me.Opt05_00.Location = New System.Drawing.Point(12, 18)
        Me.Opt05_00.Name = "Opt05_00"
        Me.Opt05_00.TabIndex = 0
        Me.Opt05_00.Text = "打込み"
        Me.Opt05_01.AutoSize = True
        Me.Opt05_01.Location = New System.Drawing.Point(12, 40)
        Me.Opt05_01.Name = "Opt05_01"
        Me.Opt05_01.TabIndex = 1
        Me.Opt05_01.Text = "中掘り（道路橋）"
        Me.Opt05_02.AutoSize = True
        Me.Opt05_02.Location = New System.Drawing.Point(12, 62)
        Me.Opt05_02.Name = "Opt05_02"
        Me.Opt05_02.TabIndex = 2
        Me.Opt05_02.Text = "中掘り（漁港）"
        Me.Gb05_1.Controls.Add(Me.Opt05_04)
        Me.Gb05_1.Controls.Add(Me.Opt05_05)
        Me.Gb05_1.Controls.Add(Me.Opt05_06)
        Me.Gb05_1.Location = New System.Drawing.Point(6, 100)
        Me.Gb05_1.Name = "Gb05_1"
        Me.Gb05_1.Size = New System.Drawing.Size(300, 90)
        Me.Gb05_1.TabIndex = 1
        Me.Gb05_1.Text = "杭の軸方向バネ定数の算定方法"
        Me.Opt05_04.AutoSize = True
        Me.Opt05_04.Location = New System.Drawing.Point(12, 18)
        Me.Opt05_04.Name = "Opt05_04"
        Me.Opt05_04.TabIndex = 0
        Me.Opt05_04.Text = "算定方法 0"
        Me.Opt05_05.AutoSize = True
        Me.Opt05_05.Location = New System.Drawing.Point(12, 40)
        Me.Opt05_05.Name = "Opt05_05"
        Me.Opt05_05.TabIndex = 1
        Me.Opt05_05.Text = "算定方法 1"
        Me.Opt05_06.AutoSize = True
        Me.Opt05_06.Location = New System.Drawing.Point(12, 62)
        Me.Opt05_06.Name = "Opt05_06"
        Me.Opt05_06.TabIndex = 2
        Me.Opt05_06.Text = "算定方法 2"
        Me.Gb05_2.Controls.Add(Me.Opt05_07)
        Me.Gb05_2.Controls.Add(Me.Opt05_08)
        Me.Gb05_2.Location = New System.Drawing.Point(6, 194)
        Me.Gb05_2.Name = "Gb05_2"
        Me.Gb05_2.Size = New System.Drawing.Size(300, 44)
        Me.Gb05_2.TabIndex = 2
        Me.Gb05_2.Text = "杭の軸方向バネ定数 (sw_Kv)"
        Me.Opt05_07.AutoSize = True
        Me.Opt05_07.Location = New System.Drawing.Point(12, 18)
        Me.Opt05_07.Name = "Opt05_07"
        Me.Opt05_07.TabIndex = 0
        Me.Opt05_07.Text = "SW 0"
        Me.Opt05_08.AutoSize = True
        Me.Opt05_08.Location = New System.Drawing.Point(112, 18)
        Me.Opt05_08.Name = "Opt05_08"
        Me.Opt05_08.TabIndex = 1
        Me.Opt05_08.Text = "SW 1"
        Me.Gb05_3.Controls.Add(Me.Opt05_30)
        Me.Gb05_3.Controls.Add(Me.Opt05_31)
        Me.Gb05_3.Location = New System.Drawing.Point(320, 6)
        Me.Gb05_3.Name = "Gb05_3"
        Me.Gb05_3.Size = New System.Drawing.Size(300, 68)
        Me.Gb05_3.TabIndex = 3
        Me.Gb05_3.Text = "杭の最大周面摩擦力度の推定"
        Me.Opt05_30.AutoSize = True
        Me.Opt05_30.Location = New System.Drawing.Point(12, 18)
        Me.Opt05_30.Name = "Opt05_30"
        Me.Opt05_30.TabIndex = 0
        Me.Opt05_30.Text = "道路橋示方書H8を使用"
        Me.Opt05_31.AutoSize = True
        Me.Opt05_31.Location = New System.Drawing.Point(12, 40)
        Me.Opt05_31.Name = "Opt05_31"
        Me.Opt05_31.TabIndex = 1
        Me.Opt05_31.Text = "道路橋示方書H14を使用"
        Me.Gb05_4.Controls.Add(Me.Opt05_20)
        Me.Gb05_4.Controls.Add(Me.Opt05_21)
        Me.Gb05_4.Controls.Add(Me.Opt05_22)
        Me.Gb05_4.Location = New System.Drawing.Point(320, 80)
        Me.Gb05_4.Name = "Gb05_4"
        Me.Gb05_4.Size = New System.Drawing.Size(300, 90)
        Me.Gb05_4.TabIndex = 4
        Me.Gb05_4.Text = "中掘り鋼管杭の先端処理方式"
        Me.Opt05_20.AutoSize = True
        Me.Opt05_20.Location = New System.Drawing.Point(12, 18)
        Me.Opt05_20.Name = "Opt05_20"
        Me.Opt05_20.TabIndex = 0
        Me.Opt05_20.Text = "最終打撃方式"
        Me.Opt05_21.AutoSize = True
        Me.Opt05_21.Location = New System.Drawing.Point(12, 40)
        Me.Opt05_21.Name = "Opt05_21"
        Me.Opt05_21.TabIndex = 1
        Me.Opt05_21.Text = "セメントミルク噴出攪拌方式"
        Me.Opt05_22.AutoSize = True
        Me.Opt05_22.Location = New System.Drawing.Point(12, 62)
        Me.Opt05_22.Name = "Opt05_22"
        Me.Opt05_22.TabIndex = 2
        Me.Opt05_22.Text = "コンクリート打設方式"
        Me.Lbl05_00.AutoSize = True
        Me.Lbl05_00.Location = New System.Drawing.Point(6, 252)
        Me.Lbl05_00.Name = "Lbl05_00"
        Me.Lbl05_00.Text = "打込鋼管"
        Me.Grid05_0.Location = New System.Drawing.Point(6, 270)
        Me.Grid05_0.Name = "Grid05_0"
        Me.Grid05_0.Size = New System.Drawing.Size(254, 94)
        Me.Grid05_0.TabIndex = 5
        Me.Lbl05_01.AutoSize = True
        Me.Lbl05_01.Location = New System.Drawing.Point(274, 252)
        Me.Lbl05_01.Name = "Lbl05_01"
        Me.Lbl05_01.Text = "中堀鋼管（道路橋）"
        Me.Grid05_1.Location = New System.Drawing.Point(274, 270)
        Me.Grid05_1.Name = "Grid05_1"
        Me.Grid05_1.Size = New System.Drawing.Size(374, 94)
        Me.Grid05_1.TabIndex = 6
        Me.Lbl05_02.AutoSize = True
        Me.Lbl05_02.Location = New System.Drawing.Point(662, 252)
        Me.Lbl05_02.Name = "Lbl05_02"
        Me.Lbl05_02.Text = "中堀鋼管（漁港）"
        Me.Grid05_2.Location = New System.Drawing.Point(662, 270)
        Me.Grid05_2.Name = "Grid05_2"
        Me.Grid05_2.Size = New System.Drawing.Size(194, 94)
        Me.Grid05_2.TabIndex = 7
        'TabPage06
        Me.Gb06_0.Controls.Add(Me.Opt06_00)
        Me.Gb06_0.Controls.Add(Me.Opt06_01)
        Me.Gb06_0.Controls.Add(Me.Opt06_02)
        Me.Gb06_0.Controls.Add(Me.Lbl06_00)
        Me.Gb06_0.Controls.Add(Me.Txt06_01)
        Me.Gb06_0.Controls.Add(Me.Lbl06_01)
        Me.Gb06_0.Controls.Add(Me.Lbl06_02)
        Me.Gb06_0.Controls.Add(Me.Lbl06_03)
        Me.Gb06_0.Controls.Add(Me.Lbl06_04)
        Me.Gb06_0.Controls.Add(Me.Txt06_02)
        Me.Gb06_0.Controls.Add(Me.Txt06_03)
        Me.Gb06_0.Controls.Add(Me.Txt06_07)
        Me.Gb06_0.Controls.Add(Me.Txt06_08)
        Me.Gb06_0.Location = New System.Drawing.Point(6, 6)
        Me.Gb06_0.Name = "Gb06_0"
        Me.Gb06_0.Size = New System.Drawing.Size(470, 116)
        Me.Gb06_0.TabIndex = 0
        Me.Gb06_0.Text = "C型・S型地盤での地盤反力係数の算定方法"
        Me.Opt06_00.AutoSize = True
        Me.Opt06_00.Location = New System.Drawing.Point(12, 18)
        Me.Opt06_00.Name = "Opt06_00"
        Me.Opt06_00.TabIndex = 0
        Me.Opt06_00.Text = "断面積"
        Me.Opt06_01.AutoSize = True
        Me.Opt06_01.Location = New System.Drawing.Point(12, 40)
        Me.Opt06_01.Name = "Opt06_01"
        Me.Opt06_01.TabIndex = 1
        Me.Opt06_01.Text = "1方向あたりの半幅"
        Me.Opt06_02.AutoSize = True
        Me.Opt06_02.Location = New System.Drawing.Point(12, 62)
        Me.Opt06_02.Name = "Opt06_02"
        Me.Opt06_02.TabIndex = 2
        Me.Opt06_02.Text = "1方向あたりの杭間隔"
        Me.Lbl06_00.AutoSize = True
        Me.Lbl06_00.Location = New System.Drawing.Point(12, 91)
        Me.Lbl06_00.Name = "Lbl06_00"
        Me.Lbl06_00.Text = "Kc・Ks"
        Me.Txt06_01.Location = New System.Drawing.Point(70, 88)
        Me.Txt06_01.Name = "Txt06_01"
        Me.Txt06_01.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_01.TabIndex = 3
        Me.Lbl06_01.AutoSize = True
        Me.Lbl06_01.Location = New System.Drawing.Point(250, 18)
        Me.Lbl06_01.Name = "Lbl06_01"
        Me.Lbl06_01.Text = "C型地盤"
        Me.Lbl06_02.AutoSize = True
        Me.Lbl06_02.Location = New System.Drawing.Point(330, 18)
        Me.Lbl06_02.Name = "Lbl06_02"
        Me.Lbl06_02.Text = "S型地盤"
        Me.Lbl06_03.AutoSize = True
        Me.Lbl06_03.Location = New System.Drawing.Point(160, 43)
        Me.Lbl06_03.Name = "Lbl06_03"
        Me.Lbl06_03.Text = "平均N値・増加率"
        Me.Lbl06_04.AutoSize = True
        Me.Lbl06_04.Location = New System.Drawing.Point(160, 65)
        Me.Lbl06_04.Name = "Lbl06_04"
        Me.Lbl06_04.Text = "（杭間隔）"
        Me.Txt06_02.Location = New System.Drawing.Point(250, 40)
        Me.Txt06_02.Name = "Txt06_02"
        Me.Txt06_02.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_02.TabIndex = 4
        Me.Txt06_03.Location = New System.Drawing.Point(330, 40)
        Me.Txt06_03.Name = "Txt06_03"
        Me.Txt06_03.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_03.TabIndex = 5
        Me.Txt06_07.Location = New System.Drawing.Point(250, 62)
        Me.Txt06_07.Name = "Txt06_07"
        Me.Txt06_07.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_07.TabIndex = 6
        Me.Txt06_08.Location = New System.Drawing.Point(330, 62)
        Me.Txt06_08.Name = "Txt06_08"
        Me.Txt06_08.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_08.TabIndex = 7
        Me.Gb06_1.Controls.Add(Me.Lbl06_05)
        Me.Gb06_1.Controls.Add(Me.Txt06_04)
        Me.Gb06_1.Controls.Add(Me.Lbl06_06)
        Me.Gb06_1.Controls.Add(Me.Txt06_05)
        Me.Gb06_1.Location = New System.Drawing.Point(490, 6)
        Me.Gb06_1.Name = "Gb06_1"
        Me.Gb06_1.Size = New System.Drawing.Size(300, 68)
        Me.Gb06_1.TabIndex = 1
        Me.Gb06_1.Text = "地盤反力係数の推定に用いる係数α"
        Me.Lbl06_05.AutoSize = True
        Me.Lbl06_05.Location = New System.Drawing.Point(12, 21)
        Me.Lbl06_05.Name = "Lbl06_05"
        Me.Lbl06_05.Text = "α（N値→kh）"
        Me.Txt06_04.Location = New System.Drawing.Point(150, 18)
        Me.Txt06_04.Name = "Txt06_04"
        Me.Txt06_04.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_04.TabIndex = 0
        Me.Lbl06_06.AutoSize = True
        Me.Lbl06_06.Location = New System.Drawing.Point(12, 43)
        Me.Lbl06_06.Name = "Lbl06_06"
        Me.Lbl06_06.Text = "α（E0値→kh）"
        Me.Txt06_05.Location = New System.Drawing.Point(150, 40)
        Me.Txt06_05.Name = "Txt06_05"
        Me.Txt06_05.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_05.TabIndex = 1
        Me.Gb06_4.Controls.Add(Me.Opt06_03)
        Me.Gb06_4.Controls.Add(Me.Opt06_04)
        Me.Gb06_4.Location = New System.Drawing.Point(490, 78)
        Me.Gb06_4.Name = "Gb06_4"
        Me.Gb06_4.Size = New System.Drawing.Size(300, 44)
        Me.Gb06_4.TabIndex = 2
        Me.Gb06_4.Text = "N値の桁丸め"
        Me.Opt06_03.AutoSize = True
        Me.Opt06_03.Location = New System.Drawing.Point(12, 18)
        Me.Opt06_03.Name = "Opt06_03"
        Me.Opt06_03.TabIndex = 0
        Me.Opt06_03.Text = "丸めない"
        Me.Opt06_04.AutoSize = True
        Me.Opt06_04.Location = New System.Drawing.Point(112, 18)
        Me.Opt06_04.Name = "Opt06_04"
        Me.Opt06_04.TabIndex = 1
        Me.Opt06_04.Text = "丸める"
        Me.Lbl06_07.AutoSize = True
        Me.Lbl06_07.Location = New System.Drawing.Point(6, 133)
        Me.Lbl06_07.Name = "Lbl06_07"
        Me.Lbl06_07.Text = "qu の分母（通常 40.0～80.0）"
        Me.Txt06_00.Location = New System.Drawing.Point(180, 130)
        Me.Txt06_00.Name = "Txt06_00"
        Me.Txt06_00.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_00.TabIndex = 3
        Me.Gb06_5.Controls.Add(Me.Tab_P06)
        Me.Gb06_5.Location = New System.Drawing.Point(6, 156)
        Me.Gb06_5.Name = "Gb06_5"
        Me.Gb06_5.Size = New System.Drawing.Size(760, 380)
        Me.Gb06_5.TabIndex = 4
        Me.Gb06_5.Text = "土層（杭列ごと）"
        Me.Tab_P06.Controls.Add(Me.TabP06_0)
        Me.Tab_P06.Controls.Add(Me.TabP06_1)
        Me.Tab_P06.Controls.Add(Me.TabP06_2)
        Me.Tab_P06.Location = New System.Drawing.Point(8, 18)
        Me.Tab_P06.Name = "Tab_P06"
        Me.Tab_P06.Size = New System.Drawing.Size(744, 354)
        Me.Tab_P06.TabIndex = 0
        Me.TabP06_0.Controls.Add(Me.Lbl06_08)
        Me.TabP06_0.Controls.Add(Me.Txt06_06_0)
        Me.TabP06_0.Controls.Add(Me.Grid06_0)
        Me.TabP06_0.Name = "TabP06_0"
        Me.TabP06_0.TabIndex = 0
        Me.TabP06_0.Text = "杭1列目"
        Me.TabP06_0.UseVisualStyleBackColor = True
        Me.Lbl06_08.AutoSize = True
        Me.Lbl06_08.Location = New System.Drawing.Point(6, 9)
        Me.Lbl06_08.Name = "Lbl06_08"
        Me.Lbl06_08.Text = "粘着力基準高 (m)"
        Me.Txt06_06_0.Location = New System.Drawing.Point(120, 6)
        Me.Txt06_06_0.Name = "Txt06_06_0"
        Me.Txt06_06_0.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_06_0.TabIndex = 0
        Me.Grid06_0.Location = New System.Drawing.Point(6, 30)
        Me.Grid06_0.Name = "Grid06_0"
        Me.Grid06_0.Size = New System.Drawing.Size(724, 290)
        Me.Grid06_0.TabIndex = 1
        Me.TabP06_1.Controls.Add(Me.Lbl06_09)
        Me.TabP06_1.Controls.Add(Me.Txt06_06_1)
        Me.TabP06_1.Controls.Add(Me.Grid06_1)
        Me.TabP06_1.Name = "TabP06_1"
        Me.TabP06_1.TabIndex = 1
        Me.TabP06_1.Text = "杭2列目"
        Me.TabP06_1.UseVisualStyleBackColor = True
        Me.Lbl06_09.AutoSize = True
        Me.Lbl06_09.Location = New System.Drawing.Point(6, 9)
        Me.Lbl06_09.Name = "Lbl06_09"
        Me.Lbl06_09.Text = "粘着力基準高 (m)"
        Me.Txt06_06_1.Location = New System.Drawing.Point(120, 6)
        Me.Txt06_06_1.Name = "Txt06_06_1"
        Me.Txt06_06_1.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_06_1.TabIndex = 0
        Me.Grid06_1.Location = New System.Drawing.Point(6, 30)
        Me.Grid06_1.Name = "Grid06_1"
        Me.Grid06_1.Size = New System.Drawing.Size(724, 290)
        Me.Grid06_1.TabIndex = 1
        Me.TabP06_2.Controls.Add(Me.Lbl06_10)
        Me.TabP06_2.Controls.Add(Me.Txt06_06_2)
        Me.TabP06_2.Controls.Add(Me.Grid06_2)
        Me.TabP06_2.Name = "TabP06_2"
        Me.TabP06_2.TabIndex = 2
        Me.TabP06_2.Text = "杭3列目"
        Me.TabP06_2.UseVisualStyleBackColor = True
        Me.Lbl06_10.AutoSize = True
        Me.Lbl06_10.Location = New System.Drawing.Point(6, 9)
        Me.Lbl06_10.Name = "Lbl06_10"
        Me.Lbl06_10.Text = "粘着力基準高 (m)"
        Me.Txt06_06_2.Location = New System.Drawing.Point(120, 6)
        Me.Txt06_06_2.Name = "Txt06_06_2"
        Me.Txt06_06_2.Size = New System.Drawing.Size(62, 19)
        Me.Txt06_06_2.TabIndex = 0
        Me.Grid06_2.Location = New System.Drawing.Point(6, 30)
        Me.Grid06_2.Name = "Grid06_2"
        Me.Grid06_2.Size = New System.Drawing.Size(724, 290)
        Me.Grid06_2.TabIndex = 1
        'TabPage07
        Me.Tab_P07.Controls.Add(Me.TabP07_0)
        Me.Tab_P07.Controls.Add(Me.TabP07_1)
        Me.Tab_P07.Location = New System.Drawing.Point(4, 4)
        Me.Tab_P07.Name = "Tab_P07"
        Me.Tab_P07.Size = New System.Drawing.Size(670, 250)
        Me.Tab_P07.TabIndex = 0
        Me.TabP07_0.Controls.Add(Me.Chk07_0)
        Me.TabP07_0.Controls.Add(Me.Chk07_1)
        Me.TabP07_0.Controls.Add(Me.Grid07_0)
        Me.TabP07_0.Name = "TabP07_0"
        Me.TabP07_0.TabIndex = 0
        Me.TabP07_0.Text = "波圧作用時（変動波浪）"
        Me.TabP07_0.UseVisualStyleBackColor = True
        Me.Chk07_0.AutoSize = True
        Me.Chk07_0.Location = New System.Drawing.Point(8, 8)
        Me.Chk07_0.Name = "Chk07_0"
        Me.Chk07_0.TabIndex = 0
        Me.Chk07_0.Text = "鉛直力 (sw_v)"
        Me.Chk07_1.AutoSize = True
        Me.Chk07_1.Location = New System.Drawing.Point(130, 8)
        Me.Chk07_1.Name = "Chk07_1"
        Me.Chk07_1.TabIndex = 1
        Me.Chk07_1.Text = "水平力 (sw_h)"
        Me.Grid07_0.Location = New System.Drawing.Point(8, 32)
        Me.Grid07_0.Name = "Grid07_0"
        Me.Grid07_0.Size = New System.Drawing.Size(646, 186)
        Me.Grid07_0.TabIndex = 2
        Me.TabP07_1.Controls.Add(Me.Chk07_2)
        Me.TabP07_1.Controls.Add(Me.Chk07_3)
        Me.TabP07_1.Controls.Add(Me.Grid07_1)
        Me.TabP07_1.Name = "TabP07_1"
        Me.TabP07_1.TabIndex = 1
        Me.TabP07_1.Text = "地震時（レベル1地震動）"
        Me.TabP07_1.UseVisualStyleBackColor = True
        Me.Chk07_2.AutoSize = True
        Me.Chk07_2.Location = New System.Drawing.Point(8, 8)
        Me.Chk07_2.Name = "Chk07_2"
        Me.Chk07_2.TabIndex = 0
        Me.Chk07_2.Text = "鉛直力 (sw_v)"
        Me.Chk07_3.AutoSize = True
        Me.Chk07_3.Location = New System.Drawing.Point(130, 8)
        Me.Chk07_3.Name = "Chk07_3"
        Me.Chk07_3.TabIndex = 1
        Me.Chk07_3.Text = "水平力 (sw_h)"
        Me.Grid07_1.Location = New System.Drawing.Point(8, 32)
        Me.Grid07_1.Name = "Grid07_1"
        Me.Grid07_1.Size = New System.Drawing.Size(646, 186)
        Me.Grid07_1.TabIndex = 2
        Me.Pic07.BackColor = System.Drawing.Color.Black
        Me.Pic07.Location = New System.Drawing.Point(4, 260)
        Me.Pic07.Name = "Pic07"
        Me.Pic07.Size = New System.Drawing.Size(320, 200)
        Me.Pic07.TabStop = False
        'タブへ
        Me.TabPage04.Controls.Add(Me.Tab_P04)
        Me.TabPage05.Controls.Add(Me.Gb05_0)
        Me.TabPage05.Controls.Add(Me.Gb05_1)
        Me.TabPage05.Controls.Add(Me.Gb05_2)
        Me.TabPage05.Controls.Add(Me.Gb05_3)
        Me.TabPage05.Controls.Add(Me.Gb05_4)
        Me.TabPage05.Controls.Add(Me.Lbl05_00)
        Me.TabPage05.Controls.Add(Me.Grid05_0)
        Me.TabPage05.Controls.Add(Me.Lbl05_01)
        Me.TabPage05.Controls.Add(Me.Grid05_1)
        Me.TabPage05.Controls.Add(Me.Lbl05_02)
        Me.TabPage05.Controls.Add(Me.Grid05_2)
        Me.TabPage06.Controls.Add(Me.Gb06_0)
        Me.TabPage06.Controls.Add(Me.Gb06_1)
        Me.TabPage06.Controls.Add(Me.Gb06_4)
        Me.TabPage06.Controls.Add(Me.Lbl06_07)
        Me.TabPage06.Controls.Add(Me.Txt06_00)
        Me.TabPage06.Controls.Add(Me.Gb06_5)
        Me.TabPage07.Controls.Add(Me.Tab_P07)
        Me.TabPage07.Controls.Add(Me.Pic07)
        CType(Me.Grid04_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid04_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid04_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid05_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid05_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid05_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid06_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid06_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid06_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid07_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid07_1, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Friend WithEvents Tab_P04 As System.Windows.Forms.TabControl
    Friend WithEvents TabP04_0 As System.Windows.Forms.TabPage
    Friend WithEvents TabP04_1 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl04_00 As System.Windows.Forms.Label
    Friend WithEvents Txt04_00 As System.Windows.Forms.TextBox
    Friend WithEvents Gb04_0 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt04_00 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt04_01 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk04_00 As System.Windows.Forms.CheckBox
    Friend WithEvents Bt04_KuiNum As System.Windows.Forms.Button
    Friend WithEvents Lbl04_01 As System.Windows.Forms.Label
    Friend WithEvents Bt04_Jtn0 As System.Windows.Forms.Button
    Friend WithEvents Lbl04_02 As System.Windows.Forms.Label
    Friend WithEvents Bt04_Jtn1 As System.Windows.Forms.Button
    Friend WithEvents Lbl04_03 As System.Windows.Forms.Label
    Friend WithEvents Bt04_Jtn2 As System.Windows.Forms.Button
    Friend WithEvents Lbl04_04 As System.Windows.Forms.Label
    Friend WithEvents Txt04_01 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_16 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_31 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_05 As System.Windows.Forms.Label
    Friend WithEvents Txt04_02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_17 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_32 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_06 As System.Windows.Forms.Label
    Friend WithEvents Txt04_03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_18 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_33 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_07 As System.Windows.Forms.Label
    Friend WithEvents Txt04_04 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_19 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_34 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_08 As System.Windows.Forms.Label
    Friend WithEvents Cmb04_00 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_12 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_24 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_09 As System.Windows.Forms.Label
    Friend WithEvents Txt04_05 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_01 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_20 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_13 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_35 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_25 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_10 As System.Windows.Forms.Label
    Friend WithEvents Txt04_06 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_02 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_21 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_14 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_36 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_26 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_11 As System.Windows.Forms.Label
    Friend WithEvents Txt04_07 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_03 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_22 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_15 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_37 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_27 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_12 As System.Windows.Forms.Label
    Friend WithEvents Cmb04_04 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_16 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_28 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_13 As System.Windows.Forms.Label
    Friend WithEvents Txt04_12 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_27 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_42 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_14 As System.Windows.Forms.Label
    Friend WithEvents Txt04_13 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_28 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_43 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_15 As System.Windows.Forms.Label
    Friend WithEvents Txt04_14 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_29 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_44 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_16 As System.Windows.Forms.Label
    Friend WithEvents Txt04_15 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_30 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_45 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_Hko As System.Windows.Forms.Label
    Friend WithEvents Cmb04_11 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_23 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_35 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_17 As System.Windows.Forms.Label
    Friend WithEvents Txt04_08 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_05 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_23 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_17 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_38 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_29 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_18 As System.Windows.Forms.Label
    Friend WithEvents Txt04_09 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_06 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_24 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_18 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_39 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_30 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_19 As System.Windows.Forms.Label
    Friend WithEvents Txt04_10 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_07 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_25 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_19 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_40 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_31 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_20 As System.Windows.Forms.Label
    Friend WithEvents Txt04_11 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_08 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_26 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_20 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt04_41 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb04_32 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_21 As System.Windows.Forms.Label
    Friend WithEvents Cmb04_09 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_21 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_33 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_22 As System.Windows.Forms.Label
    Friend WithEvents Cmb04_10 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_22 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_34 As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl04_23 As System.Windows.Forms.Label
    Friend WithEvents Txt04_85 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_86 As System.Windows.Forms.TextBox
    Friend WithEvents Txt04_87 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_24 As System.Windows.Forms.Label
    Friend WithEvents Cmb04_36 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_37 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb04_38 As System.Windows.Forms.ComboBox
    Friend WithEvents Pic04_0 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic04_1 As System.Windows.Forms.PictureBox
    Friend WithEvents Lbl04_25 As System.Windows.Forms.Label
    Friend WithEvents Grid04_0 As VELNONIA.AEC_GRID
    Friend WithEvents Lbl04_26 As System.Windows.Forms.Label
    Friend WithEvents Grid04_1 As VELNONIA.AEC_GRID
    Friend WithEvents Lbl04_27 As System.Windows.Forms.Label
    Friend WithEvents Grid04_2 As VELNONIA.AEC_GRID
    Friend WithEvents Lbl04_28 As System.Windows.Forms.Label
    Friend WithEvents Txt04_80 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_29 As System.Windows.Forms.Label
    Friend WithEvents Txt04_81 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl04_30 As System.Windows.Forms.Label
    Friend WithEvents Txt04_82 As System.Windows.Forms.TextBox
    Friend WithEvents Gb05_0 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt05_00 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt05_01 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt05_02 As System.Windows.Forms.RadioButton
    Friend WithEvents Gb05_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt05_04 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt05_05 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt05_06 As System.Windows.Forms.RadioButton
    Friend WithEvents Gb05_2 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt05_07 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt05_08 As System.Windows.Forms.RadioButton
    Friend WithEvents Gb05_3 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt05_30 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt05_31 As System.Windows.Forms.RadioButton
    Friend WithEvents Gb05_4 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt05_20 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt05_21 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt05_22 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl05_00 As System.Windows.Forms.Label
    Friend WithEvents Grid05_0 As VELNONIA.AEC_GRID
    Friend WithEvents Lbl05_01 As System.Windows.Forms.Label
    Friend WithEvents Grid05_1 As VELNONIA.AEC_GRID
    Friend WithEvents Lbl05_02 As System.Windows.Forms.Label
    Friend WithEvents Grid05_2 As VELNONIA.AEC_GRID
    Friend WithEvents Gb06_0 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt06_00 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt06_01 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt06_02 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl06_00 As System.Windows.Forms.Label
    Friend WithEvents Txt06_01 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl06_01 As System.Windows.Forms.Label
    Friend WithEvents Lbl06_02 As System.Windows.Forms.Label
    Friend WithEvents Lbl06_03 As System.Windows.Forms.Label
    Friend WithEvents Lbl06_04 As System.Windows.Forms.Label
    Friend WithEvents Txt06_02 As System.Windows.Forms.TextBox
    Friend WithEvents Txt06_03 As System.Windows.Forms.TextBox
    Friend WithEvents Txt06_07 As System.Windows.Forms.TextBox
    Friend WithEvents Txt06_08 As System.Windows.Forms.TextBox
    Friend WithEvents Gb06_1 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl06_05 As System.Windows.Forms.Label
    Friend WithEvents Txt06_04 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl06_06 As System.Windows.Forms.Label
    Friend WithEvents Txt06_05 As System.Windows.Forms.TextBox
    Friend WithEvents Gb06_4 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt06_03 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt06_04 As System.Windows.Forms.RadioButton
    Friend WithEvents Lbl06_07 As System.Windows.Forms.Label
    Friend WithEvents Txt06_00 As System.Windows.Forms.TextBox
    Friend WithEvents Gb06_5 As System.Windows.Forms.GroupBox
    Friend WithEvents Tab_P06 As System.Windows.Forms.TabControl
    Friend WithEvents TabP06_0 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl06_08 As System.Windows.Forms.Label
    Friend WithEvents Txt06_06_0 As System.Windows.Forms.TextBox
    Friend WithEvents Grid06_0 As VELNONIA.AEC_GRID
    Friend WithEvents TabP06_1 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl06_09 As System.Windows.Forms.Label
    Friend WithEvents Txt06_06_1 As System.Windows.Forms.TextBox
    Friend WithEvents Grid06_1 As VELNONIA.AEC_GRID
    Friend WithEvents TabP06_2 As System.Windows.Forms.TabPage
    Friend WithEvents Lbl06_10 As System.Windows.Forms.Label
    Friend WithEvents Txt06_06_2 As System.Windows.Forms.TextBox
    Friend WithEvents Grid06_2 As VELNONIA.AEC_GRID
    Friend WithEvents Tab_P07 As System.Windows.Forms.TabControl
    Friend WithEvents TabP07_0 As System.Windows.Forms.TabPage
    Friend WithEvents Chk07_0 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk07_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Grid07_0 As VELNONIA.AEC_GRID
    Friend WithEvents TabP07_1 As System.Windows.Forms.TabPage
    Friend WithEvents Chk07_2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk07_3 As System.Windows.Forms.CheckBox
    Friend WithEvents Grid07_1 As VELNONIA.AEC_GRID
    Friend WithEvents Pic07 As System.Windows.Forms.PictureBox
End Class
