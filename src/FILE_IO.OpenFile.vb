'   設計データの読込み。SaveFileAs (FILE_IO.SaveFileAs.vb) が書いた順に 1 行ずつ、同じ桁位置で読む
Partial Module FILE_IO

    ''' <summary>
    ''' Holds the reader only while Read_Design is inside its Using block; Read_Line reads from it,
    ''' and the Finally in Read_Design sets it back to Nothing, so Read_Line and Read_Val are only
    ''' meaningful during a Read_Design call.
    ''' </summary>
    Private Rd_Strm As System.IO.StreamReader       ' 読込中のファイル
    ''' <summary>
    ''' Rd_Pos is the 1-based column where the next fixed-width field starts. Read_Line resets it to
    ''' 1 and each Read_Val moves it on by the width it consumed, so the fields of a line must be
    ''' read in the order they were written.
    ''' </summary>
    Private Rd_Line As String, Rd_Pos As Integer       ' 現在の行と次の値の桁位置

    '   n 行進む（見出し行は読み飛ばす）。ファイルが途中で終われば例外
    Private Sub Read_Line(Optional ByVal n As Integer = 1)
        ' With n = 2 the first line read is thrown away and Rd_Line ends up holding the second;
        ' the reader uses this to step over a heading line before a data line.
        For i As Integer = 1 To n
            Rd_Line = Rd_Strm.ReadLine() : Rd_Pos = 1
            ' ReadLine returns Nothing only at the end of the stream. The exception is caught in
            ' Read_Design, so a short input stops the whole load there with the error message
            ' instead of leaving later fields read from nothing.
            If Rd_Line Is Nothing Then Throw New System.IO.EndOfStreamException()
        Next
    End Sub

    '   現在の行の次の w 桁の値
    Private Function Read_Val(ByVal w As Integer) As Double
        ' Mid past the end of the line gives "" and Val("") is 0, so a line shorter than expected
        ' yields 0 for its missing fields rather than an error. Example: for Rd_Line "     1.5
        ' 2.0", Read_Val(8) takes columns 1 to 8, returns 1.5, and leaves Rd_Pos at 9 for the 2.0.
        Read_Val = Val(Mid(Rd_Line, Rd_Pos, w)) : Rd_Pos += w
    End Function

    '   鋼管式防波堤2007 (*.ws3)
    Public Sub OpenFile(ByVal FileName As String)
        ' Same call as OpenFile_ws2. Any difference between the two formats is handled after
        ' loading, by the DATA_VER test that decides whether SI_Conv runs.
        Read_Design(FileName, 0, 0)
    End Sub

    '   鋼管式防波堤2007 の旧版 (*.ws2)：同じ並び。単位の換算は版番号で行う
    Public Sub OpenFile_ws2(ByVal FileName As String)
        Read_Design(FileName, 0, 0)
    End Sub

    '   鋼管式防波堤 (*.eltenia)。sw = 1 は新規作成のひな形 NEWFILE.ELTENIA（換算も画面題名の変更もしない）
    Public Sub OpenFile_eltenia(ByVal FileName As String, ByVal sw As Integer)
        ' Maps sw to the two flags. sw = 0 (as File_Open passes) gives old = 1 and tmpl = 0. sw =
        ' 1 gives old = 0 and tmpl = 1, so no FskDt_Conv runs and the window title is left alone.
        Read_Design(FileName, 1 - sw, sw)
    End Sub

    '   ｶｰﾃﾝｳｫｰﾙ式防波堤 (*.cw2, *.cdt ほか)
    Public Sub OpenFile_cw2(ByVal FileName As String)
        ' old = 1 makes Read_Design expect the single corrosion row in place of the per-pile
        ' tables, and run FskDt_Conv afterwards.
        Read_Design(FileName, 1, 0)
    End Sub

    '   old <> 0: 旧製品のデータ（腐食区分を FskDt_Conv で腐食速度表に変換）, tmpl <> 0: ひな形
    '   読めないファイルはメッセージを出して終わる（それまでに読んだ値は Eltenia に残る）
    Private Sub Read_Design(ByVal FileName As String, ByVal old As Integer, ByVal tmpl As Integer)
        Dim i, j, k As Integer
        ' Scratch value for the 16-column soil field, whose destination depends on Ksw.
        Dim x As Double

        Try
            ' The Using block disposes the reader on every exit, including the jump to Catch when
            ' a read throws.
            Using sr As New System.IO.StreamReader(FileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Rd_Strm = sr
                With Eltenia
                    ' The first line is the data version, read as a whole line; it decides later
                    ' whether SI_Conv runs.
                    Read_Line() : DATA_VER = Val(Rd_Line)
                    ' The name is taken as the whole raw line, spaces included, not as a
                    ' fixed-width field.
                    Read_Line(2) : .kjk.gmn = Rd_Line
                    ' Five 8-column fields on one line occupy columns 1 to 40; Cal_sw lands in blg
                    ' even though the other four go to kjk.
                    Read_Line(2) : .kjk.bsw = Read_Val(8) : .kjk.ssw = Read_Val(8) : .kjk.Kei_sw = Read_Val(8) : .kjk.sw_Cwl = Read_Val(8) : .blg.Cal_sw = Read_Val(8)
                    ' k_n is the pile count. It sets how many times the per-pile loops further
                    ' down run, so every pile block read later depends on this value.
                    Read_Line() : .kjk.k_n = Read_Val(8) : .kjk.khat_sw = Read_Val(8) : .kjk.Chinka = Read_Val(8) : .kjk.jrt_chang = Read_Val(8)
                    Read_Line() : .njk.kij = Read_Val(8)
                    Read_Line() : .njk.swa = Read_Val(8)
                    Read_Line() : .njk.swb = Read_Val(8)
                    Read_Line() : .kjk.jkt = Read_Val(8) : .kjk.sw_Hky = Read_Val(8) : .njk.yat = Read_Val(8)
                    Read_Line()                                            ' $形状
                    ' lv(0) to lv(4) are on five separate lines. lv(1) is needed later to shift
                    ' the upper-structure heights.
                    For i = 0 To 4 : Read_Line() : .kjk.lv(i) = Read_Val(8) : Next
                    Read_Line()                                            ' $潮位
                    For i = 0 To 3 : Read_Line() : .kjk.wtl(i) = Read_Val(8) : Next
                    Read_Line(2) : .kjk.wnm = Rd_Line
                    '   波条件（見出し 2 行の後。swa で行が変わる）
                    Read_Line(3) : For i = 0 To 3 : .kjk.Ksw(i) = Read_Val(8) : Next
                    ' swa, read on an earlier line, chooses which row comes next: swa = 1 gives
                    ' the sw4 row, any other value the hy row. The number of lines in this section
                    ' depends on swa.
                    If .njk.swa = 1 Then
                        Read_Line() : For i = 0 To 3 : .njk.sw4(i) = Read_Val(8) : Next
                    Else
                        Read_Line() : For i = 0 To 3 : .njk.hy(i) = Read_Val(8) : Next
                    End If
                    Read_Line() : For i = 0 To 3 : .njk.hd(i) = Read_Val(8) : Next
                    Read_Line() : For i = 0 To 3 : .njk.sw1(i) = Read_Val(8) : Next
                    Read_Line() : For i = 0 To 3 : .njk.tt(i) = Read_Val(8) : Next
                    Read_Line() : For i = 0 To 3 : .njk.ll(i) = Read_Val(8) : Next
                    ' In a single-line If, every statement after Then is conditional, so the
                    ' Read_Line and the whole loop are skipped when swa = 3. The bt row then is
                    ' not consumed and is left unset.
                    If .njk.swa <> 3 Then Read_Line() : For i = 0 To 3 : .njk.bt(i) = Read_Val(8) : Next
                    Read_Line() : For i = 0 To 3 : .njk.sw2(i) = Read_Val(8) : Next
                    Read_Line() : For i = 0 To 3 : .njk.sw3(i) = Read_Val(8) : Next
                    ' Like the bt row, the hb line exists only for swa = 1, and both the Read_Line
                    ' and the loop are skipped otherwise.
                    If .njk.swa = 1 Then Read_Line() : For i = 0 To 3 : .njk.hb(i) = Read_Val(8) : Next
                    '   外力
                    Read_Line()
                    ' Two load blocks, each with a heading pair, then 4 × 2 pairs of lines: a name
                    ' line read raw, followed by an 11-column value line.
                    For i = 0 To 1
                        Read_Line(2) : .gai(i).sw_v = Read_Val(11) : .gai(i).sw_h = Read_Val(11)
                        For j = 0 To 3
                            For k = 0 To 1
                                Read_Line() : .gai(i).NM(j, k) = Rd_Line
                                Read_Line() : .gai(i).vv(j, k) = Read_Val(11) : .gai(i).xx(j, k) = Read_Val(11) : .gai(i).hh(j, k) = Read_Val(11) : .gai(i).yy(j, k) = Read_Val(11)
                                ' These two fields sit on the same line as the four values above.
                                ' They are indexed only by j, so for each j the values from the k
                                ' = 1 line are the ones kept.
                                .gai(i).ny_sw(j) = Read_Val(11) : .gai(i).nt_sw(j) = Read_Val(11)
                            Next
                        Next
                    Next
                    Read_Line(2) : .snd.sw_snd = Read_Val(8) : .snd.ksu(0) = Read_Val(8) : .snd.ksu(1) = Read_Val(8) : .snd.ksu(2) = Read_Val(8) : .snd.khData = Read_Val(8)
                    Read_Line(2) : .kuk.Bane = Read_Val(10) : .kuk.sw_Kv = Read_Val(10)
                    '   腐食速度（旧製品は杭ごとの表の代わりに腐食区分 fsk(0..4) と境界深さ bgh の 1 行。表は FskDt_Conv が作る）
                    Read_Line()
                    If old <> 0 Then Read_Line() : For i = 0 To 4 : .fsk.fsk(i) = Read_Val(10) : Next : .fsk.bgh = Read_Val(10)
                    ' An old-product input has no per-pile tables: the upper bound becomes -1, so
                    ' the loop runs zero times. Otherwise two tables (i = 0 and 1) are read, each
                    ' with k_n piles.
                    For i = 0 To If(old <> 0, -1, 1)
                        For j = 0 To .kjk.k_n - 1
                            Read_Line() : .Fsk2(i, j).np = Read_Val(8)
                            ' A count of 0 reads no point lines; np must not exceed the size of
                            ' the StLv, Dval and Bsyk arrays, or the indexing throws and the load
                            ' stops in Catch.
                            For k = 0 To .Fsk2(i, j).np - 1
                                Read_Line() : .Fsk2(i, j).StLv(k) = Read_Val(10) : .Fsk2(i, j).Dval(k) = Read_Val(10) : .Fsk2(i, j).Bsyk(k) = Read_Val(10)
                            Next
                        Next
                    Next
                    Read_Line() : .fsk.dbk = Read_Val(8)
                    Read_Line() : .fsk.dbn = Read_Val(8)
                    Read_Line() : .fsk.nen = Read_Val(8)
                    Read_Line() : .fsk.csw = Read_Val(8)
                    '   上部工（yy は lv(1) からの値に戻す）
                    Read_Line(2) : .jbk.np = Read_Val(8)
                    For i = 0 To .jbk.np - 1
                        ' The stored height is made relative to lv(1). For example, with lv(1) =
                        ' 5.0, a file value of 7.5 becomes 2.5. This relies on lv having been read
                        ' earlier in the same pass.
                        Read_Line() : .jbk.xx(i) = Read_Val(8) : .jbk.yy(i) = Read_Val(8) - .kjk.lv(1)
                    Next
                    Read_Line(2) : .jbk.gm(0) = Read_Val(8) : .jbk.gm(1) = Read_Val(8)
                    '   カーテン版
                    With .cwl
                        ' Inside With .cwl the leading dot means Eltenia.cwl, so fields of other
                        ' parts are written out in full as Eltenia.kjk and Eltenia.ckd.
                        Read_Line(2) : .tp = Read_Val(8) : .l_cw = Read_Val(8) : .Lhds = Read_Val(8) : .Tr_sw = Read_Val(8) : .ly_cw = Read_Val(8) : .B_Ritsu = Read_Val(8)
                        .Mr_Atsu = Read_Val(8) : .cl_kbr = Read_Val(8) : .sw_kbr = Read_Val(8) : .st_kbr(0) = Read_Val(8) : .st_kbr(1) = Read_Val(8)
                        For i = 0 To 6 : Read_Line() : .sp(i) = Read_Val(8) : Next
                        Read_Line() : .gm(0) = Read_Val(8) : .gm(1) = Read_Val(8)
                        Read_Line() : .pit(0) = Read_Val(8) : .kab(0) = Read_Val(8) : .pit(1) = Read_Val(8) : .kab(1) = Read_Val(8) : .ccl = Read_Val(8)
                        ' Continues the line read at 406: after five 8-column fields (columns 1 to
                        ' 40), seven 10-column fields follow, so ork starts at column 41 and Lyds
                        ' ends at column 110.
                        Eltenia.kjk.ork = Read_Val(10) : .kGx = Read_Val(10) : .yPit(0) = Read_Val(10) : .yPit(1) = Read_Val(10)
                        .yKab(0) = Read_Val(10) : .yKab(1) = Read_Val(10) : .Lyds = Read_Val(10)
                        Read_Line() : Eltenia.ckd.kkd(0) = Read_Val(10) : Eltenia.ckd.kkd(1) = Read_Val(10) : .sw_TK_cwl = Read_Val(10) : .TK_cwl(0) = Read_Val(10) : .TK_cwl(1) = Read_Val(10)
                    End With
                    '   鋼管杭・矢板・Ｈ鋼寸法
                    Read_Line(2) : .kus.knk = Read_Val(8)
                    Read_Line() : .cal.ssw = Read_Val(8)
                    Read_Line() : .kus.CutSw = Read_Val(8)
                    Read_Line() : .cal.ZktlSw = Read_Val(8) : .cal.sw_Cskd = Read_Val(8) : .cal.jg_Cskd = Read_Val(8) : .cal.sw_Jbk_G = Read_Val(8)
                    Read_Line() : .cal.cal_ork = Read_Val(8) : .kjk.kyh(0) = Read_Val(8) : .kjk.kyh(1) = Read_Val(8)
                    Read_Line() : .cal.nre_sw = Read_Val(8) : .kjk.kkn_sw = Read_Val(8) : .cal.Xb_nre(0) = Read_Val(8) : .cal.Xb_nre(1) = Read_Val(8)
                    ' Still on the line read at 417, so these two fields take columns 33 to 48.
                    .Hky.sw_C_Kei = Read_Val(8) : .Hky.Std_Kyd = Read_Val(8)
                    ' One block per pile, in pile order; each block has a fixed number of lines
                    ' plus Jtn_N(i) joint lines.
                    For i = 0 To .kjk.k_n - 1
                        With .kus
                            Read_Line() : .Teigen(i) = Read_Val(8) : .ktlog(i) = Read_Val(8)
                            Read_Line() : .tp(i) = Read_Val(8) : .y_sw(i) = Read_Val(8) : .sTeign(i) = Read_Val(8) : .sTegn2(i) = Read_Val(8) : .Kuihon(i) = Read_Val(8)
                            Read_Line() : .sa(i) = Read_Val(8) : .y_kk(i) = Read_Val(8)
                            Read_Line() : .sb(i) = Read_Val(8) : Read_Line() : .sc(i) = Read_Val(8) : Read_Line() : .sg(i) = Read_Val(8)
                            Read_Line() : .sd(i) = Read_Val(8) : Read_Line() : .se(i) = Read_Val(8) : Read_Line() : .sf(i) = Read_Val(8)
                            Read_Line() : .ta(i) = Read_Val(8) : Read_Line() : .tb(i) = Read_Val(8) : Read_Line() : .tl(i) = Read_Val(8)
                            ' sh and si use 16-column fields, unlike the 8-column fields around
                            ' them.
                            Read_Line() : .sh(i) = Read_Val(16) : Read_Line() : .si(i) = Read_Val(16) : Read_Line() : .tp2(i) = Read_Val(8)
                            Read_Line() : .TKN_hi(i) = Read_Val(16) : Read_Line() : .YK_Tks(i) = Read_Val(8) : Read_Line() : .SDN_As(i) = Read_Val(8)
                            Read_Line() : .Lib_vl(i) = Read_Val(8) : Read_Line() : .Lib_Nm(i) = Read_Val(8) : Read_Line() : .Lib_Pt(i) = Read_Val(8)
                            Read_Line() : .Lib_Hb(i) = Read_Val(8) : Read_Line() : .Lib_At(i) = Read_Val(8)
                            Read_Line() : .H(i) = Read_Val(8) : Read_Line() : .B(i) = Read_Val(8) : Read_Line() : .t1(i) = Read_Val(8) : Read_Line() : .t2(i) = Read_Val(8)
                            Read_Line() : .sHk(i) = Read_Val(8)
                            Read_Line() : .kr(i) = Read_Val(8) : .kr1(i) = Read_Val(8) : .kr2(i) = Read_Val(8)
                            Read_Line() : .Jtn_N(i) = Read_Val(8) : .m_dEjt(i) = Read_Val(10) : .J_Jiju(i) = Read_Val(10) : .sw_Jtn(i) = Read_Val(10)
                            ' Jtn_N(i) comes from the first field of the line just above, so each
                            ' pile can have a different number of joint lines.
                            For j = 0 To .Jtn_N(i) - 1
                                Read_Line() : .JtnHyoko(i, j) = Read_Val(11) : .Jtn_Hnti(i, j) = Read_Val(8)
                            Next
                        End With
                        With .Hky
                            Read_Line() : .Hky(i) = Read_Val(8) : .Hyoko(i, 0) = Read_Val(11) : .Hyoko(i, 1) = Read_Val(11)
                            Read_Line() : .m_dEss(i) = Read_Val(11) : Read_Line() : .H_Jiju(i) = Read_Val(11) : Read_Line() : .Atsu_C(i) = Read_Val(11)
                            Read_Line() : .TK_Num(i) = Read_Val(11) : .Kei(i) = Read_Val(11)
                            Read_Line() : .YkKb(i) = Read_Val(11) : Read_Line() : .Std_j(i) = Read_Val(11) : Read_Line() : .Std_h(i) = Read_Val(11)
                            Read_Line() : .W_C(i) = Read_Val(11) : Read_Line() : .Atsu_S(i) = Read_Val(11) : Read_Line() : .Kzi(i) = Read_Val(11)
                            Read_Line() : .Yst_nd(i) = Read_Val(11) : Read_Line() : .YstTgn(i) = Read_Val(11)
                        End With
                    Next
                    ' The two sets are fixed in number and do not depend on k_n.
                    For i = 0 To 1
                        With .Hky
                            Read_Line() : .TKDan(i) = Read_Val(11) : Read_Line() : .TKHon(i) = Read_Val(11) : Read_Line() : .Tb_Up(i) = Read_Val(11)
                            Read_Line() : .Tb_Dw(i) = Read_Val(11) : Read_Line() : .Slt_N(i) = Read_Val(11) : Read_Line() : .Slt_L(i) = Read_Val(11)
                            Read_Line() : .Slt_B(i) = Read_Val(11)
                        End With
                    Next
                    '   打設条件（杭支持層の勾配の行は未使用）
                    Read_Line(2) : .kuk.dsw = Read_Val(8)
                    Read_Line() : .kuk.max_masatsu = Read_Val(8)
                    Read_Line() : .cal.nk_sw = Read_Val(8) : .kuk.nk_tp = Read_Val(8)
                    Read_Line(2) : .cal.kuijsw(0) = Read_Val(8) : .cal.kuijsw(1) = Read_Val(8)
                    For i = 0 To .kjk.k_n - 1
                        ' Every per-pile line here is preceded by its own heading line, hence
                        ' Read_Line(2) each time.
                        Read_Line(2) : .kuk.u_n1(i) = Read_Val(8) : .kuk.u_n2(i) = Read_Val(8) : .kuk.u_a1(i) = Read_Val(8)
                        Read_Line(2) : .kuk.nk_kr(i) = Read_Val(8) : .kuk.nk_kn(i) = Read_Val(8) : .kuk.nk_n1(i) = Read_Val(8) : .kuk.nk_n2(i) = Read_Val(8) : .kuk.nk_qu(i) = Read_Val(8)
                        Read_Line(2) : .kuk.ng_it(i) = Read_Val(8) : .kuk.ng_nn(i) = Read_Val(8)
                    Next
                    '   土質常数
                    With .Dos
                        Read_Line(2) : .Dalph(0) = Read_Val(10) : .Dalph(1) = Read_Val(10) : .cs_sw(0) = Read_Val(10) : .cs_sw(1) = Read_Val(10) : .Kcs = Read_Val(10)
                        ' Still on the line read at 467, ten 10-column fields in total.
                        .N_a = Read_Val(10) : .N_z = Read_Val(10) : .Nas = Read_Val(10) : .Nzs = Read_Val(10) : .sw_Nmm = Read_Val(10)
                    End With
                    For i = 0 To .kjk.k_n - 1
                        With .jib(i)
                            Read_Line() : .ns = Read_Val(8)
                            Read_Line() : .cokjn = Read_Val(8)
                            ' Discards the heading line that sits before the soil layers.
                            Read_Line()
                            For j = 0 To .ns - 1
                                ' Widths are mixed here (10, 10, 10, 4, 4, 8), which puts the last
                                ' field at columns 47 to 62 for x.
                                Read_Line() : .hh(j) = Read_Val(10) : .c0(j) = Read_Val(10) : .kk(j) = Read_Val(10) : .fsw(j) = Read_Val(4) : .Ksw(j) = Read_Val(4) : .nn(j) = Read_Val(8)
                                x = Read_Val(16)                          ' Ksw = 1 は kh, 5 は ee, それ以外は 0
                                ' x reaches kh only when Ksw = 1 and ee only when Ksw = 5; for
                                ' other values this read sets neither.
                                If .Ksw(j) = 1 Then .kh(j) = x
                                If .Ksw(j) = 5 Then .ee(j) = x
                            Next
                        End With
                    Next
                    Read_Line() : .kjk.Fix_Pin_Sw = Read_Val(8)
                    Read_Line() : .kjk.Cw_jiku_Sw = Read_Val(8)
                    '   部分係数・材料係数
                    With .Azk
                        Read_Line() : Eltenia.njk.ram1 = Read_Val(8) : Eltenia.njk.ram2 = Read_Val(8) : .Ga_s = Read_Val(8) : .Gb_s = Read_Val(8) : .Gc_s = Read_Val(8) : Eltenia.njk.ram0 = Read_Val(8)
                        Read_Line() : .Gmc(0) = Read_Val(8) : .Gmc(1) = Read_Val(8) : .Gmc(2) = Read_Val(8)
                        Read_Line() : .Gms(0) = Read_Val(8) : .Gms(1) = Read_Val(8) : .Gms(2) = Read_Val(8)
                        ' Arrays are reference types, so writing through g fills the Azk arrays
                        ' themselves. Only the four cells (0,0), (0,1), (1,0) and (2,0) of each
                        ' are read.
                        For Each g As Double(,) In { .Gfa, .Gfb, .Gfc, .Gfd, .Gfe, .Gba, .Gbb, .Gia}
                            Read_Line() : g(0, 0) = Read_Val(8) : g(0, 1) = Read_Val(8) : g(1, 0) = Read_Val(8) : g(2, 0) = Read_Val(8)
                        Next
                    End With
                    For i = 0 To 3 : Read_Line() : .cal.Ksw(i) = Read_Val(8) : .cal.Kgb(i) = Read_Val(8) : Next
                    Read_Line() : .kjk.fyk = Read_Val(8) : .kjk.fuk = Read_Val(8)
                    '   疲労・限界状態
                    With .GNm
                        Read_Line() : .Wl = Read_Val(8)
                        Read_Line() : .ram1 = Read_Val(8) : .ram2 = Read_Val(8) : .ram0 = Read_Val(8)
                        Read_Line() : .np = Read_Val(8)
                        ' np comes from the line just read, and each entry uses two 4-column
                        ' switch fields in the middle of the line.
                        For i = 0 To .np - 1
                            Read_Line() : .hd(i) = Read_Val(8) : .hy(i) = Read_Val(8) : .sw4(i) = Read_Val(4) : .sw1(i) = Read_Val(4)
                            .tt(i) = Read_Val(8) : .ll(i) = Read_Val(8) : .bt(i) = Read_Val(8) : .hb(i) = Read_Val(10) : .ni(i) = Read_Val(16)
                        Next
                    End With
                    With .GNs
                        For i = 0 To 3
                            Read_Line() : .hd(i) = Read_Val(8) : .hy(i) = Read_Val(8) : .sw4(i) = Read_Val(4) : .sw1(i) = Read_Val(4)
                            .tt(i) = Read_Val(8) : .ll(i) = Read_Val(8) : .bt(i) = Read_Val(8) : .hb(i) = Read_Val(10)
                        Next
                        Read_Line() : Eltenia.Dos.qu_Bunbo = Read_Val(8)
                        Read_Line(2) : .sw5 = Read_Val(10)
                        ' The first field on the line goes to sw_sg(2) and the third to sw_sg(0).
                        Read_Line(2) : .sw_sg(2) = Read_Val(10) : .sw_sg(1) = Read_Val(10) : .sw_sg(0) = Read_Val(10)   ' sw_sg は逆順
                        .sw_eg(0) = Read_Val(10) : .sw_eg(1) = Read_Val(10) : .sw_hg(0) = Read_Val(10) : .sw_hg(1) = Read_Val(10)
                        Read_Line() : .EpF = Read_Val(11) : .Wlim = Read_Val(11) : .TKsg = Read_Val(11) : .mdK2 = Read_Val(11) : .W_C = Read_Val(11)
                        Read_Line() : .Ganmacb = Read_Val(8) : .Betae = Read_Val(8) : .Ganmae = Read_Val(8) : .Cb_C = Read_Val(8) : .Cbr_Ck = Read_Val(8)
                        Read_Line() : .SW_CAL = Read_Val(8) : Read_Line() : .SW_DDCAL = Read_Val(8) : Read_Line() : .SW_Ckval = Read_Val(8) : Read_Line() : .SW_DKCAL = Read_Val(8)
                        Read_Line() : .Ganmacl = Read_Val(10) : .Ganmasp = Read_Val(10)
                        Read_Line() : .Clim = Read_Val(10) : .C0 = Read_Val(10) : .Dk = Read_Val(10) : .D0 = Read_Val(10) : .Kk_a = Read_Val(10)
                    End With
                    '   等変分布荷重：ケースは Cmb_wv の順（読んだ n_wv のまま Cmb_wv を作り直す）
                    Read_Line(2) : n_wv = Read_Val(10)
                    ' This has to sit between reading n_wv and using Cmb_wv below, because each
                    ' case i is stored at gpw row Cmb_wv(i).
                    Set_Hko_WPow(0)
                    For i = 0 To n_wv - 1
                        For j = 0 To .kjk.k_n - 1
                            With .gpw(Cmb_wv(i), j).Kju
                                Read_Line() : .ns = Read_Val(10)
                                For k = 0 To .ns - 1
                                    Read_Line() : .ci(k) = Read_Val(10) : .Qi(k) = Read_Val(10) : .cj(k) = Read_Val(10) : .Qj(k) = Read_Val(10)
                                Next
                            End With
                        Next
                    Next
                    '   部分係数（添字 2 のみ）
                    Read_Line()
                    For i = 0 To 2
                        For j = 0 To 1
                            With .BK(i).Gn(j)
                                ' Only element 2 of each factor is filled; the other elements are
                                ' left as they were before the load.
                                Read_Line() : .Gko(2) = Read_Val(10) : Read_Line() : .GKh(2) = Read_Val(10) : Read_Line() : .GPk(2) = Read_Val(10)
                                Read_Line() : .Gqk(2) = Read_Val(10) : Read_Line() : .Gak(2) = Read_Val(10) : Read_Line() : .Gc0(2) = Read_Val(10)
                                Read_Line() : .Gn0(2) = Read_Val(10) : Read_Line() : .Gh1(2) = Read_Val(10) : .Gh2(2) = Read_Val(10)
                                Read_Line() : .Ga1(2) = Read_Val(10) : .Ga2(2) = Read_Val(10) : Read_Line() : .Ga3(2) = Read_Val(10) : .Ga4(2) = Read_Val(10)
                            End With
                        Next
                    Next
                    For i = 0 To 2
                        With .KK(i)
                            Read_Line() : .Gko(2) = Read_Val(10) : Read_Line() : .GKh(2) = Read_Val(10) : Read_Line() : .GPk(2) = Read_Val(10)
                            Read_Line() : .Gqk(2) = Read_Val(10) : Read_Line() : .Gak(2) = Read_Val(10)
                        End With
                    Next
                    For i = 0 To 1 : Read_Line() : .MK(i).Gsc(2) = Read_Val(10) : Next
                    '   応答スペクトル＆固有周期
                    With .blg
                        Read_Line(2) : .Cal_Sp = Read_Val(11) : .Cal_Fp = Read_Val(11)
                        Read_Line() : .Gensui = Read_Val(11) : Read_Line() : .Time_I = Read_Val(11) : Read_Line() : .max_Ag = Read_Val(11)
                        ' The spectrum block is present only when Cal_Sp is nonzero; it is read
                        ' into Eltenia.spc, outside the blg With.
                        If .Cal_Sp <> 0 Then
                            Read_Line() : Eltenia.spc.np = Read_Val(11)
                            For i = 0 To Eltenia.spc.np - 1 : Read_Line() : Eltenia.spc.Tim(i) = Read_Val(11) : Eltenia.spc.Gal(i) = Read_Val(11) : Next
                        End If
                        ' The natural-period block is present only when Cal_Fp is nonzero, and it
                        ' ends with three single-value lines.
                        If .Cal_Fp <> 0 Then
                            Read_Line() : .np = Read_Val(11)
                            For i = 0 To .np - 1
                                Read_Line() : .DrtH(i) = Read_Val(15) : .jsnH(i) = Read_Val(15)
                                ' After three 15-column fields, Njsn takes the rest of the line
                                ' from column 46 as text.
                                Read_Line() : .mdKr(i) = Read_Val(15) : .mdWr(i) = Read_Val(15) : .mdTs(i) = Read_Val(15) : .Njsn(i) = Mid(Rd_Line, Rd_Pos)
                            Next
                            Read_Line() : .Cmb_Fpc = Read_Val(11) : Read_Line() : .GalData = Read_Val(11) : Read_Line() : .SndData = Read_Val(11)
                        End If
                    End With
                    '   任意点の断面力
                    Read_Line()
                    For i = 0 To .kjk.k_n - 1
                        Read_Line() : .pD(i).np = Read_Val(8)
                        For j = 0 To .pD(i).np - 1 : Read_Line() : .pD(i).Dp(j) = Read_Val(8) : Next
                    Next
                End With
            End Using
        Catch ex As Exception
            ' Any exception lands here: a file that cannot be opened, a short input, or a count
            ' larger than its array. Exit Sub still runs Finally, but it skips the conversions,
            ' CWs.Copy, the Dirty reset and the title change, so Eltenia keeps whatever was read
            ' before the failure.
            MsgBox(FileName & "ファイルが正常に開けません", MsgBoxStyle.Critical, "エラー")
            Exit Sub
        Finally
            ' Runs on both the normal and the failing path, so Rd_Strm never keeps the disposed
            ' reader.
            Rd_Strm = Nothing
        End Try

        '   旧データの換算 (SI_Conv は DATA_VER を 2110 にする)
        If DATA_VER < 2110 Then SI_Conv()
        ' Builds the per-pile corrosion tables from the fsk row read for old-product data, since
        ' that path read no tables.
        If old <> 0 Then FskDt_Conv()
        ' Called only after both conversions, so CWs.Copy is given the converted data.
        CWs.Copy(Eltenia)
        ' Resetting Dirty means SaveCheck in the file menu treats the newly loaded data as having
        ' no unsaved changes.
        FState.Dirty = 0
        ' ELTENIA_FTitle was set by GetFilePath in File_Open before this call. For "C:\d\abc.cw2"
        ' the title becomes "鋼管式防波堤2007 - abc", which File_Save later strips back to "abc" and
        ' saves with .ws3 added.
        If tmpl = 0 Then frmMain.Text = "鋼管式防波堤2007 - " & System.IO.Path.GetFileNameWithoutExtension(ELTENIA_FTitle)
    End Sub

End Module
