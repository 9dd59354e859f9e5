'   タブ 0-3（基本条件, 波条件, 上部工, カーテン版）: 画面 ⇔ Eltenia と作画
Partial Class frmMain

    '   コントロール配列（添字 + Reg_Ctl の Start が Msg_Lst.Disp_Msg の Index）
    Friend Txt_Khn(), Txt_Hko(), Txt_Jbk(), Txt_Cwl(), Txt_Bk() As TextBox
    ''' <summary>
    ''' The Set_Opt and Get_Opt calls below pass a start position and a button count into these
    ''' arrays, so the element order set in Init_Page0_3 decides which option group each button
    ''' belongs to.
    ''' </summary>
    Friend Opt_Khn(), Opt_Hko(), Opt_Cwl() As RadioButton
    ''' <summary>
    ''' Each one comes from Pic_Bmp for the matching picture box. Init_Page0_3 clears each one to
    ''' black, and it is then handed to the Draw_* routine of its page.
    ''' </summary>
    Private Bm_Khn, Bm_Nami, Bm_Tkj, Bm_Jbk, Bm_Cwl As Graphics
    '   直接入力の表に出している荷重ケース（gpw の 1 番目の添字 = Cmb_wv の値, 無ければ -1）と杭
    Private Tkj_m As Integer = -1, Tkj_k As Integer
    ''' <summary>
    ''' Fill_Tkj sets this while it clears and refills Cmb_Tkj and Cmb_Kui. Tkj_Select then returns
    ''' at once, so the half-built lists cannot make Store_Tkj write the grid into a gpw entry
    ''' picked by a passing selection.
    ''' </summary>
    Private Tkj_Busy As Boolean                 ' ケース・杭の一覧を作り直している間
    ''' <summary>
    ''' Get_Page01 compares this with WPow_Now() to decide whether the wave-pressure cases must be
    ''' rebuilt. Set_Page01 resets it after loading, so switch values that arrive from data do not
    ''' count as edits.
    ''' </summary>
    Private WPow_Key As String                  ' 最後に波圧ケースを作った時の切替（WPow_Now）

    '   部分係数の行（Gn(j) の 10 行; 初めの 5 行は KK と同じ）
    Private ReadOnly Bk_Row() As String = {"Gko", "GKh", "GPk", "Gqk", "Gak", "Gc0", "Gn0", "Gh1,Gh2", "Ga1,Ga2", "Ga3,Ga4"}
    '   潮位ごとの波条件の行（SaveFileAs の $波条件 の並び, 列は H.H.W.L, H.W.L, L.W.L, 任意潮位）
    Private ReadOnly Nami_Hd() As String = {"検討SW  1:波圧時 2:波圧時+地震時 3:検討しない", "砕波影響  1:受けない 2:受ける", "有義波高 Ｈ1/3 (m)",
        "波高 ＨD (m)", "波長SW  1:周期Ｔより計算 2:波長Ｌ入力", "周期Ｔ (s)", "波長Ｌ (m)", "入射角β（補正後）(度)",
        "引き波SW  1:検討する 2:検討しない", "揚圧力SW  1:考慮する 2:考慮しない", "Ｈbでの地盤高 (m)"}

    ''' <summary>
    ''' The control arrays are built first because every Reg_Ctl call and every Set/Get procedure
    ''' indexes them. Make_Bk_Boxes creates and registers its own text boxes. The event handlers and
    ''' the Reg_Page entries are added last, after the grids and bitmaps they use exist.
    ''' </summary>
    Private Sub Init_Page0_3()
        InitializePage0_3()
        Txt_Khn = {Txt_Khn00, Txt_Khn01, Txt_Khn02, Txt_Khn03, Txt_Khn04, Txt_Khn05, Txt_Khn06, Txt_Khn07, Txt_Khn08, Txt_Khn09, Txt_Khn10, Txt_Khn11, Txt_Khn12, Txt_Khn13, Txt_Khn14, Txt_Khn15}
        Opt_Khn = {Opt_Khn00, Opt_Khn01, Opt_Khn02, Opt_Khn03, Opt_Khn04, Opt_Khn05, Opt_Khn06, Opt_Khn07, Opt_Khn08, Opt_Khn09, Opt_Khn10, Opt_Khn11,
                   Opt_Khn12, Opt_Khn13, Opt_Khn14, Opt_Khn15, Opt_Khn16, Opt_Khn17, Opt_Khn18, Opt_Khn19, Opt_Khn20, Opt_Khn21, Opt_Khn22}
        Txt_Hko = {Txt_Hko00, Txt_Hko01, Txt_Hko02, Txt_Hko03, Txt_Hko04, Txt_Hko05}
        Opt_Hko = {Opt_Hko00, Opt_Hko01, Opt_Hko02, Opt_Hko03, Opt_Hko04, Opt_Hko05, Opt_Hko06, Opt_Hko07}
        Txt_Jbk = {Txt_Jbk00, Txt_Jbk01}
        Txt_Cwl = {Txt_Cwl00, Txt_Cwl01, Txt_Cwl02, Txt_Cwl03, Txt_Cwl04, Txt_Cwl05, Txt_Cwl06, Txt_Cwl07, Txt_Cwl08, Txt_Cwl09, Txt_Cwl10, Txt_Cwl11, Txt_Cwl12, Txt_Cwl13, Txt_Cwl14,
                   Txt_Cwl15, Txt_Cwl16, Txt_Cwl17, Txt_Cwl18, Txt_Cwl19, Txt_Cwl20, Txt_Cwl21, Txt_Cwl22, Txt_Cwl23, Txt_Cwl24, Txt_Cwl25, Txt_Cwl26, Txt_Cwl27, Txt_Cwl28}
        Opt_Cwl = {Opt_Cwl00, Opt_Cwl01, Opt_Cwl02, Opt_Cwl03, Opt_Cwl04, Opt_Cwl05, Opt_Cwl06, Opt_Cwl07, Opt_Cwl08, Opt_Cwl09, Opt_Cwl10, Opt_Cwl11,
                   Opt_Cwl12, Opt_Cwl13, Opt_Cwl14, Opt_Cwl15, Opt_Cwl16}

        ' All of these pass Start 0, so by the field comment above, a control's position in its
        ' array is also its Disp_Msg index.
        Reg_Ctl(0, 0, Txt_Khn) : Reg_Ctl(0, 0, Opt_Khn) : Reg_Ctl(0, 0, Chk_Khn00, Chk_Khn01)
        Reg_Ctl(0, 0, Grp_Khn00, Grp_Khn01, Grp_Khn02, Grp_Khn03, Grp_Khn04, Grp_Khn05, Grp_Khn06, Grp_Khn07, Grp_Khn08, Grp_Khn09, Grp_Khn10, Grp_Khn11, Grp_Khn12, Grp_Khn13)
        ' This runs inside the page-0 registrations, so the generated coefficient boxes and groups
        ' register under page 0, with indices taken from the bs table in Make_Bk_Boxes.
        Make_Bk_Boxes()
        Reg_Ctl(1, 0, Txt_Hko) : Reg_Ctl(1, 0, Opt_Hko) : Reg_Ctl(1, 0, Grp_Hko00, Grp_Hko01, Grp_Hko02, Grp_Hko03, Grp_Hko04) : Reg_Ctl(1, 0, Grid_Nami, Grid_Tkj)
        Reg_Ctl(2, 0, Txt_Jbk) : Reg_Ctl(2, 0, Grp_Jbk00, Grp_Jbk01) : Reg_Ctl(2, 0, Grid_Jbk)
        Reg_Ctl(3, 0, Txt_Cwl) : Reg_Ctl(3, 0, Opt_Cwl) : Reg_Ctl(3, 0, Chk_Cwl00)
        Reg_Ctl(3, 0, Grp_Cwl00, Grp_Cwl01, Grp_Cwl02, Grp_Cwl03, Grp_Cwl04, Grp_Cwl05, Grp_Cwl06, Grp_Cwl07, Grp_Cwl08, Grp_Cwl09, Grp_Cwl10, Grp_Cwl11)

        ' The grid gets one row per Nami_Hd entry and one column per tide level. Row r pairs with
        ' Nami_Arr()(r).
        Set_Grid_Cols(Grid_Nami, Nami_Hd.Length, 40, "H.H.W.L|H.W.L|L.W.L|任意潮位", "#0.000", 76)
        Grid_Nami.RowHeadersWidth = 320
        For r As Integer = 0 To Nami_Hd.Length - 1
            Grid_Nami.Rows(r).HeaderCell.Value = Nami_Hd(r)
            ' Only the switch rows contain "1:" in their header: rows 0, 1, 4, 8 and 9. These are
            ' the same rows Nami_Arr fills from Integer() arrays (Ksw, sw4, sw1, sw2, sw3), so
            ' their cells are limited to whole numbers, and Set_Page01 formats them with "0".
            If Nami_Hd(r).Contains("1:") Then           ' 切替の行は整数
                For i As Integer = 0 To 3 : Grid_Nami.Set_KetaMoji(i, r, "0", True) : Next
            End If
        Next
        ' The grid has KJU_MAX + 1 rows, one per load segment. Store_Tkj reads them until it
        ' reaches the first row with an empty upper elevation.
        Set_Grid_Cols(Grid_Tkj, KJU_MAX + 1, 40, "上端標高 (m)|上端荷重|下端標高 (m)|下端荷重", "##0.000", 88)
        Set_Grid_Cols(Grid_Jbk, JBK_MAX + 1, 40, "x (m)|y (m)", "#0.000", 80)
        Bm_Khn = Pic_Bmp(Pic_Khn) : Bm_Nami = Pic_Bmp(Pic_Nami) : Bm_Tkj = Pic_Bmp(Pic_Tkj)
        Bm_Jbk = Pic_Bmp(Pic_Jbk) : Bm_Cwl = Pic_Bmp(Pic_Cwl)
        For Each g As Graphics In {Bm_Khn, Bm_Nami, Bm_Tkj, Bm_Jbk, Bm_Cwl}
            g.Clear(Color.Black)
        Next

        ' Both lists share one handler, because changing either the case or the pile means saving
        ' the grid to the old gpw entry and then showing the new one.
        AddHandler Cmb_Tkj.SelectedIndexChanged, AddressOf Tkj_Select
        AddHandler Cmb_Kui.SelectedIndexChanged, AddressOf Tkj_Select
        ' Both tab controls trigger the refresh. Tkj_Refresh itself returns unless page 1 is open
        ' with its sub-tab 1 (direct input) selected.
        AddHandler Tab_Hko.SelectedIndexChanged, AddressOf Tkj_Refresh
        AddHandler Tab_Main.SelectedIndexChanged, AddressOf Tkj_Refresh

        ' Each tab index is tied to its Set procedure (Eltenia to screen), its Get procedure
        ' (screen to Eltenia) and its Draw procedure.
        Reg_Page(0, AddressOf Set_Page00, AddressOf Get_Page00, AddressOf Draw_Page00)
        Reg_Page(1, AddressOf Set_Page01, AddressOf Get_Page01, AddressOf Draw_Page01)
        Reg_Page(2, AddressOf Set_Page02, AddressOf Get_Page02, AddressOf Draw_Page02)
        Reg_Page(3, AddressOf Set_Page03, AddressOf Get_Page03, AddressOf Draw_Page03)
    End Sub

    '   数値の表: 列の見出し・幅・書式と行数（行見出しは行番号）
    '   入力途中の値で作画できない時は前の絵のまま
    Private Sub Try_Draw(ByVal d As PageProc)
        Try
            d()
        Catch ex As Exception
        End Try
    End Sub

