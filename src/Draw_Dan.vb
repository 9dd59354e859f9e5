' Builds a schematic cross-section from the shared Eltenia input and draws it into a PictureBox.
' Draw_MSK checks the input, fills the point table Kzh and the line table Kln through Mk_CWall_xy,
' fits the world window around the lines with Mk_CWall_Min_Max, and sets the scale with
' Mk_CWall_Scl, in that order. Draw_MSK_Line maps each stored line to pixels through KzToGz and
' draws it. Big_Disp, Small_Disp and Move_Disp only reshape or shift the window and request a
' repaint. All routines share the module-level window, scale and pixel bounds, so Draw_MSK must
' run before any of the others give meaningful output.
Option Strict Off
Option Explicit On

Module Draw_Dan
	
	''' <summary>
	''' World-coordinate window currently shown. Mk_CWall_Min_Max sets it from the geometry,
	''' Mk_CWall_Scl reshapes it to the pixel aspect ratio, and the zoom and pan routines move it.
	''' </summary>
	Dim x_min, x_max, y_min, y_max As Double
	''' <summary>
	''' Pixels per world unit, taken as the smaller of the horizontal and vertical ratios so the
	''' drawing keeps its proportions. It stays 0 until Mk_CWall_Scl runs, which Big_Disp and
	''' Small_Disp test before dividing by it.
	''' </summary>
	Dim z_scl As Double
	
	''' <summary>
	''' Pixel bounds of the picture box client area, stored by Draw_MSK and used as the screen
	''' origin and extent in every coordinate conversion.
	''' </summary>
	Dim zx_min, zx_max, zy_min, zy_max As Integer
	Public Const PAI As Double = 3.14159265358979
	''' <summary>
	''' Upper index of every per-point and per-line array, because Init dimensions them 0..PLMAX.
	''' The points and lines built in Mk_CWall_xy must stay within it.
	''' </summary>
	Private Const PLMAX As Integer = 1024
	
	''' <summary>
	''' Point table: np counts the used entries of x and y, and SW(point, group) holds the group
	''' number PW_np that Mk_CWall_xy assigned to the point, with 0 elsewhere.
	''' </summary>
	Structure cwall_zahyo
		Dim np As Integer
		Dim x() As Double
		Dim y() As Double
		Dim SW(,) As Integer
		
		''' <summary>
		''' Reallocating discards all earlier contents. Draw_MSK calls this on every rebuild so that
		''' points from a previous input cannot survive.
		''' </summary>
		Sub Init()
			ReDim x(PLMAX)
			ReDim y(PLMAX)
			ReDim SW(PLMAX, 20)
		End Sub
	End Structure
	
	''' <summary>
	''' Line table: entry i joins Kzh point ps(i) to point pe(i). tp(i) picks the dash style in
	''' Draw_MSK_Line, and SW(i) is the category Mk_CWall_Min_Max uses to leave lines out of the
	''' extent. nl is the number of entries in use.
	''' </summary>
	Structure cwall_line
		Dim nl As Integer
		Dim tp() As Integer
		Dim SW() As Integer
		Dim ps() As Integer
		Dim pe() As Integer
		
		''' <summary>
		''' nl is not reset here; only Mk_CWall_xy sets it. After an early exit in Draw_MSK, nl
		''' keeps its previous count while every ps and pe is 0.
		''' </summary>
		Sub Init()
			ReDim tp(PLMAX)
			ReDim SW(PLMAX)
			
			ReDim ps(PLMAX)
			ReDim pe(PLMAX)
		End Sub
	End Structure
	Private Kzh As cwall_zahyo 			'圧縮座標系
	Public Kln As cwall_line 			'圧縮要素
	''' <summary>
	''' Per column, the Kzh index one past that column's base point, recorded in Mk_CWall_xy; it has
	''' room for three columns.
	''' </summary>
	Private kzh_np(2) As Integer
	''' <summary>
	''' Next group number to hand out. Mk_CWall_xy starts it at 1 for the outline and increments it
	''' after each group, so once building is done it is one more than the last group used.
	''' </summary>
	Public PW_np As Integer
	''' <summary>
	''' Pcw and Kcw are indexed by group number and grow with ReDim Preserve as groups are added.
	''' Pcw receives kus.tp, kus.tp2 or Hky(k) + 2 depending on the group, and Kcw the 1-based
	''' column number; entries a group does not set stay 0.
	''' </summary>
	Public Pcw() As Integer
	Public Kcw() As Integer
	
	''' <summary>
	''' Rebuilds the drawing data and view window from the Eltenia input. It resets Kzh and Kln
	''' first, then returns without building when there are no outline points or when any column
	''' fails the checks below, in which case Draw_MSK_Line draws an empty black picture. If all
	''' checks pass, it builds the geometry, computes the extent and then the scale; the scale reads
	''' both the extent and the pixel bounds, so both must already be stored.
	''' </summary>
	Public Sub Draw_MSK(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox)
		
		Dim i As Integer
		Dim SW As Integer
		'開口なし外法寸法をすると左右幅方向の部材計算ができない為
		SW = Eltenia.kjk.Kei_sw
		' bsw = 1 forces the sg branch, the same switch Mk_CWall_xy applies, so the check here
		' tests the thickness value that will actually be used.
		If Eltenia.kjk.bsw = 1 Then SW = 0
		
		Kzh.Init()
		Kln.Init()
		
		' jbk.np is the number of outline points that Mk_CWall_xy copies into Kzh.
		If Eltenia.jbk.np < 1 Then
			Exit Sub
		End If
		
		'床付け標高の計算ができない時は外法表示をしない
		For i = 0 To Eltenia.kjk.k_n - 1
			' For every column, sa may be 0 but sb and sc must be positive. With SW = 0 the sg
			' thickness must be positive; otherwise H and B may not both be non-positive. A single
			' failing column abandons the whole build.
			If Eltenia.kus.sa(i) < 0 Then
				Exit Sub
			End If
			If Eltenia.kus.sb(i) <= 0 Then
				Exit Sub
			End If
			If Eltenia.kus.sc(i) <= 0 Then
				Exit Sub
			End If
			If SW = 0 Then
				If Eltenia.kus.sg(i) <= 0 Then
					Exit Sub
				End If
			Else
				If (Eltenia.kus.H(i) <= 0) And (Eltenia.kus.B(i) <= 0) Then
					Exit Sub
				End If
			End If
		Next 
		
		'已設定の時投影座標は作成
		zx_min = Pic_gm.ClientRectangle.Left
		' ClientRectangle starts at 0,0, so zx_min and zy_min are 0 and the max values are the
		' pixel width and height.
		zx_max = Pic_gm.ClientRectangle.Width
		zy_min = Pic_gm.ClientRectangle.Top
		zy_max = Pic_gm.ClientRectangle.Height
		
		'外法断面項目を外法図形座標にコピー
		Call Mk_CWall_xy()
		'外法図形座標の最小値・最大値を取り出す
		Call Mk_CWall_Min_Max(0)
		'表示倍率を計算
		Call Mk_CWall_Scl()
		
	End Sub
	'-----------------------------------------------------------------------------------
	'   Public sub Draw_MSK_Line　ー　Draw_MSK が作った模式図を現在の表示範囲で作画
	'
	'   線種 Kln.tp　0:実線　2:破線　3:一点鎖線（杭軸）
	'　戻り値    :Pic                                        作画領域(PictureBox)
	'-----------------------------------------------------------------------------------
	Public Sub Draw_MSK_Line(ByVal Pic_bm As System.Drawing.Graphics, ByVal Pic_gm As System.Windows.Forms.PictureBox)
		
		Dim i, Gx1, Gy1, Gx2, Gy2 As Integer
		Dim x1, y1, x2, y2 As Double
		Dim myPen As New System.Drawing.Pen(System.Drawing.Color.White, 1)
		
		' Each call clears the surface and redraws every line from Kln at the current window, so
		' lines from an earlier view disappear.
		Pic_bm.Clear(System.Drawing.Color.Black)
		For i = 0 To Kln.nl - 1
			' Draw_MSK が途中で終わると Kln は空（始点＝終点）のまま
			If Kln.ps(i) = Kln.pe(i) Then Continue For
			' Endpoints are looked up by index in Kzh. The segment is then tested against the
			' window, and it is drawn only when funCal_lsoto returns 0.
			x1 = Kzh.x(Kln.ps(i))
			y1 = Kzh.y(Kln.ps(i))
			x2 = Kzh.x(Kln.pe(i))
			y2 = Kzh.y(Kln.pe(i))
			'表示範囲内の部分だけを描く
			If funCal_lsoto(x1, y1, x2, y2, x_min, y_min, x_max, y_max) = 0 Then
				' One pen is shared by all lines, so its style is set again for each drawn
				' segment. Any tp other than 2 or 3, including 0, draws solid.
				Select Case Kln.tp(i)
					Case 2 : myPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
					Case 3 : myPen.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDot
					Case Else : myPen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
				End Select
				Call KzToGz(x1, y1, Gx1, Gy1)
				Call KzToGz(x2, y2, Gx2, Gy2)
				Pic_bm.DrawLine(myPen, Gx1, Gy1, Gx2, Gy2)
			End If
		Next i
		
		' Dispose releases the pen. Invalidate asks the PictureBox to repaint so the updated
		' drawing is shown.
		myPen.Dispose()
		Pic_gm.Invalidate()
	End Sub
	''' <summary>
	''' Fills Kzh with points and Kln with lines for the outline and for each column. The outline
	''' uses points 0..jbk.np-1. Each column k then claims a block of points starting at Kzh.np, of
	''' size 12, 15, 19 or 22 depending on the branch taken, plus 7 when Hky(k) is non-zero. Lines
	''' refer to points by absolute index, so every offset written in a block must be below the
	''' amount Kzh.np is advanced by. The local per-column arrays hold three columns.
	''' </summary>
	Public Sub Mk_CWall_xy()
		
		Dim xc, yc, xg, yg As Double
		Dim xm, ym As Double
		
		Dim Xa, Ya As Double
		Dim B_max, B_min, H_max, H_min As Double
		Dim iline, k, m, tNp As Integer
		Dim Na, Sa As Double
		
		Dim Bt(2) As Double
		Dim Ht(2) As Double
		Dim Kt(2) As Double
		Dim Kb(2) As Double
		
		Dim Dk(2) As Double
		
		Dim Zt, tm As Double
		
		Dim Ps(2) As Double
		
		Dim xx1, yy1 As Double
		
		Dim sw As Integer
		
		'開口なし外法寸法をすると左右幅方向の部材計算ができない為
		sw = Eltenia.kjk.Kei_sw
		If Eltenia.kjk.bsw = 1 Then sw = 0
		
		' Group 1 is the outline; each outline point is tagged with it in Kzh.SW.
		PW_np = 1
		
		Kzh.np = 0
		
		iline = 0
		For k = 0 To Eltenia.jbk.np - 1
			
			' Outline y values are shifted by lv(1), the same offset added to the column base
			' points, so the whole drawing shares one vertical reference.
			Kzh.x(k) = Eltenia.jbk.xx(k)
			Kzh.y(k) = Eltenia.jbk.yy(k) + Eltenia.kjk.lv(1)
			
			Kzh.SW(k, PW_np) = PW_np
			
			Kzh.np = Kzh.np + 1
			
			' Outline point k connects to k + 1, and the last wraps back to point 0, closing the
			' outline as a polygon of solid lines.
			Kln.ps(k) = k
			If k = Eltenia.jbk.np - 1 Then
				Kln.pe(k) = 0
			Else
				Kln.pe(k) = k + 1
			End If
			Kln.tp(k) = 0
			Kln.SW(k) = 0
			
			ReDim Preserve Pcw(PW_np)
			ReDim Preserve Kcw(PW_np)
		Next k
		' After the loop k equals jbk.np, so the lines for the columns are numbered straight after
		' the outline lines.
		iline = k
		PW_np = PW_np + 1

		' The first pass computes per-column values. Bt = sb - sc is the distance from the base
		' point to the far axis end. Ht is half the thickness, taken as the chosen sg, H or B
		' value divided by 1000 and then by 2, so 600 gives 0.3.
		For k = 0 To Eltenia.kjk.k_n - 1
			
			'追加３
			Bt(k) = Eltenia.kus.sb(k) - Eltenia.kus.sc(k)
			'追加５
			If sw = 0 Then
				'追加１
				Ht(k) = Eltenia.kus.sg(k) / 1000 / 2
			Else
				If Eltenia.kus.sHk(k) = 0 Then
					'追加６
					Ht(k) = Eltenia.kus.H(k) / 1000 / 2
				Else
					'追加６
					Ht(k) = Eltenia.kus.B(k) / 1000 / 2
				End If
			End If
			
			' The direction in radians is 270 - sd degrees. sd = 0 gives 270 degrees, straight
			' down (cos 0, sin -1), and sd = 10 gives 260 degrees, tilted toward negative x.
			Dk(k) = (270 - Eltenia.kus.sd(k))
			Dk(k) = Dk(k) * PAI / 180
			' Kt, Kb and Ps are filled only when Hky(k) is non-zero, and they are read only in the
			' matching Hky branch at the end of the second pass. Kt and Kb divide the drops lv(1)
			' - Hyoko(k,0) and lv(1) - Hyoko(k,1) by a cosine of Dk to get lengths along the axis.
			' Ps widens Ht by Atsu_C (Hky = 1) or Atsu_S, divided by 1000.
			If Eltenia.Hky.Hky(k) <> 0 Then
				Kt(k) = (Eltenia.kjk.lv(1) - Eltenia.Hky.Hyoko(k, 0)) / Math.Cos(Dk(k) - 4.712388980384685)
				Kb(k) = (Eltenia.kjk.lv(1) - Eltenia.Hky.Hyoko(k, 1)) / Math.Cos(Dk(k) - 4.712388980384685)
				If Eltenia.Hky.Hky(k) = 1 Then
					Ps(k) = Ht(k) + Eltenia.Hky.Atsu_C(k) / 1000
				Else
					Ps(k) = Ht(k) + Eltenia.Hky.Atsu_S(k) / 1000
				End If
			End If

		Next k

		' B_min..B_max at H_max = H_min = lv(1) form a horizontal segment from x -100 to 100, and
		' Na gives a second horizontal at lv(4) - 1. Each is passed as the first segment to
		' funCal_ktn, whose last two arguments receive the point used afterwards.
		B_min = -100 : H_max = Eltenia.kjk.lv(1)
		B_max = 100 : H_min = Eltenia.kjk.lv(1)
		
		Na = Eltenia.kjk.lv(4) - 1
		
		
		For k = 0 To Eltenia.kjk.k_n - 1
			' Base point (offset 0) of column k: x is the first outline x plus the running sum
			' sa(0)..sa(k), and y is the first outline y lifted by lv(1). For example, xx(0) = 0
			' with sa = 1.5, 2.0 puts column 1 at x = 3.5.
			Kzh.x(Kzh.np) = Eltenia.jbk.xx(0)
			
			'端部X寸法の計算
			For m = 0 To k
				Kzh.x(Kzh.np) = Kzh.x(Kzh.np) + Eltenia.kus.sa(m)
			Next 
			Kzh.y(Kzh.np) = Eltenia.jbk.yy(0) + Eltenia.kjk.lv(1)
			
			'追2
			Kzh.x(Kzh.np + 1) = Kzh.x(Kzh.np) + Bt(k) * Math.Cos(Dk(k))
			Kzh.y(Kzh.np + 1) = Kzh.y(Kzh.np) + Bt(k) * Math.Sin(Dk(k))
			
			' Offset 1, set just above, lies Bt along the direction from the base, and offset 2
			' lies sc the opposite way. The dash-dot line from 2 to 1 with SW = 1 is the column
			' axis.
			Kzh.x(Kzh.np + 2) = Kzh.x(Kzh.np) + Eltenia.kus.sc(k) * Math.Cos(Dk(k) - PAI)
			Kzh.y(Kzh.np + 2) = Kzh.y(Kzh.np) + Eltenia.kus.sc(k) * Math.Sin(Dk(k) - PAI)
			
			Kln.ps(iline) = Kzh.np + 2
			Kln.pe(iline) = Kzh.np + 1
			Kln.tp(iline) = 3
			Kln.SW(iline) = 1
			iline = iline + 1
			
			
			' The base point and offset 2 are saved here because the cut below may move offset 2
			' and Kzh.np advances before the Hky branch reads them.
			xc = Kzh.x(Kzh.np)
			yc = Kzh.y(Kzh.np)
			xg = Kzh.x(Kzh.np + 2)
			yg = Kzh.y(Kzh.np + 2)
			kzh_np(k) = Kzh.np + 1
			
			' Each funCal_vrt call takes a segment and a signed distance of ±Ht. Offsets 3 and 4
			' are built from the 1 end and offsets 5 and 6 from the 2 end of the axis. The calls
			' below pair 3 with 5 and 4 with 6 as the two edge lines.
			tNp = funCal_vrt(Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), Ht(k), Kzh.x(Kzh.np + 3), Kzh.y(Kzh.np + 3))
			tNp = funCal_vrt(Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), - Ht(k), Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4))
			tNp = funCal_vrt(Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), - Ht(k), Kzh.x(Kzh.np + 5), Kzh.y(Kzh.np + 5))
			tNp = funCal_vrt(Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), Ht(k), Kzh.x(Kzh.np + 6), Kzh.y(Kzh.np + 6))

			tNp = funCal_ktn(B_min, H_max, B_max, H_min, Kzh.x(Kzh.np + 3), Kzh.y(Kzh.np + 3), Kzh.x(Kzh.np + 5), Kzh.y(Kzh.np + 5), Kzh.x(Kzh.np + 7), Kzh.y(Kzh.np + 7))
			tNp = funCal_ktn(B_min, H_max, B_max, H_min, Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4), Kzh.x(Kzh.np + 6), Kzh.y(Kzh.np + 6), Kzh.x(Kzh.np + 8), Kzh.y(Kzh.np + 8))
			
			tNp = funCal_ktn(B_min, Na, B_max, Na, Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), Kzh.x(Kzh.np + 9), Kzh.y(Kzh.np + 9))
			tNp = funCal_ktn(B_min, Na, B_max, Na, Kzh.x(Kzh.np + 7), Kzh.y(Kzh.np + 7), Kzh.x(Kzh.np + 5), Kzh.y(Kzh.np + 5), Kzh.x(Kzh.np + 10), Kzh.y(Kzh.np + 10))
			tNp = funCal_ktn(B_min, Na, B_max, Na, Kzh.x(Kzh.np + 8), Kzh.y(Kzh.np + 8), Kzh.x(Kzh.np + 6), Kzh.y(Kzh.np + 6), Kzh.x(Kzh.np + 11), Kzh.y(Kzh.np + 11))

			' Three dashed lines run 7 -> 3 -> 4 -> 8, joining the two edge ends across the
			' offset-1 end.
			Kln.ps(iline) = Kzh.np + 7
			Kln.pe(iline) = Kzh.np + 3
			Kln.tp(iline) = 2
			Kln.SW(iline) = 0
			iline = iline + 1
			
			Kln.ps(iline) = Kzh.np + 3
			Kln.pe(iline) = Kzh.np + 4
			Kln.tp(iline) = 2
			Kln.SW(iline) = 0
			iline = iline + 1

			Kln.ps(iline) = Kzh.np + 4
			Kln.pe(iline) = Kzh.np + 8
			Kln.tp(iline) = 2
			Kln.SW(iline) = 0
			
			iline = iline + 1
			
			
			' Only the four edge points carry this column's group number; the intersection points
			' 7 to 11 stay 0 in this group's column.
			Kzh.SW(Kzh.np + 3, PW_np) = PW_np
			Kzh.SW(Kzh.np + 4, PW_np) = PW_np
			Kzh.SW(Kzh.np + 5, PW_np) = PW_np
			Kzh.SW(Kzh.np + 6, PW_np) = PW_np
			
			' The column group records the type value from kus.tp and the 1-based column number.
			ReDim Preserve Pcw(PW_np)
			ReDim Preserve Kcw(PW_np)
			Pcw(PW_np) = Eltenia.kus.tp(k)
			Kcw(PW_np) = k + 1
			PW_np = PW_np + 1
			
			'Kj線切断をする時
			If Eltenia.kus.CutSw = 1 Then
				' With CutSw = 1, the axis end at offset 2 and one edge point are pulled onto the
				' horizontal through the other edge point. Column 0 uses the y of offset 4 and
				' moves offsets 2 and 3; later columns use the y of offset 3 and move offsets 2
				' and 4. Lines store indices, so lines already added draw with the moved
				' coordinates.
				If k = 0 Then
					tNp = funCal_ktn(-100, Kzh.y(Kzh.np + 4), 100, Kzh.y(Kzh.np + 4), Kzh.x(Kzh.np + 0), Kzh.y(Kzh.np + 0), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), xm, ym)
					Kzh.x(Kzh.np + 2) = xm
					Kzh.y(Kzh.np + 2) = ym
					
					tNp = funCal_ktn(-100, Kzh.y(Kzh.np + 4), 100, Kzh.y(Kzh.np + 4), Kzh.x(Kzh.np + 3), Kzh.y(Kzh.np + 3), Kzh.x(Kzh.np + 7), Kzh.y(Kzh.np + 7), xm, ym)
					Kzh.x(Kzh.np + 3) = xm
					Kzh.y(Kzh.np + 3) = ym
				Else
					tNp = funCal_ktn(-100, Kzh.y(Kzh.np + 3), 100, Kzh.y(Kzh.np + 3), Kzh.x(Kzh.np + 0), Kzh.y(Kzh.np + 0), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2), xm, ym)
					Kzh.x(Kzh.np + 2) = xm
					Kzh.y(Kzh.np + 2) = ym

					tNp = funCal_ktn(-100, Kzh.y(Kzh.np + 3), 100, Kzh.y(Kzh.np + 3), Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4), Kzh.x(Kzh.np + 8), Kzh.y(Kzh.np + 8), xm, ym)
					Kzh.x(Kzh.np + 4) = xm
					Kzh.y(Kzh.np + 4) = ym
				End If
			End If

			' For the first column, when bsw and sw_Cwl are both 0, an extension to lv(2) (offset
			' 12) and a band around it (offsets 13 to 18) are added. cwl.tp decides how tm is
			' formed and whether the joining lines are dashed. Otherwise, and for columns 1 and 2,
			' only the far-end and Na lines are added.
			Select Case k
				Case 0
					'１列目の時
					If Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then
						If Eltenia.cwl.tp <> 3 Then
							' Offset 12 extends the axis 0 -> 1 until y reaches lv(2). Sa is the
							' vertical distance from the base, and Xa / Ya turns it into an x
							' shift: Xa = 0.2, Ya = -2 and Sa = -3 give x + 0.3.
							Xa = Kzh.x(Kzh.np + 1) - Kzh.x(Kzh.np)
							Ya = Kzh.y(Kzh.np + 1) - Kzh.y(Kzh.np)
							Sa = Eltenia.kjk.lv(2) - (Eltenia.jbk.yy(0) + Eltenia.kjk.lv(1))
							Kzh.x(Kzh.np + 12) = Kzh.x(Kzh.np) + Xa / Ya * Sa
							Kzh.y(Kzh.np + 12) = Eltenia.kjk.lv(2)
							
							' Offsets 13 and 14 lie Ht to either side of the extended axis,
							' measured at the base point.
							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), - Ht(k), Kzh.x(Kzh.np + 13), Kzh.y(Kzh.np + 13))
							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Ht(k), Kzh.x(Kzh.np + 14), Kzh.y(Kzh.np + 14))
							
							' Zt = kGx and tm make an uneven band. Offsets 15 and 16 lie -Zt and
							' tm from the extended axis at the base, and xm/ym and xx1/yy1 are the
							' matching points from the offset-12 end. For example, sp(0) = 0.3,
							' sp(1) = 0.4 and kGx = 0.25 give tm = 0.45.
							Zt = Eltenia.cwl.kGx
							If Eltenia.cwl.tp = 5 Then
								tm = Eltenia.cwl.sp(0) + Eltenia.cwl.sp(1) + Eltenia.cwl.sp(2) - Zt
							Else
								tm = Eltenia.cwl.sp(0) + Eltenia.cwl.sp(1) - Zt
							End If

							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), - Zt, Kzh.x(Kzh.np + 15), Kzh.y(Kzh.np + 15))
							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), tm, Kzh.x(Kzh.np + 16), Kzh.y(Kzh.np + 16))
							
							tNp = funCal_vrt(Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Kzh.x(Kzh.np), Kzh.y(Kzh.np), Zt, xm, ym)
							tNp = funCal_vrt(Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Kzh.x(Kzh.np), Kzh.y(Kzh.np), - tm, xx1, yy1)

							' Offsets 17 and 18 are where the band edges meet the lv(1)
							' horizontal.
							tNp = funCal_ktn(B_min, H_max, B_max, H_min, xx1, yy1, Kzh.x(Kzh.np + 16), Kzh.y(Kzh.np + 16), Kzh.x(Kzh.np + 17), Kzh.y(Kzh.np + 17))
							tNp = funCal_ktn(B_min, H_max, B_max, H_min, xm, ym, Kzh.x(Kzh.np + 15), Kzh.y(Kzh.np + 15), Kzh.x(Kzh.np + 18), Kzh.y(Kzh.np + 18))
							
							'追５
							Kzh.SW(Kzh.np + 15, PW_np) = PW_np
							' Points 15 to 18 form their own group.
							Kzh.SW(Kzh.np + 16, PW_np) = PW_np
							Kzh.SW(Kzh.np + 17, PW_np) = PW_np
							Kzh.SW(Kzh.np + 18, PW_np) = PW_np
							
							' This group gets no Pcw or Kcw value, so both entries stay 0.
							ReDim Preserve Pcw(PW_np)
							ReDim Preserve Kcw(PW_np)
							PW_np = PW_np + 1
							
							Kln.ps(iline) = Kzh.np + 18
							Kln.pe(iline) = Kzh.np + 15
							Kln.tp(iline) = 0
							Kln.SW(iline) = 0
							iline = iline + 1
							
							Kln.ps(iline) = Kzh.np + 15
							Kln.pe(iline) = Kzh.np + 16
							Kln.tp(iline) = 0
							Kln.SW(iline) = 0
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 16
							Kln.pe(iline) = Kzh.np + 17
							Kln.tp(iline) = 0
							Kln.SW(iline) = 0
							iline = iline + 1


							Kln.ps(iline) = Kzh.np + 7
							Kln.pe(iline) = Kzh.np + 13
							Kln.tp(iline) = 2
							Kln.SW(iline) = 0
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 8
							Kln.pe(iline) = Kzh.np + 14
							Kln.tp(iline) = 2
							Kln.SW(iline) = 0
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 13
							Kln.pe(iline) = Kzh.np + 5
							Kln.tp(iline) = 0
							Kln.SW(iline) = 1
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 5
							Kln.pe(iline) = Kzh.np + 6
							Kln.tp(iline) = 0
							Kln.SW(iline) = 1
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 6
							Kln.pe(iline) = Kzh.np + 14
							Kln.tp(iline) = 0
							Kln.SW(iline) = 1
							
							iline = iline + 1

							'追0
							Kln.ps(iline) = Kzh.np + 2
							' The SW = 2 lines run from offsets 2, 13 and 14 down to the Na
							' intersections 9, 10 and 11.
							Kln.pe(iline) = Kzh.np + 9
							Kln.tp(iline) = 3
							Kln.SW(iline) = 2
							
							iline = iline + 1
							
							Kln.ps(iline) = Kzh.np + 13
							Kln.pe(iline) = Kzh.np + 10
							Kln.tp(iline) = 0
							Kln.SW(iline) = 2
							
							iline = iline + 1

							'追0
							Kln.ps(iline) = Kzh.np + 14
							Kln.pe(iline) = Kzh.np + 11
							Kln.tp(iline) = 0
							Kln.SW(iline) = 2

							iline = iline + 1
							' The extra cross line is built only when Marume.rnd455 gives a
							' positive value for both tb(k) and tl(k). Offset 19 lies tl - sc
							' along the axis from the base, and 20 and 21 lie Ht to either side of
							' it. The 20-21 line has SW = 3, so Mk_CWall_Min_Max leaves it out of
							' the extent.
							If (Marume.rnd455(Eltenia.kus.tb(k), 3, 0) > 0) And (Marume.rnd455(Eltenia.kus.tl(k), 3, 0) > 0) Then
								'追3、追4
								Kzh.x(Kzh.np + 19) = Kzh.x(Kzh.np) + (Eltenia.kus.tl(k) - Eltenia.kus.sc(k)) * Math.Cos(Dk(k))
								Kzh.y(Kzh.np + 19) = Kzh.y(Kzh.np) + (Eltenia.kus.tl(k) - Eltenia.kus.sc(k)) * Math.Sin(Dk(k))
                            
								tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 19), Kzh.y(Kzh.np + 19), - Ht(k), Kzh.x(Kzh.np + 20), Kzh.y(Kzh.np + 20))
								tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 19), Kzh.y(Kzh.np + 19), Ht(k), Kzh.x(Kzh.np + 21), Kzh.y(Kzh.np + 21))
								

								Kln.ps(iline) = Kzh.np + 20
								Kln.pe(iline) = Kzh.np + 21
								Kln.tp(iline) = 0
								Kln.SW(iline) = 3
								
								'追５
								Kzh.SW(Kzh.np + 20, PW_np) = PW_np
								Kzh.SW(Kzh.np + 21, PW_np) = PW_np
								
								ReDim Preserve Pcw(PW_np)
								ReDim Preserve Kcw(PW_np)
								Pcw(PW_np) = Eltenia.kus.tp2(k)
								Kcw(PW_np) = k + 1
								PW_np = PW_np + 1
								
								iline = iline + 1
								' Offsets go up to 21 here, so 22 slots are reserved; without the
								' cross line the block ends at offset 18 and 19 slots suffice.
								Kzh.np = Kzh.np + 22
							Else
								Kzh.np = Kzh.np + 19
							End If

						Else
							Xa = Kzh.x(Kzh.np + 1) - Kzh.x(Kzh.np)
							Ya = Kzh.y(Kzh.np + 1) - Kzh.y(Kzh.np)
							Sa = Eltenia.kjk.lv(2) - (Eltenia.jbk.yy(0) + Eltenia.kjk.lv(1))
							Kzh.x(Kzh.np + 12) = Kzh.x(Kzh.np) + Xa / Ya * Sa
							Kzh.y(Kzh.np + 12) = Eltenia.kjk.lv(2)
							
							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), - Ht(k), Kzh.x(Kzh.np + 13), Kzh.y(Kzh.np + 13))
							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Ht(k), Kzh.x(Kzh.np + 14), Kzh.y(Kzh.np + 14))

							Zt = Eltenia.cwl.kGx
							tm = Eltenia.cwl.sp(0) - Zt
							
							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), - Zt, Kzh.x(Kzh.np + 15), Kzh.y(Kzh.np + 15))
							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), tm, Kzh.x(Kzh.np + 16), Kzh.y(Kzh.np + 16))
							
							tNp = funCal_vrt(Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Kzh.x(Kzh.np), Kzh.y(Kzh.np), Zt, xm, ym)
							tNp = funCal_vrt(Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Kzh.x(Kzh.np), Kzh.y(Kzh.np), - tm, xx1, yy1)

							tNp = funCal_ktn(B_min, H_max, B_max, H_min, xx1, yy1, Kzh.x(Kzh.np + 16), Kzh.y(Kzh.np + 16), Kzh.x(Kzh.np + 17), Kzh.y(Kzh.np + 17))
							tNp = funCal_ktn(B_min, H_max, B_max, H_min, xm, ym, Kzh.x(Kzh.np + 15), Kzh.y(Kzh.np + 15), Kzh.x(Kzh.np + 18), Kzh.y(Kzh.np + 18))
							
							Kzh.SW(Kzh.np + 15, PW_np) = PW_np
							Kzh.SW(Kzh.np + 16, PW_np) = PW_np
							Kzh.SW(Kzh.np + 17, PW_np) = PW_np
							Kzh.SW(Kzh.np + 18, PW_np) = PW_np
							
							ReDim Preserve Pcw(PW_np)
							ReDim Preserve Kcw(PW_np)
							PW_np = PW_np + 1
							
							Kln.ps(iline) = Kzh.np + 18
							Kln.pe(iline) = Kzh.np + 15
							Kln.tp(iline) = 0
							Kln.SW(iline) = 0
							iline = iline + 1
						
							Kln.ps(iline) = Kzh.np + 15
							Kln.pe(iline) = Kzh.np + 16
							Kln.tp(iline) = 0
							Kln.SW(iline) = 0
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 16
							Kln.pe(iline) = Kzh.np + 17
							Kln.tp(iline) = 0
							Kln.SW(iline) = 0
							iline = iline + 1


							Kln.ps(iline) = Kzh.np + 7
							Kln.pe(iline) = Kzh.np + 13
							Kln.tp(iline) = 0
							Kln.SW(iline) = 0
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 8
							Kln.pe(iline) = Kzh.np + 14
							Kln.tp(iline) = 0
							Kln.SW(iline) = 0
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 13
							Kln.pe(iline) = Kzh.np + 5
							Kln.tp(iline) = 0
							Kln.SW(iline) = 1
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 5
							Kln.pe(iline) = Kzh.np + 6
							Kln.tp(iline) = 0
							Kln.SW(iline) = 1
							iline = iline + 1

							Kln.ps(iline) = Kzh.np + 6
							Kln.pe(iline) = Kzh.np + 14
							Kln.tp(iline) = 0
							Kln.SW(iline) = 1
							
							iline = iline + 1

							'追0
							Kln.ps(iline) = Kzh.np + 2
							Kln.pe(iline) = Kzh.np + 9
							Kln.tp(iline) = 0
							Kln.SW(iline) = 2

							iline = iline + 1
							
							Kln.ps(iline) = Kzh.np + 13
							Kln.pe(iline) = Kzh.np + 10
							Kln.tp(iline) = 0
							Kln.SW(iline) = 2
							
							iline = iline + 1

							'追0
							Kln.ps(iline) = Kzh.np + 14
							Kln.pe(iline) = Kzh.np + 11
							Kln.tp(iline) = 0
							Kln.SW(iline) = 2

							iline = iline + 1
							
							If (Marume.rnd455(Eltenia.kus.tb(k), 3, 0) > 0) And (Marume.rnd455(Eltenia.kus.tl(k), 3, 0) > 0) Then
								'追3、追4
								Kzh.x(Kzh.np + 19) = Kzh.x(Kzh.np) + (Eltenia.kus.tl(k) - Eltenia.kus.sc(k)) * Math.Cos(Dk(k))
								Kzh.y(Kzh.np + 19) = Kzh.y(Kzh.np) + (Eltenia.kus.tl(k) - Eltenia.kus.sc(k)) * Math.Sin(Dk(k))
                            
								tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 19), Kzh.y(Kzh.np + 19), - Ht(k), Kzh.x(Kzh.np + 20), Kzh.y(Kzh.np + 20))
								tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 19), Kzh.y(Kzh.np + 19), Ht(k), Kzh.x(Kzh.np + 21), Kzh.y(Kzh.np + 21))
								
								Kln.ps(iline) = Kzh.np + 20
								Kln.pe(iline) = Kzh.np + 21
								Kln.tp(iline) = 0
								Kln.SW(iline) = 3
								
								'追５
								Kzh.SW(Kzh.np + 20, PW_np) = PW_np
								Kzh.SW(Kzh.np + 21, PW_np) = PW_np
								
								ReDim Preserve Pcw(PW_np)
								ReDim Preserve Kcw(PW_np)
								Pcw(PW_np) = Eltenia.kus.tp2(k)
								Kcw(PW_np) = k + 1
								PW_np = PW_np + 1
								
								iline = iline + 1
								Kzh.np = Kzh.np + 22
							Else
								Kzh.np = Kzh.np + 19
							End If
						End If
						
					Else
						
						Kln.ps(iline) = Kzh.np + 7
						Kln.pe(iline) = Kzh.np + 5
						Kln.tp(iline) = 0
						Kln.SW(iline) = 1
						iline = iline + 1
						
						Kln.ps(iline) = Kzh.np + 5
						Kln.pe(iline) = Kzh.np + 6
						Kln.tp(iline) = 0
						Kln.SW(iline) = 1
						iline = iline + 1
						
						Kln.ps(iline) = Kzh.np + 6
						Kln.pe(iline) = Kzh.np + 8
						Kln.tp(iline) = 0
						Kln.SW(iline) = 1
						
						iline = iline + 1
						
						'追0
						Kln.ps(iline) = Kzh.np + 2
						Kln.pe(iline) = Kzh.np + 9
						Kln.tp(iline) = 3
						Kln.SW(iline) = 2
						
						iline = iline + 1
						
						Kln.ps(iline) = Kzh.np + 7
						Kln.pe(iline) = Kzh.np + 10
						Kln.tp(iline) = 0
						Kln.SW(iline) = 2
						
						iline = iline + 1
						
						'追0
						Kln.ps(iline) = Kzh.np + 8
						Kln.pe(iline) = Kzh.np + 11
						Kln.tp(iline) = 0
						Kln.SW(iline) = 2
						
						iline = iline + 1
						
						If (Marume.rnd455(Eltenia.kus.tb(k), 3, 0) > 0) And (Marume.rnd455(Eltenia.kus.tl(k), 3, 0) > 0) Then
							'追3、追4
							Kzh.x(Kzh.np + 12) = Kzh.x(Kzh.np) + (Eltenia.kus.tl(k) - Eltenia.kus.sc(k)) * Math.Cos(Dk(k))
							Kzh.y(Kzh.np + 12) = Kzh.y(Kzh.np) + (Eltenia.kus.tl(k) - Eltenia.kus.sc(k)) * Math.Sin(Dk(k))
                            
							' Here the cross line reuses offsets 12 to 14, which gives blocks of
							' 15 or 12 slots.
							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), - Ht(k), Kzh.x(Kzh.np + 13), Kzh.y(Kzh.np + 13))
							tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Ht(k), Kzh.x(Kzh.np + 14), Kzh.y(Kzh.np + 14))

							Kln.ps(iline) = Kzh.np + 13
							Kln.pe(iline) = Kzh.np + 14
							Kln.tp(iline) = 0
							Kln.SW(iline) = 3
							
							'追５
							Kzh.SW(Kzh.np + 13, PW_np) = PW_np
							Kzh.SW(Kzh.np + 14, PW_np) = PW_np
							
							ReDim Preserve Pcw(PW_np)
							ReDim Preserve Kcw(PW_np)
							Pcw(PW_np) = Eltenia.kus.tp2(k)
							Kcw(PW_np) = k + 1
							PW_np = PW_np + 1
							
							iline = iline + 1
							Kzh.np = Kzh.np + 15
						Else
							Kzh.np = Kzh.np + 12
						End If
					End If
					'１列目の時
				Case 1, 2
					'２列目または、最終列の時
					
					Kln.ps(iline) = Kzh.np + 7
					' Columns 1 and 2 use the same layout as the first column without the band.
					Kln.pe(iline) = Kzh.np + 5
					Kln.tp(iline) = 0
					Kln.SW(iline) = 1
					iline = iline + 1
					
					Kln.ps(iline) = Kzh.np + 5
					Kln.pe(iline) = Kzh.np + 6
					Kln.tp(iline) = 0
					Kln.SW(iline) = 1
					iline = iline + 1
					
					Kln.ps(iline) = Kzh.np + 6
					Kln.pe(iline) = Kzh.np + 8
					Kln.tp(iline) = 0
					Kln.SW(iline) = 1
					
					iline = iline + 1

					Kln.ps(iline) = Kzh.np + 2
					Kln.pe(iline) = Kzh.np + 9
					Kln.tp(iline) = 3
					Kln.SW(iline) = 2
					
					iline = iline + 1
					
					Kln.ps(iline) = Kzh.np + 7
					Kln.pe(iline) = Kzh.np + 10
					Kln.tp(iline) = 0
					Kln.SW(iline) = 2
					
					iline = iline + 1
					Kln.ps(iline) = Kzh.np + 8
					Kln.pe(iline) = Kzh.np + 11
					Kln.tp(iline) = 0
					Kln.SW(iline) = 2
					
					iline = iline + 1

					If (Marume.rnd455(Eltenia.kus.tb(k), 3, 0) > 0) And (Marume.rnd455(Eltenia.kus.tl(k), 3, 0) > 0) Then
						'追3、追4
						Kzh.x(Kzh.np + 12) = Kzh.x(Kzh.np) + (Eltenia.kus.tl(k) - Eltenia.kus.sc(k)) * Math.Cos(Dk(k))
						Kzh.y(Kzh.np + 12) = Kzh.y(Kzh.np) + (Eltenia.kus.tl(k) - Eltenia.kus.sc(k)) * Math.Sin(Dk(k))
                        
						tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), - Ht(k), Kzh.x(Kzh.np + 13), Kzh.y(Kzh.np + 13))
						tNp = funCal_vrt(Kzh.x(Kzh.np), Kzh.y(Kzh.np), Kzh.x(Kzh.np + 12), Kzh.y(Kzh.np + 12), Ht(k), Kzh.x(Kzh.np + 14), Kzh.y(Kzh.np + 14))
						
						Kln.ps(iline) = Kzh.np + 13
						Kln.pe(iline) = Kzh.np + 14
						Kln.tp(iline) = 0
						Kln.SW(iline) = 3
						
						'追５
						Kzh.SW(Kzh.np + 13, PW_np) = PW_np
						Kzh.SW(Kzh.np + 14, PW_np) = PW_np
						
						ReDim Preserve Pcw(PW_np)
						ReDim Preserve Kcw(PW_np)
						Pcw(PW_np) = Eltenia.kus.tp2(k)
						Kcw(PW_np) = k + 1
						PW_np = PW_np + 1
						
						iline = iline + 1
						Kzh.np = Kzh.np + 15
					Else
						Kzh.np = Kzh.np + 12
					End If
					'２列目または、最終列の時
			End Select
			
			' This block starts at the already-advanced Kzh.np and uses offsets 1 to 6 of a 7-slot
			' block. Offsets 1 and 4 lie Kt and Kb along the axis from the saved base point.
			' Offsets 2, 3 and 5, 6 lie ±Ps from the saved offset-2 point. The four lines form the
			' outline 2-3-5-6, with the ends as SW = 3 and the sides as SW = 0.
			If Eltenia.Hky.Hky(k) <> 0 Then
				
				'追
				Kzh.x(Kzh.np + 1) = xc + Kt(k) * Math.Cos(Dk(k))
				Kzh.y(Kzh.np + 1) = yc + Kt(k) * Math.Sin(Dk(k))
				'追
				
				tNp = funCal_vrt(xg, yg, Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), - Ps(k), Kzh.x(Kzh.np + 2), Kzh.y(Kzh.np + 2))
				tNp = funCal_vrt(xg, yg, Kzh.x(Kzh.np + 1), Kzh.y(Kzh.np + 1), Ps(k), Kzh.x(Kzh.np + 3), Kzh.y(Kzh.np + 3))
				
				
				Kln.ps(iline) = Kzh.np + 2
				Kln.pe(iline) = Kzh.np + 3
				Kln.tp(iline) = 0
				Kln.SW(iline) = 3
				iline = iline + 1
				
				'追
				Kzh.x(Kzh.np + 4) = xc + Kb(k) * Math.Cos(Dk(k))
				Kzh.y(Kzh.np + 4) = yc + Kb(k) * Math.Sin(Dk(k))
				'追
				
				tNp = funCal_vrt(xg, yg, Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4), Ps(k), Kzh.x(Kzh.np + 5), Kzh.y(Kzh.np + 5))
				tNp = funCal_vrt(xg, yg, Kzh.x(Kzh.np + 4), Kzh.y(Kzh.np + 4), - Ps(k), Kzh.x(Kzh.np + 6), Kzh.y(Kzh.np + 6))
				
				Kln.ps(iline) = Kzh.np + 5
				Kln.pe(iline) = Kzh.np + 6
				Kln.tp(iline) = 0
				Kln.SW(iline) = 3
				iline = iline + 1
				
				Kln.ps(iline) = Kzh.np + 2
				Kln.pe(iline) = Kzh.np + 6
				Kln.tp(iline) = 0
				Kln.SW(iline) = 0
				iline = iline + 1
				
				Kln.ps(iline) = Kzh.np + 3
				Kln.pe(iline) = Kzh.np + 5
				Kln.tp(iline) = 0
				Kln.SW(iline) = 0
				iline = iline + 1
				
				Kzh.SW(Kzh.np + 2, PW_np) = PW_np
				Kzh.SW(Kzh.np + 3, PW_np) = PW_np
				Kzh.SW(Kzh.np + 5, PW_np) = PW_np
				Kzh.SW(Kzh.np + 6, PW_np) = PW_np
				
				ReDim Preserve Pcw(PW_np)
				ReDim Preserve Kcw(PW_np)
				' Pcw stores Hky(k) + 2, so Hky = 1 gives 3; Kcw stays 0 for this group.
				Pcw(PW_np) = Eltenia.Hky.Hky(k) + 2
				PW_np = PW_np + 1
				
				Kzh.np = Kzh.np + 7
			End If
			
		Next k
		' nl is set only here, after all columns are built; Draw_MSK_Line and Mk_CWall_Min_Max
		' loop over 0..nl-1.
		Kln.nl = iline
		
	End Sub
	
	''' <summary>
	''' Computes the world window from the endpoints of the lines. Lines with SW = 3 are always
	''' skipped, and lines with SW = 1 are skipped too when the argument is 1. The box is then
	''' padded on each axis.
	''' </summary>
	Public Sub Mk_CWall_Min_Max(ByVal SW As Integer)
		
		Dim i As Integer
		Dim bbx, bby, ttx, tty As Double
		
		' Sentinels: a value still at 999.9 or -999.9 after the scan means no line contributed,
		' and the fallbacks below give 0..10.
		x_min = 999.9
		x_max = -999.9
		y_min = 999.9
		y_max = -999.9
		For i = 0 To Kln.nl - 1
			If Not (Kln.SW(i) = 3 Or (SW = 1 And Kln.SW(i) = 1)) Then
				If Kzh.x(Kln.ps(i)) < x_min Then x_min = Kzh.x(Kln.ps(i))
				If Kzh.x(Kln.ps(i)) > x_max Then x_max = Kzh.x(Kln.ps(i))
				If Kzh.y(Kln.ps(i)) < y_min Then y_min = Kzh.y(Kln.ps(i))
				If Kzh.y(Kln.ps(i)) > y_max Then y_max = Kzh.y(Kln.ps(i))
				
				If Kzh.x(Kln.pe(i)) < x_min Then x_min = Kzh.x(Kln.pe(i))
				If Kzh.x(Kln.pe(i)) > x_max Then x_max = Kzh.x(Kln.pe(i))
				If Kzh.y(Kln.pe(i)) < y_min Then y_min = Kzh.y(Kln.pe(i))
				If Kzh.y(Kln.pe(i)) > y_max Then y_max = Kzh.y(Kln.pe(i))
			End If
		Next i
		
		'外法断面図形の最低最大座標を取得
		If x_min = 999.9 Then x_min = 0
		If x_max = - 999.9 Then x_max = 10
		If y_min = 999.9 Then y_min = 0
		If y_max = - 999.9 Then y_max = 10
		
		'外法断面図形からの表示図面をより少し大きめに取得
		If (x_max - x_min) < 10 Then
			ttx = x_max + 1
			bbx = x_min - 1
		Else
			ttx = x_max + (x_max - x_min) * 0.1
			bbx = x_min - (x_max - x_min) * 0.1
		End If
		
		' Each axis is padded separately: spans under 10 get a fixed 1 on each side, and larger
		' spans get 10 % on each side. For example, x 2..5 becomes 1..6 and x 0..40 becomes
		' -4..44.
		If (y_max - y_min) < 10 Then
			tty = y_max + 1
			bby = y_min - 1
		Else
			tty = y_max + (y_max - y_min) * 0.1
			bby = y_min - (y_max - y_min) * 0.1
		End If
		
		'表示図面を計算
		x_min = bbx '最小値
		y_min = bby '最小値
		x_max = ttx '最大値
		y_max = tty '最大値
	End Sub
	
	''' <summary>
	''' Fits the window to the pixel area. z_scl is the smaller of pixel width / world width and
	''' pixel height / world height, so the whole window fits. The other axis is then widened about
	''' its centre to match the pixel aspect ratio. With 400x300 pixels over x 0..20 and y 0..10,
	''' the ratios are 20 and 30, so z_scl = 20, x stays 0..20 and y becomes 5 ± 7.5 = -2.5..12.5.
	''' </summary>
	Public Sub Mk_CWall_Scl()
		''''表示スケールを求める
		''''画面の外枠
		
		Dim zx_cnt, zy_cnt As Integer
		Dim y_cnt, x_cnt, z_scl1, z_scl2 As Double
		Dim MSK_cnt_x, MSK_cnt_y As Double
		
		zx_cnt = zx_max - zx_min
		zy_cnt = zy_max - zy_min

		x_cnt = x_max - x_min
		y_cnt = y_max - y_min

        z_scl1 = zx_cnt / x_cnt
        z_scl2 = zy_cnt / y_cnt
		
		If z_scl1 < z_scl2 Then
			z_scl = z_scl1
		Else
			z_scl = z_scl2
		End If
		
		MSK_cnt_x = (x_min + x_max) / 2
        MSK_cnt_y = (y_min + y_max) / 2

        x_min = MSK_cnt_x - zx_cnt / z_scl / 2
        y_min = MSK_cnt_y - zy_cnt / z_scl / 2
        x_max = MSK_cnt_x + zx_cnt / z_scl / 2
		y_max = MSK_cnt_y + zy_cnt / z_scl / 2
	End Sub
	
	
    ''' <summary>
    ''' Zooms in to the rectangle between two pixel corners. Both corners are converted with the
    ''' same formula as GzToKz and ordered into a new window, which gets a small margin and is then
    ''' rescaled and repainted. A selection under 0.3 world units in either direction only repaints
    ''' and leaves the view unchanged.
    ''' </summary>
    Public Sub Big_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As System.Windows.Forms.PictureBox)
		
		Dim xx, yy, ytbl, xtbl As Double
		Dim bbx, bby, ttx, tty As Double
		
		If z_scl <= 0 Then
			Exit Sub
		End If
		
		xx = (gxa - zx_min) / z_scl + x_min
		yy = - (gya - zy_min) / z_scl + y_max
		
		xtbl = (gxb - zx_min) / z_scl + x_min
		ytbl = - (gyb - zy_min) / z_scl + y_max
		
		If Math.Abs(xx - xtbl) < 0.3 Or Math.Abs(yy - ytbl) < 0.3 Then
			Pic_gm.Refresh()
            Exit Sub
        End If

		If xx < xtbl Then
			x_max = xtbl
			x_min = xx
		Else
			x_max = xx
			x_min = xtbl
		End If
		
		If yy < ytbl Then
			y_max = ytbl
			y_min = yy
		Else
			y_max = yy
			y_min = ytbl
		End If
		
		' The margin is 0.1 on each side for spans under 10, else 1 % of the span, which is
		' smaller than the padding used for the initial view.
		If (x_max - x_min) < 10 Then
			ttx = x_max + 0.1
			bbx = x_min - 0.1
		Else
			ttx = x_max + (x_max - x_min) * 0.01
			bbx = x_min - (x_max - x_min) * 0.01
		End If
		
		If (y_max - y_min) < 10 Then
			tty = y_max + 0.1
			bby = y_min - 0.1
		Else
			tty = y_max + (y_max - y_min) * 0.01
			bby = y_min - (y_max - y_min) * 0.01
		End If
		
		'表示図面を計算
		x_min = bbx '最小値
		y_min = bby '最小値
		x_max = ttx '最大値
		y_max = tty '最大値
		'表示倍率を計算
		Call Mk_CWall_Scl()
		'図面再表示
		Pic_gm.Refresh()
    End Sub

    ''' <summary>
    ''' Zooms out around a selected rectangle. dscl is the smaller of the selection's width and
    ''' height as fractions of the current window. The distances from the selection centre to each
    ''' window edge are divided by dscl and laid off from the current window centre. For example, a
    ''' window x 0..100 with selection 40..60 (x ratio the smaller) gives dscl = 0.2, distances 50
    ''' and 50, and a new range of 50 ± 250 = -200..300.
    ''' </summary>
    Public Sub Small_Disp(ByVal gxa As Integer, ByVal gya As Integer, ByVal gxb As Integer, ByVal gyb As Integer, ByVal Pic_gm As System.Windows.Forms.PictureBox)
        Dim xx1, xx2, xsa, xsb, xsc, dscl, ysa, ysb, ysc As Double
        Dim yy1, yy2, xct, yct As Double
        Dim xscl, yscl As Double

        If z_scl <= 0 Then
            Exit Sub
        End If

        xx1 = (gxa - zx_min) / z_scl + x_min
        yy1 = -(gya - zy_min) / z_scl + y_max
        xx2 = (gxb - zx_min) / z_scl + x_min
        yy2 = -(gyb - zy_min) / z_scl + y_max


        ' Selections narrower than 0.01 world units in either direction are ignored without a
        ' repaint.
        If Math.Abs(xx1 - xx2) < 0.01 Or Math.Abs(yy1 - yy2) < 0.01 Then
            Exit Sub
        End If

        '中心座標を求める
        xct = (xx1 + xx2) / 2
        yct = (yy1 + yy2) / 2

        '現在の中心座標を求める
        xsc = (x_min + x_max) / 2
        ysc = (y_min + y_max) / 2

        '新しい座標との差分取得
        xsa = x_max - xct
        xsb = xct - x_min
        ysa = y_max - yct
        ysb = yct - y_min

        '現在の表示比率計算
        xscl = Math.Abs(xx1 - xx2) / (x_max - x_min)
        yscl = Math.Abs(yy1 - yy2) / (y_max - y_min)

        If xscl < yscl Then
            dscl = xscl
        Else
            dscl = yscl
        End If
        ' Both branches of each test compute the same values, so the drag direction does not
        ' change the result.
        If xx1 < xx2 Then
            x_max = xsc + xsa / dscl
            x_min = xsc - xsb / dscl
        Else
            x_max = xsc + xsa / dscl
            x_min = xsc - xsb / dscl
        End If
        If yy1 < yy2 Then
            '上部にて選択
            y_max = ysc + ysa / dscl
            y_min = ysc - ysb / dscl
        Else
            '下部にて選択
            y_max = ysc + ysa / dscl
            y_min = ysc - ysb / dscl
        End If

        '表示倍率を計算
        Call Mk_CWall_Scl()
        '図面再表示
        Pic_gm.Refresh()
    End Sub

    ''' <summary>
    ''' Pans by the world distance of 10 pixels, 10 / z_scl: dsw 0 lowers the window, 1 raises it, 2
    ''' shifts it right, and any other value shifts it left. It relies on Mk_CWall_Scl having set
    ''' z_scl.
    ''' </summary>
    Public Sub Move_Disp(ByVal dsw As Integer, ByVal Pic_gm As System.Windows.Forms.PictureBox)

        If dsw = 0 Then
            '下へ移動
            y_min = y_min - (10 / z_scl)
            y_max = y_max - (10 / z_scl)
        ElseIf dsw = 1 Then
            '上へ移動
            y_min = y_min + (10 / z_scl)
            y_max = y_max + (10 / z_scl)
        ElseIf dsw = 2 Then
            '右へ移動
            x_min = x_min + (10 / z_scl)
            x_max = x_max + (10 / z_scl)
        Else
            x_min = x_min - (10 / z_scl)
            x_max = x_max - (10 / z_scl)
        End If

        Pic_gm.Refresh()
        Pic_gm.Invalidate()

    End Sub
	
	''' <summary>
	''' Inverse of KzToGz: pixel x grows to the right from x_min, while pixel y grows downward from
	''' y_max, hence the sign flip. With z_scl = 20, x_min = 0 and y_max = 12.5, pixel (100, 50)
	''' gives (5, 10).
	''' </summary>
	Public Sub GzToKz(ByVal Gx As Integer, ByVal Gy As Integer, ByRef kx As Double, ByRef ky As Double)
		
		kx = (Gx - zx_min) / z_scl + x_min
		ky = - (Gy - zy_min) / z_scl + y_max
		
	End Sub
	
	Public Sub KzToGz(ByVal kx As Double, ByVal ky As Double, ByRef Gx As Integer, ByRef Gy As Integer)
		
		' Int floors before CInt, so the result is the pixel cell that holds the point, also for
		' negative values (-0.5 becomes -1).
		Gx = CInt(Int((kx - x_min) * z_scl))
        Gy = CInt(Int((y_max - ky) * z_scl))
    End Sub
End Module
