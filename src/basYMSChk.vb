''' <summary>
''' Decides whether an expiry warning applies and, when the date in LMDate is fewer than LRDays days
''' away, shows FrmExpiry and saves the user's choice in a one-line Shift-JIS file beside the
''' executable. Expiry_Msg drives the flow: it checks ymsChkFlag and TDDate, reads the saved flag
''' with Expiry_Get, writes the checkbox result with Expiry_Set and deletes the file with
''' Expiry_Kill. A saved "1" suppresses the dialog, while "0" or a missing file lets it show.
''' </summary>
Module basYMSChk

#Region "宣言"

    ''' <summary>
    ''' Each Expiry_ method builds the path from Application.StartupPath; the file holds "0" or "1".
    ''' </summary>
    Public Const ExpiryF As String = "exdmsg.txt"

    Public LCDate As String
    Public LMDate As String     '利用期限日の文字列。
    Public TDDate As String

    Public Const LRDays As Integer = 30  '有効期限までの残日数がこの値未満の場合にメッセージを表示します。

Public g_ModeFlag As Integer

#End Region


#Region "メソッド"
    ''' <summary>
    ''' True only in mode 0 when LMDate parses as a date and the tenth character of Srial_No is "R",
    ''' or in mode 2 when g_ModeFlag is 1; any other NetMode gives False.
    ''' </summary>
    Public Function ymsChkFlag() As Boolean
        Dim rtn As Boolean = False

        Select Case NetMode
            Case 0
                If IsDate(LMDate) And Mid(Srial_No, 10, 1) = "R" Then
                    rtn = True
                End If

            Case 2
                If g_ModeFlag = 1 Then
                    rtn = True
                End If

        End Select

        Return rtn
    End Function
    Public Function Expiry_Set(ByVal wSw As String) As Boolean

        Dim rtn As Boolean = True

        Try
            Dim stW As System.IO.StreamWriter
            ' False means the file is overwritten, not appended to.
            stW = My.Computer.FileSystem.OpenTextFileWriter(Application.StartupPath + "\" + ExpiryF, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            stW.Write(wSw)
            stW.Close()
        Catch ex As Exception
            rtn = False
            MessageBox.Show("例外が発生しました。" & vbCrLf & ex.Message, "エラー(Expiry_Set)", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Return rtn

    End Function
    Public Function Expiry_Get() As String
        Dim rtn As String

        Dim stR As System.IO.StreamReader
        Dim wStr As String

        ' A missing file reads as "0", the same as an unchecked box, so the dialog is shown.
        If Dir(Application.StartupPath & "\" & ExpiryF) <> "" Then
            rtn = ""
            Try
                stR = My.Computer.FileSystem.OpenTextFileReader(Application.StartupPath + "\" + ExpiryF, System.Text.Encoding.GetEncoding("Shift-JIS"))

                wStr = stR.ReadLine()
                stR.Close()

                Select Case wStr
                    Case "0", "1"
                        rtn = wStr
                    ' Any other first line, including Nothing from an empty file, is reported as
                    ' "E".
                    Case Else
                        rtn = "E"
                End Select

            Catch ex As Exception
                rtn = "E"
            End Try
        Else
            rtn = "0"
        End If

        Return rtn

    End Function

    Public Function Expiry_Kill() As Boolean
        ' Stays False when the file does not exist.
        Dim rtn As Boolean

        If Dir(Application.StartupPath & "\" & ExpiryF) <> "" Then
            Try
                Kill(Application.StartupPath & "\" & ExpiryF)
                rtn = True
            Catch ex As Exception
                rtn = False
            End Try
        End If

        Return rtn
    End Function

    Public Sub Expiry_Msg(ByVal wOwner As Form)

        Dim wChkv As String
        Dim wChkN As Integer

        'メッセージ表示の対象外の場合は終了します。
        If Not ymsChkFlag() Then
            Exit Sub
        End If
        If TDDate = "" Then
            Exit Sub
        End If

        ' Today counts as a day: expiry 10 days ahead gives 11 and today gives 1. Yesterday gives
        ' 0, which still shows the dialog, and two days ago gives -1, which exits.
        wChkN = CInt(DateDiff(DateInterval.Day, Today, DateValue(LMDate)) + 1)

        If wChkN < 0 Then
            Exit Sub
        ElseIf wChkN < LRDays Then
            wChkv = Expiry_Get()
            Select Case wChkv
                Case "1"
                'メッセージを表示する必要が無いため、実行せず終了します。
                Case Else
                    ' The unreadable file is removed before the dialog is shown.
                    If wChkv = "E" Then
                        Expiry_Kill()
                    End If
                    FrmExpiry.ShowDialog(wOwner, LMDate, wChkN, "0")

                    Select Case FrmExpiry.ChkView.CheckState
                        Case System.Windows.Forms.CheckState.Checked
                            wChkv = "1"
                        Case Else
                            wChkv = "0"
                    End Select
                    ' If the write fails, the file is deleted so the next Expiry_Get returns "0".
                    If Not Expiry_Set(wChkv) Then
                        Expiry_Kill()
                    End If
            End Select
        Else
            ' Outside the window a saved "1" is cleared, so suppression lasts only until the date
            ' leaves the window.
            Expiry_Kill()
        End If

    End Sub

#End Region

End Module
