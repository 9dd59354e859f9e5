''' <summary>
''' Plots line segments on a PictureBox over a log-scale grid, and handles zoom, pan and point
''' lookup for that plot. Segment endpoints live in gzh and the segments in gln, which hold indexes
''' into gzh. Draw_Graph reads the control size and sets the real-coordinate range and the pixel
''' scales that every later routine shares. Draw_Graph_Line clears the surface, draws the grid and
''' then the segments. The zoom and pan routines change gx_min..gy_max, rescale where needed,
''' redraw, and then call frmShindo.Draw_Cmb_Point_Data.
''' </summary>
Module Draw_SGraph
    ''' <summary>
    ''' ReDim uses this as the upper bound, so each array built by Init has 513 elements (indexes 0
    ''' to 512).
    ''' </summary>
    Public Const PLMAX2 As Integer = 512

    Public Structure Pir_Graph_Zahyo     '座標データ
        ''' <summary>
        ''' The arrays are Nothing until Init has been called.
        ''' </summary>
        Public np As Integer                       '開始点
        Public x As Double()
        Public y As Double()
        Public Tim As Double()
        Public Gal As Double()
        Public Sub Init()
            ReDim x(PLMAX2)
            ReDim y(PLMAX2)
            ReDim Tim(PLMAX2)
            ReDim Gal(PLMAX2)
        End Sub
    End Structure

    Public Structure Pir_Graph_Line     '線データ
        ''' <summary>
        ''' Number of segments in use; the loops read indexes 0 to nl-1 of every array.
        ''' </summary>
        Public nl As Integer
        Public tp As Integer()             '線分データの種類
        ''' <summary>
        ''' Drawing and range logic skip by this value: 3 is left out of the range search, and 1 or
        ''' 2 is left out depending on Draw_Graph_Line's SW.
        ''' </summary>
        Public sw As Integer()
        ''' <summary>
        ''' Indexes into gzh.x and gzh.y for the start point (ps) and end point (pe) of each
        ''' segment.
        ''' </summary>
        Public ps As Integer()
        Public pe As Integer()
        Public Sub Init()
            ReDim tp(PLMAX2)
            ReDim sw(PLMAX2)
            ReDim ps(PLMAX2)
            ReDim pe(PLMAX2)
        End Sub
    End Structure
    Public gzh As Pir_Graph_Zahyo
    Public gln As Pir_Graph_Line
    Public gzh_np As Integer
    Public o_gzh As Pir_Graph_Zahyo
    Public o_gln As Pir_Graph_Line

    ''' <summary>
    ''' Pixel bounds copied from ClientRectangle. Left and Top are 0 there, so the pixel lengths
    ''' work out to the width and height.
    ''' </summary>
    Private zx_min As Integer     'グラフ表示用コントロールの長さと高さを求める
    Private zx_max As Integer
    Private zy_min As Integer
    Private zy_max As Integer
    ''' <summary>
    ''' Pixels per real unit on each axis, set only by Mk_Graph_Scl. A zero or NaN value breaks
    ''' every transform below.
    ''' </summary>
    Public zx_scl As Double       '表示コントロールの座標と実数座標との変換用
    Public zy_scl As Double
    Public gx_min As Double       '実数座標での表示範囲
    Public gx_max As Double
    Public gy_min As Double
    Public gy_max As Double
    '-----------------------------------------------------------------------------
    '   グラフ描画処理
    '-----------------------------------------------------------------------------
    Public Sub Draw_Graph(ByVal Pic_gm As PictureBox)

        ' Must run after gzh and gln are filled, because the range step reads them. It only sets
        ' up scales; drawing is done by Draw_Graph_Line.
        zx_min = Pic_gm.ClientRectangle.Left
        zx_max = Pic_gm.ClientRectangle.Width
        zy_min = Pic_gm.ClientRectangle.Top
        zy_max = Pic_gm.ClientRectangle.Height
        Mk_Graph_Min_Max(0)
        Mk_Graph_Scl()

    End Sub

    '-----------------------------------------------------------------------------
    '   実数座標での表示範囲求め処理
    '-----------------------------------------------------------------------------
    Public Sub Mk_Graph_Min_Max(ByVal SW As Integer)

        Dim deltx As Double
        Dim i As Integer
        Dim gxmin As Double = 9999.9
        Dim gxmax As Double = -9999.9
        Dim gymin As Double = 9999.9
        Dim gymax As Double = -9999.9
        Dim wxmin As Double
        Dim wxmax As Double
        Dim wymin As Double
        Dim wymax As Double

        For i = 0 To gln.nl - 1             '最大最小値を求める
            If gln.sw(i) <> 3 Then
                If gzh.x(gln.ps(i)) < gxmin Then gxmin = gzh.x(gln.ps(i))
                If gzh.x(gln.ps(i)) > gxmax Then gxmax = gzh.x(gln.ps(i))
                If gzh.y(gln.ps(i)) < gymin Then gymin = gzh.y(gln.ps(i))
                If gzh.y(gln.ps(i)) > gymax Then gymax = gzh.y(gln.ps(i))
                If gzh.x(gln.pe(i)) < gxmin Then gxmin = gzh.x(gln.pe(i))
                If gzh.x(gln.pe(i)) > gxmax Then gxmax = gzh.x(gln.pe(i))
                If gzh.y(gln.pe(i)) < gymin Then gymin = gzh.y(gln.pe(i))
                If gzh.y(gln.pe(i)) > gymax Then gymax = gzh.y(gln.pe(i))
            End If
        Next i
        If gxmin = 9999.9 Then gxmin = 0.0
        If gxmax = -9999.9 Then gxmax = 10.0
        If gymin = 9999.9 Then gymin = 0.0
        If gymax = -9999.9 Then gymax = 10.0
        ' For an x span under 10, both branches give the same result: 10% of the span is added at
        ' the top end only.
        If gxmax - gxmin < 10.0 Then
            deltx = (gxmax - gxmin) * 0.1
            wxmax = gxmax + deltx
            wxmin = gxmin
        Else
            wxmax = gxmax + (gxmax - gxmin) * 0.1
            wxmin = gxmin
        End If
        ' A y span under 10 is padded by exactly 1 unit rather than a fraction.
        If gymax - gymin < 10 Then
            wymax = gymax + 1
            wymin = gymin
        Else
            wymax = gymax + (gymax - gymin) * 0.1
            wymin = gymin
        End If
        gx_min = wxmin          'グラフ表示範囲
        gy_min = wymin
        gx_max = wxmax
        gy_max = wymax
        If gx_max > 1.0 Then gx_max = 1.0
        gx_min = -1
        gx_max = 1
        gy_min = 0
        gy_max = 3

    End Sub

    '-----------------------------------------------------------------------------
    '   描画用座標と実数座標との変換倍率を求める
    '-----------------------------------------------------------------------------
    Public Sub Mk_Graph_Scl()

        Dim zxl As Integer    'コントロールの横の長さ
        Dim zyl As Integer    'コントロールの高さ
        Dim gxl As Double     'グラフの実数座標での横の長さ
        Dim gyl As Double     'グラフの実数座標での縦の長さ
        Dim gxa As Double
        Dim gya As Double

        zxl = zx_max - zx_min
        zyl = zy_max - zy_min
        gxl = gx_max - gx_min
        gyl = gy_max - gy_min

        zx_scl = zxl / gxl       '描画座標と実数座標との変換係数
        zy_scl = zyl / gyl

        gxa = (gx_min + gx_max) / 2  'グラフ座標の中央位置を求める
        gya = (gy_min + gy_max) / 2

        ' Re-centres the range on its midpoint. With independent scales this gives back the same
        ' bounds (400/200/2=1, so -1..1); only values within 0.0001 of zero are snapped to 0.
        gx_min = gxa - zxl / zx_scl / 2  'グラフの最小値を補正する
        If Math.Abs(gx_min) < 0.0001 Then
            gx_min = 0.0
        End If
        gy_min = gya - zyl / zy_scl / 2
        If Math.Abs(gy_min) < 0.0001 Then
            gy_min = 0.0
        End If

        gx_max = gxa + zxl / zx_scl / 2
        gy_max = gya + zyl / zy_scl / 2

    End Sub

    '-----------------------------------------------------------------------------
    '   グラフィックスの出力する
    '-----------------------------------------------------------------------------
    Public Sub Draw_Graph_Line(ByVal SW As Integer, ByRef Pic_gm As PictureBox, ByRef Pic_bm As Graphics)

        Dim y2 As Double
        Dim x2 As Double
        Dim y1 As Double
        Dim x1 As Double
        Dim i As Integer
        Dim iflg As Integer
        Dim Gx1 As Single, Gy1 As Single
        Dim Gx2 As Single, Gy2 As Single

        ' Clearing first matters because the same Graphics is redrawn on every zoom and pan.
        Pic_bm.Clear(System.Drawing.Color.Black)      '背景色で塗りつぶし

        Draw_Graph_Sunpo(Pic_gm, Pic_bm)

        For i = 0 To gln.nl - 1                       '計測震度を描画する
            If SW = 0 And gln.sw(i) = 2 Then Continue For
            If SW = 1 And gln.sw(i) = 1 Then Continue For
            x1 = gzh.x(gln.ps(i))
            y1 = gzh.y(gln.ps(i))
            x2 = gzh.x(gln.pe(i))
            y2 = gzh.y(gln.pe(i))
            ' A segment is drawn only when CalTool.funCal_lsoto returns 0 for it against the
            ' current window.
            iflg = CalTool.funCal_lsoto(x1, y1, x2, y2, gx_min, gy_min, gx_max, gy_max)
            If iflg = 0 Then
                Gx1 = Int((x1 - gx_min) * zx_scl)
                Gy1 = Int((gy_max - y1) * zy_scl)
                Gx2 = Int((x2 - gx_min) * zx_scl)
                Gy2 = Int((gy_max - y2) * zy_scl)
                Pic_bm.DrawLine(Pens.Red, Gx1, Gy1, Gx2, Gy2)
            End If
        Next i
    End Sub

    '-----------------------------------------------------------------------------
    '   37 遅くなる
    '-----------------------------------------------------------------------------
    Public Sub Draw_Graph_Sunpo(ByRef Pic_gm As PictureBox, ByRef Pic_bm As Graphics)

        Dim y2 As Double
        Dim x2 As Double
        Dim y1 As Double
        Dim x1 As Double
        Dim i As Integer
        Dim j As Integer
        Dim Gx1 As Single, Gy1 As Single       '座標変換値
        Dim Gx2 As Single, Gy2 As Single
        Dim slen As Integer
        Dim Dtr As Double
        Dim fntsmall As Font = New Font("ＭＳ ゴシック", 10)

        Dtr = 1
        ' Each pass draws a full-width line at y=log10(Dtr): 1 to 10 gives y 0 to 1. The next two
        ' loops repeat this for the higher decades.
        Do While (Dtr <= 10)      '9本目を書く
            x1 = gx_min
            x2 = gx_max
            y1 = Log10(Dtr)
            y2 = y1
            Gx1 = Int((x1 - gx_min) * zx_scl)
            Gy1 = Int((gy_max - y1) * zy_scl)
            Gx2 = Int((x2 - gx_min) * zx_scl)
            Gy2 = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.DarkGray, Gx1, Gy1, Gx2, Gy2)
            Dtr = Dtr + 1.0
        Loop
        Dtr = 10
        Do While (Dtr <= 100)      '9本目を書く
            x1 = gx_min
            x2 = gx_max
            y1 = Log10(Dtr)
            y2 = y1
            Gx1 = Int((x1 - gx_min) * zx_scl)
            Gy1 = Int((gy_max - y1) * zy_scl)
            Gx2 = Int((x2 - gx_min) * zx_scl)
            Gy2 = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.DarkGray, Gx1, Gy1, Gx2, Gy2)
            Dtr = Dtr + 10.0
        Loop
        Dtr = 100
        Do While (Dtr <= 1000)      '9本目を書く
            x1 = gx_min
            x2 = gx_max
            y1 = Log10(Dtr)
            y2 = y1
            Gx1 = Int((x1 - gx_min) * zx_scl)
            Gy1 = Int((gy_max - y1) * zy_scl)
            Gx2 = Int((x2 - gx_min) * zx_scl)
            Gy2 = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.DarkGray, Gx1, Gy1, Gx2, Gy2)
            Dtr = Dtr + 100.0
        Loop

        Dtr = 0
        ' Labels show 10^Dtr (1, 10, 100, 1000), placed just below and right of each line.
        Do While (Dtr <= 3)  '10^n n+1 を書く
            x1 = gx_min
            x2 = gx_max
            y1 = Dtr
            y2 = y1
            Gx1 = Int((x1 - gx_min) * zx_scl)
            Gy1 = Int((gy_max - y1) * zy_scl)
            Gx2 = Int((x2 - gx_min) * zx_scl)
            Gy2 = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.White, Gx1, Gy1, Gx2, Gy2)
            ' slen is computed here but not used for this label.
            slen = Len(CStr(10 ^ Dtr))
            Pic_bm.DrawString(10 ^ Dtr, fntsmall, Brushes.White, Gx1 + 1, Gy1 + 1)

            Dtr = Dtr + 1.0
        Loop
        Dtr = 0.2
        ' Vertical lines at x=log10(0.2)..log10(1), which is about -0.70..0, filling the decade
        ' left of x=0.
        Do While (Dtr <= 1)      '2から9を書く
            x1 = Log10(Dtr)
            x2 = x1
            y1 = gy_min
            y2 = gy_max
            Gx1 = Int((x1 - gx_min) * zx_scl)
            Gy1 = Int((gy_max - y1) * zy_scl)
            Gx2 = Int((x2 - gx_min) * zx_scl)
            Gy2 = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.SlateBlue, Gx1, Gy1, Gx2, Gy2)
            Dtr = Dtr + 0.1
        Loop
        Dtr = 1
        Do While (Dtr <= 10)      '2から9を書く
            x1 = Log10(Dtr)
            x2 = x1
            y1 = gy_min
            y2 = gy_max
            Gx1 = Int((x1 - gx_min) * zx_scl)
            Gy1 = Int((gy_max - y1) * zy_scl)
            Gx2 = Int((x2 - gx_min) * zx_scl)
            Gy2 = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.SlateBlue, Gx1, Gy1, Gx2, Gy2)
            Dtr = Dtr + 1
        Loop

        Dtr = -1
        Do While (Dtr <= 1)
            x1 = Dtr
            x2 = x1
            y1 = gy_min
            y2 = gy_max
            Gx1 = Int((x1 - gx_min) * zx_scl)
            Gy1 = Int((gy_max - y1) * zy_scl)
            Gx2 = Int((x2 - gx_min) * zx_scl)
            Gy2 = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.White, Gx1, Gy1, Gx2, Gy2)
            slen = Len(CStr(10 ^ Dtr))
            ' Shifts the label left by text length and up by font size. For "0.1" at size 10:
            ' 3*10*10/15+1=21 px left and 20*10/15+2, about 15 px, up.
            Pic_bm.DrawString(10 ^ Dtr, fntsmall, Brushes.White, Gx1 - slen * 10 * fntsmall.Size / 15 - 1, Gy1 - 20 * fntsmall.Size / 15 - 2)
            Dtr = Dtr + 1.0
        Loop
        ' The font is created on each call, so it is disposed here.
        fntsmall.Dispose()

    End Sub

    ''' <summary>
    ''' Marks period Ts on the graph as x=log10(Ts). It draws a vertical line from y=0 to the height
    ''' found on the first segment whose x span contains that value. With sw non-zero it also draws
    ''' a horizontal line from x=-1 and stores the value in cBlg.
    ''' </summary>
    Public Sub Draw_Graph_Point(ByVal Ts As Double, ByVal sw As Integer, ByRef Pic_gm As PictureBox, ByRef Pic_bm As Graphics)

        Dim Gx1 As Single, Gy1 As Single
        Dim x1 As Double, y1 As Double
        Dim x2 As Double, y2 As Double
        Dim i As Integer
        Dim j As Integer
        Dim Tsp As Double
        Dim iflg As Integer
        Dim Gx2 As Single, Gy2 As Single

        Tsp = Log10(Ts)
        For i = 0 To gln.nl - 1                       '計測震度を描画する
            ' Only the first containing segment is used. The test assumes ps lies left of pe.
            If gzh.x(gln.ps(i)) <= Tsp And Tsp <= gzh.x(gln.pe(i)) Then
                ' The segment is passed with the vertical line from (Tsp,0) to (Tsp,10); the
                ' height comes back through the ByRef x2 and y2.
                iflg = CalTool.funCal_ktn(gzh.x(gln.ps(i)), gzh.y(gln.ps(i)), gzh.x(gln.pe(i)), gzh.y(gln.pe(i)), Tsp, 0, Tsp, 10, x2, y2)
                Exit For
            End If
        Next i

        Gx1 = Int((Tsp - gx_min) * zx_scl)
        ' If no segment contains Tsp, y2 stays 0 and the vertical line has zero length at the
        ' baseline.
        Gy1 = Int((gy_max - 0) * zy_scl)
        Gx2 = Int((Tsp - gx_min) * zx_scl)
        Gy2 = Int((gy_max - y2) * zy_scl)
        If sw = 0 Then
            Pic_bm.DrawLine(Pens.Silver, Gx1, Gy1, Gx2, Gy2)
        Else
            Pic_bm.DrawLine(Pens.Cyan, Gx1, Gy1, Gx2, Gy2)
        End If

        If sw <> 0 Then
            Gx1 = Int((-1 - gx_min) * zx_scl)
            Gy1 = Int((gy_max - y2) * zy_scl)
            Gx2 = Int((Tsp - gx_min) * zx_scl)
            Gy2 = Int((gy_max - y2) * zy_scl)
            Pic_bm.DrawLine(Pens.Cyan, Gx1, Gy1, Gx2, Gy2)
            ' y is a log10 value, so it is raised back to a power of 10. Example: y2=2 gives
            ' GalData=100 and SndData=Round(100/981,3)=0.102.
            cBlg.GalData = Math.Round(10 ^ y2, 3)
            cBlg.SndData = Math.Round(cBlg.GalData / 981, 3)
        End If

    End Sub
    '-----------------------------------------------------------------------------
    '   グラフ拡大処理
    '-----------------------------------------------------------------------------
    Public Sub Graph_Big_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, _
                       ByVal Pic_gm As PictureBox, ByVal Pic_bm As Graphics)

        Dim gx1 As Double     '座標
        Dim gy1 As Double
        Dim gx2 As Double
        Dim gy2 As Double

        ' Returns before any pixel-to-real division by a zero or negative scale.
        If zx_scl <= 0 Or zy_scl <= 0 Then Exit Sub
        gx1 = (gxa - zx_min) / zx_scl + gx_min  '座標の変換
        gy1 = -(gya - zy_min) / zy_scl + gy_max

        gx2 = (gxb - zx_min) / zx_scl + gx_min
        gy2 = -(gyb - zy_min) / zy_scl + gy_max

        ' A drag of almost no size on either axis only redraws the current view and leaves the
        ' range as it is.
        If Math.Abs(gx1 - gx2) < 0.0001 Or Math.Abs(gy1 - gy2) < 0.0001 Then
            Draw_Graph_Line(0, Pic_gm, Pic_bm)
            frmShindo.Draw_Cmb_Point_Data()
            Exit Sub
        End If

        ' Ordering by value lets the drag go in any direction. Screen y is flipped, so the upper
        ' pixel gives the larger gy.
        If gx1 < gx2 Then      '座標の最大値・最小値を求める
            gx_max = gx2
            gx_min = gx1
        Else
            gx_max = gx1
            gx_min = gx2
        End If

        If gy1 < gy2 Then
            gy_max = gy2
            gy_min = gy1
        Else
            gy_max = gy1
            gy_min = gy2
        End If

        Dim gxmx As Double, gxmn As Double
        Dim gymx As Double, gymn As Double
        ' Spans under 10 get a fixed margin of 0.1; wider spans get 1% on each side.
        If gx_max - gx_min < 10 Then
            gxmx = gx_max + 0.1                'だいたい一致したとき変換
            gxmn = gx_min - 0.1
        Else
            gxmx = gx_max + (gx_max - gx_min) * 0.01  '拡大処理 少し広めに
            gxmn = gx_min - (gx_max - gx_min) * 0.01
        End If

        If gy_max - gy_min < 10 Then
            gymx = gy_max + 0.1
            gymn = gy_min - 0.1
        Else
            gymx = gy_max + (gy_max - gy_min) * 0.01
            gymn = gy_min - (gy_max - gy_min) * 0.01
        End If

        gx_min = gxmn          'グラフ表示範囲
        gy_min = gymn
        gx_max = gxmx
        gy_max = gymx

        ' Rescaling is required because the new range has a different size than the control.
        Mk_Graph_Scl()
        Draw_Graph_Line(0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()

    End Sub

    '-----------------------------------------------------------------------------
    '   グラフ縮小処理
    '-----------------------------------------------------------------------------
    Public Sub Graph_Small_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, _
                       ByVal Pic_gm As PictureBox, ByVal Pic_bm As Graphics)

        Dim gx0 As Double
        Dim gx1 As Double     '座標
        Dim gy0 As Double
        Dim gy1 As Double
        Dim gx2 As Double
        Dim gy2 As Double
        Dim temx As Double, temy As Double      '計算用
        Dim tema As Double, temb As Double
        Dim temc As Double, temd As Double
        Dim tem As Double
        Dim temw As Double

        gx1 = (gxa - zx_min) / zx_scl + gx_min  '座標の変換
        gy1 = -(gya - zy_min) / zy_scl + gy_max

        gx2 = (gxb - zx_min) / zx_scl + gx_min
        gy2 = -(gyb - zy_min) / zy_scl + gy_max

        ' A drag smaller than 0.01 real units on either axis returns without redrawing.
        If Math.Abs(gx1 - gx2) < 0.01 Or Math.Abs(gy1 - gy2) < 0.01 Then
            Exit Sub
        End If
        gx0 = (gx1 + gx2) / 2    '中央を求める
        gy0 = (gy1 + gy2) / 2

        Dim gx00 As Double, gy00 As Double

        ' The new range is built around the current view's centre, not the drag's centre.
        gx00 = (gx_min + gx_max) / 2 '変換後の中央を求める
        gy00 = (gy_min + gy_max) / 2

        temd = gx_max - gx0    '変換前の座標それぞれの距離
        temc = gx0 - gx_min
        temb = gy_max - gy0
        tema = gy0 - gy_min

        tem = Math.Abs(gx1 - gx2) / (gx_max - gx_min)    'gx1-gx2が変換前のどれだけの比を表すか 
        temw = Math.Abs(gy1 - gy2) / (gy_max - gy_min)

        If gx1 < gx2 Then
            gx_max = gx00 + temd / tem
            gx_min = gx00 - temc / tem
        Else
            gx_max = gx00 + temd / tem
            gx_min = gx00 - temc / tem
        End If

        If gy1 < gy2 Then
            gy_max = gy00 + temb / temw
            gy_min = gy00 - tema / temw
        Else
            gy_max = gy00 + temb / temw
            gy_min = gy00 - tema / temw
        End If

        Mk_Graph_Scl()
        Draw_Graph_Line(0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()

    End Sub

    '-----------------------------------------------------------------------------
    '   グラフ移動処理
    '-----------------------------------------------------------------------------
    Public Sub Graph_Move_Disp(ByVal dsw As Integer, ByVal Pic_gm As PictureBox, ByVal Pic_bm As Graphics)

        Const vc As Double = 10
        If dsw = 0 Then
            gy_min = gy_min - vc / zy_scl    'ｚ上に移動
            gy_max = gy_max - vc / zy_scl

        ElseIf dsw = 1 Then
            gy_min = gy_min + vc / zy_scl      'ｚ下に移動
            gy_max = gy_max + vc / zy_scl
        ElseIf dsw = 2 Then
            gx_min = gx_min + vc / zx_scl    'ｘ右に移動
            gx_max = gx_max + vc / zx_scl

        Else
            gx_min = gx_min - vc / zx_scl      'ｘ左に移動
            gx_max = gx_max - vc / zx_scl
        End If

        Draw_Graph_Line(0, Pic_gm, Pic_bm)
        frmShindo.Draw_Cmb_Point_Data()
        ' Invalidate forces the control to repaint with the redrawn surface.
        Pic_gm.Invalidate()                 '再描画されるようにする

    End Sub


    ''' <summary>
    ''' Pixel to real, the inverse of the drawing transform. Example: pixel (200,200) at 200/100 px
    ''' per unit on -1..1 and 0..3 gives (0,1).
    ''' </summary>
    Public Sub Graph_GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)

        kx = (Gx - zx_min) / zx_scl + gx_min '座標の変換
        ky = -(Gy - zy_min) / zy_scl + gy_max

    End Sub

    Public Sub Graph_KzToGz(ByVal kx As Double, ByVal ky As Double, ByRef Gx As Integer, ByRef Gy As Integer)

        ' Int rounds down, so a real-to-pixel-to-real round trip can lose up to one pixel's worth
        ' of value.
        Gx = Int((kx - gx_min) * zx_scl) '座標の変換
        Gy = Int((gy_max - ky) * zy_scl)

    End Sub

End Module
