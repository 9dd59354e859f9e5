Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    '**************************************
    '　Sub Set_Control()  コントロール配列・鉄筋径・イベントの設定
    '   New から呼ばれる (Load 前): データには触れない
    '**************************************
    Private Sub Set_Control()
        ' Each array below gathers designer controls in a fixed order so that later code can pick
        ' a control by index. The element order is the index, so inserting or moving a control
        ' shifts every index after it.
        Pnl_Tob = New Panel() {Pnl_gm101, Pnl_gm102, Pnl_gm103}           'GK_SW 0/1/2
        Pnl_Chf = New Panel() {Pnl_gm401, Pnl_gm402}                       '被覆 許容応力度/限界状態
        Pnl_CWb = New Panel() {Pnl_gm501, Pnl_gm502, Pnl_gm503, Pnl_gm504}
        Pnl_Edt = New Panel() {Pnl_gm510, Pnl_gm511}                       'cw_ccl 0/1
        Cmb_Lst = New ComboBox() {Cmb_Lst00, Cmb_Lst01, Cmb_Lst02, Cmb_Lst03, Cmb_Lst04, Cmb_Lst05}
        Txt_Lst = New TextBox() {Txt_Lst00, Txt_Lst01, Txt_Lst02}
        Cmb_TKK = New ComboBox() {Cmb_Edt00, Cmb_Edt01, Cmb_Edt02}
        Grid_TK = New AEC_GRID() {GridofTKK00, GridofTKK01, GridofTKK02}
        ' Two-dimensional arrays are filled row by row. Lbl_Std(1, 0) is Lbl_c_Std3, and in
        ' Lbl_ysc row 0 holds the upper weld labels and row 1 the lower ones, as Dsp_Result_Kui
        ' uses them.
        Lbl_Std = New Label(,) {{Lbl_c_Std0, Lbl_c_Std1, Lbl_c_Std2}, {Lbl_c_Std3, Lbl_c_Std4, Lbl_c_Std5}}
        Lbl_ysc = New Label(,) {{Lbl_Ysc00, Lbl_Ysc01, Lbl_Ysc02}, {Lbl_Ysc10, Lbl_Ysc11, Lbl_Ysc12}}
        ' Lbl_gk0 has 25 labels and Lin_gk0 has 5 lines. When GK_SW = 1, Dsp_Result_KTo uses line
        ' Lin_gk0(j) for item j, together with the label indices listed in ia and ic.
        Lbl_gk0 = New Label() {Lbl_Gnk000, Lbl_Gnk001, Lbl_Gnk002, Lbl_Gnk003, Lbl_Gnk004, Lbl_Gnk005, Lbl_Gnk006,
            Lbl_Gnk007, Lbl_Gnk008, Lbl_Gnk009, Lbl_Gnk010, Lbl_Gnk011, Lbl_Gnk012, Lbl_Gnk013, Lbl_Gnk014, Lbl_Gnk015,
            Lbl_Gnk016, Lbl_Gnk017, Lbl_Gnk018, Lbl_Gnk019, Lbl_Gnk020, Lbl_Gnk021, Lbl_Gnk022, Lbl_Gnk023, Lbl_Gnk024}
        Lin_gk0 = New Microsoft.VisualBasic.PowerPacks.LineShape() {Lin_Gnk000, Lin_Gnk001, Lin_Gnk002, Lin_Gnk003, Lin_Gnk004}
        ' Lbl_gk1 holds 15 labels, three for each of five items, and Dsp_Result_KTo reads it when
        ' GK_SW is neither 0 nor 1.
        Lbl_gk1 = New Label() {Lbl_Gnk100, Lbl_Gnk101, Lbl_Gnk102, Lbl_Gnk103, Lbl_Gnk104, Lbl_Gnk105, Lbl_Gnk106,
            Lbl_Gnk107, Lbl_Gnk108, Lbl_Gnk109, Lbl_Gnk110, Lbl_Gnk111, Lbl_Gnk112, Lbl_Gnk113, Lbl_Gnk114}
        Lin_gk1 = New Microsoft.VisualBasic.PowerPacks.LineShape() {Lin_Gnk100, Lin_Gnk101, Lin_Gnk102, Lin_Gnk103, Lin_Gnk104}
        '(表示行 m, 項目 k) = Lbl_cwk m kk / Lbl_cwg m kk / Lin_CWg m kk
        Lbl_Cwk = New Label(,) {
            {Lbl_cwk000, Lbl_cwk001, Lbl_cwk002, Lbl_cwk003, Lbl_cwk004, Lbl_cwk005, Lbl_cwk006, Lbl_cwk007, Lbl_cwk008},
            {Lbl_cwk100, Lbl_cwk101, Lbl_cwk102, Lbl_cwk103, Lbl_cwk104, Lbl_cwk105, Lbl_cwk106, Lbl_cwk107, Lbl_cwk108},
            {Lbl_cwk200, Lbl_cwk201, Lbl_cwk202, Lbl_cwk203, Lbl_cwk204, Lbl_cwk205, Lbl_cwk206, Lbl_cwk207, Lbl_cwk208}}
        ' 3 display rows by 33 labels each. Lin_Cwg below is 3 rows by 11 lines, and both follow
        ' the row-then-item naming given above.
        Lbl_Cwg = New Label(,) {
            {Lbl_cwg000, Lbl_cwg001, Lbl_cwg002, Lbl_cwg003, Lbl_cwg004, Lbl_cwg005, Lbl_cwg006, Lbl_cwg007, Lbl_cwg008, Lbl_cwg009, Lbl_cwg010,
             Lbl_cwg011, Lbl_cwg012, Lbl_cwg013, Lbl_cwg014, Lbl_cwg015, Lbl_cwg016, Lbl_cwg017, Lbl_cwg018, Lbl_cwg019, Lbl_cwg020, Lbl_cwg021,
             Lbl_cwg022, Lbl_cwg023, Lbl_cwg024, Lbl_cwg025, Lbl_cwg026, Lbl_cwg027, Lbl_cwg028, Lbl_cwg029, Lbl_cwg030, Lbl_cwg031, Lbl_cwg032},
            {Lbl_cwg100, Lbl_cwg101, Lbl_cwg102, Lbl_cwg103, Lbl_cwg104, Lbl_cwg105, Lbl_cwg106, Lbl_cwg107, Lbl_cwg108, Lbl_cwg109, Lbl_cwg110,
             Lbl_cwg111, Lbl_cwg112, Lbl_cwg113, Lbl_cwg114, Lbl_cwg115, Lbl_cwg116, Lbl_cwg117, Lbl_cwg118, Lbl_cwg119, Lbl_cwg120, Lbl_cwg121,
             Lbl_cwg122, Lbl_cwg123, Lbl_cwg124, Lbl_cwg125, Lbl_cwg126, Lbl_cwg127, Lbl_cwg128, Lbl_cwg129, Lbl_cwg130, Lbl_cwg131, Lbl_cwg132},
            {Lbl_cwg200, Lbl_cwg201, Lbl_cwg202, Lbl_cwg203, Lbl_cwg204, Lbl_cwg205, Lbl_cwg206, Lbl_cwg207, Lbl_cwg208, Lbl_cwg209, Lbl_cwg210,
             Lbl_cwg211, Lbl_cwg212, Lbl_cwg213, Lbl_cwg214, Lbl_cwg215, Lbl_cwg216, Lbl_cwg217, Lbl_cwg218, Lbl_cwg219, Lbl_cwg220, Lbl_cwg221,
             Lbl_cwg222, Lbl_cwg223, Lbl_cwg224, Lbl_cwg225, Lbl_cwg226, Lbl_cwg227, Lbl_cwg228, Lbl_cwg229, Lbl_cwg230, Lbl_cwg231, Lbl_cwg232}}
        Lin_Cwg = New Microsoft.VisualBasic.PowerPacks.LineShape(,) {
            {Lin_CWg000, Lin_CWg001, Lin_CWg002, Lin_CWg003, Lin_CWg004, Lin_CWg005, Lin_CWg006, Lin_CWg007, Lin_CWg008, Lin_CWg009, Lin_CWg010},
            {Lin_CWg100, Lin_CWg101, Lin_CWg102, Lin_CWg103, Lin_CWg104, Lin_CWg105, Lin_CWg106, Lin_CWg107, Lin_CWg108, Lin_CWg109, Lin_CWg110},
            {Lin_CWg200, Lin_CWg201, Lin_CWg202, Lin_CWg203, Lin_CWg204, Lin_CWg205, Lin_CWg206, Lin_CWg207, Lin_CWg208, Lin_CWg209, Lin_CWg210}}

        ' Set_Grid_TKK is applied once to each of the three grids here, before any data is loaded.
        For Each g As AEC_GRID In Grid_TK
            Set_Grid_TKK(g)
        Next
        '鉄筋径 (項目番号 = Cal_Hky.i_kei / Cal_CWL keis の番号 0～9)
        For Each c As ComboBox In New ComboBox() {Cmb_Edt00, Cmb_Edt01, Cmb_Edt02, Cmb_Edt40}
            ' D13 is index 0 and D41 is index 9, so adding or reordering entries shifts every
            ' stored diameter number.
            c.Items.AddRange(New Object() {"D13", "D16", "D19", "D22", "D25", "D29", "D32", "D35", "D38", "D41"})
        Next

        'Handles 句のないイベント
        For Each c As ComboBox In Cmb_TKK
            ' All three Cmb_TKK boxes share the one handler named for Cmb_Edt00.
            AddHandler c.SelectedIndexChanged, AddressOf Cmb_Edt00_SelectedIndexChanged
        Next
        ' Btn_gm400 to Btn_gm403 share Btn_gmKui_Click, and Btn_gm404 to Btn_gm407 below share
        ' Btn_gmPtc_Click.
        For Each b As Button In New Button() {Btn_gm400, Btn_gm401, Btn_gm402, Btn_gm403}
            AddHandler b.Click, AddressOf Btn_gmKui_Click
        Next
        For Each b As Button In New Button() {Btn_gm404, Btn_gm405, Btn_gm406, Btn_gm407}
            AddHandler b.Click, AddressOf Btn_gmPtc_Click
        Next
        ' AddHandler adds one more subscription on every call, so Set_Control must run only once
        ' per form. A second run would make each of these handlers fire twice per event.
        AddHandler Btn_gm500.Click, AddressOf Btn_gm500_Click
        AddHandler Cmb_Lst04.SelectedIndexChanged, AddressOf Cmb_LstHky_SelectedIndexChanged
        AddHandler Cmb_Lst05.SelectedIndexChanged, AddressOf Cmb_Lst05_SelectedIndexChanged
        AddHandler Bt_Cancel.Click, AddressOf Bt_Cancel_Click
    End Sub

    '**************************************
    '　杭列の選択リスト (n列目)。先頭を選ぶと Handles 側で表示される
    '**************************************
    Private Sub Set_Cmb_Kui(ByVal Cmb As ComboBox)
        ' Clearing first lets the list be rebuilt without duplicate entries; with N_Kui = 3 it
        ' becomes 1列目, 2列目, 3列目.
        Cmb.Items.Clear()
        For i As Integer = 0 To N_Kui - 1
            Cmb.Items.Add(CStr(i + 1) & "列目")
        Next
        ' With N_Kui = 0 the list stays empty and nothing is selected. Otherwise, moving the
        ' selection from none to 0 raises SelectedIndexChanged.
        If Cmb.Items.Count > 0 Then Cmb.SelectedIndex = 0
    End Sub

    '　被覆(補強)のある杭だけ (KNum)
    Private Sub Set_Cmb_Kui_Hky(ByVal Cmb As ComboBox)
        ' KNum holds zero-based pile row numbers, so an item's index is its position in KNum, not
        ' the row. For example, with KNum = {1, 4}, index 1 shows 5列目.
        Cmb.Items.Clear()
        For Each k As Integer In KNum
            Cmb.Items.Add(CStr(k + 1) & "列目")
        Next
        Cmb.SelectedIndex = 0
    End Sub

    '**************************************
    '　Sub Dsp_Result_Kui()  応力・支持力 (Ptn:ケース, n:杭列)
    '   判定は結果一覧の格子 (Set_Grid_Kui_Rslt_Data) と同じ
    '**************************************
    Private Sub Dsp_Result_Kui(ByVal Ptn As Integer, ByVal n As Integer)
        ' a and b carry the value and the limit of one check at a time and are reused for the
        ' displacement check.
        Dim a, b As Double

        ' Shows the case as a one-based position over the case count; for example, Ptn = 2 and
        ' N_Ptn = 8 give 3/8.
        Txt_Lst00.Text = CStr(Ptn + 1) & "/" & CStr(N_Ptn)
        With Kek(Ptn)
            Lbl_KJ000.Text = Joken_Text(.WlName, .HGsw, .YTsw)

            '応力度
            Lbl_Joken00.Text = If(.Osw(n) = 0, "圧縮", "引張")
            ' Compression, or any case when GK_SW = 2, compares Ofj with Off; otherwise tension
            ' compares Osgt with Osgba.
            If .Osw(n) = 0 Or GK_SW = 2 Then
                a = .Ofj(n) : b = .Off(n)
            Else
                a = .Osgt(n) : b = .Osgba(n)
            End If
            ' Every check passes only when the value is at least 0.000001 below its limit, so a
            ' value equal to its limit, such as 1.000 against 1.000, is shown in red with the
            ' second sign.
            Dsp_Hantei(a + 0.000001 <= b, "≦＞", Lbl_Ork0, Lbl_Ork1, Lbl_Ork2, Fmt3(a), Fmt3(b))

            '変位量 (khi > 0 のケースのみ照査)
            a = Math.Abs(.heni(n))
            ' Dsp_Hantei runs even when khi ≤ 0. The following lines then hide the sign and limit
            ' and reset the value colour to black, so they must stay after this call.
            Dsp_Hantei(a + 0.000001 <= .khi, "≦＞", Lbl_Hni0, Lbl_Hni1, Lbl_Hni2, Fmt3(a), Fmt3(.khi))
            Lbl_Hni1.Visible = .khi > 0
            Lbl_Hni2.Visible = .khi > 0
            If .khi <= 0 Then Lbl_Hni0.ForeColor = Color.Black

            '支持力  Ra (Sra) ≧ R (Snn)
            Lbl_Joken01.Text = If(.Sijsw(n) = 0, "押し込み", "引抜き")
            ' The labels read Ra on the left and R on the right, so ≧ shows when R is at least
            ' 0.000001 below Ra, and ＜ shows otherwise.
            Dsp_Hantei(.Snn(n) + 0.000001 <= .Sra(n), "≧＜", Lbl_Sji0, Lbl_Sji1, Lbl_Sji2,
                       "Ra = " & Fmt3(.Sra(n)), "R = " & Fmt3(.Snn(n)))

            '溶接 上部 Sff ≦ Sru, 下部 Srt ≦ Sww
            Dsp_Hantei(.Sff(n) + 0.000001 <= .Sru(n), "≦＞", Lbl_ysc(0, 0), Lbl_ysc(0, 1), Lbl_ysc(0, 2), Fmt3(.Sff(n)), Fmt3(.Sru(n)))
            Dsp_Hantei(.Srt(n) + 0.000001 <= .Sww(n), "≦＞", Lbl_ysc(1, 0), Lbl_ysc(1, 1), Lbl_ysc(1, 2), Fmt3(.Srt(n)), Fmt3(.Sww(n)))
        End With
    End Sub

    '**************************************
    '　Sub Dsp_Result_KTo()  杭頭部 (Ptn:ケース, n:杭列)
    '   照査なし (ksw = 0) の欄は斜線を表示
    '**************************************
    Private Sub Dsp_Result_KTo(ByVal Ptn As Integer, ByVal n As Integer)
        Dim j As Integer

        ' KTk and KTg are indexed by the case Ptn and then by the pile row n. The count shown here
        ' is NkPTN, not N_Ptn.
        Txt_Lst01.Text = CStr(Ptn + 1) & "/" & CStr(NkPTN)
        If GK_SW = 0 Then
            With KTk(Ptn)
                Lbl_KJ100.Text = Joken_Text(.WlName, .HGsw, .YTsw)
                '押し込み力 (j_sw = 1: σcv と τv, 他: τvt のみ)
                Dsp_Sen(Lin_KTk00, .ksw(n, 0) <> 0 And .j_sw(n) = 1, Lbl_KTk00, Lbl_KTk01, Lbl_KTk02)
                ' Dsp_Sen only sets visibility and Dsp_Hantei only sets text and colour, so hidden
                ' rows are still filled, and the order of the two calls does not matter.
                Dsp_Hantei(.sigcv(n) + 0.000001 <= .sigca(n), "≧＜", Lbl_KTk00, Lbl_KTk01, Lbl_KTk02,
                           "σca = " & Fmt3(.sigca(n)), "σcv = " & Fmt3(.sigcv(n)))
                ' The shear row is shown whenever ksw(n, 0) is non-zero, whatever j_sw is; j_sw
                ' only chooses which τ pair fills it.
                Dsp_Sen(Lin_KTk03, .ksw(n, 0) <> 0, Lbl_KTk03, Lbl_KTk04, Lbl_KTk05)
                If .j_sw(n) = 1 Then
                    Dsp_Hantei(.tauv(n) + 0.000001 <= .taua(n), "≧＜", Lbl_KTk03, Lbl_KTk04, Lbl_KTk05,
                               "τa = " & Fmt3(.taua(n)), "τv = " & Fmt3(.tauv(n)))
                Else
                    Dsp_Hantei(.tauvt(n) + 0.000001 <= .tauat(n), "≧＜", Lbl_KTk03, Lbl_KTk04, Lbl_KTk05,
                               "τa = " & Fmt3(.tauat(n)), "τv = " & Fmt3(.tauvt(n)))
                End If
                '押込み力／引抜き力 L = la ≦ lz,  曲げモーメント L = lb ≦ lz
                Dsp_Sen(Lin_KTk04, .ksw(n, 1) <> 0, Lbl_KTk13, Lbl_KTk14, Lbl_KTk15)
                ' The la and lb rows both compare against the same lz(n), but each has its own
                ' switch, ksw(n, 1) and ksw(n, 2).
                Dsp_Hantei(.la(n) + 0.000001 <= .lz(n), "≦＞", Lbl_KTk13, Lbl_KTk14, Lbl_KTk15, Fmt3(.la(n)), Fmt3(.lz(n)))
                Dsp_Sen(Lin_KTk05, .ksw(n, 2) <> 0, Lbl_KTk18, Lbl_KTk19, Lbl_KTk20)
                Dsp_Hantei(.lb(n) + 0.000001 <= .lz(n), "≦＞", Lbl_KTk18, Lbl_KTk19, Lbl_KTk20, Fmt3(.lb(n)), Fmt3(.lz(n)))
                '水平力及びモーメント (j_sw = 1 のみ)
                Dsp_Sen(Lin_KTk01, .ksw(n, 3) <> 0 And .j_sw(n) = 1, Lbl_KTk06, Lbl_KTk07, Lbl_KTk08)
                ' Both rows here reuse σca and τa from the push check, and each needs j_sw(n) = 1
                ' as well as ksw(n, 3).
                Dsp_Hantei(.sigch(n) + 0.000001 <= .sigca(n), "≧＜", Lbl_KTk06, Lbl_KTk07, Lbl_KTk08,
                           "σca = " & Fmt3(.sigca(n)), "σch = " & Fmt3(.sigch(n)))
                Dsp_Sen(Lin_KTk02, .ksw(n, 3) <> 0 And .j_sw(n) = 1, Lbl_KTk09, Lbl_KTk10, Lbl_KTk11)
                Dsp_Hantei(.tauh(n) + 0.000001 <= .taua(n), "≧＜", Lbl_KTk09, Lbl_KTk10, Lbl_KTk11,
                           "τa = " & Fmt3(.taua(n)), "τh = " & Fmt3(.tauh(n)))
            End With
        Else
            'KTg は 2 ケース (0:波圧作用時, 1:地震時; Set_Cmb_CWg と同じ呼び方)
            If GK_SW = 2 Then
                ' Ptn 0 is the wave case; any other value is the earthquake case.
                Lbl_KJ100.Text = If(Ptn = 0, "変動波浪", "レベル1地震動")
            Else
                Lbl_KJ100.Text = If(Ptn = 0, "波圧作用時", "地震時")
            End If
            Dim v(), w() As Double
            Dim ia(), ic() As Integer                   '値・制限値のラベル番号 (符号は ia + 1)
            Dim lbl() As Label
            Dim lin() As Microsoft.VisualBasic.PowerPacks.LineShape
            With KTg(Ptn)
                ' With GK_SW = 1, la and lb are checked against lz0 and lz1, tuh against fpgb, and
                ' the two gisdv ratios against 1. Otherwise, all five values are ratios compared
                ' with 1.
                If GK_SW = 1 Then
                    v = {.gisdv0(n), .la(n), .lb(n), .tuh(n), .gisdv1(n)}
                    w = {1, .lz0(n), .lz1(n), .fpgb(n), 1}
                    ' For item j, the value goes in lbl(ia(j)), the sign in lbl(ia(j) + 1) and the
                    ' limit in lbl(ic(j)). For example, j = 1 with GK_SW = 1 uses Lbl_gk0(5),
                    ' Lbl_gk0(6) and Lbl_gk0(7).
                    ia = {1, 5, 10, 15, 22} : ic = {3, 7, 12, 18, 24}
                    lbl = Lbl_gk0 : lin = Lin_gk0
                Else
                    v = {.giVdVpd0(n), .giPdPud(n), .giMdMud(n), .giVdVud(n), .giVdVpd1(n)}
                    w = {1, 1, 1, 1, 1}
                    ' Here the labels come in threes, so item j uses 3j, 3j + 1 and 3j + 2 in
                    ' Lbl_gk1.
                    ia = {0, 3, 6, 9, 12} : ic = {2, 5, 8, 11, 14}
                    lbl = Lbl_gk1 : lin = Lin_gk1
                End If
                ' Item j takes its switch from column j of ksw and its line from lin(j), so KTg's
                ' ksw needs at least five columns.
                For j = 0 To 4
                    Dsp_Sen(lin(j), .ksw(n, j) <> 0, lbl(ia(j)), lbl(ia(j) + 1), lbl(ic(j)))
                    ' With w(j) = 1, a ratio of 0.950 passes, while 1.000 fails because of the
                    ' 0.000001 margin.
                    Dsp_Hantei(v(j) + 0.000001 <= w(j), "≦＞", lbl(ia(j)), lbl(ia(j) + 1), lbl(ic(j)), Fmt3(v(j)), Fmt3(w(j)))
                Next
            End With
        End If
    End Sub

    '**************************************
    '　Sub Dsp_Result_Fsm()  負の周面摩擦 (n:杭列)  Ra ≦ 0.8Rpk-Rnfmax, Ra ≦ σf・Ae-Rnf,max
    '**************************************
    Private Sub Dsp_Result_Fsm(ByVal n As Integer)
        ' Kek is indexed here by the pile row n alone, whereas Dsp_Result_Kui indexes it by case
        ' and then by row.
        With Kek(n)
            Lbl_KJ300.Text = .f_nm
            ' The slash shows when f_sw = 0, and both panels show otherwise. The judgements below
            ' are written in either case.
            Lin_Fsmn00.Visible = (.f_sw = 0)          '検討なし
            Pnl_Fsm0.Visible = (.f_sw <> 0)
            Pnl_Fsm1.Visible = (.f_sw <> 0)
            ' Both checks compare the same Ra, first against uhn0 and then against uhn1. The
            ' limits are shown without a prefix.
            Dsp_Hantei(.ra + 0.000001 <= .uhn0, "≦＞", Lbl_fsm0, Lbl_fsm1, Lbl_fsm2, "Ra = " & Fmt3(.ra), Fmt3(.uhn0))
            Dsp_Hantei(.ra + 0.000001 <= .uhn1, "≦＞", Lbl_fsm3, Lbl_fsm4, Lbl_fsm5, "Ra = " & Fmt3(.ra), Fmt3(.uhn1))
        End With
    End Sub

    '　検討条件の文 (Dsp_Result_CHg と同じ書き方)
    Private Function Joken_Text(ByVal nm As String, ByVal hg As Integer, ByVal yt As Integer) As String
        ' For example, nm = A, hg = 1, yt = 0 with GK_SW = 0 gives "A  地震時  港内側から作用".
        If GK_SW = 2 Then
            nm = nm & If(hg = 0, "  変動波浪", "  レベル1地震動")
        Else
            nm = nm & If(hg = 0, "  波圧作用時", "  地震時")
        End If
        ' yt is tested only against 1, so any other value gives 波の谷 or 港内側.
        If hg = 0 Then Return nm & If(yt = 1, "  波の山", "  波の谷") & "が作用"
        Return nm & If(yt = 1, "  港外側", "  港内側") & "から作用"
    End Function

    '　判定の表示 a 符号 b : ok なら青と sg の1字目, 否なら赤と2字目
    Private Sub Dsp_Hantei(ByVal ok As Boolean, ByVal sg As String, ByVal a As Label, ByVal s As Label, ByVal b As Label,
                           ByVal ta As String, ByVal tb As String)
        ' Only the value label a is coloured; s and b keep whatever colour they had.
        a.Text = ta
        b.Text = tb
        ' sg needs at least two characters; for example, sg = ≧＜ with ok False gives ＜.
        s.Text = Mid(sg, If(ok, 1, 2), 1)
        a.ForeColor = If(ok, Color.Blue, Color.Red)
    End Sub

    '　照査なし (sw = False) は斜線を出してラベルを隠す
    Private Sub Dsp_Sen(ByVal lin As Microsoft.VisualBasic.PowerPacks.LineShape, ByVal sw As Boolean,
                        ByVal a As Label, ByVal s As Label, ByVal b As Label)
        ' Only visibility changes here; the label texts stay as Dsp_Hantei last set them.
        lin.Visible = Not sw
        a.Visible = sw
        s.Visible = sw
        b.Visible = sw
    End Sub

    Private Function Fmt3(ByVal v As Double) As String
        ' Gives three decimals and at least one integer digit, so 0.5 becomes 0.500 and 12.3456
        ' becomes 12.346.
        Return Format(v, "#0.000")
    End Function

End Class
