''' <summary>
''' 試験用: プログラムが出すメッセージボックス (Windows Forms 内部の画面) を記録し、Answer で閉じる。
''' </summary>
Public Module Ui
    Public ReadOnly Captions As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents Tmr As Timer

    Public Sub StartAutoClose()
        Captions.Clear()
        Answer = DialogResult.OK
        If Tmr Is Nothing Then
            Tmr = New Timer With {.Interval = 50}
            Tmr.Start()
        End If
    End Sub

    Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.GetType().Assembly Is GetType(Form).Assembly Then
                Captions.Add(f.Text)
                f.DialogResult = Answer
            End If
        Next
    End Sub
End Module
