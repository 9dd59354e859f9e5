' Drives the result form's browsing controls and fills its pass/fail summary grid for the piles.
' Arrow-style buttons read their target list and step direction from digits in their own names.
' They move either a combo selection or a stored case index (D_ptn, D_ptk, D_ptc, D_ptg), wrapping
' at both ends, and then redraw through the Dsp_Result_* routines; combo selection changes redraw
' using the stored case index. Set_Grid_Kui_Rslt must run before Set_Grid_Kui_Rslt_Data, because
' the data routine writes into the rows and nine columns the layout routine creates. All results
' come from the shared arrays Kek, KTk and KTg and from Cal_Hky and Cal_CWL, and GK_SW decides
' which set of checks and captions applies.
Imports System.Math
Imports System.Text.Encoding
Imports VB = Microsoft.VisualBasic
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

#Region " 結果の表示 "

    '.......................................................................
    '　結果：比較照査の結果表示
    '   IN   : Ptn   : 作用（荷　重）ケース
    '        : n     : 形　　式
    '.......................................................................
    Private Sub Dsp_Result_CHg(ByVal Ptn As Integer, ByVal n As Integer)
        ' Shows the one-based case position over the case count, e.g. Ptn 0 with N_Ptn 3 gives
        ' "1/3". The heading then joins the wall name, the load state worded by GK_SW and HGsw,
        ' and, for HGsw 0, whether a wave crest or trough acts; otherwise it says which harbour
        ' side the load comes from.
        Txt_Lst02.Text = CStr(Ptn + 1) & "/" & CStr(N_Ptn)
        If GK_SW = 2 Then
            Lbl_KJ400.Text = Kek(Ptn).WlName & IIf(Kek(Ptn).HGsw = 0, "  変動波浪", "  レベル1地震動")
        Else
            Lbl_KJ400.Text = Kek(Ptn).WlName & IIf(Kek(Ptn).HGsw = 0, "  波圧作用時", "  地震時")
        End If
        If Kek(Ptn).HGsw = 0 Then
            Lbl_KJ400.Text = Lbl_KJ400.Text & IIf(Kek(Ptn).YTsw = 1, "  波の山", "  波の谷") & "が作用"
        Else
            Lbl_KJ400.Text = Lbl_KJ400.Text & IIf(Kek(Ptn).YTsw = 1, "  港外側", "  港内側") & "から作用"
        End If

        Lbl_c_Gnk0.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.giMdMud, "#0.000")
        Lbl_c_Gnk2.Text = "1.000"
        ' Adding 0.000001 before comparing with 1.0 lets a ratio pass only up to 0.999999. For
        ' example, 0.9999995 becomes 1.0000005 and is shown in red with "＞", so a value that
        ' merely rounds to 1.000 is not drawn as passing.
        If Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.giMdMud + 0.000001 <= 1.0 Then
            Lbl_c_Gnk1.Text = "≦"
            Lbl_c_Gnk0.ForeColor = Color.Blue
        Else
            Lbl_c_Gnk1.Text = "＞"
            Lbl_c_Gnk0.ForeColor = Color.Red
        End If

        ' The second ratio uses the same tolerance and colouring, with 1.000 as the fixed limit
        ' shown on the right.
        Lbl_c_Gnk3.Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.giWWlim, "#0.000")
        Lbl_c_Gnk5.Text = "1.000"
        If Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.giWWlim + 0.000001 <= 1.0 Then
            Lbl_c_Gnk4.Text = "≦"
            Lbl_c_Gnk3.ForeColor = Color.Blue
        Else
            Lbl_c_Gnk4.Text = "＞"
            Lbl_c_Gnk3.ForeColor = Color.Red
        End If

        ' Two count checks, indices 0 and 1, show the case's count from Num_std on the left and
        ' the form's limit from STDNum on the right. Equality passes: 3 against 3 shows "≦" in
        ' blue, and 4 against 3 shows "＞" in red. Unlike the ratios, no tolerance is added.
        For stdNo As Integer = 0 To 1
            Lbl_Std(stdNo, 0).Text = Format(Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.Num_std(stdNo), "##0")
            Lbl_Std(stdNo, 2).Text = Format(Cal_Hky.KuiHky(n).STDNum(stdNo), "##0")
            If Cal_Hky.KuiHky(n).Hky(Ptn).Gnk.Num_std(stdNo) <= Cal_Hky.KuiHky(n).STDNum(stdNo) Then
                Lbl_Std(stdNo, 1).Text = "≦"
                Lbl_Std(stdNo, 0).ForeColor = Color.Blue
            Else
                Lbl_Std(stdNo, 1).Text = "＞"
                Lbl_Std(stdNo, 0).ForeColor = Color.Red
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' One handler serves sixteen buttons. The seventh character of the name picks the list in
    ''' Cmb_Lst and the ninth picks the action, e.g. Btn_gm102 gives list 1 and action 2. Actions
    ''' are 0 first, 1 previous, 2 next and 3 last; the eighth character is not read.
    ''' </summary>
    Private Sub Btn_gmKui_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm003.Click, Btn_gm002.Click, Btn_gm001.Click, Btn_gm000.Click, Btn_gm103.Click, Btn_gm102.Click, Btn_gm101.Click, Btn_gm100.Click, Btn_gm203.Click, Btn_gm202.Click, Btn_gm201.Click, Btn_gm200.Click, Btn_gm303.Click, Btn_gm302.Click, Btn_gm301.Click, Btn_gm300.Click
        Dim btn As Button = CType(sender, Button)
        Dim mode, idx As Integer
        Dim cmbNo As Integer = CInt(Val(Mid(btn.Name, 7, 1)))
        mode = CInt(Val(Mid(btn.Name, 9, 1)))
        ' With no selection the index is -1, so previous wraps to the last item and next goes to
        ' 0.
        idx = Cmb_Lst(cmbNo).SelectedIndex
        Select Case mode
            Case 0
                idx = 0
            Case 1
                idx = idx - 1
                If idx < 0 Then
                    idx = Cmb_Lst(cmbNo).Items.Count - 1
                End If
            Case 2
                idx = idx + 1
                If idx >= Cmb_Lst(cmbNo).Items.Count Then
                    idx = 0
                End If
            Case 3
                idx = Cmb_Lst(cmbNo).Items.Count - 1
        End Select
        ' Assigning SelectedIndex raises SelectedIndexChanged only when the value changes, so
        ' pressing first while already on the first item triggers no redraw from that event. With
        ' an empty list, previous and last both yield -1, which clears the selection.
        Cmb_Lst(cmbNo).SelectedIndex = idx
    End Sub

    ''' <summary>
    ''' Steps the stored case index D_ptn instead of a combo. These names end in 4 to 7, so
    ''' subtracting 4 maps them to the same scheme of 0 first, 1 previous, 2 next and 3 last; e.g.
    ''' Btn_gm006 gives 2, next.
    ''' </summary>
    Private Sub Btn_gmPtn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm007.Click, Btn_gm006.Click, Btn_gm005.Click, Btn_gm004.Click
        Dim btn As Button = CType(sender, Button)
        Dim mode As Integer = CInt(Val(Mid(btn.Name, 9, 1)) - 4)
        Dim ptn As Integer = D_ptn
        Select Case mode
            Case 0
                ptn = 0
            Case 1
                ptn = ptn - 1
                If ptn < 0 Then
                    ptn = N_Ptn - 1
                End If
            Case 2
                ptn = ptn + 1
                ' Wrapping keeps D_ptn within 0 to N_Ptn - 1, so next from the last case returns
                ' to 0.
                If ptn >= N_Ptn Then
                    ptn = 0
                End If
            Case 3
                ptn = N_Ptn - 1
        End Select
        D_ptn = ptn
        ' D_ptn stays in the form, so Cmb_LstKui_SelectedIndexChanged redraws with the same case
        ' when only the list selection changes.
        Dsp_Result_Kui(D_ptn, Cmb_Lst00.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Applies the same stepping to D_ptk, bounded by NkPTN, and redraws through Dsp_Result_KTo
    ''' with Cmb_Lst01's selection.
    ''' </summary>
    Private Sub Btn_gmPtk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm107.Click, Btn_gm106.Click, Btn_gm105.Click, Btn_gm104.Click
        Dim btn As Button = CType(sender, Button)
        Dim mode As Integer = CInt(Val(Mid(btn.Name, 9, 1)) - 4)
        Dim ptn As Integer = D_ptk
        If GK_SW = 0 Then
            Select Case mode
                Case 0
                    ptn = 0
                Case 1
                    ptn = ptn - 1
                    If ptn < 0 Then
                        ptn = NkPTN - 1
                    End If
                Case 2
                    ptn = ptn + 1
                    If ptn >= NkPTN Then
                        ptn = 0
                    End If
                Case 3
                    ptn = NkPTN - 1
            End Select
        Else
            Select Case mode
                Case 0
                    ptn = 0
                Case 1
                    ptn = ptn - 1
                    If ptn < 0 Then
                        ptn = NkPTN - 1
                    End If
                Case 2
                    ptn = ptn + 1
                    If ptn >= NkPTN Then
                        ptn = 0
                    End If
                Case 3
                    ptn = NkPTN - 1
            End Select
        End If
        ' Storing the index before redrawing lets Cmb_LstKTo_SelectedIndexChanged reuse this case
        ' later.
        D_ptk = ptn
        Dsp_Result_KTo(D_ptk, Cmb_Lst01.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Applies the same stepping to D_ptc, bounded by Cal_Hky.HkyKhn.n_ptn; the ninth character of
    ''' the name minus 4 again gives the action.
    ''' </summary>
    Private Sub Btn_gmPtc_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim btn As Button = CType(sender, Button)
        Dim mode As Integer = CInt(Val(Mid(btn.Name, 9, 1)) - 4)
        Dim ptn As Integer = D_ptc
        If GK_SW = 0 Then
            Select Case mode
                Case 0
                    ptn = 0
                Case 1
                    ptn = ptn - 1
                    If ptn < 0 Then
                        ptn = Cal_Hky.HkyKhn.n_ptn - 1
                    End If
                Case 2
                    ptn = ptn + 1
                    If ptn >= Cal_Hky.HkyKhn.n_ptn Then
                        ptn = 0
                    End If
                Case 3
                    ptn = Cal_Hky.HkyKhn.n_ptn - 1
            End Select
        Else
            Select Case mode
                Case 0
                    ptn = 0
                Case 1
                    ptn = ptn - 1
                    If ptn < 0 Then
                        ptn = Cal_Hky.HkyKhn.n_ptn - 1
                    End If
                Case 2
                    ptn = ptn + 1
                    If ptn >= Cal_Hky.HkyKhn.n_ptn Then
                        ptn = 0
                    End If
                Case 3
                    ptn = Cal_Hky.HkyKhn.n_ptn - 1
            End Select
        End If
        D_ptc = ptn
        ' The Cal_Hky.HkyKhn.GK_SW flag, not the form's GK_SW, chooses between Dsp_Result_CHk and
        ' Dsp_Result_CHg. The value that KNum holds at Cmb_Lst04's selected position is passed on
        ' as n, the index into Cal_Hky.KuiHky.
        If Cal_Hky.HkyKhn.GK_SW = 0 Then
            Dsp_Result_CHk(D_ptc, KNum(Cmb_Lst04.SelectedIndex))
        Else
            Dsp_Result_CHg(D_ptc, KNum(Cmb_Lst04.SelectedIndex))
        End If
    End Sub

    ''' <summary>
    ''' Redraws the results for the newly chosen item while keeping the case stored in D_ptn.
    ''' </summary>
    Private Sub Cmb_LstKui_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst00.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dsp_Result_Kui(D_ptn, cmb.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Redraws with the new selection while keeping the case stored in D_ptk.
    ''' </summary>
    Private Sub Cmb_LstKTo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst01.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dsp_Result_KTo(D_ptk, cmb.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Redraws from the selection alone, with no stored case index involved.
    ''' </summary>
    Private Sub Cmb_LstNre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst02.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dsp_Result_Nre(cmb.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Redraws from the selection alone, with no stored case index involved.
    ''' </summary>
    Private Sub Cmb_LstFsm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Lst03.SelectedIndexChanged
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dsp_Result_Fsm(cmb.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Uses the same dispatch as the end of Btn_gmPtc_Click, keeping D_ptc and passing KNum's value
    ''' at the new position.
    ''' </summary>
    Private Sub Cmb_LstHky_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        If Cal_Hky.HkyKhn.GK_SW = 0 Then
            Dsp_Result_CHk(D_ptc, KNum(cmb.SelectedIndex))
        Else
            Dsp_Result_CHg(D_ptc, KNum(cmb.SelectedIndex))
        End If
    End Sub

    ''' <summary>
    ''' Builds the fixed layout of the summary: three rows labelled 1列目 to 3列目, one cell per check
    ''' column, and rows beyond N_Kui hidden.
    ''' </summary>
    Private Sub Set_Grid_Kui_Rslt(ByVal Grid As AEC_GRID)
        Grid.BorderStyle = BorderStyle.None
        Grid.Set_GridofRowCount_TxtAll(9)
        Grid.RowCount = 3
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 48
        Grid.RowHeadersWidth = 50

        ' The size is summed from headers, columns and all three rows before any row is hidden, so
        ' hidden rows still take space. With nine columns the width is 50 + 9×57 = 563 and the
        ' height is 48 + 3×19 = 105. Under Mono a cell lower than 19 px shows no text.
        Dim gridHeight As Single = Grid.ColumnHeadersHeight
        Dim gridWidth As Single = Grid.RowHeadersWidth
        Dim colNo, rowNo, kuiNo, hideNo As Integer
        For colNo = 0 To Grid.ColumnCount - 1
            Grid.Columns(colNo).Width = 57
            gridWidth += Grid.Columns(colNo).Width
        Next
        For rowNo = 0 To Grid.RowCount - 1
            Grid.Rows(rowNo).Height = 19
            gridHeight += Grid.Rows(rowNo).Height
            Grid.Rows(rowNo).HeaderCell.Value = CStr(rowNo + 1) & "列目"
        Next
        ' Rows 0 to N_Kui - 1 are shown and the rest are hidden; e.g. N_Kui 2 hides only the third
        ' row.
        For kuiNo = 0 To N_Kui - 1
            Grid.Rows(kuiNo).Visible = True
        Next
        For hideNo = N_Kui To Grid.RowCount - 1
            Grid.Rows(hideNo).Visible = False
        Next

        Grid.Columns(0).HeaderCell.Value = "応力"
        Grid.Columns(1).HeaderCell.Value = "変位量"
        Grid.Columns(2).HeaderCell.Value = "支持力"
        Grid.Columns(3).HeaderCell.Value = "負の周面摩擦"
        Grid.Columns(4).HeaderCell.Value = "根入れ長"
        ' Only columns 5 to 8 change caption with GK_SW. The data routine fills those same columns
        ' from KTk when GK_SW is 0 and from KTg otherwise.
        If GK_SW = 0 Then
            Grid.Columns(5).HeaderCell.Value = "押込み・引抜き力"
            Grid.Columns(6).HeaderCell.Value = "軸方向力"
            Grid.Columns(7).HeaderCell.Value = "モーメント"
            Grid.Columns(8).HeaderCell.Value = "水平力・モーメント"
        Else
            Grid.Columns(5).HeaderCell.Value = "押し抜き引き抜きせん断"
            Grid.Columns(6).HeaderCell.Value = "軸方向力"
            Grid.Columns(7).HeaderCell.Value = "モーメント"
            Grid.Columns(8).HeaderCell.Value = "水平力の押し抜きせん断"
        End If

        Grid.Width = CInt(gridWidth)
        Grid.Height = CInt(gridHeight)
    End Sub

    ''' <summary>
    ''' Marks each pile row ○ when every case it considers passes, × when any case fails, and ──
    ''' when the check does not apply. judge starts at 0, or at -1 where the check may not apply. A
    ''' qualifying case lifts -1 to 0, and any failure sets 1, which no later case can undo.
    ''' </summary>
    Private Sub Set_Grid_Kui_Rslt_Data(ByVal Grid As AEC_GRID)
        Dim kuiNo, colNo, ptnNo, judge As Integer

        For kuiNo = 0 To N_Kui - 1
            '応力
            judge = 0
            ' For each case, Osw 0 or GK_SW 2 compares Ofj with the limit Off; otherwise Osgt is
            ' compared with Osgba. The +0.000001 makes a value within a millionth below the limit
            ' count as failing.
            For ptnNo = 0 To N_Ptn - 1
                If Kek(ptnNo).Osw(kuiNo) = 0 Then
                    If Kek(ptnNo).Ofj(kuiNo) + 0.000001 > Kek(ptnNo).Off(kuiNo) Then
                        judge = 1
                    End If
                ElseIf GK_SW = 2 Then
                    If Kek(ptnNo).Ofj(kuiNo) + 0.000001 > Kek(ptnNo).Off(kuiNo) Then
                        judge = 1
                    End If
                ElseIf Kek(ptnNo).Osgt(kuiNo) + 0.000001 > Kek(ptnNo).Osgba(kuiNo) Then
                    judge = 1
                End If
            Next
            If judge = 0 Then
                Grid.Rows(kuiNo).Cells(0).Value = "○"
            Else
                Grid.Rows(kuiNo).Cells(0).Value = "×"
            End If

            '変位量
            judge = -1
            ' Displacement is judged only if some case has a positive limit khi; otherwise the
            ' cell stays ──. Cases with khi of 0 or less are skipped, and the sign of the
            ' displacement is ignored, e.g. heni -0.05 against khi 0.04 fails.
            For ptnNo = 0 To N_Ptn - 1
                If Kek(ptnNo).khi > 0 Then
                    judge = 0
                End If
            Next
            For ptnNo = 0 To N_Ptn - 1
                If Kek(ptnNo).khi > 0 AndAlso Abs(Kek(ptnNo).heni(kuiNo)) + 0.000001 > Kek(ptnNo).khi Then
                    judge = 1
                End If
            Next
            If judge = 0 Then
                Grid.Rows(kuiNo).Cells(1).Value = "○"
            ElseIf judge > 0 Then
                Grid.Rows(kuiNo).Cells(1).Value = "×"
            Else
                Grid.Rows(kuiNo).Cells(1).Value = "──"
            End If

            '支持力
            judge = 0
            For ptnNo = 0 To N_Ptn - 1
                ' Fails when Sra is below Snn plus the tolerance, so Sra must exceed Snn by more
                ' than 0.000001; equal values fail.
                If Kek(ptnNo).Sra(kuiNo) < Kek(ptnNo).Snn(kuiNo) + 0.000001 Then
                    judge = 1
                End If
            Next
            If judge = 0 Then
                Grid.Rows(kuiNo).Cells(2).Value = "○"
            Else
                Grid.Rows(kuiNo).Cells(2).Value = "×"
            End If

            '負の周面摩擦
            judge = 0
            ' This check and the embedment check below each read one Kek entry, indexed by kuiNo,
            ' with no loop over cases. f_sw 0 shows ──; otherwise ra must exceed neither uhn0 nor
            ' uhn1.
            If Kek(kuiNo).f_sw = 0 Then
                Grid.Rows(kuiNo).Cells(3).Value = "──"
            Else
                If Kek(kuiNo).ra > Kek(kuiNo).uhn0 Then
                    judge = 1
                End If
                If Kek(kuiNo).ra > Kek(kuiNo).uhn1 Then
                    judge = 1
                End If
                If judge = 0 Then
                    Grid.Rows(kuiNo).Cells(3).Value = "○"
                Else
                    Grid.Rows(kuiNo).Cells(3).Value = "×"
                End If
            End If

            '根入れ長
            judge = 0
            ' Fails when lln is below len, or, only where hnk is positive, when llg is below lng;
            ' equal lengths pass.
            If Kek(kuiNo).lln < Kek(kuiNo).len Then
                judge = 1
            End If
            If Kek(kuiNo).hnk > 0 AndAlso Kek(kuiNo).llg < Kek(kuiNo).lng Then
                judge = 1
            End If
            If judge = 0 Then
                Grid.Rows(kuiNo).Cells(4).Value = "○"
            Else
                Grid.Rows(kuiNo).Cells(4).Value = "×"
            End If

            ' With GK_SW 0, each of columns 5 to 8 is computed only when its ksw flag (indices 0
            ' to 3) is nonzero, and shows ── otherwise. The flag is read from KTk at the pile
            ' index, while the compared values come from every case.
            If GK_SW = 0 Then
                '押込み・引抜き力
                If KTk(kuiNo).ksw(kuiNo, 0) <> 0 Then
                    ' Cases with j_sw 1 are judged on sigca against sigcv and taua against tauv;
                    ' the others are judged on tauat against tauvt. Every case falls in one group
                    ' or the other, so judge leaves -1 whenever N_Ptn is at least 1, and ──
                    ' appears here only when there are no cases.
                    judge = -1
                    For ptnNo = 0 To N_Ptn - 1
                        If KTk(ptnNo).j_sw(kuiNo) = 1 Then
                            judge = 0
                        End If
                    Next
                    For ptnNo = 0 To N_Ptn - 1
                        If KTk(ptnNo).j_sw(kuiNo) = 1 Then
                            If KTk(ptnNo).sigca(kuiNo) < KTk(ptnNo).sigcv(kuiNo) Then
                                judge = 1
                            End If
                            If KTk(ptnNo).taua(kuiNo) < KTk(ptnNo).tauv(kuiNo) Then
                                judge = 1
                            End If
                        End If
                    Next
                    For ptnNo = 0 To N_Ptn - 1
                        If KTk(ptnNo).j_sw(kuiNo) <> 1 Then
                            If judge < 0 Then
                                judge = 0
                            End If
                        End If
                    Next
                    For ptnNo = 0 To N_Ptn - 1
                        If KTk(ptnNo).j_sw(kuiNo) <> 1 AndAlso KTk(ptnNo).tauat(kuiNo) < KTk(ptnNo).tauvt(kuiNo) Then
                            judge = 1
                        End If
                    Next
                    If judge = 0 Then
                        Grid.Rows(kuiNo).Cells(5).Value = "○"
                    ElseIf judge > 0 Then
                        Grid.Rows(kuiNo).Cells(5).Value = "×"
                    Else
                        Grid.Rows(kuiNo).Cells(5).Value = "──"
                    End If
                Else
                    Grid.Rows(kuiNo).Cells(5).Value = "──"
                End If

                '軸方向力
                If KTk(kuiNo).ksw(kuiNo, 1) <> 0 Then
                    ' judge starts at 0 here, so with the flag set the result is ○ or ×. Any case
                    ' with lz below la fails, and equality passes.
                    judge = 0
                    For ptnNo = 0 To N_Ptn - 1
                        If KTk(ptnNo).lz(kuiNo) < KTk(ptnNo).la(kuiNo) Then
                            judge = 1
                        End If
                    Next
                    If judge = 0 Then
                        Grid.Rows(kuiNo).Cells(6).Value = "○"
                    ElseIf judge > 0 Then
                        Grid.Rows(kuiNo).Cells(6).Value = "×"
                    Else
                        Grid.Rows(kuiNo).Cells(6).Value = "──"
                    End If
                Else
                    Grid.Rows(kuiNo).Cells(6).Value = "──"
                End If

                'モーメント
                If KTk(kuiNo).ksw(kuiNo, 2) <> 0 Then
                    ' Applies the same rule with lb as the compared value.
                    judge = 0
                    For ptnNo = 0 To N_Ptn - 1
                        If KTk(ptnNo).lz(kuiNo) < KTk(ptnNo).lb(kuiNo) Then
                            judge = 1
                        End If
                    Next
                    If judge = 0 Then
                        Grid.Rows(kuiNo).Cells(7).Value = "○"
                    ElseIf judge > 0 Then
                        Grid.Rows(kuiNo).Cells(7).Value = "×"
                    Else
                        Grid.Rows(kuiNo).Cells(7).Value = "──"
                    End If
                Else
                    Grid.Rows(kuiNo).Cells(7).Value = "──"
                End If

                '水平力・モーメント
                If KTk(kuiNo).ksw(kuiNo, 3) <> 0 Then
                    ' Only Jr_sw 0 or 1 is judged, using the cases with j_sw 1 against sigch and
                    ' tauh; if no case has j_sw 1, the cell shows ○.
                    If Jr_sw = 0 Or Jr_sw = 1 Then
                        judge = 0
                        For ptnNo = 0 To N_Ptn - 1
                            If KTk(ptnNo).j_sw(kuiNo) = 1 Then
                                If KTk(ptnNo).sigca(kuiNo) < KTk(ptnNo).sigch(kuiNo) Then
                                    judge = 1
                                End If
                                If KTk(ptnNo).taua(kuiNo) < KTk(ptnNo).tauh(kuiNo) Then
                                    judge = 1
                                End If
                            End If
                        Next
                        If judge = 0 Then
                            Grid.Rows(kuiNo).Cells(8).Value = "○"
                        ElseIf judge > 0 Then
                            Grid.Rows(kuiNo).Cells(8).Value = "×"
                        Else
                            Grid.Rows(kuiNo).Cells(8).Value = "──"
                        End If
                    Else
                        Grid.Rows(kuiNo).Cells(8).Value = "──"
                    End If
                Else
                    Grid.Rows(kuiNo).Cells(8).Value = "──"
                End If

            ElseIf GK_SW = 1 Then
                ' For GK_SW 1, exactly two KTg entries, 0 and 1, are examined regardless of N_Ptn.
                ' Column 5 applies if either entry sets flag 0 or 4, and then fails when gisdv0 or
                ' gisdv1 is above 1 for a flagged part; a ratio of exactly 1 passes.
                judge = -1
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 0) <> 0 Or KTg(ptnNo).ksw(kuiNo, 4) <> 0 Then
                        judge = 0
                    End If
                Next
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 0) <> 0 AndAlso KTg(ptnNo).gisdv0(kuiNo) > 1 Then
                        judge = 1
                    End If
                    If KTg(ptnNo).ksw(kuiNo, 4) <> 0 AndAlso KTg(ptnNo).gisdv1(kuiNo) > 1 Then
                        judge = 1
                    End If
                Next
                If judge = 0 Then
                    Grid.Rows(kuiNo).Cells(5).Value = "○"
                ElseIf judge > 0 Then
                    Grid.Rows(kuiNo).Cells(5).Value = "×"
                Else
                    Grid.Rows(kuiNo).Cells(5).Value = "──"
                End If

                ' Flag 1 fails when la exceeds lz0 in a flagged entry, and shows ── when neither
                ' entry sets the flag.
                judge = -1
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 1) <> 0 Then
                        judge = 0
                    End If
                Next
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 1) <> 0 AndAlso KTg(ptnNo).la(kuiNo) > KTg(ptnNo).lz0(kuiNo) Then
                        judge = 1
                    End If
                Next
                If judge = 0 Then
                    Grid.Rows(kuiNo).Cells(6).Value = "○"
                ElseIf judge > 0 Then
                    Grid.Rows(kuiNo).Cells(6).Value = "×"
                Else
                    Grid.Rows(kuiNo).Cells(6).Value = "──"
                End If

                ' Flag 2 compares lb with lz1 in the same way.
                judge = -1
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 2) <> 0 Then
                        judge = 0
                    End If
                Next
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 2) <> 0 AndAlso KTg(ptnNo).lb(kuiNo) > KTg(ptnNo).lz1(kuiNo) Then
                        judge = 1
                    End If
                Next
                If judge = 0 Then
                    Grid.Rows(kuiNo).Cells(7).Value = "○"
                ElseIf judge > 0 Then
                    Grid.Rows(kuiNo).Cells(7).Value = "×"
                Else
                    Grid.Rows(kuiNo).Cells(7).Value = "──"
                End If

                ' Flag 3 compares tuh with fpgb in the same way.
                judge = -1
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 3) <> 0 Then
                        judge = 0
                    End If
                Next
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 3) <> 0 AndAlso KTg(ptnNo).tuh(kuiNo) > KTg(ptnNo).fpgb(kuiNo) Then
                        judge = 1
                    End If
                Next
                If judge = 0 Then
                    Grid.Rows(kuiNo).Cells(8).Value = "○"
                ElseIf judge > 0 Then
                    Grid.Rows(kuiNo).Cells(8).Value = "×"
                Else
                    Grid.Rows(kuiNo).Cells(8).Value = "──"
                End If

            Else
                ' For other GK_SW values, the same two entries are judged by ratios, each failing
                ' only above 1 with no tolerance. Column 5 uses giVdVpd0 and giVdVpd1 under flags
                ' 0 and 4, and columns 6 to 8 use giPdPud, giMdMud and giVdVud under flags 1 to 3.
                judge = -1
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 0) <> 0 Or KTg(ptnNo).ksw(kuiNo, 4) <> 0 Then
                        judge = 0
                    End If
                Next
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 0) <> 0 AndAlso KTg(ptnNo).giVdVpd0(kuiNo) > 1 Then
                        judge = 1
                    End If
                    If KTg(ptnNo).ksw(kuiNo, 4) <> 0 AndAlso KTg(ptnNo).giVdVpd1(kuiNo) > 1 Then
                        judge = 1
                    End If
                Next
                If judge = 0 Then
                    Grid.Rows(kuiNo).Cells(5).Value = "○"
                ElseIf judge > 0 Then
                    Grid.Rows(kuiNo).Cells(5).Value = "×"
                Else
                    Grid.Rows(kuiNo).Cells(5).Value = "──"
                End If

                judge = -1
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 1) <> 0 Then
                        judge = 0
                    End If
                Next
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 1) <> 0 AndAlso KTg(ptnNo).giPdPud(kuiNo) > 1 Then
                        judge = 1
                    End If
                Next
                If judge = 0 Then
                    Grid.Rows(kuiNo).Cells(6).Value = "○"
                ElseIf judge > 0 Then
                    Grid.Rows(kuiNo).Cells(6).Value = "×"
                Else
                    Grid.Rows(kuiNo).Cells(6).Value = "──"
                End If

                judge = -1
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 2) <> 0 Then
                        judge = 0
                    End If
                Next
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 2) <> 0 AndAlso KTg(ptnNo).giMdMud(kuiNo) > 1 Then
                        judge = 1
                    End If
                Next
                If judge = 0 Then
                    Grid.Rows(kuiNo).Cells(7).Value = "○"
                ElseIf judge > 0 Then
                    Grid.Rows(kuiNo).Cells(7).Value = "×"
                Else
                    Grid.Rows(kuiNo).Cells(7).Value = "──"
                End If

                judge = -1
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 3) <> 0 Then
                        judge = 0
                    End If
                Next
                For ptnNo = 0 To 1
                    If KTg(ptnNo).ksw(kuiNo, 3) <> 0 AndAlso KTg(ptnNo).giVdVud(kuiNo) > 1 Then
                        judge = 1
                    End If
                Next
                If judge = 0 Then
                    Grid.Rows(kuiNo).Cells(8).Value = "○"
                ElseIf judge > 0 Then
                    Grid.Rows(kuiNo).Cells(8).Value = "×"
                Else
                    Grid.Rows(kuiNo).Cells(8).Value = "──"
                End If
            End If
        Next

        ' Centring and locking cover every grid row, hidden ones included, so rows beyond N_Kui
        ' are formatted too.
        For kuiNo = 0 To Grid.Rows.Count - 1
            For colNo = 0 To Grid.Columns.Count - 1
                Grid.Rows(kuiNo).Cells(colNo).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                Grid.Rows(kuiNo).Cells(colNo).ReadOnly = True
            Next
        Next
    End Sub

    ''' <summary>
    ''' Builds a single headerless cell of 61 by 19 pixels and sizes the grid one pixel larger each
    ''' way, 62 by 20.
    ''' </summary>
    Private Sub Set_Grid_TKK(ByVal Grid As AEC_GRID)
        Grid.BorderStyle = BorderStyle.None
        Grid.Set_GridofRowCount_TxtAll(1)
        Grid.RowCount = 1
        Grid.RowHeadersVisible = False
        Grid.ColumnHeadersVisible = False
        Grid.Rows(0).Height = 19
        Grid.Columns(0).Width = 61
        Grid.Width = Grid.Columns(0).Width + 1
        Grid.Height = Grid.Rows(0).Height + 1
    End Sub

    ''' <summary>
    ''' Fills the load-state list. The first entry is always added and the second only when g_Cnt is
    ''' 2 or more, with the wording chosen by GK_SW 2 as in Dsp_Result_CHg.
    ''' </summary>
    Private Sub Set_Cmb_CWg(ByVal Cmb As ComboBox)
        Cmb.Items.Clear()
        If Cal_CWL.CWL.GK_SW = 2 Then
            Cmb.Items.Add("変動波浪")
        Else
            Cmb.Items.Add("波圧作用時")
        End If
        If Cal_CWL.CWL.g_Cnt >= 2 Then
            If Cal_CWL.CWL.GK_SW = 2 Then
                Cmb.Items.Add("レベル1地震動")
            Else
                Cmb.Items.Add("地震時")
            End If
        End If
        ' After Clear, SelectedIndex is -1, so assigning 0 raises SelectedIndexChanged on this
        ' combo.
        Cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Stores the chosen load state in D_ptg and redraws. With cw_ccl 0, one view is drawn with
    ''' arguments 0 and 0; otherwise two are drawn, with first arguments 1 and 2 and sides 0 and 1.
    ''' </summary>
    Private Sub Cmb_Lst05_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim cmb As ComboBox = CType(sender, ComboBox)
        D_ptg = cmb.SelectedIndex
        If Cal_CWL.CWL.cw_ccl = 0 Then
            Dsp_Result_CWg(0, 0, D_ptg)
        Else
            For side As Integer = 0 To 1
                Dsp_Result_CWg(side + 1, side, D_ptg)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only two actions exist here: a ninth name character of 0 steps back and 1 steps forward,
    ''' both wrapping. For example, Btn_gm501 steps forward, and from the last of two items it
    ''' returns to 0.
    ''' </summary>
    Private Sub Btn_gm500_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm501.Click
        Dim btn As Button
        Dim mode As Integer
        Dim idx As Integer = Cmb_Lst05.SelectedIndex
        btn = CType(sender, Button)
        mode = CInt(Val(Mid(btn.Name, 9, 1)))
        Select Case mode
            Case 0
                idx = idx - 1
                If idx < 0 Then
                    idx = Cmb_Lst05.Items.Count - 1
                End If
            Case 1
                idx = idx + 1
                If idx > Cmb_Lst05.Items.Count - 1 Then
                    idx = 0
                End If
        End Select
        Cmb_Lst05.SelectedIndex = idx
    End Sub

    ''' <summary>
    ''' Clamps the requested index into the item range, e.g. TKD 7 with five items selects 4, and -2
    ''' selects 0. With no items the result is -1, which clears the selection.
    ''' </summary>
    Private Sub Set_Cmb_TKK(ByVal Index As Integer, ByVal TKD As Integer)
        Dim idx As Integer = TKD
        If idx < 0 Then
            idx = 0
        End If
        If idx >= Cmb_TKK(Index).Items.Count Then
            idx = Cmb_TKK(Index).Items.Count - 1
        End If
        Cmb_TKK(Index).SelectedIndex = idx
    End Sub

    ''' <summary>
    ''' Applies the same clamping to a combo passed directly rather than by its position in Cmb_TKK.
    ''' </summary>
    Private Sub Set_Cmb_TKK(ByVal Cmb As ComboBox, ByVal TKD As Integer)
        Dim idx As Integer = TKD
        If idx < 0 Then
            idx = 0
        End If
        If idx >= Cmb.Items.Count Then
            idx = Cmb.Items.Count - 1
        End If
        Cmb.SelectedIndex = idx
    End Sub

End Class
