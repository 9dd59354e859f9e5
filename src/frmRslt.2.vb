Imports System.Math
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

End Class
