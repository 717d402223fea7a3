Partial Class Form2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.btnC5.FlatAppearance.BorderSize = 0
        Me.btnC5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnC5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnC5.Image = CType(resources.GetObject("btnC5.Image"), System.Drawing.Image)
        Me.btnC5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnC5.Location = New System.Drawing.Point(107, 27)
        Me.btnC5.Name = "btnC5"
        Me.btnC5.Size = New System.Drawing.Size(25, 24)
        Me.btnC5.TabIndex = 56
        Me.btnC5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnC5, "проверка наличия смены на установленный техпроцесс")
        Me.btnC5.UseVisualStyleBackColor = False
        '
        'btnC6
        '
        Me.btnC6.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.btnC6.FlatAppearance.BorderSize = 0
        Me.btnC6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnC6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnC6.Image = CType(resources.GetObject("btnC6.Image"), System.Drawing.Image)
        Me.btnC6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnC6.Location = New System.Drawing.Point(107, 51)
        Me.btnC6.Name = "btnC6"
        Me.btnC6.Size = New System.Drawing.Size(26, 24)
        Me.btnC6.TabIndex = 57
        Me.btnC6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnC6, "Проверка наличия" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "незапланированных пунктов" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "год" & _
                "о" & _
                "вого техпроцесса  ")
        Me.btnC6.UseVisualStyleBackColor = True
        '
        'btnC1
        '
        Me.btnC1.BackColor = System.Drawing.Color.Transparent
        Me.btnC1.FlatAppearance.BorderSize = 0
        Me.btnC1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnC1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnC1.Image = CType(resources.GetObject("btnC1.Image"), System.Drawing.Image)
        Me.btnC1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnC1.Location = New System.Drawing.Point(75, 3)
        Me.btnC1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnC1.Name = "btnC1"
        Me.btnC1.Size = New System.Drawing.Size(25, 24)
        Me.btnC1.TabIndex = 58
        Me.btnC1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnC1, "посмотреть техпроцесс участка на месяц Ctrl+M")
        Me.btnC1.UseVisualStyleBackColor = False
        '
        'btnC2
        '
        Me.btnC2.BackColor = System.Drawing.Color.Transparent
        Me.btnC2.FlatAppearance.BorderSize = 0
        Me.btnC2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnC2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnC2.Image = CType(resources.GetObject("btnC2.Image"), System.Drawing.Image)
        Me.btnC2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnC2.Location = New System.Drawing.Point(75, 27)
        Me.btnC2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnC2.Name = "btnC2"
        Me.btnC2.Size = New System.Drawing.Size(25, 24)
        Me.btnC2.TabIndex = 59
        Me.btnC2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnC2, "посмотреть техпроцесс участка на день Ctrl+D")
        Me.btnC2.UseVisualStyleBackColor = False
        '
        'btnC3
        '
        Me.btnC3.BackColor = System.Drawing.Color.Transparent
        Me.btnC3.FlatAppearance.BorderSize = 0
        Me.btnC3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnC3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnC3.Image = CType(resources.GetObject("btnC3.Image"), System.Drawing.Image)
        Me.btnC3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnC3.Location = New System.Drawing.Point(76, 50)
        Me.btnC3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnC3.Name = "btnC3"
        Me.btnC3.Size = New System.Drawing.Size(25, 24)
        Me.btnC3.TabIndex = 60
        Me.btnC3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnC3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnC3, "посмотреть персональный техпроцесс на месяц Ctrl+I")
        Me.btnC3.UseVisualStyleBackColor = False
        '
        'btnTKI
        '
        Me.btnTKI.BackColor = System.Drawing.Color.Transparent
        Me.btnTKI.FlatAppearance.BorderSize = 0
        Me.btnTKI.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnTKI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTKI.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnTKI.Image = CType(resources.GetObject("btnTKI.Image"), System.Drawing.Image)
        Me.btnTKI.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTKI.Location = New System.Drawing.Point(155, 7)
        Me.btnTKI.Name = "btnTKI"
        Me.btnTKI.Size = New System.Drawing.Size(74, 68)
        Me.btnTKI.TabIndex = 37
        Me.btnTKI.Text = "Трудовой Кодекс РФ"
        Me.btnTKI.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnTKI, "Трудовой кодекс РФ")
        Me.btnTKI.UseVisualStyleBackColor = False
        Me.btnTKI.Visible = False
        '
        'btnTm
        '
        Me.btnTm.BackColor = System.Drawing.Color.Transparent
        Me.btnTm.FlatAppearance.BorderSize = 0
        Me.btnTm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnTm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTm.Image = CType(resources.GetObject("btnTm.Image"), System.Drawing.Image)
        Me.btnTm.Location = New System.Drawing.Point(4, 55)
        Me.btnTm.Name = "btnTm"
        Me.btnTm.Size = New System.Drawing.Size(25, 24)
        Me.btnTm.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.btnTm, "редактор подсказок")
        Me.btnTm.UseVisualStyleBackColor = False
        '
        'rbtnDelm
        '
        Me.rbtnDelm.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnDelm.BackColor = System.Drawing.Color.Transparent
        Me.rbtnDelm.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnDelm.FlatAppearance.BorderSize = 0
        Me.rbtnDelm.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnDelm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnDelm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnDelm.Image = CType(resources.GetObject("rbtnDelm.Image"), System.Drawing.Image)
        Me.rbtnDelm.Location = New System.Drawing.Point(54, 53)
        Me.rbtnDelm.Name = "rbtnDelm"
        Me.rbtnDelm.Size = New System.Drawing.Size(25, 24)
        Me.rbtnDelm.TabIndex = 116
        Me.rbtnDelm.TabStop = True
        Me.rbtnDelm.Tag = "Удалить метку"
        Me.ToolTip1.SetToolTip(Me.rbtnDelm, "Удалить метку")
        Me.rbtnDelm.UseVisualStyleBackColor = False
        '
        'rbtnOTUPK
        '
        Me.rbtnOTUPK.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnOTUPK.BackColor = System.Drawing.Color.Transparent
        Me.rbtnOTUPK.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnOTUPK.FlatAppearance.BorderSize = 0
        Me.rbtnOTUPK.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnOTUPK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnOTUPK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnOTUPK.Image = CType(resources.GetObject("rbtnOTUPK.Image"), System.Drawing.Image)
        Me.rbtnOTUPK.Location = New System.Drawing.Point(107, 56)
        Me.rbtnOTUPK.Name = "rbtnOTUPK"
        Me.rbtnOTUPK.Size = New System.Drawing.Size(25, 24)
        Me.rbtnOTUPK.TabIndex = 126
        Me.rbtnOTUPK.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnOTUPK, "Повышение квалификации")
        Me.rbtnOTUPK.UseVisualStyleBackColor = False
        '
        'rbtnDel
        '
        Me.rbtnDel.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnDel.BackColor = System.Drawing.Color.Transparent
        Me.rbtnDel.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnDel.FlatAppearance.BorderSize = 0
        Me.rbtnDel.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtnDel.Image = CType(resources.GetObject("rbtnDel.Image"), System.Drawing.Image)
        Me.rbtnDel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbtnDel.Location = New System.Drawing.Point(286, 5)
        Me.rbtnDel.Name = "rbtnDel"
        Me.rbtnDel.Size = New System.Drawing.Size(60, 70)
        Me.rbtnDel.TabIndex = 123
        Me.rbtnDel.TabStop = True
        Me.rbtnDel.Text = "удалить смену"
        Me.rbtnDel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.rbtnDel, "УДАЛИТЬ СМЕНУ")
        Me.rbtnDel.UseVisualStyleBackColor = False
        '
        'rbtnB
        '
        Me.rbtnB.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnB.BackColor = System.Drawing.Color.Transparent
        Me.rbtnB.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnB.FlatAppearance.BorderSize = 0
        Me.rbtnB.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnB.Image = CType(resources.GetObject("rbtnB.Image"), System.Drawing.Image)
        Me.rbtnB.Location = New System.Drawing.Point(7, 56)
        Me.rbtnB.Name = "rbtnB"
        Me.rbtnB.Size = New System.Drawing.Size(25, 24)
        Me.rbtnB.TabIndex = 122
        Me.rbtnB.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnB, "Больничный")
        Me.rbtnB.UseVisualStyleBackColor = False
        '
        'rbtnMO
        '
        Me.rbtnMO.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnMO.BackColor = System.Drawing.Color.Transparent
        Me.rbtnMO.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnMO.FlatAppearance.BorderSize = 0
        Me.rbtnMO.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnMO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnMO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnMO.Image = CType(resources.GetObject("rbtnMO.Image"), System.Drawing.Image)
        Me.rbtnMO.Location = New System.Drawing.Point(32, 56)
        Me.rbtnMO.Name = "rbtnMO"
        Me.rbtnMO.Size = New System.Drawing.Size(25, 24)
        Me.rbtnMO.TabIndex = 121
        Me.rbtnMO.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnMO, "Медицинская комиссия")
        Me.rbtnMO.UseVisualStyleBackColor = False
        '
        'rbtnOTR
        '
        Me.rbtnOTR.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnOTR.BackColor = System.Drawing.Color.Transparent
        Me.rbtnOTR.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnOTR.FlatAppearance.BorderSize = 0
        Me.rbtnOTR.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnOTR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnOTR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnOTR.Image = CType(resources.GetObject("rbtnOTR.Image"), System.Drawing.Image)
        Me.rbtnOTR.Location = New System.Drawing.Point(248, 5)
        Me.rbtnOTR.Name = "rbtnOTR"
        Me.rbtnOTR.Size = New System.Drawing.Size(25, 24)
        Me.rbtnOTR.TabIndex = 120
        Me.rbtnOTR.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnOTR, "Отпуск рабочие дни")
        Me.rbtnOTR.UseVisualStyleBackColor = False
        '
        'rbtnOTK
        '
        Me.rbtnOTK.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnOTK.BackColor = System.Drawing.Color.Transparent
        Me.rbtnOTK.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnOTK.FlatAppearance.BorderSize = 0
        Me.rbtnOTK.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnOTK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnOTK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnOTK.Image = CType(resources.GetObject("rbtnOTK.Image"), System.Drawing.Image)
        Me.rbtnOTK.Location = New System.Drawing.Point(132, 55)
        Me.rbtnOTK.Name = "rbtnOTK"
        Me.rbtnOTK.Size = New System.Drawing.Size(25, 24)
        Me.rbtnOTK.TabIndex = 119
        Me.rbtnOTK.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnOTK, "Отпуск календарные дни")
        Me.rbtnOTK.UseVisualStyleBackColor = False
        '
        'rbtnOTU
        '
        Me.rbtnOTU.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnOTU.BackColor = System.Drawing.Color.Transparent
        Me.rbtnOTU.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnOTU.FlatAppearance.BorderSize = 0
        Me.rbtnOTU.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnOTU.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnOTU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnOTU.Image = CType(resources.GetObject("rbtnOTU.Image"), System.Drawing.Image)
        Me.rbtnOTU.Location = New System.Drawing.Point(248, 30)
        Me.rbtnOTU.Name = "rbtnOTU"
        Me.rbtnOTU.Size = New System.Drawing.Size(25, 24)
        Me.rbtnOTU.TabIndex = 118
        Me.rbtnOTU.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnOTU, "Учебный отпуск")
        Me.rbtnOTU.UseVisualStyleBackColor = False
        '
        'rbtnE
        '
        Me.rbtnE.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnE.BackColor = System.Drawing.Color.Transparent
        Me.rbtnE.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnE.FlatAppearance.BorderSize = 0
        Me.rbtnE.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnE.ForeColor = System.Drawing.Color.Black
        Me.rbtnE.Image = CType(resources.GetObject("rbtnE.Image"), System.Drawing.Image)
        Me.rbtnE.Location = New System.Drawing.Point(210, 55)
        Me.rbtnE.Name = "rbtnE"
        Me.rbtnE.Size = New System.Drawing.Size(25, 24)
        Me.rbtnE.TabIndex = 117
        Me.rbtnE.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnE, "Выходной")
        Me.rbtnE.UseVisualStyleBackColor = False
        '
        'rbtn20_8k
        '
        Me.rbtn20_8k.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn20_8k.BackColor = System.Drawing.Color.Transparent
        Me.rbtn20_8k.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn20_8k.FlatAppearance.BorderSize = 0
        Me.rbtn20_8k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn20_8k.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn20_8k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn20_8k.Image = CType(resources.GetObject("rbtn20_8k.Image"), System.Drawing.Image)
        Me.rbtn20_8k.Location = New System.Drawing.Point(210, 30)
        Me.rbtn20_8k.Name = "rbtn20_8k"
        Me.rbtn20_8k.Size = New System.Drawing.Size(25, 24)
        Me.rbtn20_8k.TabIndex = 116
        Me.rbtn20_8k.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn20_8k, "смена 20-8 Дежурство по дистанции")
        Me.rbtn20_8k.UseVisualStyleBackColor = False
        '
        'rbtnDN
        '
        Me.rbtnDN.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnDN.BackColor = System.Drawing.Color.Transparent
        Me.rbtnDN.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnDN.FlatAppearance.BorderSize = 0
        Me.rbtnDN.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnDN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnDN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnDN.Image = CType(resources.GetObject("rbtnDN.Image"), System.Drawing.Image)
        Me.rbtnDN.Location = New System.Drawing.Point(182, 30)
        Me.rbtnDN.Name = "rbtnDN"
        Me.rbtnDN.Size = New System.Drawing.Size(28, 24)
        Me.rbtnDN.TabIndex = 115
        Me.rbtnDN.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnDN, "Дополнительный выбор ночных смен")
        Me.rbtnDN.UseVisualStyleBackColor = False
        '
        'rbtn20_8
        '
        Me.rbtn20_8.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn20_8.BackColor = System.Drawing.Color.Transparent
        Me.rbtn20_8.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn20_8.FlatAppearance.BorderSize = 0
        Me.rbtn20_8.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn20_8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn20_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn20_8.Image = CType(resources.GetObject("rbtn20_8.Image"), System.Drawing.Image)
        Me.rbtn20_8.Location = New System.Drawing.Point(157, 30)
        Me.rbtn20_8.Name = "rbtn20_8"
        Me.rbtn20_8.Size = New System.Drawing.Size(25, 24)
        Me.rbtn20_8.TabIndex = 114
        Me.rbtn20_8.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn20_8, "смена 20-8")
        Me.rbtn20_8.UseVisualStyleBackColor = False
        '
        'rbtn23_11
        '
        Me.rbtn23_11.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn23_11.BackColor = System.Drawing.Color.Transparent
        Me.rbtn23_11.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn23_11.FlatAppearance.BorderSize = 0
        Me.rbtn23_11.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn23_11.Image = CType(resources.GetObject("rbtn23_11.Image"), System.Drawing.Image)
        Me.rbtn23_11.Location = New System.Drawing.Point(132, 30)
        Me.rbtn23_11.Name = "rbtn23_11"
        Me.rbtn23_11.Size = New System.Drawing.Size(25, 24)
        Me.rbtn23_11.TabIndex = 113
        Me.rbtn23_11.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn23_11, "смена 23-11")
        Me.rbtn23_11.UseVisualStyleBackColor = False
        '
        'rbtn23_10
        '
        Me.rbtn23_10.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn23_10.BackColor = System.Drawing.Color.Transparent
        Me.rbtn23_10.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn23_10.FlatAppearance.BorderSize = 0
        Me.rbtn23_10.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn23_10.Image = CType(resources.GetObject("rbtn23_10.Image"), System.Drawing.Image)
        Me.rbtn23_10.Location = New System.Drawing.Point(107, 30)
        Me.rbtn23_10.Name = "rbtn23_10"
        Me.rbtn23_10.Size = New System.Drawing.Size(25, 24)
        Me.rbtn23_10.TabIndex = 112
        Me.rbtn23_10.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn23_10, "смена 23-10")
        Me.rbtn23_10.UseVisualStyleBackColor = False
        '
        'rbtn23_9
        '
        Me.rbtn23_9.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn23_9.BackColor = System.Drawing.Color.Transparent
        Me.rbtn23_9.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn23_9.FlatAppearance.BorderSize = 0
        Me.rbtn23_9.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn23_9.Image = CType(resources.GetObject("rbtn23_9.Image"), System.Drawing.Image)
        Me.rbtn23_9.Location = New System.Drawing.Point(82, 30)
        Me.rbtn23_9.Name = "rbtn23_9"
        Me.rbtn23_9.Size = New System.Drawing.Size(25, 24)
        Me.rbtn23_9.TabIndex = 111
        Me.rbtn23_9.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn23_9, "смена 23-9")
        Me.rbtn23_9.UseVisualStyleBackColor = False
        '
        'rbtn23_8
        '
        Me.rbtn23_8.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn23_8.BackColor = System.Drawing.Color.Transparent
        Me.rbtn23_8.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn23_8.FlatAppearance.BorderSize = 0
        Me.rbtn23_8.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn23_8.Image = CType(resources.GetObject("rbtn23_8.Image"), System.Drawing.Image)
        Me.rbtn23_8.Location = New System.Drawing.Point(57, 30)
        Me.rbtn23_8.Name = "rbtn23_8"
        Me.rbtn23_8.Size = New System.Drawing.Size(25, 24)
        Me.rbtn23_8.TabIndex = 110
        Me.rbtn23_8.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn23_8, "смена 23-8")
        Me.rbtn23_8.UseVisualStyleBackColor = False
        '
        'rbtn23_7
        '
        Me.rbtn23_7.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn23_7.BackColor = System.Drawing.Color.Transparent
        Me.rbtn23_7.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn23_7.FlatAppearance.BorderSize = 0
        Me.rbtn23_7.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn23_7.Image = CType(resources.GetObject("rbtn23_7.Image"), System.Drawing.Image)
        Me.rbtn23_7.Location = New System.Drawing.Point(32, 30)
        Me.rbtn23_7.Name = "rbtn23_7"
        Me.rbtn23_7.Size = New System.Drawing.Size(25, 24)
        Me.rbtn23_7.TabIndex = 109
        Me.rbtn23_7.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn23_7, "смена 23-7")
        Me.rbtn23_7.UseVisualStyleBackColor = False
        '
        'rbtn23_6
        '
        Me.rbtn23_6.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn23_6.BackColor = System.Drawing.Color.Transparent
        Me.rbtn23_6.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn23_6.FlatAppearance.BorderSize = 0
        Me.rbtn23_6.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn23_6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn23_6.Image = CType(resources.GetObject("rbtn23_6.Image"), System.Drawing.Image)
        Me.rbtn23_6.Location = New System.Drawing.Point(7, 30)
        Me.rbtn23_6.Name = "rbtn23_6"
        Me.rbtn23_6.Size = New System.Drawing.Size(25, 24)
        Me.rbtn23_6.TabIndex = 108
        Me.rbtn23_6.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn23_6, "смена 23-6")
        Me.rbtn23_6.UseVisualStyleBackColor = False
        '
        'rbtnPD
        '
        Me.rbtnPD.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnPD.BackColor = System.Drawing.Color.Transparent
        Me.rbtnPD.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnPD.FlatAppearance.BorderSize = 0
        Me.rbtnPD.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnPD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnPD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnPD.Image = CType(resources.GetObject("rbtnPD.Image"), System.Drawing.Image)
        Me.rbtnPD.Location = New System.Drawing.Point(210, 5)
        Me.rbtnPD.Name = "rbtnPD"
        Me.rbtnPD.Size = New System.Drawing.Size(28, 24)
        Me.rbtnPD.TabIndex = 107
        Me.rbtnPD.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnPD, "Выбор смен с неполным часом")
        Me.rbtnPD.UseVisualStyleBackColor = False
        '
        'rbtn8_20k
        '
        Me.rbtn8_20k.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn8_20k.BackColor = System.Drawing.Color.Transparent
        Me.rbtn8_20k.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn8_20k.FlatAppearance.BorderSize = 0
        Me.rbtn8_20k.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_20k.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_20k.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn8_20k.Image = CType(resources.GetObject("rbtn8_20k.Image"), System.Drawing.Image)
        Me.rbtn8_20k.Location = New System.Drawing.Point(185, 5)
        Me.rbtn8_20k.Name = "rbtn8_20k"
        Me.rbtn8_20k.Size = New System.Drawing.Size(25, 24)
        Me.rbtn8_20k.TabIndex = 106
        Me.rbtn8_20k.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn8_20k, "смена 8-20 Дежурство по дистанции")
        Me.rbtn8_20k.UseVisualStyleBackColor = False
        '
        'rbtnDD
        '
        Me.rbtnDD.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnDD.BackColor = System.Drawing.Color.Transparent
        Me.rbtnDD.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnDD.FlatAppearance.BorderSize = 0
        Me.rbtnDD.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnDD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnDD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnDD.Image = CType(resources.GetObject("rbtnDD.Image"), System.Drawing.Image)
        Me.rbtnDD.Location = New System.Drawing.Point(157, 5)
        Me.rbtnDD.Name = "rbtnDD"
        Me.rbtnDD.Size = New System.Drawing.Size(28, 24)
        Me.rbtnDD.TabIndex = 105
        Me.rbtnDD.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtnDD, "Дополнительный выбор дневных смен")
        Me.rbtnDD.UseVisualStyleBackColor = False
        '
        'rbtn8_20
        '
        Me.rbtn8_20.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn8_20.BackColor = System.Drawing.Color.Transparent
        Me.rbtn8_20.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn8_20.FlatAppearance.BorderSize = 0
        Me.rbtn8_20.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn8_20.Image = CType(resources.GetObject("rbtn8_20.Image"), System.Drawing.Image)
        Me.rbtn8_20.Location = New System.Drawing.Point(132, 5)
        Me.rbtn8_20.Name = "rbtn8_20"
        Me.rbtn8_20.Size = New System.Drawing.Size(25, 24)
        Me.rbtn8_20.TabIndex = 104
        Me.rbtn8_20.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn8_20, "смена 8-20")
        Me.rbtn8_20.UseVisualStyleBackColor = False
        '
        'rbtn8_19
        '
        Me.rbtn8_19.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn8_19.BackColor = System.Drawing.Color.Transparent
        Me.rbtn8_19.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn8_19.FlatAppearance.BorderSize = 0
        Me.rbtn8_19.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn8_19.Image = CType(resources.GetObject("rbtn8_19.Image"), System.Drawing.Image)
        Me.rbtn8_19.Location = New System.Drawing.Point(107, 5)
        Me.rbtn8_19.Name = "rbtn8_19"
        Me.rbtn8_19.Size = New System.Drawing.Size(25, 24)
        Me.rbtn8_19.TabIndex = 103
        Me.rbtn8_19.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn8_19, "смена 8-19")
        Me.rbtn8_19.UseVisualStyleBackColor = False
        '
        'rbtn8_18
        '
        Me.rbtn8_18.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn8_18.BackColor = System.Drawing.Color.Transparent
        Me.rbtn8_18.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn8_18.FlatAppearance.BorderSize = 0
        Me.rbtn8_18.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn8_18.Image = CType(resources.GetObject("rbtn8_18.Image"), System.Drawing.Image)
        Me.rbtn8_18.Location = New System.Drawing.Point(82, 5)
        Me.rbtn8_18.Name = "rbtn8_18"
        Me.rbtn8_18.Size = New System.Drawing.Size(25, 24)
        Me.rbtn8_18.TabIndex = 102
        Me.rbtn8_18.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn8_18, "смена 8-18")
        Me.rbtn8_18.UseVisualStyleBackColor = False
        '
        'rbtn8_17
        '
        Me.rbtn8_17.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn8_17.BackColor = System.Drawing.Color.Transparent
        Me.rbtn8_17.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn8_17.FlatAppearance.BorderSize = 0
        Me.rbtn8_17.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn8_17.Image = CType(resources.GetObject("rbtn8_17.Image"), System.Drawing.Image)
        Me.rbtn8_17.Location = New System.Drawing.Point(57, 5)
        Me.rbtn8_17.Name = "rbtn8_17"
        Me.rbtn8_17.Size = New System.Drawing.Size(25, 24)
        Me.rbtn8_17.TabIndex = 101
        Me.rbtn8_17.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn8_17, "смена 8-17")
        Me.rbtn8_17.UseVisualStyleBackColor = False
        '
        'rbtn8_16
        '
        Me.rbtn8_16.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn8_16.BackColor = System.Drawing.Color.Transparent
        Me.rbtn8_16.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn8_16.FlatAppearance.BorderSize = 0
        Me.rbtn8_16.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn8_16.Image = CType(resources.GetObject("rbtn8_16.Image"), System.Drawing.Image)
        Me.rbtn8_16.Location = New System.Drawing.Point(32, 5)
        Me.rbtn8_16.Name = "rbtn8_16"
        Me.rbtn8_16.Size = New System.Drawing.Size(25, 24)
        Me.rbtn8_16.TabIndex = 100
        Me.rbtn8_16.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn8_16, "смена 8-16")
        Me.rbtn8_16.UseVisualStyleBackColor = False
        '
        'rbtn8_15
        '
        Me.rbtn8_15.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtn8_15.BackColor = System.Drawing.Color.Transparent
        Me.rbtn8_15.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtn8_15.FlatAppearance.BorderSize = 0
        Me.rbtn8_15.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtn8_15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtn8_15.Image = CType(resources.GetObject("rbtn8_15.Image"), System.Drawing.Image)
        Me.rbtn8_15.Location = New System.Drawing.Point(7, 5)
        Me.rbtn8_15.Name = "rbtn8_15"
        Me.rbtn8_15.Size = New System.Drawing.Size(25, 24)
        Me.rbtn8_15.TabIndex = 99
        Me.rbtn8_15.TabStop = True
        Me.ToolTip1.SetToolTip(Me.rbtn8_15, "смена 8-15")
        Me.rbtn8_15.UseVisualStyleBackColor = False
        '
        'cbtnCut
        '
        Me.cbtnCut.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnCut.AutoCheck = False
        Me.cbtnCut.BackColor = System.Drawing.Color.Transparent
        Me.cbtnCut.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnCut.FlatAppearance.BorderSize = 0
        Me.cbtnCut.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnCut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnCut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnCut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnCut.Image = CType(resources.GetObject("cbtnCut.Image"), System.Drawing.Image)
        Me.cbtnCut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnCut.Location = New System.Drawing.Point(178, 45)
        Me.cbtnCut.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnCut.Name = "cbtnCut"
        Me.cbtnCut.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnCut.Size = New System.Drawing.Size(35, 24)
        Me.cbtnCut.TabIndex = 66
        Me.cbtnCut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnCut, "Вырезать" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Позволяет вырезать " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "см" & _
                "ены или техпроцесс" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.cbtnCut.UseVisualStyleBackColor = True
        '
        'cbtnCopy
        '
        Me.cbtnCopy.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnCopy.AutoCheck = False
        Me.cbtnCopy.BackColor = System.Drawing.Color.Transparent
        Me.cbtnCopy.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnCopy.FlatAppearance.BorderSize = 0
        Me.cbtnCopy.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnCopy.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnCopy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnCopy.Image = CType(resources.GetObject("cbtnCopy.Image"), System.Drawing.Image)
        Me.cbtnCopy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnCopy.Location = New System.Drawing.Point(178, 16)
        Me.cbtnCopy.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnCopy.Name = "cbtnCopy"
        Me.cbtnCopy.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnCopy.Size = New System.Drawing.Size(35, 24)
        Me.cbtnCopy.TabIndex = 65
        Me.cbtnCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnCopy, "Копировать" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Позволяет скопировать " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
                "см" & _
                "ены или техпроцесс")
        Me.cbtnCopy.UseVisualStyleBackColor = True
        '
        'cbtnPaste
        '
        Me.cbtnPaste.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnPaste.AutoCheck = False
        Me.cbtnPaste.AutoSize = True
        Me.cbtnPaste.BackColor = System.Drawing.Color.Transparent
        Me.cbtnPaste.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnPaste.FlatAppearance.BorderSize = 0
        Me.cbtnPaste.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnPaste.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnPaste.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnPaste.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnPaste.Image = CType(resources.GetObject("cbtnPaste.Image"), System.Drawing.Image)
        Me.cbtnPaste.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cbtnPaste.Location = New System.Drawing.Point(106, 7)
        Me.cbtnPaste.Name = "cbtnPaste"
        Me.cbtnPaste.Size = New System.Drawing.Size(64, 63)
        Me.cbtnPaste.TabIndex = 64
        Me.cbtnPaste.Text = "Вставить"
        Me.cbtnPaste.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cbtnPaste.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cbtnPaste, "Вставить" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Позволяет вставить скопированные" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "с" & _
                "мены или техпроцесс")
        Me.cbtnPaste.UseVisualStyleBackColor = False
        '
        'btnDS
        '
        Me.btnDS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnDS.BackColor = System.Drawing.Color.Transparent
        Me.btnDS.FlatAppearance.BorderSize = 0
        Me.btnDS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDS.Image = CType(resources.GetObject("btnDS.Image"), System.Drawing.Image)
        Me.btnDS.Location = New System.Drawing.Point(556, 83)
        Me.btnDS.Name = "btnDS"
        Me.btnDS.Size = New System.Drawing.Size(11, 11)
        Me.btnDS.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.btnDS, "дополнительно")
        Me.btnDS.UseVisualStyleBackColor = False
        '
        'cbtnSAVEas
        '
        Me.cbtnSAVEas.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnSAVEas.AutoCheck = False
        Me.cbtnSAVEas.BackColor = System.Drawing.Color.Transparent
        Me.cbtnSAVEas.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnSAVEas.FlatAppearance.BorderSize = 0
        Me.cbtnSAVEas.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnSAVEas.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnSAVEas.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnSAVEas.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnSAVEas.Image = CType(resources.GetObject("cbtnSAVEas.Image"), System.Drawing.Image)
        Me.cbtnSAVEas.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnSAVEas.Location = New System.Drawing.Point(38, 3)
        Me.cbtnSAVEas.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnSAVEas.Name = "cbtnSAVEas"
        Me.cbtnSAVEas.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnSAVEas.Size = New System.Drawing.Size(25, 24)
        Me.cbtnSAVEas.TabIndex = 141
        Me.cbtnSAVEas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnSAVEas, "сохранить как")
        Me.cbtnSAVEas.UseVisualStyleBackColor = True
        '
        'cbtnDO
        '
        Me.cbtnDO.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnDO.AutoCheck = False
        Me.cbtnDO.BackColor = System.Drawing.Color.Transparent
        Me.cbtnDO.Enabled = False
        Me.cbtnDO.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnDO.FlatAppearance.BorderSize = 0
        Me.cbtnDO.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnDO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnDO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnDO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnDO.Image = CType(resources.GetObject("cbtnDO.Image"), System.Drawing.Image)
        Me.cbtnDO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnDO.Location = New System.Drawing.Point(226, 5)
        Me.cbtnDO.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnDO.Name = "cbtnDO"
        Me.cbtnDO.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnDO.Size = New System.Drawing.Size(26, 20)
        Me.cbtnDO.TabIndex = 138
        Me.cbtnDO.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnDO, "вернуть Ctrl+Y")
        Me.cbtnDO.UseVisualStyleBackColor = True
        '
        'cbtnDO2
        '
        Me.cbtnDO2.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnDO2.AutoCheck = False
        Me.cbtnDO2.BackColor = System.Drawing.Color.Transparent
        Me.cbtnDO2.Enabled = False
        Me.cbtnDO2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnDO2.FlatAppearance.BorderSize = 0
        Me.cbtnDO2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnDO2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.cbtnDO2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnDO2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnDO2.Image = CType(resources.GetObject("cbtnDO2.Image"), System.Drawing.Image)
        Me.cbtnDO2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnDO2.Location = New System.Drawing.Point(224, 4)
        Me.cbtnDO2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnDO2.Name = "cbtnDO2"
        Me.cbtnDO2.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnDO2.Size = New System.Drawing.Size(40, 22)
        Me.cbtnDO2.TabIndex = 140
        Me.cbtnDO2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ToolTip1.SetToolTip(Me.cbtnDO2, "Вернуть - Сделать выбор")
        Me.cbtnDO2.UseVisualStyleBackColor = True
        Me.cbtnDO2.Visible = True
        '
        'cbtnRe
        '
        Me.cbtnRe.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnRe.AutoCheck = False
        Me.cbtnRe.BackColor = System.Drawing.Color.Transparent
        Me.cbtnRe.Enabled = False
        Me.cbtnRe.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnRe.FlatAppearance.BorderSize = 0
        Me.cbtnRe.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnRe.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.cbtnRe.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnRe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnRe.Image = CType(resources.GetObject("cbtnRe.Image"), System.Drawing.Image)
        Me.cbtnRe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnRe.Location = New System.Drawing.Point(185, 6)
        Me.cbtnRe.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnRe.Name = "cbtnRe"
        Me.cbtnRe.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnRe.Size = New System.Drawing.Size(26, 20)
        Me.cbtnRe.TabIndex = 137
        Me.ToolTip1.SetToolTip(Me.cbtnRe, "отменить Ctrl+Z")
        Me.cbtnRe.UseVisualStyleBackColor = False
        '
        'cbtnRe2
        '
        Me.cbtnRe2.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnRe2.AutoCheck = False
        Me.cbtnRe2.BackColor = System.Drawing.Color.Transparent
        Me.cbtnRe2.Enabled = False
        Me.cbtnRe2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnRe2.FlatAppearance.BorderSize = 0
        Me.cbtnRe2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnRe2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.cbtnRe2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnRe2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnRe2.Image = CType(resources.GetObject("cbtnRe2.Image"), System.Drawing.Image)
        Me.cbtnRe2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnRe2.Location = New System.Drawing.Point(184, 5)
        Me.cbtnRe2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnRe2.Name = "cbtnRe2"
        Me.cbtnRe2.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnRe2.Size = New System.Drawing.Size(40, 22)
        Me.cbtnRe2.TabIndex = 139
        Me.cbtnRe2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ToolTip1.SetToolTip(Me.cbtnRe2, "Отменить -Сделать выбор")
        Me.cbtnRe2.UseVisualStyleBackColor = True
        '
        'cbtnF1
        '
        Me.cbtnF1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbtnF1.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnF1.AutoCheck = False
        Me.cbtnF1.BackColor = System.Drawing.Color.Transparent
        Me.cbtnF1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnF1.FlatAppearance.BorderSize = 0
        Me.cbtnF1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnF1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnF1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnF1.Image = CType(resources.GetObject("cbtnF1.Image"), System.Drawing.Image)
        Me.cbtnF1.Location = New System.Drawing.Point(828, 1)
        Me.cbtnF1.Margin = New System.Windows.Forms.Padding(0)
        Me.cbtnF1.Name = "cbtnF1"
        Me.cbtnF1.Size = New System.Drawing.Size(35, 25)
        Me.cbtnF1.TabIndex = 136
        Me.cbtnF1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnF1, "Помощь F1")
        Me.cbtnF1.UseVisualStyleBackColor = True
        '
        'cbtnSTA_
        '
        Me.cbtnSTA_.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbtnSTA_.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnSTA_.AutoCheck = False
        Me.cbtnSTA_.BackColor = System.Drawing.Color.Transparent
        Me.cbtnSTA_.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnSTA_.FlatAppearance.BorderSize = 0
        Me.cbtnSTA_.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnSTA_.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnSTA_.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnSTA_.Image = CType(resources.GetObject("cbtnSTA_.Image"), System.Drawing.Image)
        Me.cbtnSTA_.Location = New System.Drawing.Point(867, 1)
        Me.cbtnSTA_.Margin = New System.Windows.Forms.Padding(0)
        Me.cbtnSTA_.Name = "cbtnSTA_"
        Me.cbtnSTA_.Size = New System.Drawing.Size(35, 25)
        Me.cbtnSTA_.TabIndex = 135
        Me.cbtnSTA_.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnSTA_, "скрыть/показать панель статистика")
        Me.cbtnSTA_.UseVisualStyleBackColor = True
        '
        'cbtnEDIT
        '
        Me.cbtnEDIT.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnEDIT.BackColor = System.Drawing.Color.Transparent
        Me.cbtnEDIT.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnEDIT.FlatAppearance.BorderSize = 0
        Me.cbtnEDIT.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.cbtnEDIT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnEDIT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnEDIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnEDIT.Image = CType(resources.GetObject("cbtnEDIT.Image"), System.Drawing.Image)
        Me.cbtnEDIT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnEDIT.Location = New System.Drawing.Point(277, 3)
        Me.cbtnEDIT.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnEDIT.Name = "cbtnEDIT"
        Me.cbtnEDIT.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnEDIT.Size = New System.Drawing.Size(25, 24)
        Me.cbtnEDIT.TabIndex = 69
        Me.cbtnEDIT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnEDIT, "редактор F2 /просмотр Shift+F2")
        Me.cbtnEDIT.UseVisualStyleBackColor = True
        '
        'cbtnPRINT
        '
        Me.cbtnPRINT.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnPRINT.AutoCheck = False
        Me.cbtnPRINT.BackColor = System.Drawing.Color.Transparent
        Me.cbtnPRINT.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnPRINT.FlatAppearance.BorderSize = 0
        Me.cbtnPRINT.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnPRINT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnPRINT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnPRINT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnPRINT.Image = CType(resources.GetObject("cbtnPRINT.Image"), System.Drawing.Image)
        Me.cbtnPRINT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnPRINT.Location = New System.Drawing.Point(136, 3)
        Me.cbtnPRINT.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnPRINT.Name = "cbtnPRINT"
        Me.cbtnPRINT.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnPRINT.Size = New System.Drawing.Size(33, 24)
        Me.cbtnPRINT.TabIndex = 68
        Me.cbtnPRINT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.cbtnPRINT, "подготовка к печати")
        Me.cbtnPRINT.UseVisualStyleBackColor = True
        '
        'cbtnSAVE
        '
        Me.cbtnSAVE.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnSAVE.AutoCheck = False
        Me.cbtnSAVE.BackColor = System.Drawing.Color.Transparent
        Me.cbtnSAVE.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnSAVE.FlatAppearance.BorderSize = 0
        Me.cbtnSAVE.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnSAVE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnSAVE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.cbtnSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnSAVE.Image = CType(resources.GetObject("cbtnSAVE.Image"), System.Drawing.Image)
        Me.cbtnSAVE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbtnSAVE.Location = New System.Drawing.Point(6, 3)
    End Sub

End Class