#Region "タブ 0 基本条件"
    '   部分係数の欄: 鋼材ごと（BK(i), KK(i)）に Gn(0), Gn(1) の 10 行（対の行は 2 欄）と KK の 5 行, 最後に MK(0), MK(1)。
    '   各欄の Disp_Msg の添字はその鋼材のヒントの範囲から振る
    Private Sub Make_Bk_Boxes()
        ' Worked example: the box for SKK490 (i = 1), column Gn(1) (j = 1), row 3 gets message
        ' index 60 + 3 = 63. The KK column reuses the Gn(0) start, bs(i, 0).
        Dim bs(,) As Integer = {{20, 50}, {30, 60}, {40, 70}}          ' 鋼材 i, 列 j の最初の添字
        Dim nm() As String = {"SKK400", "SKK490", "SKK400・SKK490 混在"}
        Dim hd() As String = {"Gn(0)", "Gn(1)", "KK"}
        Dim tb As New List(Of TextBox)
        Dim g As GroupBox
        Dim i, j, r As Integer
        For i = 0 To 2
            ' The three steel groups sit side by side, 322 apart, starting at x = 6. Their group
            ' indices 14, 15 and 16 continue after Grp_Khn00 to Grp_Khn13, which Init_Page0_3
            ' registered as 0 to 13.
            g = Bk_Group(14 + i, nm(i), 6 + 322 * i, 6, 316, 296)
            For j = 0 To 2
                g.Controls.Add(New Label With {.Text = hd(j), .AutoSize = True, .Location = New Point(84 + 78 * j, 18)})
            Next
            For r = 0 To 9
                g.Controls.Add(New Label With {.Text = Bk_Row(r), .AutoSize = True, .Location = New Point(8, 39 + 25 * r)})
            Next
            For j = 0 To 1
                For r = 0 To 9
                    ' Rows 7 to 9 are pairs, so each Gn column has 7 + 3 × 2 = 13 boxes, one per
                    ' value that Bk_Arr adds for that Gn. For the mixed steel (i = 2), the hint
                    ' index stops growing at row 4. For example, i = 2, j = 1, r = 8 gives 70 + 4
                    ' = 74, while i = 0, j = 0, r = 8 gives 20 + 8 = 28.
                    Bk_Box(g, tb, 76 + 78 * j, 36 + 25 * r, r >= 7, bs(i, j) + Math.Min(r, If(i = 2, 4, 9)))
                Next
            Next
            ' The KK column holds only rows 0 to 4 (Gko to Gak), at x = 232. Each of these boxes
            ' shares the hint index of the Gn(0) box in the same row.
            For r = 0 To 4
                Bk_Box(g, tb, 232, 36 + 25 * r, False, bs(i, 0) + r)
            Next
        Next
        ' The MK group is placed below the steel groups (y = 308). Its two boxes take hint indices
        ' 80 and 81.
        g = Bk_Group(17, "MK(0), MK(1) の Gsc", 6, 308, 316, 50)
        For r = 0 To 1
            Bk_Box(g, tb, 76 + 78 * r, 20, False, 80 + r)
        Next
        ' Creation order fixes the indices of Txt_Bk: for each steel, 13 boxes for Gn(0), 13 for
        ' Gn(1) and 5 for KK (31 in all), then the 2 MK boxes, for 3 × 31 + 2 = 95. Bk_Arr must
        ' return the same count in the same order, because Set_Page00 and Get_Page00 pair the two
        ' lists by index.
        Txt_Bk = tb.ToArray()
    End Sub

    ''' <summary>
    ''' The result is returned through the function name. The group is placed on Tab_Kjk2 and
    ''' registered on page 0 with the given index.
    ''' </summary>
    Private Function Bk_Group(ByVal idx As Integer, ByVal txt As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer) As GroupBox
        Bk_Group = New GroupBox With {.Text = txt, .Location = New Point(x, y), .Size = New Size(w, h)}
        Tab_Kjk2.Controls.Add(Bk_Group)
        Reg_Ctl(0, idx, Bk_Group)
    End Function

    '   欄を 1 つ（対の行は 2 つ）作って登録する
    Private Sub Bk_Box(ByVal g As GroupBox, ByVal tb As List(Of TextBox), ByVal x As Integer, ByVal y As Integer, ByVal pair As Boolean, ByVal idx As Integer)
        ' A pair makes two boxes, 35 wide, at x and x + 37. A single row makes one box, 72 wide.
        ' Both boxes of a pair register with the same idx, so they share one hint.
        For n As Integer = 0 To If(pair, 1, 0)
            Dim t As New TextBox With {.Location = New Point(x + 37 * n, y), .Size = New Size(If(pair, 35, 72), 19)}
            g.Controls.Add(t)
            tb.Add(t)
            Reg_Ctl(0, idx, t)
        Next
    End Sub

    '   部分係数の欄に当たる配列（Txt_Bk と同じ順）。値はどれも要素 (2)（SaveFileAs が書く要素）
    Private Function Bk_Arr() As List(Of Double())
        ' The entries are the field arrays themselves. Get_Page00 relies on this, because it
        ' stores each value by writing a(i)(2) through these references.
        Dim a As New List(Of Double())
        For i As Integer = 0 To 2
            For j As Integer = 0 To 1
                With Eltenia.BK(i).Gn(j)
                    a.AddRange({.Gko, .GKh, .GPk, .Gqk, .Gak, .Gc0, .Gn0, .Gh1, .Gh2, .Ga1, .Ga2, .Ga3, .Ga4})
                End With
            Next
            With Eltenia.KK(i)
                a.AddRange({.Gko, .GKh, .GPk, .Gqk, .Gak})
            End With
        Next
        a.Add(Eltenia.MK(0).Gsc)
        a.Add(Eltenia.MK(1).Gsc)
        Return a
    End Function

    ''' <summary>
    ''' Stored switches are passed to Set_Opt as the option position within their group. k_n is
    ''' shown offset by one (k_n - 1), and Get_Page00 adds the 1 back.
    ''' </summary>
    Private Sub Set_Page00()
        Dim i As Integer
        With Eltenia.kjk
            Txt_Khn(0).Text = .gmn
            For i = 0 To 4 : Txt_Khn(1 + i).Text = Format(.lv(i), "##0.000") : Next
            For i = 0 To 3 : Txt_Khn(6 + i).Text = Format(.wtl(i), "##0.000") : Next
            Txt_Khn(10).Text = .wnm
            Txt_Khn(11).Text = Format(.kyh(0), "##0.0")
            Txt_Khn(12).Text = Format(.kyh(1), "##0.0")
            Txt_Khn(13).Text = Format(Eltenia.ckd.kkd(0), "#0.000")
            Txt_Khn(14).Text = Format(Eltenia.ckd.kkd(1), "#0.000")
            Txt_Khn(15).Text = Format(.Chinka, "#0.000")
            Set_Opt(Opt_Khn, 0, 2, .bsw)
            Set_Opt(Opt_Khn, 2, 3, .k_n - 1)
            Set_Opt(Opt_Khn, 5, 2, .Kei_sw)
            Set_Opt(Opt_Khn, 7, 3, .ssw)
            Set_Opt(Opt_Khn, 10, 5, .jkt)
            Set_Opt(Opt_Khn, 15, 2, .Fix_Pin_Sw)
            Set_Opt(Opt_Khn, 17, 2, .khat_sw)
            Set_Opt(Opt_Khn, 19, 2, .Cw_jiku_Sw)
            Set_Opt(Opt_Khn, 21, 2, .jrt_chang)
            Chk_Khn00.Checked = (.sw_Cwl <> 0)
            Chk_Khn01.Checked = (.sw_Hky <> 0)
        End With
        ' The boxes show two decimals, and Get_Page00 stores whatever text the box then holds. A
        ' value with more places therefore comes back rounded unless it is retyped.
        Dim a As List(Of Double()) = Bk_Arr()
        For i = 0 To Txt_Bk.Length - 1
            Txt_Bk(i).Text = Format(a(i)(2), "#0.00")
        Next
    End Sub

    Private Sub Get_Page00()
        Dim i As Integer
        With Eltenia.kjk
            ' Val reads the leading numeric part of each box, so empty or non-numeric text becomes
            ' 0.
            .gmn = Txt_Khn(0).Text
            For i = 0 To 4 : .lv(i) = Val(Txt_Khn(1 + i).Text) : Next
            For i = 0 To 3 : .wtl(i) = Val(Txt_Khn(6 + i).Text) : Next
            .wnm = Txt_Khn(10).Text
            .kyh(0) = Val(Txt_Khn(11).Text)
            .kyh(1) = Val(Txt_Khn(12).Text)
            Eltenia.ckd.kkd(0) = Val(Txt_Khn(13).Text)
            Eltenia.ckd.kkd(1) = Val(Txt_Khn(14).Text)
            .Chinka = Val(Txt_Khn(15).Text)
            .bsw = Get_Opt(Opt_Khn, 0, 2, .bsw)
            .k_n = Get_Opt(Opt_Khn, 2, 3, .k_n - 1) + 1
            .Kei_sw = Get_Opt(Opt_Khn, 5, 2, .Kei_sw)
            .ssw = Get_Opt(Opt_Khn, 7, 3, .ssw)
            .jkt = Get_Opt(Opt_Khn, 10, 5, .jkt)
            .Fix_Pin_Sw = Get_Opt(Opt_Khn, 15, 2, .Fix_Pin_Sw)
            .khat_sw = Get_Opt(Opt_Khn, 17, 2, .khat_sw)
            .Cw_jiku_Sw = Get_Opt(Opt_Khn, 19, 2, .Cw_jiku_Sw)
            .jrt_chang = Get_Opt(Opt_Khn, 21, 2, .jrt_chang)
            ' The flag is written only when the checkbox disagrees with it. For example, sw_Cwl =
            ' 2 with the box still checked stays 2 rather than becoming 1. The same pattern is
            ' used for sw_Hky and sw_TK_cwl.
            If Chk_Khn00.Checked <> (.sw_Cwl <> 0) Then .sw_Cwl = If(Chk_Khn00.Checked, 1, 0)
            If Chk_Khn01.Checked <> (.sw_Hky <> 0) Then .sw_Hky = If(Chk_Khn01.Checked, 1, 0)
        End With
        Dim a As List(Of Double()) = Bk_Arr()
        For i = 0 To Txt_Bk.Length - 1
            a(i)(2) = Val(Txt_Bk(i).Text)
        Next
    End Sub

    '   画面の杭本数・カーテン版の有無（波条件の絵も使う）
    Private Function Scr_kn() As Integer
        ' The value is read from the option buttons, not from kjk, so drawings follow the
        ' selection before Get_Page00 has stored it. Only the fallback argument comes from the
        ' stored k_n.
        Return Get_Opt(Opt_Khn, 2, 3, Eltenia.kjk.k_n - 1) + 1
    End Function

    ''' <summary>
    ''' The value is taken only from the checkbox, as 1 or 0, whatever sw_Cwl currently holds.
    ''' </summary>
    Private Function Scr_cw() As Integer
        Return If(Chk_Khn00.Checked, 1, 0)
    End Function

    Private Sub Draw_Page00()
        Try_Draw(Sub() Draw_ELTENIA(Bm_Khn, Pic_Khn, Scr_kn(), Scr_cw()))
        Draw_Page01()                   ' 波圧の絵も杭本数・カーテン版で変わる
    End Sub
#End Region

#Region "タブ 1 波条件"
    '   潮位ごとの波条件の行の配列（Nami_Hd の順）
    Private Function Nami_Arr() As Array()
        ' The row order must match Nami_Hd and the rows of Grid_Nami. The first row comes from
        ' kjk.Ksw, not from njk. Each entry is the field array itself, so Get_Page01 writes into
        ' it through SetValue.
        With Eltenia.njk
            Return New Array() {Eltenia.kjk.Ksw, .sw4, .hy, .hd, .sw1, .tt, .ll, .bt, .sw2, .sw3, .hb}
        End With
    End Function

    '   Set_Hko_WPow が見る切替: 潮位ごとの検討SW・引き波SW, 設計基準, 設計震度
    Private Function WPow_Now() As String
        ' Each field is joined into one string. For example, Ksw {1,1,3,3} becomes "1,1,3,3;…".
        ' Any change in one of these fields makes the string differ from WPow_Key.
        With Eltenia
            Return String.Join(",", .kjk.Ksw) & ";" & String.Join(",", .njk.sw2) & ";" & .kjk.ssw & ";" & .snd.sw_snd & ";" & String.Join(",", .snd.ksu) & ";" & .snd.khData
        End With
    End Function

    Private Sub Set_Page01()
        Dim a() As Array = Nami_Arr()
        Dim r, i As Integer
        With Eltenia.njk
            ' swa is stored counting from 1, so the option position is swa - 1, as with k_n.
            ' Get_Page01 adds the 1 back.
            Set_Opt(Opt_Hko, 0, 3, .swa - 1)
            Set_Opt(Opt_Hko, 3, 3, .swb)
            Set_Opt(Opt_Hko, 6, 2, .kij)
            Txt_Hko(0).Text = Format(.ram1, "#0.000")
            Txt_Hko(1).Text = Format(.ram2, "#0.000")
            Txt_Hko(2).Text = Format(.ram0, "#0.000")
        End With
        ' The three coefficients belong to Eltenia.Azk, but they are edited on this page.
        Txt_Hko(3).Text = Format(Eltenia.Azk.Ga_s, "#0.000")
        Txt_Hko(4).Text = Format(Eltenia.Azk.Gb_s, "#0.000")
        Txt_Hko(5).Text = Format(Eltenia.Azk.Gc_s, "#0.000")
        For r = 0 To a.Length - 1
            For i = 0 To 3
                ' GetValue(i) reads tide column i. Integer() rows are formatted "0", and all other
                ' rows "#0.000".
                Grid_Nami.Rows(r).Cells(i).Value = Format(a(r).GetValue(i), If(TypeOf a(r) Is Integer(), "0", "#0.000"))
            Next
        Next
        ' Taking the key after loading means that only later edits on the screen can trigger the
        ' rebuild in Get_Page01.
        WPow_Key = WPow_Now()
        Tkj_m = -1                      ' 前の設計の表は戻さない
        ' With Tkj_m = -1, Fill_Tkj finds no match in Cmb_wv and selects the first case.
        Fill_Tkj()
    End Sub

    Private Sub Get_Page01()
        Dim a() As Array = Nami_Arr()
        Dim r, i As Integer
        Dim v As Double
        With Eltenia.njk
            .swa = Get_Opt(Opt_Hko, 0, 3, .swa - 1) + 1
            .swb = Get_Opt(Opt_Hko, 3, 3, .swb)
            .kij = Get_Opt(Opt_Hko, 6, 2, .kij)
            .ram1 = Val(Txt_Hko(0).Text)
            .ram2 = Val(Txt_Hko(1).Text)
            .ram0 = Val(Txt_Hko(2).Text)
        End With
        Eltenia.Azk.Ga_s = Val(Txt_Hko(3).Text)
        Eltenia.Azk.Gb_s = Val(Txt_Hko(4).Text)
        Eltenia.Azk.Gc_s = Val(Txt_Hko(5).Text)
        For r = 0 To a.Length - 1
            For i = 0 To 3
                v = Val(Grid_Nami.Rows(r).Cells(i).Value)
                ' CInt rounds to the nearest whole number, with halves going to even. For example,
                ' a switch cell typed as 1.5 stores 2, and 2.5 stores 2.
                If TypeOf a(r) Is Integer() Then a(r).SetValue(CInt(v), i) Else a(r).SetValue(v, i)
            Next
        Next
        ' The grid is stored before the cases can be rebuilt. This way its values land in the gpw
        ' entry of the case that was shown. Fill_Tkj afterwards reselects that case if Cmb_wv
        ' still contains it.
        Store_Tkj()
        ' 潮位・波・地震の切替が変われば波圧ケース（Cmb_wv ほか）を作り直す（基本条件と設計震度は先に取り込み済み）
        If WPow_Now() <> WPow_Key Then
            Set_Hko_WPow(1)
            WPow_Key = WPow_Now()
        End If
        Fill_Tkj()
    End Sub

    '   直接入力: ケース（Cmb_wv の並び）と杭の一覧を作り直す。出していたケースと杭は残っていれば選び直す
    Private Sub Fill_Tkj()
        ' nami_no(i) picks one of these four labels. The fourth label uses the user's tide name
        ' when kjk.wnm is not empty.
        Dim tide() As String = {"H.H.W.L", "H.W.L", "L.W.L", If(Eltenia.kjk.wnm = "", "任意潮位", Eltenia.kjk.wnm)}
        Dim i As Integer
        Tkj_Busy = True
        Cmb_Tkj.Items.Clear()
        For i = 0 To n_wv - 1
            ' The tens digit of n_yt_sw marks an earthquake case, and the units digit marks the
            ' receding wave. For example, 11 gives 地震時（引き波）, and 0 gives 波圧時（押し波）.
            Cmb_Tkj.Items.Add((i + 1) & " " & tide(nami_no(i)) & " " & If(n_yt_sw(i) >= 10, "地震時", "波圧時") & If(n_yt_sw(i) Mod 10 = 0, "（押し波）", "（引き波）"))
        Next
        Cmb_Kui.Items.Clear()
        For i = 1 To Eltenia.kjk.k_n
            Cmb_Kui.Items.Add(i & "列目")
        Next
        ' List position i stands for Cmb_wv(i), so the search covers only the first n_wv entries.
        ' A case that is no longer present gives -1, which Math.Max turns into 0.
        If n_wv > 0 Then Cmb_Tkj.SelectedIndex = Math.Max(Array.IndexOf(Cmb_wv, Tkj_m, 0, n_wv), 0)
        ' A pile index past the new count resets to 0. For example, with Tkj_k = 2, reducing k_n
        ' to 2 selects the first pile.
        If Cmb_Kui.Items.Count > 0 Then Cmb_Kui.SelectedIndex = If(Tkj_k < Cmb_Kui.Items.Count, Tkj_k, 0)
        ' The flag is cleared before Show_Tkj, so Tkj_m and Tkj_k are taken from the final
        ' selections.
        Tkj_Busy = False
        Show_Tkj()
    End Sub

    '   選んだケース・杭の等変分布荷重を表に出す
    Private Sub Show_Tkj()
        ' Loading is set while the grid is filled and then put back to its earlier value, not to
        ' False. A call made during a load therefore leaves it True.
        Dim ld As Boolean = Loading
        Dim r, c As Integer
        ' Tkj_m is the Cmb_wv entry of the selection, which is the first index into gpw, or -1
        ' when nothing is selected.
        Tkj_m = If(Cmb_Tkj.SelectedIndex < 0, -1, Cmb_wv(Cmb_Tkj.SelectedIndex))
        Tkj_k = Math.Max(Cmb_Kui.SelectedIndex, 0)
        Loading = True
        ' Every row is blanked first, so the rows past .ns are empty. Store_Tkj stops reading at
        ' the first such row.
        For r = 0 To KJU_MAX
            For c = 0 To 3 : Grid_Tkj.Rows(r).Cells(c).Value = Nothing : Next
        Next
        If Tkj_m >= 0 Then
            With Eltenia.gpw(Tkj_m, Tkj_k).Kju
                For r = 0 To .ns - 1
                    Grid_Tkj.Rows(r).Cells(0).Value = Format(.ci(r), "##0.000")
                    Grid_Tkj.Rows(r).Cells(1).Value = Format(.Qi(r), "##0.000")
                    Grid_Tkj.Rows(r).Cells(2).Value = Format(.cj(r), "##0.000")
                    Grid_Tkj.Rows(r).Cells(3).Value = Format(.Qj(r), "##0.000")
                Next
            End With
        End If
        ' Without a case there is no gpw entry to edit, so the grid is locked.
        Grid_Tkj.Enabled = (Tkj_m >= 0)
        Loading = ld
    End Sub

    '   表を Eltenia.gpw に戻す（上端標高の空いた行まで。Draw_Kui_Tkj と同じ読み方）
    Private Sub Store_Tkj()
        If Tkj_m < 0 Then Exit Sub
        With Eltenia.gpw(Tkj_m, Tkj_k).Kju
            .ns = 0
            ' CStr of an empty cell gives "". Rows after a gap are not read. For example, with
            ' rows 0 and 1 filled, row 2 empty and row 3 filled, ns becomes 2.
            Do While .ns <= KJU_MAX AndAlso CStr(Grid_Tkj.Rows(.ns).Cells(0).Value) <> ""
                .ci(.ns) = Val(Grid_Tkj.Rows(.ns).Cells(0).Value)
                .Qi(.ns) = Val(Grid_Tkj.Rows(.ns).Cells(1).Value)
                .cj(.ns) = Val(Grid_Tkj.Rows(.ns).Cells(2).Value)
                .Qj(.ns) = Val(Grid_Tkj.Rows(.ns).Cells(3).Value)
                .ns += 1
            Loop
        End With
    End Sub

    ''' <summary>
    ''' The order matters. Store_Tkj writes using the old Tkj_m and Tkj_k, and Show_Tkj then
    ''' replaces them with the new selection. Reversed, the old grid would be written into the newly
    ''' selected entry.
    ''' </summary>
    Private Sub Tkj_Select(ByVal sender As Object, ByVal e As EventArgs)
        If Tkj_Busy Then Exit Sub
        Store_Tkj()
        Show_Tkj()
        ' Redrawing is skipped while a load is in progress.
        If Not Loading Then Draw_Page01()
    End Sub

    '   直接入力を開いた時: 画面の切替を取り込んでケースの一覧を今の条件にする
    Private Sub Tkj_Refresh(ByVal sender As Object, ByVal e As EventArgs)
        If Loading OrElse Tab_Main.SelectedTab IsNot TabPage01 OrElse Tab_Hko.SelectedIndex <> 1 Then Exit Sub
        ChkElteniaData()
        Draw_Page01()
    End Sub

    Private Sub Draw_Page01()
        ' Like Scr_kn, this reads the method switch from the screen, counting from 0.
        Dim swa As Integer = Get_Opt(Opt_Hko, 0, 3, Eltenia.njk.swa - 1)
        ' 合田式だけの行（砕波影響, Ｈb）, 合田式以外の行（有義波高）, 沿い波で使わない行（入射角）
        Dim vis() As Boolean = {True, swa = 0, swa <> 0, True, True, True, True, swa <> 2, True, True, swa = 0}
        For r As Integer = 0 To vis.Length - 1
            If Grid_Nami.Rows(r).Visible <> vis(r) Then
                Grid_Nami.CurrentCell = Nothing
                Grid_Nami.Rows(r).Visible = vis(r)
            End If
        Next
        Try_Draw(Sub() Draw_nami(Bm_Nami, Pic_Nami, swa, Get_Opt(Opt_Hko, 3, 3, Eltenia.njk.swb), Scr_kn(), Scr_cw()))
        ' Without a case there is nothing to plot, so the bitmap is cleared to black and the
        ' picture box is invalidated to repaint it.
        If Tkj_m >= 0 Then
            Try_Draw(Sub() Draw_Kui_Tkj(Bm_Tkj, Pic_Tkj, Grid_Tkj, Tkj_m, Tkj_k))
        Else
            Bm_Tkj.Clear(Color.Black)
            Pic_Tkj.Invalidate()
        End If
    End Sub
