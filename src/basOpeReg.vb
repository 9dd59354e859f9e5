''' <summary>
''' Reads and writes string and DWORD values below HKEY_CURRENT_USER, with strSubKey taken as a path
''' relative to that root. Each function catches every exception and falls back to a fixed result
''' instead of throwing.
''' </summary>
Module basOpeReg

    ' 出力の具体例
    ' HKEY_CURRENT_USER\Software\VB and VBA Program Settings\test\test\sample1\str = "Hello"
    'アプリケーション(strSubKey)内に文字列(strValue)を書き込む関数
    Public Function SetRegValue(ByVal strSubKey As String, _
                                ByVal strName As String, _
                                ByVal strValue As String)

        Try
            Dim rkCU As Microsoft.Win32.RegistryKey
            rkCU = Microsoft.Win32.Registry.CurrentUser
            ' CreateSubKey opens the key or creates every missing level of the path, so a write
            ' needs no prior check; the untyped return gives True or False as Object.
            Dim rk As Microsoft.Win32.RegistryKey = rkCU.CreateSubKey(strSubKey)
            rk.SetValue(strName, strValue)
            rk.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    'アプリケーション(strSubKey)内にDWORD値を書き込む関数
    Public Function SetRegWORD(ByVal strSubKey As String, _
                               ByVal strName As String, _
                               ByVal srcData As Integer)
        Try
            Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(strSubKey)
            rk.SetValue(strName, srcData, Microsoft.Win32.RegistryValueKind.DWord)
            rk.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    '指定した場所(strSubKey)にあるレジストリキーの値を取得する
    Public Function GetRegValue(ByVal strSubKey As String, _
                                ByVal strName As String) As String
        Try
            ' OpenSubKey returns Nothing for a missing key, so GetValue then throws and the catch
            ' returns an empty string; a missing value inside an existing key yields Nothing
            ' instead.
            Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strSubKey)
            Dim wstr = CType(rk.GetValue(strName), String)
            rk.Close()
            Return wstr
        Catch ex As Exception
            Return ""
        End Try
    End Function

    '指定した場所(strSubKey)にあるレジストリキーの値を取得する
    Public Function GetRegWORD(ByVal strSubKey As String, _
                               ByVal strName As String) As Integer
        Try
            Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strSubKey)
            ' A missing value converts to 0, and a stored value that can't be cast to Integer
            ' throws, so both read as 0, the same as a missing key.
            Dim wData As Integer = CType(rk.GetValue(strName), Integer)
            rk.Close()
            Return wData
        Catch ex As Exception
            Return 0
        End Try
    End Function


End Module
