'   数値の文字列化
Public Module StrTool
    '   Value を Fmt で書式化し Width 桁に右詰め（空白埋め, 小数点は常に "."）。Width を超える場合は切らずにそのまま返す
    Public Function ValToStr(ByVal Value As Double, ByVal Fmt As String, ByVal Width As Integer) As String
        Return Value.ToString(Fmt, System.Globalization.CultureInfo.InvariantCulture).PadLeft(Width)
    End Function
End Module
