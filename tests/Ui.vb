''' <summary>
''' 試験用: プログラムが出すメッセージボックス (Windows Forms 内部の画面) を記録し、Answer で閉じる。
''' CloseOwnForms のときはプログラム自身のモーダル画面 (frmError など) も名前を記録し、閉じるボタン (frmError, frmAbout) か Close で閉じる。
''' </summary>
Public Module Ui
    ''' <summary>
    ''' Each closed dialog adds one entry here, in the order found: caption text for Windows Forms
    ''' dialogs, Name for the program's own forms.
    ''' </summary>
    Public ReadOnly Captions As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public BeforeAnswer As Action(Of Form)       ' 閉じる前に呼ぶ (例: ファイル選択画面の結果を入れる)
    Public CloseOwnForms As Boolean     ' プログラム自身のモーダル画面も閉じる
    Private WithEvents Tmr As Timer

    Public Sub StartAutoClose()
        Captions.Clear()
        Answer = DialogResult.OK
        BeforeAnswer = Nothing
        CloseOwnForms = False
        ' Only the first call creates the timer; later calls just reset the settings while the
        ' same 50 ms timer keeps polling.
        If Tmr Is Nothing Then
            Tmr = New Timer With {.Interval = 50}
            Tmr.Start()
        End If
    End Sub

    '   メイン画面を既定インスタンスで開く / 閉じて破棄する
    Public Function Start() As frmMain
        StartAutoClose()
        ' Setting this default instance to Nothing in Finish disposes it, so the next Start gets a
        ' new frmMain.
        Dim f As frmMain = Global.VELNONIA.My.MyProject.Forms.frmMain
        f.Show()
        Return f
    End Function

    Public Sub Finish()
        Global.VELNONIA.My.MyProject.Forms.frmMain = Nothing
    End Sub

    '   PictureBox の絵 (PNG)
    Public Function Img(ByVal p As PictureBox) As Byte()
        Using ms As New System.IO.MemoryStream
            p.Image.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr.Tick
        ' The form list is copied first, since closing forms changes OpenForms during the loop.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.GetType().Assembly Is GetType(Form).Assembly Then
                Captions.Add(f.Text)
                If BeforeAnswer IsNot Nothing Then BeforeAnswer(f)
                ' On a modal form, setting DialogResult closes it and returns Answer to the
                ' caller.
                f.DialogResult = Answer
            ElseIf CloseOwnForms AndAlso f.Modal AndAlso f.GetType().Assembly Is GetType(frmMain).Assembly Then
                Captions.Add(f.Name)
                ' These two are closed by clicking their buttons, so the buttons' click handlers
                ' run.
                If TypeOf f Is frmError Then
                    DirectCast(f, frmError).CB_Exit.PerformClick()
                ElseIf TypeOf f Is frmAbout Then
                    DirectCast(f, frmAbout).Bt_OK.PerformClick()
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub
End Module
