<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MenuItem_File = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_New = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Open = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Save = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_SaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.F_ToolStripMenuItem02 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RecentFile00 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RecentFile01 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RecentFile02 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RecentFile03 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_RecentFile04 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuItem_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Keisan = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Calc = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Shindo = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_Help = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_HelpPage = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem_About = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.Tab_Main = New System.Windows.Forms.TabControl
        Me.TabPage00 = New System.Windows.Forms.TabPage
        Me.TabPage01 = New System.Windows.Forms.TabPage
        Me.TabPage02 = New System.Windows.Forms.TabPage
        Me.TabPage03 = New System.Windows.Forms.TabPage
        Me.TabPage04 = New System.Windows.Forms.TabPage
        Me.TabPage05 = New System.Windows.Forms.TabPage
        Me.TabPage06 = New System.Windows.Forms.TabPage
        Me.TabPage07 = New System.Windows.Forms.TabPage
        Me.TabPage08 = New System.Windows.Forms.TabPage
        Me.TabPage09 = New System.Windows.Forms.TabPage
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.GridofCalJoken = New VELNONIA.AEC_GRID
        Me.Bt_Shindo = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Lbl_Msg = New System.Windows.Forms.ToolStripStatusLabel
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Tab_Main.SuspendLayout()
        Me.TabPage00.SuspendLayout()
        CType(Me.GridofCalJoken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_File, Me.MenuItem_Keisan, Me.MenuItem_Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'MenuItem_File
        '
        Me.MenuItem_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_New, Me.MenuItem_Open, Me.MenuItem_Save, Me.MenuItem_SaveAs, Me.ToolStripSeparator1, Me.F_ToolStripMenuItem02, Me.MenuItem_Print, Me.MenuItem_RecentFile00, Me.MenuItem_RecentFile01, Me.MenuItem_RecentFile02, Me.MenuItem_RecentFile03, Me.MenuItem_RecentFile04, Me.ToolStripSeparator2, Me.MenuItem_Exit})
        Me.MenuItem_File.Name = "MenuItem_File"
        Me.MenuItem_File.Text = "ファイル(&F)"
        '
        'MenuItem_New
        '
        Me.MenuItem_New.Name = "MenuItem_New"
        Me.MenuItem_New.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MenuItem_New.Text = "新規作成(&N)"
        '
        'MenuItem_Open
        '
        Me.MenuItem_Open.Name = "MenuItem_Open"
        Me.MenuItem_Open.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MenuItem_Open.Text = "開く(&O)..."
        '
        'MenuItem_Save
        '
        Me.MenuItem_Save.Name = "MenuItem_Save"
        Me.MenuItem_Save.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuItem_Save.Text = "上書き保存(&S)"
        '
        'MenuItem_SaveAs
        '
        Me.MenuItem_SaveAs.Name = "MenuItem_SaveAs"
        Me.MenuItem_SaveAs.Text = "名前を付けて保存(&A)..."
        '
        'F_ToolStripMenuItem02
        '
        Me.F_ToolStripMenuItem02.Name = "F_ToolStripMenuItem02"
        Me.F_ToolStripMenuItem02.Text = "印刷設定(&U)..."
        '
        'MenuItem_Print
        '
        Me.MenuItem_Print.Name = "MenuItem_Print"
        Me.MenuItem_Print.Text = "印刷(&P)..."
        '
        'MenuItem_RecentFile00 (VB6 の区切り位置。表示しない)
        '
        Me.MenuItem_RecentFile00.Name = "MenuItem_RecentFile00"
        Me.MenuItem_RecentFile00.Visible = False
        '
        'MenuItem_RecentFile01
        '
        Me.MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        Me.MenuItem_RecentFile01.Visible = False
        '
        'MenuItem_RecentFile02
        '
        Me.MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        Me.MenuItem_RecentFile02.Visible = False
        '
        'MenuItem_RecentFile03
        '
        Me.MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        Me.MenuItem_RecentFile03.Visible = False
        '
        'MenuItem_RecentFile04
        '
        Me.MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        Me.MenuItem_RecentFile04.Visible = False
        '
        'MenuItem_Exit
        '
        Me.MenuItem_Exit.Name = "MenuItem_Exit"
        Me.MenuItem_Exit.Text = "終了(&X)"
        '
        'MenuItem_Keisan
        '
        Me.MenuItem_Keisan.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Calc, Me.MenuItem_Shindo})
        Me.MenuItem_Keisan.Name = "MenuItem_Keisan"
        Me.MenuItem_Keisan.Text = "計算(&C)"
        '
        'MenuItem_Calc
        '
        Me.MenuItem_Calc.Name = "MenuItem_Calc"
        Me.MenuItem_Calc.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.MenuItem_Calc.Text = "計算実行(&R)"
        '
        'MenuItem_Shindo
        '
        Me.MenuItem_Shindo.Name = "MenuItem_Shindo"
        Me.MenuItem_Shindo.Text = "設計震度の算定(&S)..."
        '
        'MenuItem_Help
        '
        Me.MenuItem_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_HelpPage, Me.MenuItem_About})
        Me.MenuItem_Help.Name = "MenuItem_Help"
        Me.MenuItem_Help.Text = "ヘルプ(&H)"
        '
        'MenuItem_HelpPage
        '
        Me.MenuItem_HelpPage.Name = "MenuItem_HelpPage"
        Me.MenuItem_HelpPage.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MenuItem_HelpPage.Text = "ヘルプ(&H)"
        '
        'MenuItem_About
        '
        Me.MenuItem_About.Name = "MenuItem_About"
        Me.MenuItem_About.Text = "バージョン情報(&A)..."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1000, 25)
        Me.ToolStrip1.TabIndex = 1
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Text = "新規作成"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Text = "開く"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Text = "上書き保存"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "名前を付けて保存"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Text = "印刷"
        '
        'Tab_Main
        '
        Me.Tab_Main.Controls.Add(Me.TabPage00)
        Me.Tab_Main.Controls.Add(Me.TabPage01)
        Me.Tab_Main.Controls.Add(Me.TabPage02)
        Me.Tab_Main.Controls.Add(Me.TabPage03)
        Me.Tab_Main.Controls.Add(Me.TabPage04)
        Me.Tab_Main.Controls.Add(Me.TabPage05)
        Me.Tab_Main.Controls.Add(Me.TabPage06)
        Me.Tab_Main.Controls.Add(Me.TabPage07)
        Me.Tab_Main.Controls.Add(Me.TabPage08)
        Me.Tab_Main.Controls.Add(Me.TabPage09)
        Me.Tab_Main.Controls.Add(Me.TabPage10)
        Me.Tab_Main.Controls.Add(Me.TabPage11)
        Me.Tab_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tab_Main.Location = New System.Drawing.Point(0, 49)
        Me.Tab_Main.Name = "Tab_Main"
        Me.Tab_Main.SelectedIndex = 0
        Me.Tab_Main.Size = New System.Drawing.Size(1000, 651)
        Me.Tab_Main.TabIndex = 2
        '
        'TabPage00
        '
        Me.TabPage00.Controls.Add(Me.GridofCalJoken)
        Me.TabPage00.Controls.Add(Me.Bt_Shindo)
        Me.TabPage00.Location = New System.Drawing.Point(4, 22)
        Me.TabPage00.Name = "TabPage00"
        Me.TabPage00.Size = New System.Drawing.Size(992, 625)
        Me.TabPage00.TabIndex = 0
        Me.TabPage00.Text = "基本条件"
        Me.TabPage00.UseVisualStyleBackColor = True
        '
        'TabPage01
        '
        Me.TabPage01.Name = "TabPage01"
        Me.TabPage01.TabIndex = 1
        Me.TabPage01.Text = "波条件"
        Me.TabPage01.UseVisualStyleBackColor = True
        '
        'TabPage02
        '
        Me.TabPage02.Name = "TabPage02"
        Me.TabPage02.TabIndex = 2
        Me.TabPage02.Text = "上部工"
        Me.TabPage02.UseVisualStyleBackColor = True
        '
        'TabPage03
        '
        Me.TabPage03.Name = "TabPage03"
        Me.TabPage03.TabIndex = 3
        Me.TabPage03.Text = "カーテン版"
        Me.TabPage03.UseVisualStyleBackColor = True
        '
        'TabPage04
        '
        Me.TabPage04.Name = "TabPage04"
        Me.TabPage04.TabIndex = 4
        Me.TabPage04.Text = "杭寸法"
        Me.TabPage04.UseVisualStyleBackColor = True
        '
        'TabPage05
        '
        Me.TabPage05.Name = "TabPage05"
        Me.TabPage05.TabIndex = 5
        Me.TabPage05.Text = "打設条件"
        Me.TabPage05.UseVisualStyleBackColor = True
        '
        'TabPage06
        '
        Me.TabPage06.Name = "TabPage06"
        Me.TabPage06.TabIndex = 6
        Me.TabPage06.Text = "土質条件"
        Me.TabPage06.UseVisualStyleBackColor = True
        '
        'TabPage07
        '
        Me.TabPage07.Name = "TabPage07"
        Me.TabPage07.TabIndex = 7
        Me.TabPage07.Text = "外力"
        Me.TabPage07.UseVisualStyleBackColor = True
        '
        'TabPage08
        '
        Me.TabPage08.Name = "TabPage08"
        Me.TabPage08.TabIndex = 8
        Me.TabPage08.Text = "模式図"
        Me.TabPage08.UseVisualStyleBackColor = True
        '
        'TabPage09
        '
        Me.TabPage09.Name = "TabPage09"
        Me.TabPage09.TabIndex = 9
        Me.TabPage09.Text = "計算条件"
        Me.TabPage09.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.TabIndex = 10
        Me.TabPage10.Text = "部分係数"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'TabPage11
        '
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.TabIndex = 11
        Me.TabPage11.Text = "杭補強・補修"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'GridofCalJoken
        '
        Me.GridofCalJoken.AllowUserToAddRows = False
        Me.GridofCalJoken.AllowUserToDeleteRows = False
        Me.GridofCalJoken.Location = New System.Drawing.Point(12, 12)
        Me.GridofCalJoken.Name = "GridofCalJoken"
        Me.GridofCalJoken.Size = New System.Drawing.Size(480, 46)
        Me.GridofCalJoken.TabIndex = 0
        '
        'Bt_Shindo
        '
        Me.Bt_Shindo.Location = New System.Drawing.Point(498, 12)
        Me.Bt_Shindo.Name = "Bt_Shindo"
        Me.Bt_Shindo.Size = New System.Drawing.Size(120, 24)
        Me.Bt_Shindo.TabIndex = 1
        Me.Bt_Shindo.Text = "設計震度の算定..."
        Me.Bt_Shindo.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Lbl_Msg})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.TabIndex = 3
        '
        'Lbl_Msg
        '
        Me.Lbl_Msg.Name = "Lbl_Msg"
        Me.Lbl_Msg.Spring = True
        Me.Lbl_Msg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.Tab_Main)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "鋼管式防波堤2007 - 無題"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabPage00.ResumeLayout(False)
        CType(Me.GridofCalJoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_Main.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuItem_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Open As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Save As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_SaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents F_ToolStripMenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RecentFile04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Keisan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Calc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Shindo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Bt_Shindo As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tab_Main As System.Windows.Forms.TabControl
    Friend WithEvents TabPage00 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage01 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage02 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage03 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage04 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage05 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage06 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage07 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage08 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage09 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents GridofCalJoken As VELNONIA.AEC_GRID
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Lbl_Msg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
