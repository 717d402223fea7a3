Partial Class Form2
    Inherits System.Windows.Forms.Form

    'ПРИМЕЧАНИЕ: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart13()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewImageColumn25.ReadOnly = True
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewImageColumn26.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewImageColumn26.HeaderText = "Column35"
        Me.DataGridViewImageColumn26.Image = CType(resources.GetObject("DataGridViewImageColumn26.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn26.Name = "DataGridViewImageColumn26"
        Me.DataGridViewImageColumn26.ReadOnly = True
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewImageColumn27.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewImageColumn27.HeaderText = "Column36"
        Me.DataGridViewImageColumn27.Image = CType(resources.GetObject("DataGridViewImageColumn27.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn27.Name = "DataGridViewImageColumn27"
        Me.DataGridViewImageColumn27.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle23.NullValue = Nothing
        Me.DataGridViewImageColumn28.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewImageColumn28.HeaderText = "Column37"
        Me.DataGridViewImageColumn28.Image = CType(resources.GetObject("DataGridViewImageColumn28.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn28.Name = "DataGridViewImageColumn28"
        Me.DataGridViewImageColumn28.ReadOnly = True
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewImageColumn29.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewImageColumn29.HeaderText = "Column38"
        Me.DataGridViewImageColumn29.Image = CType(resources.GetObject("DataGridViewImageColumn29.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn29.Name = "DataGridViewImageColumn29"
        Me.DataGridViewImageColumn29.ReadOnly = True
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle25.NullValue = Nothing
        Me.DataGridViewImageColumn30.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewImageColumn30.HeaderText = "Column39"
        Me.DataGridViewImageColumn30.Image = CType(resources.GetObject("DataGridViewImageColumn30.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn30.Name = "DataGridViewImageColumn30"
        Me.DataGridViewImageColumn30.ReadOnly = True
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle26.NullValue = Nothing
        Me.DataGridViewImageColumn31.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewImageColumn31.HeaderText = "Column40"
        Me.DataGridViewImageColumn31.Image = CType(resources.GetObject("DataGridViewImageColumn31.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn31.Name = "DataGridViewImageColumn31"
        Me.DataGridViewImageColumn31.ReadOnly = True
        '
        'TrBarPanel
        '
        Me.TrBarPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrBarPanel.BackColor = System.Drawing.Color.MediumAquamarine
        Me.TrBarPanel.Controls.Add(Me.TrBarLine)
        Me.TrBarPanel.Controls.Add(Me.TrBarT)
        Me.TrBarPanel.Controls.Add(Me.Label144)
        Me.TrBarPanel.Location = New System.Drawing.Point(843, 702)
        Me.TrBarPanel.Name = "TrBarPanel"
        Me.TrBarPanel.Size = New System.Drawing.Size(110, 20)
        Me.TrBarPanel.TabIndex = 171
        '
        'TrBarLine
        '
        Me.TrBarLine.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrBarLine.BackColor = System.Drawing.Color.White
        Me.TrBarLine.Location = New System.Drawing.Point(5, 9)
        Me.TrBarLine.Name = "TrBarLine"
        Me.TrBarLine.Size = New System.Drawing.Size(100, 1)
        Me.TrBarLine.TabIndex = 0
        Me.TrBarLine.Text = "Label139"
        '
        'TrBarT
        '
        Me.TrBarT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.TrBarT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TrBarT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TrBarT.Location = New System.Drawing.Point(3, 2)
        Me.TrBarT.Name = "TrBarT"
        Me.TrBarT.Size = New System.Drawing.Size(6, 15)
        Me.TrBarT.TabIndex = 1
        Me.TrBarT.Text = "Label144"
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.LightGray
        Me.Label144.Location = New System.Drawing.Point(55, 5)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(1, 9)
        Me.Label144.TabIndex = 2
        Me.Label144.Text = "Label144"
        '
        'ContextMenuBtnSMENA
        '
        Me.ContextMenuBtnSMENA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ContextMenuBtnSMENA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.TSMI_SM_ONE, Me.TSMI_SM_ALL, Me.ToolStripSeparator6, Me.TSMI_OG})
        Me.ContextMenuBtnSMENA.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.ContextMenuBtnSMENA.Name = "ContextMenuBtnSMENA"
        Me.ContextMenuBtnSMENA.Size = New System.Drawing.Size(184, 98)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.BackColor = System.Drawing.Color.White
        Me.ToolStripMenuItem4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripMenuItem4.Enabled = False
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem4.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(183, 22)
        Me.ToolStripMenuItem4.Text = "дополнительно"
        Me.ToolStripMenuItem4.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'TSMI_SM_ONE
        '
        Me.TSMI_SM_ONE.Image = CType(resources.GetObject("TSMI_SM_ONE.Image"), System.Drawing.Image)
        Me.TSMI_SM_ONE.Name = "TSMI_SM_ONE"
        Me.TSMI_SM_ONE.Size = New System.Drawing.Size(183, 22)
        Me.TSMI_SM_ONE.Text = "АвтоСмена Одному"
        Me.TSMI_SM_ONE.ToolTipText = "Автоматическая установка смены дежурному работнику в зависимости от выбранного С" & _
    "КЛЗ согласно типового графика"
        '
        'TSMI_SM_ALL
        '
        Me.TSMI_SM_ALL.Image = CType(resources.GetObject("TSMI_SM_ALL.Image"), System.Drawing.Image)
        Me.TSMI_SM_ALL.Name = "TSMI_SM_ALL"
        Me.TSMI_SM_ALL.Size = New System.Drawing.Size(183, 22)
        Me.TSMI_SM_ALL.Text = "АвтоСмена Всем"
        Me.TSMI_SM_ALL.ToolTipText = "Автоматическая установка смены всем дежурным работникам в зависимости от выбранн" & _
    "ого СКЛЗ согласно типового графика" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(180, 6)
        '
        'TSMI_OG
        '
        Me.TSMI_OG.Image = CType(resources.GetObject("TSMI_OG.Image"), System.Drawing.Image)
        Me.TSMI_OG.Name = "TSMI_OG"
        Me.TSMI_OG.Size = New System.Drawing.Size(183, 22)
        Me.TSMI_OG.Text = "обновить график"
        '
        'PanelBDostup
        '
        Me.PanelBDostup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelBDostup.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PanelBDostup.Controls.Add(Me.cbtnSAVEasd)
        Me.PanelBDostup.Controls.Add(Me.cbtnDOd)
        Me.PanelBDostup.Controls.Add(Me.cbtnDO2d)
        Me.PanelBDostup.Controls.Add(Me.cbtnRed)
        Me.PanelBDostup.Controls.Add(Me.cbtnRe2d)
        Me.PanelBDostup.Controls.Add(Me.Label150)
        Me.PanelBDostup.Controls.Add(Me.Label152)
        Me.PanelBDostup.Controls.Add(Me.cbtnEDITd)
        Me.PanelBDostup.Controls.Add(Me.cbtnPRINTd)
        Me.PanelBDostup.Controls.Add(Me.cbtnSAVEd)
        Me.PanelBDostup.Controls.Add(Me.cbtnOPENd)
        Me.PanelBDostup.Controls.Add(Me.cbtnNEWd)
        Me.PanelBDostup.Location = New System.Drawing.Point(1, 164)
        Me.PanelBDostup.Name = "PanelBDostup"
        Me.PanelBDostup.Size = New System.Drawing.Size(1028, 30)
        Me.PanelBDostup.TabIndex = 172
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.DimGray
        Me.Label150.Location = New System.Drawing.Point(270, 6)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(1, 18)
        Me.Label150.TabIndex = 134
        Me.Label150.Text = "Label150"
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.Color.DimGray
        Me.Label152.Location = New System.Drawing.Point(70, 6)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(1, 18)
        Me.Label152.TabIndex = 125
        Me.Label152.Text = "Label152"
        '
        'Form2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1030, 726)
        Me.Controls.Add(Me.Panel_TK_set)
        Me.Controls.Add(Me.PanelBDostup)
        Me.Controls.Add(Me.PanelCald)
        Me.Controls.Add(Me.Panel_FILE)
        Me.Controls.Add(Me.TrBarPanel)
        Me.Controls.Add(Me.Panel01)
        Me.Controls.Add(Me.PanelRe)
        Me.Controls.Add(Me.PanelDo)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.SplitContainer3)
        Me.Controls.Add(Me.Label81)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.Lm1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.PanelSML)
        Me.Controls.Add(Me.PanelSTA)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1030, 726)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grafik+"
        Me.TransparencyKey = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.PanelSTA.ResumeLayout(False)
        Me.GroupBox_DR.ResumeLayout(False)
        Me.GroupBox_DR.PerformLayout()
        CType(Me.PictureBox_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_DG.ResumeLayout(False)
        Me.GroupBox_DG.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_FILE.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel_file_print.ResumeLayout(False)
        Me.Panel_file_print.PerformLayout()
        Me.Panel_file_Print_MOVE.ResumeLayout(False)
        Me.Panel_file_Print_MOVE.PerformLayout()
        Me.Panel_file_NEW.ResumeLayout(False)
        Me.Panel_file_NEW.PerformLayout()
        CType(Me.dgvSt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_file_Info_MOVE.ResumeLayout(False)
        Me.Panel_file_Info_MOVE.PerformLayout()
        Me.Panel_file_saveas.ResumeLayout(False)
        Me.Panel_file_saveas.PerformLayout()
        Me.Panel_file_Save_MOVE.ResumeLayout(False)
        Me.Panel_file_Save_MOVE.PerformLayout()
        Me.ContextMenuBtnPaste.ResumeLayout(False)
        Me.PanelSML.ResumeLayout(False)
        Me.PanelSML.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel_HLP.ResumeLayout(False)
        Me.Panel_HLP1.ResumeLayout(False)
        Me.Panel_HLP1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_TPR.ResumeLayout(False)
        Me.Panel_TPR.PerformLayout()
        Me.Panel_SET.ResumeLayout(False)
        Me.Panel_SET.PerformLayout()
        Me.PanelSet_dop.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.PanelFormat.ResumeLayout(False)
        Me.PanelFormat.PerformLayout()
        Me.PanelVID.ResumeLayout(False)
        Me.Panel_DAT.ResumeLayout(False)
        Me.Panel_DAT.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_EDT.ResumeLayout(False)
        Me.Panel_EDT.PerformLayout()
        Me.PanelEdTp.ResumeLayout(False)
        Me.PanelEdTp.PerformLayout()
        Me.PanelControl.ResumeLayout(False)
        Me.PanelMetki.ResumeLayout(False)
        Me.PanelSmen.ResumeLayout(False)
        Me.ContextMenuBtnCut.ResumeLayout(False)
        Me.ContextMenuBtnCopy.ResumeLayout(False)
        Me.ContextMenuBtnPrint.ResumeLayout(False)
        Me.ContextMenuBtnDD.ResumeLayout(False)
        Me.ContextMenuBtnDN.ResumeLayout(False)
        Me.ContextMenuBtnPD.ResumeLayout(False)
        Me.Panel_TK_set.ResumeLayout(False)
        Me.Panel_TK_set.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        CType(Me.dgv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel01.ResumeLayout(False)
        Me.Panel01.PerformLayout()
        Me.ContextMenuBtnColor.ResumeLayout(False)
        Me.ContextMenuWin.ResumeLayout(False)
        Me.PanelCald.ResumeLayout(False)
        Me.ContextMenuPLAN.ResumeLayout(False)
        Me.PanelRe.ResumeLayout(False)
        Me.PanelDo.ResumeLayout(False)
        Me.ContextMenuSMENA.ResumeLayout(False)
        Me.ContextMenuSetPrint.ResumeLayout(False)
        Me.TrBarPanel.ResumeLayout(False)
        Me.ContextMenuBtnSMENA.ResumeLayout(False)
        Me.PanelBDostup.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
