' Validates the shared Eltenia design data before a calculation and resets it for a new design.
' Chk_Data runs its checks in a fixed order and stops at the first failure. On failure it fills
' ErrIndex, ErNumber, the message ErMsgMoji and the title ErMsgTitl, then returns 1; it returns 0
' when every check passes, so callers read the message globals only after a nonzero result.
' Passing sw = 0 adds run-time checks on tide cases, chloride inputs, curtain-wall return waves
' and external force positions. ChkSpc_Data reports the spectrum and natural-period flags the same
' way, and FileNew clears Eltenia and CWs, reloads a template and points the file name at an
' untitled file.
Partial Module FILE_IO

    ''' <summary>
    ''' Declared without bounds, so it stays Nothing until an array is assigned to it.
    ''' </summary>
    Public RecentFile() As ToolStripMenuItem
    Public FState As FormState

    Public Const ThisApp As String = "VELNONIA"
    Public Const ThisKey As String = "Recent Files"

    ''' <summary>
    ''' Returns 0 when the data passes, or 1 at the first failed check with the error globals set.
    ''' sw = 0 also enables the run-time block further down; any other value skips it.
    ''' </summary>
    Public Function Chk_Data(ByVal sw As Integer) As Integer
        '*** 初期チェック ***'
        Dim i, j, k, wsw, sf As Integer
        ' One flag per input screen that needs revisiting: index 0 is basic conditions part 2, 1
        ' is wave conditions and 2 is soil conditions, matching the names appended to the message
        ' below. The flags are collected first so that one message can list several screens.
        Dim ksw(2) As Integer


        ' wsw starts at 1 and drops to 0 as soon as any point has yy equal to zero, so the error
        ' fires when no point lies at the origin. With np = 0 the loop never runs and the error
        ' fires as well.
        wsw = 1
        For i = 0 To Eltenia.jbk.np - 1
            If Eltenia.jbk.yy(i) = 0 Then wsw = 0
        Next
        If wsw = 1 Then
            ErrIndex = 0
            ErNumber = 1
            ErMsgMoji = "上部工構成点と原点位置が一致しません"
            ErMsgTitl = "入力エラー"
            Return 1
        End If
        '########################################################'

        If (Eltenia.kjk.jkt >= 2) And (Eltenia.kjk.k_n > 1) Then
            ErrIndex = 0
            ErNumber = 1
            ErMsgMoji = "「チャンの方法」「C型地盤」「S型地盤」では２本以上の鋼材構造物は計算できません"
            ErMsgTitl = "入力エラー"
            Return 1
        End If

        ' And binds tighter than Or, so this reads bsw = 0 Or (bsw <> 0 And k_n > 1). The
        ' longitudinal spacing knk must therefore be positive whenever bsw is 0 or there are
        ' several rows.
        If Eltenia.kjk.bsw = 0 Or Eltenia.kjk.bsw <> 0 And Eltenia.kjk.k_n > 1 Then
            If Eltenia.kus.knk <= 0 Then
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "縦断方向間隔が入力できておりません"
                ErMsgTitl = "入力エラー"
                Return 1
            End If
        End If
        '########################################################'
        ksw(0) = 0
        ksw(1) = 0
        ksw(2) = 0

        ''''上部工天端高の設定チェック'''
        If Eltenia.kjk.bsw = 0 Then
            If Eltenia.kjk.jkt >= 2 Then ksw(0) = 1 ' ミッチェルの方法・３次元フーチング構造 dsw=3,4
        Else
            ' The nested single-line If sets ksw(1) only when swa is 1 or 3 and swb is also 2.
            If Eltenia.njk.swa = 1 Or Eltenia.njk.swa = 3 Then If Eltenia.njk.swb = 2 Then ksw(1) = 1
        End If

        ''''''''''''''''''埋込み杭の選択チェック''''''''''''''''''
        If Eltenia.kjk.ssw = 2 Then 'H19港湾なら
            If Eltenia.kuk.dsw = 3 Then '埋込み杭が選択されていれば
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "港湾基準（H19）では埋込み杭は選択できません"
                ErMsgTitl = "入力エラー"
                Return 1
            End If
        End If
        ''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Eltenia.kjk.jkt = 3 Or Eltenia.kjk.jkt = 4 Then '長方形または３次元フーチングの場合
            ' cs_sw is indexed by jkt - 3, so jkt = 3 reads cs_sw(0) and jkt = 4 reads cs_sw(1).
            ' Mode 0 needs Kcs, mode 1 needs N_a or N_z, and mode 2 needs Nas or Nzs to be
            ' positive. Each failure flags the soil screen.
            If Eltenia.Dos.cs_sw(Eltenia.kjk.jkt - 3) = 0 Then '断面積
                If Eltenia.Dos.Kcs <= 0 Then ksw(2) = 1
            Else
                If Eltenia.Dos.cs_sw(Eltenia.kjk.jkt - 3) = 1 Then '1方向あたりの半幅を入力
                    If Eltenia.kjk.jkt = 3 Then ' 1方向あたりの半幅
                        If Eltenia.Dos.N_a <= 0 Then ksw(2) = 1
                    Else
                        If Eltenia.Dos.N_z <= 0 Then ksw(2) = 1
                    End If
                ElseIf Eltenia.Dos.cs_sw(Eltenia.kjk.jkt - 3) = 2 Then '1方向あたりの杭間隔を入力
                    If Eltenia.kjk.jkt = 3 Then ' 1方向あたりの間隔
                        If Eltenia.Dos.Nas <= 0 Then ksw(2) = 1
                    Else
                        If Eltenia.Dos.Nzs <= 0 Then ksw(2) = 1
                    End If
                End If
            End If
        End If

        sf = 0
        For i = 0 To 2
            sf = sf + ksw(i)
        Next i

        If sf <> 0 Then
            ErrIndex = 0
            ErNumber = 1
            ErMsgTitl = "入力エラー"
            ' Each flagged screen name goes on its own line after the header, so flags 0 and 2
            ' produce the header plus the basic-conditions and soil-conditions names.
            ErMsgMoji = "設定が正しくありませんので次の画面をチェックして下さい" & vbCr & vbCr
            For i = 0 To 2
                If ksw(i) <> 0 Then
                    If i = 0 Then ErMsgMoji = ErMsgMoji & vbCr & "基本条件－条件その２"
                    If i = 1 Then ErMsgMoji = ErMsgMoji & vbCr & "波条件"
                    If i = 2 Then ErMsgMoji = ErMsgMoji & vbCr & "土質条件"
                End If
            Next i
            Return 1
        End If
        '########################################################'
        sf = 0
        ' Scans every enabled slot (sw nonzero) of gai(0) and gai(1), four by two each. A slot
        ' with a blank name and both vv and hh zero counts as unused and is skipped. A blank name
        ' with a value, or a name with both values zero, sets sf. Exit For only leaves the k loop,
        ' but sf is never cleared afterwards, so one bad slot is enough to fail.
        For i = 0 To 1
            For j = 0 To 3
                For k = 0 To 1
                    If Eltenia.gai(i).sw(j, k) <> 0 Then
                        If Eltenia.gai(i).NM(j, k) = "" Then
                            If Eltenia.gai(i).vv(j, k) = 0 And Eltenia.gai(i).hh(j, k) = 0 Then
                                ' The label sits just before Next k, so the jump simply moves on
                                ' to the next slot.
                                GoTo NEXTPOINT
                            Else
                                sf = 1 : Exit For
                            End If
                        Else
                            If Eltenia.gai(i).vv(j, k) = 0 And Eltenia.gai(i).hh(j, k) = 0 Then
                                sf = 1 : Exit For
                            End If
                        End If
                    End If
