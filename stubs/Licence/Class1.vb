' Plain stand-in for the web licence client (the licence server can't be had here): every login,
' check and term query is refused. Only getMd5Hash does its real work.
Namespace AECLicense
    Public Class Class1
        Private Const REFUSED As Integer = -1

        Public Function login(ByVal ProgramNum As Integer, ByVal PassName As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, ByVal LoginMode As Integer) As Integer
            Return REFUSED
        End Function

        Public Function logout(ByVal ProgramNum As Integer, ByVal PassName As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Integer
            Return REFUSED
        End Function

        Public Function LCheck(ByVal ProgramNum As Integer, ByVal PassName As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String) As Integer
            Return REFUSED
        End Function

        ' 利用期限の問い合わせ: サーバーが無いので期限は返らない
        Public Function ymd(ByVal ProgramNum As Integer, ByVal PassName As String, ByVal Srial As String, ByVal UserID As String, ByVal UserPass As String, ByVal UserName As String, ByRef LMDate As String, ByRef TDDate As String, ByRef ModeFlag As Integer) As Boolean
            Return False
        End Function

        Public Function getMd5Hash(ByVal input As String) As String
            Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                Dim data As Byte() = md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(input))
                Return String.Concat(data.Select(Function(b) b.ToString("x2")))
            End Using
        End Function
    End Class
End Namespace
