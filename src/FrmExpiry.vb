''' <summary>
''' 使用期限が近いことを知らせる。ChkView がチェックされると、次回から表示しない (basYMSChk.Expiry_Msg)。
''' </summary>
Public Class FrmExpiry

    ''' <summary>
    ''' wDate: 利用期限日、wDays: 残日数、wChk: "1" で ChkView をチェックした状態で開く。
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal owner As IWin32Window, ByVal wDate As String, ByVal wDays As Integer, ByVal wChk As String) As DialogResult
        Lbl_Msg.Text = "使用期限は " & wDate & " です。" & vbCrLf & "残り " & wDays & " 日です。"
        ChkView.Checked = (wChk = "1")
        Return ShowDialog(owner)
    End Function

End Class
