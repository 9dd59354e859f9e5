' Plain stand-in for the Sentinel SuperPro key driver (a device that can't be had here): the driver
' answers, but no unit is ever found, so the standalone check ends in evaluation mode.
Public Class Superpro
    Private Const SP_SUCCESS As Integer = 0
    Private Const SP_UNIT_NOT_FOUND As Integer = 3

    Public Function RNBOsproFormatPacket(ByVal size As Integer) As Integer
        Return SP_SUCCESS
    End Function

    Public Function RNBOsproInitialize() As Integer
        Return SP_SUCCESS
    End Function

    Public Function RNBOsproSetContactServer(ByVal server As String) As Integer
        Return SP_SUCCESS
    End Function

    Public Function RNBOsproFindFirstUnit(ByVal developerId As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproFindNextUnit() As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproRead(ByVal address As Integer, ByRef data As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproWrite(ByVal password As Integer, ByVal address As Integer, ByVal data As Integer, ByVal accessCode As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function

    Public Function RNBOsproDecrement(ByVal password As Integer, ByVal address As Integer) As Integer
        Return SP_UNIT_NOT_FOUND
    End Function
End Class
