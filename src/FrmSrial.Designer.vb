<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSrial
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSrial))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.fraInfo = New System.Windows.Forms.GroupBox()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.lblPass = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.GrpMode = New System.Windows.Forms.GroupBox()
        Me.RdoMode3 = New System.Windows.Forms.RadioButton()
        Me.RdoMode2 = New System.Windows.Forms.RadioButton()
        Me.RdoMode1 = New System.Windows.Forms.RadioButton()
        Me.GrpSrial = New System.Windows.Forms.GroupBox()
        Me.TxtSrial = New System.Windows.Forms.TextBox()
        Me.LblSrial = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.fraInfo.SuspendLayout()
        Me.GrpMode.SuspendLayout()
        Me.GrpSrial.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(239, 204)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 27)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 21)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "登録"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 21)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'fraInfo
        '
        Me.fraInfo.Controls.Add(Me.txtPass)
        Me.fraInfo.Controls.Add(Me.lblPass)
        Me.fraInfo.Controls.Add(Me.txtID)
        Me.fraInfo.Controls.Add(Me.lblID)
        Me.fraInfo.Controls.Add(Me.txtName)
        Me.fraInfo.Controls.Add(Me.lblName)
        Me.fraInfo.Location = New System.Drawing.Point(176, 105)
        Me.fraInfo.Name = "fraInfo"
        Me.fraInfo.Size = New System.Drawing.Size(190, 88)
        Me.fraInfo.TabIndex = 6
        Me.fraInfo.TabStop = False
        Me.fraInfo.Text = "認証情報"
        '
        'txtPass
        '
        Me.txtPass.Location = New System.Drawing.Point(63, 61)
        Me.txtPass.MaxLength = 12
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.Size = New System.Drawing.Size(121, 19)
        Me.txtPass.TabIndex = 2
        '
        'lblPass
        '
        Me.lblPass.AutoSize = True
        Me.lblPass.Location = New System.Drawing.Point(6, 64)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Size = New System.Drawing.Size(52, 12)
        Me.lblPass.TabIndex = 5
        Me.lblPass.Text = "パスワード"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(63, 40)
        Me.txtID.MaxLength = 12
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(121, 19)
        Me.txtID.TabIndex = 1
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(6, 43)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(56, 12)
        Me.lblID.TabIndex = 3
        Me.lblID.Text = "ユーザーID"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(63, 20)
        Me.txtName.MaxLength = 12
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(121, 19)
        Me.txtName.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(6, 23)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(53, 12)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "利用者名"
        '
        'GrpMode
        '
        Me.GrpMode.Controls.Add(Me.RdoMode3)
        Me.GrpMode.Controls.Add(Me.RdoMode2)
        Me.GrpMode.Controls.Add(Me.RdoMode1)
        Me.GrpMode.Location = New System.Drawing.Point(28, 105)
        Me.GrpMode.Name = "GrpMode"
        Me.GrpMode.Size = New System.Drawing.Size(142, 88)
        Me.GrpMode.TabIndex = 5
        Me.GrpMode.TabStop = False
        Me.GrpMode.Text = "認証方法"
        '
        'RdoMode3
        '
        Me.RdoMode3.AutoSize = True
        Me.RdoMode3.Location = New System.Drawing.Point(20, 61)
        Me.RdoMode3.Name = "RdoMode3"
        Me.RdoMode3.Size = New System.Drawing.Size(84, 16)
        Me.RdoMode3.TabIndex = 2
        Me.RdoMode3.TabStop = True
        Me.RdoMode3.Text = "インターネット"
        Me.RdoMode3.UseVisualStyleBackColor = True
        '
        'RdoMode2
        '
        Me.RdoMode2.AutoSize = True
        Me.RdoMode2.Location = New System.Drawing.Point(20, 40)
        Me.RdoMode2.Name = "RdoMode2"
        Me.RdoMode2.Size = New System.Drawing.Size(75, 16)
        Me.RdoMode2.TabIndex = 1
        Me.RdoMode2.TabStop = True
        Me.RdoMode2.Text = "ネットワーク"
        Me.RdoMode2.UseVisualStyleBackColor = True
        '
        'RdoMode1
        '
        Me.RdoMode1.AutoSize = True
        Me.RdoMode1.Location = New System.Drawing.Point(20, 18)
        Me.RdoMode1.Name = "RdoMode1"
        Me.RdoMode1.Size = New System.Drawing.Size(85, 16)
        Me.RdoMode1.TabIndex = 0
        Me.RdoMode1.TabStop = True
        Me.RdoMode1.Text = "スタンドアロン"
        Me.RdoMode1.UseVisualStyleBackColor = True
        '
        'GrpSrial
        '
        Me.GrpSrial.Controls.Add(Me.TxtSrial)
        Me.GrpSrial.Controls.Add(Me.LblSrial)
        Me.GrpSrial.Location = New System.Drawing.Point(28, 24)
        Me.GrpSrial.Name = "GrpSrial"
        Me.GrpSrial.Size = New System.Drawing.Size(338, 75)
        Me.GrpSrial.TabIndex = 4
        Me.GrpSrial.TabStop = False
        '
        'TxtSrial
        '
        Me.TxtSrial.Location = New System.Drawing.Point(79, 32)
        Me.TxtSrial.MaxLength = 12
        Me.TxtSrial.Name = "TxtSrial"
        Me.TxtSrial.Size = New System.Drawing.Size(224, 19)
        Me.TxtSrial.TabIndex = 0
        '
        'LblSrial
        '
        Me.LblSrial.AutoSize = True
        Me.LblSrial.Location = New System.Drawing.Point(18, 35)
        Me.LblSrial.Name = "LblSrial"
        Me.LblSrial.Size = New System.Drawing.Size(55, 12)
        Me.LblSrial.TabIndex = 0
        Me.LblSrial.Text = "シリアルNo"
        '
        'FrmSrial
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(397, 242)
        Me.ControlBox = False
        Me.Controls.Add(Me.fraInfo)
        Me.Controls.Add(Me.GrpMode)
        Me.Controls.Add(Me.GrpSrial)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSrial"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ユーザ登録"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.fraInfo.ResumeLayout(False)
        Me.fraInfo.PerformLayout()
        Me.GrpMode.ResumeLayout(False)
        Me.GrpMode.PerformLayout()
        Me.GrpSrial.ResumeLayout(False)
        Me.GrpSrial.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents fraInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents GrpMode As System.Windows.Forms.GroupBox
    Friend WithEvents RdoMode3 As System.Windows.Forms.RadioButton
    Friend WithEvents RdoMode2 As System.Windows.Forms.RadioButton
    Friend WithEvents RdoMode1 As System.Windows.Forms.RadioButton
    Friend WithEvents GrpSrial As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSrial As System.Windows.Forms.TextBox
    Friend WithEvents LblSrial As System.Windows.Forms.Label

End Class