#End Region

#Region "タブ 2 上部工"
    '   外形点の y は上部工下面高 kjk.lv(1) からの高さ（Eltenia.jbk.yy のまま; ファイルには lv(1) を足して書かれる）
    Private Sub Set_Page02()
        ' Rows from np onward are blanked, so Get_Page02 stops at the same point when it reads the
        ' grid back.
        Dim i As Integer
        With Eltenia.jbk
            For i = 0 To JBK_MAX
                Grid_Jbk.Rows(i).Cells(0).Value = If(i < .np, Format(.xx(i), "#0.000"), Nothing)
                Grid_Jbk.Rows(i).Cells(1).Value = If(i < .np, Format(.yy(i), "#0.000"), Nothing)
            Next
            Txt_Jbk(0).Text = Format(.gm(0), "#0.000")
            Txt_Jbk(1).Text = Format(.gm(1), "#0.000")
        End With
    End Sub

    '   x, y の両方が空いた行まで（Draw_JBK と同じ読み方）
    Private Sub Get_Page02()
        With Eltenia.jbk
            .np = 0
            ' A row counts as long as either its x or its y cell is filled. A row with only y
            ' filled is stored with x = 0.
            Do While .np <= JBK_MAX AndAlso (CStr(Grid_Jbk.Rows(.np).Cells(0).Value) <> "" Or CStr(Grid_Jbk.Rows(.np).Cells(1).Value) <> "")
                .xx(.np) = Val(Grid_Jbk.Rows(.np).Cells(0).Value)
                .yy(.np) = Val(Grid_Jbk.Rows(.np).Cells(1).Value)
                .np += 1
            Loop
            .gm(0) = Val(Txt_Jbk(0).Text)
            .gm(1) = Val(Txt_Jbk(1).Text)
        End With
    End Sub

    Private Sub Draw_Page02()
        Try_Draw(Sub() Draw_JBK(Bm_Jbk, Pic_Jbk, Grid_Jbk))
    End Sub
