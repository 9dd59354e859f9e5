Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'Lbl_cwg129
        '
        Me.Lbl_cwg129.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg129.TabIndex = 16
        Me.Lbl_cwg129.Text = "1.000"
        '
        'Lbl_cwg128
        '
        Me.Lbl_cwg128.AutoSize = True
        Me.Lbl_cwg128.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg128.Name = "Lbl_cwg128"
        Me.Lbl_cwg128.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg128.TabIndex = 15
        Me.Lbl_cwg128.Text = "≦"
        '
        'Lbl_cwg127
        '
        Me.Lbl_cwg127.AutoSize = True
        Me.Lbl_cwg127.Location = New System.Drawing.Point(25, 3)
        Me.Lbl_cwg127.Name = "Lbl_cwg127"
        Me.Lbl_cwg127.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg127.TabIndex = 14
        Me.Lbl_cwg127.Text = "*.***"
        '
        'ShapeContainer15
        '
        Me.ShapeContainer15.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer15.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer15.Name = "ShapeContainer15"
        Me.ShapeContainer15.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg105})
        Me.ShapeContainer15.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer15.TabIndex = 17
        Me.ShapeContainer15.TabStop = False
        '
        'Lin_CWg105
        '
        Me.Lin_CWg105.Name = "Lin_CWg105"
        Me.Lin_CWg105.X1 = 0
        Me.Lin_CWg105.X2 = 150
        Me.Lin_CWg105.Y1 = 16
        Me.Lin_CWg105.Y2 = 0
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.Lbl_cwg232)
        Me.Panel159.Controls.Add(Me.Lbl_cwg231)
        Me.Panel159.Controls.Add(Me.Lbl_cwg230)
        Me.Panel159.Controls.Add(Me.ShapeContainer25)
        Me.Panel159.Location = New System.Drawing.Point(258, 180)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(152, 19)
        Me.Panel159.TabIndex = 56
        '
        'Lbl_cwg232
        '
        Me.Lbl_cwg232.AutoSize = True
        Me.Lbl_cwg232.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg232.Name = "Lbl_cwg232"
        Me.Lbl_cwg232.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg232.TabIndex = 19
        Me.Lbl_cwg232.Text = "1.000"
        '
        'Lbl_cwg231
        '
        Me.Lbl_cwg231.AutoSize = True
        Me.Lbl_cwg231.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg231.Name = "Lbl_cwg231"
        Me.Lbl_cwg231.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg231.TabIndex = 18
        Me.Lbl_cwg231.Text = "≦"
        '
        'Lbl_cwg230
        '
        Me.Lbl_cwg230.AutoSize = True
        Me.Lbl_cwg230.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg230.Name = "Lbl_cwg230"
        Me.Lbl_cwg230.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg230.TabIndex = 17
        Me.Lbl_cwg230.Text = "*.***"
        '
        'ShapeContainer25
        '
        Me.ShapeContainer25.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer25.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer25.Name = "ShapeContainer25"
        Me.ShapeContainer25.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg206})
        Me.ShapeContainer25.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer25.TabIndex = 20
        Me.ShapeContainer25.TabStop = False
        '
        'Lin_CWg206
        '
        Me.Lin_CWg206.Name = "Lin_CWg206"
        Me.Lin_CWg206.X1 = 0
        Me.Lin_CWg206.X2 = 150
        Me.Lin_CWg206.Y1 = 16
        Me.Lin_CWg206.Y2 = 0
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.Lbl_cwg132)
        Me.Panel160.Controls.Add(Me.Lbl_cwg131)
        Me.Panel160.Controls.Add(Me.Lbl_cwg130)
        Me.Panel160.Controls.Add(Me.ShapeContainer14)
        Me.Panel160.Location = New System.Drawing.Point(108, 180)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(152, 19)
        Me.Panel160.TabIndex = 55
        '
        'Lbl_cwg132
        '
        Me.Lbl_cwg132.AutoSize = True
        Me.Lbl_cwg132.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg132.Name = "Lbl_cwg132"
        Me.Lbl_cwg132.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg132.TabIndex = 16
        Me.Lbl_cwg132.Text = "1.000"
        '
        'Lbl_cwg131
        '
        Me.Lbl_cwg131.AutoSize = True
        Me.Lbl_cwg131.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg131.Name = "Lbl_cwg131"
        Me.Lbl_cwg131.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg131.TabIndex = 15
        Me.Lbl_cwg131.Text = "≦"
        '
        'Lbl_cwg130
        '
        Me.Lbl_cwg130.AutoSize = True
        Me.Lbl_cwg130.Location = New System.Drawing.Point(25, 3)
        Me.Lbl_cwg130.Name = "Lbl_cwg130"
        Me.Lbl_cwg130.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg130.TabIndex = 14
        Me.Lbl_cwg130.Text = "*.***"
        '
        'ShapeContainer14
        '
        Me.ShapeContainer14.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer14.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer14.Name = "ShapeContainer14"
        Me.ShapeContainer14.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg106})
        Me.ShapeContainer14.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer14.TabIndex = 17
        Me.ShapeContainer14.TabStop = False
        '
        'Lin_CWg106
        '
        Me.Lin_CWg106.Name = "Lin_CWg106"
        Me.Lin_CWg106.X1 = 0
        Me.Lin_CWg106.X2 = 150
        Me.Lin_CWg106.Y1 = 16
        Me.Lin_CWg106.Y2 = 0
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.Lbl_cwg223)
        Me.Panel153.Controls.Add(Me.Lbl_cwg222)
        Me.Panel153.Controls.Add(Me.Lbl_cwg221)
        Me.Panel153.Controls.Add(Me.ShapeContainer22)
        Me.Panel153.Location = New System.Drawing.Point(258, 126)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(152, 19)
        Me.Panel153.TabIndex = 54
        '
        'Lbl_cwg223
        '
        Me.Lbl_cwg223.AutoSize = True
        Me.Lbl_cwg223.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg223.Name = "Lbl_cwg223"
        Me.Lbl_cwg223.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg223.TabIndex = 19
        Me.Lbl_cwg223.Text = "1.000"
        '
        'Lbl_cwg222
        '
        Me.Lbl_cwg222.AutoSize = True
        Me.Lbl_cwg222.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg222.Name = "Lbl_cwg222"
        Me.Lbl_cwg222.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg222.TabIndex = 18
        Me.Lbl_cwg222.Text = "≦"
        '
        'Lbl_cwg221
        '
        Me.Lbl_cwg221.AutoSize = True
        Me.Lbl_cwg221.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg221.Name = "Lbl_cwg221"
        Me.Lbl_cwg221.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg221.TabIndex = 17
        Me.Lbl_cwg221.Text = "*.***"
        '
        'ShapeContainer22
        '
        Me.ShapeContainer22.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer22.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer22.Name = "ShapeContainer22"
        Me.ShapeContainer22.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg203})
        Me.ShapeContainer22.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer22.TabIndex = 20
        Me.ShapeContainer22.TabStop = False
        '
        'Lin_CWg203
        '
        Me.Lin_CWg203.Name = "Lin_CWg203"
        Me.Lin_CWg203.X1 = 0
        Me.Lin_CWg203.X2 = 150
        Me.Lin_CWg203.Y1 = 16
        Me.Lin_CWg203.Y2 = 0
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.Lbl_cwg123)
        Me.Panel154.Controls.Add(Me.Lbl_cwg122)
        Me.Panel154.Controls.Add(Me.Lbl_cwg121)
        Me.Panel154.Controls.Add(Me.ShapeContainer17)
        Me.Panel154.Location = New System.Drawing.Point(108, 126)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(152, 19)
        Me.Panel154.TabIndex = 53
        '
        'Lbl_cwg123
        '
        Me.Lbl_cwg123.AutoSize = True
        Me.Lbl_cwg123.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg123.Name = "Lbl_cwg123"
        Me.Lbl_cwg123.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg123.TabIndex = 16
        Me.Lbl_cwg123.Text = "1.000"
        '
        'Lbl_cwg122
        '
        Me.Lbl_cwg122.AutoSize = True
        Me.Lbl_cwg122.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg122.Name = "Lbl_cwg122"
        Me.Lbl_cwg122.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg122.TabIndex = 15
        Me.Lbl_cwg122.Text = "≦"
        '
        'Lbl_cwg121
        '
        Me.Lbl_cwg121.AutoSize = True
        Me.Lbl_cwg121.Location = New System.Drawing.Point(25, 3)
        Me.Lbl_cwg121.Name = "Lbl_cwg121"
        Me.Lbl_cwg121.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg121.TabIndex = 14
        Me.Lbl_cwg121.Text = "*.***"
        '
        'ShapeContainer17
        '
        Me.ShapeContainer17.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer17.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer17.Name = "ShapeContainer17"
        Me.ShapeContainer17.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg103})
        Me.ShapeContainer17.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer17.TabIndex = 17
        Me.ShapeContainer17.TabStop = False
        '
        'Lin_CWg103
        '
        Me.Lin_CWg103.Name = "Lin_CWg103"
        Me.Lin_CWg103.X1 = 0
        Me.Lin_CWg103.X2 = 150
        Me.Lin_CWg103.Y1 = 16
        Me.Lin_CWg103.Y2 = 0
        '
        'Panel155
        '
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.Lbl_cwg226)
        Me.Panel155.Controls.Add(Me.Lbl_cwg225)
        Me.Panel155.Controls.Add(Me.Lbl_cwg224)
        Me.Panel155.Controls.Add(Me.ShapeContainer23)
        Me.Panel155.Location = New System.Drawing.Point(258, 144)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(152, 19)
        Me.Panel155.TabIndex = 52
        '
        'Lbl_cwg226
        '
        Me.Lbl_cwg226.AutoSize = True
        Me.Lbl_cwg226.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg226.Name = "Lbl_cwg226"
        Me.Lbl_cwg226.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg226.TabIndex = 19
        Me.Lbl_cwg226.Text = "1.000"
        '
        'Lbl_cwg225
        '
        Me.Lbl_cwg225.AutoSize = True
        Me.Lbl_cwg225.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg225.Name = "Lbl_cwg225"
        Me.Lbl_cwg225.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg225.TabIndex = 18
        Me.Lbl_cwg225.Text = "≦"
        '
        'Lbl_cwg224
        '
        Me.Lbl_cwg224.AutoSize = True
        Me.Lbl_cwg224.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg224.Name = "Lbl_cwg224"
        Me.Lbl_cwg224.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg224.TabIndex = 17
        Me.Lbl_cwg224.Text = "*.***"
        '
        'ShapeContainer23
        '
        Me.ShapeContainer23.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer23.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer23.Name = "ShapeContainer23"
        Me.ShapeContainer23.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg204})
        Me.ShapeContainer23.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer23.TabIndex = 20
        Me.ShapeContainer23.TabStop = False
        '
        'Lin_CWg204
        '
        Me.Lin_CWg204.Name = "Lin_CWg204"
        Me.Lin_CWg204.X1 = 0
        Me.Lin_CWg204.X2 = 150
        Me.Lin_CWg204.Y1 = 16
        Me.Lin_CWg204.Y2 = 0
        '
        'Panel156
        '
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.Lbl_cwg126)
        Me.Panel156.Controls.Add(Me.Lbl_cwg125)
        Me.Panel156.Controls.Add(Me.Lbl_cwg124)
        Me.Panel156.Controls.Add(Me.ShapeContainer16)
        Me.Panel156.Location = New System.Drawing.Point(108, 144)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(152, 19)
        Me.Panel156.TabIndex = 51
        '
        'Lbl_cwg126
        '
        Me.Lbl_cwg126.AutoSize = True
        Me.Lbl_cwg126.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg126.Name = "Lbl_cwg126"
        Me.Lbl_cwg126.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg126.TabIndex = 16
        Me.Lbl_cwg126.Text = "1.000"
        '
        'Lbl_cwg125
        '
        Me.Lbl_cwg125.AutoSize = True
        Me.Lbl_cwg125.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg125.Name = "Lbl_cwg125"
        Me.Lbl_cwg125.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg125.TabIndex = 15
        Me.Lbl_cwg125.Text = "≦"
        '
        'Lbl_cwg124
        '
        Me.Lbl_cwg124.AutoSize = True
        Me.Lbl_cwg124.Location = New System.Drawing.Point(25, 3)
        Me.Lbl_cwg124.Name = "Lbl_cwg124"
        Me.Lbl_cwg124.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg124.TabIndex = 14
        Me.Lbl_cwg124.Text = "*.***"
        '
        'ShapeContainer16
        '
        Me.ShapeContainer16.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer16.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer16.Name = "ShapeContainer16"
        Me.ShapeContainer16.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg104})
        Me.ShapeContainer16.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer16.TabIndex = 17
        Me.ShapeContainer16.TabStop = False
        '
        'Lin_CWg104
        '
        Me.Lin_CWg104.Name = "Lin_CWg104"
        Me.Lin_CWg104.X1 = 0
        Me.Lin_CWg104.X2 = 150
        Me.Lin_CWg104.Y1 = 16
        Me.Lin_CWg104.Y2 = 0
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label77)
        Me.Panel63.Location = New System.Drawing.Point(57, 144)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(52, 19)
        Me.Panel63.TabIndex = 50
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(10, 3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(29, 12)
        Me.Label77.TabIndex = 2
        Me.Label77.Text = "鉄筋"
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.Label78)
        Me.Panel77.Location = New System.Drawing.Point(57, 126)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(52, 19)
        Me.Panel77.TabIndex = 49
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(3, 3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(44, 12)
        Me.Label78.TabIndex = 2
        Me.Label78.Text = "ｺﾝｸﾘｰﾄ"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label79)
        Me.Panel88.Location = New System.Drawing.Point(37, 126)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(21, 37)
        Me.Panel88.TabIndex = 48
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(1, 2)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(14, 33)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "波の谷"
        '
        'Panel143
        '
        Me.Panel143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel143.Controls.Add(Me.Label85)
        Me.Panel143.Location = New System.Drawing.Point(37, 90)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(21, 37)
        Me.Panel143.TabIndex = 47
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(2, 2)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(14, 33)
        Me.Label85.TabIndex = 2
        Me.Label85.Text = "波の山"
        '
        'Panel144
        '
        Me.Panel144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel144.Controls.Add(Me.Label86)
        Me.Panel144.Location = New System.Drawing.Point(57, 108)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(52, 19)
        Me.Panel144.TabIndex = 46
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(10, 3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(29, 12)
        Me.Label86.TabIndex = 2
        Me.Label86.Text = "鉄筋"
        '
        'Panel145
        '
        Me.Panel145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel145.Controls.Add(Me.Label87)
        Me.Panel145.Location = New System.Drawing.Point(57, 90)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(52, 19)
        Me.Panel145.TabIndex = 45
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(3, 3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(44, 12)
        Me.Label87.TabIndex = 2
        Me.Label87.Text = "ｺﾝｸﾘｰﾄ"
        '
        'Panel146
        '
        Me.Panel146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel146.Controls.Add(Me.Label88)
        Me.Panel146.Location = New System.Drawing.Point(37, 180)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(72, 19)
        Me.Panel146.TabIndex = 44
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(13, 3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(39, 12)
        Me.Label88.TabIndex = 2
        Me.Label88.Text = "波の谷"
        '
        'Panel147
        '
        Me.Panel147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel147.Controls.Add(Me.Label89)
        Me.Panel147.Location = New System.Drawing.Point(37, 162)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(72, 19)
        Me.Panel147.TabIndex = 43
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(13, 3)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(39, 12)
        Me.Label89.TabIndex = 2
        Me.Label89.Text = "波の山"
        '
        'Panel150
        '
        Me.Panel150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel150.Controls.Add(Me.Label90)
        Me.Panel150.Location = New System.Drawing.Point(19, 162)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(19, 37)
        Me.Panel150.TabIndex = 42
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(1, 1)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(12, 36)
        Me.Label90.TabIndex = 2
        Me.Label90.Text = "せん断"
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.Label91)
        Me.Panel151.Location = New System.Drawing.Point(19, 90)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(19, 73)
        Me.Panel151.TabIndex = 41
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(1, 26)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(16, 29)
        Me.Label91.TabIndex = 2
        Me.Label91.Text = "曲げ"
        '
        'Panel152
        '
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.Label92)
        Me.Panel152.Location = New System.Drawing.Point(1, 90)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(19, 109)
        Me.Panel152.TabIndex = 40
        '
        'Label92
        '
        Me.Label92.Location = New System.Drawing.Point(1, 31)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(15, 50)
        Me.Label92.TabIndex = 2
        Me.Label92.Text = "疲労限界"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Lbl_cwg214)
        Me.Panel51.Controls.Add(Me.Lbl_cwg213)
        Me.Panel51.Controls.Add(Me.Lbl_cwg212)
        Me.Panel51.Controls.Add(Me.ShapeContainer34)
        Me.Panel51.Location = New System.Drawing.Point(258, 72)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(152, 19)
        Me.Panel51.TabIndex = 30
        '
        'Lbl_cwg214
        '
        Me.Lbl_cwg214.AutoSize = True
        Me.Lbl_cwg214.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg214.Name = "Lbl_cwg214"
        Me.Lbl_cwg214.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg214.TabIndex = 19
        Me.Lbl_cwg214.Text = "1.000"
        '
        'Lbl_cwg213
        '
        Me.Lbl_cwg213.AutoSize = True
        Me.Lbl_cwg213.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg213.Name = "Lbl_cwg213"
        Me.Lbl_cwg213.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg213.TabIndex = 18
        Me.Lbl_cwg213.Text = "≦"
        '
        'Lbl_cwg212
        '
        Me.Lbl_cwg212.AutoSize = True
        Me.Lbl_cwg212.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg212.Name = "Lbl_cwg212"
        Me.Lbl_cwg212.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg212.TabIndex = 17
        Me.Lbl_cwg212.Text = "*.***"
        '
        'ShapeContainer34
        '
        Me.ShapeContainer34.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer34.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer34.Name = "ShapeContainer34"
        Me.ShapeContainer34.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg200})
        Me.ShapeContainer34.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer34.TabIndex = 20
        Me.ShapeContainer34.TabStop = False
        '
        'Lin_CWg200
        '
        Me.Lin_CWg200.Name = "Lin_CWg200"
        Me.Lin_CWg200.X1 = 0
        Me.Lin_CWg200.X2 = 150
        Me.Lin_CWg200.Y1 = 16
        Me.Lin_CWg200.Y2 = 0
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Lbl_cwg114)
        Me.Panel76.Controls.Add(Me.Lbl_cwg113)
        Me.Panel76.Controls.Add(Me.Lbl_cwg112)
        Me.Panel76.Controls.Add(Me.ShapeContainer33)
        Me.Panel76.Location = New System.Drawing.Point(108, 72)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(152, 19)
        Me.Panel76.TabIndex = 29
        '
        'Lbl_cwg114
        '
        Me.Lbl_cwg114.AutoSize = True
        Me.Lbl_cwg114.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg114.Name = "Lbl_cwg114"
        Me.Lbl_cwg114.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg114.TabIndex = 16
        Me.Lbl_cwg114.Text = "1.000"
        '
        'Lbl_cwg113
        '
        Me.Lbl_cwg113.AutoSize = True
        Me.Lbl_cwg113.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg113.Name = "Lbl_cwg113"
        Me.Lbl_cwg113.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg113.TabIndex = 15
        Me.Lbl_cwg113.Text = "≦"
        '
        'Lbl_cwg112
        '
        Me.Lbl_cwg112.AutoSize = True
        Me.Lbl_cwg112.Location = New System.Drawing.Point(25, 3)
        Me.Lbl_cwg112.Name = "Lbl_cwg112"
        Me.Lbl_cwg112.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg112.TabIndex = 14
        Me.Lbl_cwg112.Text = "*.***"
        '
        'ShapeContainer33
        '
        Me.ShapeContainer33.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer33.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer33.Name = "ShapeContainer33"
        Me.ShapeContainer33.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg100})
        Me.ShapeContainer33.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer33.TabIndex = 17
        Me.ShapeContainer33.TabStop = False
        '
        'Lin_CWg100
        '
        Me.Lin_CWg100.Name = "Lin_CWg100"
        Me.Lin_CWg100.X1 = 0
        Me.Lin_CWg100.X2 = 150
        Me.Lin_CWg100.Y1 = 16
        Me.Lin_CWg100.Y2 = 0
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Lbl_cwg220)
        Me.Panel96.Controls.Add(Me.Lbl_cwg219)
        Me.Panel96.Controls.Add(Me.Lbl_cwg218)
        Me.Panel96.Controls.Add(Me.ShapeContainer21)
        Me.Panel96.Location = New System.Drawing.Point(258, 108)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(152, 19)
        Me.Panel96.TabIndex = 28
        '
        'Lbl_cwg220
        '
        Me.Lbl_cwg220.AutoSize = True
        Me.Lbl_cwg220.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg220.Name = "Lbl_cwg220"
        Me.Lbl_cwg220.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg220.TabIndex = 19
        Me.Lbl_cwg220.Text = "1.000"
        '
        'Lbl_cwg219
        '
        Me.Lbl_cwg219.AutoSize = True
        Me.Lbl_cwg219.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg219.Name = "Lbl_cwg219"
        Me.Lbl_cwg219.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg219.TabIndex = 18
        Me.Lbl_cwg219.Text = "≦"
        '
        'Lbl_cwg218
        '
        Me.Lbl_cwg218.AutoSize = True
        Me.Lbl_cwg218.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg218.Name = "Lbl_cwg218"
        Me.Lbl_cwg218.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg218.TabIndex = 17
        Me.Lbl_cwg218.Text = "*.***"
        '
        'ShapeContainer21
        '
        Me.ShapeContainer21.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer21.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer21.Name = "ShapeContainer21"
        Me.ShapeContainer21.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg202})
        Me.ShapeContainer21.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer21.TabIndex = 20
        Me.ShapeContainer21.TabStop = False
        '
        'Lin_CWg202
        '
        Me.Lin_CWg202.Name = "Lin_CWg202"
        Me.Lin_CWg202.X1 = 0
        Me.Lin_CWg202.X2 = 150
        Me.Lin_CWg202.Y1 = 16
        Me.Lin_CWg202.Y2 = 0
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Lbl_cwg120)
        Me.Panel97.Controls.Add(Me.Lbl_cwg119)
        Me.Panel97.Controls.Add(Me.Lbl_cwg118)
        Me.Panel97.Controls.Add(Me.ShapeContainer18)
        Me.Panel97.Location = New System.Drawing.Point(108, 108)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(152, 19)
        Me.Panel97.TabIndex = 27
        '
        'Lbl_cwg120
        '
        Me.Lbl_cwg120.AutoSize = True
        Me.Lbl_cwg120.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg120.Name = "Lbl_cwg120"
        Me.Lbl_cwg120.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg120.TabIndex = 16
        Me.Lbl_cwg120.Text = "1.000"
        '
        'Lbl_cwg119
        '
        Me.Lbl_cwg119.AutoSize = True
        Me.Lbl_cwg119.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg119.Name = "Lbl_cwg119"
        Me.Lbl_cwg119.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg119.TabIndex = 15
        Me.Lbl_cwg119.Text = "≦"
        '
        'Lbl_cwg118
        '
        Me.Lbl_cwg118.AutoSize = True
        Me.Lbl_cwg118.Location = New System.Drawing.Point(25, 3)
        Me.Lbl_cwg118.Name = "Lbl_cwg118"
        Me.Lbl_cwg118.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg118.TabIndex = 14
        Me.Lbl_cwg118.Text = "*.***"
        '
        'ShapeContainer18
        '
        Me.ShapeContainer18.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer18.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer18.Name = "ShapeContainer18"
        Me.ShapeContainer18.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg102})
        Me.ShapeContainer18.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer18.TabIndex = 17
        Me.ShapeContainer18.TabStop = False
        '
        'Lin_CWg102
        '
        Me.Lin_CWg102.Name = "Lin_CWg102"
        Me.Lin_CWg102.X1 = 0
        Me.Lin_CWg102.X2 = 150
        Me.Lin_CWg102.Y1 = 16
        Me.Lin_CWg102.Y2 = 0
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Lbl_cwg217)
        Me.Panel98.Controls.Add(Me.Lbl_cwg216)
        Me.Panel98.Controls.Add(Me.Lbl_cwg215)
        Me.Panel98.Controls.Add(Me.ShapeContainer20)
        Me.Panel98.Location = New System.Drawing.Point(258, 90)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(152, 19)
        Me.Panel98.TabIndex = 26
        '
        'Lbl_cwg217
        '
        Me.Lbl_cwg217.AutoSize = True
        Me.Lbl_cwg217.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg217.Name = "Lbl_cwg217"
        Me.Lbl_cwg217.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg217.TabIndex = 19
        Me.Lbl_cwg217.Text = "1.000"
        '
        'Lbl_cwg216
        '
        Me.Lbl_cwg216.AutoSize = True
        Me.Lbl_cwg216.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg216.Name = "Lbl_cwg216"
        Me.Lbl_cwg216.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg216.TabIndex = 18
        Me.Lbl_cwg216.Text = "≦"
        '
        'Lbl_cwg215
        '
        Me.Lbl_cwg215.AutoSize = True
        Me.Lbl_cwg215.Location = New System.Drawing.Point(26, 3)
        Me.Lbl_cwg215.Name = "Lbl_cwg215"
        Me.Lbl_cwg215.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg215.TabIndex = 17
        Me.Lbl_cwg215.Text = "*.***"
        '
        'ShapeContainer20
        '
        Me.ShapeContainer20.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer20.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer20.Name = "ShapeContainer20"
        Me.ShapeContainer20.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg201})
        Me.ShapeContainer20.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer20.TabIndex = 20
        Me.ShapeContainer20.TabStop = False
        '
        'Lin_CWg201
        '
        Me.Lin_CWg201.Name = "Lin_CWg201"
        Me.Lin_CWg201.X1 = 0
        Me.Lin_CWg201.X2 = 150
        Me.Lin_CWg201.Y1 = 16
        Me.Lin_CWg201.Y2 = 0
        '
        'Panel99
        '
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.Controls.Add(Me.Lbl_cwg117)
        Me.Panel99.Controls.Add(Me.Lbl_cwg116)
        Me.Panel99.Controls.Add(Me.Lbl_cwg115)
        Me.Panel99.Controls.Add(Me.ShapeContainer19)
        Me.Panel99.Location = New System.Drawing.Point(108, 90)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(152, 19)
        Me.Panel99.TabIndex = 25
        '
        'Lbl_cwg117
        '
        Me.Lbl_cwg117.AutoSize = True
        Me.Lbl_cwg117.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg117.Name = "Lbl_cwg117"
        Me.Lbl_cwg117.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg117.TabIndex = 16
        Me.Lbl_cwg117.Text = "1.000"
        '
        'Lbl_cwg116
        '
        Me.Lbl_cwg116.AutoSize = True
        Me.Lbl_cwg116.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg116.Name = "Lbl_cwg116"
        Me.Lbl_cwg116.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg116.TabIndex = 15
        Me.Lbl_cwg116.Text = "≦"
        '
        'Lbl_cwg115
        '
        Me.Lbl_cwg115.AutoSize = True
        Me.Lbl_cwg115.Location = New System.Drawing.Point(25, 3)
        Me.Lbl_cwg115.Name = "Lbl_cwg115"
        Me.Lbl_cwg115.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwg115.TabIndex = 14
        Me.Lbl_cwg115.Text = "*.***"
        '
        'ShapeContainer19
        '
        Me.ShapeContainer19.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer19.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer19.Name = "ShapeContainer19"
        Me.ShapeContainer19.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg101})
        Me.ShapeContainer19.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer19.TabIndex = 17
        Me.ShapeContainer19.TabStop = False
        '
        'Lin_CWg101
        '
        Me.Lin_CWg101.Name = "Lin_CWg101"
        Me.Lin_CWg101.X1 = 0
        Me.Lin_CWg101.X2 = 150
        Me.Lin_CWg101.Y1 = 16
        Me.Lin_CWg101.Y2 = 0
        '
        'Panel94
        '
        Me.Panel94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel94.Controls.Add(Me.Lbl_cwg211)
        Me.Panel94.Controls.Add(Me.Lbl_cwg210)
        Me.Panel94.Controls.Add(Me.Lbl_cwg209)
        Me.Panel94.Controls.Add(Me.ShapeContainer43)
        Me.Panel94.Location = New System.Drawing.Point(258, 54)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(152, 19)
        Me.Panel94.TabIndex = 24
        '
        'Lbl_cwg211
        '
        Me.Lbl_cwg211.AutoSize = True
        Me.Lbl_cwg211.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg211.Name = "Lbl_cwg211"
        Me.Lbl_cwg211.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg211.TabIndex = 13
        Me.Lbl_cwg211.Text = "*.******"
        '
        'Lbl_cwg210
        '
        Me.Lbl_cwg210.AutoSize = True
        Me.Lbl_cwg210.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg210.Name = "Lbl_cwg210"
        Me.Lbl_cwg210.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg210.TabIndex = 12
        Me.Lbl_cwg210.Text = "≦"
        '
        'Lbl_cwg209
        '
        Me.Lbl_cwg209.AutoSize = True
        Me.Lbl_cwg209.Location = New System.Drawing.Point(8, 3)
        Me.Lbl_cwg209.Name = "Lbl_cwg209"
        Me.Lbl_cwg209.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg209.TabIndex = 11
        Me.Lbl_cwg209.Text = "*.******"
        '
        'ShapeContainer43
        '
        Me.ShapeContainer43.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer43.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer43.Name = "ShapeContainer43"
        Me.ShapeContainer43.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg210})
        Me.ShapeContainer43.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer43.TabIndex = 14
        Me.ShapeContainer43.TabStop = False
        '
        'Lin_CWg210
        '
        Me.Lin_CWg210.Name = "Lin_CWg210"
        Me.Lin_CWg210.X1 = 0
        Me.Lin_CWg210.X2 = 150
        Me.Lin_CWg210.Y1 = 16
        Me.Lin_CWg210.Y2 = 0
        '
        'Panel95
        '
        Me.Panel95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel95.Controls.Add(Me.Lbl_cwg111)
        Me.Panel95.Controls.Add(Me.Lbl_cwg110)
        Me.Panel95.Controls.Add(Me.Lbl_cwg109)
        Me.Panel95.Controls.Add(Me.ShapeContainer39)
        Me.Panel95.Location = New System.Drawing.Point(108, 54)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(152, 19)
        Me.Panel95.TabIndex = 23
        '
        'Lbl_cwg111
        '
        Me.Lbl_cwg111.AutoSize = True
        Me.Lbl_cwg111.Location = New System.Drawing.Point(93, 3)
        Me.Lbl_cwg111.Name = "Lbl_cwg111"
        Me.Lbl_cwg111.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg111.TabIndex = 10
        Me.Lbl_cwg111.Text = "*.******"
        '
        'Lbl_cwg110
        '
        Me.Lbl_cwg110.AutoSize = True
        Me.Lbl_cwg110.Location = New System.Drawing.Point(66, 3)
        Me.Lbl_cwg110.Name = "Lbl_cwg110"
        Me.Lbl_cwg110.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg110.TabIndex = 9
        Me.Lbl_cwg110.Text = "≦"
        '
        'Lbl_cwg109
        '
        Me.Lbl_cwg109.AutoSize = True
        Me.Lbl_cwg109.Location = New System.Drawing.Point(7, 3)
        Me.Lbl_cwg109.Name = "Lbl_cwg109"
        Me.Lbl_cwg109.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg109.TabIndex = 8
        Me.Lbl_cwg109.Text = "*.******"
        '
        'ShapeContainer39
        '
        Me.ShapeContainer39.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer39.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer39.Name = "ShapeContainer39"
        Me.ShapeContainer39.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg110})
        Me.ShapeContainer39.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer39.TabIndex = 11
        Me.ShapeContainer39.TabStop = False
        '
        'Lin_CWg110
        '
        Me.Lin_CWg110.Name = "Lin_CWg110"
        Me.Lin_CWg110.X1 = 0
        Me.Lin_CWg110.X2 = 150
        Me.Lin_CWg110.Y1 = 16
        Me.Lin_CWg110.Y2 = 0
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Lbl_cwg208)
        Me.Panel92.Controls.Add(Me.Lbl_cwg207)
        Me.Panel92.Controls.Add(Me.Lbl_cwg206)
        Me.Panel92.Controls.Add(Me.ShapeContainer42)
        Me.Panel92.Location = New System.Drawing.Point(258, 36)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(152, 19)
        Me.Panel92.TabIndex = 22
        '
        'Lbl_cwg208
        '
        Me.Lbl_cwg208.AutoSize = True
        Me.Lbl_cwg208.Location = New System.Drawing.Point(94, 3)
        Me.Lbl_cwg208.Name = "Lbl_cwg208"
        Me.Lbl_cwg208.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg208.TabIndex = 13
        Me.Lbl_cwg208.Text = "*.******"
        '
        'Lbl_cwg207
        '
        Me.Lbl_cwg207.AutoSize = True
        Me.Lbl_cwg207.Location = New System.Drawing.Point(67, 3)
        Me.Lbl_cwg207.Name = "Lbl_cwg207"
        Me.Lbl_cwg207.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwg207.TabIndex = 12
        Me.Lbl_cwg207.Text = "≦"
        '
        'Lbl_cwg206
        '
        Me.Lbl_cwg206.AutoSize = True
        Me.Lbl_cwg206.Location = New System.Drawing.Point(8, 3)
        Me.Lbl_cwg206.Name = "Lbl_cwg206"
        Me.Lbl_cwg206.Size = New System.Drawing.Size(49, 12)
        Me.Lbl_cwg206.TabIndex = 11
        Me.Lbl_cwg206.Text = "*.******"
        '
        'ShapeContainer42
        '
        Me.ShapeContainer42.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer42.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer42.Name = "ShapeContainer42"
        Me.ShapeContainer42.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_CWg209})
        Me.ShapeContainer42.Size = New System.Drawing.Size(150, 17)
        Me.ShapeContainer42.TabIndex = 14
        Me.ShapeContainer42.TabStop = False
        '
        'Lin_CWg209
        '
        Me.Lin_CWg209.Name = "Lin_CWg209"
        Me.Lin_CWg209.X1 = 0
        Me.Lin_CWg209.X2 = 150
        Me.Lin_CWg209.Y1 = 16
        Me.Lin_CWg209.Y2 = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lbl_cwg205)
    End Sub

End Class
