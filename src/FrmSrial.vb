''' <summary>
''' Lets the user enter a serial number and choose a standalone, network or internet license mode,
''' then records the choice and switches the license session to match. On load the controls are
''' filled from shared state (Srial_No, NetMode, g_UserName, g_UserID, g_PDC) and the starting mode
''' is saved in NetModeB. When OK is pressed, Chk_Protect validates the input, maps the serial
''' through a character table and writes AECPRO.KEY. It then ends the session of the old mode,
''' starts the new one, rewrites the key file with the final mode and refreshes the menus. The radio
''' buttons enable the name, ID and password fields only for internet mode.
''' </summary>
Public Class FrmSrial

    ''' <summary>
    ''' Mode in effect when the form opened (0, 1, 2 or -1). Chk_Protect uses it to choose which
    ''' session to log out of, and sets it to -1 after a failed login.
    ''' </summary>
    Dim NetModeB As Integer

    Private Sub Chk_Protect()

        Dim SrialB As String
        Dim keyB(36) As String
        Dim widkey(12) As String
        Dim widkeyB(12) As String
        Dim i As Integer
        Dim j As Integer
        Dim file_no As Integer
        Dim pStrTemp As String

        ' Credentials are required only for internet mode. An empty name, ID or password returns
        ' before any file, session or registry value is touched.
        If RdoMode3.Checked Then
            If Len(txtName.Text) = 0 Then
                MsgBox("利用者名を入力してください", 0 & 16, "入力エラー")
                Exit Sub
            End If
            If Len(txtID.Text) = 0 Then
                MsgBox("ユーザーIDを入力してください", 0 & 16, "入力エラー")
                Exit Sub
            End If
            If Len(txtPass.Text) = 0 Then
                MsgBox("パスワードを入力してください.", 0 & 16, "エラー")
                Exit Sub
            End If
        End If

        ' Maps the radio buttons to NetMode 0, 1 or 2, and to -1 when none is checked.
        If RdoMode1.Checked = True Then
            NetMode = 0
        ElseIf RdoMode2.Checked = True Then
            NetMode = 1
        ElseIf RdoMode3.Checked = True Then
            NetMode = 2
        Else
            NetMode = -1
        End If

        ' If funChkSrial returns False, nothing is written and no session changes.
        If funChkSrial(TxtSrial.Text) = False Then
            Exit Sub
        End If

        ' Fills the shared key_tbl with a 36-character table, and keyB with the digits followed by
        ' A to Z in order.
        For i = 0 To 35
            key_tbl(i) = Mid("IA0UKJ5F9DTLWOZNVHG78CYPMQBS641X32ER", i + 1, 1)
        Next i
        For i = 0 To 35
            keyB(i) = Mid("0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ", i + 1, 1)
        Next i

        ' Each of the first 12 serial characters found at index j of key_tbl becomes keyB(j). A
        ' character not in the table stays a space. So does any position past the end of a shorter
        ' serial, because Mid returns an empty string there.
        For i = 0 To 11
            widkey(i) = Mid(TxtSrial.Text, i + 1, 1)
            widkeyB(i) = " "
            For j = 0 To 35
                If widkey(i) = key_tbl(j) Then
                    widkeyB(i) = keyB(j)
                End If
            Next j
        Next i

        ' Makes the relative name AECPRO.KEY resolve inside ELTENIA_PATH.
        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)

        ' Writes the 12 mapped characters, a newline, the requested NetMode and a newline. This
        ' happens before any login; the file is rewritten once the outcome is known.
        Using File01 As New System.IO.StreamWriter("AECPRO.KEY")
            For i = 0 To 11
                File01.Write(widkeyB(i))
            Next i
            File01.Write(vbNewLine)
            File01.Write(NetMode)
            File01.Write(vbNewLine)
            File01.Close()
        End Using

        ' Keeps the previous serial so an internet logout uses the serial its session was opened
        ' with, before Srial_No takes the new value.
        SrialB = Srial_No
        Srial_No = TxtSrial.Text

        ' Each branch first ends the session of the previous mode: funLogout for network, or a web
        ' logout for internet, only while SP_MODE > 0. It then starts the session for the new
        ' mode.
        If NetMode = 0 Then                             ' < スタンドアロン >
            If NetModeB = 1 Then                        ' < ネットワーク >
                SP_MODE = funLogout()
            ElseIf NetModeB = 2 Then                    ' < インターネット >
                If SP_MODE > 0 Then
                    SP_MODE = g_WebLicense.logout(84, "WSTB5", SrialB, g_UserID, g_UserPass, g_UserName)
                End If
            End If
            ' Standalone makes no login call; SP_MODE keeps whatever the logout left.
            Sp_Pro_Env()

        ElseIf NetMode = 1 Then                         ' < ネットワーク >
            If NetModeB = 1 Then                        ' < ネットワーク >
                SP_MODE = funLogout()
            ElseIf NetModeB = 2 Then                    ' < インターネット >
                If SP_MODE > 0 Then
                    SP_MODE = g_WebLicense.logout(84, "WSTB5", SrialB, g_UserID, g_UserPass, g_UserName)
                End If
            End If
            SP_MODE = funLogin()

        ElseIf NetMode = 2 Then                         ' < インターネット >
            If NetModeB = 1 Then                        ' < ネットワーク >
                SP_MODE = funLogout()
            ElseIf NetModeB = 2 Then                    ' < インターネット >
                If SP_MODE > 0 Then
                    SP_MODE = g_WebLicense.logout(84, "WSTB5", SrialB, g_UserID, g_UserPass, g_UserName)
                End If
            End If
            g_UserName = txtName.Text
            g_UserID = txtID.Text
            ' On load the password box shows g_PDC asterisks. If it still holds exactly that, the
            ' stored hash in g_UserPass is reused. Otherwise the new length goes to g_PDC and
            ' g_UserPass becomes its MD5 hash. Example: a saved 6-character password shows
            ' "******"; any other text is rehashed.
            If txtPass.Text <> StrDup(g_PDC, "*") Then
                pStrTemp = txtPass.Text
                g_PDC = Len(pStrTemp)
                g_UserPass = g_WebLicense.getMd5Hash(pStrTemp)
            End If

            ' Logs in with the new serial and the current credentials.
            SP_MODE = g_WebLicense.login(84, "WSTB5", Srial_No, g_UserID, g_UserPass, g_UserName, 1)

            ' Only a successful login (SP_MODE > 0) saves the name, ID, password length and
            ' password hash to the registry.
            If SP_MODE > 0 Then
                file_no = SetRegValue("Software\AEC Applications\AECLicense", "NAME", g_UserName)
                file_no = SetRegValue("Software\AEC Applications\AECLicense", "UID", g_UserID)
                file_no = SetRegWORD("Software\AEC Applications\AECLicense", "PDC", g_PDC)
                file_no = SetRegValue("Software\AEC Applications\AECLicense", "PKEY", g_UserPass)
            End If
        Else
            ' No mode was chosen, so only the old session is ended and SP_MODE is forced to -1.
            If NetModeB = 1 Then                        ' < ネットワーク >
                SP_MODE = funLogout()
            ElseIf NetModeB = 2 Then                    ' < インターネット >
                If SP_MODE > 0 Then
                    SP_MODE = g_WebLicense.logout(84, "WSTB5", SrialB, g_UserID, g_UserPass, g_UserName)
                End If
            End If
            SP_MODE = -1
        End If

        ' A failed login or no mode marks both modes as -1, so the rewritten key file records -1.
        If SP_MODE < 0 Then
            NetMode = -1
            NetModeB = -1
        End If

        ChDrive(ELTENIA_PATH)
        ChDir(ELTENIA_PATH)
        ' Rewrites the key file with the final NetMode; the mapped serial is unchanged.
        Using File01 As New System.IO.StreamWriter("AECPRO.KEY")
            For i = 0 To 11
                File01.Write(widkeyB(i))
            Next i
            File01.Write(vbNewLine)
            File01.Write(NetMode)
            File01.Write(vbNewLine)
            File01.Close()
        End Using

        ' Runs after SP_MODE and the key file hold their final values.
        Sp_Pro_Menu_Check()

    End Sub

    ' *******************************************************************
    '   OK ボタンが押された時の処理
    ' *******************************************************************
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The dialog closes with OK even when Chk_Protect returned early on an input error, in
        ' which case nothing was changed.
        Call Chk_Protect()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Dispose()
    End Sub

    ' *******************************************************************
    '   Cancel ボタンが押された時の処理
    ' *******************************************************************
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Dispose()
    End Sub

    ' *******************************************************************
    '   初期処理
    ' *******************************************************************
    Private Sub FrmSrial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All buttons are cleared, then the one matching NetMode is checked; for -1 none is.
        ' optMode_Click is called directly so the credential fields are set even when no
        ' CheckedChanged event fires.
        TxtSrial.Text = Srial_No
        RdoMode1.Checked = False
        RdoMode2.Checked = False
        RdoMode3.Checked = False

        Select Case NetMode
            Case 0
                RdoMode1.Checked = True
            Case 1
                RdoMode2.Checked = True
            Case 2
                RdoMode3.Checked = True
        End Select
        Call optMode_Click(NetMode)
        txtName.Text = g_UserName
        txtID.Text = g_UserID
        ' The real password is never shown; this placeholder is what Chk_Protect compares against.
        txtPass.Text = StrDup(g_PDC, "*")

        ' Saved after the controls are filled, as the mode to log out of if the user changes it.
        NetModeB = NetMode

    End Sub

    ' *******************************************************************
    '   認証方法の選択変更時の処理
    ' *******************************************************************
    Private Sub optMode_Click(ByVal Index As Integer)
        ' Index 2 (internet) enables the credential frame, labels and boxes. Any other value,
        ' including -1, disables them.
        Select Case Index
            Case 2
                fraInfo.Enabled = True
                lblName.Enabled = True
                lblID.Enabled = True
                lblPass.Enabled = True
                txtName.Enabled = True
                txtID.Enabled = True
                txtPass.Enabled = True
            Case Else
                fraInfo.Enabled = False
                lblName.Enabled = False
                lblID.Enabled = False
                lblPass.Enabled = False
                txtName.Enabled = False
                txtID.Enabled = False
                txtPass.Enabled = False
        End Select
    End Sub

    ' *******************************************************************
    '   ラジオボタン(スタンドアロン)が選択された時の処理
    ' *******************************************************************
    Private Sub RdoMode1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoMode1.CheckedChanged
        ' Runs on every change of this button's checked state, passing its mode index.
        Call optMode_Click(0)
    End Sub

    ' *******************************************************************
    '   ラジオボタン(ネットワーク)が選択された時の処理
    ' *******************************************************************
    Private Sub RdoMode2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoMode2.CheckedChanged
        Call optMode_Click(1)
    End Sub

    ' *******************************************************************
    '   ラジオボタン(インターネット)が選択された時の処理
    ' *******************************************************************
    Private Sub RdoMode3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdoMode3.CheckedChanged
        Call optMode_Click(2)
    End Sub

    ' *******************************************************************
    '   テキストボックス(利用者名)にフォーカスが移った時の処理
    ' *******************************************************************
    Private Sub txtName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.GotFocus
        ' Selects all the text so typing replaces it. In the password box this replaces the
        ' asterisk placeholder, so the entry counts as a new password.
        txtName.SelectionStart = 0
        txtName.SelectionLength = Len(txtName.Text)
    End Sub

    ' *******************************************************************
    '   テキストボックス(ユーザーID)にフォーカスが移った時の処理
    ' *******************************************************************
    Private Sub txtID_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID.GotFocus
        txtID.SelectionStart = 0
        txtID.SelectionLength = Len(txtID.Text)
    End Sub

    ' *******************************************************************
    '   テキストボックス(パスワード)にフォーカスが移った時の処理
    ' *******************************************************************
    Private Sub txtPass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPass.GotFocus
        txtPass.SelectionStart = 0
        txtPass.SelectionLength = Len(txtPass.Text)
    End Sub

End Class
