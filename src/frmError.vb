''' <summary>
''' Shows an error dialog whose title, message and icon come from Include, sized to fit the message.
''' Load records where each carriage return falls, keeps the text before the first one in ErMoji,
''' and sizes the label and form from the longest line and the line count. The Help button then
''' opens help\ErMoji.htm.
''' </summary>
Public Class frmError
    Private ErMoji As String
    Public ppp As Integer
    Public Pic_gm() As PictureBox

    Private Sub frmError_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = Include.ErMsgTitl
        Lbl_gm.Text = Include.ErMsgMoji

        Dim LF_p(0) As Short
        ReDim Pic_gm(1)
        Pic_gm(0) = Pic_gm00
        Pic_gm(1) = Pic_gm01

        ReDim LF_p(0)

        Dim i As Short
        For i = 0 To 1
            Pic_gm(i).Visible = False
            Pic_gm(i).Enabled = False
        Next i

        ' Include.ErrIndex must be 0 or 1, or indexing Pic_gm fails.
        Pic_gm(Include.ErrIndex).Visible = True
        Pic_gm(Include.ErrIndex).Enabled = True

        LF_p(0) = 1
        Dim j As Short = 0
        ' LF_p collects line starts, with a final entry of Len+1: for "ab" & vbCr & "cd", LF_p
        ' becomes 1, 3, 6 and j becomes 2.
        For i = 1 To Len(Include.ErMsgMoji)
            If Mid(Include.ErMsgMoji, i, 1) = vbCr Then
                j = j + 1
                ReDim Preserve LF_p(j)
                LF_p(j) = i
            End If
        Next
        j = j + 1
        ReDim Preserve LF_p(j)
        LF_p(j) = i

        If j = 1 Then
            ErMoji = Include.ErMsgMoji
        Else
            ErMoji = Mid(Include.ErMsgMoji, 1, LF_p(1) - 1)
        End If

        Dim nu As Single
        For i = 0 To j - 1
            If nu < LF_p(i + 1) - LF_p(i) Then nu = LF_p(i + 1) - LF_p(i)
            'ラベルのコントロールに入る最大の文字数を取り出す
        Next i
        ' The 4/3 factor converts points to pixels at 96 DPI.
        Lbl_gm.Width = Lbl_gm.Font.SizeInPoints * nu * 4 / 3
        ' A single-line message gets one extra line of height.
        If j = 1 Then
            Lbl_gm.Height = Lbl_gm.Font.SizeInPoints * (j + 2) * 4 / 3
        Else
            Lbl_gm.Height = Lbl_gm.Font.SizeInPoints * (j + 1) * 4 / 3
        End If

        ' ラベルの幅と高さを元にフォームの幅と高さを設定
        Me.Width = Lbl_gm.Width + 80
        Me.Height = Lbl_gm.Height + 80
        ' The two buttons sit side by side, 4 pixels apart, centred on the form.
        CB_Exit.Left = Me.Width / 2 - CB_Exit.Width - 2
        CB_Exit.Top = Lbl_gm.Height + 20
        CB_Help.Left = Me.Width / 2 + 2
        CB_Help.Top = Lbl_gm.Height + 20

    End Sub

    Private Sub CB_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Exit.Click
        Me.Close()
    End Sub

    Private Sub CB_Help_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Help.Click
        Dim RTN As Long
        ' The help path is relative, so ELTENIA_PATH must be current first.
        ChDrive(Include.ELTENIA_PATH)
        ChDir(Include.ELTENIA_PATH)
        RTN = Include.ShellExecute(Include.GetDesktopWindow(), "open", "help\" & ErMoji & ".htm", vbNullString, vbNullString, 5)
    End Sub

End Class
