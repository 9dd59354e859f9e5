' Loads three intermediate result files on form load and arranges the result tabs, panels, combo
' boxes and grid from them. The files are read in a fixed order, and any failure closes the form
' before anything is shown. Read_Rslt_Hni relies on N_Ptn and N_Kui, which Read_Rslt_Kui sets
' first. The readers fill the shared arrays Kek, KTk and KTg, and GK_SW from the last file chooses
' which Pnl_Tob panel appears. The underground-beam tab and the flat-plate tab are added or
' removed depending on whether their condition files open. OK saves cwall_cw.sik and then runs the
' intermediate-file creation, while Cancel only runs the creation.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Text
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    'マージ時追加

    Private Sub frmRslt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim wd() As String
        Dim sw_tab As Integer

        '中間結果ファイル読み込み
        If Read_Rslt_Kui() <> 0 Then
            ' Each reader returns nonzero when its file cannot be opened or any line cannot be
            ' parsed. The form then closes and loading stops, so no panel or grid is built from
            ' half-read data.
            MsgBox("杭計算結果ファイルが見つかりません", MsgBoxStyle.Critical, "エラー")
            Me.Close()
            Exit Sub
        End If
        If Read_Rslt_Hni() <> 0 Then
            ' This second reader also overwrites Kek(i).khi and Kek(i).heni, which the first
            ' reader already filled from CW_KEKKA.DAT, so the displacement file decides those
            ' values.
            MsgBox("杭頭変位計算結果ファイルが見つかりません", MsgBoxStyle.Critical, "エラー")
            Me.Close()
            Exit Sub
        End If
        If Read_Rslt_KTo() <> 0 Then
            MsgBox("杭頭部計算結果ファイルが見つかりません", MsgBoxStyle.Critical, "エラー")
            Me.Close()
            Exit Sub
        End If

        P_sw = 1      'マージ時追加

        ' Display pattern indices are reset to the first entry before the combo boxes and grid are
        ' filled below.
        D_ptn = 0       '表示パターンNo初期化
        D_ptk = 0
        D_ptg = 0
        '初期地上部・地中部選択
        'パネル（表示）位置とサイズ
        'Pnl_Topの位置とサイズを設定
        For i = 0 To Pnl_Tob.Length - 1
            ' Each Pnl_Tob panel sits directly under Pnl_gm100 and overlaps its border by one
            ' pixel. Only the panel whose index equals GK_SW (read from CW_RST_KT.DAT) is shown,
            ' so GK_SW 0 shows panel 0 and 1 shows panel 1.
            Pnl_Tob(i).Top = Pnl_gm100.Top + Pnl_gm100.Height - 1
            Pnl_Tob(i).Left = Pnl_gm100.Left - 1
            If GK_SW = i Then
                Pnl_Tob(i).Visible = True
            Else
                Pnl_Tob(i).Visible = False
            End If
        Next
        'Pnl_Chfの表示位置
        For i = 0 To Pnl_Chf.Length - 1
            ' All Pnl_Chf panels share one position under Pnl_gm400 and start hidden. One of them
            ' is made visible just below from kjk.ssw, and the flat-plate section may change that
            ' choice later.
            Pnl_Chf(i).Top = Pnl_gm400.Top + Pnl_gm400.Height - 1
            Pnl_Chf(i).Left = Pnl_gm400.Left - 1
            Pnl_Chf(i).Visible = False
        Next
        '杭頭条件（頭部ばね）
        Pnl_gm403.Top = Pnl_gm401.Top + Pnl_gm401.Height - 1
        ' Pnl_gm403 goes below Pnl_gm401 but is left-aligned with Pnl_gm400, not with Pnl_gm401.
        Pnl_gm403.Left = Pnl_gm400.Left - 1


        '杭頭ばねモデル(実長、剛体系)の選択
        If Include.Eltenia.kjk.ssw = 0 Then
            ' An ssw of 0 selects panel 0, and any other value selects panel 1.
            Pnl_Chf(0).Visible = True
        Else
            Pnl_Chf(1).Visible = True
        End If

        '連続地中梁 タブ追加
        sw_tab = 0
        ' sw_tab becomes 1 when Tab_P200 is already a page. The add and remove calls below then
        ' never add the tab twice or remove a tab that is absent.
        For i = 0 To Tab_Crslt.TabPages.Count - 1
            If Tab_Crslt.TabPages(i).Name = "Tab_P200" Then sw_tab = 1
        Next

        ' A return of 0 means the condition file was read. On any other result, the tab is removed
        ' further down if present.
        If FILE_IO_CW.OpenFile_CW_kg("cwall_kg.sik") = 0 Then
            If sw_tab = 0 Then
                ' With GK_SW 0 the tab is always added. Otherwise it is added only when at least
                ' one beam switch equals 2.
                If Cal_CWL.CWL.GK_SW = 0 Then
                    Tab_Crslt.TabPages.Add(Tab_P200)
                Else
                    '地中梁がある場合
                    k = 0
                    ' k counts how many of sw_Eg(0..1), sw_Hg(0..1) and sw_Sg(0..2) equal 2. For
                    ' example, sw_Eg = {2,0} with no other 2 gives k = 1, so the tab is added.
                    For i = 0 To 1
                        If Cal_CWL.CWL.sw_Eg(i) = 2 Then k = k + 1
                        If Cal_CWL.CWL.sw_Hg(i) = 2 Then k = k + 1
                    Next
                    For i = 0 To 2
                        If Cal_CWL.CWL.sw_Sg(i) = 2 Then k = k + 1
                    Next
                    If k <> 0 Then
                        Tab_Crslt.TabPages.Add(Tab_P200)
                    End If
                End If
            Else
                ' When the tab already exists, it is removed only if GK_SW is nonzero and no
                ' switch equals 2. With GK_SW 0 it stays.
                If Cal_CWL.CWL.GK_SW <> 0 Then
                    '地中梁がある場合
                    k = 0
                    For i = 0 To 1
                        If Cal_CWL.CWL.sw_Eg(i) = 2 Then k = k + 1
                        If Cal_CWL.CWL.sw_Hg(i) = 2 Then k = k + 1
                    Next
                    For i = 0 To 2
                        If Cal_CWL.CWL.sw_Sg(i) = 2 Then k = k + 1
                    Next
                    If k = 0 Then
                        Tab_Crslt.TabPages.Remove(Tab_P200)
                    End If
                End If
            End If
            ' This file is loaded before the panel layout and Dsp_Result_CWL below, which read
            ' from Cal_CWL.CWL.
            Call FILE_IO_CW.OpenFile_CWL("cwall_cw.sik")


            ' Pnl_Edt panels sit to the right of Pnl_gm500, and only the one whose index equals
            ' cw_ccl is shown.
            For i = 0 To Pnl_Edt.Length - 1
                Pnl_Edt(i).Top = Pnl_gm500.Top
                Pnl_Edt(i).Left = Pnl_gm500.Left + Pnl_gm500.Width - 1
                If Cal_CWL.CWL.cw_ccl = i Then
                    Pnl_Edt(i).Visible = True
                Else
                    Pnl_Edt(i).Visible = False
                End If
            Next
            For i = 0 To Pnl_CWb.Length - 1
                Pnl_CWb(i).Top = Pnl_gm500.Top + Pnl_gm500.Height - 1
                Pnl_CWb(i).Left = Pnl_gm500.Left - 1
                Pnl_CWb(i).Visible = False
            Next
            ' Exactly one Pnl_CWb panel is shown, chosen by two flags: GK_SW 0 gives panel 3 (ccl
            ' 0) or 2, and other values give panel 1 (ccl 0) or 0. Only in the second case is the
            ' beam combo Cmb_Lst(5) filled.
            If Cal_CWL.CWL.GK_SW = 0 Then
                If Include.Eltenia.cwl.ccl = 0 Then
                    Pnl_CWb(3).Visible = True
                Else
                    Pnl_CWb(2).Visible = True
                End If
            Else
                If Include.Eltenia.cwl.ccl = 0 Then
                    Pnl_CWb(1).Visible = True
                Else
                    Pnl_CWb(0).Visible = True
                End If
                Call Set_Cmb_CWg(Cmb_Lst(5))
            End If
            Call Dsp_Result_CWL()

        ElseIf sw_tab = 1 Then
            Tab_Crslt.TabPages.Remove(Tab_P200)
        End If
        '平板結果表示
        sw_tab = 0
        For i = 0 To Tab_CrstK.TabPages.Count - 1
            If Tab_CrstK.TabPages(i).Name = "Tab_P004" Then sw_tab = 1
        Next

        ' This follows the same add-or-remove pattern for Tab_P004 on Tab_CrstK. Here the tab is
        ' added whenever HKY_KG.SIK opens, with no switch count.
        If FILE_IO_Hk.OpenFile_Hky_kg("HKY_KG.SIK") = 0 Then

            If sw_tab = 0 Then Tab_CrstK.TabPages.Add(Tab_P004)

            Call FILE_IO_Hk.OpenFile_Hky("HKY_CW.SIK")

            ' KNum collects, in order, the indices of piles whose sw_Hky is 1, growing one slot at
            ' a time. For example, kui_n = 4 with flags {0,1,0,1} gives KNum = {1,3}, so combo
            ' position 1 maps to pile 3.
            l = 0
            For i = 0 To Cal_Hky.HkyKhn.kui_n - 1
                If Cal_Hky.KuiHky(i).sw_Hky = 1 Then
                    ReDim Preserve KNum(l)
                    KNum(l) = i
                    l = l + 1
                End If
            Next i
            ' This overrides the Pnl_Chf choice made earlier from kjk.ssw, so the flat-plate GK_SW
            ' wins when HKY_KG.SIK exists.
            If Cal_Hky.HkyKhn.GK_SW = 0 Then
                Pnl_Chf(0).Visible = True
                Pnl_Chf(1).Visible = False
            Else
                Pnl_Chf(0).Visible = False
                Pnl_Chf(1).Visible = True
            End If
            ' Cmb_Lst(4) is filled first because the joint combo that follows looks up its pile
            ' through KNum at Cmb_Lst(4).SelectedIndex.
            Call Set_Cmb_Kui_Hky(Cmb_Lst(4))
            '() 杭頭接合部ｾｯﾃｨﾝｸﾞ
            Call Set_Cmb_TKK(Cmb_Edt40, Cal_Hky.KuiHky(KNum(Cmb_Lst(4).SelectedIndex)).TKK)

        ElseIf sw_tab = 1 Then
            Tab_CrstK.TabPages.Remove(Tab_P004)
        End If

        ' Cmb_Lst(0) through Cmb_Lst(3) get the pile lists. The grid layout is then set before its
        ' data is written.
        D_ptn = 0
        For i = 0 To 3
            Call Set_Cmb_Kui(Cmb_Lst(i))
        Next i
        '杭計算結果グリッドテーブルセット
        Call Set_Grid_Kui_Rslt(GridofRslt)
        '(3)杭計算結果データ表示
        Call Set_Grid_Kui_Rslt_Data(GridofRslt)


    End Sub

    ''' <summary>
    ''' Unlike OK, this does not save cwall_cw.sik before the intermediate file is created.
    ''' </summary>
    Private Sub Bt_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '中間ファイル作成
        Call FILE_IO.Run_ELTENIAFileCreate(0)
        Me.Close()

    End Sub


    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        ' The save comes before Run_ELTENIAFileCreate, so the creation step runs after
        ' cwall_cw.sik is written.
        Call FILE_IO_CW.SaveFile_CWL("cwall_cw.sik")
        '中間ファイル作成
        Call FILE_IO.Run_ELTENIAFileCreate(0)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads CW_KEKKA.DAT line by line in a fixed layout, where each later count depends on earlier
    ''' values. Kek entries are reset with Init first, so a read that fails partway leaves only part
    ''' of the data filled. It returns 1 on any exception, such as a missing file, a short line or
    ''' an index out of range, and 0 otherwise.
    ''' </summary>
    Private Function Read_Rslt_Kui()
        Dim fname As String
        Dim wd() As String
        Dim i As Integer, l As Integer
        Dim j As Integer, k As Integer, lp As Integer, ltg As Integer
        Dim Dln As String

        fname = "CW_KEKKA.DAT"

        For i = 0 To Kek.Length - 1
            Kek(i).Init()
        Next
        Try
            'データ読込
            Using sr As New System.IO.StreamReader(fname, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dln = sr.ReadLine()
                ' Fields are split on single spaces, so positions count every space. Of this
                ' header, only fields 0, 1, 6, 7 and 8 are used.
                wd = (Dln.Split(" "))
                N_Ptn = Val(wd(0))                  'パターン数
                N_Kui = Val(wd(1))                  '杭種数
                j = Val(wd(6))                  '削孔ｶｰﾄ･根固め
                Nre_sw = Val(wd(7))                  '前回値有無 0:あり
                jrt_sw = Val(wd(8))                 '地震動 (0) or (1) 

                ' Each pattern block starts with one skipped line, then the load-case name, then a
                ' line with the water level and two switches.
                For i = 0 To N_Ptn - 1
                    Dln = sr.ReadLine()
                    Dln = sr.ReadLine()
                    Kek(i).WlName = Dln
                    Dln = sr.ReadLine()
                    wd = (Dln.Split(" "))
                    Kek(i).Wl = Val(wd(0))
                    Kek(i).HGsw = Val(wd(1))
                    Kek(i).YTsw = Val(wd(2))

                    For k = 0 To N_Kui - 1
                        Dln = sr.ReadLine()
                        wd = (Dln.Split(" "))
                        Kek(i).Osw(k) = Val(wd(0))     '杭種類No
                        Kek(i).Ofj(k) = Val(wd(1))    '設計基準強度
                        Kek(i).Off(k) = Val(wd(2))    '設計基準強度せん断
                        Kek(i).Osgt(k) = Val(wd(3))    '許容軸方向引張り応力度 
                        Kek(i).Osgba(k) = Val(wd(4))     '〃    付着
                    Next
                    ' When header field 6 is nonzero, each pile has a pre-boring switch line, and
                    ' a switch of 2 adds two more lines. With N_Kui = 2 and psw = {2,0}, four
                    ' lines are read.
                    If j <> 0 Then
                        For k = 0 To N_Kui - 1
                            Dln = sr.ReadLine()
                            wd = (Dln.Split(" "))
                            Kek(i).psw(k) = Val(wd(0))    'プレボーリング工法使用SW
                            If Kek(i).psw(k) = 2 Then
                                For l = 0 To 1
                                    Dln = sr.ReadLine()
                                    wd = (Dln.Split(" "))
                                    Kek(i).sltL(k, l) = Val(wd(0))          '削孔支持力
                                    Kek(i).sltLs(k, l) = Val(wd(1))         '〃   周面摩擦力
                                Next
                            End If
                        Next
                    End If

                    ' The khi and heni values read here are replaced later by Read_Rslt_Hni.
                    Dln = sr.ReadLine()
                    wd = (Dln.Split(" "))
                    Kek(i).khi = Val(wd(0))           '地盤反力係数
                    For k = 0 To N_Kui - 1
                        Dln = sr.ReadLine()
                        wd = (Dln.Split(" "))
                        Kek(i).heni(k) = Val(wd(0))    '杭頭変位
                    Next
                    For k = 0 To N_Kui - 1
                        Dln = sr.ReadLine()
                        wd = (Dln.Split(" "))
                        Kek(i).Sijsw(k) = Val(wd(0))  '設計方針 SW
                        Kek(i).Sra(k) = Val(wd(1))   '杭断面積
                        Kek(i).Snn(k) = Val(wd(2))   '有効断面積
                        Kek(i).Sff(k) = Val(wd(3))   '断面2次モーメント
                        Kek(i).Sru(k) = Val(wd(4))   '必要杭断面係数
                        Kek(i).Srt(k) = Val(wd(5))     '杭断面係数
                        Kek(i).Sww(k) = Val(wd(6))     '杭重量
                    Next


                Next
                'End for (i = 0 To N_Kui - 1)で最後のデータから一行空いているので
                'この一行を読み込む
                sw_f_smn = 0        'マージ追加
                ' Skips the blank separator line that follows the last pattern block.
                Dln = sr.ReadLine()
                'インナーチューブ
                For i = 0 To N_Kui - 1
                    Dln = sr.ReadLine()
                    wd = (Dln.Split(" "))
                    Kek(i).f_nm = wd(0)
                    Kek(i).f_tk = Val(wd(1))
                    Kek(i).fYsw = Val(wd(2))
                    Kek(i).f_sw = Val(wd(3))

                    sw_f_smn = sw_f_smn + Kek(i).f_sw           'mergeマージ時追加

                    Dln = sr.ReadLine()
                    wd = (Dln.Split(" "))
                    Kek(i).rnfmax = Val(wd(0))
                    Kek(i).rp = Val(wd(1))
                    Kek(i).ra = Val(wd(2))

                    Dln = sr.ReadLine()
                    wd = (Dln.Split(" "))
                    Kek(i).sg0 = Val(wd(0))
                    Kek(i).sg1 = Val(wd(1))
                    Kek(i).sg2 = Val(wd(2))
                    Kek(i).ae = Val(wd(3))
                    Kek(i).bb = Val(wd(4))

                    Dln = sr.ReadLine()
                    wd = (Dln.Split(" "))
                    Kek(i).uhn0 = Val(wd(0))
                    Kek(i).uhn1 = Val(wd(1))

                Next

                '打止め
                Dln = sr.ReadLine()
                ' One heading line is skipped above, then one line per pile is read. The hnk value
                ' read here decides whether the next loop reads a line for that pile.
                For i = 0 To N_Kui - 1
                    Dln = sr.ReadLine()
                    wd = (Dln.Split(" "))
                    Kek(i).lln = Val(wd(0))
                    Kek(i).ksu = Val(wd(1))
                    Kek(i).len = Val(wd(2))
                    Kek(i).hnk = Val(wd(3))
                    Kek(i).bln = Val(wd(4))
                Next
                '現場根固め
                For i = 0 To N_Kui - 1
                    ' Only piles with hnk greater than 0 have a line here, so the lines consumed
                    ' equal the number of such piles.
                    If Kek(i).hnk > 0 Then
                        Dln = sr.ReadLine()
                        wd = (Dln.Split(" "))
                        Kek(i).llg = Val(wd(0))
                        Kek(i).ksg = Val(wd(1))
                        Kek(i).lng = Val(wd(2))
                        Kek(i).blg = Val(wd(3))
                    End If
                Next i
                sr.Close()
            End Using

        Catch er As Exception
            ' Any read or parse error ends up here, and the caller shows a message and closes the
            ' form.
            Return (1)
        End Try

        Return (0)
    End Function

    ''' <summary>
    ''' Reads CW_K_HNI.DAT using N_Ptn and N_Kui already set by Read_Rslt_Kui. The first line is
    ''' split but unused. Each pattern then has one khi line followed by N_Kui displacement lines,
    ''' which overwrite the values loaded earlier. It returns 1 on any exception and 0 otherwise.
    ''' </summary>
    Private Function Read_Rslt_Hni()
        Dim fname As String
        Dim wd() As String
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim wData As String
        fname = "CW_K_HNI.DAT"
        '===================================================
        Try
            'データ読込
            Using sr As New System.IO.StreamReader(fname, System.Text.Encoding.GetEncoding("Shift-JIS"))

                wData = sr.ReadLine()
                wd = (wData.Split(" "))
                For i = 0 To N_Ptn - 1
                    wData = sr.ReadLine()
                    wd = (wData.Split(" "))
                    Kek(i).khi = Val(wd(0))           '地盤反力係数
                    For j = 0 To N_Kui - 1
                        wData = sr.ReadLine()
                        wd = (wData.Split(" "))
                        Kek(i).heni(j) = Val(wd(0))    '杭頭変位
                    Next
                Next
                sr.Close()
                '===================================================
            End Using
        Catch er As Exception
            Return (1)
        End Try

        Return (0)
    End Function
    ''' <summary>
    ''' Reads CW_RST_KT.DAT into KTk when GK_SW is 0 (above ground) and into KTg otherwise, after
    ''' resetting both arrays. The header also sets GK_SW, which the load handler uses to pick the
    ''' Pnl_Tob panel, and Jr_sw, which clears some checks. The pile count comes from N_Kui set by
    ''' Read_Rslt_Kui. It returns 1 on any exception and 0 otherwise.
    ''' </summary>
    Private Function Read_Rslt_KTo()
        Dim fname As String
        Dim wd() As String
        Dim i As Integer, k As Integer
        Dim j As Integer, m As Integer, l As Integer

        fname = "CW_RST_KT.DAT"
        For i = 0 To KTk.Length - 1
            KTk(i).Init()
        Next
        For i = 0 To KTg.Length - 1
            KTg(i).Init()
        Next
        Try
            'データ読込
            Using sr As New System.IO.StreamReader(fname, System.Text.Encoding.GetEncoding("Shift-JIS"))
                Dim Dln As String
                Dln = sr.ReadLine()
                wd = (Dln.Split(" "))
                NkPTN = Val(wd(0))                  'パターン数
                GK_SW = Val(wd(2))                  '地上部・地中部　(0) or (1)
                Jr_sw = Val(wd(3))                  '常時・地震時区分 (0:常時－－－KTk(*),KTg(*)=(0,***）

                If GK_SW = 0 Then
                    '地上部
                    For i = 0 To NkPTN - 1
                        ' Each above-ground pattern has one line, followed by five lines per pile:
                        ' switches, j/h switches, stresses, shear values and dimensions.
                        Dln = sr.ReadLine()
                        wd = (Dln.Split(" "))
                        KTk(i).WlName = wd(0)                   '荷重状態名
                        KTk(i).WL = Val(wd(1))                    '水位
                        KTk(i).HGsw = Val(wd(2))                    '杭地上部 (0:地上　1:地中　2:地中及び地上）
                        KTk(i).YTsw = Val(wd(3))                    '円筒区分　円形=1、矩形=0
                        For k = 0 To N_Kui - 1
                            Dln = sr.ReadLine()
                            wd = (Dln.Split(" "))
                            For j = 0 To 3
                                KTk(i).ksw(k, j) = Val(wd(j))           'SW
                            Next
                            Dln = sr.ReadLine()
                            wd = (Dln.Split(" "))
                            KTk(i).j_sw(k) = Val(wd(0))
                            KTk(i).h_sw(k) = Val(wd(1))
                            'SIG
                            Dln = sr.ReadLine()
                            wd = (Dln.Split(" "))
                            KTk(i).sigcv(k) = Val(wd(0))
                            KTk(i).sigch(k) = Val(wd(1))
                            KTk(i).sigca(k) = Val(wd(2))
                            'TAU
                            Dln = sr.ReadLine()
                            wd = (Dln.Split(" "))
                            KTk(i).tauv(k) = Val(wd(0))
                            KTk(i).tauvt(k) = Val(wd(1))
                            KTk(i).tauh(k) = Val(wd(2))
                            KTk(i).taua(k) = Val(wd(3))
                            KTk(i).tauat(k) = Val(wd(4))
                            '幅、長さ、高さ
                            Dln = sr.ReadLine()
                            wd = (Dln.Split(" "))
                            KTk(i).la(k) = Val(wd(0))
                            KTk(i).lb(k) = Val(wd(1))
                            KTk(i).lz(k) = Val(wd(2))
                            '地震時の場合は地上部ねじり、摩擦、鉄筋検討なし
                            If Jr_sw >= 2 Then
                                '地震時の場合は地上部ねじり、摩擦、鉄筋検討なし
                                KTk(i).ksw(k, 2) = 0
                                ' Together with the line above, when Jr_sw is 2 or more this
                                ' clears switches 2 and 3 after their data lines were read. Those
                                ' checks are then off while the line count stays unchanged.
                                KTk(i).ksw(k, 3) = 0
                            End If

                        Next
                    Next
                Else
                    '地中部
                    For i = 0 To NkPTN - 1
                        ' Underground patterns have no header line. Each pile has a line of five
                        ' switches and then one extra line for each nonzero switch, in switch
                        ' order. Switches {1,0,2,0,1} read three lines, for j = 0, 2 and 4.
                        For k = 0 To N_Kui - 1
                            Dln = sr.ReadLine()
                            wd = (Dln.Split(" "))
                            For j = 0 To 4
                                KTg(i).ksw(k, j) = Val(wd(j))
                            Next
                            For j = 0 To 4
                                If KTg(i).ksw(k, j) <> 0 Then
                                    Dln = sr.ReadLine()
                                    wd = (Dln.Split(" "))
                                    ' GK_SW 1 stores dimension and shear fields, while any other
                                    ' nonzero GK_SW stores ratio values into different members
                                    ' from the same line positions.
                                    If GK_SW = 1 Then
                                        Select Case j
                                            Case 0
                                                KTg(i).gisdv0(k) = Val(wd(0))
                                            Case 1
                                                KTg(i).la(k) = Val(wd(0))    'v
                                                KTg(i).lz0(k) = Val(wd(1))    'v
                                            Case 2
                                                KTg(i).lb(k) = Val(wd(0))    'v
                                                KTg(i).lz1(k) = Val(wd(1))    'v
                                            Case 3
                                                KTg(i).tuh(k) = Val(wd(0))
                                                KTg(i).fpgb(k) = Val(wd(1))
                                            Case 4
                                                KTg(i).gisdv1(k) = Val(wd(0))
                                            Case Else
                                        End Select
                                    Else
                                        Select Case j
                                            Case 0
                                                KTg(i).giVdVpd0(k) = Val(wd(0))
                                            Case 1
                                                KTg(i).giPdPud(k) = Val(wd(0))
                                            Case 2
                                                KTg(i).giMdMud(k) = Val(wd(0))
                                            Case 3
                                                KTg(i).giVdVud(k) = Val(wd(0))
                                            Case 4
                                                KTg(i).giVdVpd1(k) = Val(wd(0))
                                            Case Else
                                        End Select
                                    End If
                                End If
                            Next
                            '地震時の場合は地上部ねじり、摩擦、鉄筋検討なし
                            If Jr_sw >= 2 Then
                                ' Switches 2 and 3 are cleared here for the same reason as in the
                                ' above-ground case, again after their lines were read.
                                KTg(i).ksw(k, 2) = 0
                                KTg(i).ksw(k, 3) = 0
                            End If
                        Next
                    Next
                End If
                sr.Close()
            End Using

        Catch er As Exception
            ' The caller treats this as a missing file and closes the form.
            Return (1)
        End Try

        Return (0)
    End Function

End Class
