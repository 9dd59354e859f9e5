Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.Panel1.Controls.Add(Me.Lbl_cwg204)
        Me.Panel1.Controls.Add(Me.Lbl_cwg203)
        Me.Panel1.Controls.Add(Me.ShapeContainer41)
        Me.Panel1.Location = New System.Drawing.Point(258, 18)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(152, 19)
        Me.Panel1.TabIndex = 20
        '
        'Lbl_cwg205
        '
        Me.Lbl_cwg205.AutoSize = True
        Me.Lbl_cwg205.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg205.Name = "Lbl_cwg205"
        Me.Lbl_cwg205.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg205.TabIndex = 16
        Me.Lbl_cwg205.Text = "1.000"
        '
        'Lbl_cwg204
        '
        Me.Lbl_cwg204.AutoSize = True
        Me.Lbl_cwg204.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg204.Name = "Lbl_cwg204"
        Me.Lbl_cwg204.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg204.TabIndex = 15
        Me.Lbl_cwg204.Text = "≦"
        '
        'Lbl_cwg203
        '
        Me.Lbl_cwg203.AutoSize = True
        Me.Lbl_cwg203.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg203.Name = "Lbl_cwg203"
        Me.Lbl_cwg203.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg203.TabIndex = 14
        Me.Lbl_cwg203.Text = "*.***"
        '
        'ShapeContainer41
        '
        Me.ShapeContainer41.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer41.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer41.Name = "ShapeContainer41"
        Me.ShapeContainer41.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg208})
        Me.ShapeContainer41.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer41.TabIndex = 17
        Me.ShapeContainer41.TabStop = False
        '
        'Lin_CWg208
        '
        Me.Lin_CWg208.Name = "Lin_CWg208"
        Me.Lin_CWg208.X1 = 0
        Me.Lin_CWg208.X2 = 150
        Me.Lin_CWg208.Y1 = 16
        Me.Lin_CWg208.Y2 = 0
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Lbl_cwg105)
        Me.Panel91.Controls.Add(Me.Lbl_cwg104)
        Me.Panel91.Controls.Add(Me.Lbl_cwg103)
        Me.Panel91.Controls.Add(Me.ShapeContainer37)
        Me.Panel91.Location = New System.Drawing.Point(108, 18)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(152, 19)
        Me.Panel91.TabIndex = 19
        '
        'Lbl_cwg105
        '
        Me.Lbl_cwg105.AutoSize = True
        Me.Lbl_cwg105.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg105.Name = "Lbl_cwg105"
        Me.Lbl_cwg105.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg105.TabIndex = 13
        Me.Lbl_cwg105.Text = "1.000"
        '
        'Lbl_cwg104
        '
        Me.Lbl_cwg104.AutoSize = True
        Me.Lbl_cwg104.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg104.Name = "Lbl_cwg104"
        Me.Lbl_cwg104.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg104.TabIndex = 12
        Me.Lbl_cwg104.Text = "≦"
        '
        'Lbl_cwg103
        '
        Me.Lbl_cwg103.AutoSize = True
        Me.Lbl_cwg103.Location = New System.Drawing.Point(25, 3)
        Me.Lbl_cwg103.Name = "Lbl_cwg103"
        Me.Lbl_cwg103.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg103.TabIndex = 11
        Me.Lbl_cwg103.Text = "*.***"
        '
        'ShapeContainer37
        '
        Me.ShapeContainer37.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer37.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer37.Name = "ShapeContainer37"
        Me.ShapeContainer37.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg108})
        Me.ShapeContainer37.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer37.TabIndex = 14
        Me.ShapeContainer37.TabStop = False
        '
        'Lin_CWg108
        '
        Me.Lin_CWg108.Name = "Lin_CWg108"
        Me.Lin_CWg108.X1 = 0
        Me.Lin_CWg108.X2 = 150
        Me.Lin_CWg108.Y1 = 16
        Me.Lin_CWg108.Y2 = 0
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Lbl_cwg108)
        Me.Panel93.Controls.Add(Me.Lbl_cwg107)
        Me.Panel93.Controls.Add(Me.Lbl_cwg106)
        Me.Panel93.Controls.Add(Me.ShapeContainer38)
        Me.Panel93.Location = New System.Drawing.Point(108, 36)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(152, 19)
        Me.Panel93.TabIndex = 21
        '
        'Lbl_cwg108
        '
        Me.Lbl_cwg108.AutoSize = True
        Me.Lbl_cwg108.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg108.Name = "Lbl_cwg108"
        Me.Lbl_cwg108.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg108.TabIndex = 10
        Me.Lbl_cwg108.Text = "*.******"
        '
        'Lbl_cwg107
        '
        Me.Lbl_cwg107.AutoSize = True
        Me.Lbl_cwg107.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg107.Name = "Lbl_cwg107"
        Me.Lbl_cwg107.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg107.TabIndex = 9
        Me.Lbl_cwg107.Text = "≦"
        '
        'Lbl_cwg106
        '
        Me.Lbl_cwg106.AutoSize = True
        Me.Lbl_cwg106.Location = New System.Drawing.Point(7, 3)
        Me.Lbl_cwg106.Name = "Lbl_cwg106"
        Me.Lbl_cwg106.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg106.TabIndex = 8
        Me.Lbl_cwg106.Text = "*.******"
        '
        'ShapeContainer38
        '
        Me.ShapeContainer38.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer38.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer38.Name = "ShapeContainer38"
        Me.ShapeContainer38.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg109})
        Me.ShapeContainer38.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer38.TabIndex = 11
        Me.ShapeContainer38.TabStop = False
        '
        'Lin_CWg109
        '
        Me.Lin_CWg109.Name = "Lin_CWg109"
        Me.Lin_CWg109.X1 = 0
        Me.Lin_CWg109.X2 = 150
        Me.Lin_CWg109.Y1 = 16
        Me.Lin_CWg109.Y2 = 0
        '
        'Panel90
        '
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Lbl_cwg202)
        Me.Panel90.Controls.Add(Me.Lbl_cwg201)
        Me.Panel90.Controls.Add(Me.Lbl_cwg200)
        Me.Panel90.Controls.Add(Me.ShapeContainer40)
        Me.Panel90.Location = New System.Drawing.Point(258, 0)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(152, 19)
        Me.Panel90.TabIndex = 18
        '
        'Lbl_cwg202
        '
        Me.Lbl_cwg202.AutoSize = True
        Me.Lbl_cwg202.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg202.Name = "Lbl_cwg202"
        Me.Lbl_cwg202.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg202.TabIndex = 16
        Me.Lbl_cwg202.Text = "1.000"
        '
        'Lbl_cwg201
        '
        Me.Lbl_cwg201.AutoSize = True
        Me.Lbl_cwg201.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg201.Name = "Lbl_cwg201"
        Me.Lbl_cwg201.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg201.TabIndex = 15
        Me.Lbl_cwg201.Text = "≦"
        '
        'Lbl_cwg200
        '
        Me.Lbl_cwg200.AutoSize = True
        Me.Lbl_cwg200.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg200.Name = "Lbl_cwg200"
        Me.Lbl_cwg200.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg200.TabIndex = 14
        Me.Lbl_cwg200.Text = "*.***"
        '
        'ShapeContainer40
        '
        Me.ShapeContainer40.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer40.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer40.Name = "ShapeContainer40"
        Me.ShapeContainer40.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg207})
        Me.ShapeContainer40.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer40.TabIndex = 17
        Me.ShapeContainer40.TabStop = False
        '
        'Lin_CWg207
        '
        Me.Lin_CWg207.Name = "Lin_CWg207"
        Me.Lin_CWg207.X1 = 0
        Me.Lin_CWg207.X2 = 150
        Me.Lin_CWg207.Y1 = 16
        Me.Lin_CWg207.Y2 = 0
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label76)
        Me.Panel57.Location = New System.Drawing.Point(1, 36)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(37, 55)
        Me.Panel57.TabIndex = 13
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(3, 17)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(29, 25)
        Me.Label76.TabIndex = 2
        Me.Label76.Text = "使用限界"
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label75)
        Me.Panel56.Location = New System.Drawing.Point(37, 72)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(72, 19)
        Me.Panel56.TabIndex = 11
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(15, 3)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(41, 12)
        Me.Label75.TabIndex = 2
        Me.Label75.Text = "塩化物"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label72)
        Me.Panel34.Location = New System.Drawing.Point(37, 54)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(72, 19)
        Me.Panel34.TabIndex = 10
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(13, 3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(37, 12)
        Me.Label72.TabIndex = 2
        Me.Label72.Text = "せん断"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label73)
        Me.Panel39.Location = New System.Drawing.Point(37, 36)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(72, 19)
        Me.Panel39.TabIndex = 9
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(1, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 12)
        Me.Label73.TabIndex = 2
        Me.Label73.Text = "曲げひび割れ"
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label71)
        Me.Panel33.Location = New System.Drawing.Point(37, 18)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(72, 19)
        Me.Panel33.TabIndex = 8
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(13, 3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(37, 12)
        Me.Label71.TabIndex = 2
        Me.Label71.Text = "せん断"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label70)
        Me.Panel27.Location = New System.Drawing.Point(37, 0)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(72, 19)
        Me.Panel27.TabIndex = 7
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(19, 3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(27, 12)
        Me.Label70.TabIndex = 2
        Me.Label70.Text = "曲げ"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label68)
        Me.Panel15.Location = New System.Drawing.Point(1, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(37, 37)
        Me.Panel15.TabIndex = 6
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(4, 4)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(29, 25)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "終局限界"
        '
        'Panel89
        '
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Lbl_cwg102)
        Me.Panel89.Controls.Add(Me.Lbl_cwg101)
        Me.Panel89.Controls.Add(Me.Lbl_cwg100)
        Me.Panel89.Controls.Add(Me.ShapeContainer36)
        Me.Panel89.Location = New System.Drawing.Point(107, 0)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(152, 19)
        Me.Panel89.TabIndex = 17
        '
        'Lbl_cwg102
        '
        Me.Lbl_cwg102.AutoSize = True
        Me.Lbl_cwg102.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg102.Name = "Lbl_cwg102"
        Me.Lbl_cwg102.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg102.TabIndex = 13
        Me.Lbl_cwg102.Text = "1.000"
        '
        'Lbl_cwg101
        '
        Me.Lbl_cwg101.AutoSize = True
        Me.Lbl_cwg101.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg101.Name = "Lbl_cwg101"
        Me.Lbl_cwg101.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg101.TabIndex = 12
        Me.Lbl_cwg101.Text = "≦"
        '
        'Lbl_cwg100
        '
        Me.Lbl_cwg100.AutoSize = True
        Me.Lbl_cwg100.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg100.Name = "Lbl_cwg100"
        Me.Lbl_cwg100.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg100.TabIndex = 11
        Me.Lbl_cwg100.Text = "*.***"
        '
        'ShapeContainer36
        '
        Me.ShapeContainer36.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer36.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer36.Name = "ShapeContainer36"
        Me.ShapeContainer36.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg107})
        Me.ShapeContainer36.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer36.TabIndex = 14
        Me.ShapeContainer36.TabStop = False
        '
        'Lin_CWg107
        '
        Me.Lin_CWg107.Name = "Lin_CWg107"
        Me.Lin_CWg107.X1 = 0
        Me.Lin_CWg107.X2 = 150
        Me.Lin_CWg107.Y1 = 16
        Me.Lin_CWg107.Y2 = 0
        '
        'Pnl_gm510
        '
        Me.Pnl_gm510.Controls.Add(Me.Panel109)
        Me.Pnl_gm510.Controls.Add(Me.Panel114)
        Me.Pnl_gm510.Location = New System.Drawing.Point(9, 295)
        Me.Pnl_gm510.Name = "Pnl_gm510"
        Me.Pnl_gm510.Size = New System.Drawing.Size(311, 41)
        Me.Pnl_gm510.TabIndex = 34
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Cmb_Edt00)
        Me.Panel109.Controls.Add(Me.GridofTKK00)
        Me.Panel109.Controls.Add(Me.Label102)
        Me.Panel109.Location = New System.Drawing.Point(0, 20)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(302, 21)
        Me.Panel109.TabIndex = 19
        '
        'Cmb_Edt00
        '
        Me.Cmb_Edt00.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edt00.FormattingEnabled = True
        Me.Cmb_Edt00.Location = New System.Drawing.Point(239, -1)
        Me.Cmb_Edt00.Name = "Cmb_Edt00"
        Me.Cmb_Edt00.Size = New System.Drawing.Size(62, 20)
        Me.Cmb_Edt00.TabIndex = 3
        '
        'GridofTKK00
        '
        Me.GridofTKK00.AEC_Cell_Col_Flg = True
        Me.GridofTKK00.AEC_Cell_EditFlg = True
        Me.GridofTKK00.AEC_Cell_MAX_Value = 0
        Me.GridofTKK00.AEC_Cell_MIN_Value = 0
        Me.GridofTKK00.AEC_Cell_TxtEditFlg = True
        Me.GridofTKK00.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKK00.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKK00.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKK00.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKK00.AEC_EnterFlg = False
        Me.GridofTKK00.AEC_GridName = ""
        Me.GridofTKK00.AEC_Gyo_CFlg = False
        Me.GridofTKK00.AEC_Gyo_Nmax = 0
        Me.GridofTKK00.AEC_HelpMsgCtl = Nothing
        Me.GridofTKK00.AEC_HelpMsgFlag = False
        Me.GridofTKK00.Aec_Img_Click_Flg = True
        Me.GridofTKK00.AEC_Img_Enb_Change = 0
        Me.GridofTKK00.AEC_KeyCmdDelFlg = False
        Me.GridofTKK00.AEC_LeaveEv_Flg = 0
        Me.GridofTKK00.AEC_LineMenuFlag = False
        Me.GridofTKK00.AEC_LineNoFlag = False
        Me.GridofTKK00.AEC_RowCount = 0
        Me.GridofTKK00.AEC_SelectCellColor_Flg = False
        Me.GridofTKK00.AllowUserToAddRows = False
        Me.GridofTKK00.AllowUserToDeleteRows = False
        Me.GridofTKK00.AllowUserToResizeColumns = False
        Me.GridofTKK00.AllowUserToResizeRows = False
        Me.GridofTKK00.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK00.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofTKK00.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKK00.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofTKK00.Location = New System.Drawing.Point(133, -1)
        Me.GridofTKK00.Name = "GridofTKK00"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK00.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofTKK00.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKK00.RowTemplate.Height = 18
        Me.GridofTKK00.ShowCellToolTips = False
        Me.GridofTKK00.Size = New System.Drawing.Size(62, 20)
        Me.GridofTKK00.TabIndex = 4
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(86, 3)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(41, 12)
        Me.Label102.TabIndex = 2
        Me.Label102.Text = "鉄筋径"
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.Lbl_KJ500)
        Me.Panel114.Location = New System.Drawing.Point(0, 0)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(302, 21)
        Me.Panel114.TabIndex = 4
        '
        'Lbl_KJ500
        '
        Me.Lbl_KJ500.AutoSize = True
        Me.Lbl_KJ500.Location = New System.Drawing.Point(40, 4)
        Me.Lbl_KJ500.Name = "Lbl_KJ500"
        Me.Lbl_KJ500.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_KJ500.TabIndex = 2
        Me.Lbl_KJ500.Text = "検討条件"
        '
        'Pnl_gm503
        '
        Me.Pnl_gm503.Controls.Add(Me.Panel25)
        Me.Pnl_gm503.Controls.Add(Me.Panel37)
        Me.Pnl_gm503.Controls.Add(Me.Panel61)
        Me.Pnl_gm503.Controls.Add(Me.Panel139)
        Me.Pnl_gm503.Controls.Add(Me.Panel138)
        Me.Pnl_gm503.Controls.Add(Me.Panel132)
        Me.Pnl_gm503.Controls.Add(Me.Panel136)
        Me.Pnl_gm503.Controls.Add(Me.Panel148)
        Me.Pnl_gm503.Controls.Add(Me.Panel149)
        Me.Pnl_gm503.Location = New System.Drawing.Point(453, 144)
        Me.Pnl_gm503.Name = "Pnl_gm503"
        Me.Pnl_gm503.Size = New System.Drawing.Size(417, 115)
        Me.Pnl_gm503.TabIndex = 31
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Lbl_cwk208)
        Me.Panel25.Controls.Add(Me.Label127)
        Me.Panel25.Controls.Add(Me.Lbl_cwk207)
        Me.Panel25.Controls.Add(Me.Lbl_cwk206)
        Me.Panel25.Controls.Add(Me.Label137)
        Me.Panel25.Location = New System.Drawing.Point(259, 72)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(152, 37)
        Me.Panel25.TabIndex = 35
        '
        'Lbl_cwk208
        '
        Me.Lbl_cwk208.AutoSize = True
        Me.Lbl_cwk208.Location = New System.Drawing.Point(105, 21)
        Me.Lbl_cwk208.Name = "Lbl_cwk208"
        Me.Lbl_cwk208.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk208.TabIndex = 14
        Me.Lbl_cwk208.Text = "***.*"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(68, 20)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(33, 12)
        Me.Label127.TabIndex = 13
        Me.Label127.Text = "τa ="
        '
        'Lbl_cwk207
        '
        Me.Lbl_cwk207.AutoSize = True
        Me.Lbl_cwk207.Location = New System.Drawing.Point(35, 21)
        Me.Lbl_cwk207.Name = "Lbl_cwk207"
        Me.Lbl_cwk207.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwk207.TabIndex = 12
        Me.Lbl_cwk207.Text = "≦"
        '
        'Lbl_cwk206
        '
        Me.Lbl_cwk206.AutoSize = True
        Me.Lbl_cwk206.Location = New System.Drawing.Point(45, 4)
        Me.Lbl_cwk206.Name = "Lbl_cwk206"
        Me.Lbl_cwk206.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk206.TabIndex = 11
        Me.Lbl_cwk206.Text = "***.*"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(14, 3)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(27, 12)
        Me.Label137.TabIndex = 10
        Me.Label137.Text = "τ ="
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Lbl_cwk205)
        Me.Panel37.Controls.Add(Me.Label140)
        Me.Panel37.Controls.Add(Me.Lbl_cwk204)
        Me.Panel37.Controls.Add(Me.Lbl_cwk203)
        Me.Panel37.Controls.Add(Me.Label143)
        Me.Panel37.Location = New System.Drawing.Point(259, 36)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(152, 37)
        Me.Panel37.TabIndex = 34
        '
        'Lbl_cwk205
        '
        Me.Lbl_cwk205.AutoSize = True
        Me.Lbl_cwk205.Location = New System.Drawing.Point(105, 21)
        Me.Lbl_cwk205.Name = "Lbl_cwk205"
        Me.Lbl_cwk205.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk205.TabIndex = 14
        Me.Lbl_cwk205.Text = "***.*"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(63, 20)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(39, 12)
        Me.Label140.TabIndex = 13
        Me.Label140.Text = "σsa ="
        '
        'Lbl_cwk204
        '
        Me.Lbl_cwk204.AutoSize = True
        Me.Lbl_cwk204.Location = New System.Drawing.Point(35, 21)
        Me.Lbl_cwk204.Name = "Lbl_cwk204"
        Me.Lbl_cwk204.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwk204.TabIndex = 12
        Me.Lbl_cwk204.Text = "≦"
        '
        'Lbl_cwk203
        '
        Me.Lbl_cwk203.AutoSize = True
        Me.Lbl_cwk203.Location = New System.Drawing.Point(45, 4)
        Me.Lbl_cwk203.Name = "Lbl_cwk203"
        Me.Lbl_cwk203.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk203.TabIndex = 11
        Me.Lbl_cwk203.Text = "***.*"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(9, 3)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(33, 12)
        Me.Label143.TabIndex = 10
        Me.Label143.Text = "σs ="
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Lbl_cwk202)
        Me.Panel61.Controls.Add(Me.Label145)
        Me.Panel61.Controls.Add(Me.Lbl_cwk201)
        Me.Panel61.Controls.Add(Me.Lbl_cwk200)
        Me.Panel61.Controls.Add(Me.Label148)
        Me.Panel61.Location = New System.Drawing.Point(259, 0)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(152, 37)
        Me.Panel61.TabIndex = 33
        '
        'Lbl_cwk202
        '
        Me.Lbl_cwk202.AutoSize = True
        Me.Lbl_cwk202.Location = New System.Drawing.Point(105, 21)
        Me.Lbl_cwk202.Name = "Lbl_cwk202"
        Me.Lbl_cwk202.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk202.TabIndex = 9
        Me.Lbl_cwk202.Text = "***.*"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(63, 20)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(39, 12)
        Me.Label145.TabIndex = 8
        Me.Label145.Text = "σca ="
        '
        'Lbl_cwk201
        '
        Me.Lbl_cwk201.AutoSize = True
        Me.Lbl_cwk201.Location = New System.Drawing.Point(35, 21)
        Me.Lbl_cwk201.Name = "Lbl_cwk201"
        Me.Lbl_cwk201.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwk201.TabIndex = 7
        Me.Lbl_cwk201.Text = "≦"
        '
        'Lbl_cwk200
        '
        Me.Lbl_cwk200.AutoSize = True
        Me.Lbl_cwk200.Location = New System.Drawing.Point(45, 4)
        Me.Lbl_cwk200.Name = "Lbl_cwk200"
        Me.Lbl_cwk200.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk200.TabIndex = 6
        Me.Lbl_cwk200.Text = "***.*"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(9, 3)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(33, 12)
        Me.Label148.TabIndex = 5
        Me.Label148.Text = "σc ="
        '
        'Panel139
        '
        Me.Panel139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel139.Controls.Add(Me.Label129)
        Me.Panel139.Location = New System.Drawing.Point(1, 72)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(108, 37)
        Me.Panel139.TabIndex = 32
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(20, 6)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(74, 25)
        Me.Label129.TabIndex = 2
        Me.Label129.Text = "コンクリートのせん断応力度"
        '
        'Panel138
        '
        Me.Panel138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel138.Controls.Add(Me.Label128)
        Me.Panel138.Location = New System.Drawing.Point(1, 36)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(108, 37)
        Me.Panel138.TabIndex = 31
        '
        'Label128
        '
        Me.Label128.Location = New System.Drawing.Point(20, 6)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(67, 25)
        Me.Label128.TabIndex = 2
        Me.Label128.Text = "鉄筋の　　　引張応力度"
        '
        'Panel132
        '
        Me.Panel132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel132.Controls.Add(Me.Lbl_cwk108)
        Me.Panel132.Controls.Add(Me.Label124)
        Me.Panel132.Controls.Add(Me.Lbl_cwk107)
        Me.Panel132.Controls.Add(Me.Lbl_cwk106)
        Me.Panel132.Controls.Add(Me.Label65)
        Me.Panel132.Location = New System.Drawing.Point(108, 72)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(152, 37)
        Me.Panel132.TabIndex = 23
        '
        'Lbl_cwk108
        '
        Me.Lbl_cwk108.AutoSize = True
        Me.Lbl_cwk108.Location = New System.Drawing.Point(105, 21)
        Me.Lbl_cwk108.Name = "Lbl_cwk108"
        Me.Lbl_cwk108.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk108.TabIndex = 14
        Me.Lbl_cwk108.Text = "***.*"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(68, 20)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(33, 12)
        Me.Label124.TabIndex = 13
        Me.Label124.Text = "τa ="
        '
        'Lbl_cwk107
        '
        Me.Lbl_cwk107.AutoSize = True
        Me.Lbl_cwk107.Location = New System.Drawing.Point(35, 21)
        Me.Lbl_cwk107.Name = "Lbl_cwk107"
        Me.Lbl_cwk107.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwk107.TabIndex = 12
        Me.Lbl_cwk107.Text = "≦"
        '
        'Lbl_cwk106
        '
        Me.Lbl_cwk106.AutoSize = True
        Me.Lbl_cwk106.Location = New System.Drawing.Point(45, 4)
        Me.Lbl_cwk106.Name = "Lbl_cwk106"
        Me.Lbl_cwk106.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk106.TabIndex = 11
        Me.Lbl_cwk106.Text = "***.*"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(14, 3)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(27, 12)
        Me.Label65.TabIndex = 10
        Me.Label65.Text = "τ ="
        '
        'Panel136
        '
        Me.Panel136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel136.Controls.Add(Me.Lbl_cwk105)
        Me.Panel136.Controls.Add(Me.Label122)
        Me.Panel136.Controls.Add(Me.Lbl_cwk104)
        Me.Panel136.Controls.Add(Me.Lbl_cwk103)
        Me.Panel136.Controls.Add(Me.Label62)
        Me.Panel136.Location = New System.Drawing.Point(108, 36)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(152, 37)
        Me.Panel136.TabIndex = 21
        '
        'Lbl_cwk105
        '
        Me.Lbl_cwk105.AutoSize = True
        Me.Lbl_cwk105.Location = New System.Drawing.Point(105, 21)
        Me.Lbl_cwk105.Name = "Lbl_cwk105"
        Me.Lbl_cwk105.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk105.TabIndex = 14
        Me.Lbl_cwk105.Text = "***.*"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(63, 20)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(39, 12)
        Me.Label122.TabIndex = 13
        Me.Label122.Text = "σsa ="
        '
        'Lbl_cwk104
        '
        Me.Lbl_cwk104.AutoSize = True
        Me.Lbl_cwk104.Location = New System.Drawing.Point(35, 21)
        Me.Lbl_cwk104.Name = "Lbl_cwk104"
        Me.Lbl_cwk104.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwk104.TabIndex = 12
        Me.Lbl_cwk104.Text = "≦"
        '
        'Lbl_cwk103
        '
        Me.Lbl_cwk103.AutoSize = True
        Me.Lbl_cwk103.Location = New System.Drawing.Point(45, 4)
        Me.Lbl_cwk103.Name = "Lbl_cwk103"
        Me.Lbl_cwk103.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk103.TabIndex = 11
        Me.Lbl_cwk103.Text = "***.*"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(9, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(33, 12)
        Me.Label62.TabIndex = 10
        Me.Label62.Text = "σs ="
        '
        'Panel148
        '
        Me.Panel148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel148.Controls.Add(Me.Label138)
        Me.Panel148.Location = New System.Drawing.Point(1, 0)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(108, 37)
        Me.Panel148.TabIndex = 6
        '
        'Label138
        '
        Me.Label138.Location = New System.Drawing.Point(20, 6)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(67, 25)
        Me.Label138.TabIndex = 2
        Me.Label138.Text = "コンクリートの圧縮応力度"
        '
        'Panel149
        '
        Me.Panel149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel149.Controls.Add(Me.Lbl_cwk102)
        Me.Panel149.Controls.Add(Me.Label59)
        Me.Panel149.Controls.Add(Me.Lbl_cwk101)
        Me.Panel149.Controls.Add(Me.Lbl_cwk100)
        Me.Panel149.Controls.Add(Me.Label56)
        Me.Panel149.Location = New System.Drawing.Point(108, 0)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(152, 37)
        Me.Panel149.TabIndex = 17
        '
        'Lbl_cwk102
        '
        Me.Lbl_cwk102.AutoSize = True
        Me.Lbl_cwk102.Location = New System.Drawing.Point(105, 21)
        Me.Lbl_cwk102.Name = "Lbl_cwk102"
        Me.Lbl_cwk102.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk102.TabIndex = 9
        Me.Lbl_cwk102.Text = "***.*"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(63, 20)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(39, 12)
        Me.Label59.TabIndex = 8
        Me.Label59.Text = "σca ="
        '
        'Lbl_cwk101
        '
        Me.Lbl_cwk101.AutoSize = True
        Me.Lbl_cwk101.Location = New System.Drawing.Point(35, 21)
        Me.Lbl_cwk101.Name = "Lbl_cwk101"
        Me.Lbl_cwk101.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwk101.TabIndex = 7
        Me.Lbl_cwk101.Text = "≦"
        '
        'Lbl_cwk100
        '
        Me.Lbl_cwk100.AutoSize = True
        Me.Lbl_cwk100.Location = New System.Drawing.Point(45, 4)
        Me.Lbl_cwk100.Name = "Lbl_cwk100"
        Me.Lbl_cwk100.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk100.TabIndex = 6
        Me.Lbl_cwk100.Text = "***.*"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(9, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(33, 12)
        Me.Label56.TabIndex = 5
        Me.Label56.Text = "σc ="
        '
        'Pnl_gm500
        '
        Me.Pnl_gm500.Controls.Add(Me.Btn_gm501)
        Me.Pnl_gm500.Controls.Add(Me.Btn_gm500)
        Me.Pnl_gm500.Controls.Add(Me.Cmb_Lst05)
        Me.Pnl_gm500.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm500.Name = "Pnl_gm500"
        Me.Pnl_gm500.Size = New System.Drawing.Size(108, 41)
        Me.Pnl_gm500.TabIndex = 0
        '
        'Btn_gm501
        '
        Me.Btn_gm501.Location = New System.Drawing.Point(54, 20)
        Me.Btn_gm501.Name = "Btn_gm501"
        Me.Btn_gm501.Size = New System.Drawing.Size(55, 22)
        Me.Btn_gm501.TabIndex = 3
        Me.Btn_gm501.Text = ">"
        Me.Btn_gm501.UseVisualStyleBackColor = True
        '
        'Btn_gm500
        '
        Me.Btn_gm500.Location = New System.Drawing.Point(0, 20)
        Me.Btn_gm500.Name = "Btn_gm500"
        Me.Btn_gm500.Size = New System.Drawing.Size(55, 22)
        Me.Btn_gm500.TabIndex = 2
        Me.Btn_gm500.Text = "<"
        Me.Btn_gm500.UseVisualStyleBackColor = True
        '
        'Cmb_Lst05
        '
        Me.Cmb_Lst05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst05.FormattingEnabled = True
        Me.Cmb_Lst05.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst05.Name = "Cmb_Lst05"
        Me.Cmb_Lst05.Size = New System.Drawing.Size(107, 20)
        Me.Cmb_Lst05.TabIndex = 1
        '
        'Pnl_gm504
        '
        Me.Pnl_gm504.Controls.Add(Me.Panel111)
        Me.Pnl_gm504.Controls.Add(Me.Panel113)
        Me.Pnl_gm504.Controls.Add(Me.Panel117)
        Me.Pnl_gm504.Controls.Add(Me.Panel134)
        Me.Pnl_gm504.Controls.Add(Me.Panel140)
        Me.Pnl_gm504.Controls.Add(Me.Panel141)
        Me.Pnl_gm504.Location = New System.Drawing.Point(452, 23)
        Me.Pnl_gm504.Name = "Pnl_gm504"
        Me.Pnl_gm504.Size = New System.Drawing.Size(417, 115)
        Me.Pnl_gm504.TabIndex = 32
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Label98)
        Me.Panel111.Location = New System.Drawing.Point(1, 72)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(108, 37)
        Me.Panel111.TabIndex = 32
        '
        'Label98
        '
        Me.Label98.Location = New System.Drawing.Point(20, 6)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(74, 25)
        Me.Label98.TabIndex = 2
        Me.Label98.Text = "コンクリートのせん断応力度"
        '
        'Panel113
        '
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.Label100)
        Me.Panel113.Location = New System.Drawing.Point(1, 36)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(108, 37)
        Me.Panel113.TabIndex = 31
        '
        'Label100
        '
        Me.Label100.Location = New System.Drawing.Point(20, 6)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(67, 25)
        Me.Label100.TabIndex = 2
        Me.Label100.Text = "鉄筋の　　　引張応力度"
        '
        'Panel117
        '
        Me.Panel117.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel117.Controls.Add(Me.Lbl_cwk007)
        Me.Panel117.Controls.Add(Me.Lbl_cwk008)
        Me.Panel117.Controls.Add(Me.Lbl_cwk006)
        Me.Panel117.Controls.Add(Me.Label52)
        Me.Panel117.Controls.Add(Me.Label54)
        Me.Panel117.Location = New System.Drawing.Point(108, 72)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(302, 37)
        Me.Panel117.TabIndex = 23
        '
        'Lbl_cwk007
        '
        Me.Lbl_cwk007.AutoSize = True
        Me.Lbl_cwk007.Location = New System.Drawing.Point(128, 14)
        Me.Lbl_cwk007.Name = "Lbl_cwk007"
        Me.Lbl_cwk007.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwk007.TabIndex = 7
        Me.Lbl_cwk007.Text = "≦"
        '
        'Lbl_cwk008
        '
        Me.Lbl_cwk008.AutoSize = True
        Me.Lbl_cwk008.Location = New System.Drawing.Point(214, 13)
        Me.Lbl_cwk008.Name = "Lbl_cwk008"
        Me.Lbl_cwk008.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk008.TabIndex = 10
        Me.Lbl_cwk008.Text = "***.*"
        '
        'Lbl_cwk006
        '
        Me.Lbl_cwk006.AutoSize = True
        Me.Lbl_cwk006.Location = New System.Drawing.Point(72, 13)
        Me.Lbl_cwk006.Name = "Lbl_cwk006"
        Me.Lbl_cwk006.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk006.TabIndex = 9
        Me.Lbl_cwk006.Text = "***.*"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(177, 12)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(33, 12)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "τa ="
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(41, 12)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(27, 12)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "τ ="
        '
        'Panel134
        '
        Me.Panel134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel134.Controls.Add(Me.Lbl_cwk004)
        Me.Panel134.Controls.Add(Me.Lbl_cwk005)
        Me.Panel134.Controls.Add(Me.Lbl_cwk003)
        Me.Panel134.Controls.Add(Me.Label18)
        Me.Panel134.Controls.Add(Me.Label23)
        Me.Panel134.Location = New System.Drawing.Point(108, 36)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(302, 37)
        Me.Panel134.TabIndex = 21
        '
        'Lbl_cwk004
        '
        Me.Lbl_cwk004.AutoSize = True
        Me.Lbl_cwk004.Location = New System.Drawing.Point(128, 13)
        Me.Lbl_cwk004.Name = "Lbl_cwk004"
        Me.Lbl_cwk004.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwk004.TabIndex = 7
        Me.Lbl_cwk004.Text = "≦"
        '
        'Lbl_cwk005
        '
        Me.Lbl_cwk005.AutoSize = True
        Me.Lbl_cwk005.Location = New System.Drawing.Point(214, 12)
        Me.Lbl_cwk005.Name = "Lbl_cwk005"
        Me.Lbl_cwk005.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk005.TabIndex = 10
        Me.Lbl_cwk005.Text = "***.*"
        '
        'Lbl_cwk003
        '
        Me.Lbl_cwk003.AutoSize = True
        Me.Lbl_cwk003.Location = New System.Drawing.Point(72, 12)
        Me.Lbl_cwk003.Name = "Lbl_cwk003"
        Me.Lbl_cwk003.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk003.TabIndex = 9
        Me.Lbl_cwk003.Text = "***.*"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(172, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(39, 12)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "σsa ="
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(36, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 12)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "σs ="
        '
        'Panel140
        '
        Me.Panel140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel140.Controls.Add(Me.Label125)
        Me.Panel140.Location = New System.Drawing.Point(1, 0)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(108, 37)
        Me.Panel140.TabIndex = 6
    End Sub

End Class
