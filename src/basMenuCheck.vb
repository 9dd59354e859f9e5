''' <summary>
''' Turns the result of the licence check into the enabled state of the main form's menus and
''' toolbar. Chk_Protect_Attest with an owner form reads the mode from AECPRO.KEY and logs in
''' accordingly. The overload without arguments reuses the stored NetMode and only re-checks. Both
''' end in Sp_Pro_Menu_Check, which reads SP_MODE.
''' </summary>
Module basMenuCheck


    Public Sub Sp_Pro_Menu_Check()
        Dim ptcnt As Boolean

        ' Only -1 counts as evaluation mode, which shows the notice and disables saving, printing
        ' and the recent-file list; any other value enables them.
        Select Case SP_MODE
            Case -1
                ptcnt = False
                MsgBox("本システムは、評価版モードで動作します。" + vbCrLf + _
                        "モードを変更するには、" + "『ヘルプ』－『バージョン情報』－『ユーザー登録』" + "で設定を行ってください。", _
                        MsgBoxStyle.Information, "評価版")
            Case Else
                ptcnt = True
        End Select

        frmMain.F_ToolStripMenuItem02.Enabled = ptcnt
        frmMain.ToolStripButton3.Enabled = ptcnt
        frmMain.ToolStripButton4.Enabled = ptcnt
        frmMain.ToolStripButton5.Enabled = ptcnt
        frmMain.MenuItem_Save.Enabled = ptcnt
        frmMain.MenuItem_SaveAs.Enabled = ptcnt
        frmMain.MenuItem_Print.Enabled = ptcnt
        frmMain.MenuItem_RecentFile00.Enabled = ptcnt
        frmMain.MenuItem_RecentFile01.Enabled = ptcnt
        frmMain.MenuItem_RecentFile02.Enabled = ptcnt
        frmMain.MenuItem_RecentFile03.Enabled = ptcnt
        frmMain.MenuItem_RecentFile04.Enabled = ptcnt

    End Sub

    'Protect_Attest
    '   　戻り：
    '   　　　　　 1    有効
    '   　　　　　-1    無効
    '******************************************************************
    Public Sub Chk_Protect_Attest(ByVal wOwner As System.Windows.Forms.Form)
        GetNetMode()

        Select Case NetMode
            Case 0      'スタンドアロン
                Sp_Pro_Env()
            Case 1      'ex-hasp
                ' SP_MODE takes the HaspLogIn result directly, or -1 from funLogin when the key
                ' file or serial is bad.
                SP_MODE = funLogin()
            Case 2      'Web-label
                ' Srial_No here is the serial GetNetMode decoded just above.
                SP_MODE = g_WebLicense.login(ProgramNum, gPassName, Srial_No, g_UserID, g_UserPass, g_UserName, 1)
                If SP_MODE > 0 Then
                    Dim chkYr As Boolean    '使用期間内チェック
                    chkYr = g_WebLicense.ymd(ProgramNum, gPassName, Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                End If
            Case Else   'エラー時対応
                SP_MODE = -1
        End Select

        '使用期間の長さを求める
        Expiry_Msg(wOwner)
        '使用期間の長さ求める end

        Sp_Pro_Menu_Check()
    End Sub

    ''' <summary>
    ''' Must follow the other overload, because NetMode is set only by GetNetMode; a NetMode outside
    ''' 0 to 2 matches no case and leaves SP_MODE as it was.
    ''' </summary>
    Public Sub Chk_Protect_Attest()

        Select Case NetMode
            Case 0      'スタンドアロン
                Sp_Pro_Env()    'SP_MODEのチェック
            Case 1      'ex-hasp
                ' The logout uses the SP_MODE of the previous login before the new login
                ' overwrites it.
                SP_MODE = funLogout()
                SP_MODE = funLogin()
            Case 2      'Web-label
                SP_MODE = g_WebLicense.LCheck(ProgramNum, gPassName, Srial_No, g_UserID, g_UserPass, g_UserName)
                'SP_MODEを戻すだけ
        End Select

        Sp_Pro_Menu_Check()
    End Sub


End Module
