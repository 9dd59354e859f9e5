<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExpiry
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lbl_Msg = New System.Windows.Forms.Label
        Me.ChkView = New System.Windows.Forms.CheckBox
        Me.Bt_OK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Lbl_Msg
        '
        Me.Lbl_Msg.Location = New System.Drawing.Point(12, 12)
        Me.Lbl_Msg.Name = "Lbl_Msg"
        Me.Lbl_Msg.Size = New System.Drawing.Size(330, 48)
        Me.Lbl_Msg.TabIndex = 0
        '
        'ChkView
        '
        Me.ChkView.AutoSize = True
        Me.ChkView.Location = New System.Drawing.Point(12, 68)
        Me.ChkView.Name = "ChkView"
        Me.ChkView.TabIndex = 1
        Me.ChkView.Text = "今後このメッセージを表示しない"
        '
        'Bt_OK
        '
        Me.Bt_OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Bt_OK.Location = New System.Drawing.Point(252, 96)
        Me.Bt_OK.Name = "Bt_OK"
        Me.Bt_OK.Size = New System.Drawing.Size(90, 24)
        Me.Bt_OK.TabIndex = 2
        Me.Bt_OK.Text = "OK"
        '
        'FrmExpiry
        '
        Me.AcceptButton = Me.Bt_OK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 130)
        Me.Controls.Add(Me.Lbl_Msg)
        Me.Controls.Add(Me.ChkView)
        Me.Controls.Add(Me.Bt_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExpiry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "使用期限のお知らせ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lbl_Msg As System.Windows.Forms.Label
    Friend WithEvents ChkView As System.Windows.Forms.CheckBox
    Friend WithEvents Bt_OK As System.Windows.Forms.Button
End Class