#End Region

#Region "タブ 3 カーテン版"
    Private Sub Set_Page03()
        Dim i As Integer
        With Eltenia.cwl
            ' Dimensions sp(0..6) go into boxes 0 to 6 and kGx into box 7. These are the boxes
            ' that Draw_Page03 reads for the shape.
            For i = 0 To 6 : Txt_Cwl(i).Text = Format(.sp(i), "#0.000") : Next
            Txt_Cwl(7).Text = Format(.kGx, "#0.000")
            Txt_Cwl(8).Text = Format(.gm(0), "#0.000")
            Txt_Cwl(9).Text = Format(.gm(1), "#0.000")
            ' fyk, fuk and ork (box 26) are fields of kjk, but they are edited on this tab.
            Txt_Cwl(10).Text = Format(Eltenia.kjk.fyk, "##0.0")
            Txt_Cwl(11).Text = Format(Eltenia.kjk.fuk, "##0.0")
            Txt_Cwl(12).Text = Format(.pit(0), "#0.000")
            Txt_Cwl(13).Text = Format(.kab(0), "#0.000")
            Txt_Cwl(14).Text = Format(.pit(1), "#0.000")
            Txt_Cwl(15).Text = Format(.kab(1), "#0.000")
            Txt_Cwl(16).Text = Format(.Lhds, "#0.000")
            Txt_Cwl(17).Text = Format(.yPit(0), "##0")
            Txt_Cwl(18).Text = Format(.yPit(1), "##0")
            Txt_Cwl(19).Text = Format(.yKab(0), "##0")
            Txt_Cwl(20).Text = Format(.yKab(1), "##0")
            Txt_Cwl(21).Text = Format(.B_Ritsu, "##0")
            Txt_Cwl(22).Text = Format(.Mr_Atsu, "#0.000")
            Txt_Cwl(23).Text = Format(.Lyds, "#0.000")
            Txt_Cwl(24).Text = Format(.st_kbr(0), "##0")
            Txt_Cwl(25).Text = Format(.st_kbr(1), "##0")
            Txt_Cwl(26).Text = Format(Eltenia.kjk.ork, "#0.0")
            Txt_Cwl(27).Text = Format(.TK_cwl(0), "#0")
            Txt_Cwl(28).Text = Format(.TK_cwl(1), "#0")
            ' tp is stored counting from 1, so the option position is tp - 1, and Get_Page03 adds
            ' the 1 back.
            Set_Opt(Opt_Cwl, 0, 5, .tp - 1)
            Set_Opt(Opt_Cwl, 5, 2, .ccl)
            Set_Opt(Opt_Cwl, 7, 2, .l_cw)
            Set_Opt(Opt_Cwl, 9, 2, .Tr_sw)
            Set_Opt(Opt_Cwl, 11, 2, .sw_kbr)
            Set_Opt(Opt_Cwl, 13, 2, .cl_kbr)
            Set_Opt(Opt_Cwl, 15, 2, .ly_cw)
            Chk_Cwl00.Checked = (.sw_TK_cwl <> 0)
        End With
    End Sub

    Private Sub Get_Page03()
        Dim i As Integer
        With Eltenia.cwl
            For i = 0 To 6 : .sp(i) = Val(Txt_Cwl(i).Text) : Next
            .kGx = Val(Txt_Cwl(7).Text)
            .gm(0) = Val(Txt_Cwl(8).Text)
            .gm(1) = Val(Txt_Cwl(9).Text)
            Eltenia.kjk.fyk = Val(Txt_Cwl(10).Text)
            Eltenia.kjk.fuk = Val(Txt_Cwl(11).Text)
            .pit(0) = Val(Txt_Cwl(12).Text)
            .kab(0) = Val(Txt_Cwl(13).Text)
            .pit(1) = Val(Txt_Cwl(14).Text)
            .kab(1) = Val(Txt_Cwl(15).Text)
            .Lhds = Val(Txt_Cwl(16).Text)
            .yPit(0) = Val(Txt_Cwl(17).Text)
            .yPit(1) = Val(Txt_Cwl(18).Text)
            .yKab(0) = Val(Txt_Cwl(19).Text)
            .yKab(1) = Val(Txt_Cwl(20).Text)
            .B_Ritsu = Val(Txt_Cwl(21).Text)
            .Mr_Atsu = Val(Txt_Cwl(22).Text)
            .Lyds = Val(Txt_Cwl(23).Text)
            .st_kbr(0) = Val(Txt_Cwl(24).Text)
            .st_kbr(1) = Val(Txt_Cwl(25).Text)
            Eltenia.kjk.ork = Val(Txt_Cwl(26).Text)
            .TK_cwl(0) = Val(Txt_Cwl(27).Text)
            .TK_cwl(1) = Val(Txt_Cwl(28).Text)
            .tp = Get_Opt(Opt_Cwl, 0, 5, .tp - 1) + 1
            .ccl = Get_Opt(Opt_Cwl, 5, 2, .ccl)
            .l_cw = Get_Opt(Opt_Cwl, 7, 2, .l_cw)
            .Tr_sw = Get_Opt(Opt_Cwl, 9, 2, .Tr_sw)
            .sw_kbr = Get_Opt(Opt_Cwl, 11, 2, .sw_kbr)
            .cl_kbr = Get_Opt(Opt_Cwl, 13, 2, .cl_kbr)
            .ly_cw = Get_Opt(Opt_Cwl, 15, 2, .ly_cw)
            ' Written only on a mismatch, so a nonzero sw_TK_cwl other than 1 is kept while the
            ' box stays checked.
            If Chk_Cwl00.Checked <> (.sw_TK_cwl <> 0) Then .sw_TK_cwl = If(Chk_Cwl00.Checked, 1, 0)
        End With
    End Sub

    '   形状タイプ Opt_Cwl(0..4) と寸法 Txt_Cwl(0..7) で描く
    Private Sub Draw_Page03()
        ' The shape is drawn from the controls themselves, so edits that have not been stored
        ' still show in the picture.
        Try_Draw(Sub() Draw_CWL(Bm_Cwl, Pic_Cwl, Opt_Cwl, Txt_Cwl))
    End Sub
#End Region

End Class
