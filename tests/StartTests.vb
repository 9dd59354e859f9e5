''' <summary>
''' Starts the main window through Start and Finish and checks what a user meets at start-up, on the
''' file menu and in the recent-file list. The first test runs in evaluation mode, where SP_MODE is
''' −1 and saving is disabled. The second sets SP_MODE to 1 and calls Sp_Pro_Menu_Check before
''' saving, opening and exiting. The tests share global state: Eltenia, SP_MODE, the Ui captions and
''' the settings under ThisApp and ThisKey. Each test puts that state back in Finally.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowStartsInEvaluationMode()
        Dim f As frmMain = Start()
        Try
            Assert.Equal("鋼管式防波堤2007 - 無題", f.Text)
            Assert.Contains("評価版", Ui.Captions)
            Assert.Equal(-1, CInt(SP_MODE))
            Assert.False(f.MenuItem_Save.Enabled)
            Assert.False(f.ToolStripButton5.Enabled)
            Assert.Equal(ELTENIA_PATH, System.IO.Directory.GetCurrentDirectory())
            Assert.Equal(1, Eltenia.kjk.k_n)   ' 新規作成のひな形
            Ui.CloseOwnForms = True
            f.MenuItem_About.PerformClick()
            Assert.Equal("frmAbout", Ui.Captions.Last())
            Assert.True(f.Enabled, "主画面が使えない")
        Finally
            Finish()
        End Try
    End Sub

    '   ライセンス確認の後 (SP_MODE = 1) から: 新規作成・開く・最近使ったファイル・終了時の保存確認
    <Fact>
    Public Sub FileMenuOpensListsRecentAndAsksToSaveOnExit()
        Dim f As frmMain = Start()
        Dim p As String = System.IO.Path.GetTempPath() & "mw1.ws3"
        Try
            SP_MODE = 1 : Sp_Pro_Menu_Check()
            Eltenia.snd.khData = 0.25
            SaveFileAs(p, 1)
            f.MenuItem_New.PerformClick()
            ' New data shows "0.000", so "0.250" later proves the saved value was loaded from the
            ' file.
            Assert.Equal("0.000", f.GridofCalJoken.Rows(0).Cells(4).Value)
            Assert.NotEqual(-1, File_Open(1, p))
            Dim mi As ToolStripMenuItem = RecentFile.FirstOrDefault(Function(m) m.Text = p)
            Assert.NotNull(mi)
            f.MenuItem_New.PerformClick()
            mi.PerformClick()
            Assert.Equal("鋼管式防波堤2007 - mw1", f.Text)
            Assert.Equal("0.250", f.GridofCalJoken.Rows(0).Cells(4).Value)

            f.GridofCalJoken.Rows(0).Cells(4).Value = "0.5"
            Assert.Equal(-1, FState.Dirty)
            Ui.Answer = DialogResult.Cancel
            f.MenuItem_Exit.PerformClick()
            Assert.Contains("保存確認", Ui.Captions)
            Assert.True(f.Visible)
        Finally
            SP_MODE = -1
            Finish()
        End Try
    End Sub

    '   最近使ったファイル: メニューは RecentFile1 (最新) から順, 開き直したファイルは 1 番に移り重複しない
    <Fact>
    Public Sub RecentFilesInOrderWithoutDuplicates()
        ' The current settings are kept and written back after DeleteSetting in Finally;
        ' GetAllSettings gives Nothing when there are none.
        Dim kept As String(,) = GetAllSettings(ThisApp, ThisKey)
        Dim d As String() = {"desA", "desB", "desC", "desD", "desB"}.Select(Function(n) System.IO.Path.GetTempPath() & n & ".ws3").ToArray()
        Dim f As frmMain = Start()
        Try
            ' desB is updated twice, giving B, D, C, A: newest first, with the repeated B moved to
            ' the top rather than listed twice.
            For Each p As String In d : UpdateFileMenu(p) : Next
            Assert.Equal({d(1), d(3), d(2), d(0)}, RecentFile.Skip(1).Select(Function(m) m.Text).ToArray())
            Assert.Equal({d(1), d(3), d(2), d(0)}, Enumerable.Range(1, 4).Select(Function(i) GetSetting(ThisApp, ThisKey, "RecentFile" & i)).ToArray())
        Finally
            Finish()
            DeleteSetting(ThisApp, ThisKey)
            If kept IsNot Nothing Then For i As Integer = 0 To kept.GetUpperBound(0) : SaveSetting(ThisApp, ThisKey, kept(i, 0), kept(i, 1)) : Next
        End Try
    End Sub

End Class
