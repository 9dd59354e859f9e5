''' <summary>
''' メイン画面。モジュールは既定インスタンス frmMain を参照するので、frmMain.～ に触れる処理は
''' New ではなく Load で行う。
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' Each tab registers up to three parameterless routines of this type. The arrays below have
    ''' slots 0 to 11, so TabNo passed to Reg_Page must stay within that range.
    ''' </summary>
    Public Delegate Sub PageProc()
    ' 各タブの Eltenia→画面 (Set), 画面→Eltenia (Get), 絵の描き直し (Draw)
    Private Pg_Set(11), Pg_Get(11), Pg_Draw(11) As PageProc
    ' 入力コントロール → {タブ番号, 添字} (Msg_Lst.Disp_Msg の引数)
    Private Ctl_Tab As New Dictionary(Of Control, Integer())
    ''' <summary>
    ''' Set around every Pg_Set call so that change events raised while values are written into
    ''' controls neither mark the data dirty nor trigger a redraw.
    ''' </summary>
    Private Loading As Boolean  ' 画面へ表示中は変更を更新として数えない

    Public Sub New()
        InitializeComponent()
        ' The design-seismic grid is shaped before it is registered. It takes message slot 0 of
        ' tab 0, so entering it shows that help text and editing it redraws tab 0.
        Set_Grid_CalJoken(GridofCalJoken)
        Reg_Ctl(0, 0, GridofCalJoken)
        Init_Page0_3()
        Init_Page4_7()
        Init_Page8_11()
    End Sub

    ''' <summary>
    ''' タブ TabNo の表示・取込・描画の処理を登録する。
    ''' </summary>
    Public Sub Reg_Page(ByVal TabNo As Integer, ByVal SetProc As PageProc, ByVal GetProc As PageProc, ByVal DrawProc As PageProc)
        Pg_Set(TabNo) = SetProc
        Pg_Get(TabNo) = GetProc
        Pg_Draw(TabNo) = DrawProc
    End Sub

    ''' <summary>
    ''' コントロール配列を登録する: Start + 配列の添字が Disp_Msg の Index (Nothing の要素は飛ばす)。
    ''' 入るとヘルプ文を表示し、変更で更新フラグを立ててタブの絵を描き直す。
    ''' </summary>
    Public Sub Reg_Ctl(ByVal TabNo As Integer, ByVal Start As Integer, ByVal ParamArray Ctls() As Control)
        Dim i As Integer
        For i = 0 To Ctls.Length - 1
            If Ctls(i) Is Nothing Then Continue For
            ' The stored pair is {TabNo, Start + i}. For example, with Start = 10 the third
            ' control maps to index 12. Nothing entries still use up an index, so the controls
            ' after them keep their positions.
            Ctl_Tab(Ctls(i)) = New Integer() {TabNo, Start + i}
            AddHandler Ctls(i).Enter, AddressOf Ctl_Enter
            ' Only these five control types get change tracking. Any other registered control gets
            ' only the help text on Enter.
            If TypeOf Ctls(i) Is TextBox Then
                AddHandler Ctls(i).TextChanged, AddressOf Ctl_Changed
            ElseIf TypeOf Ctls(i) Is RadioButton Then
                AddHandler CType(Ctls(i), RadioButton).CheckedChanged, AddressOf Ctl_Changed
            ElseIf TypeOf Ctls(i) Is CheckBox Then
                AddHandler CType(Ctls(i), CheckBox).CheckedChanged, AddressOf Ctl_Changed
            ElseIf TypeOf Ctls(i) Is ComboBox Then
                AddHandler CType(Ctls(i), ComboBox).SelectedIndexChanged, AddressOf Ctl_Changed
            ElseIf TypeOf Ctls(i) Is DataGridView Then
                ' CellValueChanged fires when an edited cell is committed, not on each keystroke.
                AddHandler CType(Ctls(i), DataGridView).CellValueChanged, AddressOf Ctl_Changed
            End If
        Next
    End Sub

    '   タブを開いた時は他のタブの入力を反映して表示し直す (杭本数など他のタブの値を使うタブがある)
    Private Sub Tab_Main_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tab_Main.SelectedIndexChanged
        Dim tn As Integer = Tab_Main.SelectedIndex
        ' Dirty is saved here and restored at the end, so switching tabs never counts as a change
        ' by itself. That holds even though ChkElteniaData copies every screen into Eltenia and
        ' this tab is refilled.
        Dim d As Integer = FState.Dirty
        ' Values typed on other tabs reach Eltenia first, so the Pg_Set of the newly opened tab
        ' reads up-to-date data.
        ChkElteniaData()
        Loading = True
        If Pg_Set(tn) IsNot Nothing Then Pg_Set(tn)()
        Loading = False
        ' The draw runs after Loading is cleared, because Pg_Set filling the controls must not
        ' also trigger a redraw through Ctl_Changed.
        If Pg_Draw(tn) IsNot Nothing Then Pg_Draw(tn)()
        FState.Dirty = d
    End Sub

    Private Sub Ctl_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' This handler is attached only in Reg_Ctl, so the sender is always a key of Ctl_Tab.
        Dim ti() As Integer = Ctl_Tab(CType(sender, Control))
        Lbl_Msg.Text = Disp_Msg(sender, ti(0), ti(1))
    End Sub

    Private Sub Ctl_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        If Loading Then Exit Sub
        FState.Dirty = True
        ' Only the tab that owns the edited control is redrawn.
        Dim tn As Integer = Ctl_Tab(CType(sender, Control))(0)
        If Pg_Draw(tn) IsNot Nothing Then Pg_Draw(tn)()
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AECPRO.KEY などは実行フォルダで名前だけで開かれるため、ライセンス確認より前に移る
        ELTENIA_PATH = GetAppPath()
        ' ChDir does not switch the current drive, so ChDrive must run first for the later
        ' relative file names to resolve under ELTENIA_PATH.
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        oSuperPro = New Superpro
        g_WebLicense = New AECLicense.Class1
        g_UserName = GetRegValue("Software\AEC Applications\AECLicense", "NAME")
        g_UserID = GetRegValue("Software\AEC Applications\AECLicense", "UID")
        g_PDC = GetRegWORD("Software\AEC Applications\AECLicense", "PDC")
        g_UserPass = GetRegValue("Software\AEC Applications\AECLicense", "PKEY")
        ' The registry values are stored in the globals before the check runs.
        Chk_Protect_Attest(Me)

        Set_HelpName()
        ' Five menu items, 00 to 04, make up the recent-file list that GetRecentFile fills.
        RecentFile = New ToolStripMenuItem() {MenuItem_RecentFile00, MenuItem_RecentFile01, MenuItem_RecentFile02, MenuItem_RecentFile03, MenuItem_RecentFile04}
        GetRecentFile()
        ' 鋼管杭・Ｈ形鋼のカタログ (杭寸法タブのカタログ値)
        Read_KKui_Data(ELTENIA_PATH & "\KKui_Data.dat")
        Read_H_ko_Data(ELTENIA_PATH & "\H_ko_Data.dat")
        Read_Hko_name()

        ' The form starts from a new document, and Set_ElteniaData then shows it with Dirty
        ' cleared.
        FileNew()
        Set_ElteniaData()
    End Sub

    '   ファイル
    Private Sub MenuItem_New_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_New.Click, ToolStripButton1.Click
        FileNew()
        Set_ElteniaData()
    End Sub

    Private Sub MenuItem_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Open.Click, ToolStripButton2.Click
        ' A result of -1 leaves the screen as it was. Otherwise the loaded data is shown.
        If File_Open(0, "") <> -1 Then Set_ElteniaData()
    End Sub

    Private Sub MenuItem_RecentFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click
        ' Mode 1 opens the path shown as the clicked menu item's text.
        If File_Open(1, CType(sender, ToolStripMenuItem).Text) <> -1 Then Set_ElteniaData()
    End Sub

    Private Sub MenuItem_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Save.Click, ToolStripButton3.Click
        ' Edits still on the screen are copied into Eltenia first, so the saved file matches what
        ' the user sees.
        ChkElteniaData()
        File_Save()
    End Sub

    Private Sub MenuItem_SaveAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_SaveAs.Click, ToolStripButton4.Click
        ChkElteniaData()
        File_SaveAs()
    End Sub

    Private Sub MenuItem_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Exit.Click
        Close()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' When SP_MODE is -1 the save prompt is skipped. A SaveCheck result of 2 keeps the form
        ' open.
        If SP_MODE <> -1 AndAlso SaveCheck() = 2 Then e.Cancel = True
    End Sub

    '   F1: 表示中のタブ (と副タブ) のヘルプ
    Private Sub MenuItem_HelpPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_HelpPage.Click
        Open_Help()
    End Sub

    Private Sub Open_Help()
        Dim sb As Integer = 0
        Dim RTN As Long
        ' Only the selected tab page's direct children are scanned. With no inner TabControl the
        ' sub-index stays 0, and with several, the last one found wins.
        For Each c As Control In Tab_Main.SelectedTab.Controls
            If TypeOf c Is TabControl Then sb = CType(c, TabControl).SelectedIndex
        Next
        ' An empty help name means there is no page for this tab, and the method returns before
        ' the working directory is touched.
        If HlpNm(Tab_Main.SelectedIndex, sb) = "" Then Exit Sub
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)
        ' The path is relative ("help\..."), which is why the working directory is reset just
        ' above. Show command 5 opens the window normally.
        RTN = ShellExecute(GetDesktopWindow(), "open", "help\" & HlpNm(Tab_Main.SelectedIndex, sb), vbNullString, vbNullString, 5)
    End Sub

    ''' <summary>
    ''' 設計震度の行 (SaveFileAs の $設計震度: sw_snd, ksu(0..2), khData)。
    ''' </summary>
    Private Sub Set_Grid_CalJoken(ByVal Grid As AEC_GRID)
        Dim hd() As String = {"算定方法", "地域別震度", "地盤種別係数", "重要度係数", "設計震度"}
        Dim i As Integer

        ' Five text columns in one row. Column 0 uses the integer format "0" and the rest
        ' "##0.000", which matches how Set_ElteniaData formats these cells.
        Grid.Set_GridofRowCount_TxtAll(5)
        Grid.RowCount = 1
        Grid.RowHeadersVisible = False
        For i = 0 To 4
            Grid.Columns(i).HeaderCell.Value = hd(i)
            Grid.Columns(i).Width = 92
        Next
        Grid.Set_KetaMoji(0, "0", True)
        For i = 1 To 4
            Grid.Set_KetaMoji(i, "##0.000", True)
        Next
    End Sub

    Private Sub MenuItem_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_About.Click
        frmAbout.ShowDialog(Me)
    End Sub

    '   計算の実行 (frmShindo の固有周期の算定と同じ手順): データチェック → 計算ファイル → wkbcal.exe
    '   → 計算結果の確認 → 計算結果画面
    Private Sub MenuItem_Calc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_Calc.Click
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)
        ChkElteniaData()
        If Chk_Data(0) <> 0 OrElse ChkSpc_Data() <> 0 Then
            frmError.ShowDialog(Me)
            Exit Sub
        End If
        ' The input is written to a fixed file name in the program folder, and wkbcal.exe is
        ' started by a relative name. Both depend on the ChDir above.
        SaveFileAs("ELTENIA_WIN.CAL", 1)
        Save_TIME_AND_CAL_DATA()
        Save_CAL_FLG(0)                 '   設計計算
        Using p As Process = Process.Start("wkbcal.exe")
            ' WaitForExit blocks the UI thread until the calculation ends, so the result files are
            ' complete before they are read.
            p.WaitForExit()
        End Using
        ' 計算中断: 理由 (kui_elm) があれば表示する
        If Read_WKB_FLG() <> 0 Then
            If Chk_Read_KUI_ELM() <> 0 Then frmError.ShowDialog(Me)
            Exit Sub
        End If
        If Chk_Read_KUI_FSK() <> 0 Then frmError.ShowDialog(Me)     '   注意のみ
        If Chk_Read_KUI_KJ() <> 0 Then
            frmError.ShowDialog(Me)
            Exit Sub
        End If
        Read_ELTENIA_SW()
        ' Reached only when none of the stopping checks above fired. A FSK warning alone does not
        ' stop this path.
        FState.Cal = -1
        frmRslt.ShowDialog(Me)
        ' Clearing the default instance makes the next calculation open a new result form.
        My.Forms.frmRslt = Nothing
    End Sub

    '   設計震度の算定 (OK で Eltenia.snd.khData と GridofCalJoken の設計震度が更新される)
    Private Sub Bt_Shindo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bt_Shindo.Click, MenuItem_Shindo.Click
        Dim kh As Double = Eltenia.snd.khData
        frmShindo.ShowDialog(Me)
        ' Clearing the default instance makes the next open build a new dialog.
        My.Forms.frmShindo = Nothing
        ' Only a change in khData marks the document as changed, so cancelling the dialog leaves
        ' Dirty as it was.
        If Eltenia.snd.khData <> kh Then FState.Dirty = True
    End Sub

    ''' <summary>
    ''' Eltenia の内容を画面に表示する (新規作成・読込の後)。
    ''' </summary>
    Public Sub Set_ElteniaData()
        ' Loading is held while the grid row and every tab are filled. Dirty is reset after all
        ' Pg_Set calls and before any draw, because a draw does not touch the data.
        Loading = True
        With GridofCalJoken.Rows(0)
            .Cells(0).Value = Format(Eltenia.snd.sw_snd, "0")
            .Cells(1).Value = Format(Eltenia.snd.ksu(0), "##0.000")
            .Cells(2).Value = Format(Eltenia.snd.ksu(1), "##0.000")
            .Cells(3).Value = Format(Eltenia.snd.ksu(2), "##0.000")
            .Cells(4).Value = Format(Eltenia.snd.khData, "##0.000")
        End With
        For Each p As PageProc In Pg_Set
            If p IsNot Nothing Then p()
        Next
        Loading = False
        FState.Dirty = 0
        For Each p As PageProc In Pg_Draw
            If p IsNot Nothing Then p()
        Next
    End Sub

    ''' <summary>
    ''' 画面の入力内容を Eltenia に確定する (データチェックの前に呼ばれる)。
    ''' </summary>
    Public Sub ChkElteniaData()
        With GridofCalJoken.Rows(0)
            ' Val reads the leading number and ignores the rest. For example, "0.25x" gives 0.25
            ' and "" gives 0.
            Eltenia.snd.sw_snd = Val(.Cells(0).Value)
            Eltenia.snd.ksu(0) = Val(.Cells(1).Value)
            Eltenia.snd.ksu(1) = Val(.Cells(2).Value)
            Eltenia.snd.ksu(2) = Val(.Cells(3).Value)
            Eltenia.snd.khData = Val(.Cells(4).Value)
        End With
        ' Each registered tab copies its controls into Eltenia, in tab order 0 to 11.
        For Each p As PageProc In Pg_Get
            If p IsNot Nothing Then p()
        Next
    End Sub

    '   ----- タブの画面で共通の部品 -----

    ''' <summary>
    ''' 入力表の列: 見出し Hd・書式 Fm は "|" 区切り (書式 "" は文字列, 書式が 1 つなら全列に)。
    ''' 書式は列の Tag にも置く。行見出しの幅 hw = 0 は行見出しなし, それ以外は行番号を出す。
    ''' </summary>
    Private Sub Set_Grid_Cols(ByVal g As AEC_GRID, ByVal nRow As Integer, ByVal hw As Integer, ByVal Hd As String, ByVal Fm As String, ByVal w As Integer)
        ' When Fm has fewer parts than Hd, the last part is reused for the remaining columns. For
        ' example, Hd "A|B|C" with Fm "0|" gives column A the format "0" and plain text to B and
        ' C.
        Dim h() As String = Hd.Split("|"c), f() As String = Fm.Split("|"c)
        Dim i As Integer
        g.Set_GridofRowCount_TxtAll(h.Length)
        g.RowCount = nRow
        g.ColumnHeadersHeight = 34
        If hw = 0 Then g.RowHeadersVisible = False Else g.RowHeadersWidth = hw
        For i = 0 To h.Length - 1
            g.Columns(i).HeaderText = h(i)
            g.Columns(i).Width = w
            g.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            g.Columns(i).Tag = f(Math.Min(i, f.Length - 1))
            If g.Columns(i).Tag <> "" Then g.Set_KetaMoji(i, g.Columns(i).Tag, True)
        Next
        ' Row numbers start at 1 and are written even when the row headers are hidden.
        For i = 0 To nRow - 1 : g.Rows(i).HeaderCell.Value = CStr(i + 1) : Next
    End Sub

    '   ラジオボタン Opt(s)～Opt(s+n-1) の v 番目を選ぶ / 選ばれている番目（無ければ v のまま）
    Private Sub Set_Opt(ByVal Opt() As RadioButton, ByVal s As Integer, ByVal n As Integer, ByVal v As Integer)
        For i As Integer = 0 To n - 1
            ' A v outside 0 to n-1 leaves every button in the group unchecked.
            Opt(s + i).Checked = (i = v)
        Next
    End Sub

    Private Function Get_Opt(ByVal Opt() As RadioButton, ByVal s As Integer, ByVal n As Integer, ByVal v As Integer) As Integer
        For i As Integer = 0 To n - 1
            ' The first checked button wins. If none is checked, the caller's v comes back as the
            ' default.
            If Opt(s + i).Checked Then Return i
        Next
        Return v
    End Function

    '   名前が Pre & 2 桁の添字 のコントロールを添字 0～n の配列に集める（無い添字は Nothing）
    Private Function Ctl_Ary(Of T As Control)(ByVal Box As Control, ByVal Pre As String, ByVal n As Integer) As T()
        ' a(n) holds n + 1 elements. For example, with Pre "Opt_A" and n = 3 the names searched
        ' are Opt_A00 to Opt_A03.
        Dim a(n) As T
        Dim c() As Control
        For i As Integer = 0 To n
            c = Box.Controls.Find(Pre & Format(i, "00"), True)
            ' Find also searches nested containers, and the first match is used. The control found
            ' must be of type T or the assignment fails.
            If c.Length > 0 Then a(i) = c(0)
        Next
        Return a
    End Function

    '   表の行 r に値を書く（列の Tag の書式で。値が無い列は空欄）
    Private Sub Set_Grid_Row(ByVal g As AEC_GRID, ByVal r As Integer, ByVal ParamArray v() As Object)
        For c As Integer = 0 To g.ColumnCount - 1
            ' Values past the last column are ignored. Columns with an empty Tag get the general
            ' Format output.
            g.Rows(r).Cells(c).Value = If(c < v.Length, Format(v(c), g.Columns(c).Tag), "")
        Next
    End Sub

    '   表の欄 (行 r, 列 c) の文字 / 数値
    Private Function Grid_Txt(ByVal g As AEC_GRID, ByVal r As Integer, ByVal c As Integer) As String
        ' Appending "" turns an empty (Nothing) cell into "" before Trim.
        Return Trim(g.Rows(r).Cells(c).Value & "")
    End Function

    Private Function Grid_Val(ByVal g As AEC_GRID, ByVal r As Integer, ByVal c As Integer) As Double
        ' Blank or non-numeric cells read as 0.
        Return Val(Grid_Txt(g, r, c))
    End Function

    Private Function Pic_Bmp(ByVal p As PictureBox) As Graphics
        ' A new bitmap the size of the client area is made on every call. The drawing stays in
        ' Image and survives repaints, but a zero-sized box makes the Bitmap constructor throw.
        p.Image = New Bitmap(p.ClientRectangle.Width, p.ClientRectangle.Height)
        Return Graphics.FromImage(p.Image)
    End Function

End Class
