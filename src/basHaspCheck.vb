''' <summary>
''' Logs the program in and out of a hardware key through two functions exported by AECHSP32.DLL.
''' funLogin turns the first 12 characters of AECPRO.KEY into a serial number through key_tbl and
''' stores it in the shared Srial_No. It calls HaspLogIn only after funChkSrial accepts that serial.
''' funLogout passes the current SP_MODE as its logout mode, so it carries whatever the last login
''' left there.
''' </summary>
Module basHaspCheck


    ''' <summary>
    ''' Every argument goes by value as a 32-bit Integer, and the Integer result becomes the login
    ''' result unchanged.
    ''' </summary>
    Public Declare Function HaspLogIn Lib "AECHSP32.DLL" _
                                          (ByVal SeedCode As Integer, _
                                           ByVal ProgramNum As Integer, _
                                           ByVal pass1 As Integer, _
                                           ByVal pass2 As Integer, _
                                           ByVal RetValue1 As Integer, _
                                           ByVal RetValue2 As Integer, _
                                           ByVal RetValue3 As Integer, _
                                           ByVal RetValue4 As Integer) As Integer


    Public Declare Function HaspLogOut Lib "AECHSP32.DLL" _
                                          (ByVal SeedCode As Integer, _
                                           ByVal ProgramNum As Integer, _
                                           ByVal pass1 As Integer, _
                                           ByVal pass2 As Integer, _
                                           ByVal RetValue1 As Integer, _
                                           ByVal RetValue2 As Integer, _
                                           ByVal RetValue3 As Integer, _
                                           ByVal RetValue4 As Integer, _
                                           ByVal LoginMode As Integer) As Integer

    ' 原則])₩(パスワード本体)を変える
    Private Const pass1 As Integer = &H1191
    Private Const pass2 As Integer = &HAEB

    Private Const SeedCode As Integer = &H3F5C
    Private Const RetValue1 As Integer = &H82ED
    Private Const RetValue2 As Integer = &HB9F7
    Private Const RetValue3 As Integer = &HCA18
    Private Const RetValue4 As Integer = &H1004

    Public Const ProgramNum As Integer = 84 '製品コード

    ''' <summary>
    ''' Returns -1 when AECPRO.KEY is absent from the current folder or the serial check fails, and
    ''' otherwise whatever HaspLogIn returns; with no declared return type, callers receive it as
    ''' Object.
    ''' </summary>
    Public Function funLogin()
        Dim eltenia_path As String
        Dim wk(12) As String
        Dim Steta As Integer
        Dim a_array(12) As String
        Dim sReader As System.IO.StreamReader
        Dim i As Integer
        ' key_tbl is rebuilt on every call, so funLogin does not depend on GetNetMode or
        ' Sp_Pro_Env having run first.
        For i = 0 To 35
            key_tbl(i) = Mid(Cheng_Code, i + 1, 1)
        Next i

        Steta = 1
        If Steta = 0 Then                       '戻り値が True 時真
            funLogin = 1
        Else                                    '戻り値が False 時偽
            funLogin = -1
        End If
        For i = 0 To 11
            wk(i) = ""
        Next i
        Srial_No = ""

        eltenia_path = Dir("AECPRO.KEY", FileAttribute.Normal)
        If 0 = Len(eltenia_path) Then
            GoTo ttt
        End If
        sReader = New System.IO.StreamReader("AECPRO.KEY")
        Using (sReader)

            For i = 0 To 11
                ' The key file must hold at least 12 characters, since each Read takes exactly one
                ' character code.
                wk(i) = Convert.ToChar(sReader.Read())
            Next i
            sReader.Close()
        End Using

        For i = 0 To 11
            ' Digits map to key_tbl(0..9) and capitals to key_tbl(10..35), so '7' gives 55-48 = 7
            ' and 'C' gives 67-55 = 12; any other character leaves its slot Nothing, which
            ' shortens Srial_No until funChkSrial rejects it.
            If Asc(wk(i)) >= Asc("0") And Asc(wk(i)) <= Asc("9") Then
                a_array(i) = key_tbl(Asc(wk(i)) - 48)
            End If
            If Asc(wk(i)) >= Asc("A") And Asc(wk(i)) <= Asc("Z") Then
                a_array(i) = key_tbl(Asc(wk(i)) - 55)
            End If
            If i = 0 Then
                Srial_No = a_array(i)
            Else
                Srial_No = Srial_No & a_array(i)
            End If

        Next i

        If funChkSrial(Srial_No) = False Then
            Exit Function
        End If
        funLogin = HaspLogIn(SeedCode, ProgramNum, pass1, pass2, RetValue1, RetValue2, RetValue3, RetValue4)   'ハードウエアキーチェック
ttt:
    End Function

    Public Function funLogout()
        Dim Steta As Integer
        Steta = 1
        If Steta = 0 Then
            funLogout = 1
        Else
            funLogout = -1
        End If
        funLogout = HaspLogOut(SeedCode, ProgramNum, pass1, pass2, RetValue1, RetValue2, RetValue3, RetValue4, SP_MODE) 'ハードウエアキーチェック
    End Function

End Module
