Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRslt))
        '
        'Label125
        '
        Me.Label125.Location = New System.Drawing.Point(20, 6)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(67, 25)
        Me.Label125.TabIndex = 2
        Me.Label125.Text = "コンクリートの圧縮応力度"
        '
        'Panel141
        '
        Me.Panel141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel141.Controls.Add(Me.Lbl_cwk001)
        Me.Panel141.Controls.Add(Me.Lbl_cwk002)
        Me.Panel141.Controls.Add(Me.Lbl_cwk000)
        Me.Panel141.Controls.Add(Me.Label6)
        Me.Panel141.Controls.Add(Me.Label130)
        Me.Panel141.Location = New System.Drawing.Point(108, 0)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(302, 37)
        Me.Panel141.TabIndex = 17
        '
        'Lbl_cwk001
        '
        Me.Lbl_cwk001.AutoSize = True
        Me.Lbl_cwk001.Location = New System.Drawing.Point(128, 13)
        Me.Lbl_cwk001.Name = "Lbl_cwk001"
        Me.Lbl_cwk001.Size = New System.Drawing.Size(17, 12)
        Me.Lbl_cwk001.TabIndex = 2
        Me.Lbl_cwk001.Text = "≦"
        '
        'Lbl_cwk002
        '
        Me.Lbl_cwk002.AutoSize = True
        Me.Lbl_cwk002.Location = New System.Drawing.Point(214, 12)
        Me.Lbl_cwk002.Name = "Lbl_cwk002"
        Me.Lbl_cwk002.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk002.TabIndex = 5
        Me.Lbl_cwk002.Text = "***.*"
        '
        'Lbl_cwk000
        '
        Me.Lbl_cwk000.AutoSize = True
        Me.Lbl_cwk000.Location = New System.Drawing.Point(72, 12)
        Me.Lbl_cwk000.Name = "Lbl_cwk000"
        Me.Lbl_cwk000.Size = New System.Drawing.Size(31, 12)
        Me.Lbl_cwk000.TabIndex = 4
        Me.Lbl_cwk000.Text = "***.*"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(172, 11)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "σca ="
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(36, 11)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(33, 12)
        Me.Label130.TabIndex = 2
        Me.Label130.Text = "σc ="
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(369, 391)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(104, 23)
        Me.Btn_OK.TabIndex = 12
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Tab_Crslt
        '
        Me.Tab_Crslt.Controls.Add(Me.Tab_P100)
        Me.Tab_Crslt.Controls.Add(Me.Tab_P200)
        Me.Tab_Crslt.ItemSize = New System.Drawing.Size(288, 18)
        Me.Tab_Crslt.Location = New System.Drawing.Point(0, 1)
        Me.Tab_Crslt.Name = "Tab_Crslt"
        Me.Tab_Crslt.SelectedIndex = 0
        Me.Tab_Crslt.Size = New System.Drawing.Size(581, 389)
        Me.Tab_Crslt.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_Crslt.TabIndex = 13
        '
        'Tab_P100
        '
        Me.Tab_P100.Controls.Add(Me.GridofRslt)
        Me.Tab_P100.Controls.Add(Me.Tab_CrstK)
        Me.Tab_P100.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Tab_P100.Location = New System.Drawing.Point(4, 22)
        Me.Tab_P100.Name = "Tab_P100"
        Me.Tab_P100.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P100.Size = New System.Drawing.Size(573, 363)
        Me.Tab_P100.TabIndex = 0
        Me.Tab_P100.Text = "杭"
        Me.Tab_P100.UseVisualStyleBackColor = True
        '
        'GridofRslt
        '
        Me.GridofRslt.AEC_Cell_Col_Flg = True
        Me.GridofRslt.AEC_Cell_EditFlg = True
        Me.GridofRslt.AEC_Cell_MAX_Value = 0.0R
        Me.GridofRslt.AEC_Cell_MIN_Value = 0.0R
        Me.GridofRslt.AEC_Cell_TxtEditFlg = True
        Me.GridofRslt.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRslt.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRslt.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRslt.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofRslt.AEC_EnterFlg = False
        Me.GridofRslt.AEC_GridName = ""
        Me.GridofRslt.AEC_Gyo_CFlg = False
        Me.GridofRslt.AEC_Gyo_Nmax = 0
        Me.GridofRslt.AEC_HelpMsgCtl = Nothing
        Me.GridofRslt.AEC_HelpMsgFlag = False
        Me.GridofRslt.Aec_Img_Click_Flg = True
        Me.GridofRslt.AEC_Img_Enb_Change = 0
        Me.GridofRslt.AEC_KeyCmdDelFlg = False
        Me.GridofRslt.AEC_LeaveEv_Flg = 0
        Me.GridofRslt.AEC_LineMenuFlag = False
        Me.GridofRslt.AEC_LineNoFlag = False
        Me.GridofRslt.AEC_RowCount = 0
        Me.GridofRslt.AEC_SelectCellColor_Flg = False
        Me.GridofRslt.AllowUserToAddRows = False
        Me.GridofRslt.AllowUserToDeleteRows = False
        Me.GridofRslt.AllowUserToResizeColumns = False
        Me.GridofRslt.AllowUserToResizeRows = False
        Me.GridofRslt.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle71.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle71.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle71.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle71.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle71.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle71.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle71
        Me.GridofRslt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle72.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle72.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle72.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle72.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle72.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle72.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle72.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRslt.DefaultCellStyle = DataGridViewCellStyle72
        Me.GridofRslt.Location = New System.Drawing.Point(4, 4)
        Me.GridofRslt.Name = "GridofRslt"
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle73.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle73.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle73.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle73.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle73.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle73.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRslt.RowHeadersDefaultCellStyle = DataGridViewCellStyle73
        Me.GridofRslt.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRslt.RowTemplate.Height = 18
        Me.GridofRslt.ShowCellToolTips = False
        Me.GridofRslt.Size = New System.Drawing.Size(564, 92)
        Me.GridofRslt.TabIndex = 1
        '
        'Bt_Cancel
        '
        Me.Bt_Cancel.Location = New System.Drawing.Point(475, 391)
        Me.Bt_Cancel.Name = "Bt_Cancel"
        Me.Bt_Cancel.Size = New System.Drawing.Size(104, 23)
        Me.Bt_Cancel.TabIndex = 14
        Me.Bt_Cancel.Text = "キャンセル"
        Me.Bt_Cancel.UseVisualStyleBackColor = True
        '
        'frmRslt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(580, 415)
        Me.ControlBox = False
        Me.Controls.Add(Me.Bt_Cancel)
        Me.Controls.Add(Me.Tab_Crslt)
        Me.Controls.Add(Me.Btn_OK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRslt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "計算結果"
        Me.Tab_CrstK.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Pnl_gm000.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Pnl_Joken000.ResumeLayout(False)
        Me.Pnl_Joken000.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Tab_P001.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Pnl_gm102.ResumeLayout(False)
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel75.ResumeLayout(False)
        Me.Panel75.PerformLayout()
        Me.Pnl_gm101.ResumeLayout(False)
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel86.ResumeLayout(False)
        Me.Panel86.PerformLayout()
        Me.Panel163.ResumeLayout(False)
        Me.Panel163.PerformLayout()
        Me.Panel164.ResumeLayout(False)
        Me.Panel164.PerformLayout()
        Me.Panel165.ResumeLayout(False)
        Me.Panel165.PerformLayout()
        Me.Panel166.ResumeLayout(False)
        Me.Panel166.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel87.ResumeLayout(False)
        Me.Panel87.PerformLayout()
        Me.Pnl_gm103.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.Panel74.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Pnl_gm100.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Tab_P003.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Pnl_gm300.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Pnl_Fsm1.ResumeLayout(False)
        Me.Pnl_Fsm1.PerformLayout()
        Me.Pnl_Fsm0.ResumeLayout(False)
        Me.Pnl_Fsm0.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Tab_P002.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Pnl_gm200.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Pnl_Nre1.ResumeLayout(False)
        Me.Pnl_Nre1.PerformLayout()
        Me.Pnl_Nre0.ResumeLayout(False)
        Me.Pnl_Nre0.PerformLayout()
        Me.Tab_P004.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel162.ResumeLayout(False)
        Me.Panel162.PerformLayout()
        Me.Pnl_gm402.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Pnl_gm403.ResumeLayout(False)
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Pnl_gm401.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel54.ResumeLayout(False)
        Me.Pnl_Joken401.ResumeLayout(False)
        Me.Pnl_Joken401.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Pnl_Joken400.ResumeLayout(False)
        Me.Pnl_Joken400.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Pnl_gm400.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Tab_P200.ResumeLayout(False)
        Me.Panel62.ResumeLayout(False)
        Me.Pnl_gm502.ResumeLayout(False)
        Me.Panel142.ResumeLayout(False)
        Me.Panel142.PerformLayout()
        Me.Panel137.ResumeLayout(False)
        Me.Panel137.PerformLayout()
        Me.Panel130.ResumeLayout(False)
        Me.Panel130.PerformLayout()
        Me.Panel131.ResumeLayout(False)
        Me.Panel131.PerformLayout()
        Me.Panel133.ResumeLayout(False)
        Me.Panel133.PerformLayout()
        Me.Panel135.ResumeLayout(False)
        Me.Panel135.PerformLayout()
        Me.Panel107.ResumeLayout(False)
        Me.Panel122.ResumeLayout(False)
        Me.Panel105.ResumeLayout(False)
        Me.Panel105.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel100.ResumeLayout(False)
        Me.Panel100.PerformLayout()
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Panel108.ResumeLayout(False)
        Me.Panel108.PerformLayout()
        Me.Panel110.ResumeLayout(False)
        Me.Panel110.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Panel115.ResumeLayout(False)
        Me.Panel115.PerformLayout()
        Me.Panel116.ResumeLayout(False)
        Me.Panel116.PerformLayout()
        Me.Panel118.ResumeLayout(False)
        Me.Panel119.ResumeLayout(False)
        Me.Panel120.ResumeLayout(False)
        Me.Panel121.ResumeLayout(False)
        Me.Panel123.ResumeLayout(False)
        Me.Panel123.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel125.ResumeLayout(False)
        Me.Panel125.PerformLayout()
        Me.Panel126.ResumeLayout(False)
        Me.Panel126.PerformLayout()
        Me.Panel127.ResumeLayout(False)
        Me.Panel127.PerformLayout()
        Me.Panel128.ResumeLayout(False)
        Me.Panel129.ResumeLayout(False)
        Me.Panel129.PerformLayout()
        Me.Pnl_gm511.ResumeLayout(False)
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        CType(Me.GridofTKK02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridofTKK01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Pnl_gm501.ResumeLayout(False)
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel158.ResumeLayout(False)
        Me.Panel158.PerformLayout()
        Me.Panel159.ResumeLayout(False)
        Me.Panel159.PerformLayout()
        Me.Panel160.ResumeLayout(False)
        Me.Panel160.PerformLayout()
        Me.Panel153.ResumeLayout(False)
        Me.Panel153.PerformLayout()
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        Me.Panel155.ResumeLayout(False)
        Me.Panel155.PerformLayout()
        Me.Panel156.ResumeLayout(False)
        Me.Panel156.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel77.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Panel143.ResumeLayout(False)
        Me.Panel144.ResumeLayout(False)
        Me.Panel144.PerformLayout()
        Me.Panel145.ResumeLayout(False)
        Me.Panel145.PerformLayout()
        Me.Panel146.ResumeLayout(False)
        Me.Panel146.PerformLayout()
        Me.Panel147.ResumeLayout(False)
        Me.Panel147.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel151.ResumeLayout(False)
        Me.Panel152.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel96.PerformLayout()
        Me.Panel97.ResumeLayout(False)
        Me.Panel97.PerformLayout()
        Me.Panel98.ResumeLayout(False)
        Me.Panel98.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel92.ResumeLayout(False)
        Me.Panel92.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel91.ResumeLayout(False)
        Me.Panel91.PerformLayout()
        Me.Panel93.ResumeLayout(False)
        Me.Panel93.PerformLayout()
        Me.Panel90.ResumeLayout(False)
        Me.Panel90.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel89.ResumeLayout(False)
        Me.Panel89.PerformLayout()
        Me.Pnl_gm510.ResumeLayout(False)
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        CType(Me.GridofTKK00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel114.ResumeLayout(False)
        Me.Panel114.PerformLayout()
        Me.Pnl_gm503.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel139.ResumeLayout(False)
        Me.Panel138.ResumeLayout(False)
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Panel136.ResumeLayout(False)
        Me.Panel136.PerformLayout()
        Me.Panel148.ResumeLayout(False)
        Me.Panel149.ResumeLayout(False)
        Me.Panel149.PerformLayout()
        Me.Pnl_gm500.ResumeLayout(False)
        Me.Pnl_gm504.ResumeLayout(False)
        Me.Panel111.ResumeLayout(False)
        Me.Panel113.ResumeLayout(False)
        Me.Panel117.ResumeLayout(False)
        Me.Panel117.PerformLayout()
        Me.Panel134.ResumeLayout(False)
        Me.Panel134.PerformLayout()
        Me.Panel140.ResumeLayout(False)
        Me.Panel141.ResumeLayout(False)
        Me.Panel141.PerformLayout()
        Me.Tab_Crslt.ResumeLayout(False)
        Me.Tab_P100.ResumeLayout(False)
        CType(Me.GridofRslt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
