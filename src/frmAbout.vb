Public NotInheritable Class frmAbout

    '-------------------------------------------------------------------------------
    '	フォームロード処理
    '-------------------------------------------------------------------------------
    Private Sub frmAbout_Load( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs _
        ) Handles MyBase.Load

        Dim COPY_RITE As String

        '   Copy rite name 編集
        COPY_RITE = "(C)" & Format$(1998, "")
        ' Comparing against Year(Now) means the label updates itself each new year without code
        ' changes.
        If 1998 <> Year(Now) Then
            COPY_RITE = COPY_RITE & "-" & _
                        Format$(Year(Now), "")
        End If

        LabelCopyright.Text = COPY_RITE & "  (株)lorrafen"

        '   Title 表示
        Text = My.Application.Info.Title & "のﾊﾞｰｼﾞｮﾝ情報"

        '   Version 表示
        LabelVersion.Text = "ﾊﾞｰｼﾞｮﾝ　" & _
            SysVer.SYSTEM_VER

        '   Srial No 表示
        If Srial_No = "" Then
            ' An empty serial becomes twelve spaces, so the bracketed field keeps the width of a
            ' filled twelve-character serial.
            LabelSrial.Text = "ｼﾘｱﾙNo  [   " & Space$(12) & "   ]"
        Else
            LabelSrial.Text = "ｼﾘｱﾙNo  [   " & Srial_No & "   ]"
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '	[ﾕｰｻﾞｰ登録]ボタンクリック処理
    '-------------------------------------------------------------------------------
    Private Sub Bt_Srial_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs _
        ) Handles Bt_Srial.Click

        'REM --------------------------------------------
        'REM  フォームをモーダル表示
        'REM --------------------------------------------
        FrmSrial.ShowDialog()

        'REM --------------------------------------------
        'REM  ｼﾘｱﾙNo 表示
        'REM --------------------------------------------
        If Srial_No = "" Then
            ' Kept identical to the load-time formatting so the label looks the same before and
            ' after registration.
            LabelSrial.Text = "ｼﾘｱﾙNo  [   " & Space$(12) & "   ]"
        Else
            LabelSrial.Text = "ｼﾘｱﾙNo  [   " & Srial_No & "   ]"
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '	[OK]ボタンクリック処理
    '-------------------------------------------------------------------------------
    Private Sub Bt_OK_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs _
        ) Handles Bt_OK.Click
        Me.Close()
    End Sub

    '---------------------------------------------------------------------------------------------------
    'Proc Name : TextBox4_Click
    'Purpose   : ホームページの表示
    'Return    : 
    '---------------------------------------------------------------------------------------------------
    Private Sub TextBox4_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs _
        ) Handles TextBox4.Click
        'REM --------------------------------------------
        'REM  ホームページ表示
        'REM --------------------------------------------
        Dim ws_sURL As String
        ws_sURL = "http://www.vendor.example/"

        ' The colour marks the link as visited and is never reset while the form stays open.
        TextBox4.ForeColor = System.Drawing.Color.DarkMagenta

        Dim lWinHnd As Integer

        'REM Get the desktop window's handle
        lWinHnd = GetDesktopWindow()

        Dim strResult As Long
        Dim strOpen As String

        'REM Open the URL with the default browser.
        strOpen = "open"

        ' The "open" verb passes the URL to the system's default handler, with the desktop window
        ' as owner; the result is stored but not acted on.
        strResult = ShellExecute(lWinHnd, strOpen, ws_sURL, vbNullString, _
                   vbNullString, 5)

    End Sub
End Class
