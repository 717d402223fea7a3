Partial Class Form2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Label62.Size = New System.Drawing.Size(81, 13)
        Me.Label62.TabIndex = 135
        Me.Label62.Text = "12ч.смен Д/Н:"
        '
        'L_OUN
        '
        Me.L_OUN.AutoSize = True
        Me.L_OUN.BackColor = System.Drawing.Color.Transparent
        Me.L_OUN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OUN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_OUN.Location = New System.Drawing.Point(297, 126)
        Me.L_OUN.Name = "L_OUN"
        Me.L_OUN.Size = New System.Drawing.Size(21, 13)
        Me.L_OUN.TabIndex = 134
        Me.L_OUN.Text = "66"
        '
        'L_Raznica
        '
        Me.L_Raznica.AutoSize = True
        Me.L_Raznica.BackColor = System.Drawing.Color.Transparent
        Me.L_Raznica.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_Raznica.ForeColor = System.Drawing.Color.OrangeRed
        Me.L_Raznica.Location = New System.Drawing.Point(150, 18)
        Me.L_Raznica.Name = "L_Raznica"
        Me.L_Raznica.Size = New System.Drawing.Size(43, 13)
        Me.L_Raznica.TabIndex = 133
        Me.L_Raznica.Text = "(-180)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label61.Location = New System.Drawing.Point(168, 126)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(91, 13)
        Me.Label61.TabIndex = 132
        Me.Label61.Text = "Всего по участку"
        '
        'Label60
        '
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label60.Location = New System.Drawing.Point(530, 37)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(2, 88)
        Me.Label60.TabIndex = 131
        '
        'L_UhH
        '
        Me.L_UhH.AutoSize = True
        Me.L_UhH.BackColor = System.Drawing.Color.Transparent
        Me.L_UhH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_UhH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_UhH.Location = New System.Drawing.Point(493, 105)
        Me.L_UhH.Name = "L_UhH"
        Me.L_UhH.Size = New System.Drawing.Size(28, 13)
        Me.L_UhH.TabIndex = 130
        Me.L_UhH.Text = "180"
        '
        'L_BoH
        '
        Me.L_BoH.AutoSize = True
        Me.L_BoH.BackColor = System.Drawing.Color.Transparent
        Me.L_BoH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_BoH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_BoH.Location = New System.Drawing.Point(292, 88)
        Me.L_BoH.Name = "L_BoH"
        Me.L_BoH.Size = New System.Drawing.Size(28, 13)
        Me.L_BoH.TabIndex = 129
        Me.L_BoH.Text = "180"
        '
        'L_HoH
        '
        Me.L_HoH.AutoSize = True
        Me.L_HoH.BackColor = System.Drawing.Color.Transparent
        Me.L_HoH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_HoH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_HoH.Location = New System.Drawing.Point(291, 53)
        Me.L_HoH.Name = "L_HoH"
        Me.L_HoH.Size = New System.Drawing.Size(28, 13)
        Me.L_HoH.TabIndex = 128
        Me.L_HoH.Text = "180"
        '
        'L_OtkH
        '
        Me.L_OtkH.AutoSize = True
        Me.L_OtkH.BackColor = System.Drawing.Color.Transparent
        Me.L_OtkH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtkH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_OtkH.Location = New System.Drawing.Point(493, 50)
        Me.L_OtkH.Name = "L_OtkH"
        Me.L_OtkH.Size = New System.Drawing.Size(28, 13)
        Me.L_OtkH.TabIndex = 127
        Me.L_OtkH.Text = "180"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.ForeColor = System.Drawing.Color.SlateGray
        Me.Label59.Location = New System.Drawing.Point(484, 105)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(12, 13)
        Me.Label59.TabIndex = 126
        Me.Label59.Text = "/"
        '
        'L_UhD
        '
        Me.L_UhD.AutoSize = True
        Me.L_UhD.BackColor = System.Drawing.Color.Transparent
        Me.L_UhD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_UhD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_UhD.Location = New System.Drawing.Point(465, 104)
        Me.L_UhD.Name = "L_UhD"
        Me.L_UhD.Size = New System.Drawing.Size(21, 13)
        Me.L_UhD.TabIndex = 125
        Me.L_UhD.Text = "22"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.ForeColor = System.Drawing.Color.SlateGray
        Me.Label58.Location = New System.Drawing.Point(484, 50)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(12, 13)
        Me.Label58.TabIndex = 124
        Me.Label58.Text = "/"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.ForeColor = System.Drawing.Color.SlateGray
        Me.Label57.Location = New System.Drawing.Point(285, 88)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(12, 13)
        Me.Label57.TabIndex = 123
        Me.Label57.Text = "/"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.ForeColor = System.Drawing.Color.SlateGray
        Me.Label56.Location = New System.Drawing.Point(284, 53)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(12, 13)
        Me.Label56.TabIndex = 122
        Me.Label56.Text = "/"
        '
        'L_BoD
        '
        Me.L_BoD.AutoSize = True
        Me.L_BoD.BackColor = System.Drawing.Color.Transparent
        Me.L_BoD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_BoD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_BoD.Location = New System.Drawing.Point(265, 88)
        Me.L_BoD.Name = "L_BoD"
        Me.L_BoD.Size = New System.Drawing.Size(21, 13)
        Me.L_BoD.TabIndex = 121
        Me.L_BoD.Text = "22"
        '
        'L_HoD
        '
        Me.L_HoD.AutoSize = True
        Me.L_HoD.BackColor = System.Drawing.Color.Transparent
        Me.L_HoD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_HoD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_HoD.Location = New System.Drawing.Point(265, 53)
        Me.L_HoD.Name = "L_HoD"
        Me.L_HoD.Size = New System.Drawing.Size(21, 13)
        Me.L_HoD.TabIndex = 120
        Me.L_HoD.Text = "22"
        '
        'L_OtkD
        '
        Me.L_OtkD.AutoSize = True
        Me.L_OtkD.BackColor = System.Drawing.Color.Transparent
        Me.L_OtkD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtkD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_OtkD.Location = New System.Drawing.Point(465, 49)
        Me.L_OtkD.Name = "L_OtkD"
        Me.L_OtkD.Size = New System.Drawing.Size(21, 13)
        Me.L_OtkD.TabIndex = 119
        Me.L_OtkD.Text = "22"
        '
        'L_DWY
        '
        Me.L_DWY.AutoSize = True
        Me.L_DWY.BackColor = System.Drawing.Color.Transparent
        Me.L_DWY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DWY.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_DWY.Location = New System.Drawing.Point(93, 126)
        Me.L_DWY.Name = "L_DWY"
        Me.L_DWY.Size = New System.Drawing.Size(21, 13)
        Me.L_DWY.TabIndex = 118
        Me.L_DWY.Text = "22"
        '
        'L_DHr
        '
        Me.L_DHr.AutoSize = True
        Me.L_DHr.BackColor = System.Drawing.Color.Transparent
        Me.L_DHr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DHr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_DHr.Location = New System.Drawing.Point(120, 54)
        Me.L_DHr.Name = "L_DHr"
        Me.L_DHr.Size = New System.Drawing.Size(28, 13)
        Me.L_DHr.TabIndex = 117
        Me.L_DHr.Text = "180"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.ForeColor = System.Drawing.Color.SlateGray
        Me.Label55.Location = New System.Drawing.Point(110, 54)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(12, 13)
        Me.Label55.TabIndex = 116
        Me.Label55.Text = "/"
        '
        'L_DSM
        '
        Me.L_DSM.AutoSize = True
        Me.L_DSM.BackColor = System.Drawing.Color.Transparent
        Me.L_DSM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DSM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_DSM.Location = New System.Drawing.Point(93, 54)
        Me.L_DSM.Name = "L_DSM"
        Me.L_DSM.Size = New System.Drawing.Size(21, 13)
        Me.L_DSM.TabIndex = 115
        Me.L_DSM.Text = "22"
        '
        'L_NHr
        '
        Me.L_NHr.AutoSize = True
        Me.L_NHr.BackColor = System.Drawing.Color.Transparent
        Me.L_NHr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_NHr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_NHr.Location = New System.Drawing.Point(120, 36)
        Me.L_NHr.Name = "L_NHr"
        Me.L_NHr.Size = New System.Drawing.Size(28, 13)
        Me.L_NHr.TabIndex = 114
        Me.L_NHr.Text = "180"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.ForeColor = System.Drawing.Color.SlateGray
        Me.Label54.Location = New System.Drawing.Point(110, 36)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(12, 13)
        Me.Label54.TabIndex = 113
        Me.Label54.Text = "/"
        '
        'L_NSM
        '
        Me.L_NSM.AutoSize = True
        Me.L_NSM.BackColor = System.Drawing.Color.Transparent
        Me.L_NSM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_NSM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_NSM.Location = New System.Drawing.Point(93, 36)
        Me.L_NSM.Name = "L_NSM"
        Me.L_NSM.Size = New System.Drawing.Size(21, 13)
        Me.L_NSM.TabIndex = 112
        Me.L_NSM.Text = "22"
        '
        'L_OHr
        '
        Me.L_OHr.AutoSize = True
        Me.L_OHr.BackColor = System.Drawing.Color.Transparent
        Me.L_OHr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OHr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_OHr.Location = New System.Drawing.Point(120, 18)
        Me.L_OHr.Name = "L_OHr"
        Me.L_OHr.Size = New System.Drawing.Size(28, 13)
        Me.L_OHr.TabIndex = 111
        Me.L_OHr.Text = "180"
        '
        'L_SME
        '
        Me.L_SME.AutoSize = True
        Me.L_SME.BackColor = System.Drawing.Color.Transparent
        Me.L_SME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_SME.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_SME.Location = New System.Drawing.Point(93, 18)
        Me.L_SME.Name = "L_SME"
        Me.L_SME.Size = New System.Drawing.Size(21, 13)
        Me.L_SME.TabIndex = 110
        Me.L_SME.Text = "22"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.ForeColor = System.Drawing.Color.SlateGray
        Me.Label52.Location = New System.Drawing.Point(110, 18)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(12, 13)
        Me.Label52.TabIndex = 109
        Me.Label52.Text = "/"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label48.Location = New System.Drawing.Point(347, 105)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(117, 13)
        Me.Label48.TabIndex = 108
        Me.Label48.Text = "Учебных дней/часов:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label47.Location = New System.Drawing.Point(350, 50)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(114, 13)
        Me.Label47.TabIndex = 107
        Me.Label47.Text = "Календ. дней/часов:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label46.Location = New System.Drawing.Point(193, 88)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(71, 13)
        Me.Label46.TabIndex = 106
        Me.Label46.Text = "Дней/часов:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label45.Location = New System.Drawing.Point(196, 53)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(69, 13)
        Me.Label45.TabIndex = 105
        Me.Label45.Text = "дней/часов:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label44.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label44.Location = New System.Drawing.Point(6, 90)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(87, 13)
        Me.Label44.TabIndex = 104
        Me.Label44.Text = "Дежурств Д/Н:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label42.Location = New System.Drawing.Point(15, 36)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(75, 13)
        Me.Label42.TabIndex = 103
        Me.Label42.Text = "Ночей/часов:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label53.Location = New System.Drawing.Point(29, 126)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(64, 13)
        Me.Label53.TabIndex = 102
        Me.Label53.Text = "Выходных:"
        '
        'Label29
        '
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.Location = New System.Drawing.Point(155, 37)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(2, 88)
        Me.Label29.TabIndex = 101
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 15000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.ReshowDelay = 100
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.ForeColor = System.Drawing.Color.DimGray
        Me.Label84.Location = New System.Drawing.Point(374, 85)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(87, 13)
        Me.Label84.TabIndex = 44
        Me.Label84.Text = "дополнительно"
        '
        'TSCBox_Year
        '
        Me.TSCBox_Year.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TSCBox_Year.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TSCBox_Year.FormattingEnabled = True
        Me.TSCBox_Year.Items.AddRange(New Object() {"2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029"})
        Me.TSCBox_Year.Location = New System.Drawing.Point(40, 31)
        Me.TSCBox_Year.Name = "TSCBox_Year"
        Me.TSCBox_Year.Size = New System.Drawing.Size(53, 21)
        Me.TSCBox_Year.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TSCBox_Year, "год графика")
        '
        'TSTBox_NormaHour1
        '
        Me.TSTBox_NormaHour1.BackColor = System.Drawing.Color.White
        Me.TSTBox_NormaHour1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TSTBox_NormaHour1.ForeColor = System.Drawing.Color.DarkGreen
        Me.TSTBox_NormaHour1.Location = New System.Drawing.Point(56, 59)
        Me.TSTBox_NormaHour1.Name = "TSTBox_NormaHour1"
        Me.TSTBox_NormaHour1.ReadOnly = True
        Me.TSTBox_NormaHour1.Size = New System.Drawing.Size(37, 13)
        Me.TSTBox_NormaHour1.TabIndex = 3
        Me.TSTBox_NormaHour1.TabStop = False
        Me.TSTBox_NormaHour1.Visible = False
        '
        'TSCBox_Monht
        '
        Me.TSCBox_Monht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TSCBox_Monht.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.TSCBox_Monht.FormattingEnabled = True
        Me.TSCBox_Monht.Items.AddRange(New Object() {"январь", "февраль", "март", "апрель", "май", "июнь", "июль", "август", "сентябрь", "октябрь", "ноябрь", "декабрь"})
        Me.TSCBox_Monht.Location = New System.Drawing.Point(5, 7)
        Me.TSCBox_Monht.MaxDropDownItems = 12
        Me.TSCBox_Monht.Name = "TSCBox_Monht"
        Me.TSCBox_Monht.Size = New System.Drawing.Size(88, 21)
        Me.TSCBox_Monht.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TSCBox_Monht, "месяц графика")
        '
        'cbtnboxEdit
        '
        Me.cbtnboxEdit.AutoSize = True
        Me.cbtnboxEdit.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxEdit.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxEdit.FlatAppearance.BorderSize = 0
        Me.cbtnboxEdit.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxEdit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxEdit.Location = New System.Drawing.Point(505, 12)
        Me.cbtnboxEdit.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxEdit.Name = "cbtnboxEdit"
        Me.cbtnboxEdit.Size = New System.Drawing.Size(84, 17)
        Me.cbtnboxEdit.TabIndex = 131
        Me.cbtnboxEdit.Text = "редактор"
        Me.ToolTip1.SetToolTip(Me.cbtnboxEdit, "Открывать график в режиме редактирования")
        Me.cbtnboxEdit.UseVisualStyleBackColor = False
        '
        'cbtnboxFO
        '
        Me.cbtnboxFO.AutoSize = True
        Me.cbtnboxFO.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFO.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxFO.FlatAppearance.BorderSize = 0
        Me.cbtnboxFO.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxFO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxFO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxFO.Location = New System.Drawing.Point(92, 27)
        Me.cbtnboxFO.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxFO.Name = "cbtnboxFO"
        Me.cbtnboxFO.Size = New System.Drawing.Size(57, 17)
        Me.cbtnboxFO.TabIndex = 5
        Me.cbtnboxFO.Text = "отчет"
        Me.ToolTip1.SetToolTip(Me.cbtnboxFO, "Открыть отчет о работе" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "после вывода на печать")
        Me.cbtnboxFO.UseVisualStyleBackColor = False
        '
        'cbtnboxFYearPlan
        '
        Me.cbtnboxFYearPlan.AutoSize = True
        Me.cbtnboxFYearPlan.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFYearPlan.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxFYearPlan.FlatAppearance.BorderSize = 0
        Me.cbtnboxFYearPlan.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFYearPlan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxFYearPlan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxFYearPlan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxFYearPlan.Location = New System.Drawing.Point(6, 49)
        Me.cbtnboxFYearPlan.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxFYearPlan.Name = "cbtnboxFYearPlan"
        Me.cbtnboxFYearPlan.Size = New System.Drawing.Size(83, 17)
        Me.cbtnboxFYearPlan.TabIndex = 3
        Me.cbtnboxFYearPlan.Text = "годовой план"
        Me.ToolTip1.SetToolTip(Me.cbtnboxFYearPlan, "Открыть годовой план техпроцесса" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "после вывода на печать")
        Me.cbtnboxFYearPlan.UseVisualStyleBackColor = False
        '
        'cbtnboxFRJ
        '
        Me.cbtnboxFRJ.AutoSize = True
        Me.cbtnboxFRJ.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFRJ.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxFRJ.FlatAppearance.BorderSize = 0
        Me.cbtnboxFRJ.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFRJ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxFRJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxFRJ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxFRJ.Location = New System.Drawing.Point(92, 5)
        Me.cbtnboxFRJ.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxFRJ.Name = "cbtnboxFRJ"
        Me.cbtnboxFRJ.Size = New System.Drawing.Size(68, 17)
        Me.cbtnboxFRJ.TabIndex = 4
        Me.cbtnboxFRJ.Text = "журналы"
        Me.ToolTip1.SetToolTip(Me.cbtnboxFRJ, "Открыть рабочие журналы ШУ-ВР" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "после вывода на печать")
        Me.cbtnboxFRJ.UseVisualStyleBackColor = False
        '
        'cbtnboxFPlan
        '
        Me.cbtnboxFPlan.AutoSize = True
        Me.cbtnboxFPlan.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFPlan.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxFPlan.FlatAppearance.BorderSize = 0
        Me.cbtnboxFPlan.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFPlan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxFPlan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxFPlan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxFPlan.Location = New System.Drawing.Point(6, 27)
        Me.cbtnboxFPlan.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxFPlan.Name = "cbtnboxFPlan"
        Me.cbtnboxFPlan.Size = New System.Drawing.Size(50, 17)
        Me.cbtnboxFPlan.TabIndex = 2
        Me.cbtnboxFPlan.Text = "план"
        Me.ToolTip1.SetToolTip(Me.cbtnboxFPlan, "Открыть техпроцесс на месяц" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "после вывода на печать")
        Me.cbtnboxFPlan.UseVisualStyleBackColor = False
        '
        'cbtnboxFGrafik
        '
        Me.cbtnboxFGrafik.AutoSize = True
        Me.cbtnboxFGrafik.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFGrafik.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxFGrafik.FlatAppearance.BorderSize = 0
        Me.cbtnboxFGrafik.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxFGrafik.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxFGrafik.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxFGrafik.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxFGrafik.Location = New System.Drawing.Point(6, 5)
        Me.cbtnboxFGrafik.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxFGrafik.Name = "cbtnboxFGrafik"
        Me.cbtnboxFGrafik.Size = New System.Drawing.Size(62, 17)
        Me.cbtnboxFGrafik.TabIndex = 1
        Me.cbtnboxFGrafik.Text = "график"
        Me.ToolTip1.SetToolTip(Me.cbtnboxFGrafik, "Открыть график работы" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "после вывода на печать")
        Me.cbtnboxFGrafik.UseVisualStyleBackColor = False
        '
        'rbtnOptima
        '
        Me.rbtnOptima.AutoSize = True
        Me.rbtnOptima.BackColor = System.Drawing.Color.Transparent
        Me.rbtnOptima.ForeColor = System.Drawing.Color.Gray
        Me.rbtnOptima.Location = New System.Drawing.Point(10, 49)
        Me.rbtnOptima.Name = "rbtnOptima"
        Me.rbtnOptima.Size = New System.Drawing.Size(87, 17)
        Me.rbtnOptima.TabIndex = 121
        Me.rbtnOptima.TabStop = True
        Me.rbtnOptima.Text = "оптимальный"
        Me.ToolTip1.SetToolTip(Me.rbtnOptima, "техпроцесс на месяц в Office - только заполненные графы")
        Me.rbtnOptima.UseVisualStyleBackColor = False
        Me.rbtnOptima.Visible = False
        '
        'rbtnFull
        '
        Me.rbtnFull.AutoSize = True
        Me.rbtnFull.BackColor = System.Drawing.Color.Transparent
        Me.rbtnFull.ForeColor = System.Drawing.Color.Gray
        Me.rbtnFull.Location = New System.Drawing.Point(10, 27)
        Me.rbtnFull.Name = "rbtnFull"
        Me.rbtnFull.Size = New System.Drawing.Size(64, 17)
        Me.rbtnFull.TabIndex = 120
        Me.rbtnFull.TabStop = True
        Me.rbtnFull.Text = "полный"
        Me.ToolTip1.SetToolTip(Me.rbtnFull, "техпроцесс на месяц в Office - все графы")
        Me.rbtnFull.UseVisualStyleBackColor = False
        Me.rbtnFull.Visible = False
        '
        'cbtnboxM
        '
        Me.cbtnboxM.AutoSize = True
        Me.cbtnboxM.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxM.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxM.FlatAppearance.BorderSize = 0
        Me.cbtnboxM.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxM.Location = New System.Drawing.Point(397, 56)
        Me.cbtnboxM.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxM.Name = "cbtnboxM"
        Me.cbtnboxM.Size = New System.Drawing.Size(96, 17)
        Me.cbtnboxM.TabIndex = 126
        Me.cbtnboxM.Text = "масштаб 100%"
        Me.ToolTip1.SetToolTip(Me.cbtnboxM, "Открывать график в масштабе 100%")
        Me.cbtnboxM.UseVisualStyleBackColor = False
        '
        'cbtnboxWHL
        '
        Me.cbtnboxWHL.AutoSize = True
        Me.cbtnboxWHL.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxWHL.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxWHL.FlatAppearance.BorderSize = 0
        Me.cbtnboxWHL.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxWHL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxWHL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxWHL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxWHL.Location = New System.Drawing.Point(397, 34)
        Me.cbtnboxWHL.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxWHL.Name = "cbtnboxWHL"
        Me.cbtnboxWHL.Size = New System.Drawing.Size(90, 17)
        Me.cbtnboxWHL.TabIndex = 125
        Me.cbtnboxWHL.Text = "размер окна"
        Me.ToolTip1.SetToolTip(Me.cbtnboxWHL, "Запоминать размер и положение окна")
        Me.cbtnboxWHL.UseVisualStyleBackColor = False
        '
        'cbtnboxVid1
        '
        Me.cbtnboxVid1.AutoSize = True
        Me.cbtnboxVid1.BackColor = System.Drawing.Color.Transparent
        Me.cbtnboxVid1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnboxVid1.FlatAppearance.BorderSize = 0
        Me.cbtnboxVid1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnboxVid1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnboxVid1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnboxVid1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cbtnboxVid1.Location = New System.Drawing.Point(397, 12)
        Me.cbtnboxVid1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnboxVid1.Name = "cbtnboxVid1"
        Me.cbtnboxVid1.Size = New System.Drawing.Size(99, 17)
        Me.cbtnboxVid1.TabIndex = 124
        Me.cbtnboxVid1.Text = "только график"
        Me.ToolTip1.SetToolTip(Me.cbtnboxVid1, "Открывать только график, без техпроцесса")
        Me.cbtnboxVid1.UseVisualStyleBackColor = False
        '
        'rbtnNo
        '
        Me.rbtnNo.AutoSize = True
        Me.rbtnNo.BackColor = System.Drawing.Color.Transparent
        Me.rbtnNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbtnNo.Location = New System.Drawing.Point(232, 56)
        Me.rbtnNo.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.rbtnNo.Name = "rbtnNo"
        Me.rbtnNo.Size = New System.Drawing.Size(96, 17)
        Me.rbtnNo.TabIndex = 110
        Me.rbtnNo.TabStop = True
        Me.rbtnNo.Text = "не загружать"
        Me.ToolTip1.SetToolTip(Me.rbtnNo, "При запуске график не загружается")
        Me.rbtnNo.UseVisualStyleBackColor = False
        '
        'rbtnLastSave
        '
        Me.rbtnLastSave.AutoSize = True
        Me.rbtnLastSave.BackColor = System.Drawing.Color.Transparent
        Me.rbtnLastSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnLastSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnLastSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbtnLastSave.Location = New System.Drawing.Point(232, 34)
        Me.rbtnLastSave.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.rbtnLastSave.Name = "rbtnLastSave"
        Me.rbtnLastSave.Size = New System.Drawing.Size(145, 17)
        Me.rbtnLastSave.TabIndex = 109
        Me.rbtnLastSave.TabStop = True
        Me.rbtnLastSave.Text = "последний сохраненный"
        Me.ToolTip1.SetToolTip(Me.rbtnLastSave, "При запуске загружается последний сохраненный график")
        Me.rbtnLastSave.UseVisualStyleBackColor = False
        '
        'rbtnTekMonth
        '
        Me.rbtnTekMonth.AutoSize = True
        Me.rbtnTekMonth.BackColor = System.Drawing.Color.Transparent
        Me.rbtnTekMonth.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnTekMonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnTekMonth.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.rbtnTekMonth.Location = New System.Drawing.Point(232, 12)
        Me.rbtnTekMonth.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.rbtnTekMonth.Name = "rbtnTekMonth"
        Me.rbtnTekMonth.Size = New System.Drawing.Size(114, 17)
        Me.rbtnTekMonth.TabIndex = 108
        Me.rbtnTekMonth.TabStop = True
        Me.rbtnTekMonth.Text = "текущего месяца"
        Me.ToolTip1.SetToolTip(Me.rbtnTekMonth, "При запуске загружается график текущего месяца")
        Me.rbtnTekMonth.UseVisualStyleBackColor = False
        '
        'TSCB_KU
        '
        Me.TSCB_KU.DropDownWidth = 200
        Me.TSCB_KU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TSCB_KU.FormattingEnabled = True
        Me.TSCB_KU.Location = New System.Drawing.Point(93, 6)
        Me.TSCB_KU.Name = "TSCB_KU"
        Me.TSCB_KU.Size = New System.Drawing.Size(100, 21)
        Me.TSCB_KU.TabIndex = 117
        Me.ToolTip1.SetToolTip(Me.TSCB_KU, "шаблон техпроцесса околотка")
        '
        'findText
        '
        Me.findText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.findText.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.findText.Location = New System.Drawing.Point(65, 58)
        Me.findText.Name = "findText"
        Me.findText.Size = New System.Drawing.Size(70, 20)
        Me.findText.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.findText, "номер пункта техпроцесса (с точкой)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "или номер техкарты, Enter - поиск")
        '
        'btnT2
        '
        Me.btnT2.Appearance = System.Windows.Forms.Appearance.Button
        Me.btnT2.BackColor = System.Drawing.Color.Transparent
        Me.btnT2.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btnT2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnT2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnT2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnT2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnT2.Location = New System.Drawing.Point(65, 31)
        Me.btnT2.Margin = New System.Windows.Forms.Padding(0)
        Me.btnT2.Name = "btnT2"
        Me.btnT2.Size = New System.Drawing.Size(36, 23)
        Me.btnT2.TabIndex = 19
        Me.btnT2.Text = "ИТО"
        Me.btnT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.btnT2, "при нажатии кнопки выбирается:" & Global.Microsoft.VisualBasic.ChrW(10) & "ИТО - ввод пункта техпроцесса" & Global.Microsoft.VisualBasic.ChrW(10) & "TД - ввод номера техкарты")
        Me.btnT2.UseVisualStyleBackColor = False
        '
        'TrackBar1
        '
        Me.TrackBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TrackBar1.AutoSize = False
        Me.TrackBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.TrackBar1.LargeChange = 3
        Me.TrackBar1.Location = New System.Drawing.Point(843, 701)
        Me.TrackBar1.Maximum = 6
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(110, 20)
        Me.TrackBar1.SmallChange = 3
        Me.TrackBar1.TabIndex = 68
        Me.TrackBar1.TickFrequency = 3
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ToolTip1.SetToolTip(Me.TrackBar1, "Масштаб 100%")
        Me.TrackBar1.Value = 3
        '
        'CBin
        '
        Me.CBin.BackColor = System.Drawing.Color.White
        Me.CBin.DropDownWidth = 400
        Me.CBin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CBin.ForeColor = System.Drawing.Color.Black
        Me.CBin.FormattingEnabled = True
        Me.CBin.Items.AddRange(New Object() {"все", "ПО - №1 инструкция по Планированию и Организации технического обслуживания устройств СЦБ", "ЭП - №2 инструкция по Электропитанию устройств СЦБ", "ОП - №3 инструкция по системам сигнализации Оповещения и приближения Поездов и сист" & _
                        "ем внепоездного контроля скорости", "КСВМ - №4 инструкция кабельные сети и внутренний монтаж", "ЦМ КРЦ-М - Регламент выполнения работ по техническому обслуживанию цифрового моду" & _
                        "ля контроля рельсовых цепей для метрополитенов", "ЛН - №50 основные Нормативы Личного участия ШНС", "ТР - Текущие Работы", "СЖ - работа со СмеЖниками", "ДР - Дополнительные Работы"})
        Me.CBin.Location = New System.Drawing.Point(104, 32)
        Me.CBin.MaxDropDownItems = 12
        Me.CBin.Name = "CBin"
        Me.CBin.Size = New System.Drawing.Size(89, 21)
        Me.CBin.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.CBin, "поиск пункта техпроцесса по инструкции")
        '
        'btnBACK
        '
        Me.btnBACK.BackColor = System.Drawing.Color.Transparent
        Me.btnBACK.FlatAppearance.BorderSize = 0
        Me.btnBACK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(181, Byte), Integer))
        Me.btnBACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBACK.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnBACK.ForeColor = System.Drawing.Color.Gainsboro
        Me.btnBACK.Image = CType(resources.GetObject("btnBACK.Image"), System.Drawing.Image)
        Me.btnBACK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBACK.Location = New System.Drawing.Point(0, 30)
        Me.btnBACK.Margin = New System.Windows.Forms.Padding(1)
        Me.btnBACK.Name = "btnBACK"
        Me.btnBACK.Padding = New System.Windows.Forms.Padding(15, 0, 0, 0)
        Me.btnBACK.Size = New System.Drawing.Size(154, 45)
        Me.btnBACK.TabIndex = 100
        Me.btnBACK.Text = "Назад"
        Me.btnBACK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnBACK, "вернуться к графику")
        Me.btnBACK.UseVisualStyleBackColor = False
        '
        'btnUPData
        '
        Me.btnUPData.BackColor = System.Drawing.Color.Transparent
        Me.btnUPData.FlatAppearance.BorderSize = 0
        Me.btnUPData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnUPData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUPData.Image = CType(resources.GetObject("btnUPData.Image"), System.Drawing.Image)
        Me.btnUPData.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUPData.Location = New System.Drawing.Point(43, 299)
        Me.btnUPData.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUPData.Name = "btnUPData"
        Me.btnUPData.Size = New System.Drawing.Size(85, 70)
        Me.btnUPData.TabIndex = 42
        Me.btnUPData.Text = "Проверка обновления"
        Me.btnUPData.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnUPData.UseVisualStyleBackColor = False
        '
        'btnAktiv
        '
        Me.btnAktiv.BackColor = System.Drawing.Color.Transparent
        Me.btnAktiv.FlatAppearance.BorderSize = 0
        Me.btnAktiv.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnAktiv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAktiv.Image = CType(resources.GetObject("btnAktiv.Image"), System.Drawing.Image)
        Me.btnAktiv.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAktiv.Location = New System.Drawing.Point(43, 216)
        Me.btnAktiv.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAktiv.Name = "btnAktiv"
        Me.btnAktiv.Size = New System.Drawing.Size(85, 70)
        Me.btnAktiv.TabIndex = 41
        Me.btnAktiv.Text = "Активация"
        Me.btnAktiv.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAktiv.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.FlatAppearance.BorderSize = 0
        Me.btnHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.Location = New System.Drawing.Point(43, 133)
        Me.btnHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(85, 70)
        Me.btnHelp.TabIndex = 40
        Me.btnHelp.Text = "Помощь"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'btnKO
        '
        Me.btnKO.BackColor = System.Drawing.Color.Transparent
        Me.btnKO.FlatAppearance.BorderSize = 0
        Me.btnKO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnKO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKO.Image = CType(resources.GetObject("btnKO.Image"), System.Drawing.Image)
        Me.btnKO.Location = New System.Drawing.Point(945, 85)
        Me.btnKO.Name = "btnKO"
        Me.btnKO.Size = New System.Drawing.Size(11, 11)
        Me.btnKO.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.btnKO, "очистить результаты поиска и проверки")
        Me.btnKO.UseVisualStyleBackColor = False
        '
        'btnI
        '
        Me.btnI.BackColor = System.Drawing.Color.Transparent
        Me.btnI.FlatAppearance.BorderSize = 0
    End Sub

End Class
