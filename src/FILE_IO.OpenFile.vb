'   設計データの読込み。SaveFileAs (FILE_IO.SaveFileAs.vb) が書いた順に 1 行ずつ、同じ桁位置で読む
Partial Module FILE_IO

    Private rSr As System.IO.StreamReader       ' 読込中のファイル
    Private rLn As String, rPs As Integer       ' 現在の行と次の値の桁位置

    '   n 行進む（見出し行は読み飛ばす）。ファイルが途中で終われば例外
    Private Sub RL(Optional ByVal n As Integer = 1)
        For i As Integer = 1 To n
            rLn = rSr.ReadLine() : rPs = 1
            If rLn Is Nothing Then Throw New System.IO.EndOfStreamException()
        Next
    End Sub

    '   現在の行の次の w 桁の値
    Private Function RV(ByVal w As Integer) As Double
        RV = Val(Mid(rLn, rPs, w)) : rPs += w
    End Function

    '   鋼管式防波堤2007 (*.ws3)
    Public Sub OpenFile(ByVal FileName As String)
        Read_Design(FileName, 0, 0)
    End Sub

    '   鋼管式防波堤2007 の旧版 (*.ws2)：同じ並び。単位の換算は版番号で行う
    Public Sub OpenFile_ws2(ByVal FileName As String)
        Read_Design(FileName, 0, 0)
    End Sub

    '   鋼管式防波堤 (*.eltenia)。sw = 1 は新規作成のひな形 NEWFILE.ELTENIA（換算も画面題名の変更もしない）
    Public Sub OpenFile_eltenia(ByVal FileName As String, ByVal sw As Integer)
        Read_Design(FileName, 1 - sw, sw)
    End Sub

    '   ｶｰﾃﾝｳｫｰﾙ式防波堤 (*.cw2, *.cdt ほか)
    Public Sub OpenFile_cw2(ByVal FileName As String)
        Read_Design(FileName, 1, 0)
    End Sub

    '   old <> 0: 旧製品のデータ（腐食区分を FskDt_Conv で腐食速度表に変換）, tmpl <> 0: ひな形
    '   読めないファイルはメッセージを出して終わる（それまでに読んだ値は Eltenia に残る）
    Private Sub Read_Design(ByVal FileName As String, ByVal old As Integer, ByVal tmpl As Integer)
        Dim i, j, k As Integer
        Dim x As Double

        Try
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                rSr = sr
                With Eltenia
                    RL() : DATA_VER = Val(rLn)
                    RL(2) : .kjk.gmn = rLn
                    RL(2) : .kjk.bsw = RV(8) : .kjk.ssw = RV(8) : .kjk.Kei_sw = RV(8) : .kjk.sw_Cwl = RV(8) : .blg.Cal_sw = RV(8)
                    RL() : .kjk.k_n = RV(8) : .kjk.khat_sw = RV(8) : .kjk.Chinka = RV(8) : .kjk.jrt_chang = RV(8)
                    RL() : .njk.kij = RV(8)
                    RL() : .njk.swa = RV(8)
                    RL() : .njk.swb = RV(8)
                    RL() : .kjk.jkt = RV(8) : .kjk.sw_Hky = RV(8) : .njk.yat = RV(8)
                    RL()                                            ' $形状
                    For i = 0 To 4 : RL() : .kjk.lv(i) = RV(8) : Next
                    RL()                                            ' $潮位
                    For i = 0 To 3 : RL() : .kjk.wtl(i) = RV(8) : Next
                    RL(2) : .kjk.wnm = rLn
                    '   波条件（見出し 2 行の後。swa で行が変わる）
                    RL(3) : For i = 0 To 3 : .kjk.Ksw(i) = RV(8) : Next
                    If .njk.swa = 1 Then
                        RL() : For i = 0 To 3 : .njk.sw4(i) = RV(8) : Next
                    Else
                        RL() : For i = 0 To 3 : .njk.hy(i) = RV(8) : Next
                    End If
                    RL() : For i = 0 To 3 : .njk.hd(i) = RV(8) : Next
                    RL() : For i = 0 To 3 : .njk.sw1(i) = RV(8) : Next
                    RL() : For i = 0 To 3 : .njk.tt(i) = RV(8) : Next
                    RL() : For i = 0 To 3 : .njk.ll(i) = RV(8) : Next
                    If .njk.swa <> 3 Then RL() : For i = 0 To 3 : .njk.bt(i) = RV(8) : Next
                    RL() : For i = 0 To 3 : .njk.sw2(i) = RV(8) : Next
                    RL() : For i = 0 To 3 : .njk.sw3(i) = RV(8) : Next
                    If .njk.swa = 1 Then RL() : For i = 0 To 3 : .njk.hb(i) = RV(8) : Next
                    '   外力
                    RL()
                    For i = 0 To 1
                        RL(2) : .gai(i).sw_v = RV(11) : .gai(i).sw_h = RV(11)
                        For j = 0 To 3
                            For k = 0 To 1
                                RL() : .gai(i).NM(j, k) = rLn
                                RL() : .gai(i).vv(j, k) = RV(11) : .gai(i).xx(j, k) = RV(11) : .gai(i).hh(j, k) = RV(11) : .gai(i).yy(j, k) = RV(11)
                                .gai(i).ny_sw(j) = RV(11) : .gai(i).nt_sw(j) = RV(11)
                            Next
                        Next
                    Next
                    RL(2) : .snd.sw_snd = RV(8) : .snd.ksu(0) = RV(8) : .snd.ksu(1) = RV(8) : .snd.ksu(2) = RV(8) : .snd.khData = RV(8)
                    RL(2) : .kuk.Bane = RV(10) : .kuk.sw_Kv = RV(10)
                    '   腐食速度（旧製品は杭ごとの表の代わりに腐食区分 fsk(0..4) と境界深さ bgh の 1 行。表は FskDt_Conv が作る）
                    RL()
                    If old <> 0 Then RL() : For i = 0 To 4 : .fsk.fsk(i) = RV(10) : Next : .fsk.bgh = RV(10)
                    For i = 0 To If(old <> 0, -1, 1)
                        For j = 0 To .kjk.k_n - 1
                            RL() : .Fsk2(i, j).np = RV(8)
                            For k = 0 To .Fsk2(i, j).np - 1
                                RL() : .Fsk2(i, j).StLv(k) = RV(10) : .Fsk2(i, j).Dval(k) = RV(10) : .Fsk2(i, j).Bsyk(k) = RV(10)
                            Next
                        Next
                    Next
                    RL() : .fsk.dbk = RV(8)
                    RL() : .fsk.dbn = RV(8)
                    RL() : .fsk.nen = RV(8)
                    RL() : .fsk.csw = RV(8)
                    '   上部工（yy は lv(1) からの値に戻す）
                    RL(2) : .jbk.np = RV(8)
                    For i = 0 To .jbk.np - 1
                        RL() : .jbk.xx(i) = RV(8) : .jbk.yy(i) = RV(8) - .kjk.lv(1)
                    Next
                    RL(2) : .jbk.gm(0) = RV(8) : .jbk.gm(1) = RV(8)
                    '   カーテン版
                    With .cwl
                        RL(2) : .tp = RV(8) : .l_cw = RV(8) : .Lhds = RV(8) : .Tr_sw = RV(8) : .ly_cw = RV(8) : .B_Ritsu = RV(8)
                        .Mr_Atsu = RV(8) : .cl_kbr = RV(8) : .sw_kbr = RV(8) : .st_kbr(0) = RV(8) : .st_kbr(1) = RV(8)
                        For i = 0 To 6 : RL() : .sp(i) = RV(8) : Next
                        RL() : .gm(0) = RV(8) : .gm(1) = RV(8)
                        RL() : .pit(0) = RV(8) : .kab(0) = RV(8) : .pit(1) = RV(8) : .kab(1) = RV(8) : .ccl = RV(8)
                        Eltenia.kjk.ork = RV(10) : .kGx = RV(10) : .yPit(0) = RV(10) : .yPit(1) = RV(10)
                        .yKab(0) = RV(10) : .yKab(1) = RV(10) : .Lyds = RV(10)
                        RL() : Eltenia.ckd.kkd(0) = RV(10) : Eltenia.ckd.kkd(1) = RV(10) : .sw_TK_cwl = RV(10) : .TK_cwl(0) = RV(10) : .TK_cwl(1) = RV(10)
                    End With
                    '   鋼管杭・矢板・Ｈ鋼寸法
                    RL(2) : .kus.knk = RV(8)
                    RL() : .cal.ssw = RV(8)
                    RL() : .kus.CutSw = RV(8)
                    RL() : .cal.ZktlSw = RV(8) : .cal.sw_Cskd = RV(8) : .cal.jg_Cskd = RV(8) : .cal.sw_Jbk_G = RV(8)
                    RL() : .cal.cal_ork = RV(8) : .kjk.kyh(0) = RV(8) : .kjk.kyh(1) = RV(8)
                    RL() : .cal.nre_sw = RV(8) : .kjk.kkn_sw = RV(8) : .cal.Xb_nre(0) = RV(8) : .cal.Xb_nre(1) = RV(8)
                    .Hky.sw_C_Kei = RV(8) : .Hky.Std_Kyd = RV(8)
                    For i = 0 To .kjk.k_n - 1
                        With .kus
                            RL() : .Teigen(i) = RV(8) : .ktlog(i) = RV(8)
                            RL() : .tp(i) = RV(8) : .y_sw(i) = RV(8) : .sTeign(i) = RV(8) : .sTegn2(i) = RV(8) : .Kuihon(i) = RV(8)
                            RL() : .sa(i) = RV(8) : .y_kk(i) = RV(8)
                            RL() : .sb(i) = RV(8) : RL() : .sc(i) = RV(8) : RL() : .sg(i) = RV(8)
                            RL() : .sd(i) = RV(8) : RL() : .se(i) = RV(8) : RL() : .sf(i) = RV(8)
                            RL() : .ta(i) = RV(8) : RL() : .tb(i) = RV(8) : RL() : .tl(i) = RV(8)
                            RL() : .sh(i) = RV(16) : RL() : .si(i) = RV(16) : RL() : .tp2(i) = RV(8)
                            RL() : .TKN_hi(i) = RV(16) : RL() : .YK_Tks(i) = RV(8) : RL() : .SDN_As(i) = RV(8)
                            RL() : .Lib_vl(i) = RV(8) : RL() : .Lib_Nm(i) = RV(8) : RL() : .Lib_Pt(i) = RV(8)
                            RL() : .Lib_Hb(i) = RV(8) : RL() : .Lib_At(i) = RV(8)
                            RL() : .H(i) = RV(8) : RL() : .B(i) = RV(8) : RL() : .t1(i) = RV(8) : RL() : .t2(i) = RV(8)
                            RL() : .sHk(i) = RV(8)
                            RL() : .kr(i) = RV(8) : .kr1(i) = RV(8) : .kr2(i) = RV(8)
                            RL() : .Jtn_N(i) = RV(8) : .m_dEjt(i) = RV(10) : .J_Jiju(i) = RV(10) : .sw_Jtn(i) = RV(10)
                            For j = 0 To .Jtn_N(i) - 1
                                RL() : .JtnHyoko(i, j) = RV(11) : .Jtn_Hnti(i, j) = RV(8)
                            Next
                        End With
                        With .Hky
                            RL() : .Hky(i) = RV(8) : .Hyoko(i, 0) = RV(11) : .Hyoko(i, 1) = RV(11)
                            RL() : .m_dEss(i) = RV(11) : RL() : .H_Jiju(i) = RV(11) : RL() : .Atsu_C(i) = RV(11)
                            RL() : .TK_Num(i) = RV(11) : .Kei(i) = RV(11)
                            RL() : .YkKb(i) = RV(11) : RL() : .Std_j(i) = RV(11) : RL() : .Std_h(i) = RV(11)
                            RL() : .W_C(i) = RV(11) : RL() : .Atsu_S(i) = RV(11) : RL() : .Kzi(i) = RV(11)
                            RL() : .Yst_nd(i) = RV(11) : RL() : .YstTgn(i) = RV(11)
                        End With
                    Next
                    For i = 0 To 1
                        With .Hky
                            RL() : .TKDan(i) = RV(11) : RL() : .TKHon(i) = RV(11) : RL() : .Tb_Up(i) = RV(11)
                            RL() : .Tb_Dw(i) = RV(11) : RL() : .Slt_N(i) = RV(11) : RL() : .Slt_L(i) = RV(11)
                            RL() : .Slt_B(i) = RV(11)
                        End With
                    Next
                    '   打設条件（杭支持層の勾配の行は未使用）
                    RL(2) : .kuk.dsw = RV(8)
                    RL() : .kuk.max_masatsu = RV(8)
                    RL() : .cal.nk_sw = RV(8) : .kuk.nk_tp = RV(8)
                    RL(2) : .cal.kuijsw(0) = RV(8) : .cal.kuijsw(1) = RV(8)
                    For i = 0 To .kjk.k_n - 1
                        RL(2) : .kuk.u_n1(i) = RV(8) : .kuk.u_n2(i) = RV(8) : .kuk.u_a1(i) = RV(8)
                        RL(2) : .kuk.nk_kr(i) = RV(8) : .kuk.nk_kn(i) = RV(8) : .kuk.nk_n1(i) = RV(8) : .kuk.nk_n2(i) = RV(8) : .kuk.nk_qu(i) = RV(8)
                        RL(2) : .kuk.ng_it(i) = RV(8) : .kuk.ng_nn(i) = RV(8)
                    Next
                    '   土質常数
                    With .Dos
                        RL(2) : .Dalph(0) = RV(10) : .Dalph(1) = RV(10) : .cs_sw(0) = RV(10) : .cs_sw(1) = RV(10) : .Kcs = RV(10)
                        .N_a = RV(10) : .N_z = RV(10) : .Nas = RV(10) : .Nzs = RV(10) : .sw_Nmm = RV(10)
                    End With
                    For i = 0 To .kjk.k_n - 1
                        With .jib(i)
                            RL() : .ns = RV(8)
                            RL() : .cokjn = RV(8)
                            RL()
                            For j = 0 To .ns - 1
                                RL() : .hh(j) = RV(10) : .c0(j) = RV(10) : .kk(j) = RV(10) : .fsw(j) = RV(4) : .Ksw(j) = RV(4) : .nn(j) = RV(8)
                                x = RV(16)                          ' Ksw = 1 は kh, 5 は ee, それ以外は 0
                                If .Ksw(j) = 1 Then .kh(j) = x
                                If .Ksw(j) = 5 Then .ee(j) = x
                            Next
                        End With
                    Next
                    RL() : .kjk.Fix_Pin_Sw = RV(8)
                    RL() : .kjk.Cw_jiku_Sw = RV(8)
                    '   部分係数・材料係数
                    With .Azk
                        RL() : Eltenia.njk.ram1 = RV(8) : Eltenia.njk.ram2 = RV(8) : .Ga_s = RV(8) : .Gb_s = RV(8) : .Gc_s = RV(8) : Eltenia.njk.ram0 = RV(8)
                        RL() : .Gmc(0) = RV(8) : .Gmc(1) = RV(8) : .Gmc(2) = RV(8)
                        RL() : .Gms(0) = RV(8) : .Gms(1) = RV(8) : .Gms(2) = RV(8)
                        For Each g As Double(,) In { .Gfa, .Gfb, .Gfc, .Gfd, .Gfe, .Gba, .Gbb, .Gia}
                            RL() : g(0, 0) = RV(8) : g(0, 1) = RV(8) : g(1, 0) = RV(8) : g(2, 0) = RV(8)
                        Next
                    End With
                    For i = 0 To 3 : RL() : .cal.Ksw(i) = RV(8) : .cal.Kgb(i) = RV(8) : Next
                    RL() : .kjk.fyk = RV(8) : .kjk.fuk = RV(8)
                    '   疲労・限界状態
                    With .GNm
                        RL() : .Wl = RV(8)
                        RL() : .ram1 = RV(8) : .ram2 = RV(8) : .ram0 = RV(8)
                        RL() : .np = RV(8)
                        For i = 0 To .np - 1
                            RL() : .hd(i) = RV(8) : .hy(i) = RV(8) : .sw4(i) = RV(4) : .sw1(i) = RV(4)
                            .tt(i) = RV(8) : .ll(i) = RV(8) : .bt(i) = RV(8) : .hb(i) = RV(10) : .ni(i) = RV(16)
                        Next
                    End With
                    With .GNs
                        For i = 0 To 3
                            RL() : .hd(i) = RV(8) : .hy(i) = RV(8) : .sw4(i) = RV(4) : .sw1(i) = RV(4)
                            .tt(i) = RV(8) : .ll(i) = RV(8) : .bt(i) = RV(8) : .hb(i) = RV(10)
                        Next
                        RL() : Eltenia.Dos.qu_Bunbo = RV(8)
                        RL(2) : .sw5 = RV(10)
                        RL(2) : .sw_sg(2) = RV(10) : .sw_sg(1) = RV(10) : .sw_sg(0) = RV(10)   ' sw_sg は逆順
                        .sw_eg(0) = RV(10) : .sw_eg(1) = RV(10) : .sw_hg(0) = RV(10) : .sw_hg(1) = RV(10)
                        RL() : .EpF = RV(11) : .Wlim = RV(11) : .TKsg = RV(11) : .mdK2 = RV(11) : .W_C = RV(11)
                        RL() : .Ganmacb = RV(8) : .Betae = RV(8) : .Ganmae = RV(8) : .Cb_C = RV(8) : .Cbr_Ck = RV(8)
                        RL() : .SW_CAL = RV(8) : RL() : .SW_DDCAL = RV(8) : RL() : .SW_Ckval = RV(8) : RL() : .SW_DKCAL = RV(8)
                        RL() : .Ganmacl = RV(10) : .Ganmasp = RV(10)
                        RL() : .Clim = RV(10) : .C0 = RV(10) : .Dk = RV(10) : .D0 = RV(10) : .Kk_a = RV(10)
                    End With
                    '   等変分布荷重：ケースは Cmb_wv の順（読んだ n_wv のまま Cmb_wv を作り直す）
                    RL(2) : n_wv = RV(10)
                    Set_Hko_WPow(0)
                    For i = 0 To n_wv - 1
                        For j = 0 To .kjk.k_n - 1
                            With .gpw(Cmb_wv(i), j).Kju
                                RL() : .ns = RV(10)
                                For k = 0 To .ns - 1
                                    RL() : .ci(k) = RV(10) : .Qi(k) = RV(10) : .cj(k) = RV(10) : .Qj(k) = RV(10)
                                Next
                            End With
                        Next
                    Next
                    '   部分係数（添字 2 のみ）
                    RL()
                    For i = 0 To 2
                        For j = 0 To 1
                            With .BK(i).Gn(j)
                                RL() : .Gko(2) = RV(10) : RL() : .GKh(2) = RV(10) : RL() : .GPk(2) = RV(10)
                                RL() : .Gqk(2) = RV(10) : RL() : .Gak(2) = RV(10) : RL() : .Gc0(2) = RV(10)
                                RL() : .Gn0(2) = RV(10) : RL() : .Gh1(2) = RV(10) : .Gh2(2) = RV(10)
                                RL() : .Ga1(2) = RV(10) : .Ga2(2) = RV(10) : RL() : .Ga3(2) = RV(10) : .Ga4(2) = RV(10)
                            End With
                        Next
                    Next
                    For i = 0 To 2
                        With .KK(i)
                            RL() : .Gko(2) = RV(10) : RL() : .GKh(2) = RV(10) : RL() : .GPk(2) = RV(10)
                            RL() : .Gqk(2) = RV(10) : RL() : .Gak(2) = RV(10)
                        End With
                    Next
                    For i = 0 To 1 : RL() : .MK(i).Gsc(2) = RV(10) : Next
                    '   応答スペクトル＆固有周期
                    With .blg
                        RL(2) : .Cal_Sp = RV(11) : .Cal_Fp = RV(11)
                        RL() : .Gensui = RV(11) : RL() : .Time_I = RV(11) : RL() : .max_Ag = RV(11)
                        If .Cal_Sp <> 0 Then
                            RL() : Eltenia.spc.np = RV(11)
                            For i = 0 To Eltenia.spc.np - 1 : RL() : Eltenia.spc.Tim(i) = RV(11) : Eltenia.spc.Gal(i) = RV(11) : Next
                        End If
                        If .Cal_Fp <> 0 Then
                            RL() : .np = RV(11)
                            For i = 0 To .np - 1
                                RL() : .DrtH(i) = RV(15) : .jsnH(i) = RV(15)
                                RL() : .mdKr(i) = RV(15) : .mdWr(i) = RV(15) : .mdTs(i) = RV(15) : .Njsn(i) = Mid(rLn, rPs)
                            Next
                            RL() : .Cmb_Fpc = RV(11) : RL() : .GalData = RV(11) : RL() : .SndData = RV(11)
                        End If
                    End With
                    '   任意点の断面力
                    RL()
                    For i = 0 To .kjk.k_n - 1
                        RL() : .pD(i).np = RV(8)
                        For j = 0 To .pD(i).np - 1 : RL() : .pD(i).Dp(j) = RV(8) : Next
                    Next
                End With
            End Using
        Catch ex As Exception
            MsgBox(FileName & "ファイルが正常に開けません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        Finally
            rSr = Nothing
        End Try

        '   旧データの換算 (SI_Conv は DATA_VER を 2110 にする)
        If DATA_VER < 2110 Then SI_Conv()
        If old <> 0 Then FskDt_Conv()
        CWs.Copy(Eltenia)
        FState.Dirty = 0
        If tmpl = 0 Then frmMain.Text = "鋼管式防波堤2007 - " & System.IO.Path.GetFileNameWithoutExtension(ELTENIA_FTitle)
    End Sub

End Module
