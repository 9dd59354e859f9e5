' Sets up and runs a design seismic coefficient calculation. Damping and time step come from two
' text boxes, and the chosen input wave is rewritten to wave.dat. One external program then
' produces a response spectrum, read back from spc.dat, and a second computes natural periods,
' read back from DrtKH.dat. The spectrum lives in gzh and gln and is drawn through Draw_SGraph
' onto a bitmap behind Pic_gm, with one marker per combo entry. The flags Cal_Sp and Cal_Fp decide
' which controls are enabled. Period calculation only becomes available once a spectrum exists.
Option Explicit On 

Imports System.IO
Imports System.Text
Imports VELNONIA.Draw_SGraph
Imports VELNONIA.Marume

''' <summary>
''' Edits happen on the working copies cBlg and cSpc, which are loaded from Eltenia on Load. Only Bt_OK
''' copies them back to Eltenia and saves; Cancel discards them.
''' </summary>
Public Class frmShindo
    ''' <summary>
    ''' Mouse state for rubber-band zooming. It is reset to -1 whenever zoom mode is switched off or
    ''' the full view is restored, which drops any half-drawn rectangle.
    ''' </summary>
    Dim Mse_sw As Integer = -1
    ''' <summary>
    ''' Mse_xa/Mse_ya hold the first corner in picture-box pixels and Mse_xb/Mse_yb the second. The
    ''' second corner follows the mouse while Mse_sw is 1.
    ''' </summary>
    Dim Mse_xa As Integer
    Dim Mse_ya As Integer
    Dim Mse_xb As Integer
    Dim Mse_yb As Integer
    ''' <summary>
    ''' The first corner in graph coordinates, kept only while a scroll bar moves the view so the
    ''' corner can be mapped back to the same data point.
    ''' </summary>
    Dim Mse_kx As Double
    Dim Mse_ky As Double

    ''' <summary>
    ''' -1 means no zoom mode, 0 enlarge, 1 shrink. Set by Menu_Big, Menu_Small and
    ''' MenuItem_All_Click.
    ''' </summary>
    Dim Dsp_md As Integer = -1
    ''' <summary>
    ''' When True, Pic_gm_Paint overlays the yellow selection rectangle.
    ''' </summary>
    Dim Rvr_DspSW As Boolean

    ''' <summary>
    ''' Graphics over the bitmap assigned to Pic_gm.Image. All graph drawing goes here and becomes
    ''' visible after Invalidate. It is disposed before the bitmap in frmShindo_Disposed.
    ''' </summary>
    Dim Pic_bm As Graphics
    Dim Txt_gm() As TextBox
    Dim Lbl_gm() As Label

    ''' <summary>
    ''' Builds the drawing surface and the indexed control arrays before Load runs, because
    ''' SetFrmData and Enabled_Frm address the controls by index.
    ''' </summary>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        Pic_bm = Graphics.FromImage(Pic_gm.Image)
        ' ReDim with 6 gives seven elements, 0 to 6. Boxes 0 and 1 are the editable inputs, and 2
        ' to 6 are made read-only outputs by SetFrmData.
        ReDim Txt_gm(6)
        Txt_gm(0) = Txt_gm00
        Txt_gm(1) = Txt_gm01
        Txt_gm(2) = Txt_gm02
        Txt_gm(3) = Txt_gm03
        Txt_gm(4) = Txt_gm04
        Txt_gm(5) = Txt_gm05
        Txt_gm(6) = Txt_gm06

        ' Twelve labels, 0 to 11. Enabled_Frm toggles labels 3 to 11 together with the period
        ' results.
        ReDim Lbl_gm(11)
        Dim i As Integer = 0
        Lbl_gm(i) = Lbl_gm00
        i = i + 1
        Lbl_gm(i) = Lbl_gm01
        i = i + 1
        Lbl_gm(i) = Lbl_gm02
        i = i + 1
        Lbl_gm(i) = Lbl_gm03
        i = i + 1
        Lbl_gm(i) = Lbl_gm04
        i = i + 1
        Lbl_gm(i) = Lbl_gm05
        i = i + 1
        Lbl_gm(i) = Lbl_gm06
        i = i + 1
        Lbl_gm(i) = Lbl_gm07
        i = i + 1
        Lbl_gm(i) = Lbl_gm08
        i = i + 1
        Lbl_gm(i) = Lbl_gm09
        i = i + 1
        Lbl_gm(i) = Lbl_gm10
        i = i + 1
        Lbl_gm(i) = Lbl_gm11
        i = i + 1

        ' グラフエリアの初期化
        gzh.Init()
        ' Graph data starts empty here. SetFrmData refills it from cSpc only when a spectrum was
        ' already computed.
        gln.Init()
    End Sub
    '---------------------------
    '   設計震度の算定
    '---------------------------

    '   保存して終了
    '
    Private Sub Bt_OK_Click(sender As Object, e As EventArgs) Handles Bt_OK.Click
        ' Read the text boxes first so the typed damping and time step reach cBlg before it is
        ' copied to Eltenia.
        GetFrmData()
        '   現在のデータをwst_winにコピー
        Eltenia.blg.Copy(cBlg)              '   地盤諸数
        Eltenia.spc.Copy(cSpc)              '   応答スペクトルのデータ
        ' Taken from Eltenia.blg after the copy, so it is the coefficient of the working data.
        Eltenia.snd.khData = Eltenia.blg.SndData                   '   設計震度
        '
        '/********************/
        '   データのファイルへの保存
        '/********************/
        SaveFileAs("ELTENIA_WIN_JS.CAL", 1)
        ' Shows the accepted coefficient on the main grid with three decimals, e.g. 0.15 becomes
        ' "0.150".
        frmMain.GridofCalJoken.Rows(0).Cells(4).Value = Format(Eltenia.blg.SndData, "##0.000")

        ' Argument 0 here and 1 in Cancel tell Run_ELTENIAFileCreate whether the results were kept.
        Run_ELTENIAFileCreate(0)
        Me.Close()
    End Sub
    '   キャンセル
    '
    Private Sub Bt_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Cancel.Click
        ' Neither cBlg nor cSpc is copied back. Only the Cal_sw flag and the files written by
        ' Btn_gm01_Click have reached Eltenia and disk.
        Run_ELTENIAFileCreate(1)
        Me.Close()
    End Sub
    '   メニューのクリック
    ' *全体表示
    Private Sub MenuItem_All_Click(sender As Object, e As EventArgs) Handles MenuItem_All.Click, ToolStripButton1.Click
        ' Clears both zoom toggles in the menu and in the toolbar so that the two stay in step.
        ' Then it recomputes the range and scale from the data and redraws the whole graph.
        MenuItem_Big.Checked = False
        MenuItem_Small.Checked = False

        ToolStripButton2.Checked = False
        ToolStripButton3.Checked = False

        Dsp_md = -1
        Mse_sw = -1

        Call Draw_SGraph.Mk_Graph_Min_Max(0)
        Call Draw_SGraph.Mk_Graph_Scl()
        Call Draw_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)
        Call Draw_Cmb_Point_Data()
        ' Needed because all drawing went to the bitmap, which the control only shows on its next
        ' paint.
        Pic_gm.Invalidate()                                 '   再描画されるようにする
    End Sub
    ' *拡大
    Private Sub MenuItem_Big_Click(sender As Object, e As EventArgs) Handles MenuItem_Big.Click
        ' The menu item and its toolbar twin mirror each other's checked state. Menu_Big then
        ' enforces that enlarge and shrink exclude each other.
        Dim MI As ToolStripMenuItem = sender
        MI.Checked = Not MI.Checked
        ToolStripButton2.Checked = MI.Checked
        Menu_Big(MI.Checked)
    End Sub
    ' *縮小
    Private Sub MenuItem_Small_Click(sender As Object, e As EventArgs) Handles MenuItem_Small.Click
        Dim MI As ToolStripMenuItem = sender
        MI.Checked = Not MI.Checked
        ToolStripButton3.Checked = MI.Checked
        Menu_Small(MI.Checked)
    End Sub
    ' ToolStrip
    ' *拡大
    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Same as the menu handler but driven from the toolbar button. The same pairing holds for
        ' shrink below.
        Dim BT As ToolStripButton = sender
        BT.Checked = Not BT.Checked
        MenuItem_Big.Checked = BT.Checked
        Menu_Big(BT.Checked)
    End Sub
    ' *縮小
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        Dim BT As ToolStripButton = sender
        BT.Checked = Not BT.Checked
        MenuItem_Small.Checked = BT.Checked
        Menu_Small(BT.Checked)
    End Sub

    ''' <summary>
    ''' Turning enlarge on unchecks shrink. Turning it off returns to normal display and cancels any
    ''' rectangle in progress by resetting Mse_sw.
    ''' </summary>
    Private Sub Menu_Big(ByVal B As Boolean)
        If B = True Then
            Dsp_md = 0
            MenuItem_Small.Checked = False              '   縮小
            ToolStripButton3.Checked = False
        Else
            Dsp_md = -1
            Mse_sw = -1
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Menu_Big for shrink mode, value 1.
    ''' </summary>
    Private Sub Menu_Small(ByVal B As Boolean)
        If B = True Then
            Dsp_md = 1
            MenuItem_Big.Checked = False                   '   拡大
            ToolStripButton2.Checked = False
        Else
            Dsp_md = -1
            Mse_sw = -1
        End If
    End Sub
    ''' <summary>
    ''' Draws every natural period as a normal marker first and the selected one last with style 1
    ''' so it sits on top. It then fills the output boxes for that entry. Combo index i is also the
    ''' index into the cBlg result arrays, because Set_Cmb_Data adds exactly one item per result
    ''' from 0 to np-1.
    ''' </summary>
    Sub Draw_Cmb_Point_Data()       '   グラフへの出力　作用位置の印字
        Dim i As Integer

        '
        '/********************/
        '   データ数チェック
        '/********************/
        If Cmb_gm.Items.Count < 1 Then Exit Sub
        '
        '/********************/
        '   表示データ値に対応するグラフ位置に印を付ける
        '/********************/
        For i = 0 To Cmb_gm.Items.Count - 1
            If i <> Cmb_gm.SelectedIndex Then
                Call Draw_SGraph.Draw_Graph_Point(cBlg.mdTs(i), 0, Pic_gm, Pic_bm)
            End If
        Next i
        '
        '/********************/
        '   選択されている要素の位置をグラフに表示
        '/********************/
        i = Cmb_gm.SelectedIndex
        Call Draw_SGraph.Draw_Graph_Point(cBlg.mdTs(i), 1, Pic_gm, Pic_bm)
        '
        '/********************/
        '   現在の値をフォームの各テキストに表示
        '/********************/
        cBlg.Cmb_Fpc = i                                                    '   Cmb選択位置

        Txt_gm(2).Text = Format(cBlg.mdWr(i), "##0.000")                    '   質量（自重及び載荷重）
        Txt_gm(3).Text = Format(cBlg.mdKr(i), "##0.000")                    '   バネ定数
        Txt_gm(4).Text = Format(cBlg.mdTs(i), "##0.000")                    '   固有周期
        ' GalData and SndData are single values, so these two boxes show the same numbers
        ' whichever entry is selected.
        Txt_gm(5).Text = Format(cBlg.GalData, "##0.000")                    '   応答加速度
        Txt_gm(6).Text = Format(cBlg.SndData, "##0.000")                    '   震度の特性値
    End Sub
    '   応答スペクトルの算定
    '
    Private Sub Btn_gm00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm00.Click, ToolStripButton4.Click, MenuItem_Cal_Spc.Click
        ' Inputs are validated before anything is started, and only one message is shown, for the
        ' first failure.
        If ChkFrmData() <> 0 Then Exit Sub

        ' With Cal_Sp set, this and every later GetFrmData, including the one in Bt_OK, copy the
        ' spectrum held in gzh into cSpc. This is how a newly read spectrum reaches cSpc.
        cBlg.Cal_Sp = 1
        GetFrmData()
        '
        '/********************/
        '   地震波形（入力値）の読込み
        '   戻り値：成功＝0，失敗時(エラー発生など)＝-1
        '/********************/
        If FileOpen_spc(0, "") < 0 Then Exit Sub
        '
        '/********************/
        '   応答スペクトルの算定
        '/********************/
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)
        Dim p As Process = Process.Start("ERES_pir.exe")
        '終了するまで待機する
        Do

            If p.HasExited Then

                Call p.Close() '関連するリソースを解放
                Call p.Dispose()
                Exit Do

            End If

            System.Threading.Thread.Sleep(10)
        Loop
        '
        '/********************/
        '   応答スペクトルのデータの取り込み
        '/********************/
        Call ReadFile_spc(ELTENIA_PATH & "\spc.dat")                    '   応答スペクトル・グラフへのセット
        Call Draw_Graph(Pic_gm)                                     '   グラフの出力
        Call Draw_Graph_Line(0, Pic_gm, Pic_bm)                     '   グラフへの出力

        Call Draw_Cmb_Point_Data()
        Pic_gm.Invalidate()                                         '   再描画されるようにする
        ' Cal_Sp is now 1, so the period calculation and zoom controls become enabled.
        Call Enabled_Frm(cBlg.Cal_Fp, cBlg.Cal_Sp)     '   フォームの状況を設定
    End Sub
    '   固有周期の算定
    '
    Private Sub Btn_gm01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm01.Click, ToolStripButton5.Click, MenuItem_Cal_Tim.Click
        ' Both flags are set before running. Cal_Fp and Cal_Sp are cleared again only if the
        ' result file cannot be read.
        cBlg.Cal_Fp = 1
        cBlg.Cal_sw = 1
        GetFrmData()
        '
        '/********************/
        '   main
        '/********************/
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)
        ' Validation order matters: ChkElteniaData runs first, then Chk_Data(1). A nonzero result
        ' shows the error form and nothing is saved or started.
        frmMain.ChkElteniaData()                                        '   データチェック
        If Chk_Data(1) <> 0 Then
            frmError.ShowDialog()
            Exit Sub
        End If
        ' Set on Eltenia directly because cBlg reaches Eltenia only through Bt_OK.
        Eltenia.blg.Cal_sw = 1                                          '   固有周期の計算も
        SaveFileAs("ELTENIA_WIN.CAL", 1)                                '   上書き保存
        SaveFileAs("ELTENIA_WIN_JS.CAL", 1)                             '   上書き保存

        Save_TIME_AND_CAL_DATA()                                    '   波形データtime.datの作成[固有周期]
        Try
            ' A flag is written before the external program runs and read back afterwards. A
            ' nonzero flag means the calculation was interrupted and is thrown so the Catch below
            ' handles it.
            Call Save_CAL_FLG(1)                                        '   固有周期の計算するタイミング
            Dim p As Process = Process.Start("wkbcal.exe")
            '終了するまで待機する
            Do

                If p.HasExited Then

                    Call p.Close() '関連するリソースを解放
                    Call p.Dispose()
                    Exit Do

                End If

                System.Threading.Thread.Sleep(10)
            Loop

            If Read_WKB_FLG() <> 0 Then Throw New Exception               '   計算中断されている
            ' A zero result means DrtKH.dat was read into cBlg. The form is then enabled and the
            ' combo refilled, and filling the combo selects an entry and redraws the markers.
            If ReadFile_Tsc() = 0 Then                                  '   各作用の計算結果配列に読み込む
                Enabled_Frm(cBlg.Cal_Fp, cBlg.Cal_Sp)                   '   フォームの状況を設定
                Set_Cmb_Data(Cmb_gm)                                    '   コンボボックスへの項目設定
            Else
                cBlg.Cal_Fp = 0
                cBlg.Cal_Sp = 0
            End If
        Catch ex As Exception
            ' Any failure in this block, including the interruption above, lands here. The error
            ' form is shown only when Chk_Read_KUI_ELM reports a problem.
            If Chk_Read_KUI_ELM() <> 0 Then frmError.ShowDialog()
        End Try
    End Sub
    '   コンボボックスへのデータの表示
    '
    Private Sub Set_Cmb_Data(ByVal Cmb As ComboBox)
        ' Rebuilds the combo from cBlg. Zero results force Cal_Fp to 0 and leave the combo empty.
        ' Blank names of the first two entries get defaults: a single name when k_n is 1,
        ' otherwise the two side-specific names. The saved selection Cmb_Fpc is restored when in
        ' range, else 0. Setting SelectedIndex fires SelectedIndexChanged, which redraws the
        ' graph. Any exception clears Cal_Fp.
        Dim i As Integer
        '
        '/********************/
        '   コンボボックスの初期化
        '   地震時の状態の名称設定
        '/********************/
        Cmb.Items.Clear()
        If cBlg.np = 0 Then cBlg.Cal_Fp = 0
        If cBlg.Cal_Fp = 0 Then Exit Sub
        Try
            For i = 0 To 1
                If cBlg.Njsn(i) = "" Then
                    If Eltenia.kjk.k_n = 1 Then
                        cBlg.Njsn(i) = "地震時"
                    Else
                        If i = 0 Then
                            cBlg.Njsn(i) = "地震時  港外側"
                        Else
                            cBlg.Njsn(i) = "地震時  港内側"
                        End If
                    End If
                End If
            Next i
            For i = 0 To cBlg.np - 1
                Cmb.Items.Add(cBlg.Njsn(i))
            Next i
            ' Example: with two entries, a Cmb_Fpc of 1 is kept, while 2 would fall back to 0.
            If cBlg.Cmb_Fpc < Cmb.Items.Count Then
                Cmb.SelectedIndex = cBlg.Cmb_Fpc
            Else
                Cmb.SelectedIndex = 0
            End If
        Catch ex As Exception
            cBlg.Cal_Fp = 0
        End Try
    End Sub
    '   フォームの状態を設定
    '
    Private Sub Enabled_Frm(ByVal sw_Fp As Integer, ByVal sw_Sp As Integer)
        ' Two independent switches. sw_Fp covers what depends on computed periods: the combo, the
        ' previous and next buttons, boxes 4 to 6 and labels 3 onwards. sw_Sp covers period
        ' calculation and zoom, so both stay disabled until a spectrum exists.
        Dim i As Integer
        Dim sw As Boolean
        '
        '/********************/
        '   固有周期の計算で求めた要素についての設定
        '/********************/
        If sw_Fp = 0 Then sw = False Else sw = True

        Cmb_gm.Enabled = sw
        Btn_gm02.Enabled = sw
        Btn_gm03.Enabled = sw
        For i = 4 To 6
            Txt_gm(i).Enabled = sw
        Next i
        For i = 3 To Lbl_gm.Length - 1
            Lbl_gm(i).Enabled = sw
        Next i

        '
        '/********************/
        '   応答スペクトルの計算に関する設定
        '/********************/
        If sw_Sp = 0 Then sw = False Else sw = True

        Btn_gm01.Enabled = sw
        MenuItem_All.Enabled = sw
        MenuItem_Big.Enabled = sw
        MenuItem_Small.Enabled = sw
        ToolStripButton1.Enabled = sw
        ToolStripButton2.Enabled = sw
        ToolStripButton3.Enabled = sw
        ToolStripButton5.Enabled = sw
        MenuItem_Cal_Tim.Enabled = sw
    End Sub
    '   フォームのデータの取得
    '
    Private Sub GetFrmData()
        ' Val reads only the leading number and gives 0 for text that does not start with one. For
        ' example, "abc" gives 0 and "0.05x" gives 0.05.
        cBlg.Gensui = Val(Txt_gm(0).Text)
        cBlg.Time_I = Val(Txt_gm(1).Text)
        '
        ' *応答スペクトルのデータ取得
        '
        If cBlg.Cal_Sp <> 0 Then
            ' The spectrum is copied only after one has been computed, and the point count comes
            ' from gzh.
            cSpc.np = gzh.np
            For i As Integer = 0 To cSpc.np - 1
                cSpc.Tim(i) = gzh.Tim(i)
                cSpc.Gal(i) = gzh.Gal(i)
            Next i
        End If
    End Sub
    '   フォームへのデータセット
    '
    Private Sub SetFrmData()
        '
        ' *計算諸条件データセット
        '
        Txt_gm(0).Text = Format(cBlg.Gensui, "#0.00")
        Txt_gm(1).Text = Format(cBlg.Time_I, "#0.00")

        ' Boxes 2 to 6 only display results, and the same loop end covers any extra boxes if the
        ' array grows.
        For i As Integer = 2 To Txt_gm.Length - 1 : Txt_gm(i).ReadOnly = True : Next i
        '
        ' *応答スペクトルの設定
        '
        If cBlg.Cal_Sp <> 0 Then
            gzh.np = cSpc.np
            For i As Integer = 0 To gzh.np - 1                          '   グラフィックデータセット
                gzh.Tim(i) = cSpc.Tim(i)
                gzh.Gal(i) = cSpc.Gal(i)
                ' Points are plotted on log10 axes. For example, a period of 0.1 s becomes x = -1
                ' and 1000 Gal becomes y = 3.
                gzh.x(i) = Log10(gzh.Tim(i))
                gzh.y(i) = Log10(gzh.Gal(i))
            Next i
            ' np points give np-1 segments, each joining point i to point i+1. With 3 points there
            ' are segments 0-1 and 1-2. gzh_np is kept equal to gzh.np.
            gln.nl = gzh.np - 1
            gzh_np = gzh.np
            For i As Integer = 0 To gln.nl - 1
                gln.ps(i) = i
                gln.pe(i) = i + 1
                gln.tp(i) = 0
                gln.sw(i) = 0
            Next i

            '
            ' *グラフの表示
            '
            Call Draw_Graph(Pic_gm)
            Call Draw_Graph_Line(0, Pic_gm, Pic_bm)
            ' When called from Load, the combo is still empty here, so no markers are drawn yet.
            Call Draw_Cmb_Point_Data()                                   '   上図　作用位置の印字
        End If
    End Sub
    '   入力チェック
    '
    Private Function ChkFrmData() As Integer
        '
        ' *減衰定数
        '
        If Val(Txt_gm(0).Text) <= 0# Then
            ErrIndex = 0 : ErNumber = 1 : ErMsgMoji = "減衰定数が正しい値で入力されていません" : ErMsgTitl = "入力エラー"
            frmError.ShowDialog()
            Return 1
        End If
        '
        ' *時間間隔
        '
        If Val(Txt_gm(1).Text) <= 0# Then
            ErrIndex = 0 : ErNumber = 1 : ErMsgMoji = "時間間隔が正しい値で入力されていません" : ErMsgTitl = "入力エラー"
            frmError.ShowDialog()
            Return 1
        End If
        Return 0
    End Function

    '****************************************************************************************
    '*                  応答スペクトルの読込み
    '****************************************************************************************
    '   読み込んだデータ
    '   gzh.TIM(x)     時間[ｓ]
    '   gzh.GAL(x)     加速度値[GAL]
    '   gzh.np         データ点数
    ' 
    Private Function ReadFile_spc(ByVal OpenFileName As String)
        ' Expects a count in columns 1 to 11 of the first line, then one line per point with time
        ' in columns 1 to 11 and acceleration in columns 12 to 22. Points are also stored as log10
        ' values, and the segment list is rebuilt to join them in order. Returns 0 on success, -1
        ' on failure.
        Dim i As Integer
        ' Reset first so a missing file leaves an empty spectrum. A read that fails partway also
        ' leaves an empty spectrum.
        gzh.np = 0
        Try
            Using SR As New StreamReader(OpenFileName, Encoding.GetEncoding("Shift-JIS"))
                Dim Buffer As String = SR.ReadLine()
                '
                ' *データ数の読込み
                '
                gzh.np = Val(Mid(Buffer, 1, 11))
                '
                ' *時間[s],加速度[GAL]の読込み
                '
                For i = 0 To gzh.np - 1
                    Buffer = SR.ReadLine()
                    gzh.Tim(i) = Val(Mid(Buffer, 1, 11))
                    gzh.Gal(i) = Val(Mid(Buffer, 12, 11))
                    gzh.x(i) = Log10(gzh.Tim(i))
                    gzh.y(i) = Log10(gzh.Gal(i))
                Next i
                '
                ' *グラフの線分データを初期化
                '
                SR.Close()                                      'ファイルを閉じる
                ' With a count of 0, nl becomes -1 and the segment loop does not run.
                gln.nl = gzh.np - 1
                gzh_np = gzh.np
                For i = 0 To gln.nl - 1
                    gln.ps(i) = i
                    gln.pe(i) = i + 1
                    gln.tp(i) = 0
                    gln.sw(i) = 0
                Next i

            End Using
        Catch ex As Exception
            ' Any failure leaves no points and no segments, so the graph draws empty rather than
            ' with partial data.
            gzh.np = 0
            gln.nl = -1
            gzh_np = 0
            MsgBox(OpenFileName & "ファイルが正常に開けません")
            Return -1
        End Try
        Return 0
    End Function
    '****************************************************************************************
    '*   各作用の計算結果配列に読み込む
    '****************************************************************************************
    Private Function ReadFile_Tsc() As Integer
        ' Reads the period results into cBlg. Each result takes two lines. The first holds DrtH in
        ' columns 1 to 15 and jsnH in 16 to 30, plus, in the newer layout, comma fields where
        ' field 1 is the name and field 4 the side. The second holds spring constant, mass and
        ' natural period in columns 1 to 15, 16 to 30 and 31 to 45. Returns 0 on success, 1 on
        ' failure.
        Dim i As Integer
        Dim j As Integer
        Dim p() As String
        Dim FileName As String
        Dim sw As Integer
        Dim lp As Integer


        '
        '/********************/
        '   ファイルの書式を判定する
        '/********************/
        sw = ReadFile_Tsc_Chk()
        '
        '/********************/
        '   DRTKH.datの読込
        '/********************/
        FileName = ELTENIA_PATH & "\DrtKH.dat"
        Try
            Using SR As New StreamReader(FileName, Encoding.GetEncoding("Shift-JIS"))
                Dim Buffer As String
                '
                '/********************/
                '   sw=0のとき データ数は2（k_n = 1 のときは1）
                '   sw=1のとき 1行目からデータ数を読み込む
                '/********************/
                If sw = 0 Then
                    ' Old format: one record is read when k_n = 1, otherwise two.
                    If Eltenia.kjk.k_n = 1 Then
                        lp = 0
                    Else
                        lp = 1
                    End If
                    cBlg.np = lp + 1
                Else
                    ' The newer layout starts with a line holding just the count.
                    Buffer = SR.ReadLine()
                    cBlg.np = Val(Buffer)
                    lp = cBlg.np - 1
                End If
                '
                '/********************/
                ' *読み込んだ行をコンマ(",")で分割する
                ' *地震時の名称をNjsn(x)にセット
                '/********************/
                For i = 0 To lp
                    Buffer = SR.ReadLine()
                    p = Buffer.Split(CChar(","))
                    cBlg.DrtH(i) = Val(Mid(Buffer, 1, 15))
                    cBlg.jsnH(i) = Val(Mid(Buffer, 16, 15))
                    If sw = 0 Then
                        If lp = 0 Then
                            cBlg.Njsn(i) = "地震時"
                        Else
                            If i = 0 Then
                                cBlg.Njsn(i) = "地震時  港外側"
                            Else
                                cBlg.Njsn(i) = "地震時  港内側"
                            End If
                        End If
                    Else
                        cBlg.Njsn(i) = p(1)
                        ' Pads the name to at least ten characters before the side is appended. A
                        ' four-character name gets 6 spaces, while a name of ten or more
                        ' characters gets none.
                        For j = 0 To 9 - p(1).Length
                            cBlg.Njsn(i) = cBlg.Njsn(i) & " "
                        Next j
                        ' A side field of 1 selects the outer-side suffix, and any other value the
                        ' inner-side one.
                        If Val(p(4)) = 1 Then
                            cBlg.Njsn(i) = cBlg.Njsn(i) & "港外側"
                        Else
                            cBlg.Njsn(i) = cBlg.Njsn(i) & "港内側"
                        End If
                    End If

                    Buffer = SR.ReadLine()
                    cBlg.mdKr(i) = Val(Mid(Buffer, 1, 15))
                    cBlg.mdWr(i) = Val(Mid(Buffer, 16, 15))
                    cBlg.mdTs(i) = Val(Mid(Buffer, 31, 15))
                Next i
                SR.Close()                                                  '   ファイルを閉じる
            End Using
        Catch ex As Exception
            ' Values read before the failure stay in cBlg. The caller then clears Cal_Fp and
            ' Cal_Sp.
            Return 1
        End Try
        Return 0
    End Function
    '   ファイルの書式を判定する（1行目が10文字を超えれば0，それ以外は1，失敗時は-1）
    '
    Private Function ReadFile_Tsc_Chk() As Integer
        Dim FileName As String
        Dim sw As Integer

        FileName = ELTENIA_PATH & "\DrtKH.dat"
        Try
            Using SR As New StreamReader(FileName, Encoding.GetEncoding("Shift-JIS"))
                Dim Buffer As String

                Buffer = SR.ReadLine()
                ' In the older layout the first line is already a data record with fields up to
                ' column 30, whereas the newer layout's first line is only a count. An empty file
                ' gives no line, so Length throws and -1 is returned.
                If Buffer.Length > 10 Then
                    sw = 0
                Else
                    sw = 1
                End If
                SR.Close()
                Return sw
            End Using
        Catch ex As Exception

        End Try
        Return -1
    End Function
    '****************************************************************************************
    '*                  地震波形（入力値）の読込み[WAVE_ANS]
    '****************************************************************************************
    '   sw　0：WAVE_ANSでないファイル
    '       1：WAVE_ANS
    '   OpenFileName：読み込むファイル名
    '   設計震度計算用に波形データを書き出す(wave.dat)
    ' 
    Private Function OpneFile_wav(ByVal sw As Integer, ByVal OpenFileName As String)
        ' Writes wave.dat, replacing any earlier one. Its header line has three 11-wide fields:
        ' time step, damping and max_Ag, which is 1 for a plain wave and 100 for WAVE_ANS. Then
        ' one value per line follows. Returns 0 on success and -1 on any failure.
        Dim i, n As Integer
        Dim tmp As String

        If sw = 0 Then
            cBlg.max_Ag = 1
        Else
            cBlg.max_Ag = 100
        End If

        Try
            Using SW1 As New StreamWriter(ELTENIA_PATH & "\wave.dat", False, Encoding.GetEncoding("Shift-JIS"))
                tmp = StrTool.ValToStr(cBlg.Time_I, "#0.00", 11) & StrTool.ValToStr(cBlg.Gensui, "#0.00", 11) & StrTool.ValToStr(cBlg.max_Ag, "#0.00000", 11)
                SW1.WriteLine(tmp)

                Using SR As New StreamReader(OpenFileName, Encoding.GetEncoding("Shift-JIS"))
                    If sw = 0 Then                                  '   WAVE_ANSでない
                        ' Plain formats skip the input's first line and copy every remaining line
                        ' unchanged.
                        tmp = SR.ReadLine()
                        Do While SR.Peek() <> -1
                            tmp = SR.ReadLine()
                            SW1.WriteLine(tmp)
                        Loop
                    Else                                               '   WAVE_ANS
                        '
                        ' 1:データ数の入力欄を探す(',')
                        '
                        Do While SR.Peek() <> -1
                            tmp = SR.ReadLine()
                            For i = 1 To Len(tmp)                           '   文字列数分
                                If "," = Mid(tmp, i, 1) Then Exit For           '   設定値の後が','
                            Next i
                            n = Val(Mid(tmp, 1, i - 1))                   '   データ数
                            '
                            ' 2:17文字目からの値が1の行を探す
                            '
                            If 1 = Val(Mid(tmp, 17, 5)) Then GoTo fin1
                        Loop
