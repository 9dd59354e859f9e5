' Plain stand-in for the outside calculation program wkbrlt.exe (intermediate and report files).
' プログラムはその出力を読まないので, CAL_FILE (題名, データフォルダ, 0/1) を確かめて終わる
Module wkbrlt
    Function Main() As Integer
        Try
            Dim c() As String = File.ReadAllLines("CAL_FILE", Encoding.GetEncoding("Shift-JIS"))
            If c.Length >= 3 AndAlso c(0) <> "" AndAlso (c(2).Trim() = "0" Or c(2).Trim() = "1") Then Return 0
        Catch ex As Exception
        End Try
        Console.Error.WriteLine("CAL_FILE が正しくありません")
        Return 1
    End Function
End Module
