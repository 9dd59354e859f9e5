Public Class StartTests

    <Fact>
    Public Sub MainWindowStartsInEvaluationMode()
        Ui.StartAutoClose()
        Dim f As frmMain = Global.VELNONIA.My.MyProject.Forms.frmMain
        f.Show()
        Try
            Assert.Equal("鋼管式防波堤2007 - 無題", f.Text)
            Assert.Contains("評価版", Ui.Captions)
            Assert.Equal(-1, CInt(SP_MODE))
            Assert.False(f.MenuItem_Save.Enabled)
            Assert.False(f.ToolStripButton5.Enabled)
            Assert.Equal(ELTENIA_PATH, System.IO.Directory.GetCurrentDirectory())
        Finally
            Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
        End Try
    End Sub

End Class
