'   システムのバージョン表示
Public Module SysVer
    ''' <summary>
    ''' Fixed text for the version display, held as one constant string.
    ''' </summary>
    Public Const SYSTEM_VER As String = "Ver 2.1.1.0"
End Module
