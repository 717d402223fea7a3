Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.cbtnSAVE.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnSAVE.Name = "cbtnSAVE"
        Me.cbtnSAVE.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnSAVE.Size = New System.Drawing.Size(25, 24)
        Me.cbtnSAVE.TabIndex = 68
        Me.cbtnSAVE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnSAVE, "сохранить Ctrl+S")
        Me.cbtnSAVE.UseVisualStyleBackColor = True
        '
        'cbtnOPEN
        '
        Me.cbtnOPEN.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnOPEN.AutoCheck = False
        Me.cbtnOPEN.BackColor = System.Drawing.Color.Transparent
        Me.cbtnOPEN.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnOPEN.FlatAppearance.BorderSize = 0
        Me.cbtnOPEN.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnOPEN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnOPEN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnOPEN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnOPEN.Image = CType(resources.GetObject("cbtnOPEN.Image"), System.Drawing.Image)
        Me.cbtnOPEN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnOPEN.Location = New System.Drawing.Point(106, 3)
        Me.cbtnOPEN.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnOPEN.Name = "cbtnOPEN"
        Me.cbtnOPEN.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnOPEN.Size = New System.Drawing.Size(25, 24)
        Me.cbtnOPEN.TabIndex = 68
        Me.cbtnOPEN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnOPEN, "открыть Ctrl+O")
        Me.cbtnOPEN.UseVisualStyleBackColor = True
        '
        'cbtnNEW
        '
        Me.cbtnNEW.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnNEW.AutoCheck = False
        Me.cbtnNEW.BackColor = System.Drawing.Color.Transparent
        Me.cbtnNEW.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cbtnNEW.FlatAppearance.BorderSize = 0
        Me.cbtnNEW.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnNEW.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnNEW.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnNEW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnNEW.Image = CType(resources.GetObject("cbtnNEW.Image"), System.Drawing.Image)
        Me.cbtnNEW.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnNEW.Location = New System.Drawing.Point(75, 3)
        Me.cbtnNEW.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnNEW.Name = "cbtnNEW"
        Me.cbtnNEW.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnNEW.Size = New System.Drawing.Size(25, 24)
        Me.cbtnNEW.TabIndex = 67
        Me.cbtnNEW.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnNEW, "новый график Ctrl+N")
        Me.cbtnNEW.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.Location = New System.Drawing.Point(5, 5)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 70)
        Me.Button3.TabIndex = 118
        Me.Button3.Text = "вывод печати"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button3, "настройки печати")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.Location = New System.Drawing.Point(68, 5)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 70)
        Me.Button4.TabIndex = 119
        Me.Button4.Text = "Вид"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.Button4, "настройки вида под графиком")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'rbtnEd
        '
        Me.rbtnEd.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnEd.BackColor = System.Drawing.Color.Transparent
        Me.rbtnEd.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnEd.FlatAppearance.BorderSize = 0
        Me.rbtnEd.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnEd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnEd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnEd.Image = CType(resources.GetObject("rbtnEd.Image"), System.Drawing.Image)
        Me.rbtnEd.Location = New System.Drawing.Point(182, 55)
        Me.rbtnEd.Name = "rbtnEd"
        Me.rbtnEd.Size = New System.Drawing.Size(25, 24)
        Me.rbtnEd.TabIndex = 127
        Me.rbtnEd.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnEd, "дополнительный выходной " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "устанавливается только работник" & _
                "ам" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "работающих в смену")
        Me.rbtnEd.UseVisualStyleBackColor = False
        '
        'BtnCancelDate
        '
        Me.BtnCancelDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancelDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnCancelDate.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnCancelDate.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnCancelDate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnCancelDate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnCancelDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancelDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnCancelDate.Image = CType(resources.GetObject("BtnCancelDate.Image"), System.Drawing.Image)
        Me.BtnCancelDate.Location = New System.Drawing.Point(119, 151)
        Me.BtnCancelDate.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BtnCancelDate.Name = "BtnCancelDate"
        Me.BtnCancelDate.Size = New System.Drawing.Size(100, 45)
        Me.BtnCancelDate.TabIndex = 19
        Me.BtnCancelDate.Text = "Отмена выполнения"
        Me.BtnCancelDate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnCancelDate, resources.GetString("BtnCancelDate.ToolTip"))
        Me.BtnCancelDate.UseVisualStyleBackColor = False
        '
        'BtnOKDate
        '
        Me.BtnOKDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnOKDate.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnOKDate.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnOKDate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnOKDate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnOKDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOKDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnOKDate.Image = CType(resources.GetObject("BtnOKDate.Image"), System.Drawing.Image)
        Me.BtnOKDate.Location = New System.Drawing.Point(11, 151)
        Me.BtnOKDate.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BtnOKDate.Name = "BtnOKDate"
        Me.BtnOKDate.Size = New System.Drawing.Size(100, 45)
        Me.BtnOKDate.TabIndex = 18
        Me.BtnOKDate.Text = "Подтвердить выполнение"
        Me.BtnOKDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnOKDate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.BtnOKDate, resources.GetString("BtnOKDate.ToolTip"))
        Me.BtnOKDate.UseVisualStyleBackColor = False
        '
        'cbtnboxAUTOSM
        '
        Me.cbtnboxAUTOSM.AutoSize = True
        Me.cbtnboxAUTOSM.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxAUTOSM.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxAUTOSM.FlatAppearance.BorderSize = 0
        Me.cbtnboxAUTOSM.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxAUTOSM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxAUTOSM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxAUTOSM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxAUTOSM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnboxAUTOSM.Location = New System.Drawing.Point(505, 56)
        Me.cbtnboxAUTOSM.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxAUTOSM.Name = "cbtnboxAUTOSM"
        Me.cbtnboxAUTOSM.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnboxAUTOSM.Size = New System.Drawing.Size(82, 17)
        Me.cbtnboxAUTOSM.TabIndex = 130
        Me.cbtnboxAUTOSM.Text = "автоСмена"
        Me.cbtnboxAUTOSM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnboxAUTOSM, resources.GetString("cbtnboxAUTOSM.ToolTip"))
        Me.cbtnboxAUTOSM.UseVisualStyleBackColor = True
        '
        'cbtnSAVEasd
        '
        Me.cbtnSAVEasd.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnSAVEasd.AutoCheck = False
        Me.cbtnSAVEasd.BackColor = System.Drawing.Color.Transparent
        Me.cbtnSAVEasd.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnSAVEasd.FlatAppearance.BorderSize = 0
        Me.cbtnSAVEasd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnSAVEasd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnSAVEasd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnSAVEasd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnSAVEasd.Image = CType(resources.GetObject("cbtnSAVEasd.Image"), System.Drawing.Image)
        Me.cbtnSAVEasd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnSAVEasd.Location = New System.Drawing.Point(38, 3)
        Me.cbtnSAVEasd.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnSAVEasd.Name = "cbtnSAVEasd"
        Me.cbtnSAVEasd.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnSAVEasd.Size = New System.Drawing.Size(25, 24)
        Me.cbtnSAVEasd.TabIndex = 141
        Me.cbtnSAVEasd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnSAVEasd, "сохранить как")
        Me.cbtnSAVEasd.UseVisualStyleBackColor = True
        '
        'cbtnDOd
        '
        Me.cbtnDOd.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnDOd.AutoCheck = False
        Me.cbtnDOd.BackColor = System.Drawing.Color.Transparent
        Me.cbtnDOd.Enabled = False
        Me.cbtnDOd.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnDOd.FlatAppearance.BorderSize = 0
        Me.cbtnDOd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnDOd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnDOd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnDOd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnDOd.Image = CType(resources.GetObject("cbtnDOd.Image"), System.Drawing.Image)
        Me.cbtnDOd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnDOd.Location = New System.Drawing.Point(226, 5)
        Me.cbtnDOd.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnDOd.Name = "cbtnDOd"
        Me.cbtnDOd.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnDOd.Size = New System.Drawing.Size(26, 20)
        Me.cbtnDOd.TabIndex = 138
        Me.cbtnDOd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnDOd, "вернуть Ctrl+Y")
        Me.cbtnDOd.UseVisualStyleBackColor = True
        '
        'cbtnDO2d
        '
        Me.cbtnDO2d.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnDO2d.AutoCheck = False
        Me.cbtnDO2d.BackColor = System.Drawing.Color.Transparent
        Me.cbtnDO2d.Enabled = False
        Me.cbtnDO2d.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnDO2d.FlatAppearance.BorderSize = 0
        Me.cbtnDO2d.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnDO2d.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnDO2d.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnDO2d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnDO2d.Image = CType(resources.GetObject("cbtnDO2d.Image"), System.Drawing.Image)
        Me.cbtnDO2d.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnDO2d.Location = New System.Drawing.Point(224, 4)
        Me.cbtnDO2d.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnDO2d.Name = "cbtnDO2d"
        Me.cbtnDO2d.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnDO2d.Size = New System.Drawing.Size(40, 22)
        Me.cbtnDO2d.TabIndex = 140
        Me.cbtnDO2d.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ToolTip1.SetToolTip(Me.cbtnDO2d, "Вернуть - Сделать выбор")
        Me.cbtnDO2d.UseVisualStyleBackColor = True
        Me.cbtnDO2d.Visible = True
        '
        'cbtnRed
        '
        Me.cbtnRed.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnRed.AutoCheck = False
        Me.cbtnRed.BackColor = System.Drawing.Color.Transparent
        Me.cbtnRed.Enabled = False
        Me.cbtnRed.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnRed.FlatAppearance.BorderSize = 0
        Me.cbtnRed.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnRed.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnRed.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnRed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnRed.Image = CType(resources.GetObject("cbtnRed.Image"), System.Drawing.Image)
        Me.cbtnRed.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnRed.Location = New System.Drawing.Point(185, 6)
        Me.cbtnRed.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnRed.Name = "cbtnRed"
        Me.cbtnRed.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnRed.Size = New System.Drawing.Size(26, 20)
        Me.cbtnRed.TabIndex = 137
        Me.ToolTip1.SetToolTip(Me.cbtnRed, "отменить Ctrl+Z")
        Me.cbtnRed.UseVisualStyleBackColor = False
        '
        'cbtnRe2d
        '
        Me.cbtnRe2d.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnRe2d.AutoCheck = False
        Me.cbtnRe2d.BackColor = System.Drawing.Color.Transparent
        Me.cbtnRe2d.Enabled = False
        Me.cbtnRe2d.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnRe2d.FlatAppearance.BorderSize = 0
        Me.cbtnRe2d.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnRe2d.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnRe2d.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnRe2d.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnRe2d.Image = CType(resources.GetObject("cbtnRe2d.Image"), System.Drawing.Image)
        Me.cbtnRe2d.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnRe2d.Location = New System.Drawing.Point(184, 5)
        Me.cbtnRe2d.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnRe2d.Name = "cbtnRe2d"
        Me.cbtnRe2d.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnRe2d.Size = New System.Drawing.Size(40, 22)
        Me.cbtnRe2d.TabIndex = 139
        Me.cbtnRe2d.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ToolTip1.SetToolTip(Me.cbtnRe2d, "Отменить -Сделать выбор")
        Me.cbtnRe2d.UseVisualStyleBackColor = True
        '
        'cbtnEDITd
        '
        Me.cbtnEDITd.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnEDITd.BackColor = System.Drawing.Color.Transparent
        Me.cbtnEDITd.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnEDITd.FlatAppearance.BorderSize = 0
        Me.cbtnEDITd.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnEDITd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnEDITd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnEDITd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnEDITd.Image = CType(resources.GetObject("cbtnEDITd.Image"), System.Drawing.Image)
        Me.cbtnEDITd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnEDITd.Location = New System.Drawing.Point(277, 3)
        Me.cbtnEDITd.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnEDITd.Name = "cbtnEDITd"
        Me.cbtnEDITd.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnEDITd.Size = New System.Drawing.Size(25, 24)
        Me.cbtnEDITd.TabIndex = 69
        Me.cbtnEDITd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnEDITd, "редактор F2 /просмотр Shift+F2")
        Me.cbtnEDITd.UseVisualStyleBackColor = True
        '
        'cbtnPRINTd
        '
        Me.cbtnPRINTd.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnPRINTd.AutoCheck = False
        Me.cbtnPRINTd.BackColor = System.Drawing.Color.Transparent
        Me.cbtnPRINTd.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnPRINTd.FlatAppearance.BorderSize = 0
        Me.cbtnPRINTd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnPRINTd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnPRINTd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnPRINTd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnPRINTd.Image = CType(resources.GetObject("cbtnPRINTd.Image"), System.Drawing.Image)
        Me.cbtnPRINTd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnPRINTd.Location = New System.Drawing.Point(136, 3)
        Me.cbtnPRINTd.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnPRINTd.Name = "cbtnPRINTd"
        Me.cbtnPRINTd.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnPRINTd.Size = New System.Drawing.Size(33, 24)
        Me.cbtnPRINTd.TabIndex = 68
        Me.cbtnPRINTd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnPRINTd, "подготовка к печати")
        Me.cbtnPRINTd.UseVisualStyleBackColor = True
        '
        'cbtnSAVEd
        '
        Me.cbtnSAVEd.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnSAVEd.AutoCheck = False
        Me.cbtnSAVEd.BackColor = System.Drawing.Color.Transparent
        Me.cbtnSAVEd.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnSAVEd.FlatAppearance.BorderSize = 0
        Me.cbtnSAVEd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnSAVEd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnSAVEd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnSAVEd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnSAVEd.Image = CType(resources.GetObject("cbtnSAVEd.Image"), System.Drawing.Image)
        Me.cbtnSAVEd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnSAVEd.Location = New System.Drawing.Point(6, 3)
        Me.cbtnSAVEd.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnSAVEd.Name = "cbtnSAVEd"
        Me.cbtnSAVEd.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnSAVEd.Size = New System.Drawing.Size(25, 24)
        Me.cbtnSAVEd.TabIndex = 68
        Me.cbtnSAVEd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnSAVEd, "сохранить Ctrl+S")
        Me.cbtnSAVEd.UseVisualStyleBackColor = True
        '
        'cbtnOPENd
        '
        Me.cbtnOPENd.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnOPENd.AutoCheck = False
        Me.cbtnOPENd.BackColor = System.Drawing.Color.Transparent
        Me.cbtnOPENd.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnOPENd.FlatAppearance.BorderSize = 0
        Me.cbtnOPENd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnOPENd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnOPENd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnOPENd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnOPENd.Image = CType(resources.GetObject("cbtnOPENd.Image"), System.Drawing.Image)
        Me.cbtnOPENd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnOPENd.Location = New System.Drawing.Point(106, 3)
        Me.cbtnOPENd.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnOPENd.Name = "cbtnOPENd"
        Me.cbtnOPENd.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnOPENd.Size = New System.Drawing.Size(25, 24)
        Me.cbtnOPENd.TabIndex = 68
        Me.cbtnOPENd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnOPENd, "открыть Ctrl+O")
        Me.cbtnOPENd.UseVisualStyleBackColor = True
        '
        'cbtnNEWd
        '
        Me.cbtnNEWd.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnNEWd.AutoCheck = False
        Me.cbtnNEWd.BackColor = System.Drawing.Color.Transparent
        Me.cbtnNEWd.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cbtnNEWd.FlatAppearance.BorderSize = 0
        Me.cbtnNEWd.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnNEWd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnNEWd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnNEWd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnNEWd.Image = CType(resources.GetObject("cbtnNEWd.Image"), System.Drawing.Image)
        Me.cbtnNEWd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnNEWd.Location = New System.Drawing.Point(75, 3)
        Me.cbtnNEWd.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnNEWd.Name = "cbtnNEWd"
        Me.cbtnNEWd.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnNEWd.Size = New System.Drawing.Size(25, 24)
        Me.cbtnNEWd.TabIndex = 67
        Me.cbtnNEWd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnNEWd, "новый график Ctrl+N")
        Me.cbtnNEWd.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.ForeColor = System.Drawing.Color.DimGray
        Me.Label82.Location = New System.Drawing.Point(629, 83)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(60, 13)
        Me.Label82.TabIndex = 65
        Me.Label82.Text = "настройки"
        '
        'Panel_FILE
        '
        Me.Panel_FILE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_FILE.Controls.Add(Me.SplitContainer2)
        Me.Panel_FILE.Location = New System.Drawing.Point(1124, 321)
        Me.Panel_FILE.Name = "Panel_FILE"
        Me.Panel_FILE.Size = New System.Drawing.Size(1098, 669)
        Me.Panel_FILE.TabIndex = 61
        Me.Panel_FILE.Visible = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.IsSplitterFixed = True
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.SplitContainer2.Panel1.Controls.Add(Me.ProgressBar2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.rbtnEND)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnFileInfo)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnFileNew)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnFilePrint)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnFileSaveAs)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnFileSave)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnFileOpen)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btnBACK)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel_file_print)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel_file_NEW)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel_file_saveas)
        Me.SplitContainer2.Size = New System.Drawing.Size(1096, 667)
        Me.SplitContainer2.SplitterDistance = 150
        Me.SplitContainer2.SplitterWidth = 1
        Me.SplitContainer2.TabIndex = 0
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(22, 475)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(100, 12)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.TabIndex = 127
        Me.ProgressBar2.Visible = False
        '
        'rbtnEND
        '
        Me.rbtnEND.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rbtnEND.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnEND.BackColor = System.Drawing.Color.Transparent
        Me.rbtnEND.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnEND.FlatAppearance.BorderSize = 0
        Me.rbtnEND.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.rbtnEND.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.rbtnEND.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnEND.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnEND.ForeColor = System.Drawing.Color.Gainsboro
        Me.rbtnEND.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbtnEND.Location = New System.Drawing.Point(-2, 406)
        Me.rbtnEND.Margin = New System.Windows.Forms.Padding(1)
        Me.rbtnEND.Name = "rbtnEND"
        Me.rbtnEND.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.rbtnEND.Size = New System.Drawing.Size(154, 45)
        Me.rbtnEND.TabIndex = 107
        Me.rbtnEND.Text = "Закрыть"
        Me.rbtnEND.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.rbtnEND.UseVisualStyleBackColor = False
        '
        'btnFileInfo
        '
        Me.btnFileInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileInfo.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnFileInfo.BackColor = System.Drawing.Color.Transparent
        Me.btnFileInfo.Checked = True
        Me.btnFileInfo.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFileInfo.FlatAppearance.BorderSize = 0
        Me.btnFileInfo.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnFileInfo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.btnFileInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFileInfo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFileInfo.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnFileInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFileInfo.Location = New System.Drawing.Point(-1, 317)
        Me.btnFileInfo.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFileInfo.Name = "btnFileInfo"
        Me.btnFileInfo.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnFileInfo.Size = New System.Drawing.Size(154, 45)
        Me.btnFileInfo.TabIndex = 106
        Me.btnFileInfo.TabStop = True
        Me.btnFileInfo.Text = "Сведения"
        Me.btnFileInfo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFileInfo.UseVisualStyleBackColor = False
        '
        'btnFileNew
        '
        Me.btnFileNew.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileNew.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnFileNew.BackColor = System.Drawing.Color.Transparent
        Me.btnFileNew.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFileNew.FlatAppearance.BorderSize = 0
        Me.btnFileNew.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnFileNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.btnFileNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFileNew.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFileNew.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnFileNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFileNew.Location = New System.Drawing.Point(0, 88)
        Me.btnFileNew.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFileNew.Name = "btnFileNew"
        Me.btnFileNew.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnFileNew.Size = New System.Drawing.Size(154, 45)
        Me.btnFileNew.TabIndex = 105
        Me.btnFileNew.Text = "Новый"
        Me.btnFileNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFileNew.UseVisualStyleBackColor = False
        '
        'btnFilePrint
        '
        Me.btnFilePrint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFilePrint.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnFilePrint.BackColor = System.Drawing.Color.Transparent
        Me.btnFilePrint.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFilePrint.FlatAppearance.BorderSize = 0
        Me.btnFilePrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnFilePrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.btnFilePrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilePrint.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFilePrint.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnFilePrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFilePrint.Location = New System.Drawing.Point(-1, 271)
        Me.btnFilePrint.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFilePrint.Name = "btnFilePrint"
        Me.btnFilePrint.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnFilePrint.Size = New System.Drawing.Size(154, 45)
        Me.btnFilePrint.TabIndex = 104
        Me.btnFilePrint.Text = "Печать"
        Me.btnFilePrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFilePrint.UseVisualStyleBackColor = False
        '
        'btnFileSaveAs
        '
        Me.btnFileSaveAs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileSaveAs.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnFileSaveAs.BackColor = System.Drawing.Color.Transparent
        Me.btnFileSaveAs.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFileSaveAs.FlatAppearance.BorderSize = 0
        Me.btnFileSaveAs.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnFileSaveAs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.btnFileSaveAs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFileSaveAs.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFileSaveAs.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnFileSaveAs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFileSaveAs.Location = New System.Drawing.Point(0, 226)
        Me.btnFileSaveAs.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFileSaveAs.Name = "btnFileSaveAs"
        Me.btnFileSaveAs.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnFileSaveAs.Size = New System.Drawing.Size(154, 45)
        Me.btnFileSaveAs.TabIndex = 103
        Me.btnFileSaveAs.Text = "Сохранить как..."
        Me.btnFileSaveAs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFileSaveAs.UseVisualStyleBackColor = False
        '
        'btnFileSave
        '
        Me.btnFileSave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileSave.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnFileSave.BackColor = System.Drawing.Color.Transparent
        Me.btnFileSave.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFileSave.FlatAppearance.BorderSize = 0
        Me.btnFileSave.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnFileSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.btnFileSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFileSave.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFileSave.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnFileSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFileSave.Location = New System.Drawing.Point(0, 180)
        Me.btnFileSave.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFileSave.Name = "btnFileSave"
        Me.btnFileSave.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnFileSave.Size = New System.Drawing.Size(154, 45)
        Me.btnFileSave.TabIndex = 102
        Me.btnFileSave.Text = "Сохранить"
        Me.btnFileSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFileSave.UseVisualStyleBackColor = False
        '
        'btnFileOpen
        '
        Me.btnFileOpen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileOpen.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnFileOpen.BackColor = System.Drawing.Color.Transparent
        Me.btnFileOpen.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnFileOpen.FlatAppearance.BorderSize = 0
        Me.btnFileOpen.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.btnFileOpen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.btnFileOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFileOpen.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFileOpen.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnFileOpen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFileOpen.Location = New System.Drawing.Point(1, 134)
        Me.btnFileOpen.Margin = New System.Windows.Forms.Padding(1)
        Me.btnFileOpen.Name = "btnFileOpen"
        Me.btnFileOpen.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnFileOpen.Size = New System.Drawing.Size(154, 45)
        Me.btnFileOpen.TabIndex = 101
        Me.btnFileOpen.Text = "Открыть"
        Me.btnFileOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnFileOpen.UseVisualStyleBackColor = False
        '
        'Panel_file_print
        '
        Me.Panel_file_print.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_file_print.Controls.Add(Me.btnRJO_E)
        Me.Panel_file_print.Controls.Add(Me.btnSETforPrint)
        Me.Panel_file_print.Controls.Add(Me.Panel_file_Print_MOVE)
        Me.Panel_file_print.Controls.Add(Me.btnGT_E)
        Me.Panel_file_print.Controls.Add(Me.btnGT_W)
        Me.Panel_file_print.Controls.Add(Me.btnRJ_E)
        Me.Panel_file_print.Controls.Add(Me.btnRJ_W)
        Me.Panel_file_print.Controls.Add(Me.btnSET_GRAF_PRINT)
        Me.Panel_file_print.Controls.Add(Me.btnTP_E)
        Me.Panel_file_print.Controls.Add(Me.btnTP_W)
        Me.Panel_file_print.Controls.Add(Me.btnGr_E)
        Me.Panel_file_print.Controls.Add(Me.btnGr_W)
        Me.Panel_file_print.Controls.Add(Me.btnFPrint)
        Me.Panel_file_print.Controls.Add(Me.Label118)
        Me.Panel_file_print.Location = New System.Drawing.Point(540, 72)
        Me.Panel_file_print.Name = "Panel_file_print"
        Me.Panel_file_print.Size = New System.Drawing.Size(855, 686)
        Me.Panel_file_print.TabIndex = 2
        Me.Panel_file_print.Visible = False
        '
        'btnRJO_E
        '
        Me.btnRJO_E.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRJO_E.BackColor = System.Drawing.Color.White
        Me.btnRJO_E.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnRJO_E.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnRJO_E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRJO_E.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRJO_E.Image = CType(resources.GetObject("btnRJO_E.Image"), System.Drawing.Image)
        Me.btnRJO_E.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRJO_E.Location = New System.Drawing.Point(320, 272)
        Me.btnRJO_E.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRJO_E.Name = "btnRJO_E"
        Me.btnRJO_E.Padding = New System.Windows.Forms.Padding(10)
        Me.btnRJO_E.Size = New System.Drawing.Size(370, 61)
        Me.btnRJO_E.TabIndex = 128
        Me.btnRJO_E.Text = "        ШУ-ВР (Ф-Ш-3) участок  --> Excel"
        Me.btnRJO_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRJO_E.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRJO_E.UseVisualStyleBackColor = False
        '
        'btnSETforPrint
        '
        Me.btnSETforPrint.BackColor = System.Drawing.Color.White
        Me.btnSETforPrint.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSETforPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnSETforPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSETforPrint.Image = CType(resources.GetObject("btnSETforPrint.Image"), System.Drawing.Image)
        Me.btnSETforPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSETforPrint.Location = New System.Drawing.Point(96, 403)
        Me.btnSETforPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSETforPrint.Name = "btnSETforPrint"
        Me.btnSETforPrint.Padding = New System.Windows.Forms.Padding(10)
        Me.btnSETforPrint.Size = New System.Drawing.Size(96, 108)
        Me.btnSETforPrint.TabIndex = 127
        Me.btnSETforPrint.Text = "Настройки для печати"
        Me.btnSETforPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSETforPrint.UseVisualStyleBackColor = False
        '
        'Panel_file_Print_MOVE
        '
        Me.Panel_file_Print_MOVE.Controls.Add(Me.LabelNF2)
        Me.Panel_file_Print_MOVE.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_file_Print_MOVE.Location = New System.Drawing.Point(0, 0)
        Me.Panel_file_Print_MOVE.Name = "Panel_file_Print_MOVE"
        Me.Panel_file_Print_MOVE.Size = New System.Drawing.Size(855, 41)
        Me.Panel_file_Print_MOVE.TabIndex = 126
        '
        'LabelNF2
        '
        Me.LabelNF2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNF2.AutoSize = True
        Me.LabelNF2.BackColor = System.Drawing.Color.Transparent
        Me.LabelNF2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelNF2.Location = New System.Drawing.Point(378, 13)
        Me.LabelNF2.Name = "LabelNF2"
        Me.LabelNF2.Size = New System.Drawing.Size(45, 14)
        Me.LabelNF2.TabIndex = 1
        Me.LabelNF2.Text = "Grafik+"
        Me.LabelNF2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnGT_E
        '
        Me.btnGT_E.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnGT_E.BackColor = System.Drawing.Color.White
        Me.btnGT_E.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnGT_E.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnGT_E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGT_E.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnGT_E.Image = CType(resources.GetObject("btnGT_E.Image"), System.Drawing.Image)
        Me.btnGT_E.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGT_E.Location = New System.Drawing.Point(320, 421)
        Me.btnGT_E.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGT_E.Name = "btnGT_E"
        Me.btnGT_E.Padding = New System.Windows.Forms.Padding(10)
        Me.btnGT_E.Size = New System.Drawing.Size(370, 61)
        Me.btnGT_E.TabIndex = 44
        Me.btnGT_E.Text = "    График рабочего времени  --> Excel"
        Me.btnGT_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGT_E.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGT_E.UseVisualStyleBackColor = False
        '
        'btnGT_W
        '
        Me.btnGT_W.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnGT_W.BackColor = System.Drawing.Color.White
        Me.btnGT_W.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnGT_W.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnGT_W.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGT_W.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnGT_W.Image = CType(resources.GetObject("btnGT_W.Image"), System.Drawing.Image)
        Me.btnGT_W.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGT_W.Location = New System.Drawing.Point(330, 495)
        Me.btnGT_W.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGT_W.Name = "btnGT_W"
        Me.btnGT_W.Padding = New System.Windows.Forms.Padding(10)
        Me.btnGT_W.Size = New System.Drawing.Size(370, 61)
        Me.btnGT_W.TabIndex = 43
        Me.btnGT_W.Text = "        График табель  --> Word"
        Me.btnGT_W.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGT_W.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGT_W.UseVisualStyleBackColor = False
        Me.btnGT_W.Visible = False
        '
        'btnRJ_E
        '
        Me.btnRJ_E.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRJ_E.BackColor = System.Drawing.Color.White
        Me.btnRJ_E.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnRJ_E.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnRJ_E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRJ_E.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRJ_E.Image = CType(resources.GetObject("btnRJ_E.Image"), System.Drawing.Image)
        Me.btnRJ_E.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRJ_E.Location = New System.Drawing.Point(320, 345)
        Me.btnRJ_E.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRJ_E.Name = "btnRJ_E"
        Me.btnRJ_E.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.btnRJ_E.Size = New System.Drawing.Size(370, 61)
        Me.btnRJ_E.TabIndex = 42
        Me.btnRJ_E.Text = "       Персональный ШУ-ВР (Ф-Ш-3) --> Excel"
        Me.btnRJ_E.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRJ_E.UseVisualStyleBackColor = False
        '
        'btnRJ_W
        '
        Me.btnRJ_W.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnRJ_W.BackColor = System.Drawing.Color.White
        Me.btnRJ_W.Enabled = False
        Me.btnRJ_W.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnRJ_W.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnRJ_W.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRJ_W.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRJ_W.Image = CType(resources.GetObject("btnRJ_W.Image"), System.Drawing.Image)
        Me.btnRJ_W.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRJ_W.Location = New System.Drawing.Point(320, 344)
        Me.btnRJ_W.Margin = New System.Windows.Forms.Padding(0)
        Me.btnRJ_W.Name = "btnRJ_W"
        Me.btnRJ_W.Padding = New System.Windows.Forms.Padding(10, 5, 5, 5)
        Me.btnRJ_W.Size = New System.Drawing.Size(370, 61)
        Me.btnRJ_W.TabIndex = 41
        Me.btnRJ_W.Text = "       Персональный ШУ-ВР (Ф-Ш-3)  --> Word"
        Me.btnRJ_W.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnRJ_W.UseVisualStyleBackColor = False
        '
        'btnSET_GRAF_PRINT
        '
        Me.btnSET_GRAF_PRINT.BackColor = System.Drawing.Color.White
        Me.btnSET_GRAF_PRINT.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSET_GRAF_PRINT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnSET_GRAF_PRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSET_GRAF_PRINT.Image = CType(resources.GetObject("btnSET_GRAF_PRINT.Image"), System.Drawing.Image)
        Me.btnSET_GRAF_PRINT.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSET_GRAF_PRINT.Location = New System.Drawing.Point(96, 265)
        Me.btnSET_GRAF_PRINT.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSET_GRAF_PRINT.Name = "btnSET_GRAF_PRINT"
        Me.btnSET_GRAF_PRINT.Padding = New System.Windows.Forms.Padding(10)
        Me.btnSET_GRAF_PRINT.Size = New System.Drawing.Size(96, 108)
        Me.btnSET_GRAF_PRINT.TabIndex = 40
        Me.btnSET_GRAF_PRINT.Text = "Настройки вывода графика"
        Me.btnSET_GRAF_PRINT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSET_GRAF_PRINT.UseVisualStyleBackColor = False
    End Sub
End Class
