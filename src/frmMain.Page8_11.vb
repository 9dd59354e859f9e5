''' <summary>
''' タブ 8 模式図, 9 計算条件, 10 部分係数, 11 杭補強・補修。
''' コントロールの添字は Msg_Lst の Disp_Msg_Cal / Disp_Msg_Gnk / Disp_Msg_Hky の Index。
''' </summary>
Partial Class frmMain

    '   模式図の拡大・縮小 (frmShindo のグラフと同じ操作)
    '   Msk_md -1 通常 0 拡大 1 縮小 / Msk_sw -1 通常 0 始点待ち 1 範囲指定中
    Dim Msk_md, Msk_sw, Msk_xa, Msk_ya, Msk_xb, Msk_yb As Integer
    ''' <summary>
    ''' Holds the pending range start in figure coordinates while a scroll button moves the view, so
    ''' the start can be mapped back to new screen pixels afterward.
    ''' </summary>
    Dim Msk_kx, Msk_ky As Double                ' スクロール中の始点（図形座標）
    ''' <summary>
    ''' Read only by Pic_Msk_Paint, and cleared wherever Msk_sw leaves 1, so the yellow frame shows
    ''' only while a range is being picked.
    ''' </summary>
    Dim Msk_Rvr As Boolean                      ' 指定中の範囲を黄色の枠で表示
    ''' <summary>
    ''' Drawing surfaces from Pic_Bmp for the schematic and the tab 9 picture, made once in
    ''' Init_Page8_11 and reused on every redraw.
    ''' </summary>
    Dim Msk_bm, Cal_bm As Graphics
    ''' <summary>
    ''' One surface per tab 11 picture, in the order Pic_Hky0 to Pic_Hky3, which Draw_Page11 relies
    ''' on when it picks Hky_bm(0) to Hky_bm(3).
    ''' </summary>
    Dim Hky_bm(3) As Graphics

    ''' <summary>
    ''' Control arrays filled by Ctl_Ary in Init_Page8_11; the Set_Page and Get_Page methods address
    ''' them only by index, so each index is tied to one stored value.
    ''' </summary>
    Dim Txt_Cal(), Txt_Gnk(), Txt_Hky() As TextBox
    Dim Opt_Cal(), Opt_Gnk() As RadioButton
    Dim Chk_Cal(), Chk_Gnk() As CheckBox
    Dim Cmb_Hky() As ComboBox
    Dim Fra_Cal(), Fra_Gnk() As GroupBox
    Dim Grd_Gnk(), Grd_Hky() As AEC_GRID

    '   部分係数 Azk: 荷重 γfa～γfe, 部材 γba・γbb, 構造物 γi の 4 列は要素 (0,0) (0,1) (1,0) (2,0)
    Private ReadOnly Azk_Tb() As Integer = {0, 4, 8, 12, 16, 26, 30, 34}
    ''' <summary>
    ''' Azk_i and Azk_j give the array position for text box column c; for example, Azk_Tb(5) = 26
    ''' and c = 2 link Txt_Gnk(28) with Gba(1, 0).
    ''' </summary>
    Private ReadOnly Azk_i() As Integer = {0, 0, 1, 2}
    Private ReadOnly Azk_j() As Integer = {0, 1, 0, 0}
    '   杭ごとの補強 (Txt_Hky 13k + j) の表示書式
    Private ReadOnly Hky_Fmt() As String = {"##0.000", "##0.000", "##0.000", "##0.000", "##0", "##0", "##0", "##0", "##0", "##0", "##0", "##0", "##0.00"}
    '   杭頭部の計算データ Grd_Kto（行 = Kto_Fld の項目, 列 = 杭）の見出しと書式 (SaveFileAs の杭ごとの行)
    Private ReadOnly Kto_Hd() As String = {"ktlog", "y_sw", "押し込み有効高 (m)", "引き抜き有効高 (m)", "押し抜き鉄筋比", "引き抜き鉄筋比", "鉄筋比",
                                           "有効高さ", "せん断抵抗面積", "リブ種類", "リブ枚数", "プレート長 (mm)", "プレート幅 (mm)", "リブ板厚 (mm)"}
    ''' <summary>
    ''' Kto_Hd, Kto_Fmt and Kto_Fld are matched by position and hold 14 entries each, so a row added
    ''' to one must be added to the other two in the same place.
    ''' </summary>
    Private ReadOnly Kto_Fmt() As String = {"0", "0", "#0.000", "#0.000", "#0.0000000", "#0.0000000", "#0.0000000", "#0.000", "#0.000", "0", "0", "###0.0", "###0.0", "###0.0"}

    ''' <summary>
    ''' Builds the control arrays for tabs 9 to 11, fills the combo lists and grid layouts, and
    ''' creates the drawing surfaces, before it registers the tab callbacks; the callbacks use these
    ''' arrays, so registration comes last.
    ''' </summary>
    Private Sub Init_Page8_11()
        Dim i As Integer

        InitializePage8_11()
        Txt_Cal = Ctl_Ary(Of TextBox)(TabPage09, "Txt_Cal", 6)
        Opt_Cal = Ctl_Ary(Of RadioButton)(TabPage09, "Opt_Cal", 17)
        Chk_Cal = Ctl_Ary(Of CheckBox)(TabPage09, "Chk_Cal", 3)
        Fra_Cal = Ctl_Ary(Of GroupBox)(TabPage09, "Fra_Cal", 11)
        Txt_Gnk = Ctl_Ary(Of TextBox)(TabPage10, "Txt_Gnk", 73)
        Opt_Gnk = Ctl_Ary(Of RadioButton)(TabPage10, "Opt_Gnk", 9)
        Chk_Gnk = Ctl_Ary(Of CheckBox)(TabPage10, "Chk_Gnk", 6)
        Fra_Gnk = Ctl_Ary(Of GroupBox)(TabPage10, "Fra_Gnk", 41)
        Grd_Gnk = New AEC_GRID() {Grd_Gnk00, Grd_Gnk01}
        Txt_Hky = Ctl_Ary(Of TextBox)(TabPage11, "Txt_Hky", 55)
        Cmb_Hky = Ctl_Ary(Of ComboBox)(TabPage11, "Cmb_Hky", 8)
        Grd_Hky = New AEC_GRID() {Grd_Hky0, Grd_Hky1, Grd_Hky2}

        ' Text boxes missing from the sequence come back as Nothing in the arrays, so each one is
        ' checked before its alignment is set.
        For Each t As TextBox In Txt_Cal.Concat(Txt_Gnk).Concat(Txt_Hky)
            If t IsNot Nothing Then t.TextAlign = HorizontalAlignment.Right
        Next
        ' Combo layout is two per pile, covering at 2k and steel grade at 2k+1, followed by bar
        ' diameter at 6+k; Set_Page11 and Get_Page11 use the same formula, and the list position
        ' is the stored value.
        For i = 0 To 8
            Cmb_Hky(i).DropDownStyle = ComboBoxStyle.DropDownList
            Select Case i
                Case 0, 2, 4 : Cmb_Hky(i).Items.AddRange(New String() {"なし", "ｺﾝｸﾘｰﾄ被覆", "鋼板被覆"})
                Case 1, 3, 5 : Cmb_Hky(i).Items.AddRange(New String() {"SS400", "SM400", "SM490", "SM490Y"})
                    '   鉄筋径 No 0～9 (Cal_Hky.Set_Kei)
                Case Else : Cmb_Hky(i).Items.AddRange(New String() {"D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
            End Select
        Next

        '   グリッド: 杭ごとの任意点, 疲労・使用限界の波, 杭ごとの腐食しろ
        Set_Grid_Cols(Grd_Cal, PD_MAX + 1, 0, "杭1列目|杭2列目|杭3列目", "##0.000", 90)
        ' Grid 0 holds up to GNM_MAX+1 wave rows plus a ninth column for the number of actions;
        ' grid 1 has four fixed tide rows and no count column.
        Set_Grid_Cols(Grd_Gnk(0), GNM_MAX + 1, 0, "波高 HD|有義波高|砕波影響|波長SW|周期 T|波長 L|入射角 β|Hbでの地盤高|作用回数", "##0.000|##0.000|0|0|##0.000|##0.000|##0.000|##0.000|######0", 100)
        Set_Grid_Cols(Grd_Gnk(1), 4, 0, "波高 HD|有義波高|砕波影響|波長SW|周期 T|波長 L|入射角 β|Hbでの地盤高", "##0.000|##0.000|0|0|##0.000|##0.000|##0.000|##0.000", 100)
        Grd_Gnk(1).RowHeadersVisible = True
        Grd_Gnk(1).RowHeadersWidth = 80
        For i = 0 To 3
            Grd_Gnk(1).Rows(i).HeaderCell.Value = Choose(i + 1, "H.H.W.L", "H.W.L", "L.W.L", "任意潮位")
        Next
        ' Each pile gets its own corrosion grid with FSK_MAX+1 rows for the level, the rate and
        ' the protection class.
        For i = 0 To KUI_MAX
            Set_Grid_Cols(Grd_Hky(i), FSK_MAX + 1, 0, "上限標高 (m)|腐食速度 (mm/年)|防食区分", "0.000|0.000|0", 100)
        Next
        ' In the pile-head grid, rows are fields and columns are piles, so the number format is
        ' set cell by cell, with row i taking Kto_Fmt(i) in every pile column.
        Set_Grid_Cols(Grd_Kto, Kto_Hd.Length, 0, "杭1列目|杭2列目|杭3列目", "0", 80)
        Grd_Kto.RowHeadersVisible = True
        Grd_Kto.RowHeadersWidth = 150
        For i = 0 To Kto_Hd.Length - 1
            Grd_Kto.Rows(i).HeaderCell.Value = Kto_Hd(i)
            For k As Integer = 0 To KUI_MAX : Grd_Kto.Set_KetaMoji(k, i, Kto_Fmt(i), True) : Next
        Next

        '   絵 (frmKuiJuten と同じくビットマップに描く)
        Msk_bm = Pic_Bmp(Pic_Msk)
        Cal_bm = Pic_Bmp(Pic_Cal)
        Dim Pic() As PictureBox = {Pic_Hky0, Pic_Hky1, Pic_Hky2, Pic_Hky3}
        For i = 0 To 3
            Hky_bm(i) = Pic_Bmp(Pic(i))
        Next
        ' Starts with neither zoom mode active and no range being picked; the mouse handlers do
        ' nothing while Msk_md is negative.
        Msk_md = -1
        Msk_sw = -1

        ' Tab 8 registers only a draw callback and tab 10 registers no draw callback; each other
        ' tab links its controls with its Set, Get and Draw methods under the tab number.
        Reg_Page(8, Nothing, Nothing, AddressOf Draw_Page08)
        Reg_Ctl(9, 0, Txt_Cal) : Reg_Ctl(9, 0, Opt_Cal) : Reg_Ctl(9, 0, Chk_Cal) : Reg_Ctl(9, 0, Fra_Cal) : Reg_Ctl(9, 0, Grd_Cal, Grd_Kto)
        Reg_Page(9, AddressOf Set_Page09, AddressOf Get_Page09, AddressOf Draw_Page09)
        Reg_Ctl(10, 0, Txt_Gnk) : Reg_Ctl(10, 0, Opt_Gnk) : Reg_Ctl(10, 0, Chk_Gnk) : Reg_Ctl(10, 0, Fra_Gnk) : Reg_Ctl(10, 0, Grd_Gnk)
        Reg_Page(10, AddressOf Set_Page10, AddressOf Get_Page10, Nothing)
        Reg_Ctl(11, 0, Txt_Hky) : Reg_Ctl(11, 0, Cmb_Hky) : Reg_Ctl(11, 0, Chk_Hky00) : Reg_Ctl(11, 0, Grd_Hky)
        Reg_Page(11, AddressOf Set_Page11, AddressOf Get_Page11, AddressOf Draw_Page11)
    End Sub

    '---------------------------
    '   タブ 8 模式図
    '---------------------------
    Private Sub Draw_Page08()
        ' Any half-picked range is dropped before the full redraw, so a leftover frame cannot
        ' point to old screen coordinates.
        Msk_sw = -1
        Msk_Rvr = False
        ' Draws the base figure first and then the lines over it; Msk_Zoom and the scroll handler
        ' redraw only the lines.
        Draw_MSK(Msk_bm, Pic_Msk)
        Draw_MSK_Line(Msk_bm, Pic_Msk)
    End Sub

    '   全体表示
    Private Sub Btn_Msk00_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_Msk00.Click
        Chk_Msk00.Checked = False
        Chk_Msk01.Checked = False
        Draw_Page08()
    End Sub

    '   拡大・縮小（一方を押すと他方は戻る）
    Private Sub Chk_Msk_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Chk_Msk00.CheckedChanged, Chk_Msk01.CheckedChanged
        ' Clearing the other box raises this handler again for that box, which then recomputes
        ' Msk_md; because both boxes are read at the end, the mode is 0, 1 or -1 whatever the
        ' order.
        If sender Is Chk_Msk00 And Chk_Msk00.Checked Then Chk_Msk01.Checked = False
        If sender Is Chk_Msk01 And Chk_Msk01.Checked Then Chk_Msk00.Checked = False
        Msk_md = If(Chk_Msk00.Checked, 0, If(Chk_Msk01.Checked, 1, -1))
        Msk_sw = -1
        Msk_Rvr = False
        Pic_Msk.Invalidate()
    End Sub

    '   1 回目の左クリックで始点、2 回目（またはドラッグして離した点）で終点。右クリックで中止
    Private Sub Pic_Msk_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Pic_Msk.MouseDown
        ' In normal mode the clicks are ignored; with sw at -1 or 0, a left press starts a range,
        ' and with sw at 1, a left press ends it while any other button cancels it.
        If Msk_md < 0 Then Exit Sub
        If Msk_sw < 1 Then
            If e.Button <> MouseButtons.Left Then Exit Sub
            Msk_xa = e.X : Msk_ya = e.Y
            ' The end is set equal to the start, so the frame begins as a zero-size rectangle and
            ' grows through MouseMove.
            Msk_xb = e.X : Msk_yb = e.Y
            Msk_sw = 1
            Msk_Rvr = True
        ElseIf e.Button = MouseButtons.Left Then
            Msk_Zoom(e.X, e.Y)
        Else
            Msk_sw = 0
            Msk_Rvr = False
            Pic_Msk.Invalidate()
        End If
    End Sub

    Private Sub Pic_Msk_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Pic_Msk.MouseUp
        ' Only a drag finishes the range on release. For example, a press at (100, 50) and a
        ' release at (102, 51) move less than 4 pixels on each axis, so the range stays open and
        ' the next left click sets the end.
        If Msk_sw = 1 And e.Button = MouseButtons.Left And (Math.Abs(e.X - Msk_xa) > 4 Or Math.Abs(e.Y - Msk_ya) > 4) Then Msk_Zoom(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Sets sw to 0 first, so the next left press starts a new range, and then zooms in or out on
    ''' the rectangle from the stored start to (x, y).
    ''' </summary>
    Private Sub Msk_Zoom(ByVal x As Integer, ByVal y As Integer)
        Msk_sw = 0
        Msk_Rvr = False
        If Msk_md = 0 Then
            Big_Disp(Msk_xa, Msk_ya, x, y, Pic_Msk)
        Else
            Small_Disp(Msk_xa, Msk_ya, x, y, Pic_Msk)
        End If
        Draw_MSK_Line(Msk_bm, Pic_Msk)
    End Sub

    ''' <summary>
    ''' Tracks the cursor only while a range is being picked; Invalidate makes Paint draw the frame
    ''' again at the new corner.
    ''' </summary>
    Private Sub Pic_Msk_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Pic_Msk.MouseMove
        If Msk_sw <> 1 Then Exit Sub
        Msk_xb = e.X
        Msk_yb = e.Y
        Pic_Msk.Invalidate()
    End Sub

    Private Sub Pic_Msk_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Pic_Msk.Paint
        ' Min and Abs normalise the rectangle, so dragging in any direction, including up and to
        ' the left, draws a valid frame.
        If Msk_Rvr Then e.Graphics.DrawRectangle(Pens.Yellow, Math.Min(Msk_xa, Msk_xb), Math.Min(Msk_ya, Msk_yb), Math.Abs(Msk_xb - Msk_xa), Math.Abs(Msk_yb - Msk_ya))
    End Sub

    '   スクロールバーは移動ボタンとして使う（値を 0 に戻す）。横 2:右 3:左, 縦 0:下 1:上
    Private Sub Sb_Msk_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Sb_H_Msk.ValueChanged, Sb_V_Msk.ValueChanged
        Dim sb As ScrollBar = sender
        If sb.Value = 0 Then Exit Sub
        ' The view moves only when Kln.nl is positive, but the bar is always set back to 0, so it
        ' stays ready for the next press.
        If Kln.nl > 0 Then
            ' The pending start is stored in figure coordinates before the move and turned back
            ' into pixels after it, so it stays on the same point of the figure.
            If Msk_sw > 0 Then GzToKz(Msk_xa, Msk_ya, Msk_kx, Msk_ky)
            If sb Is Sb_H_Msk Then
                Move_Disp(If(sb.Value > 0, 2, 3), Pic_Msk)
            Else
                Move_Disp(If(sb.Value > 0, 0, 1), Pic_Msk)
            End If
            If Msk_sw > 0 Then KzToGz(Msk_kx, Msk_ky, Msk_xa, Msk_ya)
            Draw_MSK_Line(Msk_bm, Pic_Msk)
        End If
        sb.Value = 0
    End Sub

    '---------------------------
    '   タブ 9 計算条件
    '---------------------------
    Private Sub Set_Page09()
        Dim i, k As Integer
        With Eltenia.cal
            Txt_Cal(0).Text = Format(.Xb_nre(0), "0.00")
            Txt_Cal(1).Text = Format(.Xb_nre(1), "0.00")
            For i = 0 To 3
                Txt_Cal(2 + i).Text = Format(.Kgb(i), "#0.000")
                Chk_Cal(i).Checked = (.Ksw(i) <> 0)
            Next
            Txt_Cal(6).Text = Format(.jg_Cskd, "#0.0")
            ' The option index is 2 - ssw, so ssw 2 selects offset 0 and ssw 1 selects offset 1;
            ' Get_Page09 applies the same 2 - step, which returns the original value.
            Set_Opt(Opt_Cal, 0, 2, 2 - .ssw)         ' 1:ピン 2:自由
            Set_Opt(Opt_Cal, 2, 2, .ZktlSw)
            Set_Opt(Opt_Cal, 4, 2, .cal_ork)
            Set_Opt(Opt_Cal, 6, 2, .nre_sw)
            Set_Opt(Opt_Cal, 8, 2, .kuijsw(0))
            Set_Opt(Opt_Cal, 10, 2, .kuijsw(1))
            Set_Opt(Opt_Cal, 12, 2, .nk_sw)
            Set_Opt(Opt_Cal, 14, 2, .sw_Cskd)
            Set_Opt(Opt_Cal, 16, 2, .sw_Jbk_G)
        End With
        For k = 0 To KUI_MAX
            For i = 0 To PD_MAX
                ' Cells past the pile's count of points are written blank; Get_Page09 stops
                ' reading at the first blank, so the round trip keeps np.
                Grd_Cal.Rows(i).Cells(k).Value = If(i < Eltenia.pD(k).np, Format(Eltenia.pD(k).Dp(i), "##0.000"), "")
            Next
            For i = 0 To Kto_Hd.Length - 1
                ' Kto_Fld returns the current arrays of Eltenia.kus; GetValue(k) takes pile k's
                ' element, and the result is formatted with its row's format.
                Grd_Kto.Rows(i).Cells(k).Value = Format(Kto_Fld()(i).GetValue(k), Kto_Fmt(i))
            Next
        Next
    End Sub

    Private Sub Get_Page09()
        Dim i, k As Integer
        With Eltenia.cal
            .Xb_nre(0) = Val(Txt_Cal(0).Text)
            .Xb_nre(1) = Val(Txt_Cal(1).Text)
            For i = 0 To 3
                .Kgb(i) = Val(Txt_Cal(2 + i).Text)
                .Ksw(i) = If(Chk_Cal(i).Checked, 1, 0)
            Next
            .jg_Cskd = Val(Txt_Cal(6).Text)
            ' Each Get_Opt receives the current value as its last argument, which it uses as a
            ' fallback, and the ssw mapping reverses the one in Set_Page09.
            .ssw = 2 - Get_Opt(Opt_Cal, 0, 2, 2 - .ssw)
            .ZktlSw = Get_Opt(Opt_Cal, 2, 2, .ZktlSw)
            .cal_ork = Get_Opt(Opt_Cal, 4, 2, .cal_ork)
            .nre_sw = Get_Opt(Opt_Cal, 6, 2, .nre_sw)
            .kuijsw(0) = Get_Opt(Opt_Cal, 8, 2, .kuijsw(0))
            .kuijsw(1) = Get_Opt(Opt_Cal, 10, 2, .kuijsw(1))
            .nk_sw = Get_Opt(Opt_Cal, 12, 2, .nk_sw)
            .sw_Cskd = Get_Opt(Opt_Cal, 14, 2, .sw_Cskd)
            .sw_Jbk_G = Get_Opt(Opt_Cal, 16, 2, .sw_Jbk_G)
        End With
        '   任意点は上から空欄までを取る
        For k = 0 To KUI_MAX
            With Eltenia.pD(k)
                .np = 0
                ' Reading stops at the first blank cell or after PD_MAX+1 rows; values below a
                ' blank are dropped, and Dp entries past the new np keep their old contents.
                Do While .np <= PD_MAX AndAlso Grid_Txt(Grd_Cal, .np, k) <> ""
                    .Dp(.np) = Grid_Val(Grd_Cal, .np, k)
                    .np = .np + 1
                Loop
            End With
            For i = 0 To Kto_Hd.Length - 1
                Dim a As Array = Kto_Fld()(i)
                ' The grid value is converted to the array's element type, Integer or Double, so
                ' one loop can fill both kinds of row; the write goes straight into Eltenia.kus
                ' because the array is shared.
                a.SetValue(Convert.ChangeType(Grid_Val(Grd_Kto, i, k), a.GetType().GetElementType()), k)
            Next
        Next
    End Sub

    '   Grd_Kto の行の項目（Integer と Double の配列）
    Private Function Kto_Fld() As Array()
        With Eltenia.kus
            ' The order must match Kto_Hd and Kto_Fmt; the rows mix Integer and Double arrays, so
            ' the return type is Array.
            Return New Array() {.ktlog, .y_sw, .se, .sf, .sh, .si, .TKN_hi, .YK_Tks, .SDN_As, .Lib_vl, .Lib_Nm, .Lib_Pt, .Lib_Hb, .Lib_At}
        End With
    End Function

    Private Sub Draw_Page09()
        Draw_KuiRib(Cal_bm, Pic_Cal)
    End Sub

    '---------------------------
    '   タブ 10 部分係数
    '---------------------------
    Private Sub Set_Page10()
        ' Azk_Ary returns the live coefficient tables, so this method and Get_Page10 work on the
        ' same Eltenia arrays.
        Dim i, c As Integer
        Dim G()(,) As Double = Azk_Ary()
        For i = 0 To 7
            For c = 0 To 3
                ' Text box block i starts at Azk_Tb(i) with four boxes; the blocks end before 20
                ' and restart at 26, which leaves boxes 20 to 25 free for Gmc and Gms.
                Txt_Gnk(Azk_Tb(i) + c).Text = Format(G(i)(Azk_i(c), Azk_j(c)), "#0.000")
            Next
        Next
        For i = 0 To 2
            Txt_Gnk(20 + i).Text = Format(Eltenia.Azk.Gmc(i), "#0.000")
            Txt_Gnk(23 + i).Text = Format(Eltenia.Azk.Gms(i), "#0.000")
        Next

        With Eltenia.GNs
            ' The values, the formats f and the assignments in Get_Page10 share one order; text
            ' box 50+i shows v(i).
            Dim v() As Double = {.EpF, .Wlim, .TKsg, .mdK2, .W_C, .Ganmacb, .Betae, .Ganmae, .Cb_C, .Cbr_Ck, .Clim, .C0, .D0, .Dk, .Kk_a, .Ganmasp, .Ganmacl}
            Dim f() As String = {"0.0000000", "##0.0000", "##0.0", "#0.00", "##0", "0.00", "0.00", "0.00", "##0", "##0", "#0.000", "#0.000", "#0.0", "#0.000", "#0.00", "0.00", "0.00"}
            For i = 0 To 16
                Txt_Gnk(50 + i).Text = Format(v(i), f(i))
            Next
            '   検討項目 (1:行わない 2:行う): 使用 曲げひび割れ・せん断・塩化物, 終局 曲げ・せん断, 疲労 曲げ・せん断
            For i = 0 To 6
                ' Choose chooses the i-th switch in the order serviceability, ultimate, fatigue,
                ' and a stored value of 2 means the box is checked.
                Chk_Gnk(i).Checked = (Choose(i + 1, .sw_sg(0), .sw_sg(1), .sw_sg(2), .sw_eg(0), .sw_eg(1), .sw_hg(0), .sw_hg(1)) = 2)
            Next
            Set_Opt(Opt_Gnk, 0, 2, .SW_CAL)
            Set_Opt(Opt_Gnk, 2, 2, .SW_DDCAL)
            Set_Opt(Opt_Gnk, 4, 2, .SW_Ckval)
            Set_Opt(Opt_Gnk, 6, 2, .SW_DKCAL)
            ' sw5 is stored 1-based while the option group is 0-based; Get_Page10 adds the 1 back.
            Set_Opt(Opt_Gnk, 8, 2, .sw5 - 1)
            For i = 0 To 3
                ' The four tide rows are always written and always read back, without the
                ' blank-row cutoff that the wave grid uses.
                Set_Grid_Row(Grd_Gnk(1), i, .hd(i), .hy(i), .sw4(i), .sw1(i), .tt(i), .ll(i), .bt(i), .hb(i))
            Next
        End With

        With Eltenia.GNm
            Txt_Gnk(70).Text = Format(.ram1, "#0.000")
            Txt_Gnk(71).Text = Format(.ram2, "#0.000")
            Txt_Gnk(72).Text = Format(.Wl, "#0.000")
            Txt_Gnk(73).Text = Format(.ram0, "#0.000")
            For i = 0 To GNM_MAX
                If i < .np Then
                    Set_Grid_Row(Grd_Gnk(0), i, .hd(i), .hy(i), .sw4(i), .sw1(i), .tt(i), .ll(i), .bt(i), .hb(i), .ni(i))
                Else
                    ' Rows past np receive no values, so the blank first cell ends the read loop
                    ' in Get_Page10.
                    Set_Grid_Row(Grd_Gnk(0), i)
                End If
            Next
        End With
    End Sub

    Private Sub Get_Page10()
        Dim i, c As Integer
        Dim v() As Double
        Dim Grd As AEC_GRID
        Dim G()(,) As Double = Azk_Ary()
        For i = 0 To 7
            For c = 0 To 3
                G(i)(Azk_i(c), Azk_j(c)) = Val(Txt_Gnk(Azk_Tb(i) + c).Text)
            Next
        Next
        For i = 0 To 2
            Eltenia.Azk.Gmc(i) = Val(Txt_Gnk(20 + i).Text)
            Eltenia.Azk.Gms(i) = Val(Txt_Gnk(23 + i).Text)
        Next

        With Eltenia.GNs
            ' v is rebuilt on read; the order of v(i) must match the array used for display in
            ' Set_Page10.
            ReDim v(16)
            For i = 0 To 16
                v(i) = Val(Txt_Gnk(50 + i).Text)
            Next
            .EpF = v(0) : .Wlim = v(1) : .TKsg = v(2) : .mdK2 = v(3) : .W_C = v(4) : .Ganmacb = v(5) : .Betae = v(6) : .Ganmae = v(7)
            .Cb_C = v(8) : .Cbr_Ck = v(9) : .Clim = v(10) : .C0 = v(11) : .D0 = v(12) : .Dk = v(13) : .Kk_a = v(14) : .Ganmasp = v(15) : .Ganmacl = v(16)
            ' Checked stores 2 and unchecked stores 1, the reverse of the test in Set_Page10.
            .sw_sg(0) = P811_GetChk(Chk_Gnk(0))
            .sw_sg(1) = P811_GetChk(Chk_Gnk(1))
            .sw_sg(2) = P811_GetChk(Chk_Gnk(2))
            .sw_eg(0) = P811_GetChk(Chk_Gnk(3))
            .sw_eg(1) = P811_GetChk(Chk_Gnk(4))
            .sw_hg(0) = P811_GetChk(Chk_Gnk(5))
            .sw_hg(1) = P811_GetChk(Chk_Gnk(6))
            .SW_CAL = Get_Opt(Opt_Gnk, 0, 2, .SW_CAL)
            .SW_DDCAL = Get_Opt(Opt_Gnk, 2, 2, .SW_DDCAL)
            .SW_Ckval = Get_Opt(Opt_Gnk, 4, 2, .SW_Ckval)
            .SW_DKCAL = Get_Opt(Opt_Gnk, 6, 2, .SW_DKCAL)
            .sw5 = Get_Opt(Opt_Gnk, 8, 2, .sw5 - 1) + 1
            Grd = Grd_Gnk(1)
            For i = 0 To 3
                .hd(i) = Grid_Val(Grd, i, 0) : .hy(i) = Grid_Val(Grd, i, 1) : .sw4(i) = Grid_Val(Grd, i, 2) : .sw1(i) = Grid_Val(Grd, i, 3)
                .tt(i) = Grid_Val(Grd, i, 4) : .ll(i) = Grid_Val(Grd, i, 5) : .bt(i) = Grid_Val(Grd, i, 6) : .hb(i) = Grid_Val(Grd, i, 7)
            Next
        End With

        With Eltenia.GNm
            .ram1 = Val(Txt_Gnk(70).Text)
            .ram2 = Val(Txt_Gnk(71).Text)
            .Wl = Val(Txt_Gnk(72).Text)
            .ram0 = Val(Txt_Gnk(73).Text)
            '   疲労の波は上から空欄の行まで
            .np = 0
            Grd = Grd_Gnk(0)
            ' The first blank height cell ends the list, with at most GNM_MAX+1 waves; np becomes
            ' the number of rows read.
            Do While .np <= GNM_MAX AndAlso Grid_Txt(Grd, .np, 0) <> ""
                i = .np
                .hd(i) = Grid_Val(Grd, i, 0) : .hy(i) = Grid_Val(Grd, i, 1) : .sw4(i) = Grid_Val(Grd, i, 2) : .sw1(i) = Grid_Val(Grd, i, 3)
                .tt(i) = Grid_Val(Grd, i, 4) : .ll(i) = Grid_Val(Grd, i, 5) : .bt(i) = Grid_Val(Grd, i, 6) : .hb(i) = Grid_Val(Grd, i, 7) : .ni(i) = Grid_Val(Grd, i, 8)
                .np = .np + 1
            Loop
        End With
    End Sub

    '   Azk の係数表（配列なので書き込みは Eltenia に届く）
    Private Function Azk_Ary() As Double()(,)
        With Eltenia.Azk
            ' The arrays are returned as they are, not copied, so assignments to G(i)(r, c) in
            ' Get_Page10 update Eltenia.Azk directly.
            Return New Double()(,) {.Gfa, .Gfb, .Gfc, .Gfd, .Gfe, .Gba, .Gbb, .Gia}
        End With
    End Function

    '---------------------------
    '   タブ 11 杭補強・補修
    '---------------------------
    Private Sub Set_Page11()
        Dim i, j, k As Integer
        With Eltenia.Hky
            For k = 0 To KUI_MAX
                ' Pile k's 13 values map to Txt_Hky(13k) through Txt_Hky(13k+12); for example,
                ' TK_Num of pile 2 is in box 31, and Hky_Fmt gives its format "##0".
                Dim v() As Double = {.Hyoko(k, 0), .Hyoko(k, 1), .m_dEss(k), .H_Jiju(k), .Atsu_C(k), .TK_Num(k), .YkKb(k), .Std_j(k), .Std_h(k), .W_C(k), .Atsu_S(k), .Yst_nd(k), .YstTgn(k)}
                For j = 0 To 12
                    Txt_Hky(13 * k + j).Text = Format(v(j), Hky_Fmt(j))
                Next
                P811_SetCmb(Cmb_Hky(2 * k), .Hky(k))         ' 0:なし 1:コンクリート 2:鋼板
                P811_SetCmb(Cmb_Hky(2 * k + 1), .Kzi(k))
                ' Bar diameter combos begin at index 6, after the six covering and grade combos.
                P811_SetCmb(Cmb_Hky(6 + k), .Kei(k))
            Next
            '   スタッド・スリット (0:上部 1:下部)
            For i = 0 To 1
                Dim w() As Double = {.TKDan(i), .TKHon(i), .Tb_Up(i), .Tb_Dw(i), .Slt_N(i), .Slt_L(i), .Slt_B(i)}
                For j = 0 To 6
                    ' Stud and slit boxes start at 39 with seven per position; for example, the
                    ' lower Slt_B is box 39 + 7 + 6 = 52.
                    Txt_Hky(39 + 7 * i + j).Text = Format(w(j), "##0")
                Next
            Next
            Txt_Hky(55).Text = Format(.Std_Kyd, "0.0")
            Chk_Hky00.Checked = (.sw_C_Kei <> 0)
        End With
        '   腐食しろ Fsk2(0, k)
        For k = 0 To KUI_MAX
            ' Only the first index of Fsk2 is shown and saved on this tab; each pile uses its own
            ' grid.
            With Eltenia.Fsk2(0, k)
                For i = 0 To FSK_MAX
                    If i < .np Then
                        Set_Grid_Row(Grd_Hky(k), i, .StLv(i), .Dval(i), .Bsyk(i))
                    Else
                        Set_Grid_Row(Grd_Hky(k), i)
                    End If
                Next
            End With
        Next
    End Sub

    Private Sub Get_Page11()
        Dim i, k As Integer
        Dim v() As Double
        With Eltenia.Hky
            For k = 0 To KUI_MAX
                ' v is sized to 13 for each pile, and its order must match the display array in
                ' Set_Page11.
                ReDim v(12)
                For i = 0 To 12
                    v(i) = Val(Txt_Hky(13 * k + i).Text)
                Next
                .Hyoko(k, 0) = v(0) : .Hyoko(k, 1) = v(1) : .m_dEss(k) = v(2) : .H_Jiju(k) = v(3) : .Atsu_C(k) = v(4) : .TK_Num(k) = v(5) : .YkKb(k) = v(6)
                .Std_j(k) = v(7) : .Std_h(k) = v(8) : .W_C(k) = v(9) : .Atsu_S(k) = v(10) : .Yst_nd(k) = v(11) : .YstTgn(k) = v(12)
                ' When a combo has no selection, the stored value is kept, so an out-of-range code
                ' survives a round trip.
                .Hky(k) = P811_GetCmb(Cmb_Hky(2 * k), .Hky(k))
                .Kzi(k) = P811_GetCmb(Cmb_Hky(2 * k + 1), .Kzi(k))
                .Kei(k) = P811_GetCmb(Cmb_Hky(6 + k), .Kei(k))
            Next
            For i = 0 To 1
                .TKDan(i) = Val(Txt_Hky(39 + 7 * i).Text) : .TKHon(i) = Val(Txt_Hky(40 + 7 * i).Text)
                .Tb_Up(i) = Val(Txt_Hky(41 + 7 * i).Text) : .Tb_Dw(i) = Val(Txt_Hky(42 + 7 * i).Text)
                .Slt_N(i) = Val(Txt_Hky(43 + 7 * i).Text) : .Slt_L(i) = Val(Txt_Hky(44 + 7 * i).Text) : .Slt_B(i) = Val(Txt_Hky(45 + 7 * i).Text)
            Next
            .Std_Kyd = Val(Txt_Hky(55).Text)
            .sw_C_Kei = If(Chk_Hky00.Checked, 1, 0)
        End With
        '   腐食しろは上から空欄の行まで
        For k = 0 To KUI_MAX
            With Eltenia.Fsk2(0, k)
                .np = 0
                ' The corrosion rows end at the first blank level cell, the same cutoff used for
                ' the grid in tab 9.
                Do While .np <= FSK_MAX AndAlso Grid_Txt(Grd_Hky(k), .np, 0) <> ""
                    .StLv(.np) = Grid_Val(Grd_Hky(k), .np, 0) : .Dval(.np) = Grid_Val(Grd_Hky(k), .np, 1) : .Bsyk(.np) = Grid_Val(Grd_Hky(k), .np, 2)
                    .np = .np + 1
                Loop
            End With
        Next
    End Sub

    '   補強位置・断面（補強のある最初の杭: コンクリート被覆は鉄筋本数で分割）・スタッド・スリット
    Private Sub Draw_Page11()
        Dim k As Integer = 0
        ' Finds the first pile with a covering chosen, where index 0 means none; if no pile has
        ' one, pile 0 is used for the cross section.
        Do While k < KUI_MAX AndAlso Cmb_Hky(2 * k).SelectedIndex <= 0
            k = k + 1
        Loop
        If Cmb_Hky(2 * k).SelectedIndex <= 0 Then k = 0
        Draw_Kui_Hokyo(Hky_bm(0), Pic_Hky0)
        ' Passes 0 for concrete covering and 1 otherwise, along with that pile's TK_Num text from
        ' box 13k+5 as the bar count.
        Draw_Kokan_Keijo(Hky_bm(1), Pic_Hky1, If(Cmb_Hky(2 * k).SelectedIndex = 1, 0, 1), Val(Txt_Hky(13 * k + 5).Text))
        Draw_Kui_Hokyo_Stad(Hky_bm(2), Pic_Hky2)
        Draw_Kui_Hokyo_Slit(Hky_bm(3), Pic_Hky3)
    End Sub

    '---------------------------
    '   タブ 8～11 の補助
    '---------------------------
    '   チェック 2:行う / 外すと 1:行わない
    Private Function P811_GetChk(ByVal Chk As CheckBox) As Integer
        ' Uses the 1/2 encoding shared by the check-type switches in GNs.
        Return If(Chk.Checked, 2, 1)
    End Function

    '   コンボの選択番号 = 値（範囲外の値は未選択で表示し、そのまま残す）
    Private Sub P811_SetCmb(ByVal Cmb As ComboBox, ByVal v As Integer)
        ' A value outside the list leaves the combo unselected instead of raising an error; for
        ' example, 5 in a 3-item list shows blank.
        Cmb.SelectedIndex = If(v >= 0 And v < Cmb.Items.Count, v, -1)
    End Sub

    Private Function P811_GetCmb(ByVal Cmb As ComboBox, ByVal v As Integer) As Integer
        ' Returns the previous value when nothing is selected, which pairs with P811_SetCmb so
        ' unknown codes are not replaced.
        Return If(Cmb.SelectedIndex >= 0, Cmb.SelectedIndex, v)
    End Function

End Class
