''' <summary>
''' 設計データファイル（.ws3, 旧形式, 新規作成のひな形）の読込みと矢板ばねデータ。
''' </summary>
Public Class FileTests

    Private Shared ReadOnly Tmp As String = System.IO.Path.GetTempPath()
    Private Shared ReadOnly SJis As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")

    '   全フィールドを並べた文字列（Nothing の文字列・配列は []）
    Private Shared Function Dump(ByVal o As Object) As String
        If o Is Nothing OrElse TypeOf o Is String Then Return "[" & CStr(o) & "]"
        ' Cast(Of Object) enumerates every element of an array of any rank in row order. A 2×2
        ' Double table holding 1, 2 / 3, 4 therefore prints as {1,2,3,4}, and each element is
        ' dumped again.
        If TypeOf o Is Array Then Return "{" & String.Join(",", DirectCast(o, Array).Cast(Of Object).Select(AddressOf Dump)) & "}"
        If o.GetType().IsPrimitive Then Return o.ToString()
        ' Any other object, such as a record of the design, becomes name=value pairs joined by
        ' ";". Each value is dumped again, so nested records and their arrays are also compared.
        Return String.Join(";", o.GetType().GetFields().Select(Function(f) f.Name & "=" & Dump(f.GetValue(o))))
    End Function

    '   各区分に値を入れた設計（杭 2 列, 合田式, 波圧ケース Cmb_wv = 0,1,8,9）
    Private Shared Sub Make_Design()
        ' Init runs first so that every field not set below keeps its blank value, and both sides
        ' of a comparison start alike.
        Eltenia.Init()
        With Eltenia
            .kjk.gmn = "試験" : .kjk.wnm = "任意" : .kjk.bsw = 1 : .kjk.k_n = 2 : .kjk.Chinka = 0.25 : .kjk.jkt = 1 : .kjk.lv(1) = 2.5
            .kjk.wtl(3) = 1.75 : .kjk.Ksw(0) = 2 : .kjk.ork = 24.5 : .kjk.kyh(1) = 3.5 : .kjk.fyk = 345.5 : .kjk.Cw_jiku_Sw = 1
            .njk.swa = 1 : .njk.sw4(1) = 2 : .njk.hd(2) = 3.25 : .njk.bt(3) = 15 : .njk.hb(0) = -5.5 : .njk.ram0 = 1.125 : .njk.sw3(2) = 2
            .gai(1).NM(3, 1) = "外力" : .gai(1).vv(3, 1) = 12.5 : .gai(0).nt_sw(2) = 1 : .gai(1).sw_h = 1
            .snd.sw_snd = 1 : .snd.ksu(0) = 0.25 : .snd.ksu(1) = 0.5 : .snd.ksu(2) = 1 : .snd.khData = 0.125 : .kuk.sw_Kv = 1
            .Fsk2(1, 1).np = 1 : .Fsk2(1, 1).StLv(0) = 2.5 : .Fsk2(1, 1).Dval(0) = 0.125 : .Fsk2(1, 1).Bsyk(0) = 1 : .fsk.dbk = 0.75 : .fsk.nen = 50
            .jbk.np = 1 : .jbk.xx(0) = 1.5 : .jbk.yy(0) = 0.5 : .jbk.gm(1) = 24.5 : .ckd.kkd(0) = 240
            .cwl.tp = 2 : .cwl.Lhds = 1.25 : .cwl.st_kbr(1) = 70 : .cwl.sp(6) = 0.25 : .cwl.pit(1) = 0.125 : .cwl.yPit(0) = 125 : .cwl.TK_cwl(1) = 13
            .kus.knk = 2.5 : .kus.CutSw = 1 : .kus.Teigen(1) = 0.875 : .kus.sTegn2(0) = 12.5 : .kus.sd(1) = -10.5 : .kus.sh(1) = 0.0078125
            .kus.tp2(0) = 2 : .kus.Lib_Pt(1) = 150.5 : .kus.kr2(1) = 3 : .kus.Jtn_N(1) = 2 : .kus.JtnHyoko(1, 1) = -3.25 : .kus.Jtn_Hnti(1, 1) = 1
            .Hky.Hky(1) = 2 : .Hky.Hyoko(1, 1) = -1.5 : .Hky.Kei(0) = 22 : .Hky.YstTgn(1) = 0.75 : .Hky.TKDan(1) = 2 : .Hky.Std_Kyd = 400.5
            .cal.ssw = 1 : .cal.jg_Cskd = 1.5 : .cal.Xb_nre(1) = 0.25 : .cal.kuijsw(1) = 1 : .cal.Kgb(3) = 0.5 : .kuk.dsw = 2 : .kuk.ng_nn(0) = 3.5
            .Dos.Dalph(1) = 0.5 : .Dos.cs_sw(0) = 2 : .Dos.Nzs = 1.25 : .Dos.qu_Bunbo = 2.5 : .jib(1).ns = 2 : .jib(1).cokjn = 0.5
            .jib(1).hh(1) = -20.25 : .jib(1).Ksw(0) = 1 : .jib(1).kh(0) = 2000.5 : .jib(1).Ksw(1) = 5 : .jib(1).ee(1) = 2800.5 : .jib(1).nn(0) = 10.5
            .Azk.Gfe(2, 0) = 1.25 : .Azk.Gmc(2) = 1.125 : .Azk.Gb_s = 0.875 : .GNm.np = 1 : .GNm.ni(0) = 1000000 : .GNm.hb(0) = -2.5
            .GNs.hd(3) = 2.5 : .GNs.sw_sg(0) = 1 : .GNs.sw_sg(2) = 2 : .GNs.sw_hg(1) = 2 : .GNs.EpF = 0.0078125 : .GNs.Wlim = 0.0625 : .GNs.SW_DKCAL = 1
            .BK(2).Gn(1).Ga4(2) = 1.25 : .BK(0).Gn(0).Gko(2) = 0.5 : .KK(1).Gak(2) = 0.75 : .MK(1).Gsc(2) = 1.5
            .blg.Cal_Sp = 1 : .blg.Cal_Fp = 1 : .blg.Gensui = 0.25 : .spc.np = 2 : .spc.Tim(1) = 0.5 : .spc.Gal(1) = 250.5
            .blg.np = 1 : .blg.DrtH(0) = 0.00390625 : .blg.mdTs(0) = 0.625 : .blg.Njsn(0) = "L1        港外側" : .blg.SndData = 0.125
            .pD(1).np = 1 : .pD(1).Dp(0) = -4.5
        End With
        ' Builds the wave case list from the conditions above. The load below goes on
        ' gpw(Cmb_wv(2), 1), which here is case 8, so it sits on a case the file will hold.
        Set_Hko_WPow(1)
        With Eltenia.gpw(Cmb_wv(2), 1).Kju
            .ns = 1 : .ci(0) = 2.5 : .Qi(0) = 10.25 : .cj(0) = -5 : .Qj(0) = 0.5
        End With
    End Sub

    <Fact>
    Public Sub SavedDesignReadsBackTheSame()
        Make_Design()
        SaveFileAs(Tmp & "ft1.ws3", 1)
        ' The snapshot is taken after saving, so whatever SaveFileAs leaves in Eltenia is part of
        ' the expected state.
        Dim before As String = Dump(Eltenia)
        ' n_wv is cleared together with the design, so the case list checked below has to come
        ' from reading the file and not from the earlier Set_Hko_WPow.
        Eltenia.Init() : n_wv = 0
        Try
            OpenFile(Tmp & "ft1.ws3")
            Assert.Equal(before, Dump(Eltenia))
            ' Case 8 must come back at index 2, which is the index the load was stored under.
            Assert.Equal(8, Cmb_wv(2))
            SaveFileAs(Tmp & "ft2.ws3", 1)
            ' Saving the design that was read back must reproduce the first file byte for byte.
            Assert.Equal(System.IO.File.ReadAllBytes(Tmp & "ft1.ws3"), System.IO.File.ReadAllBytes(Tmp & "ft2.ws3"))
            Ui.StartAutoClose()                                     ' 途中で書けなくなった保存は元のファイルを残して知らせる
            ' np is set two past PLMAX2 so the save cannot finish. ft1 must then still hold the
            ' same bytes as ft2, and exactly one message box is recorded.
            Eltenia.spc.np = PLMAX2 + 2
            SaveFileAs(Tmp & "ft1.ws3", 1)
            Assert.Equal(System.IO.File.ReadAllBytes(Tmp & "ft2.ws3"), System.IO.File.ReadAllBytes(Tmp & "ft1.ws3"))
            Assert.Single(Ui.Captions)
        Finally
            ' Drops the default main form instance so the next test starts with a fresh one.
            Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
        End Try
    End Sub

    '   版 2110 より前の旧製品ファイル：SI 単位へ換算し, 腐食区分 5 つと境界深さの 1 行（杭ごとの表の代わり）から腐食速度表を作る
    <Fact>
    Public Sub OldElteniaFileIsConverted()
        Dim f As String = Tmp & "ft3.eltenia"
        Make_Design()
        ' These levels line up with the expected StLv list together with lv(1) 2.5 from
        ' Make_Design and the depth 2.000 on the inserted line. The list is 2.5, then 1, then 1 -
        ' 2 = -1, then -10, then -10 - 2 = -12.
        Eltenia.kjk.wtl(1) = 1 : Eltenia.jib(0).ns = 1 : Eltenia.jib(0).hh(0) = -10
        SaveFileAs(f, 1)
        Dim l As List(Of String) = System.IO.File.ReadAllLines(f, SJis).ToList()
        ' a is the line just after the "$腐食速度" header. Everything up to "$電気防食率" is removed, and
        ' one line of six values takes the place of the per-pile table.
        Dim a As Integer = l.IndexOf("$腐食速度") + 1
        l.RemoveRange(a, l.FindIndex(Function(x) x.Contains("$電気防食率")) - a)
        l.Insert(a, "     0.300     0.100     0.200     0.030     0.020     2.000")
        l(0) = "2100" & l(0).Substring(4)
        System.IO.File.WriteAllLines(f, l, SJis)
        Try
            ' Sets the path and title variables from f before reading, so the window title checked
            ' at the end carries ft3.
            GetFilePath(f, ELTENIA_FPATH, ELTENIA_FTitle)
            OpenFile_eltenia(f, 0)
            Assert.Equal(2110, DATA_VER)
            ' The 240 written for kkd(0) is expected back as 240 / 100 × 9.8 = 23.52, rounded
            ' through rnd455.
            Assert.Equal(rnd455(240 / 100 * 9.8, 0, 0), Eltenia.ckd.kkd(0))
            Assert.Equal({2.5, 1, -1, -10, -12}, Eltenia.Fsk2(1, 0).StLv.Take(Eltenia.Fsk2(1, 0).np))
            ' The first five values of the inserted line become the five rates in Dval.
            Assert.Equal({0.3, 0.1, 0.2, 0.03, 0.02}, Eltenia.Fsk2(1, 0).Dval.Take(5))
            Assert.Equal("鋼管式防波堤2007 - ft3", Global.VELNONIA.My.MyProject.Forms.frmMain.Text)
        Finally
            Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
        End Try
    End Sub

    <Fact>
    Public Sub MissingOrCutFileShowsError()
        Ui.StartAutoClose()
        Make_Design()
        SaveFileAs(Tmp & "ft4.ws3", 1)
        ' Keeping only the first 100 lines gives a file that ends partway through its data.
        System.IO.File.WriteAllLines(Tmp & "ft4.ws3", System.IO.File.ReadAllLines(Tmp & "ft4.ws3", SJis).Take(100), SJis)
        OpenFile(Tmp & "ft4.ws3")
        OpenFile(Tmp & "nofile.ws3")
        ' One error box comes from the cut file and one from the missing file, in that order.
        Assert.Equal({"エラー", "エラー"}, Ui.Captions)
    End Sub

    '   新規作成のひな形（FileNew は "\" 区切りで開くので直接読む）。SaveFileAs が書くものと同じ（行末は Windows の CRLF）
    <Fact>
    Public Sub NewFileTemplateIsBlankDesign()
        Dim f As String = AppDomain.CurrentDomain.BaseDirectory & "/NEWFILE.ELTENIA"
        Eltenia.Init()
        OpenFile_eltenia(f, 1)
        Assert.Equal(1, Eltenia.kjk.k_n)
        SaveFileAs(Tmp & "ft5.ws3", 1)
        ' Both files are read as Shift-JIS lines, so the template and a fresh save of it must
        ' match line for line.
        Assert.Equal(System.IO.File.ReadAllLines(f, SJis), System.IO.File.ReadAllLines(Tmp & "ft5.ws3", SJis))
    End Sub

    '   矢板ばねデータの Mko は書いた列から読み戻る
    <Fact>
    Public Sub SpringDataKeepsMko()
        Eltenia.Init()
        ' MKh gets another value in the same slot, so a read from the wrong column would give 2.5
        ' instead of 1.25.
        Eltenia.BK(1).Gn(1).Mko(2) = 1.25 : Eltenia.BK(1).Gn(1).MKh(2) = 2.5
        Write_B_KS_Data(Tmp & "ft6.dat")
        Eltenia.Init()
        Read_B_KS_Data(Tmp & "ft6.dat", 1)
        Assert.Equal(1.25, Eltenia.BK(1).Gn(1).Mko(2))
    End Sub

End Class
