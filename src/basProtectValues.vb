' Holds the licence state shared by the check modules: the serial substitution table, the serial
' read from AECPRO.KEY, the network mode and SP_MODE. GetNetMode must run before
' Chk_Protect_Attest dispatches on NetMode. It resets NetMode and SP_MODE to -1 and reads the
' first line of AECPRO.KEY as the coded serial and the second as the mode. It then fills Srial_No.
Imports AECLicense

Module basProtectValues
    Public Const Protect_Sw As Integer = 1

    ''' <summary>
    ''' Declared without a type, so it is an Object holding -1 for evaluation mode or the value
    ''' returned by the active check.
    ''' </summary>
    Public SP_MODE
    Public Const gPassName As String = "WSTB5"

    Public Const Cheng_Code As String = "IA0UKJ5F9DTLWOZNVHG78CYPMQBS641X32ER"


    ''' <summary>
    ''' Only indexes 0 to 35 are filled, one per character of Cheng_Code.
    ''' </summary>
    Public key_tbl(36) As String
    Public Const Sdim_No As Integer = 1
    Public Const Scode As Integer = 8
    Public Srial_No As String
    Public Const ModeNotNet As Boolean = False
    Public NetMode As Integer

    Public g_WebLicense As Class1
    Public g_UserID As String
    Public g_UserPass As String
    Public g_UserName As String
    Public g_PDC As Integer

    Public Sub GetNetMode()
        Dim i As Integer
        Dim Serial_NoA(12) As String
        Dim wk(12) As String
        Dim Line_date As String
        Dim Koma_No As String
        Dim eltenia_path As String
        Dim sReader As System.IO.StreamReader

        NetMode = -1
        SP_MODE = -1
        eltenia_path = Dir("AECPRO.KEY", FileAttribute.Normal)
        If 0 = Len(eltenia_path) Then
            Exit Sub
        End If
        sReader = New System.IO.StreamReader("AECPRO.KEY")
        Using (sReader)
            Line_date = sReader.ReadLine
            Koma_No = sReader.ReadLine
            sReader.Close()
        End Using

        NetMode = Str(Koma_No)

        For i = 0 To 35
            key_tbl(i) = Mid(Cheng_Code, i + 1, 1)
        Next i

        For i = 0 To 11
            wk(i) = ""
        Next i
        Srial_No = ""

        For i = 0 To 11
            wk(i) = Mid(Line_date, i + 1, 1)

        Next i
        ' An empty first line skips decoding and leaves Srial_No empty.
        If Line_date <> "" Then
            For i = 0 To 11
                If Asc(wk(i)) >= Asc("0") And Asc(wk(i)) <= Asc("9") Then
                    Serial_NoA(i) = key_tbl(Asc(wk(i)) - 48)
                End If
                If Asc(wk(i)) >= Asc("A") And Asc(wk(i)) <= Asc("Z") Then
                    Serial_NoA(i) = key_tbl(Asc(wk(i)) - 55)
                End If
                If i = 0 Then
                    Srial_No = Serial_NoA(i)
                Else
                    Srial_No = Srial_No & Serial_NoA(i)
                End If

            Next i
        End If

    End Sub


    ''' <summary>
    ''' Fails under 12 characters, and in mode 0 the first five must also be PPPPS or gPassName;
    ''' both checks run, so a short wrong serial shows two messages.
    ''' </summary>
    Public Function funChkSrial(ByVal sno As String)
        Dim s As String
        funChkSrial = True
        If Len(sno) < 12 Then
            MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰは12桁です", MsgBoxStyle.OkOnly, "ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ")
            funChkSrial = False
        End If
        If NetMode = 0 Then
            s = Mid(sno, 1, 5)
            '「脳機能評価支援システム（ELTENIA）」
            If s <> "PPPPS" And s <> gPassName Then
                MsgBox("ｼﾘｱﾙﾅﾝﾊﾞｰｴﾗｰ", MsgBoxStyle.OkOnly, "ｴﾗｰ")
                funChkSrial = False
            End If
        End If

    End Function

    ''' <summary>
    ''' Gives the directory of the running assembly file, which can differ from the current folder
    ''' the key-file readers use.
    ''' </summary>
    Public Function GetAppPath() As String
        Dim myAsm As System.Reflection.Assembly = _
            System.Reflection.Assembly.GetExecutingAssembly()
        Return System.IO.Path.GetDirectoryName(myAsm.Location)
    End Function


End Module