NEXTPOINT:
                Next k
            Next j
        Next i
        ' One generic message is reported; the failing slot is not identified.
        If sf <> 0 Then
            ErrIndex = 0
            ErNumber = 1
            ErMsgMoji = "その他外力の入力が正しくありません"
            ErMsgTitl = "入力エラー"
            Return 1
        End If
        '########################################################'

        If Eltenia.kjk.k_n = 1 And Eltenia.kjk.ssw = 2 Then '１本杭構造およびH19港湾基準で
            If Eltenia.snd.sw_snd <> 0 Then
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "杭列数が１本の場合、固有周期による地震波形の算定はできません"
                ' The title differs from the other checks, but the return value is still 1, so the
                ' caller sees a failure like any other.
                ErMsgTitl = "注意"
                Return 1
            End If
        End If

        ''''腐食速度の始点チェック''''
        If Eltenia.kjk.sw_Hky = 0 Then
            sf = 1
        Else
            sf = 0
        End If
        For i = sf To 1
            For k = 0 To Eltenia.kjk.k_n - 1
                ' The Then branch is empty, so the error is raised unless the first start level
                ' StLv(0) matches lv(1) within 0.0001 and the set has a nonzero point count np.
                If Math.Abs(Eltenia.Fsk2(i, k).StLv(0) - Eltenia.kjk.lv(1)) < 0.0001 And Eltenia.Fsk2(i, k).np <> 0 Then
                Else
                    ErrIndex = 0
                    ErNumber = 1
                    ErMsgMoji = "次の腐食速度の開始位置が上部工下面高と一致しません"
                    If i = 0 Then
                        ErMsgMoji = ErMsgMoji & vbCr & "補強－腐食しろ"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭寸法－腐食"
                    End If
                    ErMsgTitl = "入力エラー"
                    ' When bsw = 1, row 0 is named as the steel pipe sheet pile rather than as a
                    ' numbered pile row. This labelling repeats in every per-row message below.
                    If Eltenia.kjk.bsw = 1 And k = 0 Then
                        ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                    End If
                    Return 1
                End If
                ' Start levels must fall strictly from one point to the next; equal neighbours
                ' also fail.
                For j = 1 To Eltenia.Fsk2(i, k).np - 1
                    If Eltenia.Fsk2(i, k).StLv(j - 1) <= Eltenia.Fsk2(i, k).StLv(j) Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "次の腐食上限の標高が正しく入力されておりません"
                        If i = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "補強－腐食しろ"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭寸法－腐食"
                        End If
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And k = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                        End If
                        Return 1
                    End If
                    ' The pile tip elevation is lv(1) minus (sb - sc) times the cosine of the
                    ' angle sd in degrees. With lv(1) = 3, sb = 20, sc = 1 and sd = 0 the tip is 3
                    ' - 19 = -16; with sd = 60 it is 3 - 9.5 = -6.5. Each later start level must
                    ' lie above the tip by at least 0.001.
                    If Eltenia.kjk.lv(1) - (Eltenia.kus.sb(k) - Eltenia.kus.sc(k)) * Math.Cos(Eltenia.kus.sd(k) * Math.PI / 180) >= Eltenia.Fsk2(i, k).StLv(j) Or Math.Abs(Eltenia.kjk.lv(1) - (Eltenia.kus.sb(k) - Eltenia.kus.sc(k)) * Math.Cos(Eltenia.kus.sd(k) * Math.PI / 180) - Eltenia.Fsk2(i, k).StLv(j)) < 0.001 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "次の腐食上限の標高が正しく入力されておりません"
                        If i = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "補強－腐食しろ"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭寸法－腐食"
                        End If
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And k = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                        End If
                        Return 1
                    End If

                Next j

            Next k
        Next i

        ' The checks inside this block run only for sw = 0; the geometry, pile, soil and
        ' reinforcement checks after its End If run for any sw.
        If sw = 0 Then '実行時チェック

            ''''''港湾基準の場合には、必ず、上部工上面位置を作用させるチェック''''''
            If Eltenia.kjk.Ksw(0) <> 1 And Eltenia.kjk.Ksw(0) <> 2 And Eltenia.kjk.Ksw(1) <> 1 And Eltenia.kjk.Ksw(1) <> 2 And
                Eltenia.kjk.Ksw(2) <> 1 And Eltenia.kjk.Ksw(2) <> 2 And Eltenia.kjk.Ksw(3) <> 1 And Eltenia.kjk.Ksw(3) <> 2 Then
                ' Reached when none of Ksw(0) to Ksw(3) equals 1 or 2, that is, when no tide case
                ' uses either of those settings.
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "潮位が検討されていません"
                ErMsgTitl = "設定エラー"
                Return 1
            End If
            '''''''''''''''''''　上部工上面の作用位置チェック'''''''''''''''''''
            Dim cpmsw As Integer = 0
            ' The material inputs are checked only when ssw is nonzero. For bsw = 0 they are
            ' always checked; for bsw = 1 only with several rows and sw_Hky above zero.
            If Eltenia.kjk.ssw <> 0 Then
                If Eltenia.kjk.bsw = 0 Then
                    ''塩化物イオン濃度が入力されているかをチェック''''
                    If Eltenia.GNs.sw_sg(2) = 2 Then
                        ' When sw_sg(2) is 2, Clim, C0, Dk and D0 must all be nonzero, and W_C
                        ' must be too when SW_DDCAL is set. Only after that is Wlim checked, so a
                        ' missing chloride value is reported before a missing limit.
                        If Eltenia.GNs.Clim = 0 Or Eltenia.GNs.C0 = 0 Or Eltenia.GNs.Dk = 0 Or Eltenia.GNs.D0 = 0 Or
                            (Eltenia.GNs.SW_DDCAL <> 0 And Eltenia.GNs.W_C = 0) Then
                            ErrIndex = 0
                            ErNumber = 1
                            ErMsgMoji = "塩化物イオン濃度に関する諸元が入力されていません"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        Else
                            If Eltenia.GNs.Wlim = 0 Then
                                ErrIndex = 0
                                ErNumber = 1
                                ErMsgMoji = "使用限界に関する諸元が入力されていません"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        End If
                    End If
                    '##########################################'
                    If Eltenia.GNs.sw_sg(0) = 2 And Eltenia.GNs.Wlim = 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "使用限界に関する諸元が入力されていません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If
                ElseIf Eltenia.kjk.bsw = 1 Then
                    ' These are the same two checks as in the bsw = 0 branch, repeated for this
                    ' case, so a change to one copy has to be mirrored in the other.
                    If Eltenia.kjk.k_n > 1 And Eltenia.kjk.sw_Hky > 0 Then
                        ''塩化物イオン濃度が入力されているかをチェック''''
                        If Eltenia.GNs.sw_sg(2) = 2 Then
                            If Eltenia.GNs.Clim = 0 Or Eltenia.GNs.C0 = 0 Or Eltenia.GNs.Dk = 0 Or Eltenia.GNs.D0 = 0 Or
                                (Eltenia.GNs.SW_DDCAL <> 0 And Eltenia.GNs.W_C = 0) Then
                                ErrIndex = 0
                                ErNumber = 1
                                ErMsgMoji = "塩化物イオン濃度に関する諸元が入力されていません"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            Else
                                If Eltenia.GNs.Wlim = 0 Then
                                    ErrIndex = 0
                                    ErNumber = 1
                                    ErMsgMoji = "使用限界に関する諸元が入力されていません"
                                    ErMsgTitl = "入力エラー"
                                    Return 1
                                End If
                            End If
                        End If
                        '############################################################################################'
                        If Eltenia.GNs.sw_sg(0) = 2 And Eltenia.GNs.Wlim = 0 Then
                            ErrIndex = 0
                            ErNumber = 1
                            ErMsgMoji = "使用限界に関する諸元が入力されていません"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                    End If
                End If
            End If
            ''''''カーテン版がある場合、引き波を１つ以上考慮するチェック
            If Eltenia.kjk.bsw = 0 And Eltenia.kjk.sw_Cwl = 0 Then
                ' Counts tide cases whose Ksw is neither 3 nor 4 and whose sw2 is 1; one such case
                ' is enough to pass. The check applies only with bsw = 0, sw_Cwl = 0 and a nonzero
                ' ccl.
                If Eltenia.cwl.ccl <> 0 Then
                    sf = 0
                    For i = 0 To 3
                        If Eltenia.kjk.Ksw(i) <> 3 And Eltenia.kjk.Ksw(i) <> 4 Then
                            If Eltenia.njk.sw2(i) = 1 Then sf = sf + 1
                        End If
                    Next i
                    If sf = 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "カーテン版の検討を内外で行う場合、検討する潮位のいずれかは引き波を検討して下さい"
                        ErMsgTitl = "設定エラー"
                        Return 1
                    End If
                End If
            End If
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            '''その他外力の位置チェック
            For i = 0 To n_wv - 1
                ' For each of the n_wv combinations, Cmb_wv(i) selects the gpw entry for every
                ' row. ci(0) is the top of the first load segment and cj(ns - 1) the bottom of the
                ' last; rows with ns = 0 are skipped.
                For k = 0 To Eltenia.kjk.k_n - 1
                    If k = 0 Then
                        If Eltenia.gpw(Cmb_wv(i), k).Kju.ns > 0 Then
                            ' Row 0's loads must stay at or below lv(0), the superstructure top.
                            ' Their lowest point is then bounded by lv(2), the curtain wall
                            ' bottom, when bsw = 0 and khat_sw = 0, and by the row's top soil
                            ' level hh(0) otherwise.
                            If Eltenia.gpw(Cmb_wv(i), k).Kju.ci(0) > Eltenia.kjk.lv(0) Then
                                ErrIndex = 0
                                ErNumber = 1
                                ErMsgMoji = "上部工天端高より大きい作用位置が設定されています"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            Else
                                If Eltenia.kjk.bsw = 0 Then
                                    If Eltenia.kjk.khat_sw = 0 Then
                                        If Eltenia.gpw(Cmb_wv(i), k).Kju.cj(Eltenia.gpw(Cmb_wv(i), k).Kju.ns - 1) < Eltenia.kjk.lv(2) Then
                                            ErrIndex = 0
                                            ErNumber = 1
                                            ErMsgMoji = "カーテン版下端高より小さい作用位置が設定されています"
                                            ErMsgTitl = "入力エラー"
                                            Return 1
                                        End If
                                    Else
                                        If Eltenia.gpw(Cmb_wv(i), k).Kju.cj(Eltenia.gpw(Cmb_wv(i), k).Kju.ns - 1) < Eltenia.jib(k).hh(0) Then
                                            ErrIndex = 0
                                            ErNumber = 1
                                            ErMsgMoji = "杭の土層最上限の標高より小さい作用位置が設定されています"
                                            ErMsgTitl = "入力エラー"
                                            Return 1
                                        End If
                                    End If
                                Else
                                    If Eltenia.gpw(Cmb_wv(i), k).Kju.cj(Eltenia.gpw(Cmb_wv(i), k).Kju.ns - 1) < Eltenia.jib(k).hh(0) Then
                                        ErrIndex = 0
                                        ErNumber = 1
                                        ErMsgMoji = "杭の土層最上限の標高より小さい作用位置が設定されています"
                                        ErMsgTitl = "入力エラー"
                                        Return 1
                                    End If
                                End If
                            End If
                        End If
                    Else
                        'mチェック追加(2010/11/01)
                        If Eltenia.kjk.khat_sw <> 0 Then
                            ' Rows after the first are checked only when khat_sw is nonzero, and
                            ' against lv(1), the superstructure bottom, instead of lv(0).
                            If Eltenia.gpw(Cmb_wv(i), k).Kju.ns > 0 Then
                                If Eltenia.gpw(Cmb_wv(i), k).Kju.ci(0) > Eltenia.kjk.lv(1) Then
                                    ErrIndex = 0
                                    ErNumber = 1
                                    ErMsgMoji = "上部工下端高より大きい作用位置が設定されています"
                                    ErMsgTitl = "入力エラー"
                                    Return 1
                                Else
                                    If (Eltenia.kjk.khat_sw <> 0) And (Eltenia.gpw(Cmb_wv(i), k).Kju.ns > 0) Then
                                        If Eltenia.gpw(Cmb_wv(i), k).Kju.cj(Eltenia.gpw(Cmb_wv(i), k).Kju.ns - 1) < Eltenia.jib(k).hh(0) Then
                                            ErrIndex = 0
                                            ErNumber = 1
                                            ErMsgMoji = "杭の土層最上限の標高より小さい作用位置が設定されています"
                                            ErMsgTitl = "入力エラー"
                                            Return 1
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                Next k
            Next i
            '''''''''''''''''''''''''''''''''''''''''''''

        End If

        ' Compares row 0's top soil level with the mound height lv(3); equal values pass.
        If Eltenia.jib(0).hh(0) > Eltenia.kjk.lv(3) Then
            ErrIndex = 0
            ErNumber = 1
            ErMsgMoji = "鋼材の土層最上限の標高はマウンド高よりも高い位置に入力されています"
            ErMsgTitl = "入力エラー"
            Return 1
        End If

        If Eltenia.kjk.bsw = 0 Then
            '#### 単杭および標準の場合はカーテン版下端位置のチェック ####'
            If Eltenia.kjk.lv(2) < Eltenia.kjk.lv(3) Then  'カーテン版下端位置
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "カーテン版の下端位置がマウンド高よりも低い位置に設定されています"
                ErMsgTitl = "入力エラー"
                Return 1
            End If
            '##############################################################'
        Else
            '#### 鋼管矢板の場合はカーテン版下端位置のチェック（波圧作用範囲内にないことをチェック） ####'
            If (Eltenia.kjk.lv(3) <> Eltenia.kjk.lv(4)) And (Eltenia.jib(0).hh(0) <= Eltenia.kjk.lv(3)) And (Eltenia.jib(0).hh(0) > Eltenia.kjk.lv(4)) Then
                If (Eltenia.njk.swb = 1) Then
                    ErrIndex = 0
                    ErNumber = 1
                    ErMsgMoji = "鋼材の土層最上限位置が波圧作用範囲内に設定されています"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
            End If
            '##############################################################'
        End If

        ' The loop starts at row 1, so sa(0) is never tested. A spacing of zero passes; only
        ' negative values fail.
        For k = 1 To Eltenia.kjk.k_n - 1
            '杭間隔が負であればアウト'
            If Eltenia.kus.sa(k) < 0 Then
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "杭間隔が正しく入力されておりません"
                ErMsgTitl = "入力エラー"
                Return 1
            End If
        Next k
        '########################################################'
        For k = 0 To Eltenia.kjk.k_n - 1
            '杭長チェック
            If Eltenia.kus.sb(k) <= 0 Then
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "杭長が正しく入力されておりません"
                ErMsgTitl = "入力エラー"
                Return 1
            Else
                ' Kei_sw selects which dimensions are required: 0 needs sg and ta to be positive,
                ' and any other value needs H, B, t1 and t2 all positive.
                If Eltenia.kjk.Kei_sw = 0 Then
                    If Eltenia.kus.sg(k) <= 0 Or Eltenia.kus.ta(k) <= 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "杭寸法が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If
                Else
                    If Eltenia.kus.H(k) <= 0 Or Eltenia.kus.B(k) <= 0 Or Eltenia.kus.t1(k) <= 0 Or Eltenia.kus.t2(k) <= 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "杭寸法が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If
                End If
                ' A tl of 0 skips this check. Otherwise tl must satisfy 0 <= tl < sb, and for
                ' Kei_sw = 0 the dimension tb must also be positive.
                If Eltenia.kus.tl(k) <> 0 Then
                    If Eltenia.kus.tl(k) < 0 Or Eltenia.kus.tl(k) >= Eltenia.kus.sb(k) Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "断面変化位置が正しく入力されておりません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    Else
                        If Eltenia.kjk.Kei_sw = 0 Then
                            If Eltenia.kus.tb(k) <= 0 Then
                                ErrIndex = 0
                                ErNumber = 1
                                ErMsgMoji = "断面変化位置での杭寸法が入力されておりません"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        End If
                    End If
                End If
            End If
            '層チェック'
            If Eltenia.jib(k).ns = 0 Then
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "次の土質諸元が入力されておりません"
                ErMsgTitl = "入力エラー"
                ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                Return 1
            End If
            ' Layer tops must strictly decrease with depth. The message reports the 1-based layer
            ' number j + 1, so hh(1) >= hh(0) is reported as layer 2.
            For j = 1 To Eltenia.jib(k).ns - 1
                If Eltenia.jib(k).hh(j - 1) <= Eltenia.jib(k).hh(j) Then
                    ErrIndex = 0
                    ErNumber = 1
                    ErMsgMoji = "次の層上限の標高が正しく入力されておりません"
                    ErMsgTitl = "入力エラー"
                    If Eltenia.kjk.bsw = 1 And k = 0 Then
                        ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                    Else
                        ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                    End If
                    ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                    Return 1
                End If
            Next j
            '上部工下端位置との位置チェック'
            If Eltenia.kjk.lv(1) <= Eltenia.jib(k).hh(0) Then
                ' Equal levels also fail: the top soil level must lie strictly below lv(1).
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "次の層上限の標高に上部工下端以上の値が設定されております"
                ErMsgTitl = "入力エラー"
                If Eltenia.kjk.bsw = 1 And k = 0 Then
                    ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                Else
                    ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                End If
                Return 1
            End If
            '土質チェック'
            For j = 0 To Eltenia.jib(k).ns - 1
                ' Ksw(j) sets which value is required: 1 needs kh > 0, 5 needs ee > 0, and every
                ' other value needs at least one of nn, c0 and kk to be nonzero.
                If Eltenia.jib(k).Ksw(j) = 1 Then
                    If Eltenia.jib(k).kh(j) <= 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "次の層での土質諸元が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And k = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                        End If
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                        Return 1
                    End If
                ElseIf Eltenia.jib(k).Ksw(j) = 5 Then
                    If Eltenia.jib(k).ee(j) <= 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "次の層での土質諸元が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And k = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                        End If
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                        Return 1
                    End If
                Else
                    If Eltenia.jib(k).nn(j) = 0 And Eltenia.jib(k).c0(j) = 0 And Eltenia.jib(k).kk(j) = 0 Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "次の層での土質諸元が入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And k = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                        End If
                        ErMsgMoji = ErMsgMoji & vbCr & "層" & j + 1
                        Return 1
                    End If
                End If
            Next j
            ''杭下端位置は、土質地盤の一番下にある必要性あり（ある程度貫入していないと、杭長が無意味なので）'
            Dim temp As Double

            ' The tip elevation is computed as in the corrosion check, and the tip must lie below
            ' the top of the deepest layer by at least 0.001. With the deepest layer top at -15, a
            ' tip of -16 passes while a tip of -6.5 fails.
            temp = Eltenia.kjk.lv(1) - (Eltenia.kus.sb(k) - Eltenia.kus.sc(k)) * Math.Cos(Eltenia.kus.sd(k) * Math.PI / 180)
            If temp >= Eltenia.jib(k).hh(Eltenia.jib(k).ns - 1) Or Math.Abs(temp - Eltenia.jib(k).hh(Eltenia.jib(k).ns - 1)) < 0.001 Then
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "次の杭先端が最下層の土層を貫入しておりません"
                ErMsgTitl = "入力エラー"
                If Eltenia.kjk.bsw = 1 And k = 0 Then
                    ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                Else
                    ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                End If
                Return 1
            End If
            '''補強・補修位置関連チェック'''
            If Eltenia.kjk.sw_Hky <> 0 Then
                If Eltenia.Hky.Hky(k) <> 0 Then
                    If Eltenia.Hky.Hyoko(k, 0) > Eltenia.kjk.lv(1) Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "次の杭での補強・補修位置上限が上部工下端位置よりも大きな値になっています"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And k = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                        End If
                        Return 1
                    End If
                    If Eltenia.Hky.Hyoko(k, 1) < Eltenia.jib(k).hh(0) Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "次の杭での補強・補修位置下限が土層最上限位置よりも小きな値になっています"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And k = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                        End If
                        Return 1
                    End If
                    If Eltenia.Hky.Hyoko(k, 0) <= Eltenia.Hky.Hyoko(k, 1) Then
                        ErrIndex = 0
                        ErNumber = 1
                        ErMsgMoji = "次の杭での補強・補修位置上限と補強・補修位置下限が正しく入力されておりません"
                        ErMsgTitl = "入力エラー"
                        If Eltenia.kjk.bsw = 1 And k = 0 Then
                            ErMsgMoji = ErMsgMoji & vbCr & "鋼管矢板"
                        Else
                            ErMsgMoji = ErMsgMoji & vbCr & "杭" & k + 1 & "列目"
                        End If
                        Return 1
                    End If
                End If
            End If
            '''''''''''''''''''''
        Next k
        '########################################################'
        Return 0
    End Function
    '関連する固有周期の計算と加速度応答スペクトルの算定がされているかをチェック
    Public Function ChkSpc_Data()

        ' Applies only when ssw is 2 and sw_snd is nonzero. Both Cal_Sp and Cal_Fp must then be
        ' nonzero, and the spectrum flag is reported first. Otherwise the function returns 0 and
        ' leaves the error globals untouched.
        If Eltenia.kjk.ssw = 2 And Eltenia.snd.sw_snd <> 0 Then '波形による場合

            If Eltenia.blg.Cal_Sp = 0 Then
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "加速度応答スペクトルが計算されておりません"
                ErMsgTitl = "入力エラー"
                Return 1
            End If

            If Eltenia.blg.Cal_Fp = 0 Then
                ErrIndex = 0
                ErNumber = 1
                ErMsgMoji = "構造物の固有周期が計算されておりません"
                ErMsgTitl = "入力エラー"
                Return 1
            End If

        End If
        Return 0
    End Function

    Public Sub FileNew()

        Dim i As Integer
        Dim DWsw As Integer

        ' When SP_MODE is -1 the save prompt is skipped. Otherwise a SaveCheck result of 2 exits
        ' before anything is reset, leaving the current data and title as they were.
        If SP_MODE <> -1 Then
            DWsw = SaveCheck()
            If DWsw = 2 Then Exit Sub
        End If

        ' Eltenia and CWs are reset before the template is read, and every Cmb_n entry and SelPtnB
        ' are set to -1 before the load runs.
        Eltenia.Init()
        CWs.Init()
        For i = 0 To Cmb_n.Length - 1
            Cmb_n(i) = -1
        Next i

        SelPtnB = -1
        ' The blank design is loaded from the NEWFILE.ELTENIA template in ELTENIA_PATH.
        OpenFile_eltenia(ELTENIA_PATH & "\" & "NEWFILE" & ".ELTENIA", 1)

        frmMain.Text = "鋼管式防波堤2007 - 無題"

        ' These are set after loading, so they are the final values whatever the load sets. Saving
        ' then targets the untitled name in ELTENIA_PATH rather than the template.
        ELTENIA_FPATH = ELTENIA_PATH
        ELTENIA_FTitle = "UNTITLED.ws3"
    End Sub

End Module
