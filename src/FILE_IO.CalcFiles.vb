' Builds and exchanges fixed-layout text files, all in Shift-JIS, between this program and the
' external wkbrlt.exe, which works in ELTENIA_PATH. Spring data held in Eltenia is written line by
' line to a path the caller gives, while flag, time and job files are written under fixed names in
' the current directory. Before a run, Set_Hko_WPow rebuilds the shared arrays nami_no, n_yt_sw
' and Cmb_wv and the count n_wv from the wave switches. Run_ELTENIAFileCreate then clears old
' outputs, writes CAL_FILE, starts wkbrlt.exe and waits for it, after which WKB_FLG and kui_elm
' are read back. Each helper that touches ELTENIA_PATH first changes the process-wide drive and
' directory, so relative names resolve there and the directory stays changed for all later code.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.VisualBasic.FileIO

Partial Module FILE_IO

    '-----------------------------------------------------------------------
    '   中堀り杭の場合の、鋼管矢板＋鋼管杭の水平方向及び回転方向バネデーターの作成
    '
    '   Public Sub Write_B_KS_Data(StrFileName As String)
    '-----------------------------------------------------------------------
    Public Sub Write_B_KS_Data(ByVal StrFileName As String)

        Dim i, j, k As Integer
        Dim mLineData As String

        ' Any exception, whether from opening StrFileName or from a missing Eltenia entry, ends
        ' the sub without a message. The Using block still disposes the writer, so lines written
        ' before the failure stay in the file.
        Try
            'Shift JIS で出力する場合 
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter(StrFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

                '鋼管矢板のバネ定数
                For i = 0 To 2
                    '鋼管矢板の杭長の設定
                    mLineData = StrTool.ValToStr(2, "0", 10)
                    ' The count lines are literals that match the loop sizes: 2 here for the two j
                    ' entries, 3 for the k loop and 3 again in the pile section. Changing a loop
                    ' bound without its matching literal makes the header disagree with the
                    ' records that follow it.
                    sw.WriteLine(mLineData)
                    '列毎の鋼管矢板
                    For j = 0 To 1
                        mLineData = StrTool.ValToStr(3, "0", 10)
                        sw.WriteLine(mLineData)
                        '格子点ループ
                        For k = 0 To 2
                            ' Each grid point k emits 13 lines in this fixed order. One BK(i)
                            ' block is therefore 1 + 2 × (1 + 3 × 13) = 81 lines, and the three
                            ' blocks of this section total 243 lines.
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).BeT(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '鉄筋量（火災時も必要）
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).Pft(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '鋼管杭鋼材定数
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).Gko(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).Ako(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).Mko(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).Vko(k), "#0.00", 10)
                            ' Lines with several values join the formatted pieces with no
                            ' separator, so the column layout depends entirely on what ValToStr
                            ' returns for each piece.
                            sw.WriteLine(mLineData)
                            '補強材定数
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).GKh(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).AKh(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).MKh(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).VKh(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '鉄筋定数
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).GPk(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).APk(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).MPk(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).VPk(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '回転ばね定数
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).Gqk(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '塑性ヒンジに到達後の２次曲線の傾き
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).Gak(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '水平力P_のときの塑性ヒンジの塑性回転剛性
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).GPs(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '軸力0のときの全塑性回転時の剛性
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).Gc0(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '軸力A_のときの全塑性回転時の剛性
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).Gn0(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            'バネ定数
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).Gh1(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).Gh2(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '作用力
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).Ga1(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).Ga2(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                            '変位
                            mLineData = StrTool.ValToStr(Eltenia.BK(i).Gn(j).Ga3(k), "#0.00", 10) &
                                        StrTool.ValToStr(Eltenia.BK(i).Gn(j).Ga4(k), "#0.00", 10)
                            sw.WriteLine(mLineData)
                        Next k
                    Next j
                Next i

                '鋼管杭のバネ定数
                For j = 0 To 2
                    '横１列当たりの鋼管杭の本数設定
                    mLineData = StrTool.ValToStr(3, "0", 10)
                    sw.WriteLine(mLineData)
                    '縦方向に杭の本数ループ
                    For i = 0 To 2
                        '鋼管杭の水平バネ定数（杭の形が直線かＶ字型、杭の本数１本当たり１個の水平バネ定数がある）
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).BeT(i), "#0.00", 10)
                        ' Here j is the outer index and selects KK(j), while i walks the arrays,
                        ' the reverse of the BK section. Each of the three KK blocks is 1 + 3 × 13
                        ' = 40 lines, 120 in all.
                        sw.WriteLine(mLineData)
                        'パイルキャップとの剛結部の鋼材に生じる発生モーメントの最大値(鉄筋量)
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).Pft(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '鋼管杭鋼材定数( Ｇ.Ｋ.１－１ )
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).Gko(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).Ako(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).Mko(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).Vko(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '補強材定数
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).GKh(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).AKh(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).MKh(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).VKh(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '鉄筋定数
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).GPk(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).APk(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).MPk(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).VPk(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '鉄筋コンクリート製の鉄柱に対する塑性ヒンジの塑性モーメントをうける場合の塑性モーメント
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).Gqk(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '塑性ヒンジに到達後の２次曲線の傾き
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).Gak(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '水平力P_のときの塑性ヒンジの塑性回転剛性
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).GPs(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '軸力0のときの全塑性回転時の剛性
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).Gc0(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '軸力A_のときの全塑性回転時の剛性
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).Gn0(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        'バネ定数
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).Gh1(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).Gh2(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '作用力
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).Ga1(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).Ga2(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                        '変位
                        mLineData = StrTool.ValToStr(Eltenia.KK(j).Ga3(i), "#0.00", 10) &
                                    StrTool.ValToStr(Eltenia.KK(j).Ga4(i), "#0.00", 10)
                        sw.WriteLine(mLineData)
                    Next i
                Next j

                'マット部
                For i = 0 To 1
                    ' The mat part ends the file with two lines of three Gsc values each, so a
                    ' complete write is 243 + 120 + 2 = 365 lines.
                    mLineData = StrTool.ValToStr(Eltenia.MK(i).Gsc(0), "#0.00", 10) &
                                StrTool.ValToStr(Eltenia.MK(i).Gsc(1), "#0.00", 10) &
                                StrTool.ValToStr(Eltenia.MK(i).Gsc(2), "#0.00", 10)
                    sw.WriteLine(mLineData)
                Next i

                sw.Close()

            End Using
        Catch ex As Exception
            ' Callers get no return value or flag, so they cannot tell a full file from an empty
            ' or partial one.
            Exit Sub
        End Try

    End Sub


    '-----------------------------------------------------------------------
    '   新しい世界へ移った時の波の配列ポインターの再設定
    '   Public Sub Set_Hko_WPow()
    '-----------------------------------------------------------------------
    Public Sub Set_Hko_WPow(ByVal sw As Integer)
        ' Fills shared state: nami_no holds the wave index i, n_yt_sw a case code (0, 1, 10 or 11)
        ' and Cmb_wv a combination number. gai(0) and gai(1).sw(i, j) mark which pairs were added.
        Dim j, i, n_sw, mm, m As Integer

        ' All eight flags of both gai entries are cleared first, so only waves accepted by the two
        ' passes below end up marked.
        For i = 0 To 1  '. sw数
            For m = 0 To 3  '. 方向
                For j = 0 To 1
                    Eltenia.gai(i).sw(m, j) = 0
                Next j
            Next m
        Next i
        'sw = 0はEWの初期設定の時のみ
        '地盤安定時は、sw= 1
        '地震時の１波目は sw= 2
        '２波目   2
        '
        'sw = 0のときは、すべての７波を設定する
        n_sw = 0
        mm = -1
        ' First pass: every i whose Ksw is 1 or 2 adds an entry with n_yt_sw 0 and Cmb_wv 2i. It
        ' also adds a second entry with n_yt_sw 1 and Cmb_wv 2i + 1, unless njk.sw2(i) is 2.
        ' Example: Ksw = {1,0,2,0} and sw2 = {0,0,2,0} give (nami_no, n_yt_sw, Cmb_wv) = (0,0,0),
        ' (0,1,1) and (2,0,4), with n_sw = 3.
        For i = 0 To 3
            If Eltenia.kjk.Ksw(i) = 1 Or Eltenia.kjk.Ksw(i) = 2 Then
                If Eltenia.kjk.Ksw(i) = 2 Then mm = i
                ' ReDim Preserve raises the upper bound to n_sw before each write and keeps
                ' earlier entries. When no entry is added at all, the arrays keep their previous
                ' size and contents.
                ReDim Preserve nami_no(n_sw)
                ReDim Preserve n_yt_sw(n_sw)
                ReDim Preserve Cmb_wv(n_sw)
                nami_no(n_sw) = i
                n_yt_sw(n_sw) = 0
                Cmb_wv(n_sw) = i * 2
                Eltenia.gai(0).sw(i, 0) = 1
                n_sw = n_sw + 1
                If Eltenia.njk.sw2(i) <> 2 Then
                    ReDim Preserve nami_no(n_sw)
                    ReDim Preserve n_yt_sw(n_sw)
                    ReDim Preserve Cmb_wv(n_sw)
                    nami_no(n_sw) = i
                    n_yt_sw(n_sw) = 1
                    Cmb_wv(n_sw) = i * 2 + 1
                    Eltenia.gai(0).sw(i, 1) = 1
                    n_sw = n_sw + 1
                End If
            End If
        Next i

        ' Second pass: only waves with Ksw = 2 qualify. Each adds two entries, with n_yt_sw 10 and
        ' 11 and Cmb_wv 2i + 8 and 2i + 9, and marks gai(1). Continuing the example, i = 2 adds
        ' (2,10,12) and (2,11,13), so n_sw ends at 5.
        For i = 0 To 3
            If Eltenia.kjk.Ksw(i) = 2 Then
                ' And binds tighter than Or, and neither short-circuits. Inside this loop the test
                ' passes in three cases: ssw is not 2, sw_snd is 1 and all three ksu values are
                ' nonzero; or sw_snd is 0 and khData is nonzero; or ssw is 2 and khData is
                ' nonzero.
                If i <> -1 And (Eltenia.kjk.ssw <> 2 And (Eltenia.snd.sw_snd = 1 And Eltenia.snd.ksu(0) <> 0 And Eltenia.snd.ksu(1) <> 0 And Eltenia.snd.ksu(2) <> 0) Or Eltenia.snd.sw_snd = 0 And Eltenia.snd.khData <> 0) Or Eltenia.kjk.ssw = 2 And Eltenia.snd.khData <> 0 Then
                    ReDim Preserve nami_no(n_sw)
                    ReDim Preserve n_yt_sw(n_sw)
                    ReDim Preserve Cmb_wv(n_sw)
                    nami_no(n_sw) = i
                    n_yt_sw(n_sw) = 10
                    Cmb_wv(n_sw) = i * 2 + 8
                    n_sw = n_sw + 1
                    Eltenia.gai(1).sw(i, 0) = 1
                    ReDim Preserve nami_no(n_sw)
                    ReDim Preserve n_yt_sw(n_sw)
                    ReDim Preserve Cmb_wv(n_sw)
                    nami_no(n_sw) = i
                    n_yt_sw(n_sw) = 11
                    Cmb_wv(n_sw) = i * 2 + 9
                    n_sw = n_sw + 1
                    Eltenia.gai(1).sw(i, 1) = 1
                End If
            End If
        Next i

        ' A nonzero sw makes n_wv the new entry count. With sw = 0, n_wv keeps its earlier value.
        ' If that value is larger, the arrays grow to upper bound n_wv with default values in the
        ' new slots. If it is smaller, nothing is resized and n_wv counts fewer entries than were
        ' built.
        If sw <> 0 Then
            n_wv = n_sw
        Else
            If n_wv <> n_sw Then
                If n_wv > n_sw Then
                    ReDim Preserve nami_no(n_wv)
                    ReDim Preserve n_yt_sw(n_wv)
                    ReDim Preserve Cmb_wv(n_wv)
                End If
            End If
        End If

    End Sub
    '-----------------------------------------------------------------------
    '   計算用時刻データと計算データの保存
    '   Public Sub Save_TIME_AND_CAL_DATA()
    '-----------------------------------------------------------------------
    Public Sub Save_TIME_AND_CAL_DATA()

        '計算用時刻データの保存
        Save_CAL_DATA()
        ' CAL_DATA is written before TIMEDATE. Both go to ELTENIA_PATH.
        Save_TIME()

    End Sub


    '-----------------------------------------------------------------------
    '   計算付時刻データの保存
    '   Public Sub Save_TIME
    '-----------------------------------------------------------------------
    Public Sub Save_TIME()

        ' ChDir does not change the drive, so ChDrive must run first. The file below is opened by
        ' a relative name in ELTENIA_PATH.
        ChDrive(ELTENIA_PATH)    '. ドライブ移動
        ChDir(ELTENIA_PATH)  '. パス移動

        Try
            'Shift JIS で出力する場合 
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter("TIMEDATE", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                sw.WriteLine(Format(Now, "yy/MM/dd"))
                ' Format uses .NET custom patterns here, so hh is a 12-hour hour with no AM/PM
                ' marker: 15:04:05 is written as 03:04:05, and yy on the line above gives a
                ' two-digit year.
                sw.WriteLine(Format(Now, "hh:mm:ss"))
                sw.Close()
            End Using
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    '-----------------------------------------------------------------------
    '   計算データの保存
    '   Public Sub Save_CAL_DATA
    '-----------------------------------------------------------------------
    Public Sub Save_CAL_DATA()

        ' ChDrive and ChDir run outside the Try, so an invalid ELTENIA_PATH throws to the caller.
        ' Failures while opening or writing the file itself are swallowed.
        ChDrive(ELTENIA_PATH)    '. ドライブ移動
        ChDir(ELTENIA_PATH)  '. パス移動

        Try
            'Shift JIS で出力する場合 
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter("CAL_DATA", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' Left drops the last four characters of the title, so "SAMPLE.dat" becomes
                ' "SAMPLE". A title shorter than four characters makes Left throw; the writer was
                ' already opened with append False, so CAL_DATA is left empty.
                sw.WriteLine(Left(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4))
                sw.WriteLine(ELTENIA_FPATH)
                sw.Close()
            End Using
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    '-----------------------------------------------------------------------
    '   計算のフラグの作成
    '   Public Sub Save_CAL_FLG(i As Integer)
    '-----------------------------------------------------------------------
    Public Sub Save_CAL_FLG(ByVal i As Integer)

        ChDrive(ELTENIA_PATH)    '. ドライブ移動
        ChDir(ELTENIA_PATH)  '. パス移動

        Try
            'Shift JIS で出力する場合 
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter("CAL_FLG", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' The file holds only the flag i, passed through ValToStr with format "0" and 11
                ' as the last argument. It replaces any earlier CAL_FLG because append is False.
                sw.WriteLine(StrTool.ValToStr(i, "0", 11))
                sw.Close()
            End Using
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    '-----------------------------------------------------------------------
    '   計算のフラグの作成
    '   Public Sub Save_CHK_FLG(i As Integer)
    '-----------------------------------------------------------------------
    Public Sub Save_CHK_FLG(ByVal i As Integer)

        ChDrive(ELTENIA_PATH)    '. ドライブ移動
        ChDir(ELTENIA_PATH)  '. パス移動

        Try
            'Shift JIS で出力する場合 
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter("CHK_FLG.CAL", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' CHK_FLG.CAL carries the same flag line as CAL_FLG, followed by ELTENIA_FPATH on
                ' a second line.
                sw.WriteLine(StrTool.ValToStr(i, "0", 11))
                sw.WriteLine(ELTENIA_FPATH)
                sw.Close()
            End Using
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub

    '-----------------------------------------------------------------------
    '   計算データファイル（CAL_FILE）の作成
    '   Public Sub Save_CAL_FILE(n As Integer)
    '-----------------------------------------------------------------------
    Public Sub Save_CAL_FILE(ByVal n As Integer)

        ChDrive(ELTENIA_PATH)    '. ドライブ移動
        ChDir(ELTENIA_PATH)  '. パス移動

        Try
            'Shift JIS で出力する場合 
            Using sw As System.IO.StreamWriter = New System.IO.StreamWriter("CAL_FILE", False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' CAL_FILE repeats the two CAL_DATA lines: the title without its last four
                ' characters, then the path. It adds n as a third line in WriteLine's default
                ' integer text, so Run_ELTENIAFileCreate passes its n straight through.
                sw.WriteLine(Left(ELTENIA_FTitle, Len(ELTENIA_FTitle) - 4))
                sw.WriteLine(ELTENIA_FPATH)
                sw.WriteLine(n)
                sw.Close()
            End Using
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub
    '-----------------------------------------------------------------------
    '   最大荷重計算済みの場合下記ファイルの削除の後、WKBRLTを実行
    '   Public Sub Run_ELTENIAFileCreate(n As Integer)
    '-----------------------------------------------------------------------
    Public Sub Run_ELTENIAFileCreate(ByVal n As Integer)

        Dim obj1 As Process

        ' Nothing in this sub is inside a Try, so a failing ChDir, Kill or Process.Start
        ' propagates to the caller. Failures inside Save_CAL_FILE are still swallowed there.
        ChDrive(ELTENIA_PATH)    '. ドライブ移動
        ChDir(ELTENIA_PATH)  '. パス移動

        ' A nonzero n deletes the earlier result files listed below before the run. With n = 0
        ' they are kept, and the 0 is still written to CAL_FILE.
        If n <> 0 Then
            '最大荷重計算済みの場合下記ファイルの削除の後、WKBRLTを実行
            If Dir("*.sik", Microsoft.VisualBasic.FileAttribute.Normal) <> "" Then Kill("*.sik")
            If Dir("*.sjk", Microsoft.VisualBasic.FileAttribute.Normal) <> "" Then Kill("*.sjk")
            If Dir("*.csv", Microsoft.VisualBasic.FileAttribute.Normal) <> "" Then Kill("*.csv")
            If Dir("*.qqq", Microsoft.VisualBasic.FileAttribute.Normal) <> "" Then Kill("*.qqq")
            If Dir("KJ_MAX.DAT", Microsoft.VisualBasic.FileAttribute.Normal) <> "" Then Kill("KJ_MAX.DAT")
            If Dir("KJ_MAXA.DAT", Microsoft.VisualBasic.FileAttribute.Normal) <> "" Then Kill("KJ_MAXA.DAT")
            If Dir("KJ_MAXB.DAT", Microsoft.VisualBasic.FileAttribute.Normal) <> "" Then Kill("KJ_MAXB.DAT")
            If Dir("KUINKR.DAT", Microsoft.VisualBasic.FileAttribute.Normal) <> "" Then Kill("KUINKR.DAT")
        End If

        'CAL_FILEを作成する
        Save_CAL_FILE(n)
        'WKBRLT.EXEを実行する
        obj1 = Process.Start("wkbrlt.exe")
        ' The order matters: CAL_FILE is written first, then wkbrlt.exe is started by bare name
        ' after the ChDir. WaitForExit blocks this thread until the tool ends, so the files it
        ' writes can be read once this sub returns.
        obj1.WaitForExit()
        obj1.Close()
        obj1.Dispose()

    End Sub
    '-----------------------------------------------------------------------
    '   WKBRLTの終了を示すフラグのROM
    '   Public Function Read_WKB_FLG() As Integer
    '-----------------------------------------------------------------------
    Public Function Read_WKB_FLG() As Integer

        Dim StrWork As String

        ChDrive(ELTENIA_PATH)    '. ドライブ移動
        ChDir(ELTENIA_PATH)  '. パス移動

        Try
            Using sr As System.IO.StreamReader = New System.IO.StreamReader("WKB_FLG", System.Text.Encoding.GetEncoding("Shift-JIS"))

                '1行短において項目を読み込む
                StrWork = sr.ReadLine()
                ' Val reads only the leading number, so "0 end" gives 0 and a blank line gives 0.
                ' CInt then rounds, so "1.6" becomes 2.
                Read_WKB_FLG = CInt(Val(StrWork))

                sr.Close()
            End Using
        Catch ex As Exception
            ' A missing or unreadable WKB_FLG yields 1 instead of an exception, so callers see the
            ' same value as a file whose first line reads 1.
            Read_WKB_FLG = 1
            Exit Function
        End Try

    End Function

    '-----------------------------------------------------------------------
    '	ファイル　KUI_ELM　の読込
    '	Public Function Chk_Read_KUI_ELM() As Integer
    '-----------------------------------------------------------------------
    Public Function Chk_Read_KUI_ELM() As Integer

        Dim StrWork As String
        Dim i As Integer
        Dim ij(2) As Integer
        Dim Errk As Integer

        ' Errk is the zero-based column index read from the first line. Messages show it
        ' one-based.
        Errk = 0

        ChDrive(ELTENIA_PATH)    '. ドライブ移動
        ChDir(ELTENIA_PATH)  '. パス移動

        Try
            ' kui_elm is read as four lines: the column index, then three error flags in this
            ' order: section length, steel thickness and corrosion, and reinforcement thickness
            ' and corrosion.
            Using sr As System.IO.StreamReader = New System.IO.StreamReader("kui_elm", System.Text.Encoding.GetEncoding("Shift-JIS"))

                '1行短において項目を読み込む
                '1 
                StrWork = sr.ReadLine()
                Errk = CInt(Val(StrWork))
                '2 
                StrWork = sr.ReadLine()
                ij(0) = CInt(Val(StrWork))
                '3
                StrWork = sr.ReadLine()
                ij(1) = CInt(Val(StrWork))
                '4 
                StrWork = sr.ReadLine()
                ij(2) = CInt(Val(StrWork))

                sr.Close()
            End Using
        Catch ex As Exception
        End Try

        ' A failed read is swallowed and leaves the unread ij entries at 0, so a missing kui_elm
        ' reports no error. The flags are checked in order and only the first nonzero one is
        ' reported: the function then returns 1 and sets ErrIndex, ErNumber, ErMsgMoji and
        ' ErMsgTitl. When all three flags are zero, it returns the Integer default 0.
        If ij(0) <> 0 Then
            ErrIndex = 0
            ErNumber = 1 : ErMsgMoji = "部材の区間長に0.0以下の箇所があります"
            ' The sheet pile is named only when bsw = 1 and the column index is 0. Otherwise the
            ' message shows the column number one-based; + binds tighter than &, so Errk = 2 gives
            ' "杭3列目".
            If Eltenia.kjk.bsw = 1 And Errk = 0 Then
                ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
            Else
                ErMsgMoji = ErMsgMoji & vbCr & "杭" & Errk + 1 & "列目"
            End If
            ErMsgTitl = "入力エラー"
            Chk_Read_KUI_ELM = 1
            Exit Function
        End If
        If ij(1) <> 0 Then
            ErrIndex = 0
            ErNumber = 1 : ErMsgMoji = "鋼材の肉厚及び腐食に問題があります"
            If Eltenia.kjk.bsw = 1 And Errk = 0 Then
                ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
            Else
                ErMsgMoji = ErMsgMoji & vbCr & "杭" & Errk + 1 & "列目"
            End If
            ErMsgTitl = "入力エラー"
            Chk_Read_KUI_ELM = 1
            Exit Function
        End If
        If ij(2) <> 0 Then
            ErrIndex = 0
            ErNumber = 1 : ErMsgMoji = "補強材の肉厚及び腐食に問題があります"
            If Eltenia.kjk.bsw = 1 And Errk = 0 Then
                ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
            Else
                ErMsgMoji = ErMsgMoji & vbCr & "杭" & Errk + 1 & "列目"
            End If
            ErMsgTitl = "入力エラー"
            Chk_Read_KUI_ELM = 1
            Exit Function
        End If


    End Function

End Module