fin1:
                        ' The file ran out either with no matching header or with the header as
                        ' its last line, so there is no data to copy.
                        If SR.Peek() = -1 Then
                            MsgBox(OpenFileName & "ファイルが正常に開けません")
                            SR.Close()                                                      '   ファイルを閉じる
                            SW1.Close()                                                      '   ファイルを閉じる
                            Return -1
                        End If
                        '
                        ' データを取込み
                        '
                        tmp = SR.ReadLine()
                        For i = 1 To n
                            tmp = SR.ReadLine()                          '   13文字目から12文字を取り出す
                            tmp = Mid(tmp, 13, 12)
                            SW1.WriteLine(tmp)
                        Next i
                    End If
                    SR.Close()                                                      '   ファイルを閉じる
                End Using
                SW1.Close()                                                      '   ファイルを閉じる
            End Using
        Catch ex As Exception
            Return -1
        End Try
        Return 0
    End Function
    '****************************************************************************************
    '*   入力する地震波形ファイルをＯＰＥＮ
    '****************************************************************************************
    Private Function FileOpen_spc(ByVal sw As Integer, ByVal FileName As String)
        ' With sw 0 the user picks the wave file, and cancelling returns -1. Otherwise the given
        ' name is used. The name is split into ELTENIA_SPath and ELTENIA_STTLE, and the wave is
        ' then converted by OpneFile_wav, whose result is returned.
        Dim WorkFileName As String
        If sw = 0 Then
            With OpenFileDialog1
                .FileName = ""
                ' Four filter entries. Only the third, WAVE_ANS, selects the header-scanning
                ' conversion.
                .Filter = "FLIP用出力波形〔24〕(*.*)|*.*|地震波形簡易フォーマット(*.*)|*.*|設計震度算出ｼｽﾃﾑ出力波形(WAVE_ANS)|WAVE_ANS" & _
                          "|設計震度算出ｼｽﾃﾑ出力波形(*.*)|*.*"
                .InitialDirectory = ELTENIA_FPATH
            End With
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                WorkFileName = OpenFileDialog1.FileName
            Else
                WorkFileName = ""
                Return -1
            End If
        Else
            WorkFileName = FileName
        End If
        '
        '/********************/
        '   ファイル名 抜き出し
        '/********************/
        '   ELTENIA_SPath
        '   ELTENIA_STTLE
        Call GetFilePath(WorkFileName, ELTENIA_SPath, ELTENIA_STTLE)
        With OpenFileDialog1
            ' FilterIndex is 1-based. Index 3 (WAVE_ANS) passes 1 to OpneFile_wav; every other entry
            ' passes 0. When sw is not 0 the dialog is not shown, so the index from its last use applies.
            If .FilterIndex = 3 Then
                Return OpneFile_wav(1, WorkFileName)
            Else
                Return OpneFile_wav(0, WorkFileName)
            End If
        End With
    End Function
    '-------------------------------------
    '   フォーム読込時の処理
    '-------------------------------------
    '
    ' *破棄のときはグラフの絵を解放
    '
    Private Sub frmShindo_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Disposed
        ' The Graphics is released before the bitmap it draws on.
        Pic_bm.Dispose()
        If Pic_gm.Image IsNot Nothing Then Pic_gm.Image.Dispose()
    End Sub
    '
    ' *アクティブになったときの処理
    '
    Private Sub frmShindo_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        Me.Refresh()            '   フォームを再描画
        Me.Invalidate()         '   再描画されるようにする
    End Sub

    ''' <summary>
    ''' Order matters. The working copies must be filled before SetFrmData draws from them, and
    ''' Set_Cmb_Data runs last because selecting an entry triggers a redraw that reads cBlg results.
    ''' </summary>
    Private Sub frmShindo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        cBlg.Init()             '   構造体初期化
        cBlg.Copy(Eltenia.blg)
        cSpc.Init()             '   構造体初期化
        cSpc.Copy(Eltenia.spc)
        SetFrmData()
        Call Enabled_Frm(cBlg.Cal_Fp, cBlg.Cal_Sp)                          '   フォームの状況を設定
        Set_Cmb_Data(Cmb_gm)
    End Sub

    '-------------------------------------
    '   各種ボタンクリック処理
    '-------------------------------------
    '   数値入力時フォーカスが外れた時に数値をフォーマットして表示
    '
    Private Sub Txt_gm00_Leave(sender As Object, e As System.EventArgs) Handles Txt_gm00.Leave, Txt_gm01.Leave
        Dim Tx As TextBox = sender
        ' Normalises the shown value to two decimals. For example, "0.05" becomes "0.05" and "abc"
        ' becomes "0.00".
        Tx.Text = Format(Val(Tx.Text), "#0.00")
    End Sub

    ''' <summary>
    ''' Redraws into the bitmap without Invalidate. The selection change handler below does the
    ''' invalidation.
    ''' </summary>
    Private Sub Cmb_gm_Click(sender As Object, e As EventArgs) Handles Cmb_gm.Click
        Call Draw_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)       '   グラフへの出力
        Call Draw_Cmb_Point_Data()                                                  '   作用位置の印字
    End Sub

    Private Sub Cmb_gm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_gm.SelectedIndexChanged
        Call Draw_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)       '   グラフへの出力
        Call Draw_Cmb_Point_Data()                                                  '   作用位置の印字
        Pic_gm.Invalidate()                                                         '   再描画されるようにする
    End Sub

    ''' <summary>
    ''' Steps the selection back by one and stops at the first entry. The change of SelectedIndex
    ''' redraws the graph.
    ''' </summary>
    Private Sub Btn_gm02_Click(sender As Object, e As EventArgs) Handles Btn_gm02.Click
        If Cmb_gm.Items.Count > 0 Then
            Dim i As Integer = Cmb_gm.SelectedIndex
            i = i - 1
            If i < 0 Then i = 0
            Cmb_gm.SelectedIndex = i
        End If
    End Sub

    ''' <summary>
    ''' Steps forward and stops at the last entry. With two entries and entry 1 selected, the index
    ''' stays 1.
    ''' </summary>
    Private Sub Btn_gm03_Click(sender As Object, e As EventArgs) Handles Btn_gm03.Click
        If Cmb_gm.Items.Count > 0 Then
            Dim i As Integer = Cmb_gm.SelectedIndex
            i = i + 1
            If i > Cmb_gm.Items.Count - 1 Then i = Cmb_gm.Items.Count - 1
            Cmb_gm.SelectedIndex = i
        End If
    End Sub

    ''' <summary>
    ''' The first press in a zoom mode arms selection (-1 to 0) and, if it is a left press, also
    ''' records the first corner in the same click. The second left press fixes the other corner and
    ''' applies enlarge or shrink. Mse_sw then returns to 0, so the mode stays active for another
    ''' rectangle. A right press while tracking cancels it.
    ''' </summary>
    Private Sub Pic_gm_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm.MouseDown
        If Mse_sw = 0 And e.Button <> Windows.Forms.MouseButtons.Left Then Exit Sub  '   左ボタン以外は無視
        ' 
        '   Mse_sw < 0          通常表示
        '            = 0        領域指定の開始待ち
        '            = 1        領域指定中
        '
        If Mse_sw < 0 Then              '   通常表示とき
            '
            '/********************/
            '   拡大・縮小モードになっていない
            '/********************/
            If Dsp_md < 0 Then Exit Sub
            Mse_sw = 0
        End If

        If Mse_sw = 0 Then
            '
            '/********************/
            '   領域指示モードON(Mse_sw = 0)
            '/********************/
            If e.Button = Windows.Forms.MouseButtons.Left Then
                '
                '/********************/
                '   マウスボタン押下時の座標値記憶
                '/********************/
                Mse_xa = e.X
                Mse_ya = e.Y
                Mse_xb = e.X
                Mse_yb = e.Y
                Mse_sw = 1
                Rvr_DspSW = True
            End If
        Else                                                '   拡大・縮小のため領域指定モードON
            If e.Button = Windows.Forms.MouseButtons.Left Then
                '
                '/********************/
                '   マウスボタン押下時の座標値記憶
                '/********************/
                Mse_xb = e.X
                Mse_yb = e.Y
                Mse_sw = 0
                '
                '/********************/
                '   Dsp_md(表示モード)に従って，グラフの表示を行う
                '   Dsp_md = 0（拡大）
                '/********************/
                If Dsp_md = 0 Then

                    Rvr_DspSW = False
                    Call Draw_SGraph.Graph_Big_Disp(Mse_xa, Mse_ya, Mse_xb, Mse_yb, Pic_gm, Pic_bm)
                    Pic_gm.Invalidate()                     ' 再描画されるようにする
                Else                                        '   縮小
                    Rvr_DspSW = False
                    Call Draw_SGraph.Graph_Small_Disp(Mse_xa, Mse_ya, Mse_xb, Mse_yb, Pic_gm, Pic_bm)
                    Pic_gm.Invalidate()                    '   再描画されるようにする
                End If
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                '   拡大縮小オペレーション中止
                Mse_sw = 0
                Rvr_DspSW = False
            End If
        End If
    End Sub

    Private Sub Pic_gm_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Pic_gm.MouseMove
        ' Only tracks while the first corner is set. An unchanged position is skipped to avoid
        ' needless repaints.
        If Mse_sw <> 1 Then Exit Sub                        '   拡大・縮小のため領域指定モードOFF
        If Mse_xb = e.X And Mse_yb = e.Y Then Exit Sub
        Mse_xb = e.X
        Mse_yb = e.Y
        Pic_gm.Invalidate()                                '   再描画されるようにする
    End Sub

    Private Sub Pic_gm_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Pic_gm.Paint
        ' Each paint redraws the curve and markers into the bitmap, which erases the previous
        ' rectangle before the current one is drawn.
        Call Draw_SGraph.Draw_Graph_Line(0, Pic_gm, Pic_bm)       '   グラフへの出力
        Call Draw_Cmb_Point_Data()                                                  '   作用位置の印字
        If Rvr_DspSW = True Then
            ' Four lines join the two corners, so the rectangle is correct whichever direction the
            ' mouse was dragged.
            Pic_bm.DrawLine(Pens.Yellow, Mse_xa, Mse_ya, Mse_xa, Mse_yb) : Pic_bm.DrawLine(Pens.Yellow, Mse_xa, Mse_yb, Mse_xb, Mse_yb)
            Pic_bm.DrawLine(Pens.Yellow, Mse_xb, Mse_yb, Mse_xb, Mse_ya) : Pic_bm.DrawLine(Pens.Yellow, Mse_xb, Mse_ya, Mse_xa, Mse_ya)
        End If
    End Sub

    Private Sub Sb_H_gm_ValueChanged(sender As Object, e As System.EventArgs) Handles Sb_H_gm.ValueChanged
        ' The scroll bar acts as a step button. Any nonzero value moves the view one step in the
        ' sign's direction, using codes 2 and 3, and the bar is reset to 0. That reset re-enters
        ' this handler and exits on this line.
        If Sb_H_gm.Value = 0 Then Exit Sub
        If Mse_sw > 0 Then                                  '   領域指定中は始点をグラフ座標に変換
            ' While a rectangle is in progress, its first corner is converted to graph coordinates
            ' before the move and back to pixels afterwards. This keeps it on the same data point.
            Call Draw_SGraph.Graph_GzToKz(Mse_xa, Mse_ya, Mse_kx, Mse_ky)
        End If
        If Sb_H_gm.Value > 0 Then
            Call Draw_SGraph.Graph_Move_Disp(2, Pic_gm, Pic_bm)
        Else
            Call Draw_SGraph.Graph_Move_Disp(3, Pic_gm, Pic_bm)
        End If
        If Mse_sw > 0 Then
            Call Draw_SGraph.Graph_KzToGz(Mse_kx, Mse_ky, Mse_xa, Mse_ya)
        End If
        Sb_H_gm.Value = 0
    End Sub

    Private Sub Sb_V_gm_ValueChanged(sender As Object, e As EventArgs) Handles Sb_V_gm.ValueChanged
        ' Vertical counterpart of the horizontal handler, using move codes 0 and 1 and the same
        ' reset to 0 and corner mapping.
        If Sb_V_gm.Value = 0 Then Exit Sub
        If Mse_sw > 0 Then                                           '   領域指定中は始点をグラフ座標に変換
            Call Draw_SGraph.Graph_GzToKz(Mse_xa, Mse_ya, Mse_kx, Mse_ky)
        End If
        If Sb_V_gm.Value > 0 Then                                    '   縦座標軸の表示移動
            Call Draw_SGraph.Graph_Move_Disp(0, Pic_gm, Pic_bm)
        Else
            Call Draw_SGraph.Graph_Move_Disp(1, Pic_gm, Pic_bm)
        End If
        If Mse_sw > 0 Then
            Call Draw_SGraph.Graph_KzToGz(Mse_kx, Mse_ky, Mse_xa, Mse_ya)
        End If
        Sb_V_gm.Value = 0
    End Sub

    Private Sub Pic_gm_Click(sender As Object, e As EventArgs) Handles Pic_gm.Click

    End Sub
End Class
