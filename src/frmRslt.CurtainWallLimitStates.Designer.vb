Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'Panel135
        '
        Me.Panel135.Controls.Add(Me.Lbl_cwg021)
        Me.Panel135.Controls.Add(Me.ShapeContainer28)
        Me.Panel135.Location = New System.Drawing.Point(108, 126)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(302, 19)
        Me.Panel135.TabIndex = 36
        '
        'Lbl_cwg023
        '
        Me.Lbl_cwg023.AutoSize = True
        Me.Lbl_cwg023.Location = New System.Drawing.Point(169, 3)
        Me.Lbl_cwg023.Name = "Lbl_cwg023"
        Me.Lbl_cwg023.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg023.TabIndex = 10
        Me.Lbl_cwg023.Text = "1.000"
        '
        'Lbl_cwg022
        '
        Me.Lbl_cwg022.AutoSize = True
        Me.Lbl_cwg022.Location = New System.Drawing.Point(142, 3)
        Me.Lbl_cwg022.Name = "Lbl_cwg022"
        Me.Lbl_cwg022.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg022.TabIndex = 9
        Me.Lbl_cwg022.Text = "≦"
        '
        'Lbl_cwg021
        '
        Me.Lbl_cwg021.AutoSize = True
        Me.Lbl_cwg021.Location = New System.Drawing.Point(101, 3)
        Me.Lbl_cwg021.Name = "Lbl_cwg021"
        Me.Lbl_cwg021.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg021.TabIndex = 8
        Me.Lbl_cwg021.Text = "*.***"
        '
        'ShapeContainer28
        '
        Me.ShapeContainer28.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer28.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer28.Name = "ShapeContainer28"
        Me.ShapeContainer28.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg003})
        Me.ShapeContainer28.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer28.TabIndex = 11
        Me.ShapeContainer28.TabStop = False
        '
        'Lin_CWg003
        '
        Me.Lin_CWg003.Name = "LineShape15"
        Me.Lin_CWg003.X1 = 1
        Me.Lin_CWg003.X2 = 300
        Me.Lin_CWg003.Y1 = 16
        Me.Lin_CWg003.Y2 = 0
        '
        'Panel107
        '
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.Label15)
        Me.Panel107.Location = New System.Drawing.Point(37, 126)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(21, 37)
        Me.Panel107.TabIndex = 35
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(1, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(14, 33)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "波の谷"
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.Label31)
        Me.Panel122.Location = New System.Drawing.Point(37, 90)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(21, 37)
        Me.Panel122.TabIndex = 34
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(2, 2)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 33)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "波の山"
        '
        'Panel105
        '
        Me.Panel105.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel105.Controls.Add(Me.Label13)
        Me.Panel105.Location = New System.Drawing.Point(57, 108)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(52, 19)
        Me.Panel105.TabIndex = 33
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "鉄筋"
        '
        'Panel104
        '
        Me.Panel104.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel104.Controls.Add(Me.Label9)
        Me.Panel104.Location = New System.Drawing.Point(57, 90)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(52, 19)
        Me.Panel104.TabIndex = 32
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 12)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "ｺﾝｸﾘｰﾄ"
        '
        'Panel101
        '
        Me.Panel101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel101.Controls.Add(Me.Label8)
        Me.Panel101.Location = New System.Drawing.Point(37, 180)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(72, 19)
        Me.Panel101.TabIndex = 31
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "波の谷"
        '
        'Panel100
        '
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.Label7)
        Me.Panel100.Location = New System.Drawing.Point(37, 162)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(72, 19)
        Me.Panel100.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 12)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "波の山"
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Lbl_cwg014)
        Me.Panel106.Controls.Add(Me.Lbl_cwg013)
        Me.Panel106.Controls.Add(Me.Lbl_cwg012)
        Me.Panel106.Controls.Add(Me.ShapeContainer32)
        Me.Panel106.Location = New System.Drawing.Point(108, 72)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(302, 19)
        Me.Panel106.TabIndex = 29
        '
        'Lbl_cwg014
        '
        Me.Lbl_cwg014.AutoSize = True
        Me.Lbl_cwg014.Location = New System.Drawing.Point(169, 3)
        Me.Lbl_cwg014.Name = "Lbl_cwg014"
        Me.Lbl_cwg014.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg014.TabIndex = 10
        Me.Lbl_cwg014.Text = "1.000"
        '
        'Lbl_cwg013
        '
        Me.Lbl_cwg013.AutoSize = True
        Me.Lbl_cwg013.Location = New System.Drawing.Point(142, 3)
        Me.Lbl_cwg013.Name = "Lbl_cwg013"
        Me.Lbl_cwg013.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg013.TabIndex = 9
        Me.Lbl_cwg013.Text = "≦"
        '
        'Lbl_cwg012
        '
        Me.Lbl_cwg012.AutoSize = True
        Me.Lbl_cwg012.Location = New System.Drawing.Point(101, 3)
        Me.Lbl_cwg012.Name = "Lbl_cwg012"
        Me.Lbl_cwg012.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg012.TabIndex = 8
        Me.Lbl_cwg012.Text = "*.***"
        '
        'ShapeContainer32
        '
        Me.ShapeContainer32.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer32.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer32.Name = "ShapeContainer32"
        Me.ShapeContainer32.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg000})
        Me.ShapeContainer32.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer32.TabIndex = 11
        Me.ShapeContainer32.TabStop = False
        '
        'Lin_CWg000
        '
        Me.Lin_CWg000.Name = "Lin_CWg000"
        Me.Lin_CWg000.X1 = 1
        Me.Lin_CWg000.X2 = 300
        Me.Lin_CWg000.Y1 = 16
        Me.Lin_CWg000.Y2 = 0
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.Lbl_cwg020)
        Me.Panel108.Controls.Add(Me.Lbl_cwg019)
        Me.Panel108.Controls.Add(Me.Lbl_cwg018)
        Me.Panel108.Controls.Add(Me.ShapeContainer27)
        Me.Panel108.Location = New System.Drawing.Point(108, 108)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(302, 19)
        Me.Panel108.TabIndex = 27
        '
        'Lbl_cwg020
        '
        Me.Lbl_cwg020.AutoSize = True
        Me.Lbl_cwg020.Location = New System.Drawing.Point(169, 3)
        Me.Lbl_cwg020.Name = "Lbl_cwg020"
        Me.Lbl_cwg020.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg020.TabIndex = 10
        Me.Lbl_cwg020.Text = "1.000"
        '
        'Lbl_cwg019
        '
        Me.Lbl_cwg019.AutoSize = True
        Me.Lbl_cwg019.Location = New System.Drawing.Point(142, 3)
        Me.Lbl_cwg019.Name = "Lbl_cwg019"
        Me.Lbl_cwg019.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg019.TabIndex = 9
        Me.Lbl_cwg019.Text = "≦"
        '
        'Lbl_cwg018
        '
        Me.Lbl_cwg018.AutoSize = True
        Me.Lbl_cwg018.Location = New System.Drawing.Point(101, 3)
        Me.Lbl_cwg018.Name = "Lbl_cwg018"
        Me.Lbl_cwg018.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg018.TabIndex = 8
        Me.Lbl_cwg018.Text = "*.***"
        '
        'ShapeContainer27
        '
        Me.ShapeContainer27.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer27.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer27.Name = "ShapeContainer27"
        Me.ShapeContainer27.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg002})
        Me.ShapeContainer27.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer27.TabIndex = 11
        Me.ShapeContainer27.TabStop = False
        '
        'Lin_CWg002
        '
        Me.Lin_CWg002.Name = "Lin_CWg002"
        Me.Lin_CWg002.X1 = 1
        Me.Lin_CWg002.X2 = 300
        Me.Lin_CWg002.Y1 = 16
        Me.Lin_CWg002.Y2 = 0
        '
        'Panel110
        '
        Me.Panel110.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel110.Controls.Add(Me.Lbl_cwg017)
        Me.Panel110.Controls.Add(Me.Lbl_cwg016)
        Me.Panel110.Controls.Add(Me.Lbl_cwg015)
        Me.Panel110.Controls.Add(Me.ShapeContainer26)
        Me.Panel110.Location = New System.Drawing.Point(108, 90)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(302, 19)
        Me.Panel110.TabIndex = 25
        '
        'Lbl_cwg017
        '
        Me.Lbl_cwg017.AutoSize = True
        Me.Lbl_cwg017.Location = New System.Drawing.Point(169, 3)
        Me.Lbl_cwg017.Name = "Lbl_cwg017"
        Me.Lbl_cwg017.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg017.TabIndex = 10
        Me.Lbl_cwg017.Text = "1.000"
        '
        'Lbl_cwg016
        '
        Me.Lbl_cwg016.AutoSize = True
        Me.Lbl_cwg016.Location = New System.Drawing.Point(142, 3)
        Me.Lbl_cwg016.Name = "Lbl_cwg016"
        Me.Lbl_cwg016.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg016.TabIndex = 9
        Me.Lbl_cwg016.Text = "≦"
        '
        'Lbl_cwg015
        '
        Me.Lbl_cwg015.AutoSize = True
        Me.Lbl_cwg015.Location = New System.Drawing.Point(101, 3)
        Me.Lbl_cwg015.Name = "Lbl_cwg015"
        Me.Lbl_cwg015.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg015.TabIndex = 8
        Me.Lbl_cwg015.Text = "*.***"
        '
        'ShapeContainer26
        '
        Me.ShapeContainer26.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer26.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer26.Name = "ShapeContainer26"
        Me.ShapeContainer26.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg001})
        Me.ShapeContainer26.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer26.TabIndex = 11
        Me.ShapeContainer26.TabStop = False
        '
        'Lin_CWg001
        '
        Me.Lin_CWg001.Name = "LineShape13"
        Me.Lin_CWg001.X1 = 0
        Me.Lin_CWg001.X2 = 299
        Me.Lin_CWg001.Y1 = 16
        Me.Lin_CWg001.Y2 = 0
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Lbl_cwg011)
        Me.Panel112.Controls.Add(Me.Lbl_cwg010)
        Me.Panel112.Controls.Add(Me.Lbl_cwg009)
        Me.Panel112.Controls.Add(Me.ShapeContainer47)
        Me.Panel112.Location = New System.Drawing.Point(108, 54)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(302, 19)
        Me.Panel112.TabIndex = 23
        '
        'Lbl_cwg011
        '
        Me.Lbl_cwg011.AutoSize = True
        Me.Lbl_cwg011.Location = New System.Drawing.Point(169, 3)
        Me.Lbl_cwg011.Name = "Lbl_cwg011"
        Me.Lbl_cwg011.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg011.TabIndex = 10
        Me.Lbl_cwg011.Text = "*.******"
        '
        'Lbl_cwg010
        '
        Me.Lbl_cwg010.AutoSize = True
        Me.Lbl_cwg010.Location = New System.Drawing.Point(142, 3)
        Me.Lbl_cwg010.Name = "Lbl_cwg010"
        Me.Lbl_cwg010.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg010.TabIndex = 9
        Me.Lbl_cwg010.Text = "≦"
        '
        'Lbl_cwg009
        '
        Me.Lbl_cwg009.AutoSize = True
        Me.Lbl_cwg009.Location = New System.Drawing.Point(83, 3)
        Me.Lbl_cwg009.Name = "Lbl_cwg009"
        Me.Lbl_cwg009.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg009.TabIndex = 8
        Me.Lbl_cwg009.Text = "*.******"
        '
        'ShapeContainer47
        '
        Me.ShapeContainer47.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer47.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer47.Name = "ShapeContainer47"
        Me.ShapeContainer47.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg010})
        Me.ShapeContainer47.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer47.TabIndex = 11
        Me.ShapeContainer47.TabStop = False
        '
        'Lin_CWg010
        '
        Me.Lin_CWg010.Name = "Lin_CWg010"
        Me.Lin_CWg010.X1 = 1
        Me.Lin_CWg010.X2 = 300
        Me.Lin_CWg010.Y1 = 16
        Me.Lin_CWg010.Y2 = 0
        '
        'Panel115
        '
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel115.Controls.Add(Me.Lbl_cwg005)
        Me.Panel115.Controls.Add(Me.Lbl_cwg004)
        Me.Panel115.Controls.Add(Me.Lbl_cwg003)
        Me.Panel115.Controls.Add(Me.ShapeContainer45)
        Me.Panel115.Location = New System.Drawing.Point(108, 18)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(302, 19)
        Me.Panel115.TabIndex = 19
        '
        'Lbl_cwg005
        '
        Me.Lbl_cwg005.AutoSize = True
        Me.Lbl_cwg005.Location = New System.Drawing.Point(169, 3)
        Me.Lbl_cwg005.Name = "Lbl_cwg005"
        Me.Lbl_cwg005.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg005.TabIndex = 7
        Me.Lbl_cwg005.Text = "1.000"
        '
        'Lbl_cwg004
        '
        Me.Lbl_cwg004.AutoSize = True
        Me.Lbl_cwg004.Location = New System.Drawing.Point(142, 3)
        Me.Lbl_cwg004.Name = "Lbl_cwg004"
        Me.Lbl_cwg004.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg004.TabIndex = 6
        Me.Lbl_cwg004.Text = "≦"
        '
        'Lbl_cwg003
        '
        Me.Lbl_cwg003.AutoSize = True
        Me.Lbl_cwg003.Location = New System.Drawing.Point(101, 3)
        Me.Lbl_cwg003.Name = "Lbl_cwg003"
        Me.Lbl_cwg003.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg003.TabIndex = 5
        Me.Lbl_cwg003.Text = "*.***"
        '
        'ShapeContainer45
        '
        Me.ShapeContainer45.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer45.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer45.Name = "ShapeContainer45"
        Me.ShapeContainer45.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg008})
        Me.ShapeContainer45.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer45.TabIndex = 8
        Me.ShapeContainer45.TabStop = False
        '
        'Lin_CWg008
        '
        Me.Lin_CWg008.Name = "Lin_CWg008"
        Me.Lin_CWg008.X1 = 1
        Me.Lin_CWg008.X2 = 300
        Me.Lin_CWg008.Y1 = 16
        Me.Lin_CWg008.Y2 = 0
        '
        'Panel116
        '
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.Lbl_cwg008)
        Me.Panel116.Controls.Add(Me.Lbl_cwg007)
        Me.Panel116.Controls.Add(Me.Lbl_cwg006)
        Me.Panel116.Controls.Add(Me.ShapeContainer46)
        Me.Panel116.Location = New System.Drawing.Point(108, 36)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(302, 19)
        Me.Panel116.TabIndex = 21
        '
        'Lbl_cwg008
        '
        Me.Lbl_cwg008.AutoSize = True
        Me.Lbl_cwg008.Location = New System.Drawing.Point(169, 3)
        Me.Lbl_cwg008.Name = "Lbl_cwg008"
        Me.Lbl_cwg008.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg008.TabIndex = 7
        Me.Lbl_cwg008.Text = "*.******"
        '
        'Lbl_cwg007
        '
        Me.Lbl_cwg007.AutoSize = True
        Me.Lbl_cwg007.Location = New System.Drawing.Point(142, 3)
        Me.Lbl_cwg007.Name = "Lbl_cwg007"
        Me.Lbl_cwg007.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg007.TabIndex = 6
        Me.Lbl_cwg007.Text = "≦"
        '
        'Lbl_cwg006
        '
        Me.Lbl_cwg006.AutoSize = True
        Me.Lbl_cwg006.Location = New System.Drawing.Point(83, 3)
        Me.Lbl_cwg006.Name = "Lbl_cwg006"
        Me.Lbl_cwg006.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg006.TabIndex = 5
        Me.Lbl_cwg006.Text = "*.******"
        '
        'ShapeContainer46
        '
        Me.ShapeContainer46.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer46.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer46.Name = "ShapeContainer46"
        Me.ShapeContainer46.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg009})
        Me.ShapeContainer46.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer46.TabIndex = 8
        Me.ShapeContainer46.TabStop = False
        '
        'Lin_CWg009
        '
        Me.Lin_CWg009.Name = "Lin_CWg009"
        Me.Lin_CWg009.X1 = 1
        Me.Lin_CWg009.X2 = 300
        Me.Lin_CWg009.Y1 = 16
        Me.Lin_CWg009.Y2 = 0
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.Label109)
        Me.Panel118.Location = New System.Drawing.Point(19, 162)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(19, 37)
        Me.Panel118.TabIndex = 16
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label109.Location = New System.Drawing.Point(1, 1)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(12, 36)
        Me.Label109.TabIndex = 2
        Me.Label109.Text = "せん断"
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.Label110)
        Me.Panel119.Location = New System.Drawing.Point(19, 90)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(19, 73)
        Me.Panel119.TabIndex = 15
        '
        'Label110
        '
        Me.Label110.Location = New System.Drawing.Point(1, 26)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(16, 29)
        Me.Label110.TabIndex = 2
        Me.Label110.Text = "曲げ"
        '
        'Panel120
        '
        Me.Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel120.Controls.Add(Me.Label111)
        Me.Panel120.Location = New System.Drawing.Point(1, 90)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(19, 109)
        Me.Panel120.TabIndex = 14
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(1, 31)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(15, 50)
        Me.Label111.TabIndex = 2
        Me.Label111.Text = "疲労限界"
        '
        'Panel121
        '
        Me.Panel121.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel121.Controls.Add(Me.Label112)
        Me.Panel121.Location = New System.Drawing.Point(1, 36)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(37, 55)
        Me.Panel121.TabIndex = 13
        '
        'Label112
        '
        Me.Label112.Location = New System.Drawing.Point(4, 13)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(29, 25)
        Me.Label112.TabIndex = 2
        Me.Label112.Text = "使用限界"
        '
        'Panel123
        '
        Me.Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel123.Controls.Add(Me.Label114)
        Me.Panel123.Location = New System.Drawing.Point(37, 72)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(72, 19)
        Me.Panel123.TabIndex = 11
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(15, 3)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(41, 12)
        Me.Label114.TabIndex = 2
        Me.Label114.Text = "塩化物"
        '
        'Panel124
        '
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.Label115)
        Me.Panel124.Location = New System.Drawing.Point(37, 54)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(72, 19)
        Me.Panel124.TabIndex = 10
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(13, 3)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(37, 12)
        Me.Label115.TabIndex = 2
        Me.Label115.Text = "せん断"
        '
        'Panel125
        '
        Me.Panel125.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel125.Controls.Add(Me.Label116)
        Me.Panel125.Location = New System.Drawing.Point(37, 36)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(72, 19)
        Me.Panel125.TabIndex = 9
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(1, 3)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(70, 12)
        Me.Label116.TabIndex = 2
        Me.Label116.Text = "曲げひび割れ"
        '
        'Panel126
        '
        Me.Panel126.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel126.Controls.Add(Me.Label117)
        Me.Panel126.Location = New System.Drawing.Point(37, 18)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(72, 19)
        Me.Panel126.TabIndex = 8
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(13, 3)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(37, 12)
        Me.Label117.TabIndex = 2
        Me.Label117.Text = "せん断"
        '
        'Panel127
        '
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.Label118)
        Me.Panel127.Location = New System.Drawing.Point(37, 0)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(72, 19)
        Me.Panel127.TabIndex = 7
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(19, 3)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(27, 12)
        Me.Label118.TabIndex = 2
        Me.Label118.Text = "曲げ"
        '
        'Panel128
        '
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.Label119)
        Me.Panel128.Location = New System.Drawing.Point(1, 0)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(37, 37)
        Me.Panel128.TabIndex = 6
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(4, 4)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(29, 25)
        Me.Label119.TabIndex = 2
        Me.Label119.Text = "終局限界"
        '
        'Panel129
        '
        Me.Panel129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel129.Controls.Add(Me.Lbl_cwg002)
        Me.Panel129.Controls.Add(Me.Lbl_cwg001)
        Me.Panel129.Controls.Add(Me.Lbl_cwg000)
        Me.Panel129.Controls.Add(Me.ShapeContainer44)
        Me.Panel129.Location = New System.Drawing.Point(108, 0)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(302, 19)
        Me.Panel129.TabIndex = 17
        '
        'Lbl_cwg002
        '
        Me.Lbl_cwg002.AutoSize = True
        Me.Lbl_cwg002.Location = New System.Drawing.Point(169, 3)
        Me.Lbl_cwg002.Name = "Lbl_cwg002"
        Me.Lbl_cwg002.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg002.TabIndex = 4
        Me.Lbl_cwg002.Text = "1.000"
        '
        'Lbl_cwg001
        '
        Me.Lbl_cwg001.AutoSize = True
        Me.Lbl_cwg001.Location = New System.Drawing.Point(142, 3)
        Me.Lbl_cwg001.Name = "Lbl_cwg001"
        Me.Lbl_cwg001.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg001.TabIndex = 3
        Me.Lbl_cwg001.Text = "≦"
        '
        'Lbl_cwg000
        '
        Me.Lbl_cwg000.AutoSize = True
        Me.Lbl_cwg000.Location = New System.Drawing.Point(101, 3)
        Me.Lbl_cwg000.Name = "Lbl_cwg000"
        Me.Lbl_cwg000.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg000.TabIndex = 2
        Me.Lbl_cwg000.Text = "*.***"
        '
        'ShapeContainer44
        '
        Me.ShapeContainer44.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer44.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer44.Name = "ShapeContainer44"
        Me.ShapeContainer44.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg007})
        Me.ShapeContainer44.Size = New System.Drawing.Size(300, 17)
        Me.ShapeContainer44.TabIndex = 5
        Me.ShapeContainer44.TabStop = False
        '
        'Lin_CWg007
        '
        Me.Lin_CWg007.Name = "Lin_CWg007"
        Me.Lin_CWg007.X1 = 1
        Me.Lin_CWg007.X2 = 300
        Me.Lin_CWg007.Y1 = 16
        Me.Lin_CWg007.Y2 = 0
        '
        'Pnl_gm511
        '
        Me.Pnl_gm511.Controls.Add(Me.Panel103)
        Me.Pnl_gm511.Controls.Add(Me.Panel71)
        Me.Pnl_gm511.Controls.Add(Me.Panel102)
        Me.Pnl_gm511.Location = New System.Drawing.Point(120, 14)
        Me.Pnl_gm511.Name = "Pnl_gm511"
        Me.Pnl_gm511.Size = New System.Drawing.Size(312, 41)
        Me.Pnl_gm511.TabIndex = 33
        '
        'Panel103
        '
        Me.Panel103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel103.Controls.Add(Me.Cmb_Edt01)
        Me.Panel103.Controls.Add(Me.Label95)
        Me.Panel103.Location = New System.Drawing.Point(0, 20)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(151, 21)
        Me.Panel103.TabIndex = 19
        '
        'Cmb_Edt01
        '
        Me.Cmb_Edt01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edt01.FormattingEnabled = True
        Me.Cmb_Edt01.Location = New System.Drawing.Point(88, -1)
        Me.Cmb_Edt01.Name = "Cmb_Edt01"
        Me.Cmb_Edt01.Size = New System.Drawing.Size(62, 20)
        Me.Cmb_Edt01.TabIndex = 3
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(25, 4)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(29, 12)
        Me.Label95.TabIndex = 2
        Me.Label95.Text = "海側"
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Lbl_KJ501)
        Me.Panel71.Controls.Add(Me.GridofTKK02)
        Me.Panel71.Controls.Add(Me.GridofTKK01)
        Me.Panel71.Location = New System.Drawing.Point(0, 0)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(302, 21)
        Me.Panel71.TabIndex = 4
        '
        'Lbl_KJ501
        '
        Me.Lbl_KJ501.AutoSize = True
        Me.Lbl_KJ501.Location = New System.Drawing.Point(40, 4)
        Me.Lbl_KJ501.Name = "Lbl_KJ501"
        Me.Lbl_KJ501.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_KJ501.TabIndex = 2
        Me.Lbl_KJ501.Text = "検討条件"
        '
        'GridofTKK02
        '
        Me.GridofTKK02.AEC_Cell_Col_Flg = True
        Me.GridofTKK02.AEC_Cell_EditFlg = True
        Me.GridofTKK02.AEC_Cell_MAX_Value = CType(0, Decimal)
        Me.GridofTKK02.AEC_Cell_MIN_Value = CType(0, Decimal)
        Me.GridofTKK02.AEC_Cell_TxtEditFlg = True
        Me.GridofTKK02.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKK02.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKK02.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKK02.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKK02.AEC_EnterFlg = False
        Me.GridofTKK02.AEC_GridName = ""
        Me.GridofTKK02.AEC_Gyo_CFlg = False
        Me.GridofTKK02.AEC_Gyo_Nmax = 0
        Me.GridofTKK02.AEC_HelpMsgCtl = Nothing
        Me.GridofTKK02.AEC_HelpMsgFlag = False
        Me.GridofTKK02.Aec_Img_Click_Flg = True
        Me.GridofTKK02.AEC_Img_Enb_Change = 0
        Me.GridofTKK02.AEC_KeyCmdDelFlg = False
        Me.GridofTKK02.AEC_LeaveEv_Flg = 0
        Me.GridofTKK02.AEC_LineMenuFlag = False
        Me.GridofTKK02.AEC_LineNoFlag = False
        Me.GridofTKK02.AEC_RowCount = 0
        Me.GridofTKK02.AEC_SelectCellColor_Flg = False
        Me.GridofTKK02.AllowUserToAddRows = False
        Me.GridofTKK02.AllowUserToDeleteRows = False
        Me.GridofTKK02.AllowUserToResizeColumns = False
        Me.GridofTKK02.AllowUserToResizeRows = False
        Me.GridofTKK02.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK02.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofTKK02.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKK02.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofTKK02.Location = New System.Drawing.Point(235, -4)
        Me.GridofTKK02.Name = "GridofTKK02"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK02.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofTKK02.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKK02.RowTemplate.Height = 18
        Me.GridofTKK02.ShowCellToolTips = False
        Me.GridofTKK02.Size = New System.Drawing.Size(62, 20)
        Me.GridofTKK02.TabIndex = 6
        '
        'GridofTKK01
        '
        Me.GridofTKK01.AEC_Cell_Col_Flg = True
        Me.GridofTKK01.AEC_Cell_EditFlg = True
        Me.GridofTKK01.AEC_Cell_MAX_Value = CType(0, Decimal)
        Me.GridofTKK01.AEC_Cell_MIN_Value = CType(0, Decimal)
        Me.GridofTKK01.AEC_Cell_TxtEditFlg = True
        Me.GridofTKK01.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofTKK01.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofTKK01.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofTKK01.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofTKK01.AEC_EnterFlg = False
        Me.GridofTKK01.AEC_GridName = ""
        Me.GridofTKK01.AEC_Gyo_CFlg = False
        Me.GridofTKK01.AEC_Gyo_Nmax = 0
        Me.GridofTKK01.AEC_HelpMsgCtl = Nothing
        Me.GridofTKK01.AEC_HelpMsgFlag = False
        Me.GridofTKK01.Aec_Img_Click_Flg = True
        Me.GridofTKK01.AEC_Img_Enb_Change = 0
        Me.GridofTKK01.AEC_KeyCmdDelFlg = False
        Me.GridofTKK01.AEC_LeaveEv_Flg = 0
        Me.GridofTKK01.AEC_LineMenuFlag = False
        Me.GridofTKK01.AEC_LineNoFlag = False
        Me.GridofTKK01.AEC_RowCount = 0
        Me.GridofTKK01.AEC_SelectCellColor_Flg = False
        Me.GridofTKK01.AllowUserToAddRows = False
        Me.GridofTKK01.AllowUserToDeleteRows = False
        Me.GridofTKK01.AllowUserToResizeColumns = False
        Me.GridofTKK01.AllowUserToResizeRows = False
        Me.GridofTKK01.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK01.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofTKK01.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofTKK01.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofTKK01.Location = New System.Drawing.Point(99, -4)
        Me.GridofTKK01.Name = "GridofTKK01"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofTKK01.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofTKK01.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofTKK01.RowTemplate.Height = 18
        Me.GridofTKK01.ShowCellToolTips = False
        Me.GridofTKK01.Size = New System.Drawing.Size(62, 20)
        Me.GridofTKK01.TabIndex = 5
        '
        'Panel102
        '
        Me.Panel102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel102.Controls.Add(Me.Cmb_Edt02)
        Me.Panel102.Controls.Add(Me.Label94)
        Me.Panel102.Location = New System.Drawing.Point(150, 20)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(152, 21)
        Me.Panel102.TabIndex = 20
        '
        'Cmb_Edt02
        '
        Me.Cmb_Edt02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Edt02.FormattingEnabled = True
        Me.Cmb_Edt02.Location = New System.Drawing.Point(89, -1)
        Me.Cmb_Edt02.Name = "Cmb_Edt02"
        Me.Cmb_Edt02.Size = New System.Drawing.Size(62, 20)
        Me.Cmb_Edt02.TabIndex = 4
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(25, 4)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(29, 12)
        Me.Label94.TabIndex = 2
        Me.Label94.Text = "陸側"
        '
        'Pnl_gm501
        '
        Me.Pnl_gm501.Controls.Add(Me.Panel157)
        Me.Pnl_gm501.Controls.Add(Me.Panel158)
        Me.Pnl_gm501.Controls.Add(Me.Panel159)
        Me.Pnl_gm501.Controls.Add(Me.Panel160)
        Me.Pnl_gm501.Controls.Add(Me.Panel153)
        Me.Pnl_gm501.Controls.Add(Me.Panel154)
        Me.Pnl_gm501.Controls.Add(Me.Panel155)
        Me.Pnl_gm501.Controls.Add(Me.Panel156)
        Me.Pnl_gm501.Controls.Add(Me.Panel63)
        Me.Pnl_gm501.Controls.Add(Me.Panel77)
        Me.Pnl_gm501.Controls.Add(Me.Panel88)
        Me.Pnl_gm501.Controls.Add(Me.Panel143)
        Me.Pnl_gm501.Controls.Add(Me.Panel144)
        Me.Pnl_gm501.Controls.Add(Me.Panel145)
        Me.Pnl_gm501.Controls.Add(Me.Panel146)
        Me.Pnl_gm501.Controls.Add(Me.Panel147)
        Me.Pnl_gm501.Controls.Add(Me.Panel150)
        Me.Pnl_gm501.Controls.Add(Me.Panel151)
        Me.Pnl_gm501.Controls.Add(Me.Panel152)
        Me.Pnl_gm501.Controls.Add(Me.Panel51)
        Me.Pnl_gm501.Controls.Add(Me.Panel76)
        Me.Pnl_gm501.Controls.Add(Me.Panel96)
        Me.Pnl_gm501.Controls.Add(Me.Panel97)
        Me.Pnl_gm501.Controls.Add(Me.Panel98)
        Me.Pnl_gm501.Controls.Add(Me.Panel99)
        Me.Pnl_gm501.Controls.Add(Me.Panel94)
        Me.Pnl_gm501.Controls.Add(Me.Panel95)
        Me.Pnl_gm501.Controls.Add(Me.Panel92)
        Me.Pnl_gm501.Controls.Add(Me.Panel1)
        Me.Pnl_gm501.Controls.Add(Me.Panel91)
        Me.Pnl_gm501.Controls.Add(Me.Panel93)
        Me.Pnl_gm501.Controls.Add(Me.Panel90)
        Me.Pnl_gm501.Controls.Add(Me.Panel57)
        Me.Pnl_gm501.Controls.Add(Me.Panel56)
        Me.Pnl_gm501.Controls.Add(Me.Panel34)
        Me.Pnl_gm501.Controls.Add(Me.Panel39)
        Me.Pnl_gm501.Controls.Add(Me.Panel33)
        Me.Pnl_gm501.Controls.Add(Me.Panel27)
        Me.Pnl_gm501.Controls.Add(Me.Panel15)
        Me.Pnl_gm501.Controls.Add(Me.Panel89)
        Me.Pnl_gm501.Location = New System.Drawing.Point(2, 48)
        Me.Pnl_gm501.Name = "Pnl_gm501"
        Me.Pnl_gm501.Size = New System.Drawing.Size(417, 215)
        Me.Pnl_gm501.TabIndex = 5
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.Lbl_cwg229)
        Me.Panel157.Controls.Add(Me.Lbl_cwg228)
        Me.Panel157.Controls.Add(Me.Lbl_cwg227)
        Me.Panel157.Controls.Add(Me.ShapeContainer24)
        Me.Panel157.Location = New System.Drawing.Point(258, 162)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(152, 19)
        Me.Panel157.TabIndex = 58
        '
        'Lbl_cwg229
        '
        Me.Lbl_cwg229.AutoSize = True
        Me.Lbl_cwg229.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg229.Name = "Lbl_cwg229"
        Me.Lbl_cwg229.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg229.TabIndex = 19
        Me.Lbl_cwg229.Text = "1.000"
        '
        'Lbl_cwg228
        '
        Me.Lbl_cwg228.AutoSize = True
        Me.Lbl_cwg228.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg228.Name = "Lbl_cwg228"
        Me.Lbl_cwg228.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg228.TabIndex = 18
        Me.Lbl_cwg228.Text = "≦"
        '
        'Lbl_cwg227
        '
        Me.Lbl_cwg227.AutoSize = True
        Me.Lbl_cwg227.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg227.Name = "Lbl_cwg227"
        Me.Lbl_cwg227.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg227.TabIndex = 17
        Me.Lbl_cwg227.Text = "*.***"
        '
        'ShapeContainer24
        '
        Me.ShapeContainer24.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer24.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer24.Name = "ShapeContainer24"
        Me.ShapeContainer24.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg205})
        Me.ShapeContainer24.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer24.TabIndex = 20
        Me.ShapeContainer24.TabStop = False
        '
        'Lin_CWg205
        '
        Me.Lin_CWg205.Name = "LineShape11"
        Me.Lin_CWg205.X1 = 0
        Me.Lin_CWg205.X2 = 150
        Me.Lin_CWg205.Y1 = 16
        Me.Lin_CWg205.Y2 = 0
        '
        'Panel158
        '
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.Lbl_cwg129)
        Me.Panel158.Controls.Add(Me.Lbl_cwg128)
        Me.Panel158.Controls.Add(Me.Lbl_cwg127)
        Me.Panel158.Controls.Add(Me.ShapeContainer15)
        Me.Panel158.Location = New System.Drawing.Point(108, 162)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(152, 19)
        Me.Panel158.TabIndex = 57
        '
        'Lbl_cwg129
        '
        Me.Lbl_cwg129.AutoSize = True
        Me.Lbl_cwg129.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg129.Name = "Lbl_cwg129"
        End Sub
    End Class
