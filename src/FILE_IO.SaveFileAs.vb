' Serializes the whole design held in Include.Eltenia into a Shift-JIS text file made of header
' lines that start with $ and lines of formatted values, then swaps the finished work file in for
' the target. SaveFileAs builds each line in wkstr, mostly through ValToStr with a format and a
' width, and hands it to F_WriteLine. Each count or switch that decides how many lines follow, or
' whether an optional block appears, is written before the block it governs, so a reader can work
' out the layout as it goes. After the file is in place, the design is passed to CWs.Copy. Only
' when SW is 0 are the current-file path, window title and Dirty flag updated.
Option Strict Off
Option Explicit On
Imports System.IO
Partial Module FILE_IO

#Region "ファイル選択処理"
    ''' <summary>
    ''' Writes the design in Include.Eltenia to SaveFileName as a text file read line by line. Most
    ''' numeric lines carry no key, so each line's position carries its meaning. Adding, removing or
    ''' reordering a write shifts every later line.
    ''' </summary>
    Public Sub SaveFileAs(ByVal SaveFileName As String, ByVal SW As Integer)
        ' SID starts at the Integer default of zero and is not assigned anywhere in this method;
        ' its only uses are as the third argument of the F_WriteLine calls.
        Dim SID As Integer
        ' i, j and k are shared loop counters for all sections; each For loop sets its counter
        ' afresh, so no value carries from one section into the next.
        Dim i, j, k As Integer
        ' wkstr holds one output line at a time; it is reassigned, or cleared to an empty string,
        ' before each line is built and passed to F_WriteLine.
        Dim wkstr As String

        Try
            ' The second argument False opens the file for overwrite. The data goes to a work
            ' file beside the target, which takes the target's place only after every line is
            ' written. Shift-JIS is needed because the labels hold Japanese text, including half-width katakana.
            Using strm As New StreamWriter(SaveFileName & ".tmp", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' The version string is written first, ahead of any $ header, so it occupies the
                ' very first line of the file.
                wkstr = SYS_VER_NUM
                F_WriteLine(strm, wkstr, SID)
                ' Lines starting with $ act as headers and the values they introduce follow on the
                ' next lines. The project name below is written as the raw string, with no
                ' ValToStr formatting.
                wkstr = "$業務名称"
                F_WriteLine(strm, wkstr, SID)
                wkstr = Include.Eltenia.kjk.gmn
                F_WriteLine(strm, wkstr, SID)
                wkstr = "$設計条件"
                F_WriteLine(strm, wkstr, SID)
                ' Five switches share one line, each formatted with "0" in a width of 8, followed
                ' by a $ label. The order is bsw, ssw, Kei_sw, sw_Cwl, then blg.Cal_sw, which is
                ' taken from a different group than the four kjk values before it.
                wkstr = ValToStr(Include.Eltenia.kjk.bsw, "0", 8) & ValToStr(Include.Eltenia.kjk.ssw, "0", 8) & ValToStr(Include.Eltenia.kjk.Kei_sw, "0", 8) & ValToStr(Include.Eltenia.kjk.sw_Cwl, "0", 8) & ValToStr(Include.Eltenia.blg.Cal_sw, "0", 8) & "     $構造形式・設計法・杭種類"
                F_WriteLine(strm, wkstr, SID)

                ' k_n is written early because the corrosion, pile, driving, soil,
                ' distributed-load and arbitrary-point sections further down all loop from 0 to
                ' k_n - 1, so a reader needs it before reaching them. With k_n = 0 those loops
                ' write no lines.
                wkstr = ValToStr(Include.Eltenia.kjk.k_n, "0", 8) & ValToStr(Include.Eltenia.kjk.khat_sw, "0", 8) & ValToStr(Include.Eltenia.kjk.Chinka, "#0.000", 8) & ValToStr(Include.Eltenia.kjk.jrt_chang, "0", 8) & "     $杭本数・杭－波圧の作用・沈下量・チャンの方法による変位計算（自立鋼管）"
                F_WriteLine(strm, wkstr, SID)

                ' kij, swa and swb each get a line of their own. swa is tested again further down
                ' to pick the wave header and which wave lines appear, so it has to come before
                ' them.
                wkstr = ValToStr(Include.Eltenia.njk.kij, "0", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.njk.swa, "0", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.njk.swb, "0", 8)
                F_WriteLine(strm, wkstr, SID)
                ' Three switches on one line, two from kjk and yat from njk, all with format "0"
                ' and width 8.
                wkstr = ValToStr(Include.Eltenia.kjk.jkt, "0", 8) & ValToStr(Include.Eltenia.kjk.sw_Hky, "0", 8) & ValToStr(Include.Eltenia.njk.yat, "0", 8)
                F_WriteLine(strm, wkstr, SID)

                wkstr = "$形状"
                F_WriteLine(strm, wkstr, SID)
                ' lv(0) to lv(4) go one per line, each with its label. lv(1) is used again in the
                ' superstructure outline, where it is added to every y value before writing.
                wkstr = ValToStr(Include.Eltenia.kjk.lv(0), "##0.000", 8) & "     $上部工天端" : F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.kjk.lv(1), "##0.000", 8) & "     $上部工下端" : F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.kjk.lv(2), "##0.000", 8) & "     $ｶｰﾃﾝ版下端" : F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.kjk.lv(3), "##0.000", 8) & "     $マウンド天端" : F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.kjk.lv(4), "##0.000", 8) & "     $地盤高" : F_WriteLine(strm, wkstr, SID)

                wkstr = "$潮位" : F_WriteLine(strm, wkstr, SID)
                ' wtl(0) to wtl(3) are in the same order as the four columns of the wave-condition
                ' lines below, which loop i from 0 to 3 over these same tide levels.
                wkstr = ValToStr(Include.Eltenia.kjk.wtl(0), "##0.000", 8) & "     $H.H.W.L" : F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.kjk.wtl(1), "##0.000", 8) & "     $H.W.L" : F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.kjk.wtl(2), "##0.000", 8) & "     $L.W.L" : F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.kjk.wtl(3), "##0.000", 8) & "     $任意潮位" : F_WriteLine(strm, wkstr, SID)
                wkstr = "$任意潮位名称" : F_WriteLine(strm, wkstr, SID)
                ' The arbitrary tide name is written raw, like the project name, so its text is
                ' not padded or formatted.
                wkstr = Include.Eltenia.kjk.wnm : F_WriteLine(strm, wkstr, SID)

                ' The header wording depends on swa: 1 and 2 each get their own header, and any
                ' other value, 0 included, gets the along-wave header. All three branches write
                ' exactly one line, so only the text differs.
                If Include.Eltenia.njk.swa = 1 Then
                    wkstr = "$波条件（合田式）"
                ElseIf Include.Eltenia.njk.swa = 2 Then
                    wkstr = "$波条件（黒田／広井式）"
                Else
                    wkstr = "$波条件（沿い波）"
                End If
                F_WriteLine(strm, wkstr, SID)
                wkstr = "$H.H.W.L , H.W.L , L.W.L , 任意潮位"
                F_WriteLine(strm, wkstr, SID)

                ' Each four-column line starts empty and appends one field per tide level for i =
                ' 0 to 3, then adds its label. For example, Ksw = 1, 2, 1, 3 gives four 8-wide
                ' fields, followed by the meaning of 1, 2 and 3.
                wkstr = ""
                For i = 0 To 3
                    wkstr = wkstr & ValToStr(Include.Eltenia.kjk.Ksw(i), "0", 8)
                Next
                wkstr = wkstr & "    $検討SW     1:波圧時  2:波圧時+地震時  3:検討しない"
                F_WriteLine(strm, wkstr, SID)

                ' With swa = 1, the breaking-wave switches sw4 and the heights hd are written. Any
                ' other swa writes the significant heights hy and then hd. Both branches write two
                ' lines, but the first line's content differs, so a reader must branch on swa in
                ' the same way.
                If Include.Eltenia.njk.swa = 1 Then
                    wkstr = ""
                    For i = 0 To 3
                        wkstr = wkstr & ValToStr(Include.Eltenia.njk.sw4(i), "0", 8)
                    Next i
                    ' The label here has no leading spaces, unlike the other four-column lines.
                    wkstr = wkstr & "$砕波影響   1:受けない  2:受ける"
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = ""
                    For i = 0 To 3
                        wkstr = wkstr & ValToStr(Include.Eltenia.njk.hd(i), "#0.000", 8)
                    Next
                    wkstr = wkstr & "    $波高       砕波影響受けない→Ｈ1/3  受ける→Ｈmax"
                    F_WriteLine(strm, wkstr, SID)

                Else
                    wkstr = ""
                    For i = 0 To 3
                        wkstr = wkstr & ValToStr(Include.Eltenia.njk.hy(i), "#0.000", 8)
                    Next
                    wkstr = wkstr & "    $有義波高   Ｈ1/3"
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = ""
                    For i = 0 To 3
                        wkstr = wkstr & ValToStr(Include.Eltenia.njk.hd(i), "#0.000", 8)
                    Next
                    wkstr = wkstr & "    $設計波高   ＨD"
                    F_WriteLine(strm, wkstr, SID)

                End If
                ' sw1 chooses, per tide level, whether the wavelength is derived from the period
                ' or entered directly. Both the period line and the wavelength line are written in
                ' either case.
                wkstr = ""
                For i = 0 To 3
                    wkstr = wkstr & ValToStr(Include.Eltenia.njk.sw1(i), "0", 8)
                Next
                wkstr = wkstr & "    $波長SW     1:周期Ｔより計算  2:波長Ｌ入力"
                F_WriteLine(strm, wkstr, SID)

                wkstr = ""
                For i = 0 To 3
                    wkstr = wkstr & ValToStr(Include.Eltenia.njk.tt(i), "#0.000", 8)
                Next
                wkstr = wkstr & "    $周期Ｔ"
                F_WriteLine(strm, wkstr, SID)

                wkstr = ""
                For i = 0 To 3
                    wkstr = wkstr & ValToStr(Include.Eltenia.njk.ll(i), "#0.000", 8)
                Next
                wkstr = wkstr & "    $波長Ｌ"
                F_WriteLine(strm, wkstr, SID)

                ' 沿い波でない時, 入射角必要
                If Include.Eltenia.njk.swa <> 3 Then
                    ' Runs only when swa is not 3, so the along-wave case is one line shorter
                    ' here. Counting from the Ksw line through hb, swa = 1 writes 10 lines, swa =
                    ' 2 writes 9 and swa = 3 writes 8.
                    wkstr = ""
                    For i = 0 To 3
                        wkstr = wkstr & ValToStr(Include.Eltenia.njk.bt(i), "#0.000", 8)
                    Next
                    wkstr = wkstr & "    $入射角β（補正後）"
                    F_WriteLine(strm, wkstr, SID)

                End If
                ' sw2 and sw3 are written for every swa, so they sit one line earlier whenever the
                ' bt line is skipped.
                wkstr = ""
                For i = 0 To 3
                    wkstr = wkstr & ValToStr(Include.Eltenia.njk.sw2(i), "0", 8)
                Next
                wkstr = wkstr & "    $引き波SW   1:検討する  2:検討しない"
                F_WriteLine(strm, wkstr, SID)

                wkstr = ""
                For i = 0 To 3
                    wkstr = wkstr & ValToStr(Include.Eltenia.njk.sw3(i), "0", 8)
                Next
                wkstr = wkstr & "    $揚圧力SW   1:考慮する  2:考慮しない"
                F_WriteLine(strm, wkstr, SID)

                If Include.Eltenia.njk.swa = 1 Then
                    ' hb is written only in the swa = 1 case, together with the sw4 line written
                    ' above.
                    wkstr = ""
                    For i = 0 To 3
                        wkstr = wkstr & ValToStr(Include.Eltenia.njk.hb(i), "#0.000", 8)
                    Next
                    wkstr = wkstr & "    $Ｈbでの地盤高"
                    F_WriteLine(strm, wkstr, SID)

                End If

                '外力-------------------------
                wkstr = "$外力"
                F_WriteLine(strm, wkstr, SID)

                ' i = 0 is the wave-pressure case and i = 1 the seismic case, each under its own
                ' header. Each case writes 18 lines: a header, a switch line and 16 load lines, so
                ' 36 in all.
                For i = 0 To 1
                    If i = 0 Then
                        wkstr = "$波圧作用時"
                    Else
                        wkstr = "$地震時"
                    End If
                    F_WriteLine(strm, wkstr, SID)

                    ' The two switches of this load case use width 11, not the width of 8 used in
                    ' the condition section.
                    wkstr = ValToStr(Include.Eltenia.gai(i).sw_v, "0", 11) & ValToStr(Include.Eltenia.gai(i).sw_h, "0", 11)
                    F_WriteLine(strm, wkstr, SID)
                    ' Each case holds a 4 × 2 grid of load entries. Each entry is written as its
                    ' name line and then a line of numbers, which gives 8 × 2 = 16 lines per case.
                    For j = 0 To 3
                        For k = 0 To 1
                            ' The entry name is written raw, so an empty name still produces a
                            ' line and the count stays fixed.
                            wkstr = Include.Eltenia.gai(i).NM(j, k)
                            F_WriteLine(strm, wkstr, SID)


                            ' vv, xx, hh and yy are stored per (j, k), while ny_sw and nt_sw are
                            ' indexed by j only, so both k entries of a row repeat the same last
                            ' two fields. All six fields use "##0.000" in width 11, the switches
                            ' included.
                            wkstr = ValToStr(Include.Eltenia.gai(i).vv(j, k), "##0.000", 11) & ValToStr(Include.Eltenia.gai(i).xx(j, k), "##0.000", 11) & ValToStr(Include.Eltenia.gai(i).hh(j, k), "##0.000", 11) & ValToStr(Include.Eltenia.gai(i).yy(j, k), "##0.000", 11) & ValToStr(Include.Eltenia.gai(i).ny_sw(j), "##0.000", 11) & ValToStr(Include.Eltenia.gai(i).nt_sw(j), "##0.000", 11)
                            F_WriteLine(strm, wkstr, SID)

                        Next k
                    Next j
                Next i

                wkstr = "$設計震度"
                F_WriteLine(strm, wkstr, SID)
                ' One switch followed by three ksu values and khData, each 8 wide; the seismic
                ' coefficients are written whatever sw_snd holds.
                wkstr = ValToStr(Include.Eltenia.snd.sw_snd, "0", 8) & ValToStr(Include.Eltenia.snd.ksu(0), "#0.000", 8) & ValToStr(Include.Eltenia.snd.ksu(1), "#0.000", 8) & ValToStr(Include.Eltenia.snd.ksu(2), "#0.000", 8) & ValToStr(Include.Eltenia.snd.khData, "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)

                wkstr = "$ 杭の軸方向バネ定数の算定方法"
                F_WriteLine(strm, wkstr, SID)
                ' Two switches in width 10; the line carries no label.
                wkstr = ValToStr(Include.Eltenia.kuk.Bane, "0", 10) & ValToStr(Include.Eltenia.kuk.sw_Kv, "0", 10)
                F_WriteLine(strm, wkstr, SID)

                '*--------- 防食 ---------*
                wkstr = "$腐食速度"
                F_WriteLine(strm, wkstr, SID)
                ' Corrosion data covers 2 × k_n combinations. Each writes its count np, then np
                ' rows, and np = 0 leaves only the count line. Example: k_n = 3 with every np = 2
                ' gives 6 × (1 + 2) = 18 lines.
                For i = 0 To 1
                    For j = 0 To Include.Eltenia.kjk.k_n - 1
                        wkstr = ValToStr(Include.Eltenia.Fsk2(i, j).np, "0", 8) & "    腐食作用数"
                        F_WriteLine(strm, wkstr, SID)

                        For k = 0 To Include.Eltenia.Fsk2(i, j).np - 1
                            ' Each corrosion row holds a start level, a rate value and a switch,
                            ' all 10 wide; the level and the rate keep three decimals.
                            wkstr = ValToStr(Include.Eltenia.Fsk2(i, j).StLv(k), "0.000", 10) & ValToStr(Include.Eltenia.Fsk2(i, j).Dval(k), "0.000", 10) & ValToStr(Include.Eltenia.Fsk2(i, j).Bsyk(k), "0", 10)
                            F_WriteLine(strm, wkstr, SID)
                        Next k

                    Next j
                Next i
                ' The protection ratio keeps two decimals, while the two year counts after it are
                ' formatted "#0" with no decimals.
                wkstr = ValToStr(Include.Eltenia.fsk.dbk, "#0.00", 8) & "    $電気防食率                  "
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.fsk.dbn, "#0", 8) & "    $電気防食有効年数          (年)"
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.fsk.nen, "#0", 8) & "    $耐用年数                  (年)"
                F_WriteLine(strm, wkstr, SID)
                ' csw is labelled as unused but still written, so the lines after it keep their
                ' positions.
                wkstr = ValToStr(Include.Eltenia.fsk.csw, "#0", 8) & "    $未使用"
                F_WriteLine(strm, wkstr, SID)

                '*------- 上部工 --------*
                wkstr = "$上部工"
                F_WriteLine(strm, wkstr, SID)
                ' The outline point count comes first; np = 0 leaves just this line before the
                ' unit-weight header.
                wkstr = ValToStr(Include.Eltenia.jbk.np, "0", 8)
                F_WriteLine(strm, wkstr, SID)
                For i = 0 To Include.Eltenia.jbk.np - 1
                    ' Each outline point is written as x and yy + lv(1), so the file holds y
                    ' shifted by the superstructure lower level. With yy = -0.5 and lv(1) = 3.0,
                    ' the second field is 2.500. Getting yy back means subtracting the lv(1)
                    ' written earlier.
                    wkstr = ValToStr(Include.Eltenia.jbk.xx(i), "#0.000", 8) & ValToStr(Include.Eltenia.jbk.yy(i) + Include.Eltenia.kjk.lv(1), "#0.000", 8)
                    F_WriteLine(strm, wkstr, SID)
                Next

                wkstr = "$上部工単位体積重量"
                F_WriteLine(strm, wkstr, SID)
                ' Two unit weights share one line, gm(0) then gm(1), both with three decimals.
                wkstr = ValToStr(Include.Eltenia.jbk.gm(0), "#0.000", 8) & ValToStr(Include.Eltenia.jbk.gm(1), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)

                wkstr = "$カーテン版"
                F_WriteLine(strm, wkstr, SID)
                ' Eleven curtain-wall settings share one line, mixing switches in "0", ratios in
                ' "##0" and thickness-like values in "#0.000", all 8 wide. The label describes
                ' only the first field.
                wkstr = ValToStr(Include.Eltenia.cwl.tp, "0", 8) & ValToStr(Include.Eltenia.cwl.l_cw, "0", 8) & ValToStr(Include.Eltenia.cwl.Lhds, "#0.000", 8) & ValToStr(Include.Eltenia.cwl.Tr_sw, "0", 8) & ValToStr(Include.Eltenia.cwl.ly_cw, "0", 8) & ValToStr(Include.Eltenia.cwl.B_Ritsu, "##0", 8) & ValToStr(Include.Eltenia.cwl.Mr_Atsu, "#0.000", 8) & ValToStr(Include.Eltenia.cwl.cl_kbr, "##0", 8) & ValToStr(Include.Eltenia.cwl.sw_kbr, "##0", 8) & ValToStr(Include.Eltenia.cwl.st_kbr(0), "##0", 8) & ValToStr(Include.Eltenia.cwl.st_kbr(1), "##0", 8) & "    $タイプ 1:比率 2:全寸法 3:縦横のみ"
                F_WriteLine(strm, wkstr, SID)
                '
                wkstr = ValToStr(Include.Eltenia.cwl.sp(0), "#0.000", 8) & "                    $寸法 ａ:高さ１"
                ' sp(0) to sp(6) are written one per line in index order, each padded with spaces
                ' before its label.
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.cwl.sp(1), "#0.000", 8) & "                    $寸法 ｂ:高さ２"
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.cwl.sp(2), "#0.000", 8) & "                    $寸法 ｃ:幅１  "
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.cwl.sp(3), "#0.000", 8) & "                    $寸法 ｄ:幅２  "
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.cwl.sp(4), "#0.000", 8) & "                    $寸法 ｅ:幅３  "
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.cwl.sp(5), "#0.000", 8) & "                    $比率 ｎ       "
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.cwl.sp(6), "#0.000", 8) & "                    $ハンチ        "
                F_WriteLine(strm, wkstr, SID)
                ' Air and submerged unit weights share one line, index 0 then 1.
                wkstr = ValToStr(Include.Eltenia.cwl.gm(0), "#0.000", 8) & ValToStr(Include.Eltenia.cwl.gm(1), "#0.000", 8) & "            $単位体積重量  空中,水中"
                F_WriteLine(strm, wkstr, SID)
                ' Twelve fields mix cwl values with kjk.ork. The width changes from 8 to 10 after
                ' ccl, so a reader must follow the width arguments field by field rather than
                ' assume one column size.
                wkstr = ValToStr(Include.Eltenia.cwl.pit(0), "#0.000", 8) & ValToStr(Include.Eltenia.cwl.kab(0), "#0.000", 8) & ValToStr(Include.Eltenia.cwl.pit(1), "#0.000", 8) & ValToStr(Include.Eltenia.cwl.kab(1), "#0.000", 8) & ValToStr(Include.Eltenia.cwl.ccl, "0", 8) & ValToStr(Include.Eltenia.kjk.ork, "#0.0", 10) & ValToStr(Include.Eltenia.cwl.kGx, "#0.000", 10) & ValToStr(Include.Eltenia.cwl.yPit(0), "##0", 10) & ValToStr(Include.Eltenia.cwl.yPit(1), "##0", 10) & ValToStr(Include.Eltenia.cwl.yKab(0), "##0", 10) & ValToStr(Include.Eltenia.cwl.yKab(1), "##0", 10) & ValToStr(Include.Eltenia.cwl.Lyds, "#0.000", 10) & "  $鉄筋 ピッチ,許容応力度,かぶり厚,カーテン版前面から杭中心までの距離"
                F_WriteLine(strm, wkstr, SID)
                ' Two concrete strengths from ckd lead this line, followed by the curtain-wall
                ' switch and two whole-number values in width 10.
                wkstr = ValToStr(Include.Eltenia.ckd.kkd(0), "#0.000", 10) & ValToStr(Include.Eltenia.ckd.kkd(1), "#0.000", 10) & ValToStr(Include.Eltenia.cwl.sw_TK_cwl, "0", 10) & ValToStr(Include.Eltenia.cwl.TK_cwl(0), "#0", 10) & ValToStr(Include.Eltenia.cwl.TK_cwl(1), "#0", 10) & "        $ｺﾝｸﾘｰﾄ基準強度(上部工,ｶｰﾃﾝ版)   (N/mm2)"
                F_WriteLine(strm, wkstr, SID)

                '*------- 鋼管杭 -------*
                wkstr = "$鋼管杭・矢板・Ｈ鋼寸法"
                F_WriteLine(strm, wkstr, SID)
                ' The longitudinal pile spacing is written once, before the per-pile block, and
                ' applies to the whole section.
                wkstr = ValToStr(Include.Eltenia.kus.knk, "#0.000", 8) & "                    $杭縦断方向間隔                      (m)"
                F_WriteLine(strm, wkstr, SID)
                ' The pile tip support switch comes from cal, not kus, although it sits inside the
                ' pile section.
                wkstr = ValToStr(Include.Eltenia.cal.ssw, "0", 8) & "                    $杭先端支持方法  1:ピン  2:自由                 "
                F_WriteLine(strm, wkstr, SID)

                wkstr = ValToStr(Include.Eltenia.kus.CutSw, "0", 8) & "            $杭頭部の水平カット" : F_WriteLine(strm, wkstr, SID)
                ' Four calculation switches and one value share a line; jg_Cskd keeps one decimal
                ' while the others use "0".
                wkstr = ValToStr(Include.Eltenia.cal.ZktlSw, "0", 8) & ValToStr(Include.Eltenia.cal.sw_Cskd, "0", 8) & ValToStr(Include.Eltenia.cal.jg_Cskd, "#0.0", 8) & ValToStr(Include.Eltenia.cal.sw_Jbk_G, "0", 8) & "            $座屈長計算方法及び支圧強度の考え方・杭中心位置の設定"
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.cal.cal_ork, "0", 8) & ValToStr(Include.Eltenia.kjk.kyh(0), "##0.0", 8) & ValToStr(Include.Eltenia.kjk.kyh(1), "##0.0", 8) & "            $応力照査"
                F_WriteLine(strm, wkstr, SID)
                ' Six fields mix cal, kjk and Hky values; Xb_nre uses two decimals and Std_Kyd
                ' one.
                wkstr = ValToStr(Include.Eltenia.cal.nre_sw, "0", 8) & ValToStr(Include.Eltenia.kjk.kkn_sw, "0", 8) & ValToStr(Include.Eltenia.cal.Xb_nre(0), "0.00", 8) & ValToStr(Include.Eltenia.cal.Xb_nre(1), "0.00", 8) & ValToStr(Include.Eltenia.Hky.sw_C_Kei, "0", 8) & ValToStr(Include.Eltenia.Hky.Std_Kyd, "0.0", 8) & "            $カタログ値の使用  0:使用しない  1:使用する"
                F_WriteLine(strm, wkstr, SID)

                For i = 0 To Include.Eltenia.kjk.k_n - 1
                    ' Each pile writes a fixed 30 lines, then Jtn_N(i) filler rows, then 13
                    ' reinforcement lines, so 43 + Jtn_N(i) per pile. Example: k_n = 2 with Jtn_N
                    ' = 1 and 0 gives 44 + 43 = 87 lines.
                    wkstr = ValToStr(Include.Eltenia.kus.Teigen(i), "##0.000", 8) & ValToStr(Include.Eltenia.kus.ktlog(i), "0", 8) & "     $応力度低減率" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.tp(i), "0", 8) & ValToStr(Include.Eltenia.kus.y_sw(i), "0", 8) & ValToStr(Include.Eltenia.kus.sTeign(i), "##0.0", 8) & ValToStr(Include.Eltenia.kus.sTegn2(i), "#00.0", 8) & ValToStr(Include.Eltenia.kus.Kuihon(i), "#0.000", 8) & "            $杭タイプ  1:SKK400  2:SKK490" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.sa(i), "#0.000", 8) & ValToStr(Include.Eltenia.kus.y_kk(i), "#0.000", 8) & "            $杭間隔 （上部工左端からの距離）     (m)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.sb(i), "#0.000", 8) & "            $杭　長 （埋込長含む）               (m)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.sc(i), "#0.000", 8) & "            $埋込長                              (m)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.sg(i), "#0.0", 8) & "            $杭　径 （外径）                    (mm)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.sd(i), "#0.000", 8) & "            $傾斜角 （鉛直方向より左回りを－）  (度)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.se(i), "#0.000", 8) & "            $押し込み有効高                      (m)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.sf(i), "#0.000", 8) & "            $引き抜き有効高                      (m)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.ta(i), "#0.000", 8) & "            $杭厚さ１ （杭頭から）              (mm)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.tb(i), "#0.000", 8) & "            $杭厚さ２ （変化位置以降）          (mm)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.tl(i), "#0.000", 8) & "            $杭厚変化位置                        (m)" : F_WriteLine(strm, wkstr, SID)
                    ' The reinforcement ratios use width 16 with seven decimals, so small values
                    ' such as 0.0012345 are kept in full instead of being rounded to three places.
                    wkstr = ValToStr(Include.Eltenia.kus.sh(i), "#0.0000000", 16) & "    $押し抜き鉄筋比" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.si(i), "#0.0000000", 16) & "    $引き抜き鉄筋比" : F_WriteLine(strm, wkstr, SID)
                    ' tp2 is formatted "#0.000" although it carries the same label as tp, which
                    ' uses "0".
                    wkstr = ValToStr(Include.Eltenia.kus.tp2(i), "#0.000", 8) & "            $杭タイプ  1:SKK400  2:SKK490" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.TKN_hi(i), "#0.0000000", 16) & "    $鉄筋比" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.YK_Tks(i), "#0.000", 8) & "            $有効高さ" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.SDN_As(i), "#0.000", 8) & "            $せん断抵抗面積" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.Lib_vl(i), "0", 8) & "            $リブ種類" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.Lib_Nm(i), "0", 8) & "            $リブ枚数" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.Lib_Pt(i), "###0.0", 8) & "            $プレート長" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.Lib_Hb(i), "###0.0", 8) & "            $プレート幅" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.Lib_At(i), "###0.0", 8) & "            $リブ板厚" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.H(i), "###0.0", 8) & "     $高さ（H鋼）" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.B(i), "###0.0", 8) & "     $幅（H鋼）" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.t1(i), "###0.0", 8) & "     $ウェブ（H鋼）" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.t2(i), "###0.0", 8) & "     $フランジ（H鋼）" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.sHk(i), "0", 8) & "     $方向（H鋼）" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.kr(i), "0", 8) & ValToStr(Include.Eltenia.kus.kr1(i), "0", 8) & ValToStr(Include.Eltenia.kus.kr2(i), "0", 8) & "     $系列(カタログ値)" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kus.Jtn_N(i), "0", 8) & ValToStr(Include.Eltenia.kus.m_dEjt(i), "##0.000", 10) & ValToStr(Include.Eltenia.kus.J_Jiju(i), "##0.000", 10) & ValToStr(Include.Eltenia.kus.sw_Jtn(i), "0", 10) & "     $充填材設定数、ヤング係数、単位体積重量" : F_WriteLine(strm, wkstr, SID)
                    ' Jtn_N(i) filler rows follow its count on the line above; each row holds a
                    ' level in width 11 and a switch in width 8. A count of 0 writes none.
                    For j = 0 To Include.Eltenia.kus.Jtn_N(i) - 1
                        wkstr = ValToStr(Include.Eltenia.kus.JtnHyoko(i, j), "#0.000", 11) & ValToStr(Include.Eltenia.kus.Jtn_Hnti(i, j), "0", 8) : F_WriteLine(strm, wkstr, SID)
                    Next
                    ' The reinforcement switch and two levels for this pile; the lines after it
                    ' each hold a single Hky value for pile i.
                    wkstr = ValToStr(Include.Eltenia.Hky.Hky(i), "0", 8) & ValToStr(Include.Eltenia.Hky.Hyoko(i, 0), "##0.000", 11) & ValToStr(Include.Eltenia.Hky.Hyoko(i, 1), "##0.000", 11) : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.m_dEss(i), "##0.000", 11) & "     $補強材のヤング係数" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.H_Jiju(i), "##0.000", 11) & "     $補強材の単位体積重量" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Atsu_C(i), "##0", 11) & "     $コンクリート厚" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.TK_Num(i), "##0", 11) & ValToStr(Include.Eltenia.Hky.Kei(i), "#0", 11) & "     $鉄筋本数及び鉄筋径" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.YkKb(i), "##0", 11) & "     $有効かぶり" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Std_j(i), "##0", 11) & "     $スタッド軸径" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Std_h(i), "##0", 11) & "     $スタッド高さ" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.W_C(i), "##0", 11) & "     $水セメント比" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Atsu_S(i), "##0", 11) & "     $鉄板厚" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Kzi(i), "##0", 11) & "     $鋼材種類" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Yst_nd(i), "##0", 11) & "     $溶接のど厚" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.YstTgn(i), "##0.00", 11) & "     $溶接低減率" : F_WriteLine(strm, wkstr, SID)

                Next i

                For i = 0 To 1
                    ' These seven values are indexed 0 and 1 and written once after all piles, not
                    ' per pile, so they always add 14 lines whatever k_n is.
                    wkstr = ValToStr(Include.Eltenia.Hky.TKDan(i), "##0", 11) & "     $鉄筋段数" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.TKHon(i), "##0", 11) & "     $段当たりの鉄筋本数" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Tb_Up(i), "##0", 11) & "     $スタット上限" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Tb_Dw(i), "##0", 11) & "     $スタッド下限" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Slt_N(i), "##0", 11) & "     $スリット数" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Slt_L(i), "##0", 11) & "     $スリット長さ" : F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.Hky.Slt_B(i), "##0", 11) & "     $スリット幅" : F_WriteLine(strm, wkstr, SID)
                Next i

                wkstr = "$打設条件"
                F_WriteLine(strm, wkstr, SID)
                ' The driving method switch decides which of the three per-pile data sets further
                ' down applies, but all three are saved regardless.
                wkstr = ValToStr(Include.Eltenia.kuk.dsw, "0", 8) & "                    $打設工法 1:打込み 2:中掘り,道路橋 3:中堀り,漁港"
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.kuk.max_masatsu, "0", 8) & "                    $杭周面に働く最大周面摩擦力度の推定　0:道路橋示方書H8を使用　  1:道路橋示方書H14を使用"
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.cal.nk_sw, "0", 8) & ValToStr(Include.Eltenia.kuk.nk_tp, "0", 8) & "                    $N1,N2の計算方法"
                F_WriteLine(strm, wkstr, SID)

                ' A fixed literal fills the line for a value the file still reserves, so the line
                ' count and positions after it do not change.
                wkstr = "   0.000          （未使用）$杭支持層の勾配（陸側に上がっている時を正）(度)"
                F_WriteLine(strm, wkstr, SID)
                ' Two switches from cal.kuijsw, index 0 then 1, with no label.
                wkstr = ValToStr(Include.Eltenia.cal.kuijsw(0), "0", 8) & ValToStr(Include.Eltenia.cal.kuijsw(1), "0", 8)
                F_WriteLine(strm, wkstr, SID)

                For i = 0 To Include.Eltenia.kjk.k_n - 1
                    ' Each pile writes three header-and-value pairs, one per driving method, so
                    ' every pile adds exactly six lines whatever kuk.dsw holds.
                    wkstr = "$打込鋼管"
                    F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kuk.u_n1(i), "#0.0", 8) & ValToStr(Include.Eltenia.kuk.u_n2(i), "#0.0", 8) & ValToStr(Include.Eltenia.kuk.u_a1(i), "#0.00", 8)
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = "$中堀鋼管（道路橋）"
                    F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kuk.nk_kr(i), "#0.00", 8) & ValToStr(Include.Eltenia.kuk.nk_kn(i), "#0.0", 8) & ValToStr(Include.Eltenia.kuk.nk_n1(i), "#0.0", 8) & ValToStr(Include.Eltenia.kuk.nk_n2(i), "#0.0", 8) & ValToStr(Include.Eltenia.kuk.nk_qu(i), "#0.0", 8)
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = "$中堀鋼管（漁港）"
                    F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.kuk.ng_it(i), "#0.0", 8) & ValToStr(Include.Eltenia.kuk.ng_nn(i), "#0.0", 8)
                    F_WriteLine(strm, wkstr, SID)

                Next i

                wkstr = "$ 土質常数"
                F_WriteLine(strm, wkstr, SID)
                ' Ten soil constants in width 10; the N-value factors N_z and Nzs keep two
                ' decimals, the others one or none.
                wkstr = ValToStr(Include.Eltenia.Dos.Dalph(0), "0.0", 10) & ValToStr(Include.Eltenia.Dos.Dalph(1), "0.0", 10) & ValToStr(Include.Eltenia.Dos.cs_sw(0), "0", 10) & ValToStr(Include.Eltenia.Dos.cs_sw(1), "0", 10) & ValToStr(Include.Eltenia.Dos.Kcs, "#0.0", 10) & ValToStr(Include.Eltenia.Dos.N_a, "#0.0", 10) & ValToStr(Include.Eltenia.Dos.N_z, "#0.00", 10) & ValToStr(Include.Eltenia.Dos.Nas, "#0.0", 10) & ValToStr(Include.Eltenia.Dos.Nzs, "#0.00", 10) & ValToStr(Include.Eltenia.Dos.sw_Nmm, "0", 10)
                F_WriteLine(strm, wkstr, SID)

                For i = 0 To Include.Eltenia.kjk.k_n - 1
                    ' For each pile, the layer count ns comes first, then cokjn and a header, then
                    ' ns layer rows; ns = 0 leaves three lines.
                    wkstr = ValToStr(Include.Eltenia.jib(i).ns, "0", 8)
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = ValToStr(Include.Eltenia.jib(i).cokjn, "#0.000", 8)
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = "$ 標高,Ｃ0,Ｋ,負の周面摩擦ｓｗ,Ｋ値の計算法,Ｎ値,Kh or E0"
                    F_WriteLine(strm, wkstr, SID)

                    For j = 0 To Include.Eltenia.jib(i).ns - 1
                        ' The first six fields are the same for every layer; the last column
                        ' depends on that layer's Ksw, which is already written earlier on the
                        ' same line.
                        wkstr = ValToStr(Include.Eltenia.jib(i).hh(j), "#0.000", 10) & ValToStr(Include.Eltenia.jib(i).c0(j), "#0.000", 10) & ValToStr(Include.Eltenia.jib(i).kk(j), "#0.000", 10) & ValToStr(Include.Eltenia.jib(i).fsw(j), "0", 4) & ValToStr(Include.Eltenia.jib(i).Ksw(j), "0", 4) & ValToStr(Include.Eltenia.jib(i).nn(j), "#0.0", 8)
                        ' Ksw = 1 writes kh and Ksw = 5 writes ee, both 16 wide with one decimal;
                        ' any other Ksw writes the literal below. So a row with Ksw = 3 ends in
                        ' 0.000 even if kh or ee hold values.
                        If Include.Eltenia.jib(i).Ksw(j) = 1 Then
                            wkstr = wkstr & ValToStr(Include.Eltenia.jib(i).kh(j), "#0.0", 16)
                        ElseIf Include.Eltenia.jib(i).Ksw(j) = 5 Then
                            wkstr = wkstr & ValToStr(Include.Eltenia.jib(i).ee(j), "#0.0", 16)
                        Else
                            ' The literal is sixteen characters long, the same as the width passed
                            ' to ValToStr in the other two branches.
                            wkstr = wkstr & "           0.000"
                        End If
                        F_WriteLine(strm, wkstr, SID)

                    Next j
                Next i

                ' A single switch per line with a $ label describing the two accepted values.
                wkstr = ValToStr(Include.Eltenia.kjk.Fix_Pin_Sw, "0", 8) & "     $断面変化位置      0:杭頭固定Mmax/2  1:杭頭固定／ピンMmax/2"
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.kjk.Cw_jiku_Sw, "0", 8) & "     $杭の断面/支持力計算  0:ｶｰﾃﾝ版重量考慮しない  1:ｶｰﾃﾝ版重量考慮する"
                F_WriteLine(strm, wkstr, SID)
                ' Six factors mixing njk and Azk values, each 8 wide with three decimals, followed
                ' by one label.
                wkstr = ValToStr(Include.Eltenia.njk.ram1, "#0.000", 8) & ValToStr(Include.Eltenia.njk.ram2, "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Ga_s, "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gb_s, "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gc_s, "#0.000", 8) & ValToStr(Include.Eltenia.njk.ram0, "#0.000", 8) & "            $波圧の補正係数(合田式)"
                F_WriteLine(strm, wkstr, SID)

                ' Gmc and then Gms, three values each, on two unlabelled lines.
                wkstr = ValToStr(Include.Eltenia.Azk.Gmc(0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gmc(1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gmc(2), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.Azk.Gms(0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gms(1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gms(2), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                ' Each Azk two-dimensional array line takes the cells (0,0), (0,1), (1,0) and
                ' (2,0) in that order. The same four-cell pattern repeats for Gfa through Gia,
                ' giving eight lines.
                wkstr = ValToStr(Include.Eltenia.Azk.Gfa(0, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfa(0, 1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfa(1, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfa(2, 0), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.Azk.Gfb(0, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfb(0, 1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfb(1, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfb(2, 0), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.Azk.Gfc(0, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfc(0, 1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfc(1, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfc(2, 0), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.Azk.Gfd(0, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfd(0, 1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfd(1, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfd(2, 0), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.Azk.Gfe(0, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfe(0, 1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfe(1, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gfe(2, 0), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.Azk.Gba(0, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gba(0, 1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gba(1, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gba(2, 0), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.Azk.Gbb(0, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gbb(0, 1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gbb(1, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gbb(2, 0), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.Azk.Gia(0, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gia(0, 1), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gia(1, 0), "#0.000", 8) & ValToStr(Include.Eltenia.Azk.Gia(2, 0), "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)

                '*------　杭の断面力計算(道路橋)のための補正・低減率Ｋ値の計算(一本杭)　------*
                For i = 0 To 3
                    ' Four lines, each pairing a switch from cal.Ksw with its factor from cal.Kgb
                    ' for the same index.
                    wkstr = ValToStr(Include.Eltenia.cal.Ksw(i), "0", 8) & ValToStr(Include.Eltenia.cal.Kgb(i), "#0.000", 8)
                    F_WriteLine(strm, wkstr, SID)


                Next i

                '*------- カーテン版 -------*
                wkstr = ValToStr(Include.Eltenia.kjk.fyk, "##0.0", 8) & ValToStr(Include.Eltenia.kjk.fuk, "##0.0", 8) & "            $カーテン版の鉄筋の特性値"
                F_WriteLine(strm, wkstr, SID)

                ' GNm.Wl and the three GNm factors come before the GNm count, so they are written
                ' even when the count is 0.
                wkstr = ValToStr(Include.Eltenia.GNm.Wl, "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.GNm.ram1, "#0.000", 8) & ValToStr(Include.Eltenia.GNm.ram2, "#0.000", 8) & ValToStr(Include.Eltenia.GNm.ram0, "#0.000", 8)
                F_WriteLine(strm, wkstr, SID)
                ' The row count is written before its rows. Each row holds nine fields, ending
                ' with ni in width 16 and format "######0".
                wkstr = ValToStr(Include.Eltenia.GNm.np, "#0", 8)
                F_WriteLine(strm, wkstr, SID)
                For i = 0 To Include.Eltenia.GNm.np - 1
                    wkstr = ValToStr(Include.Eltenia.GNm.hd(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNm.hy(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNm.sw4(i), "0", 4) & ValToStr(Include.Eltenia.GNm.sw1(i), "0", 4) & ValToStr(Include.Eltenia.GNm.tt(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNm.ll(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNm.bt(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNm.hb(i), "##0.000", 10) & ValToStr(Include.Eltenia.GNm.ni(i), "######0", 16)
                    F_WriteLine(strm, wkstr, SID)
                Next

                ' GNs always has four rows and no count line. Its rows have eight fields, one
                ' fewer than the GNm rows, as ni is not written.
                For i = 0 To 3

                    wkstr = ValToStr(Include.Eltenia.GNs.hd(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNs.hy(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNs.sw4(i), "0", 4) & ValToStr(Include.Eltenia.GNs.sw1(i), "0", 4) & ValToStr(Include.Eltenia.GNs.tt(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNs.ll(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNs.bt(i), "##0.000", 8) & ValToStr(Include.Eltenia.GNs.hb(i), "##0.000", 10)

                    F_WriteLine(strm, wkstr, SID)
                Next
                ' qu_Bunbo sits here, apart from the other Dos constants written in the soil
                ' section, so it must be read at this position.
                wkstr = ValToStr(Include.Eltenia.Dos.qu_Bunbo, "#0.0", 8)
                F_WriteLine(strm, wkstr, SID)

                wkstr = "$ ひび割れの計算方法"
                F_WriteLine(strm, wkstr, SID)
                ' sw5 is written in width 10 with the two accepted values spelled out in the
                ' label.
                wkstr = ValToStr(Include.Eltenia.GNs.sw5, "0", 10) & "      $　　1:平成8年制定コンクリート示方書　　　2:2002年制定コンクリート示方書"
                F_WriteLine(strm, wkstr, SID)

                wkstr = "$ 限界状態の検討"
                F_WriteLine(strm, wkstr, SID)
                ' sw_sg is written in reverse order, 2 then 1 then 0, while sw_eg and sw_hg follow
                ' in index order, 0 then 1.
                wkstr = ValToStr(Include.Eltenia.GNs.sw_sg(2), "0", 10) & ValToStr(Include.Eltenia.GNs.sw_sg(1), "0", 10) & ValToStr(Include.Eltenia.GNs.sw_sg(0), "0", 10) & ValToStr(Include.Eltenia.GNs.sw_eg(0), "0", 10) & ValToStr(Include.Eltenia.GNs.sw_eg(1), "0", 10) & ValToStr(Include.Eltenia.GNs.sw_hg(0), "0", 10) & ValToStr(Include.Eltenia.GNs.sw_hg(1), "0", 10) & "      $    1:行わない　　2:行う"
                F_WriteLine(strm, wkstr, SID)

                ' EpF keeps seven decimals and Wlim four, so these two use width 11 to fit the
                ' extra digits.
                wkstr = ValToStr(Include.Eltenia.GNs.EpF, "0.0000000", 11) & ValToStr(Include.Eltenia.GNs.Wlim, "##0.0000", 11) & ValToStr(Include.Eltenia.GNs.TKsg, "##0.0", 11) & ValToStr(Include.Eltenia.GNs.mdK2, "#0.00", 11) & ValToStr(Include.Eltenia.GNs.W_C, "##0", 11)
                F_WriteLine(strm, wkstr, SID)

                wkstr = ValToStr(Include.Eltenia.GNs.Ganmacb, "0.00", 8) & ValToStr(Include.Eltenia.GNs.Betae, "0.00", 8) & ValToStr(Include.Eltenia.GNs.Ganmae, "0.00", 8) & ValToStr(Include.Eltenia.GNs.Cb_C, "##0", 8) & ValToStr(Include.Eltenia.GNs.Cbr_Ck, "##0", 8)
                F_WriteLine(strm, wkstr, SID)

                ' Four switches, one per line, with no labels; their order is fixed by the order
                ' of these writes alone.
                wkstr = ValToStr(Include.Eltenia.GNs.SW_CAL, "0", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.GNs.SW_DDCAL, "0", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.GNs.SW_Ckval, "0", 8)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.GNs.SW_DKCAL, "0", 8)
                F_WriteLine(strm, wkstr, SID)

                ' Two factors on one line, followed by five limit values with mixed decimals on
                ' the next.
                wkstr = ValToStr(Include.Eltenia.GNs.Ganmacl, "0.00", 10) & ValToStr(Include.Eltenia.GNs.Ganmasp, "0.00", 10)
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.GNs.Clim, "#0.000", 10) & ValToStr(Include.Eltenia.GNs.C0, "#0.000", 10) & ValToStr(Include.Eltenia.GNs.Dk, "#0.000", 10) & ValToStr(Include.Eltenia.GNs.D0, "#0.0", 10) & ValToStr(Include.Eltenia.GNs.Kk_a, "#0.00", 10)
                F_WriteLine(strm, wkstr, SID)

                '*------- 等変分布荷重 ------*
                wkstr = "$等変分布荷重"
                F_WriteLine(strm, wkstr, SID)

                ' n_wv is read from outside Include.Eltenia and sets how many load cases follow;
                ' with n_wv = 0 only this count line is written for the section.
                wkstr = ValToStr(n_wv, "#0", 10) & "     $ケース数"
                F_WriteLine(strm, wkstr, SID)
                For i = 0 To n_wv - 1
                    For j = 0 To Include.Eltenia.kjk.k_n - 1
                        ' Case i reads row Include.Cmb_wv(i) of gpw, so cases are saved in the
                        ' order Cmb_wv lists them. The label joins the numbers without padding: j
                        ' = 0, i = 0 gives $1列目  ケース1. For example, Cmb_wv(0) = 2 makes the first
                        ' case come from gpw(2, j).
                        wkstr = ValToStr(Include.Eltenia.gpw(Include.Cmb_wv(i), j).Kju.ns, "#0", 10) & "     $" & (j + 1) & "列目  ケース" & (i + 1)
                        F_WriteLine(strm, wkstr, SID)

                        ' Each case and pile writes its segment count, then one row per segment
                        ' with two position-load pairs in width 10. A count of 0 writes no rows.
                        For k = 0 To Include.Eltenia.gpw(Include.Cmb_wv(i), j).Kju.ns - 1
                            wkstr = ValToStr(Include.Eltenia.gpw(Include.Cmb_wv(i), j).Kju.ci(k), "##0.000", 10) & ValToStr(Include.Eltenia.gpw(Include.Cmb_wv(i), j).Kju.Qi(k), "##0.000", 10) & ValToStr(Include.Eltenia.gpw(Include.Cmb_wv(i), j).Kju.cj(k), "##0.000", 10) & ValToStr(Include.Eltenia.gpw(Include.Cmb_wv(i), j).Kju.Qj(k), "##0.000", 10)
                            F_WriteLine(strm, wkstr, SID)

                        Next
                    Next j
                Next

                ' 部分係数
                wkstr = "$部分係数"
                F_WriteLine(strm, wkstr, SID)
                ' Only element 2 of each factor array is saved. Three groups by two sets by ten
                ' lines gives 60 lines, two of those lines per set carrying two values each.
                For i = 0 To 2
                    For j = 0 To 1
                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).Gko(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)

                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).GKh(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)

                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).GPk(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)


                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).Gqk(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)


                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).Gak(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)

                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).Gc0(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)

                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).Gn0(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)

                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).Gh1(2), "#0.00", 10) & ValToStr(Include.Eltenia.BK(i).Gn(j).Gh2(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)

                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).Ga1(2), "#0.00", 10) & ValToStr(Include.Eltenia.BK(i).Gn(j).Ga2(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)

                        wkstr = ValToStr(Include.Eltenia.BK(i).Gn(j).Ga3(2), "#0.00", 10) & ValToStr(Include.Eltenia.BK(i).Gn(j).Ga4(2), "#0.00", 10)
                        F_WriteLine(strm, wkstr, SID)

                    Next j
                Next i

                ' KK writes five single-value lines for each of its three entries, 15 lines, again
                ' taking only element 2.
                For i = 0 To 2
                    wkstr = ValToStr(Include.Eltenia.KK(i).Gko(2), "#0.00", 10)
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = ValToStr(Include.Eltenia.KK(i).GKh(2), "#0.00", 10)
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = ValToStr(Include.Eltenia.KK(i).GPk(2), "#0.00", 10)
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = ValToStr(Include.Eltenia.KK(i).Gqk(2), "#0.00", 10)
                    F_WriteLine(strm, wkstr, SID)

                    wkstr = ValToStr(Include.Eltenia.KK(i).Gak(2), "#0.00", 10)
                    F_WriteLine(strm, wkstr, SID)

                Next i
                ' MK contributes two lines, element 2 of Gsc for entries 0 and 1.
                For i = 0 To 1
                    wkstr = ValToStr(Include.Eltenia.MK(i).Gsc(2), "#0.00", 10)
                    F_WriteLine(strm, wkstr, SID)

                Next i

                '*------- 工学応答スペクトル&固有周期 -------*
                wkstr = "$応答スペクトル＆固有周期"
                F_WriteLine(strm, wkstr, SID)
                ' Cal_Sp and Cal_Fp come before the blocks they switch on, so a reader knows which
                ' optional blocks follow.
                wkstr = ValToStr(Include.Eltenia.blg.Cal_Sp, "0", 11) & ValToStr(Include.Eltenia.blg.Cal_Fp, "0", 11)
                F_WriteLine(strm, wkstr, SID)

                ' Damping, time step and peak acceleration are written whatever Cal_Sp and Cal_Fp
                ' hold; the acceleration keeps five decimals.
                wkstr = ValToStr(Include.Eltenia.blg.Gensui, "#0.00", 11) & "     $減衰定数"
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.blg.Time_I, "#0.00", 11) & "     $時間間隔"
                F_WriteLine(strm, wkstr, SID)
                wkstr = ValToStr(Include.Eltenia.blg.max_Ag, "#0.00000", 11) & "     $最大加速度"
                F_WriteLine(strm, wkstr, SID)

                ' Any nonzero Cal_Sp writes the spectrum count and then np time-and-value rows; 0
                ' skips the block entirely, count line included.
                If Include.Eltenia.blg.Cal_Sp <> 0 Then
                    wkstr = ValToStr(Include.Eltenia.spc.np, "#0", 11)
                    F_WriteLine(strm, wkstr, SID)
                    For i = 0 To Include.Eltenia.spc.np - 1
                        wkstr = ValToStr(Include.Eltenia.spc.Tim(i), "##0.000", 11) & ValToStr(Include.Eltenia.spc.Gal(i), "##0.000", 11)
                        F_WriteLine(strm, wkstr, SID)

                    Next
                End If

                ' Any nonzero Cal_Fp writes the period data: a count, two lines per point, then
                ' three closing lines. Example: np = 3 gives 1 + 6 + 3 = 10 lines, and 0 skips all
                ' of them.
                If Include.Eltenia.blg.Cal_Fp <> 0 Then
                    wkstr = ValToStr(Include.Eltenia.blg.np, "#0", 11)
                    F_WriteLine(strm, wkstr, SID)
                    For i = 0 To Include.Eltenia.blg.np - 1
                        ' DrtH uses width 15 with eight decimals, the widest numeric field in this
                        ' section.
                        wkstr = ValToStr(Include.Eltenia.blg.DrtH(i), "##0.00000000", 15) & ValToStr(Include.Eltenia.blg.jsnH(i), "##0.000", 15)
                        F_WriteLine(strm, wkstr, SID)

                        ' Njsn(i) is appended as is, without a ValToStr format or width, so its
                        ' length on the line follows from its value alone.
                        wkstr = ValToStr(Include.Eltenia.blg.mdKr(i), "##0.000", 15) & ValToStr(Include.Eltenia.blg.mdWr(i), "##0.000", 15) & ValToStr(Include.Eltenia.blg.mdTs(i), "##0.000", 15) & Include.Eltenia.blg.Njsn(i)
                        F_WriteLine(strm, wkstr, SID)

                    Next
                    ' Cmb_Fpc, GalData and SndData are written only inside this block, so they are
                    ' absent whenever Cal_Fp is 0.
                    wkstr = ValToStr(Include.Eltenia.blg.Cmb_Fpc, "0", 11)
                    F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.blg.GalData, "##0.000", 11)
                    F_WriteLine(strm, wkstr, SID)
                    wkstr = ValToStr(Include.Eltenia.blg.SndData, "##0.000", 11)
                    F_WriteLine(strm, wkstr, SID)
                End If

                wkstr = "$任意点の断面力"
                F_WriteLine(strm, wkstr, SID)
                For i = 0 To Include.Eltenia.kjk.k_n - 1
                    ' For each pile, the point count comes first, then one position per line; np =
                    ' 0 leaves only the count.
                    wkstr = ValToStr(Include.Eltenia.pD(i).np, "#0", 8)
                    F_WriteLine(strm, wkstr, SID)

                    For j = 0 To Include.Eltenia.pD(i).np - 1
                        wkstr = ValToStr(Include.Eltenia.pD(i).Dp(j), "##0.000", 8)
                        F_WriteLine(strm, wkstr, SID)

                    Next
                Next


                ' Closing flushes the buffered text and releases the handle on the work file,
                ' which has to happen before it is moved or swapped in. The Using block's later
                ' dispose then acts on a writer that is already closed.
                strm.Close()
                ' File.Replace needs the destination to exist, and File.Move raises an error if
                ' the destination already exists, so the branch picks whichever call fits the
                ' current state.
                If File.Exists(SaveFileName) Then
                    ' Passing Nothing as the backup name means no backup copy of the old target is
                    ' kept; the work file takes the target's name and no longer exists under its
                    ' own name.
                    File.Replace(SaveFileName & ".tmp", SaveFileName, Nothing)
                Else
                    File.Move(SaveFileName & ".tmp", SaveFileName)
                End If
                ' Reached only after the file has been placed, so a failure while writing or
                ' moving skips this copy as well as the updates below.
                CWs.Copy(Include.Eltenia)
                ' A nonzero SW still writes the file and the copy, but leaves the stored path, the
                ' title and Dirty untouched.
                If SW = 0 Then
                    'ファイル選択リスト表示
                    GetFilePath(SaveFileName, ELTENIA_FPATH, ELTENIA_FTitle)
                    ' Left drops the last four characters of the title: a title such as sample.txt
                    ' becomes sample, with the product name and a dash placed in front of it.
                    frmMain.Text = "鋼管式防波堤2007 - " & Left(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4)
                    ' Cleared only here, after a successful write with SW = 0.
                    FState.Dirty = 0
                End If
            End Using

        Catch ex As Exception
            ' Any exception from opening or writing ends up here and the user is told. The
            ' copy, the stored path, the title and Dirty stay as they were, and the existing
            ' file keeps its previous contents.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub
#End Region


End Module
