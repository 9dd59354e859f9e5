''' <summary>
''' ライセンス: 起動時の確認 (スタンド・インが拒否する) の後、バージョン情報からのユーザー登録と使用期限のお知らせ。
''' </summary>
Public Class LicenceTests

    ' メイン画面を開き (評価版で起動)、ユーザー登録 FrmSrial に入力して [登録] を押す。
    ' mode: 1 スタンドアロン, 2 ネットワーク (HASP), 3 インターネット。登録中のメッセージボックスの題名を返す。
    Private Function Register(ByVal mode As Integer, ByVal serial As String, ByVal name As String) As String
        ' Started before any form is shown, so every message box raised during registration is
        ' closed and its caption recorded.
        Ui.StartAutoClose()
        Dim main As frmMain = Global.VELNONIA.My.MyProject.Forms.frmMain
        main.Show()
        Dim srial As New FrmSrial
        srial.Show()
        ' Drops the captions from opening the main form, so only those caused by pressing OK are
        ' returned.
        Ui.Captions.Clear()
        ' The radio button is looked up by name; mode 1 to 3 selects RdoMode1 to RdoMode3.
        CType(srial.GrpMode.Controls("RdoMode" & mode), RadioButton).Checked = True
        srial.TxtSrial.Text = serial
        srial.txtName.Text = name
        srial.txtID.Text = "user01"
        srial.txtPass.Text = "pass01"
        srial.OK_Button.PerformClick()
        ' Whatever the outcome, the dialog must be gone, SP_MODE must still read -1 and saving
        ' must stay disabled.
        Assert.True(srial.IsDisposed)
        Assert.Equal(-1, CInt(SP_MODE))
        Assert.False(main.MenuItem_Save.Enabled)
        ' Joined with "|" to match the InlineData strings. For example, two boxes give
        ' "ﾌﾟﾛﾃｸﾄｴﾗｰ|評価版".
        Return String.Join("|", Ui.Captions)
    End Function

    Private Sub CleanUp()
        ' Removes any key file a registration wrote, so each case starts without one.
        If IO.File.Exists(IO.Path.Combine(ELTENIA_PATH, "AECPRO.KEY")) Then IO.File.Delete(IO.Path.Combine(ELTENIA_PATH, "AECPRO.KEY"))
        Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
    End Sub

    <Theory>
    <InlineData(1, "PPPPS12345R7", "ﾌﾟﾛﾃｸﾄｴﾗｰ|評価版")>
    <InlineData(2, "AB12CD34EF56", "評価版")>
    <InlineData(3, "AB12CD34EF56", "評価版")>
    Public Sub EachModeIsRefusedAndStaysInEvaluation(ByVal mode As Integer, ByVal serial As String, ByVal captions As String)
        Try
            Assert.Equal(captions, Register(mode, serial, "利用者"))
            ' Even a refused registration keeps the serial in Srial_No and writes the key file
            ' with "-1" on its second line.
            Assert.Equal(-1, NetMode)
            Assert.Equal(serial, Srial_No)
            Assert.Equal("-1", IO.File.ReadAllLines(IO.Path.Combine(ELTENIA_PATH, "AECPRO.KEY"))(1))
        Finally
            CleanUp()
        End Try
    End Sub

    <Theory>
    <InlineData(2, "AB12C", "利用者", "ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ")>
    <InlineData(1, "AB12CD34EF56", "利用者", "ｴﾗｰ")>
    <InlineData(3, "AB12CD34EF56", "", "入力エラー")>
    Public Sub BadEntriesShowTheirMessagesAndWriteNoKey(ByVal mode As Integer, ByVal serial As String, ByVal name As String, ByVal captions As String)
        Try
            Assert.Equal(captions, Register(mode, serial, name))
            ' A bad entry must stop before the key file is written.
            Assert.False(IO.File.Exists(IO.Path.Combine(ELTENIA_PATH, "AECPRO.KEY")))
        Finally
            CleanUp()
        End Try
    End Sub

    <Fact>
    Public Sub ExpiryNoticeShowsAndStoresTheChoice()
        Ui.StartAutoClose()
        Dim main As frmMain = Global.VELNONIA.My.MyProject.Forms.frmMain
        main.Show()
        Dim ex As FrmExpiry = Global.VELNONIA.My.MyProject.Forms.FrmExpiry
        Dim shown As Integer
        ' Runs on every visibility change. When the notice appears it counts the showing, ticks
        ' the box and presses OK, which closes it.
        AddHandler ex.VisibleChanged, Sub()
                                          If Not ex.Visible Then Exit Sub
                                          shown += 1
                                          ex.ChkView.Checked = True
                                          ex.Bt_OK.PerformClick()
                                      End Sub
        Assert.Equal(-1, CInt(SP_MODE))
        ' 確認 (拒否) の後ろで条件を置く: Web ライセンスの期限まで 10 日 (当日を含む)
        NetMode = 2
        g_ModeFlag = 1
        TDDate = Format(Today, "yyyy/MM/dd")
        ' LMDate is nine days after TDDate, which gives 10 days when today is counted, the figure
        ' checked in 残り 10 日.
        LMDate = Format(Today.AddDays(9), "yyyy/MM/dd")
        Try
            Expiry_Msg(main)
            Assert.Equal(1, shown)
            Assert.Contains("残り 10 日", ex.Lbl_Msg.Text)
            ' The ticked box is stored as "1" in ExpiryF under the startup folder.
            Assert.Equal("1", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, ExpiryF)))
            ' With that choice stored, a second call must not show the notice again, so shown
            ' stays 1.
            Expiry_Msg(main)
            Assert.Equal(1, shown)
        Finally
            ' Runs even after a failure, so the mode flag, the notice window and the key file do
            ' not carry over into other tests.
            Expiry_Kill()
            g_ModeFlag = 0
            ex.Dispose()
            CleanUp()
        End Try
    End Sub

End Class
