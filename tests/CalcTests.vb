''' <summary>
''' 計算実行 (主画面の 計算 → 計算実行, F5) を代わりの wkbcal と通し, 計算結果画面 (frmRslt) の表示を調べる。
''' 設計: 上部工 10 m × 3 m (24 kN/m3, 間隔 2 m), カーテン版 (下端 -3 m, 厚さ 0.5 m, ピッチ 150 mm),
''' 鋼管杭 1 列 φ1200×16 長さ 30 m, 土層 2 層 (N = 10, 30), H.H.W.L 1.5 m に波高 1 m の押し波と引き波。
''' </summary>
Public Class CalcTests
    Implements IDisposable

    ''' <summary>
    ''' Goes through the VB default form instance on every access, so once Dispose sets it to
    ''' Nothing the next test gets a newly created frmMain.
    ''' </summary>
    Private ReadOnly Property Main As frmMain
        Get
            Return Global.VELNONIA.My.MyProject.Forms.frmMain
        End Get
    End Property

    Public Sub New()
        Ui.StartAutoClose()
        Main.Show()                                                 ' ELTENIA_PATH と新規データ
        With Eltenia
            .kjk.k_n = 1 : .kjk.lv(0) = 5 : .kjk.lv(1) = 2 : .kjk.lv(2) = -3 : .kjk.lv(3) = -8 : .kjk.lv(4) = -10
            .kjk.wtl(0) = 1.5 : .kjk.Ksw(0) = 1 : .njk.hd(0) = 1 : .njk.sw2(0) = 1 : .kjk.kyh(0) = 5 : .kjk.kyh(1) = 10
            .jbk.np = 4 : .jbk.xx(1) = 10 : .jbk.xx(2) = 10 : .jbk.yy(2) = 3 : .jbk.yy(3) = 3 : .jbk.gm(0) = 24
            .cwl.sp(2) = 0.5 : .cwl.pit(0) = 0.15 : .cwl.kab(0) = 0.1 : .kjk.ork = 180 : .ckd.kkd(0) = 24 : .ckd.kkd(1) = 24
            ' In wkbcal's Pile, 30 − 1 m leaves a 29 m free length, and 2 × 16 mm is well under
            ' the 1200 mm diameter, so the pile section is accepted.
            .kus.knk = 2 : .kus.sb(0) = 30 : .kus.sc(0) = 1 : .kus.sg(0) = 1200 : .kus.ta(0) = 16 : .kus.tp(0) = 1
            .jib(0).ns = 2 : .jib(0).hh(0) = -10 : .jib(0).hh(1) = -20 : .jib(0).nn(0) = 10 : .jib(0).nn(1) = 30
            ' Unless 電気防食率 is set, 16 − 0.1 × 50 = 11 mm of remaining wall stays above wkbcal's 5
            ' mm limit, so this baseline gives no corrosion warning.
            .Fsk2(1, 0).np = 1 : .Fsk2(1, 0).StLv(0) = 2 : .Fsk2(1, 0).Dval(0) = 0.1 : .fsk.nen = 50
        End With
        Apply()
    End Sub

    ''' <summary>
    ''' Runs after every test. Assigning Nothing to the default instances disposes those forms, so
    ''' state left in one test's windows does not carry into the next.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Global.VELNONIA.My.MyProject.Forms.frmRslt = Nothing
        Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
    End Sub

    ' 直した Eltenia を画面へ (潮位・波の切替を変えた時の主画面と同じく波圧ケースを作り直す)
    Private Sub Apply()
        Set_Hko_WPow(1)
        Main.Set_ElteniaData()
    End Sub

    ' F5 を押す。計算結果画面が開いたら look(画面) を呼び, ok なら OK ボタン, でなければ閉じて戻る
    Private Sub Calc(ByVal look As Action(Of frmRslt), Optional ByVal ok As Boolean = False)
        ' The handler is attached to this default instance, so the menu command must show this
        ' same instance. look runs inside Shown, and any assertion failure is kept in err instead
        ' of being thrown there.
        Dim r As frmRslt = Global.VELNONIA.My.MyProject.Forms.frmRslt
        Dim err As Exception = Nothing, shown As Boolean
        AddHandler r.Shown, Sub()
                                shown = True
                                Try
                                    look(r)
                                Catch ex As Exception
                                    err = ex
                                End Try
                                ' The window is closed, or confirmed with OK, whether or not look
                                ' failed.
                                If ok Then r.Btn_OK.PerformClick() Else r.Close()
                            End Sub
        Main.MenuItem_Calc.PerformClick()
        ' Rethrows a failure kept from inside the Shown handler on the test's own path, wrapped
        ' with the window name.
        If err IsNot Nothing Then Throw New Exception("計算結果画面", err)
        ' Fails when the menu command never opened the results window, for example when an error
        ' stopped the calculation first.
        Assert.True(shown, "計算結果画面が開かない")
    End Sub

    Private Shared Function Tabs(ByVal t As TabControl) As String()
        Return t.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text).ToArray()
    End Function

    Private Shared Function Cells(ByVal g As DataGridView) As String
        ' Joins only the cells of the first grid row; callers compare a prefix of this string.
        Return String.Join(",", g.Rows(0).Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))
    End Function

    <Fact>
    Public Sub PileResultsFollowTheWaveHeight()
        Dim s1, s2, d1, d2 As Double, g1 As String = "", g2 As String = ""
        Calc(Sub(r)
                 Assert.Equal({"杭", "カーテン版"}, Tabs(r.Tab_Crslt))
                 Assert.Equal({"応力・支持力", "杭頭部", "負の周面摩擦", "根入れ長"}, Tabs(r.Tab_CrstK))
                 Assert.Equal({True, False, False}, r.GridofRslt.Rows.Cast(Of DataGridViewRow)().Select(Function(w) w.Visible))
                 ' Two cases in total, crest then trough, as traced in the constructor.
                 Assert.Equal("1/2", r.Txt_Lst00.Text)
                 Assert.Equal("H.H.W.L  波圧作用時  波の山が作用", r.Lbl_KJ000.Text)
                 Assert.Equal("1/2", r.Txt_Lst01.Text)
                 Assert.Equal("杭1列目", r.Lbl_KJ300.Text)
                 Assert.StartsWith("Ra = ", r.Lbl_Sji0.Text)
                 s1 = Val(r.Lbl_Ork0.Text) : d1 = Val(r.Lbl_Hni0.Text) : g1 = Cells(r.GridofRslt)
                 r.Btn_gm006.PerformClick()                         ' 次のケース
                 Assert.Equal("H.H.W.L  波圧作用時  波の谷が作用", r.Lbl_KJ000.Text)
                 ' The 杭頭部 tab. Pnl_gm101 is the allowable-stress panel, in contrast to Pnl_gm103
                 ' under limit-state design below.
                 r.Tab_CrstK.SelectedTab = r.Tab_P001
                 Assert.True(r.Pnl_gm101.Visible)                   ' 許容応力度法の杭頭部
             End Sub)
        Assert.True(s1 > 0 And d1 > 0)
        ' The first ten characters are exactly the first five cells. At H = 1 m every one of them
        ' that is checked passes.
        Assert.Equal("○,○,○,──,○", g1.Substring(0, 10))

        ' In wkbcal the crest load is 1.5·w0·H × (min(top, WL + 1.25H) − bottom). A larger H
        ' raises both the factor and the loaded height, and with them each pile's H, M, stress and
        ' H/K displacement.
        Eltenia.njk.hd(0) = 1.5
        Apply()
        Calc(Sub(r)
                 s2 = Val(r.Lbl_Ork0.Text) : d2 = Val(r.Lbl_Hni0.Text) : g2 = Cells(r.GridofRslt)
             End Sub)
        Assert.True(s2 > s1 And d2 > d1)
        Assert.Equal("×,×,○,──,○", g2.Substring(0, 10))                ' 応力・変位量が許容値を超える
    End Sub

    <Fact>
    Public Sub CurtainWallBarSizeIsRecomputedAndOkSavesIt()
        Dim k0 As Integer, s0, s3 As Double
        Calc(Sub(r)
                 k0 = r.Cmb_Edt00.SelectedIndex
                 s0 = Val(r.Lbl_cwk003.Text)                        ' 鉄筋の引張応力度
                 Assert.True(Val(r.Lbl_cwk000.Text) > 0)
                 ' A larger bar than the automatic choice carries the same moment at a lower steel
                 ' stress, which the s3 < s0 check below relies on.
                 r.Cmb_Edt00.SelectedIndex = 3                      ' D22
                 s3 = Val(r.Lbl_cwk003.Text)
             End Sub, True)
        Assert.Equal(0, k0)                                         ' 自動では通る最小の D13
        Assert.True(s3 > 0 And s3 < s0)
        Dim l1 As String = IO.File.ReadAllLines(IO.Path.Combine(ELTENIA_PATH, "cwall_cw.sik"))(0)
        ' The fields are 15 characters wide, the width that wkbcal's Sk writes for each item.
        Assert.Equal({1.0, 3.0}, {Val(Mid(l1, 1, 15)), Val(Mid(l1, 16, 15))})
        Assert.Equal("0", IO.File.ReadAllLines(IO.Path.Combine(ELTENIA_PATH, "CAL_FILE"))(2))   ' wkbrlt へ
    End Sub

    <Fact>
    Public Sub ConcreteCoverHasItsOwnTab()
        With Eltenia
            ' Hky(0) = 1 with sw_Hky on makes wkbcal treat pile row 0 as concrete cover, so it
            ' also writes HKY_KG.SIK and HKY_CW.SIK.
            .kjk.sw_Hky = 1 : .Hky.Hky(0) = 1 : .Hky.Hyoko(0, 0) = 1 : .Hky.Hyoko(0, 1) = -9 : .Hky.Atsu_C(0) = 200
            .Hky.TK_Num(0) = 24 : .Hky.Kei(0) = 3 : .Hky.YkKb(0) = 100 : .Hky.m_dEss(0) = 25 : .Hky.Std_j(0) = 19 : .Hky.Std_h(0) = 100
            .Hky.TKDan(0) = 4 : .Hky.TKHon(0) = 12 : .Hky.TKDan(1) = 4 : .Hky.TKHon(1) = 12
            .Fsk2(0, 0).np = 1 : .Fsk2(0, 0).StLv(0) = 2
        End With
        Apply()
        Calc(Sub(r)
                 Assert.Equal("コンクリート被覆", Tabs(r.Tab_CrstK).Last())
                 Assert.Equal({"1列目"}, r.Cmb_Lst04.Items.Cast(Of String)())
                 Assert.Equal("H.H.W.L  波圧作用時  波の山が作用", r.Lbl_KJ400.Text)
                 Assert.Equal("圧縮", r.Lbl_KJ401.Text)
                 Assert.True(Val(r.Lbl_c_Ork0.Text) > 0 And Val(r.Lbl_c_Ork3.Text) > 0)
                 Assert.Equal("48", r.Lbl_c_Std5.Text.Trim())         ' 下部 4 段 × 12 本
             End Sub)
        With Cal_Hky.KuiHky(0)                                      ' φ22 は表の 22 mm の行 (fck 17.7 で kd = 114)
            Cal_Hky.HkyKhn.fck = 17.7 : .Std_jk = 22 : .Std_tk = 100
            .Set_Std_Kyd_kyy()
            Assert.Equal(114.0, .Std_kd, 6)
        End With
    End Sub

    <Fact>
    Public Sub LimitStateDesignShowsRatios()
        With Eltenia
            .kjk.ssw = 2 : .kjk.fyk = 345 : .kjk.fuk = 490 : .GNs.sw_eg(0) = 2 : .GNs.sw_eg(1) = 2
            .GNs.sw_hg(0) = 1 : .GNs.sw_hg(1) = 1 : .GNs.sw_sg(0) = 1 : .GNs.sw_sg(1) = 1 : .GNs.sw_sg(2) = 1
        End With
        Apply()
        Calc(Sub(r)
                 ' Under limit-state design the wave case is labelled 変動波浪 instead of 波圧作用時.
                 Assert.Equal("H.H.W.L  変動波浪  波の山が作用", r.Lbl_KJ000.Text)
                 Assert.Equal("押し抜き引き抜きせん断", r.GridofRslt.Columns(5).HeaderCell.Value)
                 r.Tab_CrstK.SelectedTab = r.Tab_P001
                 Assert.True(r.Pnl_gm103.Visible)
                 Assert.Equal("変動波浪", r.Lbl_KJ100.Text)
                 Assert.True(Val(r.Lbl_Gnk100.Text) > 0)            ' γi・Sd/Vpcd
                 ' There is no seismic case, so in wkbcal nc equals nw, ng is 1 and CW_RST_KT.DAT
                 ' holds only the wave group; hence the single entry.
                 Assert.Equal({"変動波浪"}, r.Cmb_Lst05.Items.Cast(Of String)())
                 Assert.True(Val(r.Lbl_cwg000.Text) > 0 And Val(r.Lbl_cwg003.Text) > 0)
             End Sub)
    End Sub

    '   新規作成のまま限界状態設計 (港湾基準 H19), 検討項目のチェックなし
    <Fact>
    Public Sub LimitStateWithNoCheckTickedCalculates()
        Eltenia.kjk.ssw = 2 : Eltenia.kjk.fyk = 345 : Eltenia.kjk.fuk = 490
        Apply()
        Calc(Sub(r) Assert.Equal("H.H.W.L  変動波浪  波の山が作用", r.Lbl_KJ000.Text))
        ' Unlike LimitStateDesignShowsRatios, these switches were never set here. The assertion
        ' expects the run to have left all three sw_sg values at 1.
        Assert.Equal({1, 1, 1}, Eltenia.GNs.sw_sg)
    End Sub

    <Fact>
    Public Sub InputErrorStopsBeforeTheCalculation()
        Ui.CloseOwnForms = True
        ' Removed first, so the last assertion shows that no calculation wrote results this time.
        IO.File.Delete(IO.Path.Combine(ELTENIA_PATH, "CW_KEKKA.DAT"))
        Eltenia.kjk.Ksw(0) = 3                                      ' 検討しない
        Apply()
        Dim n As Integer = Ui.Captions.Count
        Main.MenuItem_Calc.PerformClick()
        Assert.Equal({"frmError"}, Ui.Captions.Skip(n).ToArray())
        Assert.Equal("潮位が検討されていません", ErMsgMoji)
        Assert.False(IO.File.Exists(IO.Path.Combine(ELTENIA_PATH, "CW_KEKKA.DAT")))
    End Sub

    <Fact>
    Public Sub UnusablePileStopsWithTheReason()
        Ui.CloseOwnForms = True
        ' 2 × 600 mm reaches the 1200 mm diameter, which wkbcal's Pile rejects by setting elm(2),
        ' with row 0 kept in elm(0).
        Eltenia.kus.ta(0) = 600                                     ' 肉厚が半径以上
        Apply()
        Dim n As Integer = Ui.Captions.Count
        Main.MenuItem_Calc.PerformClick()
        Assert.Equal({"frmError"}, Ui.Captions.Skip(n).ToArray())
        Assert.Equal("鋼材の肉厚及び腐食に問題があります" & vbCr & "杭1列目", ErMsgMoji)
        ' The main window must be usable again after the error. The second run below checks that a
        ' later error replaces the message shown.
        Assert.True(Main.Enabled, "主画面が使えない")
        Eltenia.kjk.Ksw(0) = 3                                      ' 次は入力エラー: その文が出る
        Apply()
        Main.MenuItem_Calc.PerformClick()
        Assert.Equal("潮位が検討されていません", Global.VELNONIA.My.MyProject.Forms.frmError.Lbl_gm.Text)
        Assert.True(Main.Enabled, "主画面が使えない")
    End Sub

    <Fact>
    Public Sub WrongDistributedLoadStopsAfterTheCalculation()
        Ui.CloseOwnForms = True
        With Eltenia.gpw(Cmb_wv(0), 0).Kju
            ' With top and bottom both at −1, the resultant is (10 + 10)/2 × 0 = 0. Only the top ≤
            ' bottom check reacts, setting kui_kjpw to 1 in wkbcal.
            .ns = 1 : .ci(0) = -1 : .Qi(0) = 10 : .cj(0) = -1 : .Qj(0) = 10   ' 1 番目のケースの上端 = 下端
        End With
        Apply()
        Dim n As Integer = Ui.Captions.Count
        Main.MenuItem_Calc.PerformClick()
        Assert.Equal({"frmError"}, Ui.Captions.Skip(n).ToArray())
        Assert.Equal("杭に作用する水平力の諸元が正しくありません", ErMsgMoji)
    End Sub

    <Fact>
    Public Sub ThinPileAfterCorrosionWarnsAndStillShowsResults()
        Ui.CloseOwnForms = True
        ' 16 − 0.25 × 50 = 3.5 mm, against 11 mm with the constructor's 0.1 rate.
        Eltenia.Fsk2(1, 0).Dval(0) = 0.25                           ' 16 - 0.25 × 50 年 ≦ 5 mm
        Apply()
        Dim n As Integer = Ui.Captions.Count
        Main.MenuItem_Calc.PerformClick()
        ' The warning opens before the results and does not stop them, unlike the input and pile
        ' errors above.
        Assert.Equal({"frmError", "frmRslt"}, Ui.Captions.Skip(n).ToArray())
        Assert.Equal("鋼材で残存肉厚が5mm以下の箇所があります" & vbCr & "杭1列目", ErMsgMoji)
        Assert.Equal(1, ErrIndex)                                   ' 注意
    End Sub

End Class
