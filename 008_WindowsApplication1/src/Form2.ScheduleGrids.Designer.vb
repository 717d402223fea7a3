Partial Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsmi8_19_.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi19_1, Me.tsmi19_2, Me.tsmi19_3, Me.tsmi19_4, Me.tsmi19_5, Me.tsmi19_6, Me.tsmi19_7, Me.tsmi19_8, Me.tsmi19_9})
        Me.tsmi8_19_.Image = CType(resources.GetObject("tsmi8_19_.Image"), System.Drawing.Image)
        Me.tsmi8_19_.Name = "tsmi8_19_"
        Me.tsmi8_19_.Size = New System.Drawing.Size(319, 26)
        Me.tsmi8_19_.Text = "8-19... (от 10,4 до 11,2) часа"
        Me.tsmi8_19_.ToolTipText = "10.4ч. при обеде 42 мин"
        '
        'tsmi19_1
        '
        Me.tsmi19_1.Image = CType(resources.GetObject("tsmi19_1.Image"), System.Drawing.Image)
        Me.tsmi19_1.Name = "tsmi19_1"
        Me.tsmi19_1.Size = New System.Drawing.Size(115, 22)
        Me.tsmi19_1.Text = "8-19:06 "
        '
        'tsmi19_2
        '
        Me.tsmi19_2.Image = CType(resources.GetObject("tsmi19_2.Image"), System.Drawing.Image)
        Me.tsmi19_2.Name = "tsmi19_2"
        Me.tsmi19_2.Size = New System.Drawing.Size(115, 22)
        Me.tsmi19_2.Text = "8-19:12 "
        '
        'tsmi19_3
        '
        Me.tsmi19_3.Image = CType(resources.GetObject("tsmi19_3.Image"), System.Drawing.Image)
        Me.tsmi19_3.Name = "tsmi19_3"
        Me.tsmi19_3.Size = New System.Drawing.Size(115, 22)
        Me.tsmi19_3.Text = "8-19:18 "
        '
        'tsmi19_4
        '
        Me.tsmi19_4.Image = CType(resources.GetObject("tsmi19_4.Image"), System.Drawing.Image)
        Me.tsmi19_4.Name = "tsmi19_4"
        Me.tsmi19_4.Size = New System.Drawing.Size(115, 22)
        Me.tsmi19_4.Text = "8-19:24 "
        '
        'tsmi19_5
        '
        Me.tsmi19_5.Image = CType(resources.GetObject("tsmi19_5.Image"), System.Drawing.Image)
        Me.tsmi19_5.Name = "tsmi19_5"
        Me.tsmi19_5.Size = New System.Drawing.Size(115, 22)
        Me.tsmi19_5.Text = "8-19:30 "
        '
        'tsmi19_6
        '
        Me.tsmi19_6.Image = CType(resources.GetObject("tsmi19_6.Image"), System.Drawing.Image)
        Me.tsmi19_6.Name = "tsmi19_6"
        Me.tsmi19_6.Size = New System.Drawing.Size(115, 22)
        Me.tsmi19_6.Text = "8-19:36 "
        '
        'tsmi19_7
        '
        Me.tsmi19_7.Image = CType(resources.GetObject("tsmi19_7.Image"), System.Drawing.Image)
        Me.tsmi19_7.Name = "tsmi19_7"
        Me.tsmi19_7.Size = New System.Drawing.Size(115, 22)
        Me.tsmi19_7.Text = "8-19:42 "
        '
        'tsmi19_8
        '
        Me.tsmi19_8.Image = CType(resources.GetObject("tsmi19_8.Image"), System.Drawing.Image)
        Me.tsmi19_8.Name = "tsmi19_8"
        Me.tsmi19_8.Size = New System.Drawing.Size(115, 22)
        Me.tsmi19_8.Text = "8-19:48 "
        '
        'tsmi19_9
        '
        Me.tsmi19_9.Image = CType(resources.GetObject("tsmi19_9.Image"), System.Drawing.Image)
        Me.tsmi19_9.Name = "tsmi19_9"
        Me.tsmi19_9.Size = New System.Drawing.Size(115, 22)
        Me.tsmi19_9.Text = "8-19:54 "
        '
        'Lm1
        '
        Me.Lm1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lm1.AutoSize = True
        Me.Lm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Lm1.ForeColor = System.Drawing.Color.Silver
        Me.Lm1.Location = New System.Drawing.Point(980, 704)
        Me.Lm1.Name = "Lm1"
        Me.Lm1.Size = New System.Drawing.Size(33, 13)
        Me.Lm1.TabIndex = 65
        Me.Lm1.Text = "100%"
        '
        'Label75
        '
        Me.Label75.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label75.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Label75.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.LightGray
        Me.Label75.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label75.Location = New System.Drawing.Point(827, 702)
        Me.Label75.Margin = New System.Windows.Forms.Padding(0)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(19, 18)
        Me.Label75.TabIndex = 66
        Me.Label75.Text = "-"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label81
        '
        Me.Label81.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Label81.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.LightGray
        Me.Label81.Location = New System.Drawing.Point(951, 702)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(21, 18)
        Me.Label81.TabIndex = 67
        Me.Label81.Text = "+"
        '
        'Panel_TK_set
        '
        Me.Panel_TK_set.BackColor = System.Drawing.Color.White
        Me.Panel_TK_set.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_TK_set.Controls.Add(Me.LCloseTK_set)
        Me.Panel_TK_set.Controls.Add(Me.Label92)
        Me.Panel_TK_set.Controls.Add(Me.cbtnboxTKd_S)
        Me.Panel_TK_set.Controls.Add(Me.cbtnboxTKd_D)
        Me.Panel_TK_set.Controls.Add(Me.rbtnTKd_D)
        Me.Panel_TK_set.Controls.Add(Me.rbtnTKd_S)
        Me.Panel_TK_set.Controls.Add(Me.rbtnTKd_NO)
        Me.Panel_TK_set.Controls.Add(Me.rbtnTKd_A)
        Me.Panel_TK_set.Location = New System.Drawing.Point(2, 359)
        Me.Panel_TK_set.Name = "Panel_TK_set"
        Me.Panel_TK_set.Size = New System.Drawing.Size(449, 169)
        Me.Panel_TK_set.TabIndex = 113
        Me.Panel_TK_set.Visible = False
        '
        'LCloseTK_set
        '
        Me.LCloseTK_set.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LCloseTK_set.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCloseTK_set.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LCloseTK_set.ForeColor = System.Drawing.Color.Maroon
        Me.LCloseTK_set.Location = New System.Drawing.Point(426, 0)
        Me.LCloseTK_set.Name = "LCloseTK_set"
        Me.LCloseTK_set.Size = New System.Drawing.Size(21, 21)
        Me.LCloseTK_set.TabIndex = 16
        Me.LCloseTK_set.Text = "Х"
        Me.LCloseTK_set.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label92.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label92.Location = New System.Drawing.Point(0, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(447, 21)
        Me.Label92.TabIndex = 15
        Me.Label92.Text = "Проверка Трудового кодекса"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cbtnboxTKd_S
        '
        Me.cbtnboxTKd_S.AutoSize = True
        Me.cbtnboxTKd_S.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxTKd_S.Enabled = False
        Me.cbtnboxTKd_S.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.cbtnboxTKd_S.Location = New System.Drawing.Point(46, 116)
        Me.cbtnboxTKd_S.Name = "cbtnboxTKd_S"
        Me.cbtnboxTKd_S.Size = New System.Drawing.Size(307, 17)
        Me.cbtnboxTKd_S.TabIndex = 14
        Me.cbtnboxTKd_S.Text = "То же для дополнителной проверки трудового кодекса"
        Me.cbtnboxTKd_S.UseVisualStyleBackColor = False
        '
        'cbtnboxTKd_D
        '
        Me.cbtnboxTKd_D.AutoSize = True
        Me.cbtnboxTKd_D.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxTKd_D.Enabled = False
        Me.cbtnboxTKd_D.Location = New System.Drawing.Point(46, 72)
        Me.cbtnboxTKd_D.Name = "cbtnboxTKd_D"
        Me.cbtnboxTKd_D.Size = New System.Drawing.Size(307, 17)
        Me.cbtnboxTKd_D.TabIndex = 13
        Me.cbtnboxTKd_D.Text = "То же для дополнителной проверки трудового кодекса"
        Me.cbtnboxTKd_D.UseVisualStyleBackColor = False
        '
        'rbtnTKd_D
        '
        Me.rbtnTKd_D.AutoSize = True
        Me.rbtnTKd_D.BackColor = System.Drawing.Color.Transparent
        Me.rbtnTKd_D.ForeColor = System.Drawing.Color.Black
        Me.rbtnTKd_D.Location = New System.Drawing.Point(15, 50)
        Me.rbtnTKd_D.Name = "rbtnTKd_D"
        Me.rbtnTKd_D.Size = New System.Drawing.Size(424, 17)
        Me.rbtnTKd_D.TabIndex = 12
        Me.rbtnTKd_D.TabStop = True
        Me.rbtnTKd_D.Text = "Исключить проверку двойной продолжительности между дневными сменами "
        Me.rbtnTKd_D.UseVisualStyleBackColor = False
        '
        'rbtnTKd_S
        '
        Me.rbtnTKd_S.AutoSize = True
        Me.rbtnTKd_S.BackColor = System.Drawing.Color.Transparent
        Me.rbtnTKd_S.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnTKd_S.ForeColor = System.Drawing.Color.SlateGray
        Me.rbtnTKd_S.Location = New System.Drawing.Point(15, 94)
        Me.rbtnTKd_S.Name = "rbtnTKd_S"
        Me.rbtnTKd_S.Size = New System.Drawing.Size(428, 17)
        Me.rbtnTKd_S.TabIndex = 11
        Me.rbtnTKd_S.TabStop = True
        Me.rbtnTKd_S.Text = "Исключить  проверку двойной продолжительности между сменами"
        Me.rbtnTKd_S.UseVisualStyleBackColor = False
        '
        'rbtnTKd_NO
        '
        Me.rbtnTKd_NO.AutoSize = True
        Me.rbtnTKd_NO.BackColor = System.Drawing.Color.Transparent
        Me.rbtnTKd_NO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbtnTKd_NO.Location = New System.Drawing.Point(15, 138)
        Me.rbtnTKd_NO.Name = "rbtnTKd_NO"
        Me.rbtnTKd_NO.Size = New System.Drawing.Size(320, 17)
        Me.rbtnTKd_NO.TabIndex = 10
        Me.rbtnTKd_NO.TabStop = True
        Me.rbtnTKd_NO.Text = "Исключить автоматическую проверку (не рекомендуется)"
        Me.rbtnTKd_NO.UseVisualStyleBackColor = False
        '
        'rbtnTKd_A
        '
        Me.rbtnTKd_A.AutoSize = True
        Me.rbtnTKd_A.BackColor = System.Drawing.Color.Transparent
        Me.rbtnTKd_A.ForeColor = System.Drawing.Color.Black
        Me.rbtnTKd_A.Location = New System.Drawing.Point(15, 30)
        Me.rbtnTKd_A.Name = "rbtnTKd_A"
        Me.rbtnTKd_A.Size = New System.Drawing.Size(199, 17)
        Me.rbtnTKd_A.TabIndex = 9
        Me.rbtnTKd_A.TabStop = True
        Me.rbtnTKd_A.Text = "Автоматическая полная проверка"
        Me.rbtnTKd_A.UseVisualStyleBackColor = False
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer3.BackColor = System.Drawing.Color.SteelBlue
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer3.Location = New System.Drawing.Point(2, 347)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer3.Panel1.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Panel1MinSize = 100
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainer3.Panel2.Controls.Add(Me.TabControl3)
        Me.SplitContainer3.Panel2MinSize = 2
        Me.SplitContainer3.Size = New System.Drawing.Size(1024, 348)
        Me.SplitContainer3.SplitterDistance = 159
        Me.SplitContainer3.SplitterWidth = 3
        Me.SplitContainer3.TabIndex = 114
        '
        'SplitContainer4
        '
        Me.SplitContainer4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.IsSplitterFixed = True
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.dgv3)
        Me.SplitContainer4.Panel1MinSize = 17
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.SplitContainer4.Panel2.Controls.Add(Me.dgv1)
        Me.SplitContainer4.Panel2MinSize = 78
        Me.SplitContainer4.Size = New System.Drawing.Size(1022, 157)
        Me.SplitContainer4.SplitterDistance = 25
        Me.SplitContainer4.SplitterWidth = 1
        Me.SplitContainer4.TabIndex = 57
        '
        'dgv3
        '
        Me.dgv3.AllowUserToAddRows = False
        Me.dgv3.AllowUserToDeleteRows = False
        Me.dgv3.AllowUserToResizeColumns = False
        Me.dgv3.AllowUserToResizeRows = False
        Me.dgv3.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgv3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv3.ColumnHeadersVisible = False
        Me.dgv3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column43, Me.Column44, Me.Column45, Me.Column46, Me.Column47, Me.Column48, Me.Column49, Me.Column50, Me.Column51, Me.Column52, Me.Column53, Me.Column54, Me.Column55, Me.Column56, Me.Column57, Me.Column58, Me.Column59, Me.Column60, Me.Column61, Me.Column62, Me.Column63, Me.Column64, Me.Column65, Me.Column66, Me.Column67, Me.Column68, Me.Column69, Me.Column70, Me.Column71, Me.Column72, Me.Column73, Me.Column74, Me.Column75, Me.Column76, Me.Column77})
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv3.DefaultCellStyle = DataGridViewCellStyle50
        Me.dgv3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv3.GridColor = System.Drawing.Color.LightGray
        Me.dgv3.Location = New System.Drawing.Point(0, 0)
        Me.dgv3.MultiSelect = False
        Me.dgv3.Name = "dgv3"
        Me.dgv3.ReadOnly = True
        Me.dgv3.RowHeadersVisible = False
        Me.dgv3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgv3.Size = New System.Drawing.Size(1022, 25)
        Me.dgv3.TabIndex = 0
        '
        'Column43
        '
        Me.Column43.HeaderText = "n"
        Me.Column43.Name = "Column43"
        Me.Column43.ReadOnly = True
        '
        'Column44
        '
        Me.Column44.HeaderText = "1"
        Me.Column44.Name = "Column44"
        Me.Column44.ReadOnly = True
        '
        'Column45
        '
        Me.Column45.HeaderText = "2"
        Me.Column45.Name = "Column45"
        Me.Column45.ReadOnly = True
        '
        'Column46
        '
        Me.Column46.HeaderText = "3"
        Me.Column46.Name = "Column46"
        Me.Column46.ReadOnly = True
        '
        'Column47
        '
        Me.Column47.HeaderText = "4"
        Me.Column47.Name = "Column47"
        Me.Column47.ReadOnly = True
        '
        'Column48
        '
        Me.Column48.HeaderText = "5"
        Me.Column48.Name = "Column48"
        Me.Column48.ReadOnly = True
        '
        'Column49
        '
        Me.Column49.HeaderText = "6"
        Me.Column49.Name = "Column49"
        Me.Column49.ReadOnly = True
        '
        'Column50
        '
        Me.Column50.HeaderText = "7"
        Me.Column50.Name = "Column50"
        Me.Column50.ReadOnly = True
        '
        'Column51
        '
        Me.Column51.HeaderText = "8"
        Me.Column51.Name = "Column51"
        Me.Column51.ReadOnly = True
        '
        'Column52
        '
        Me.Column52.HeaderText = "9"
        Me.Column52.Name = "Column52"
        Me.Column52.ReadOnly = True
        '
        'Column53
        '
        Me.Column53.HeaderText = "10"
        Me.Column53.Name = "Column53"
        Me.Column53.ReadOnly = True
        '
        'Column54
        '
        Me.Column54.HeaderText = "11"
        Me.Column54.Name = "Column54"
        Me.Column54.ReadOnly = True
        '
        'Column55
        '
        Me.Column55.HeaderText = "12"
        Me.Column55.Name = "Column55"
        Me.Column55.ReadOnly = True
        '
        'Column56
        '
        Me.Column56.HeaderText = "13"
        Me.Column56.Name = "Column56"
        Me.Column56.ReadOnly = True
        '
        'Column57
        '
        Me.Column57.HeaderText = "14"
        Me.Column57.Name = "Column57"
        Me.Column57.ReadOnly = True
        '
        'Column58
        '
        Me.Column58.HeaderText = "15"
        Me.Column58.Name = "Column58"
        Me.Column58.ReadOnly = True
        '
        'Column59
        '
        Me.Column59.HeaderText = "16"
        Me.Column59.Name = "Column59"
        Me.Column59.ReadOnly = True
        '
        'Column60
        '
        Me.Column60.HeaderText = "17"
        Me.Column60.Name = "Column60"
        Me.Column60.ReadOnly = True
        '
        'Column61
        '
        Me.Column61.HeaderText = "18"
        Me.Column61.Name = "Column61"
        Me.Column61.ReadOnly = True
        '
        'Column62
        '
        Me.Column62.HeaderText = "19"
        Me.Column62.Name = "Column62"
        Me.Column62.ReadOnly = True
        '
        'Column63
        '
        Me.Column63.HeaderText = "20"
        Me.Column63.Name = "Column63"
        Me.Column63.ReadOnly = True
        '
        'Column64
        '
        Me.Column64.HeaderText = "21"
        Me.Column64.Name = "Column64"
        Me.Column64.ReadOnly = True
        '
        'Column65
        '
        Me.Column65.HeaderText = "22"
        Me.Column65.Name = "Column65"
        Me.Column65.ReadOnly = True
        '
        'Column66
        '
        Me.Column66.HeaderText = "23"
        Me.Column66.Name = "Column66"
        Me.Column66.ReadOnly = True
        '
        'Column67
        '
        Me.Column67.HeaderText = "24"
        Me.Column67.Name = "Column67"
        Me.Column67.ReadOnly = True
        '
        'Column68
        '
        Me.Column68.HeaderText = "25"
        Me.Column68.Name = "Column68"
        Me.Column68.ReadOnly = True
        '
        'Column69
        '
        Me.Column69.HeaderText = "26"
        Me.Column69.Name = "Column69"
        Me.Column69.ReadOnly = True
        '
        'Column70
        '
        Me.Column70.HeaderText = "27"
        Me.Column70.Name = "Column70"
        Me.Column70.ReadOnly = True
        '
        'Column71
        '
        Me.Column71.HeaderText = "28"
        Me.Column71.Name = "Column71"
        Me.Column71.ReadOnly = True
        '
        'Column72
        '
        Me.Column72.HeaderText = "29"
        Me.Column72.Name = "Column72"
        Me.Column72.ReadOnly = True
        '
        'Column73
        '
        Me.Column73.HeaderText = "30"
        Me.Column73.Name = "Column73"
        Me.Column73.ReadOnly = True
        '
        'Column74
        '
        Me.Column74.HeaderText = "31"
        Me.Column74.Name = "Column74"
        Me.Column74.ReadOnly = True
        '
        'Column75
        '
        Me.Column75.HeaderText = "32"
        Me.Column75.Name = "Column75"
        Me.Column75.ReadOnly = True
        Me.Column75.Width = 67
        '
        'Column76
        '
        Me.Column76.HeaderText = "33"
        Me.Column76.Name = "Column76"
        Me.Column76.ReadOnly = True
        '
        'Column77
        '
        Me.Column77.HeaderText = "Column77"
        Me.Column77.Name = "Column77"
        Me.Column77.ReadOnly = True
        '
        'dgv1
        '
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.AllowUserToResizeColumns = False
        Me.dgv1.AllowUserToResizeRows = False
        DataGridViewCellStyle51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgv1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle51
        Me.dgv1.BackgroundColor = System.Drawing.Color.White
        Me.dgv1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgv1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle57
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16, Me.Column17, Me.Column18, Me.Column19, Me.Column20, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25, Me.Column26, Me.Column27, Me.Column28, Me.Column29, Me.Column30, Me.Column31, Me.Column32, Me.Column33, Me.Column34, Me.Column35, Me.Column36, Me.Column37, Me.Column38, Me.Column39, Me.Column40, Me.Column41, Me.Column42})
        Me.dgv1.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle52.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle52.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle52.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv1.DefaultCellStyle = DataGridViewCellStyle52
        Me.dgv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv1.EnableHeadersVisualStyles = False
        Me.dgv1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.dgv1.Location = New System.Drawing.Point(0, 0)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle53.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle53.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv1.RowHeadersDefaultCellStyle = DataGridViewCellStyle53
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgv1.ShowCellErrors = False
        Me.dgv1.ShowEditingIcon = False
        Me.dgv1.ShowRowErrors = False
        Me.dgv1.Size = New System.Drawing.Size(1022, 131)
        Me.dgv1.TabIndex = 56
        '
        'Column9
        '
        DataGridViewCellStyle58.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle58.SelectionForeColor = System.Drawing.Color.Gray
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle58
        Me.Column9.Frozen = True
        Me.Column9.HeaderText = "№ - Фамилия И.О."
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 120
        '
        'Column10
        '
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle61.NullValue = Nothing
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle61
        Me.Column10.HeaderText = "Column10"
        Me.Column10.Image = CType(resources.GetObject("Column10.Image"), System.Drawing.Image)
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column11
        '
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle66.NullValue = Nothing
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle66
        Me.Column11.HeaderText = "Column11"
        Me.Column11.Image = CType(resources.GetObject("Column11.Image"), System.Drawing.Image)
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column12
        '
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle67.NullValue = Nothing
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle67
        Me.Column12.HeaderText = "Column12"
        Me.Column12.Image = CType(resources.GetObject("Column12.Image"), System.Drawing.Image)
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column13
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle12.NullValue = Nothing
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column13.HeaderText = "Column13"
        Me.Column13.Image = CType(resources.GetObject("Column13.Image"), System.Drawing.Image)
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Column14
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle13.NullValue = Nothing
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column14.HeaderText = "Column14"
        Me.Column14.Image = CType(resources.GetObject("Column14.Image"), System.Drawing.Image)
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'Column15
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle14.NullValue = Nothing
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column15.HeaderText = "Column15"
        Me.Column15.Image = CType(resources.GetObject("Column15.Image"), System.Drawing.Image)
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        '
        'Column16
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle15.NullValue = Nothing
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column16.HeaderText = "Column16"
        Me.Column16.Image = CType(resources.GetObject("Column16.Image"), System.Drawing.Image)
        Me.Column16.Name = "Column16"
        Me.Column16.ReadOnly = True
        '
        'Column17
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column17.HeaderText = "Column17"
        Me.Column17.Image = CType(resources.GetObject("Column17.Image"), System.Drawing.Image)
        Me.Column17.Name = "Column17"
        Me.Column17.ReadOnly = True
        '
        'Column18
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle17.NullValue = Nothing
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column18.HeaderText = "Column18"
        Me.Column18.Image = CType(resources.GetObject("Column18.Image"), System.Drawing.Image)
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        '
        'Column19
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle18.NullValue = Nothing
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column19.HeaderText = "Column19"
        Me.Column19.Image = CType(resources.GetObject("Column19.Image"), System.Drawing.Image)
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        '
        'Column20
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle19.NullValue = Nothing
        Me.Column20.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column20.HeaderText = "Column20"
        Me.Column20.Image = CType(resources.GetObject("Column20.Image"), System.Drawing.Image)
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
        '
        'Column21
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle20.NullValue = Nothing
        Me.Column21.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column21.HeaderText = "Column21"
        Me.Column21.Image = CType(resources.GetObject("Column21.Image"), System.Drawing.Image)
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        '
        'Column22
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle21.NullValue = Nothing
        Me.Column22.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column22.HeaderText = "Column22"
        Me.Column22.Image = CType(resources.GetObject("Column22.Image"), System.Drawing.Image)
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        '
        'Column23
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle22.NullValue = Nothing
        Me.Column23.DefaultCellStyle = DataGridViewCellStyle22
        Me.Column23.HeaderText = "Column23"
        Me.Column23.Image = CType(resources.GetObject("Column23.Image"), System.Drawing.Image)
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        '
        'Column24
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle23.NullValue = Nothing
        Me.Column24.DefaultCellStyle = DataGridViewCellStyle23
        Me.Column24.HeaderText = "Column24"
        Me.Column24.Image = CType(resources.GetObject("Column24.Image"), System.Drawing.Image)
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        '
        'Column25
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle24.NullValue = Nothing
        Me.Column25.DefaultCellStyle = DataGridViewCellStyle24
        Me.Column25.HeaderText = "Column25"
        Me.Column25.Image = CType(resources.GetObject("Column25.Image"), System.Drawing.Image)
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        '
        'Column26
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle25.NullValue = Nothing
        Me.Column26.DefaultCellStyle = DataGridViewCellStyle25
        Me.Column26.HeaderText = "Column26"
        Me.Column26.Image = CType(resources.GetObject("Column26.Image"), System.Drawing.Image)
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        '
        'Column27
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle26.NullValue = Nothing
        Me.Column27.DefaultCellStyle = DataGridViewCellStyle26
        Me.Column27.HeaderText = "Column27"
        Me.Column27.Image = CType(resources.GetObject("Column27.Image"), System.Drawing.Image)
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        '
        'Column28
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle27.NullValue = Nothing
        Me.Column28.DefaultCellStyle = DataGridViewCellStyle27
        Me.Column28.HeaderText = "Column28"
        Me.Column28.Image = CType(resources.GetObject("Column28.Image"), System.Drawing.Image)
        Me.Column28.Name = "Column28"
        Me.Column28.ReadOnly = True
        '
        'Column29
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle28.NullValue = Nothing
        Me.Column29.DefaultCellStyle = DataGridViewCellStyle28
        Me.Column29.HeaderText = "Column29"
        Me.Column29.Image = CType(resources.GetObject("Column29.Image"), System.Drawing.Image)
        Me.Column29.Name = "Column29"
        Me.Column29.ReadOnly = True
        '
        'Column30
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle29.NullValue = Nothing
        Me.Column30.DefaultCellStyle = DataGridViewCellStyle29
        Me.Column30.HeaderText = "Column30"
        Me.Column30.Image = CType(resources.GetObject("Column30.Image"), System.Drawing.Image)
        Me.Column30.Name = "Column30"
        Me.Column30.ReadOnly = True
        '
        'Column31
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle30.NullValue = Nothing
        Me.Column31.DefaultCellStyle = DataGridViewCellStyle30
        Me.Column31.HeaderText = "Column31"
        Me.Column31.Image = CType(resources.GetObject("Column31.Image"), System.Drawing.Image)
        Me.Column31.Name = "Column31"
        Me.Column31.ReadOnly = True
        '
        'Column32
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle31.NullValue = Nothing
        Me.Column32.DefaultCellStyle = DataGridViewCellStyle31
        Me.Column32.HeaderText = "Column32"
        Me.Column32.Image = CType(resources.GetObject("Column32.Image"), System.Drawing.Image)
        Me.Column32.Name = "Column32"
        Me.Column32.ReadOnly = True
        '
        'Column33
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle32.NullValue = Nothing
        Me.Column33.DefaultCellStyle = DataGridViewCellStyle32
        Me.Column33.HeaderText = "Column33"
        Me.Column33.Image = CType(resources.GetObject("Column33.Image"), System.Drawing.Image)
        Me.Column33.Name = "Column33"
        Me.Column33.ReadOnly = True
        '
        'Column34
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Column34.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column34.HeaderText = "Column34"
        Me.Column34.Image = CType(resources.GetObject("Column34.Image"), System.Drawing.Image)
        Me.Column34.Name = "Column34"
        Me.Column34.ReadOnly = True
        '
        'Column35
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Column35.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column35.HeaderText = "Column35"
        Me.Column35.Image = CType(resources.GetObject("Column35.Image"), System.Drawing.Image)
        Me.Column35.Name = "Column35"
        Me.Column35.ReadOnly = True
        '
        'Column36
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column36.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column36.HeaderText = "Column36"
        Me.Column36.Image = CType(resources.GetObject("Column36.Image"), System.Drawing.Image)
        Me.Column36.Name = "Column36"
        Me.Column36.ReadOnly = True
        '
        'Column37
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Column37.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column37.HeaderText = "Column37"
        Me.Column37.Image = CType(resources.GetObject("Column37.Image"), System.Drawing.Image)
        Me.Column37.Name = "Column37"
        Me.Column37.ReadOnly = True
        '
        'Column38
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Column38.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column38.HeaderText = "Column38"
        Me.Column38.Image = CType(resources.GetObject("Column38.Image"), System.Drawing.Image)
        Me.Column38.Name = "Column38"
        Me.Column38.ReadOnly = True
        '
        'Column39
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Column39.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column39.HeaderText = "Column39"
        Me.Column39.Image = CType(resources.GetObject("Column39.Image"), System.Drawing.Image)
        Me.Column39.Name = "Column39"
        Me.Column39.ReadOnly = True
        '
        'Column40
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle8.NullValue = Nothing
        Me.Column40.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column40.HeaderText = "Column40"
        Me.Column40.Image = CType(resources.GetObject("Column40.Image"), System.Drawing.Image)
        Me.Column40.Name = "Column40"
        Me.Column40.ReadOnly = True
        '
        'Column41
        '
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.DarkGray
        Me.Column41.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column41.HeaderText = "часы"
        Me.Column41.Name = "Column41"
        Me.Column41.ReadOnly = True
        Me.Column41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column41.Width = 67
        '
        'Column42
        '
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.Transparent
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.DarkGray
        Me.Column42.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column42.HeaderText = "ночи"
        Me.Column42.Name = "Column42"
        Me.Column42.ReadOnly = True
        Me.Column42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column42.Width = 36
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEditTP, Me.ToolStripSeparator51, Me.tsmiCopySm, Me.tsmiCutSm, Me.tsmiPasteSm, Me.TSMIback, Me.ToolStripSeparator52, Me.tsmiCopyTp, Me.tsmiCutTp, Me.tsmiPasteTpZ, Me.tsmiPasteTpA, Me.ToolStripSeparator5, Me.tsmiCutALL, Me.ToolStripSeparator1, Me.TSMIback2, Me.TSMIdo, Me.ToolStripSeparator54, Me.tsmiTEXT})
        Me.ContextMenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Table
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(336, 320)
        Me.ContextMenuStrip1.Text = "Работник"
        '
        'tsmiEditTP
        '
        Me.tsmiEditTP.BackColor = System.Drawing.Color.White
        Me.tsmiEditTP.Image = CType(resources.GetObject("tsmiEditTP.Image"), System.Drawing.Image)
        Me.tsmiEditTP.Name = "tsmiEditTP"
        Me.tsmiEditTP.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmiEditTP.Size = New System.Drawing.Size(335, 22)
        Me.tsmiEditTP.Text = "редактор"
        Me.tsmiEditTP.ToolTipText = "редактировать техпроцесс на выбранную смену"
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(332, 6)
        '
        'tsmiCopySm
        '
        Me.tsmiCopySm.Enabled = False
        Me.tsmiCopySm.Image = CType(resources.GetObject("tsmiCopySm.Image"), System.Drawing.Image)
        Me.tsmiCopySm.Name = "tsmiCopySm"
        Me.tsmiCopySm.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopySm.Size = New System.Drawing.Size(335, 22)
        Me.tsmiCopySm.Text = "копировать смены"
        Me.tsmiCopySm.ToolTipText = "Только при выделении более одного дня"
        '
        'tsmiCutSm
        '
        Me.tsmiCutSm.Enabled = False
        Me.tsmiCutSm.Image = CType(resources.GetObject("tsmiCutSm.Image"), System.Drawing.Image)
        Me.tsmiCutSm.Name = "tsmiCutSm"
        Me.tsmiCutSm.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmiCutSm.Size = New System.Drawing.Size(335, 22)
        Me.tsmiCutSm.Text = "вырезать смены"
        Me.tsmiCutSm.ToolTipText = "Только при выделении более одного дня"
        '
        'tsmiPasteSm
        '
        Me.tsmiPasteSm.Enabled = False
        Me.tsmiPasteSm.Image = CType(resources.GetObject("tsmiPasteSm.Image"), System.Drawing.Image)
        Me.tsmiPasteSm.Name = "tsmiPasteSm"
        Me.tsmiPasteSm.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmiPasteSm.Size = New System.Drawing.Size(335, 22)
        Me.tsmiPasteSm.Text = "вставить смены"
        '
        'TSMIback
        '
        Me.TSMIback.Enabled = False
        Me.TSMIback.Image = CType(resources.GetObject("TSMIback.Image"), System.Drawing.Image)
        Me.TSMIback.Name = "TSMIback"
        Me.TSMIback.Size = New System.Drawing.Size(335, 22)
        Me.TSMIback.Text = "Отмена одно действие"
        Me.TSMIback.ToolTipText = "Можно воспользоваться только один раз при вырезки смен или вставке смен!"
        Me.TSMIback.Visible = False
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(332, 6)
        '
        'tsmiCopyTp
        '
        Me.tsmiCopyTp.Image = CType(resources.GetObject("tsmiCopyTp.Image"), System.Drawing.Image)
        Me.tsmiCopyTp.Name = "tsmiCopyTp"
        Me.tsmiCopyTp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiCopyTp.Size = New System.Drawing.Size(335, 22)
        Me.tsmiCopyTp.Text = "копировать техпроцесс"
        '
        'tsmiCutTp
        '
        Me.tsmiCutTp.Image = CType(resources.GetObject("tsmiCutTp.Image"), System.Drawing.Image)
        Me.tsmiCutTp.Name = "tsmiCutTp"
        Me.tsmiCutTp.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.tsmiCutTp.Size = New System.Drawing.Size(335, 22)
        Me.tsmiCutTp.Text = "вырезать техпроцесс"
        '
        'tsmiPasteTpZ
        '
        Me.tsmiPasteTpZ.Enabled = False
        Me.tsmiPasteTpZ.Image = CType(resources.GetObject("tsmiPasteTpZ.Image"), System.Drawing.Image)
        Me.tsmiPasteTpZ.Name = "tsmiPasteTpZ"
        Me.tsmiPasteTpZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tsmiPasteTpZ.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmiPasteTpZ.Size = New System.Drawing.Size(335, 22)
        Me.tsmiPasteTpZ.Text = "вставить (с заменой) техпроцесс"
        '
        'tsmiPasteTpA
        '
        Me.tsmiPasteTpA.Enabled = False
        Me.tsmiPasteTpA.Image = CType(resources.GetObject("tsmiPasteTpA.Image"), System.Drawing.Image)
        Me.tsmiPasteTpA.Name = "tsmiPasteTpA"
        Me.tsmiPasteTpA.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmiPasteTpA.Size = New System.Drawing.Size(335, 22)
        Me.tsmiPasteTpA.Text = "вставить (добавить) техпроцесс"
        Me.tsmiPasteTpA.ToolTipText = "вставка с добавление работает только для оной смены!"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(332, 6)
        '
        'tsmiCutALL
        '
        Me.tsmiCutALL.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCut1, Me.tsmiCutA})
        Me.tsmiCutALL.Image = CType(resources.GetObject("tsmiCutALL.Image"), System.Drawing.Image)
        Me.tsmiCutALL.Name = "tsmiCutALL"
        Me.tsmiCutALL.Size = New System.Drawing.Size(335, 22)
        Me.tsmiCutALL.Text = "удалить техпроцесс"
        '
        'tsmiCut1
        '
        Me.tsmiCut1.Image = CType(resources.GetObject("tsmiCut1.Image"), System.Drawing.Image)
        Me.tsmiCut1.Name = "tsmiCut1"
        Me.tsmiCut1.Size = New System.Drawing.Size(364, 22)
        Me.tsmiCut1.Text = "удалить безвозвратно техпроцесс у работника"
        '
        'tsmiCutA
        '
        Me.tsmiCutA.Image = CType(resources.GetObject("tsmiCutA.Image"), System.Drawing.Image)
        Me.tsmiCutA.Name = "tsmiCutA"
        Me.tsmiCutA.Size = New System.Drawing.Size(364, 22)
        Me.tsmiCutA.Text = "удалить безвозвратно техпроцесс у всех работников"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(332, 6)
        '
        'TSMIback2
        '
        Me.TSMIback2.Enabled = False
        Me.TSMIback2.Image = CType(resources.GetObject("TSMIback2.Image"), System.Drawing.Image)
        Me.TSMIback2.Name = "TSMIback2"
        Me.TSMIback2.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.TSMIback2.Size = New System.Drawing.Size(335, 22)
        Me.TSMIback2.Text = "Отменить"
        '
        'TSMIdo
        '
        Me.TSMIdo.Enabled = False
        Me.TSMIdo.Image = CType(resources.GetObject("TSMIdo.Image"), System.Drawing.Image)
        Me.TSMIdo.Name = "TSMIdo"
        Me.TSMIdo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.TSMIdo.Size = New System.Drawing.Size(335, 22)
        Me.TSMIdo.Text = "Вернуть"
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(332, 6)
        '
        'tsmiTEXT
        '
        Me.tsmiTEXT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsmiTEXT.Enabled = False
        Me.tsmiTEXT.Name = "tsmiTEXT"
        Me.tsmiTEXT.Size = New System.Drawing.Size(335, 22)
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage5)
        Me.TabControl3.Controls.Add(Me.TabPage2)
        Me.TabControl3.Controls.Add(Me.TabPage1)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.ImageList = Me.ImageList1
        Me.TabControl3.Location = New System.Drawing.Point(0, 0)
        Me.TabControl3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl3.Multiline = True
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(1022, 184)
        Me.TabControl3.TabIndex = 6
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.DataGridView1)
        Me.TabPage5.ForeColor = System.Drawing.Color.RoyalBlue
        Me.TabPage5.ImageIndex = 9
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1014, 157)
        Me.TabPage5.TabIndex = 0
        Me.TabPage5.Text = "Тех.процесс на день"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersHeight = 20
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.ito, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.idtp2, Me.idtp, Me.Column85})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.GridColor = System.Drawing.Color.DarkGray
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.Size = New System.Drawing.Size(1008, 151)
        Me.DataGridView1.TabIndex = 6
        '
        'Column1
        '
        Me.Column1.HeaderText = "V"
        Me.Column1.IndeterminateValue = ""
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 20
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column2.HeaderText = "дата"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 36
        '
        'ito
        '
        Me.ito.HeaderText = "ито"
        Me.ito.Name = "ito"
        Me.ito.Width = 20
        '
        'Column3
        '
        Me.Column3.HeaderText = "№ИТО"
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 47
        '
        'Column4
        '
        Me.Column4.FillWeight = 180.0!
        Me.Column4.HeaderText = "№ТД"
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 40
        '
        'Column5
        '
        Me.Column5.HeaderText = "Периодичность"
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 108
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.Column6.HeaderText = "Работник"
        Me.Column6.Name = "Column6"
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 61
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column7.FillWeight = 250.0!
        Me.Column7.HeaderText = "Название пункта"
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column8.FillWeight = 200.0!
        Me.Column8.HeaderText = "Устройства"
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'idtp2
        '
        Me.idtp2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.idtp2.HeaderText = "cт/пер"
        Me.idtp2.Name = "idtp2"
        Me.idtp2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'idtp
        '
        Me.idtp.HeaderText = "CT"
        Me.idtp.Name = "idtp"
        Me.idtp.Visible = False
        Me.idtp.Width = 30
        '
        'Column85
        '
        Me.Column85.HeaderText = "it"
        Me.Column85.Name = "Column85"
    End Sub

End Class
