Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'Lbl_KTk14
        '
        Me.Lbl_KTk14.Location = New System.Drawing.Point(91, 3)
        Me.Lbl_KTk14.Name = "Lbl_KTk14"
        Me.Lbl_KTk14.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_KTk14.TabIndex = 7
        Me.Lbl_KTk14.Text = "≦"
        '
        'Lbl_KTk13
        '
        Me.Lbl_KTk13.AutoSize = True
        Me.Lbl_KTk13.Location = New System.Drawing.Point(43, 3)
        Me.Lbl_KTk13.Name = "Lbl_KTk13"
        Me.Lbl_KTk13.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_KTk13.TabIndex = 6
        Me.Lbl_KTk13.Text = "1.000"
        '
        'Lbl_KTk12
        '
        Me.Lbl_KTk12.AutoSize = True
        Me.Lbl_KTk12.Location = New System.Drawing.Point(15, 3)
        Me.Lbl_KTk12.Name = "Lbl_KTk12"
        Me.Lbl_KTk12.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_KTk12.TabIndex = 2
        Me.Lbl_KTk12.Text = "L = "
        '
        'ShapeContainer48
        '
        Me.ShapeContainer48.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer48.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer48.Name = "ShapeContainer48"
        Me.ShapeContainer48.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk04})
        Me.ShapeContainer48.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer48.TabIndex = 10
        Me.ShapeContainer48.TabStop = False
        '
        'Lin_KTk04
        '
        Me.Lin_KTk04.Name = "Lin_KTk04"
        Me.Lin_KTk04.X1 = 0
        Me.Lin_KTk04.X2 = 202
        Me.Lin_KTk04.Y1 = 16
        Me.Lin_KTk04.Y2 = 0
        '
        'Panel166
        '
        Me.Panel166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel166.Controls.Add(Me.Lbl_KTk21)
        Me.Panel166.Controls.Add(Me.Lbl_KTk20)
        Me.Panel166.Controls.Add(Me.Lbl_KTk19)
        Me.Panel166.Controls.Add(Me.Lbl_KTk18)
        Me.Panel166.Controls.Add(Me.Lbl_KTk17)
        Me.Panel166.Controls.Add(Me.ShapeContainer49)
        Me.Panel166.Location = New System.Drawing.Point(205, 72)
        Me.Panel166.Name = "Panel166"
        Me.Panel166.Size = New System.Drawing.Size(205, 19)
        Me.Panel166.TabIndex = 22
        '
        'Lbl_KTk21
        '
        Me.Lbl_KTk21.AutoSize = True
        Me.Lbl_KTk21.Location = New System.Drawing.Point(163, 3)
        Me.Lbl_KTk21.Name = "Lbl_KTk21"
        Me.Lbl_KTk21.Size = New System.Drawing.Size(22, 12)
        Me.Lbl_KTk21.TabIndex = 14
        Me.Lbl_KTk21.Text = "(m)"
        '
        'Lbl_KTk20
        '
        Me.Lbl_KTk20.AutoSize = True
        Me.Lbl_KTk20.Location = New System.Drawing.Point(122, 3)
        Me.Lbl_KTk20.Name = "Lbl_KTk20"
        Me.Lbl_KTk20.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_KTk20.TabIndex = 13
        Me.Lbl_KTk20.Text = "1.000"
        '
        'Lbl_KTk19
        '
        Me.Lbl_KTk19.AutoSize = True
        Me.Lbl_KTk19.Location = New System.Drawing.Point(95, 3)
        Me.Lbl_KTk19.Name = "Lbl_KTk19"
        Me.Lbl_KTk19.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_KTk19.TabIndex = 12
        Me.Lbl_KTk19.Text = "≦"
        '
        'Lbl_KTk18
        '
        Me.Lbl_KTk18.AutoSize = True
        Me.Lbl_KTk18.Location = New System.Drawing.Point(43, 3)
        Me.Lbl_KTk18.Name = "Lbl_KTk18"
        Me.Lbl_KTk18.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_KTk18.TabIndex = 11
        Me.Lbl_KTk18.Text = "1.000"
        '
        'Lbl_KTk17
        '
        Me.Lbl_KTk17.AutoSize = True
        Me.Lbl_KTk17.Location = New System.Drawing.Point(15, 3)
        Me.Lbl_KTk17.Name = "Lbl_KTk17"
        Me.Lbl_KTk17.Size = New System.Drawing.Size(25, 12)
        Me.Lbl_KTk17.TabIndex = 10
        Me.Lbl_KTk17.Text = "L = "
        '
        'ShapeContainer49
        '
        Me.ShapeContainer49.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer49.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer49.Name = "ShapeContainer49"
        Me.ShapeContainer49.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk05})
        Me.ShapeContainer49.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer49.TabIndex = 15
        Me.ShapeContainer49.TabStop = False
        '
        'Lin_KTk05
        '
        Me.Lin_KTk05.Name = "Lin_KTk05"
        Me.Lin_KTk05.X1 = 0
        Me.Lin_KTk05.X2 = 202
        Me.Lin_KTk05.Y1 = 16
        Me.Lin_KTk05.Y2 = 0
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Label66)
        Me.Panel83.Location = New System.Drawing.Point(1, 90)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(409, 19)
        Me.Panel83.TabIndex = 14
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(117, 2)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(171, 12)
        Me.Label66.TabIndex = 2
        Me.Label66.Text = "水平力及びモーメントに対する照査"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Label60)
        Me.Panel79.Location = New System.Drawing.Point(1, 0)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(409, 19)
        Me.Panel79.TabIndex = 5
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(140, 2)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(125, 12)
        Me.Label60.TabIndex = 2
        Me.Label60.Text = "押し込み力に対する照査"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label19)
        Me.Panel84.Location = New System.Drawing.Point(1, 108)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(205, 19)
        Me.Panel84.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(185, 12)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "上部工コンクリートの垂直支圧応力度"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label67)
        Me.Panel85.Location = New System.Drawing.Point(205, 108)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(205, 19)
        Me.Panel85.TabIndex = 16
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 2)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(185, 12)
        Me.Label67.TabIndex = 5
        Me.Label67.Text = "上部工コンクリートの水平支圧応力度"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Lbl_KTk04)
        Me.Panel80.Controls.Add(Me.Lbl_KTk05)
        Me.Panel80.Controls.Add(Me.Lbl_KTk03)
        Me.Panel80.Controls.Add(Me.ShapeContainer50)
        Me.Panel80.Location = New System.Drawing.Point(205, 36)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(205, 19)
        Me.Panel80.TabIndex = 13
        '
        'Lbl_KTk04
        '
        Me.Lbl_KTk04.AutoSize = True
        Me.Lbl_KTk04.Location = New System.Drawing.Point(95, 3)
        Me.Lbl_KTk04.Name = "Lbl_KTk04"
        Me.Lbl_KTk04.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_KTk04.TabIndex = 8
        Me.Lbl_KTk04.Text = "≦"
        '
        'Lbl_KTk05
        '
        Me.Lbl_KTk05.AutoSize = True
        Me.Lbl_KTk05.Location = New System.Drawing.Point(122, 3)
        Me.Lbl_KTk05.Name = "Lbl_KTk05"
        Me.Lbl_KTk05.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_KTk05.TabIndex = 7
        Me.Lbl_KTk05.Text = "τv = **.***"
        '
        'Lbl_KTk03
        '
        Me.Lbl_KTk03.AutoSize = True
        Me.Lbl_KTk03.Location = New System.Drawing.Point(11, 3)
        Me.Lbl_KTk03.Name = "Lbl_KTk03"
        Me.Lbl_KTk03.Size = New System.Drawing.Size(69, 12)
        Me.Lbl_KTk03.TabIndex = 6
        Me.Lbl_KTk03.Text = "τa = **.***"
        '
        'ShapeContainer50
        '
        Me.ShapeContainer50.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer50.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer50.Name = "ShapeContainer50"
        Me.ShapeContainer50.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_KTk03})
        Me.ShapeContainer50.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer50.TabIndex = 9
        Me.ShapeContainer50.TabStop = False
        '
        'Lin_KTk03
        '
        Me.Lin_KTk03.Name = "Lin_KTk03"
        Me.Lin_KTk03.X1 = 0
        Me.Lin_KTk03.X2 = 202
        Me.Lin_KTk03.Y1 = 16
        Me.Lin_KTk03.Y2 = 0
        '
        'Panel81
        '
        Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel81.Controls.Add(Me.Label64)
        Me.Panel81.Location = New System.Drawing.Point(1, 18)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(205, 19)
        Me.Panel81.TabIndex = 7
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(9, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(185, 12)
        Me.Label64.TabIndex = 2
        Me.Label64.Text = "上部工コンクリートの垂直支圧応力度"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel87
        '
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Label4)
        Me.Panel87.Location = New System.Drawing.Point(205, 18)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(205, 19)
        Me.Panel87.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 12)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "上部工コンクリートの水平支圧応力度"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm103
        '
        Me.Pnl_gm103.Controls.Add(Me.Panel19)
        Me.Pnl_gm103.Controls.Add(Me.Panel24)
        Me.Pnl_gm103.Controls.Add(Me.Panel21)
        Me.Pnl_gm103.Controls.Add(Me.Panel20)
        Me.Pnl_gm103.Controls.Add(Me.Panel74)
        Me.Pnl_gm103.Controls.Add(Me.Panel16)
        Me.Pnl_gm103.Controls.Add(Me.Panel18)
        Me.Pnl_gm103.Controls.Add(Me.Panel73)
        Me.Pnl_gm103.Controls.Add(Me.Panel17)
        Me.Pnl_gm103.Controls.Add(Me.Panel22)
        Me.Pnl_gm103.Location = New System.Drawing.Point(5, 115)
        Me.Pnl_gm103.Name = "Pnl_gm103"
        Me.Pnl_gm103.Size = New System.Drawing.Size(415, 125)
        Me.Pnl_gm103.TabIndex = 15
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Lbl_Gnk111)
        Me.Panel19.Controls.Add(Me.Lbl_Gnk110)
        Me.Panel19.Controls.Add(Me.Lbl_Gnk109)
        Me.Panel19.Controls.Add(Me.ShapeContainer13)
        Me.Panel19.Location = New System.Drawing.Point(1, 90)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(409, 19)
        Me.Panel19.TabIndex = 16
        '
        'Lbl_Gnk111
        '
        Me.Lbl_Gnk111.AutoSize = True
        Me.Lbl_Gnk111.Location = New System.Drawing.Point(219, 3)
        Me.Lbl_Gnk111.Name = "Lbl_Gnk111"
        Me.Lbl_Gnk111.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk111.TabIndex = 8
        Me.Lbl_Gnk111.Text = "1.000"
        '
        'Lbl_Gnk110
        '
        Me.Lbl_Gnk110.AutoSize = True
        Me.Lbl_Gnk110.Location = New System.Drawing.Point(195, 4)
        Me.Lbl_Gnk110.Name = "Lbl_Gnk110"
        Me.Lbl_Gnk110.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk110.TabIndex = 7
        Me.Lbl_Gnk110.Text = "≦"
        '
        'Lbl_Gnk109
        '
        Me.Lbl_Gnk109.AutoSize = True
        Me.Lbl_Gnk109.Location = New System.Drawing.Point(157, 3)
        Me.Lbl_Gnk109.Name = "Lbl_Gnk109"
        Me.Lbl_Gnk109.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk109.TabIndex = 6
        Me.Lbl_Gnk109.Text = "1.000"
        '
        'ShapeContainer13
        '
        Me.ShapeContainer13.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer13.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer13.Name = "ShapeContainer13"
        Me.ShapeContainer13.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk103})
        Me.ShapeContainer13.Size = New System.Drawing.Size(407, 17)
        Me.ShapeContainer13.TabIndex = 9
        Me.ShapeContainer13.TabStop = False
        '
        'Lin_Gnk103
        '
        Me.Lin_Gnk103.Name = "Lin_Gnk103"
        Me.Lin_Gnk103.X1 = 2
        Me.Lin_Gnk103.X2 = 405
        Me.Lin_Gnk103.Y1 = 16
        Me.Lin_Gnk103.Y2 = 0
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label20)
        Me.Panel24.Location = New System.Drawing.Point(1, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(205, 19)
        Me.Panel24.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(31, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(143, 12)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "押し抜きせん断に対する照査"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label17)
        Me.Panel21.Location = New System.Drawing.Point(1, 72)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(409, 19)
        Me.Panel21.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(106, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(201, 12)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "水平方向の押し抜きせん断に対する照査"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label16)
        Me.Panel20.Location = New System.Drawing.Point(205, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(205, 19)
        Me.Panel20.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(40, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(143, 12)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "引き抜きせん断に対する照査"
        '
        'Panel74
        '
        Me.Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel74.Controls.Add(Me.Lbl_Gnk108)
        Me.Panel74.Controls.Add(Me.Lbl_Gnk107)
        Me.Panel74.Controls.Add(Me.Lbl_Gnk106)
        Me.Panel74.Controls.Add(Me.ShapeContainer12)
        Me.Panel74.Location = New System.Drawing.Point(205, 54)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(205, 19)
        Me.Panel74.TabIndex = 14
        '
        'Lbl_Gnk108
        '
        Me.Lbl_Gnk108.AutoSize = True
        Me.Lbl_Gnk108.Location = New System.Drawing.Point(117, 3)
        Me.Lbl_Gnk108.Name = "Lbl_Gnk108"
        Me.Lbl_Gnk108.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk108.TabIndex = 8
        Me.Lbl_Gnk108.Text = "1.000"
        '
        'Lbl_Gnk107
        '
        Me.Lbl_Gnk107.AutoSize = True
        Me.Lbl_Gnk107.Location = New System.Drawing.Point(93, 4)
        Me.Lbl_Gnk107.Name = "Lbl_Gnk107"
        Me.Lbl_Gnk107.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk107.TabIndex = 7
        Me.Lbl_Gnk107.Text = "≦"
        '
        'Lbl_Gnk106
        '
        Me.Lbl_Gnk106.AutoSize = True
        Me.Lbl_Gnk106.Location = New System.Drawing.Point(55, 3)
        Me.Lbl_Gnk106.Name = "Lbl_Gnk106"
        Me.Lbl_Gnk106.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk106.TabIndex = 6
        Me.Lbl_Gnk106.Text = "1.000"
        '
        'ShapeContainer12
        '
        Me.ShapeContainer12.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer12.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer12.Name = "ShapeContainer12"
        Me.ShapeContainer12.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk102})
        Me.ShapeContainer12.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer12.TabIndex = 9
        Me.ShapeContainer12.TabStop = False
        '
        'Lin_Gnk102
        '
        Me.Lin_Gnk102.Name = "Lin_Gnk102"
        Me.Lin_Gnk102.X1 = 1
        Me.Lin_Gnk102.X2 = 202
        Me.Lin_Gnk102.Y1 = 17
        Me.Lin_Gnk102.Y2 = 0
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label12)
        Me.Panel16.Location = New System.Drawing.Point(1, 36)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(205, 19)
        Me.Panel16.TabIndex = 9
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(21, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(173, 12)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "押込み力／引抜き力に対する照査"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label14)
        Me.Panel18.Location = New System.Drawing.Point(205, 36)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(205, 19)
        Me.Panel18.TabIndex = 13
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(39, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(135, 12)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "曲げモーメントに対する照査"
        '
        'Panel73
        '
        Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel73.Controls.Add(Me.Lbl_Gnk102)
        Me.Panel73.Controls.Add(Me.Lbl_Gnk101)
        Me.Panel73.Controls.Add(Me.Lbl_Gnk100)
        Me.Panel73.Controls.Add(Me.ShapeContainer9)
        Me.Panel73.Location = New System.Drawing.Point(1, 18)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(205, 19)
        Me.Panel73.TabIndex = 10
        '
        'Lbl_Gnk102
        '
        Me.Lbl_Gnk102.AutoSize = True
        Me.Lbl_Gnk102.Location = New System.Drawing.Point(117, 3)
        Me.Lbl_Gnk102.Name = "Lbl_Gnk102"
        Me.Lbl_Gnk102.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk102.TabIndex = 8
        Me.Lbl_Gnk102.Text = "1.000"
        '
        'Lbl_Gnk101
        '
        Me.Lbl_Gnk101.AutoSize = True
        Me.Lbl_Gnk101.Location = New System.Drawing.Point(93, 4)
        Me.Lbl_Gnk101.Name = "Lbl_Gnk101"
        Me.Lbl_Gnk101.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk101.TabIndex = 7
        Me.Lbl_Gnk101.Text = "≦"
        '
        'Lbl_Gnk100
        '
        Me.Lbl_Gnk100.AutoSize = True
        Me.Lbl_Gnk100.Location = New System.Drawing.Point(55, 3)
        Me.Lbl_Gnk100.Name = "Lbl_Gnk100"
        Me.Lbl_Gnk100.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk100.TabIndex = 6
        Me.Lbl_Gnk100.Text = "1.000"
        '
        'ShapeContainer9
        '
        Me.ShapeContainer9.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer9.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer9.Name = "ShapeContainer9"
        Me.ShapeContainer9.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk100})
        Me.ShapeContainer9.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer9.TabIndex = 9
        Me.ShapeContainer9.TabStop = False
        '
        'Lin_Gnk100
        '
        Me.Lin_Gnk100.Name = "Lin_Gnk100"
        Me.Lin_Gnk100.X1 = 1
        Me.Lin_Gnk100.X2 = 202
        Me.Lin_Gnk100.Y1 = 17
        Me.Lin_Gnk100.Y2 = 0
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Lbl_Gnk105)
        Me.Panel17.Controls.Add(Me.Lbl_Gnk104)
        Me.Panel17.Controls.Add(Me.Lbl_Gnk103)
        Me.Panel17.Controls.Add(Me.ShapeContainer11)
        Me.Panel17.Location = New System.Drawing.Point(1, 54)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(205, 19)
        Me.Panel17.TabIndex = 12
        '
        'Lbl_Gnk105
        '
        Me.Lbl_Gnk105.AutoSize = True
        Me.Lbl_Gnk105.Location = New System.Drawing.Point(117, 3)
        Me.Lbl_Gnk105.Name = "Lbl_Gnk105"
        Me.Lbl_Gnk105.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk105.TabIndex = 8
        Me.Lbl_Gnk105.Text = "1.000"
        '
        'Lbl_Gnk104
        '
        Me.Lbl_Gnk104.AutoSize = True
        Me.Lbl_Gnk104.Location = New System.Drawing.Point(93, 4)
        Me.Lbl_Gnk104.Name = "Lbl_Gnk104"
        Me.Lbl_Gnk104.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk104.TabIndex = 7
        Me.Lbl_Gnk104.Text = "≦"
        '
        'Lbl_Gnk103
        '
        Me.Lbl_Gnk103.AutoSize = True
        Me.Lbl_Gnk103.Location = New System.Drawing.Point(55, 3)
        Me.Lbl_Gnk103.Name = "Lbl_Gnk103"
        Me.Lbl_Gnk103.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk103.TabIndex = 6
        Me.Lbl_Gnk103.Text = "1.000"
        '
        'ShapeContainer11
        '
        Me.ShapeContainer11.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer11.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer11.Name = "ShapeContainer11"
        Me.ShapeContainer11.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk101})
        Me.ShapeContainer11.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer11.TabIndex = 9
        Me.ShapeContainer11.TabStop = False
        '
        'Lin_Gnk101
        '
        Me.Lin_Gnk101.Name = "Lin_Gnk101"
        Me.Lin_Gnk101.X1 = 1
        Me.Lin_Gnk101.X2 = 202
        Me.Lin_Gnk101.Y1 = 17
        Me.Lin_Gnk101.Y2 = 0
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Lbl_Gnk114)
        Me.Panel22.Controls.Add(Me.Lbl_Gnk113)
        Me.Panel22.Controls.Add(Me.Lbl_Gnk112)
        Me.Panel22.Controls.Add(Me.ShapeContainer10)
        Me.Panel22.Location = New System.Drawing.Point(205, 18)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(205, 19)
        Me.Panel22.TabIndex = 11
        '
        'Lbl_Gnk114
        '
        Me.Lbl_Gnk114.AutoSize = True
        Me.Lbl_Gnk114.Location = New System.Drawing.Point(117, 3)
        Me.Lbl_Gnk114.Name = "Lbl_Gnk114"
        Me.Lbl_Gnk114.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk114.TabIndex = 8
        Me.Lbl_Gnk114.Text = "1.000"
        '
        'Lbl_Gnk113
        '
        Me.Lbl_Gnk113.AutoSize = True
        Me.Lbl_Gnk113.Location = New System.Drawing.Point(93, 4)
        Me.Lbl_Gnk113.Name = "Lbl_Gnk113"
        Me.Lbl_Gnk113.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_Gnk113.TabIndex = 7
        Me.Lbl_Gnk113.Text = "≦"
        '
        'Lbl_Gnk112
        '
        Me.Lbl_Gnk112.AutoSize = True
        Me.Lbl_Gnk112.Location = New System.Drawing.Point(55, 3)
        Me.Lbl_Gnk112.Name = "Lbl_Gnk112"
        Me.Lbl_Gnk112.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_Gnk112.TabIndex = 6
        Me.Lbl_Gnk112.Text = "1.000"
        '
        'ShapeContainer10
        '
        Me.ShapeContainer10.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer10.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer10.Name = "ShapeContainer10"
        Me.ShapeContainer10.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Gnk104})
        Me.ShapeContainer10.Size = New System.Drawing.Size(203, 17)
        Me.ShapeContainer10.TabIndex = 9
        Me.ShapeContainer10.TabStop = False
        '
        'Lin_Gnk104
        '
        Me.Lin_Gnk104.Name = "Lin_Gnk104"
        Me.Lin_Gnk104.X1 = 1
        Me.Lin_Gnk104.X2 = 202
        Me.Lin_Gnk104.Y1 = 17
        Me.Lin_Gnk104.Y2 = 0
        '
        'Pnl_gm100
        '
        Me.Pnl_gm100.Controls.Add(Me.Btn_gm103)
        Me.Pnl_gm100.Controls.Add(Me.Btn_gm102)
        Me.Pnl_gm100.Controls.Add(Me.Btn_gm101)
        Me.Pnl_gm100.Controls.Add(Me.Btn_gm100)
        Me.Pnl_gm100.Controls.Add(Me.Cmb_Lst01)
        Me.Pnl_gm100.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm100.Name = "Pnl_gm100"
        Me.Pnl_gm100.Size = New System.Drawing.Size(108, 41)
        Me.Pnl_gm100.TabIndex = 0
        '
        'Btn_gm103
        '
        Me.Btn_gm103.Location = New System.Drawing.Point(81, 20)
        Me.Btn_gm103.Name = "Btn_gm103"
        Me.Btn_gm103.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm103.TabIndex = 4
        Me.Btn_gm103.Text = ">>"
        Me.Btn_gm103.UseVisualStyleBackColor = True
        '
        'Btn_gm102
        '
        Me.Btn_gm102.Location = New System.Drawing.Point(54, 20)
        Me.Btn_gm102.Name = "Btn_gm102"
        Me.Btn_gm102.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm102.TabIndex = 3
        Me.Btn_gm102.Text = ">"
        Me.Btn_gm102.UseVisualStyleBackColor = True
        '
        'Btn_gm101
        '
        Me.Btn_gm101.Location = New System.Drawing.Point(27, 20)
        Me.Btn_gm101.Name = "Btn_gm101"
        Me.Btn_gm101.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm101.TabIndex = 2
        Me.Btn_gm101.Text = "<"
        Me.Btn_gm101.UseVisualStyleBackColor = True
        '
        'Btn_gm100
        '
        Me.Btn_gm100.Location = New System.Drawing.Point(0, 20)
        Me.Btn_gm100.Name = "Btn_gm100"
        Me.Btn_gm100.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm100.TabIndex = 1
        Me.Btn_gm100.Text = "<<"
        Me.Btn_gm100.UseVisualStyleBackColor = True
        '
        'Cmb_Lst01
        '
        Me.Cmb_Lst01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst01.FormattingEnabled = True
        Me.Cmb_Lst01.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst01.Name = "Cmb_Lst01"
        Me.Cmb_Lst01.Size = New System.Drawing.Size(107, 20)
        Me.Cmb_Lst01.TabIndex = 1
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Lbl_KJ100)
        Me.Panel23.Location = New System.Drawing.Point(110, 3)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(302, 41)
        Me.Panel23.TabIndex = 4
        '
        'Lbl_KJ100
        '
        Me.Lbl_KJ100.AutoSize = True
        Me.Lbl_KJ100.Location = New System.Drawing.Point(41, 13)
        Me.Lbl_KJ100.Name = "Lbl_KJ100"
        Me.Lbl_KJ100.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_KJ100.TabIndex = 2
        Me.Lbl_KJ100.Text = "検討条件"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.Txt_Lst01)
        Me.Panel13.Controls.Add(Me.Label11)
        Me.Panel13.Controls.Add(Me.Btn_gm107)
        Me.Panel13.Controls.Add(Me.Btn_gm106)
        Me.Panel13.Controls.Add(Me.Btn_gm105)
        Me.Panel13.Controls.Add(Me.Btn_gm104)
        Me.Panel13.Location = New System.Drawing.Point(80, 201)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(207, 26)
        Me.Panel13.TabIndex = 14
        '
        'Txt_Lst01
        '
        Me.Txt_Lst01.Location = New System.Drawing.Point(34, 2)
        Me.Txt_Lst01.Name = "Txt_Lst01"
        Me.Txt_Lst01.Size = New System.Drawing.Size(44, 19)
        Me.Txt_Lst01.TabIndex = 6
        Me.Txt_Lst01.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 12)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Page"
        '
        'Btn_gm107
        '
        Me.Btn_gm107.Location = New System.Drawing.Point(176, 2)
        Me.Btn_gm107.Name = "Btn_gm107"
        Me.Btn_gm107.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm107.TabIndex = 4
        Me.Btn_gm107.Text = ">>"
        Me.Btn_gm107.UseVisualStyleBackColor = True
        '
        'Btn_gm106
        '
        Me.Btn_gm106.Location = New System.Drawing.Point(149, 2)
        Me.Btn_gm106.Name = "Btn_gm106"
        Me.Btn_gm106.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm106.TabIndex = 3
        Me.Btn_gm106.Text = ">"
        Me.Btn_gm106.UseVisualStyleBackColor = True
        '
        'Btn_gm105
        '
        Me.Btn_gm105.Location = New System.Drawing.Point(122, 2)
        Me.Btn_gm105.Name = "Btn_gm105"
        Me.Btn_gm105.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm105.TabIndex = 2
        Me.Btn_gm105.Text = "<"
        Me.Btn_gm105.UseVisualStyleBackColor = True
        '
        'Btn_gm104
        '
        Me.Btn_gm104.Location = New System.Drawing.Point(95, 2)
        Me.Btn_gm104.Name = "Btn_gm104"
        Me.Btn_gm104.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm104.TabIndex = 1
        Me.Btn_gm104.Text = "<<"
        Me.Btn_gm104.UseVisualStyleBackColor = True
        '
        'Tab_P003
        '
        Me.Tab_P003.Controls.Add(Me.Panel38)
        Me.Tab_P003.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P003.Name = "Tab_P003"
        Me.Tab_P003.Size = New System.Drawing.Size(560, 227)
        Me.Tab_P003.TabIndex = 3
        Me.Tab_P003.Text = "負の周面摩擦"
        Me.Tab_P003.UseVisualStyleBackColor = True
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.Pnl_gm300)
        Me.Panel38.Controls.Add(Me.Panel41)
        Me.Panel38.Controls.Add(Me.Panel47)
        Me.Panel38.Location = New System.Drawing.Point(80, 6)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(415, 107)
        Me.Panel38.TabIndex = 13
        '
        'Pnl_gm300
        '
        Me.Pnl_gm300.Controls.Add(Me.Btn_gm303)
        Me.Pnl_gm300.Controls.Add(Me.Btn_gm302)
        Me.Pnl_gm300.Controls.Add(Me.Btn_gm301)
        Me.Pnl_gm300.Controls.Add(Me.Btn_gm300)
        Me.Pnl_gm300.Controls.Add(Me.Cmb_Lst03)
        Me.Pnl_gm300.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm300.Name = "Pnl_gm300"
        Me.Pnl_gm300.Size = New System.Drawing.Size(108, 41)
        Me.Pnl_gm300.TabIndex = 0
        '
        'Btn_gm303
        '
        Me.Btn_gm303.Location = New System.Drawing.Point(81, 20)
        Me.Btn_gm303.Name = "Btn_gm303"
        Me.Btn_gm303.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm303.TabIndex = 4
        Me.Btn_gm303.Text = ">>"
        Me.Btn_gm303.UseVisualStyleBackColor = True
        '
        'Btn_gm302
        '
        Me.Btn_gm302.Location = New System.Drawing.Point(54, 20)
        Me.Btn_gm302.Name = "Btn_gm302"
        Me.Btn_gm302.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm302.TabIndex = 3
        Me.Btn_gm302.Text = ">"
        Me.Btn_gm302.UseVisualStyleBackColor = True
        '
        'Btn_gm301
        '
        Me.Btn_gm301.Location = New System.Drawing.Point(27, 20)
        Me.Btn_gm301.Name = "Btn_gm301"
        Me.Btn_gm301.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm301.TabIndex = 2
        Me.Btn_gm301.Text = "<"
        Me.Btn_gm301.UseVisualStyleBackColor = True
        '
        'Btn_gm300
        '
        Me.Btn_gm300.Location = New System.Drawing.Point(0, 20)
        Me.Btn_gm300.Name = "Btn_gm300"
        Me.Btn_gm300.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm300.TabIndex = 1
        Me.Btn_gm300.Text = "<<"
        Me.Btn_gm300.UseVisualStyleBackColor = True
        '
        'Cmb_Lst03
        '
        Me.Cmb_Lst03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst03.FormattingEnabled = True
        Me.Cmb_Lst03.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst03.Name = "Cmb_Lst03"
        Me.Cmb_Lst03.Size = New System.Drawing.Size(107, 20)
        Me.Cmb_Lst03.TabIndex = 1
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Pnl_Fsm1)
        Me.Panel41.Controls.Add(Me.Pnl_Fsm0)
        Me.Panel41.Controls.Add(Me.ShapeContainer35)
        Me.Panel41.Location = New System.Drawing.Point(3, 43)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(409, 61)
        Me.Panel41.TabIndex = 1
        '
        'Pnl_Fsm1
        '
        Me.Pnl_Fsm1.Controls.Add(Me.Lbl_fsm7)
        Me.Pnl_Fsm1.Controls.Add(Me.Label33)
        Me.Pnl_Fsm1.Controls.Add(Me.Lbl_fsm4)
        Me.Pnl_Fsm1.Controls.Add(Me.Lbl_fsm3)
        Me.Pnl_Fsm1.Controls.Add(Me.Lbl_fsm5)
        Me.Pnl_Fsm1.Location = New System.Drawing.Point(15, 28)
        Me.Pnl_Fsm1.Name = "Pnl_Fsm1"
        Me.Pnl_Fsm1.Size = New System.Drawing.Size(361, 22)
        Me.Pnl_Fsm1.TabIndex = 14
        '
        'Lbl_fsm7
        '
        Me.Lbl_fsm7.AutoSize = True
        Me.Lbl_fsm7.Location = New System.Drawing.Point(129, 5)
        Me.Lbl_fsm7.Name = "Lbl_fsm7"
        Me.Lbl_fsm7.Size = New System.Drawing.Size(88, 12)
        Me.Lbl_fsm7.TabIndex = 15
        Me.Lbl_fsm7.Text = "σf・Ae-Rnf,max"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(331, 5)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(27, 12)
        Me.Label33.TabIndex = 14
        Me.Label33.Text = "(kN)"
        '
        'Lbl_fsm4
        '
        Me.Lbl_fsm4.AutoSize = True
        Me.Lbl_fsm4.Location = New System.Drawing.Point(108, 5)
        Me.Lbl_fsm4.Name = "Lbl_fsm4"
        Me.Lbl_fsm4.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_fsm4.TabIndex = 9
        Me.Lbl_fsm4.Text = "≦"
        '
        'Lbl_fsm3
        '
        Me.Lbl_fsm3.AutoSize = True
        Me.Lbl_fsm3.Location = New System.Drawing.Point(23, 5)
        Me.Lbl_fsm3.Name = "Lbl_fsm3"
        Me.Lbl_fsm3.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_fsm3.TabIndex = 12
        Me.Lbl_fsm3.Text = "Ra = ****.***"
        '
        'Lbl_fsm5
        '
        Me.Lbl_fsm5.AutoSize = True
        Me.Lbl_fsm5.Location = New System.Drawing.Point(244, 5)
        Me.Lbl_fsm5.Name = "Lbl_fsm5"
        Me.Lbl_fsm5.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_fsm5.TabIndex = 10
        Me.Lbl_fsm5.Text = "*.***"
        '
        'Pnl_Fsm0
        '
        Me.Pnl_Fsm0.Controls.Add(Me.Lbl_fsm6)
        Me.Pnl_Fsm0.Controls.Add(Me.Lbl_fsm2)
        Me.Pnl_Fsm0.Controls.Add(Me.Label29)
        Me.Pnl_Fsm0.Controls.Add(Me.Lbl_fsm1)
        Me.Pnl_Fsm0.Controls.Add(Me.Lbl_fsm0)
        Me.Pnl_Fsm0.Location = New System.Drawing.Point(15, 5)
        Me.Pnl_Fsm0.Name = "Pnl_Fsm0"
        Me.Pnl_Fsm0.Size = New System.Drawing.Size(361, 22)
        Me.Pnl_Fsm0.TabIndex = 14
        '
        'Lbl_fsm6
        '
        Me.Lbl_fsm6.AutoSize = True
        Me.Lbl_fsm6.Location = New System.Drawing.Point(131, 5)
        Me.Lbl_fsm6.Name = "Lbl_fsm6"
        Me.Lbl_fsm6.Size = New System.Drawing.Size(84, 12)
        Me.Lbl_fsm6.TabIndex = 14
        Me.Lbl_fsm6.Text = "0.8Rpk-Rnfmax"
        '
        'Lbl_fsm2
        '
        Me.Lbl_fsm2.AutoSize = True
        Me.Lbl_fsm2.Location = New System.Drawing.Point(244, 5)
        Me.Lbl_fsm2.Name = "Lbl_fsm2"
        Me.Lbl_fsm2.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_fsm2.TabIndex = 7
        Me.Lbl_fsm2.Text = "*.***"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(331, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 12)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "(kN)"
        '
        'Lbl_fsm1
        '
        Me.Lbl_fsm1.AutoSize = True
        Me.Lbl_fsm1.Location = New System.Drawing.Point(108, 5)
        Me.Lbl_fsm1.Name = "Lbl_fsm1"
        Me.Lbl_fsm1.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_fsm1.TabIndex = 6
        Me.Lbl_fsm1.Text = "≦"
        '
        'Lbl_fsm0
        '
        Me.Lbl_fsm0.AutoSize = True
        Me.Lbl_fsm0.Location = New System.Drawing.Point(23, 5)
        Me.Lbl_fsm0.Name = "Lbl_fsm0"
        Me.Lbl_fsm0.Size = New System.Drawing.Size(77, 12)
        Me.Lbl_fsm0.TabIndex = 11
        Me.Lbl_fsm0.Text = "Ra = ****.***"
        '
        'ShapeContainer35
        '
        Me.ShapeContainer35.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer35.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer35.Name = "ShapeContainer35"
        Me.ShapeContainer35.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Lin_Fsmn00})
        Me.ShapeContainer35.Size = New System.Drawing.Size(407, 59)
        Me.ShapeContainer35.TabIndex = 15
        Me.ShapeContainer35.TabStop = False
        '
        'Lin_Fsmn00
        '
        Me.Lin_Fsmn00.Name = "Lin_Fsmn00"
        Me.Lin_Fsmn00.X1 = -1
        Me.Lin_Fsmn00.X2 = 406
        Me.Lin_Fsmn00.Y1 = 58
        Me.Lin_Fsmn00.Y2 = -1
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Lbl_KJ300)
        Me.Panel47.Location = New System.Drawing.Point(110, 3)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(302, 41)
        Me.Panel47.TabIndex = 4
        '
        'Lbl_KJ300
        '
        Me.Lbl_KJ300.AutoSize = True
        Me.Lbl_KJ300.Location = New System.Drawing.Point(41, 13)
        Me.Lbl_KJ300.Name = "Lbl_KJ300"
        Me.Lbl_KJ300.Size = New System.Drawing.Size(53, 12)
        Me.Lbl_KJ300.TabIndex = 2
        Me.Lbl_KJ300.Text = "検討条件"
        '
        'Tab_P002
        '
        Me.Tab_P002.Controls.Add(Me.Panel26)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Size = New System.Drawing.Size(560, 227)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "根入れ長"
        Me.Tab_P002.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.Pnl_gm200)
        Me.Panel26.Controls.Add(Me.Panel29)
        Me.Panel26.Controls.Add(Me.Panel35)
        Me.Panel26.Location = New System.Drawing.Point(80, 6)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(415, 107)
        Me.Panel26.TabIndex = 13
        '
        'Pnl_gm200
        '
        Me.Pnl_gm200.Controls.Add(Me.Btn_gm203)
        Me.Pnl_gm200.Controls.Add(Me.Btn_gm202)
        Me.Pnl_gm200.Controls.Add(Me.Btn_gm201)
        Me.Pnl_gm200.Controls.Add(Me.Btn_gm200)
        Me.Pnl_gm200.Controls.Add(Me.Cmb_Lst02)
        Me.Pnl_gm200.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm200.Name = "Pnl_gm200"
        Me.Pnl_gm200.Size = New System.Drawing.Size(108, 41)
        Me.Pnl_gm200.TabIndex = 0
        '
        'Btn_gm203
        '
        Me.Btn_gm203.Location = New System.Drawing.Point(81, 20)
        Me.Btn_gm203.Name = "Btn_gm203"
        Me.Btn_gm203.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm203.TabIndex = 4
        Me.Btn_gm203.Text = ">>"
        Me.Btn_gm203.UseVisualStyleBackColor = True
        '
        'Btn_gm202
        '
        Me.Btn_gm202.Location = New System.Drawing.Point(54, 20)
        Me.Btn_gm202.Name = "Btn_gm202"
        Me.Btn_gm202.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm202.TabIndex = 3
        Me.Btn_gm202.Text = ">"
        Me.Btn_gm202.UseVisualStyleBackColor = True
        '
        'Btn_gm201
        '
        Me.Btn_gm201.Location = New System.Drawing.Point(27, 20)
        Me.Btn_gm201.Name = "Btn_gm201"
        Me.Btn_gm201.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm201.TabIndex = 2
        Me.Btn_gm201.Text = "<"
        Me.Btn_gm201.UseVisualStyleBackColor = True
        '
        'Btn_gm200
        '
        Me.Btn_gm200.Location = New System.Drawing.Point(0, 20)
        Me.Btn_gm200.Name = "Btn_gm200"
        Me.Btn_gm200.Size = New System.Drawing.Size(28, 22)
        Me.Btn_gm200.TabIndex = 1
        Me.Btn_gm200.Text = "<<"
        Me.Btn_gm200.UseVisualStyleBackColor = True
        '
        'Cmb_Lst02
        '
        Me.Cmb_Lst02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Lst02.FormattingEnabled = True
        Me.Cmb_Lst02.Location = New System.Drawing.Point(1, 0)
        Me.Cmb_Lst02.Name = "Cmb_Lst02"
        Me.Cmb_Lst02.Size = New System.Drawing.Size(107, 20)
        Me.Cmb_Lst02.TabIndex = 1
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Pnl_Nre1)
        Me.Panel29.Controls.Add(Me.Pnl_Nre0)
        Me.Panel29.Location = New System.Drawing.Point(3, 43)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(409, 61)
        Me.Panel29.TabIndex = 1
        '
        'Pnl_Nre1
        '
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre10)
        Me.Pnl_Nre1.Controls.Add(Me.Lbl_Nre11)

    End Sub

End Class
