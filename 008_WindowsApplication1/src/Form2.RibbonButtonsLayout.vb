Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        btnI.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnI.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnI.Image = CType(resources.GetObject("btnI.Image"), System.Drawing.Image)
        btnI.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnI.Location = New System.Drawing.Point(973, 5)
        btnI.Margin = New System.Windows.Forms.Padding(0)
        btnI.Name = "btnI"
        btnI.Size = New System.Drawing.Size(40, 65)
        btnI.TabIndex = 64
        btnI.Text = "список"
        btnI.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.btnI, "список инструкций")
        btnI.UseVisualStyleBackColor = False
        '
        'btnTPK6
        '
        btnTPK6.BackColor = System.Drawing.Color.Transparent
        btnTPK6.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        btnTPK6.FlatAppearance.BorderSize = 0
        btnTPK6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnTPK6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnTPK6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnTPK6.Image = CType(resources.GetObject("btnTPK6.Image"), System.Drawing.Image)
        btnTPK6.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnTPK6.Location = New System.Drawing.Point(1010, 5)
        btnTPK6.Margin = New System.Windows.Forms.Padding(0)
        btnTPK6.Name = "btnTPK6"
        btnTPK6.Size = New System.Drawing.Size(65, 70)
        btnTPK6.TabIndex = 63
        btnTPK6.Text = "План"
        btnTPK6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnTPK6, "Проверка наличия" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "незапланированных пунктов" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "годового техпроцесса  ")
        btnTPK6.UseVisualStyleBackColor = False
        btnTPK6.Visible = False
        '
        'btnTPK5
        '
        btnTPK5.BackColor = System.Drawing.Color.Transparent
        btnTPK5.FlatAppearance.BorderSize = 0
        btnTPK5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnTPK5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnTPK5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnTPK5.Image = CType(resources.GetObject("btnTPK5.Image"), System.Drawing.Image)
        btnTPK5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnTPK5.Location = New System.Drawing.Point(929, 5)
        btnTPK5.Margin = New System.Windows.Forms.Padding(0)
        btnTPK5.Name = "btnTPK5"
        btnTPK5.Size = New System.Drawing.Size(68, 70)
        btnTPK5.TabIndex = 62
        btnTPK5.Text = "Нет смены"
        btnTPK5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnTPK5, "проверка наличия смены на установленный техпроцесс")
        btnTPK5.UseVisualStyleBackColor = False
        btnTPK5.Visible = False
        '
        'btnTPK4
        '
        btnTPK4.BackColor = System.Drawing.Color.Transparent
        btnTPK4.FlatAppearance.BorderSize = 0
        btnTPK4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnTPK4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnTPK4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnTPK4.Image = CType(resources.GetObject("btnTPK4.Image"), System.Drawing.Image)
        btnTPK4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnTPK4.Location = New System.Drawing.Point(848, 5)
        btnTPK4.Margin = New System.Windows.Forms.Padding(0)
        btnTPK4.Name = "btnTPK4"
        btnTPK4.Size = New System.Drawing.Size(68, 70)
        btnTPK4.TabIndex = 62
        btnTPK4.Text = "Пустая смена"
        btnTPK4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnTPK4, "проверка наличия техпроцесса на установленную смену")
        btnTPK4.UseVisualStyleBackColor = False
        btnTPK4.Visible = False
        '
        'btnTPK3
        '
        btnTPK3.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        btnTPK3.FlatAppearance.BorderSize = 0
        btnTPK3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnTPK3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnTPK3.Image = CType(resources.GetObject("btnTPK3.Image"), System.Drawing.Image)
        btnTPK3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnTPK3.Location = New System.Drawing.Point(849, 54)
        btnTPK3.Name = "btnTPK3"
        btnTPK3.Size = New System.Drawing.Size(105, 21)
        btnTPK3.TabIndex = 54
        btnTPK3.Text = "план"
        Me.ToolTip1.SetToolTip(btnTPK3, "Проверка наличия незапланированных пунктов годового техпроцесса ")
        btnTPK3.UseVisualStyleBackColor = True
        '
        'btnTPK2
        '
        btnTPK2.FlatAppearance.BorderSize = 0
        btnTPK2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnTPK2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnTPK2.Image = CType(resources.GetObject("btnTPK2.Image"), System.Drawing.Image)
        btnTPK2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnTPK2.Location = New System.Drawing.Point(849, 29)
        btnTPK2.Name = "btnTPK2"
        btnTPK2.Size = New System.Drawing.Size(105, 21)
        btnTPK2.TabIndex = 53
        btnTPK2.Text = "нет   смены"
        btnTPK2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(btnTPK2, "проверка наличия смены на установленный техпроцесс")
        btnTPK2.UseVisualStyleBackColor = True
        '
        'btnTPK1
        '
        btnTPK1.FlatAppearance.BorderSize = 0
        btnTPK1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnTPK1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnTPK1.Image = CType(resources.GetObject("btnTPK1.Image"), System.Drawing.Image)
        btnTPK1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnTPK1.Location = New System.Drawing.Point(849, 5)
        btnTPK1.Name = "btnTPK1"
        btnTPK1.Size = New System.Drawing.Size(105, 21)
        btnTPK1.TabIndex = 52
        btnTPK1.Text = "пустая смена"
        btnTPK1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(btnTPK1, "проверка наличия техпроцесса на установленную смену")
        btnTPK1.UseVisualStyleBackColor = True
        '
        'btnViewOkolotok
        '
        btnViewOkolotok.BackColor = System.Drawing.Color.Transparent
        btnViewOkolotok.FlatAppearance.BorderSize = 0
        btnViewOkolotok.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnViewOkolotok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnViewOkolotok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnViewOkolotok.Image = CType(resources.GetObject("btnViewOkolotok.Image"), System.Drawing.Image)
        btnViewOkolotok.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnViewOkolotok.Location = New System.Drawing.Point(757, 5)
        btnViewOkolotok.Margin = New System.Windows.Forms.Padding(0)
        btnViewOkolotok.Name = "btnViewOkolotok"
        btnViewOkolotok.Size = New System.Drawing.Size(72, 70)
        btnViewOkolotok.TabIndex = 49
        btnViewOkolotok.Text = "Околоток"
        btnViewOkolotok.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnViewOkolotok, "посмотреть техпроцесс на месяц по околотку Ctrl+I")
        btnViewOkolotok.UseVisualStyleBackColor = False
        '
        'btnViewDay
        '
        btnViewDay.BackColor = System.Drawing.Color.Transparent
        btnViewDay.FlatAppearance.BorderSize = 0
        btnViewDay.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnViewDay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnViewDay.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnViewDay.Image = CType(resources.GetObject("btnViewDay.Image"), System.Drawing.Image)
        btnViewDay.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnViewDay.Location = New System.Drawing.Point(676, 5)
        btnViewDay.Margin = New System.Windows.Forms.Padding(0)
        btnViewDay.Name = "btnViewDay"
        btnViewDay.Size = New System.Drawing.Size(68, 70)
        btnViewDay.TabIndex = 48
        btnViewDay.Text = "День"
        btnViewDay.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnViewDay, "посмотреть техпроцесс участка на день Ctrl+D")
        btnViewDay.UseVisualStyleBackColor = False
        '
        'btnViewMonth
        '
        btnViewMonth.BackColor = System.Drawing.Color.Transparent
        btnViewMonth.FlatAppearance.BorderSize = 0
        btnViewMonth.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnViewMonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnViewMonth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnViewMonth.Image = CType(resources.GetObject("btnViewMonth.Image"), System.Drawing.Image)
        btnViewMonth.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnViewMonth.Location = New System.Drawing.Point(595, 5)
        btnViewMonth.Margin = New System.Windows.Forms.Padding(0)
        btnViewMonth.Name = "btnViewMonth"
        btnViewMonth.Size = New System.Drawing.Size(68, 70)
        btnViewMonth.TabIndex = 47
        btnViewMonth.Text = "Месяц"
        btnViewMonth.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnViewMonth, "посмотреть техпроцесс участка на месяц Ctrl+M")
        btnViewMonth.UseVisualStyleBackColor = False
        '
        'btnReport
        '
        btnReport.BackColor = System.Drawing.Color.Transparent
        btnReport.FlatAppearance.BorderSize = 0
        btnReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnReport.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnReport.ForeColor = System.Drawing.Color.Black
        btnReport.Image = CType(resources.GetObject("btnReport.Image"), System.Drawing.Image)
        btnReport.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnReport.Location = New System.Drawing.Point(414, 5)
        btnReport.Margin = New System.Windows.Forms.Padding(0)
        btnReport.Name = "btnReport"
        btnReport.Size = New System.Drawing.Size(68, 70)
        btnReport.TabIndex = 46
        btnReport.Text = "Отчет"
        btnReport.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnReport, "Редактор Отчета о работе" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        btnReport.UseVisualStyleBackColor = False
        '
        'btnFind
        '
        btnFind.BackColor = System.Drawing.Color.Transparent
        btnFind.FlatAppearance.BorderSize = 0
        btnFind.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnFind.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnFind.Image = CType(resources.GetObject("btnFind.Image"), System.Drawing.Image)
        btnFind.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnFind.Location = New System.Drawing.Point(505, 5)
        btnFind.Margin = New System.Windows.Forms.Padding(0)
        btnFind.Name = "btnFind"
        btnFind.Size = New System.Drawing.Size(68, 70)
        btnFind.TabIndex = 44
        btnFind.Text = "ПОИСК"
        btnFind.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnFind, "Расширенный Поиск " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "пунктов техпроцесса Ctrl+F")
        btnFind.UseVisualStyleBackColor = False
        '
        'btnDayTP
        '
        btnDayTP.BackColor = System.Drawing.Color.Transparent
        btnDayTP.FlatAppearance.BorderSize = 0
        btnDayTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnDayTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnDayTP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnDayTP.Image = CType(resources.GetObject("btnDayTP.Image"), System.Drawing.Image)
        btnDayTP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnDayTP.Location = New System.Drawing.Point(324, 5)
        btnDayTP.Margin = New System.Windows.Forms.Padding(0)
        btnDayTP.Name = "btnDayTP"
        btnDayTP.Size = New System.Drawing.Size(68, 70)
        btnDayTP.TabIndex = 43
        btnDayTP.Text = "Смены"
        btnDayTP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnDayTP, "Редактор техпроцесса на день Ctrl+T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Редактор техпроцесса на день, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "можно выбрать не более 10и" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "пунктов на каждый " & _
                "околоток")
        btnDayTP.UseVisualStyleBackColor = False
        '
        'btnYearTP
        '
        btnYearTP.BackColor = System.Drawing.Color.Transparent
        btnYearTP.FlatAppearance.BorderSize = 0
        btnYearTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnYearTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnYearTP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnYearTP.Image = CType(resources.GetObject("btnYearTP.Image"), System.Drawing.Image)
        btnYearTP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnYearTP.Location = New System.Drawing.Point(243, 5)
        btnYearTP.Margin = New System.Windows.Forms.Padding(0)
        btnYearTP.Name = "btnYearTP"
        btnYearTP.Size = New System.Drawing.Size(68, 70)
        btnYearTP.TabIndex = 42
        btnYearTP.Text = "Годовой"
        btnYearTP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnYearTP, "Годовой техпроцесс Ctrl+G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Редактор годового плана" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "выполнения техпроцесса." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Можно создать для каждой" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "станции свой.")
        btnYearTP.UseVisualStyleBackColor = False
        '
        'btnBasaUstr
        '
        btnBasaUstr.BackColor = System.Drawing.Color.Transparent
        btnBasaUstr.FlatAppearance.BorderSize = 0
        btnBasaUstr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnBasaUstr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnBasaUstr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnBasaUstr.Image = CType(resources.GetObject("btnBasaUstr.Image"), System.Drawing.Image)
        btnBasaUstr.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnBasaUstr.Location = New System.Drawing.Point(81, 5)
        btnBasaUstr.Margin = New System.Windows.Forms.Padding(0)
        btnBasaUstr.Name = "btnBasaUstr"
        btnBasaUstr.Size = New System.Drawing.Size(72, 70)
        btnBasaUstr.TabIndex = 41
        btnBasaUstr.Text = "База устройств"
        btnBasaUstr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnBasaUstr, "База устройств участка" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Внесите данные по устройсвам," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "для дальнейшего использования" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при со" & _
                "ставлении месячного " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "план-графика техпроцесса")
        btnBasaUstr.UseVisualStyleBackColor = False
        '
        'btnTempTP
        '
        btnTempTP.BackColor = System.Drawing.Color.Transparent
        btnTempTP.FlatAppearance.BorderSize = 0
        btnTempTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnTempTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnTempTP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnTempTP.ForeColor = System.Drawing.Color.Black
        btnTempTP.Image = CType(resources.GetObject("btnTempTP.Image"), System.Drawing.Image)
        btnTempTP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnTempTP.Location = New System.Drawing.Point(169, 5)
        btnTempTP.Margin = New System.Windows.Forms.Padding(0)
        btnTempTP.Name = "btnTempTP"
        btnTempTP.Size = New System.Drawing.Size(62, 70)
        btnTempTP.TabIndex = 40
        btnTempTP.Text = "Шаблон"
        btnTempTP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnTempTP, "Редактор шаблонов техпроцесса" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Выбирете только те пункты" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "которые используете на своём" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "уча" & _
                "стке")
        btnTempTP.UseVisualStyleBackColor = False
        '
        'btnKolTP
        '
        btnKolTP.BackColor = System.Drawing.Color.Transparent
        btnKolTP.FlatAppearance.BorderSize = 0
        btnKolTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnKolTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnKolTP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        btnKolTP.Image = CType(resources.GetObject("btnKolTP.Image"), System.Drawing.Image)
        btnKolTP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnKolTP.Location = New System.Drawing.Point(6, 5)
        btnKolTP.Margin = New System.Windows.Forms.Padding(0)
        btnKolTP.Name = "btnKolTP"
        btnKolTP.Size = New System.Drawing.Size(68, 70)
        btnKolTP.TabIndex = 34
        btnKolTP.Text = "Список тех.проц"
        btnKolTP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnKolTP, "список  техпроцессов" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "используемых на участке" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Если вы обслуживаете несколько" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "с" & _
                "танций, создайте для каждой" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "свой техпроцесс")
        btnKolTP.UseVisualStyleBackColor = False
        '
        'btnSETprint
        '
        btnSETprint.BackColor = System.Drawing.Color.Transparent
        btnSETprint.FlatAppearance.BorderSize = 0
        btnSETprint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        btnSETprint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnSETprint.Image = CType(resources.GetObject("btnSETprint.Image"), System.Drawing.Image)
        btnSETprint.Location = New System.Drawing.Point(893, 85)
        btnSETprint.Name = "btnSETprint"
        btnSETprint.Size = New System.Drawing.Size(11, 11)
        btnSETprint.TabIndex = 129
        Me.ToolTip1.SetToolTip(btnSETprint, "дополнительные настройки вывода на печать")
        btnSETprint.UseVisualStyleBackColor = False
        btnSETprint.Visible = False
        '
        'btnSetSaveS
        '
        btnSetSaveS.BackColor = System.Drawing.Color.Transparent
        btnSetSaveS.FlatAppearance.BorderSize = 0
        btnSetSaveS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnSetSaveS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnSetSaveS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btnSetSaveS.Image = CType(resources.GetObject("btnSetSaveS.Image"), System.Drawing.Image)
        btnSetSaveS.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnSetSaveS.Location = New System.Drawing.Point(9, 9)
        btnSetSaveS.Margin = New System.Windows.Forms.Padding(0)
        btnSetSaveS.Name = "btnSetSaveS"
        btnSetSaveS.Size = New System.Drawing.Size(25, 25)
        btnSetSaveS.TabIndex = 128
        btnSetSaveS.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnSetSaveS, "Сохранить настройки")
        btnSetSaveS.UseVisualStyleBackColor = False
        btnSetSaveS.Visible = False
        '
        'btnCOLORs
        '
        btnCOLORs.BackColor = System.Drawing.Color.Transparent
        btnCOLORs.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        btnCOLORs.FlatAppearance.BorderSize = 0
        btnCOLORs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnCOLORs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnCOLORs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btnCOLORs.Image = CType(resources.GetObject("btnCOLORs.Image"), System.Drawing.Image)
        btnCOLORs.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnCOLORs.Location = New System.Drawing.Point(9, 50)
        btnCOLORs.Margin = New System.Windows.Forms.Padding(0)
        btnCOLORs.Name = "btnCOLORs"
        btnCOLORs.Size = New System.Drawing.Size(25, 25)
        btnCOLORs.TabIndex = 127
        btnCOLORs.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnCOLORs, "Выбор" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Цветовая тема")
        btnCOLORs.UseVisualStyleBackColor = False
        btnCOLORs.Visible = False
        '
        'btnCOLOR
        '
        btnCOLOR.BackColor = System.Drawing.Color.Transparent
        btnCOLOR.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        btnCOLOR.FlatAppearance.BorderSize = 0
        btnCOLOR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnCOLOR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnCOLOR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btnCOLOR.Image = CType(resources.GetObject("btnCOLOR.Image"), System.Drawing.Image)
        btnCOLOR.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnCOLOR.Location = New System.Drawing.Point(7, 5)
        btnCOLOR.Margin = New System.Windows.Forms.Padding(0)
        btnCOLOR.Name = "btnCOLOR"
        btnCOLOR.Size = New System.Drawing.Size(68, 75)
        btnCOLOR.TabIndex = 126
        btnCOLOR.Text = "Цветовая тема"
        btnCOLOR.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnCOLOR, "Выбор" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Цветовая тема")
        btnCOLOR.UseVisualStyleBackColor = False
        btnCOLOR.Visible = False
        '
        'btnSetSAVE
        '
        btnSetSAVE.BackColor = System.Drawing.Color.Transparent
        btnSetSAVE.FlatAppearance.BorderSize = 0
        btnSetSAVE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnSetSAVE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnSetSAVE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btnSetSAVE.Image = CType(resources.GetObject("btnSetSAVE.Image"), System.Drawing.Image)
        btnSetSAVE.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnSetSAVE.Location = New System.Drawing.Point(80, 5)
        btnSetSAVE.Margin = New System.Windows.Forms.Padding(0)
        btnSetSAVE.Name = "btnSetSAVE"
        btnSetSAVE.Size = New System.Drawing.Size(72, 75)
        btnSetSAVE.TabIndex = 34
        btnSetSAVE.Text = "Применить настройки"
        btnSetSAVE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnSetSAVE, "Сохранить настройки")
        btnSetSAVE.UseVisualStyleBackColor = False
        '
        'btnSet_dop
        '
        btnSet_dop.BackColor = System.Drawing.Color.Transparent
        btnSet_dop.FlatAppearance.BorderSize = 0
        btnSet_dop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        btnSet_dop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnSet_dop.Image = CType(resources.GetObject("btnSet_dop.Image"), System.Drawing.Image)
        btnSet_dop.Location = New System.Drawing.Point(707, 85)
        btnSet_dop.Name = "btnSet_dop"
        btnSet_dop.Size = New System.Drawing.Size(11, 11)
        btnSet_dop.TabIndex = 127
        Me.ToolTip1.SetToolTip(btnSet_dop, "дополнительные настройки")
        btnSet_dop.UseVisualStyleBackColor = False
        '
        'cbtnSV1
        '
        cbtnSV1.Appearance = System.Windows.Forms.Appearance.Button
        cbtnSV1.BackColor = System.Drawing.Color.Transparent
        cbtnSV1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        cbtnSV1.FlatAppearance.BorderSize = 0
        cbtnSV1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        cbtnSV1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        cbtnSV1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        cbtnSV1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        cbtnSV1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cbtnSV1.Image = CType(resources.GetObject("cbtnSV1.Image"), System.Drawing.Image)
        cbtnSV1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cbtnSV1.Location = New System.Drawing.Point(912, 5)
        cbtnSV1.Margin = New System.Windows.Forms.Padding(0)
        cbtnSV1.Name = "cbtnSV1"
        cbtnSV1.Size = New System.Drawing.Size(61, 23)
        cbtnSV1.TabIndex = 123
        cbtnSV1.Text = "Е"
        cbtnSV1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        cbtnSV1.ThreeState = True
        Me.ToolTip1.SetToolTip(cbtnSV1, "ON - Выводит на сетке графика букву Е (выходной)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "OFF - Пустое поле на сетке графика вместо вы" & _
                "ходного" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Среднее положение - Выводит на сетке графика " & _
                " затененную букву Е (выходной)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        cbtnSV1.UseVisualStyleBackColor = False
        cbtnSV1.Visible = False
        '
        'cbtnboxNSmena
        '
        cbtnboxNSmena.BackColor = System.Drawing.Color.Transparent
        cbtnboxNSmena.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        cbtnboxNSmena.FlatAppearance.BorderSize = 0
        cbtnboxNSmena.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        cbtnboxNSmena.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        cbtnboxNSmena.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        cbtnboxNSmena.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cbtnboxNSmena.Image = CType(resources.GetObject("cbtnboxNSmena.Image"), System.Drawing.Image)
        cbtnboxNSmena.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cbtnboxNSmena.Location = New System.Drawing.Point(917, 30)
        cbtnboxNSmena.Margin = New System.Windows.Forms.Padding(0)
        cbtnboxNSmena.Name = "cbtnboxNSmena"
        cbtnboxNSmena.Size = New System.Drawing.Size(56, 23)
        cbtnboxNSmena.TabIndex = 122
        cbtnboxNSmena.Text = "8..."
        cbtnboxNSmena.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(cbtnboxNSmena, "Возможность ставить смены с неполным часом, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "работникам с " & _
                "режимом работы без обеда " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(только при смешанном составе участка)" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        cbtnboxNSmena.UseVisualStyleBackColor = True
        '
        'rbtnVid2
        '
        rbtnVid2.Appearance = System.Windows.Forms.Appearance.Button
        rbtnVid2.BackColor = System.Drawing.Color.Transparent
        rbtnVid2.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        rbtnVid2.FlatAppearance.BorderSize = 0
        rbtnVid2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        rbtnVid2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        rbtnVid2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        rbtnVid2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        rbtnVid2.Image = CType(resources.GetObject("rbtnVid2.Image"), System.Drawing.Image)
        rbtnVid2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        rbtnVid2.Location = New System.Drawing.Point(67, 5)
        rbtnVid2.Margin = New System.Windows.Forms.Padding(1)
        rbtnVid2.Name = "rbtnVid2"
        rbtnVid2.Size = New System.Drawing.Size(73, 72)
        rbtnVid2.TabIndex = 115
        rbtnVid2.TabStop = True
        rbtnVid2.Text = "график, техпроцесс"
        rbtnVid2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        rbtnVid2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(rbtnVid2, "Вид график и техпроцесс")
        rbtnVid2.UseVisualStyleBackColor = False
        '
        'rbtnVid1
        '
        rbtnVid1.Appearance = System.Windows.Forms.Appearance.Button
        rbtnVid1.BackColor = System.Drawing.Color.Transparent
        rbtnVid1.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        rbtnVid1.FlatAppearance.BorderSize = 0
        rbtnVid1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        rbtnVid1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        rbtnVid1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        rbtnVid1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        rbtnVid1.Image = CType(resources.GetObject("rbtnVid1.Image"), System.Drawing.Image)
        rbtnVid1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        rbtnVid1.Location = New System.Drawing.Point(6, 5)
        rbtnVid1.Margin = New System.Windows.Forms.Padding(1)
        rbtnVid1.Name = "rbtnVid1"
        rbtnVid1.Size = New System.Drawing.Size(61, 72)
        rbtnVid1.TabIndex = 114
        rbtnVid1.TabStop = True
        rbtnVid1.Text = "только график"
        rbtnVid1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        rbtnVid1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(rbtnVid1, "Вид только график")
        rbtnVid1.UseVisualStyleBackColor = False
        '
        'cbtn_TK_set
        '
        cbtn_TK_set.Appearance = System.Windows.Forms.Appearance.Button
        cbtn_TK_set.AutoCheck = False
        cbtn_TK_set.BackColor = System.Drawing.Color.Transparent
        cbtn_TK_set.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        cbtn_TK_set.FlatAppearance.BorderSize = 0
        cbtn_TK_set.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        cbtn_TK_set.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        cbtn_TK_set.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        cbtn_TK_set.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cbtn_TK_set.Image = CType(resources.GetObject("cbtn_TK_set.Image"), System.Drawing.Image)
        cbtn_TK_set.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        cbtn_TK_set.Location = New System.Drawing.Point(151, 5)
        cbtn_TK_set.Margin = New System.Windows.Forms.Padding(0)
        cbtn_TK_set.Name = "cbtn_TK_set"
        cbtn_TK_set.Size = New System.Drawing.Size(64, 75)
        cbtn_TK_set.TabIndex = 111
        cbtn_TK_set.Text = "трудовой кодекс"
        cbtn_TK_set.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        cbtn_TK_set.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(cbtn_TK_set, "Настройки уровня ограничений" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "согласно Трудового законодательства")
        cbtn_TK_set.UseVisualStyleBackColor = True
        '
        'cbtnboxATP
        '
        cbtnboxATP.BackColor = System.Drawing.Color.Transparent
        cbtnboxATP.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        cbtnboxATP.FlatAppearance.BorderSize = 0
        cbtnboxATP.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        cbtnboxATP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        cbtnboxATP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        cbtnboxATP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        cbtnboxATP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        cbtnboxATP.Image = CType(resources.GetObject("cbtnboxATP.Image"), System.Drawing.Image)
        cbtnboxATP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        cbtnboxATP.Location = New System.Drawing.Point(917, 52)
        cbtnboxATP.Margin = New System.Windows.Forms.Padding(0)
        cbtnboxATP.Name = "cbtnboxATP"
        cbtnboxATP.Size = New System.Drawing.Size(56, 23)
        cbtnboxATP.TabIndex = 104
        cbtnboxATP.Text = "ТП"
        cbtnboxATP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(cbtnboxATP, "Автоматическая смена " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "техпроцесса околотка" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при составлении графика")
        cbtnboxATP.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Button2.BackColor = System.Drawing.Color.Transparent
        Button2.FlatAppearance.BorderSize = 0
        Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Button2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Button2.Location = New System.Drawing.Point(420, 5)
        Button2.Margin = New System.Windows.Forms.Padding(0)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(83, 70)
        Button2.TabIndex = 72
        Button2.Text = "Справочники"
        Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Button2, "Сбой техпроцесса" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Если при загрузке файла-графика" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "старой версии у Ва" & _
                "с сбилась основная база" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ТЕХПРОЦЕССА - нажмите эту кнопку" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Button2.UseVisualStyleBackColor = False
        '
        'btnWarmTP
        '
        btnWarmTP.BackColor = System.Drawing.Color.Transparent
        btnWarmTP.FlatAppearance.BorderSize = 0
        btnWarmTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnWarmTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnWarmTP.Image = CType(resources.GetObject("btnWarmTP.Image"), System.Drawing.Image)
        btnWarmTP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnWarmTP.Location = New System.Drawing.Point(794, 5)
        btnWarmTP.Margin = New System.Windows.Forms.Padding(0)
        btnWarmTP.Name = "btnWarmTP"
        btnWarmTP.Size = New System.Drawing.Size(80, 70)
        btnWarmTP.TabIndex = 71
        btnWarmTP.Text = "Сбой техпроцесса"
        btnWarmTP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnWarmTP, "Сбой техпроцесса" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Если при загрузке файла-графика" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "старой версии у Ва" & _
                "с сбилась основная база" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ТЕХПРОЦЕССА - нажмите эту кнопку" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        btnWarmTP.UseVisualStyleBackColor = False
        '
        'btnTKInstr
        '
        btnTKInstr.BackColor = System.Drawing.Color.Transparent
        btnTKInstr.FlatAppearance.BorderSize = 0
        btnTKInstr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnTKInstr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnTKInstr.Image = CType(resources.GetObject("btnTKInstr.Image"), System.Drawing.Image)
        btnTKInstr.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnTKInstr.Location = New System.Drawing.Point(613, 5)
        btnTKInstr.Margin = New System.Windows.Forms.Padding(0)
        btnTKInstr.Name = "btnTKInstr"
        btnTKInstr.Size = New System.Drawing.Size(68, 70)
        btnTKInstr.TabIndex = 68
        btnTKInstr.Text = "Трудовой Кодекс"
        btnTKInstr.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnTKInstr, "трудовой кодекс РФ")
        btnTKInstr.UseVisualStyleBackColor = False
        '
        'btnBasaData
        '
        btnBasaData.BackColor = System.Drawing.Color.Transparent
        btnBasaData.FlatAppearance.BorderSize = 0
        btnBasaData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnBasaData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnBasaData.Image = CType(resources.GetObject("btnBasaData.Image"), System.Drawing.Image)
        btnBasaData.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnBasaData.Location = New System.Drawing.Point(518, 5)
        btnBasaData.Margin = New System.Windows.Forms.Padding(0)
        btnBasaData.Name = "btnBasaData"
        btnBasaData.Size = New System.Drawing.Size(78, 70)
        btnBasaData.TabIndex = 66
        btnBasaData.Text = "База программы"
        btnBasaData.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnBasaData, "Резервное копирование" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Создание резервной копии базы" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "данных программы для последующего" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "восст" & _
                "ановления в случае сбоя")
        btnBasaData.UseVisualStyleBackColor = False
        '
        'btnCalL
        '
        btnCalL.BackColor = System.Drawing.Color.Transparent
        btnCalL.FlatAppearance.BorderSize = 0
        btnCalL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnCalL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnCalL.Image = CType(resources.GetObject("btnCalL.Image"), System.Drawing.Image)
        btnCalL.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnCalL.Location = New System.Drawing.Point(701, 5)
        btnCalL.Margin = New System.Windows.Forms.Padding(0)
        btnCalL.Name = "btnCalL"
        btnCalL.Size = New System.Drawing.Size(71, 70)
        btnCalL.TabIndex = 47
        btnCalL.Text = "Календарь планов"
        btnCalL.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnCalL, "Календарь планов" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Планируйте свои мероприятия," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "со" & _
                "стовляйте расписание личных дел" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Независимая от Grafik+ программа")
        btnCalL.UseVisualStyleBackColor = False
        '
        'btnKomTren
        '
        btnKomTren.BackColor = System.Drawing.Color.Transparent
        btnKomTren.FlatAppearance.BorderSize = 0
        btnKomTren.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnKomTren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnKomTren.Image = CType(resources.GetObject("btnKomTren.Image"), System.Drawing.Image)
        btnKomTren.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnKomTren.Location = New System.Drawing.Point(333, 5)
        btnKomTren.Margin = New System.Windows.Forms.Padding(0)
        btnKomTren.Name = "btnKomTren"
        btnKomTren.Size = New System.Drawing.Size(82, 70)
        btnKomTren.TabIndex = 43
        btnKomTren.Text = "График смежники+"
        btnKomTren.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnKomTren, "редактор графика Комиссинных осмотров" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и тренировочных с ДСЦП + прочие графики работ")
        btnKomTren.UseVisualStyleBackColor = False
        '
        'btnHoliday
        '
        btnHoliday.BackColor = System.Drawing.Color.Transparent
        btnHoliday.FlatAppearance.BorderSize = 0
        btnHoliday.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnHoliday.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnHoliday.Image = CType(resources.GetObject("btnHoliday.Image"), System.Drawing.Image)
        btnHoliday.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnHoliday.Location = New System.Drawing.Point(243, 5)
        btnHoliday.Margin = New System.Windows.Forms.Padding(0)
        btnHoliday.Name = "btnHoliday"
        btnHoliday.Size = New System.Drawing.Size(70, 70)
        btnHoliday.TabIndex = 42
        btnHoliday.Text = "праздники"
        btnHoliday.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnHoliday, "данные по праздникам " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "и переносам рабочих дней на год")
        btnHoliday.UseVisualStyleBackColor = False
        '
        'btnSecondData
        '
        btnSecondData.BackColor = System.Drawing.Color.Transparent
        btnSecondData.FlatAppearance.BorderSize = 0
        btnSecondData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnSecondData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnSecondData.Image = CType(resources.GetObject("btnSecondData.Image"), System.Drawing.Image)
        btnSecondData.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnSecondData.Location = New System.Drawing.Point(81, 5)
        btnSecondData.Margin = New System.Windows.Forms.Padding(0)
        btnSecondData.Name = "btnSecondData"
        btnSecondData.Size = New System.Drawing.Size(70, 70)
        btnSecondData.TabIndex = 41
        btnSecondData.Text = "Работники"
        btnSecondData.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnSecondData, "данные по работникам участка")
        btnSecondData.UseVisualStyleBackColor = False
        '
        'btnNormaH
        '
        btnNormaH.BackColor = System.Drawing.Color.Transparent
        btnNormaH.FlatAppearance.BorderSize = 0
        btnNormaH.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnNormaH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnNormaH.Image = CType(resources.GetObject("btnNormaH.Image"), System.Drawing.Image)
        btnNormaH.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnNormaH.Location = New System.Drawing.Point(169, 5)
        btnNormaH.Margin = New System.Windows.Forms.Padding(0)
        btnNormaH.Name = "btnNormaH"
        btnNormaH.Size = New System.Drawing.Size(62, 70)
        btnNormaH.TabIndex = 40
        btnNormaH.Text = "норма часа"
        btnNormaH.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnNormaH, "норма часа по месяцам")
        btnNormaH.UseVisualStyleBackColor = False
        '
        'btnFirstData
        '
        btnFirstData.BackColor = System.Drawing.Color.Transparent
        btnFirstData.FlatAppearance.BorderSize = 0
        btnFirstData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnFirstData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnFirstData.Image = CType(resources.GetObject("btnFirstData.Image"), System.Drawing.Image)
        btnFirstData.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnFirstData.Location = New System.Drawing.Point(6, 5)
        btnFirstData.Margin = New System.Windows.Forms.Padding(0)
        btnFirstData.Name = "btnFirstData"
        btnFirstData.Size = New System.Drawing.Size(62, 70)
        btnFirstData.TabIndex = 34
        btnFirstData.Text = "Участок"
        btnFirstData.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnFirstData, "первичные данные участка")
        btnFirstData.UseVisualStyleBackColor = False
        '
        'btnCald
        '
        btnCald.BackColor = System.Drawing.Color.Transparent
        btnCald.FlatAppearance.BorderSize = 0
        btnCald.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        btnCald.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnCald.Image = CType(resources.GetObject("btnCald.Image"), System.Drawing.Image)
        btnCald.Location = New System.Drawing.Point(82, 83)
        btnCald.Name = "btnCald"
        btnCald.Size = New System.Drawing.Size(11, 11)
        btnCald.TabIndex = 117
        Me.ToolTip1.SetToolTip(btnCald, "календарь")
        btnCald.UseVisualStyleBackColor = False
        '
        'btnT1
        '
        btnT1.Appearance = System.Windows.Forms.Appearance.Button
        btnT1.BackColor = System.Drawing.Color.Transparent
        btnT1.Enabled = False
        btnT1.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        btnT1.FlatAppearance.BorderSize = 0
        btnT1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnT1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnT1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnT1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnT1.Image = CType(resources.GetObject("btnT1.Image"), System.Drawing.Image)
        btnT1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnT1.Location = New System.Drawing.Point(65, 4)
        btnT1.Margin = New System.Windows.Forms.Padding(0)
        btnT1.Name = "btnT1"
        btnT1.Size = New System.Drawing.Size(25, 25)
        btnT1.TabIndex = 116
        btnT1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(btnT1, "Автоматическа смена" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "техпроцесса околотка" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "при выборе работника" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        btnT1.UseVisualStyleBackColor = True
        '
        'btnTP
        '
        btnTP.BackColor = System.Drawing.Color.Transparent
        btnTP.FlatAppearance.BorderSize = 0
        btnTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnTP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        btnTP.Image = CType(resources.GetObject("btnTP.Image"), System.Drawing.Image)
        btnTP.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        btnTP.Location = New System.Drawing.Point(0, 7)
        btnTP.Margin = New System.Windows.Forms.Padding(0)
        btnTP.Name = "btnTP"
        btnTP.Size = New System.Drawing.Size(63, 71)
        btnTP.TabIndex = 11
        btnTP.Text = "Редактор смен"
        btnTP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(btnTP, "Редактор техпроцесса на день Ctrl+T" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Редактор техпроцесса на день, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "можно выбрать не более 10и" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "пунктов н" & _
                "а каждый околоток")
        btnTP.UseVisualStyleBackColor = False
        '
        'btnT3
        '
        btnT3.BackColor = System.Drawing.Color.Transparent
        btnT3.FlatAppearance.BorderSize = 0
        btnT3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnT3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnT3.Image = CType(resources.GetObject("btnT3.Image"), System.Drawing.Image)
        btnT3.Location = New System.Drawing.Point(137, 56)
        btnT3.Name = "btnT3"
        btnT3.Size = New System.Drawing.Size(25, 25)
        btnT3.TabIndex = 22
        Me.ToolTip1.SetToolTip(btnT3, "очистить поиск")
        btnT3.UseVisualStyleBackColor = False
        '
        'btnT4
        '
        btnT4.BackColor = System.Drawing.Color.Transparent
        btnT4.FlatAppearance.BorderSize = 0
        btnT4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnT4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnT4.Image = CType(resources.GetObject("btnT4.Image"), System.Drawing.Image)
        btnT4.Location = New System.Drawing.Point(167, 56)
        btnT4.Name = "btnT4"
        btnT4.Size = New System.Drawing.Size(25, 25)
        btnT4.TabIndex = 24
        Me.ToolTip1.SetToolTip(btnT4, "начать поиск")
        btnT4.UseVisualStyleBackColor = False
        '
        'BtnTK
        '
        BtnTK.BackColor = System.Drawing.Color.Transparent
        BtnTK.FlatAppearance.BorderSize = 0
        BtnTK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        BtnTK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        BtnTK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        BtnTK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        BtnTK.Image = CType(resources.GetObject("BtnTK.Image"), System.Drawing.Image)
        BtnTK.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        BtnTK.Location = New System.Drawing.Point(0, 7)
        BtnTK.Name = "BtnTK"
        BtnTK.Size = New System.Drawing.Size(68, 68)
        BtnTK.TabIndex = 36
        BtnTK.Text = "Проверка ТК"
        BtnTK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(BtnTK, "дополнительная проверка трудового кодекса")
        BtnTK.UseVisualStyleBackColor = False
        '
        'btnC4
        '
        btnC4.BackColor = System.Drawing.Color.Transparent
        btnC4.FlatAppearance.BorderSize = 0
        btnC4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        btnC4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnC4.Image = CType(resources.GetObject("btnC4.Image"), System.Drawing.Image)
        btnC4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnC4.Location = New System.Drawing.Point(107, 3)
        btnC4.Name = "btnC4"
        btnC4.Size = New System.Drawing.Size(25, 24)
        btnC4.TabIndex = 55
        btnC4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        btnC4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(btnC4, "проверка наличия техпроцесса на установленную смену")
        btnC4.UseVisualStyleBackColor = False
        '
        'btnC5
        '
        btnC5.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
