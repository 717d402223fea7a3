<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_SetData
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_SetData))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ButtonSP = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonSRC = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RB11 = New System.Windows.Forms.RadioButton()
        Me.RB10 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonPRC = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RB0 = New System.Windows.Forms.RadioButton()
        Me.RB6 = New System.Windows.Forms.RadioButton()
        Me.RB3 = New System.Windows.Forms.RadioButton()
        Me.RB8 = New System.Windows.Forms.RadioButton()
        Me.RB7 = New System.Windows.Forms.RadioButton()
        Me.RB5 = New System.Windows.Forms.RadioButton()
        Me.RB4 = New System.Windows.Forms.RadioButton()
        Me.RB2 = New System.Windows.Forms.RadioButton()
        Me.RB9 = New System.Windows.Forms.RadioButton()
        Me.RB1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CBox1 = New System.Windows.Forms.CheckBox()
        Me.ButtonUD = New System.Windows.Forms.Button()
        Me.RB_2 = New System.Windows.Forms.RadioButton()
        Me.RB_1 = New System.Windows.Forms.RadioButton()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Chancel = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CBoxBYTP = New System.Windows.Forms.CheckBox()
        Me.CBoxTmp = New System.Windows.Forms.CheckBox()
        Me.ButtonGRF = New System.Windows.Forms.Button()
        Me.Btn7_9 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.ButtonSP)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(619, 90)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Путь для резервной копии"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button2.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(517, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 24)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "  Обзор"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button2.UseVisualStyleBackColor = False
        '
        'ButtonSP
        '
        Me.ButtonSP.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ButtonSP.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.ButtonSP.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.ButtonSP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.ButtonSP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ButtonSP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSP.Image = CType(resources.GetObject("ButtonSP.Image"), System.Drawing.Image)
        Me.ButtonSP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonSP.Location = New System.Drawing.Point(16, 54)
        Me.ButtonSP.Name = "ButtonSP"
        Me.ButtonSP.Size = New System.Drawing.Size(115, 24)
        Me.ButtonSP.TabIndex = 3
        Me.ButtonSP.Text = "сохранить путь"
        Me.ButtonSP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonSP.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(16, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(495, 20)
        Me.TextBox1.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonSRC)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Location = New System.Drawing.Point(12, 108)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(619, 64)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Сохранить резервную копию"
        '
        'ButtonSRC
        '
        Me.ButtonSRC.BackColor = System.Drawing.Color.Honeydew
        Me.ButtonSRC.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.ButtonSRC.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.ButtonSRC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.ButtonSRC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ButtonSRC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSRC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonSRC.ForeColor = System.Drawing.Color.Black
        Me.ButtonSRC.Image = CType(resources.GetObject("ButtonSRC.Image"), System.Drawing.Image)
        Me.ButtonSRC.Location = New System.Drawing.Point(16, 21)
        Me.ButtonSRC.Name = "ButtonSRC"
        Me.ButtonSRC.Size = New System.Drawing.Size(590, 25)
        Me.ButtonSRC.TabIndex = 4
        Me.ButtonSRC.Text = "Сохранить резервную копию данных"
        Me.ButtonSRC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonSRC.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonSRC.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RB11)
        Me.GroupBox3.Controls.Add(Me.RB10)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.ButtonPRC)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.RB0)
        Me.GroupBox3.Controls.Add(Me.RB6)
        Me.GroupBox3.Controls.Add(Me.RB3)
        Me.GroupBox3.Controls.Add(Me.RB8)
        Me.GroupBox3.Controls.Add(Me.RB7)
        Me.GroupBox3.Controls.Add(Me.RB5)
        Me.GroupBox3.Controls.Add(Me.RB4)
        Me.GroupBox3.Controls.Add(Me.RB2)
        Me.GroupBox3.Controls.Add(Me.RB9)
        Me.GroupBox3.Controls.Add(Me.RB1)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Location = New System.Drawing.Point(12, 178)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(619, 260)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Восстановить данные из резервной копии"
        '
        'RB11
        '
        Me.RB11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB11.Image = CType(resources.GetObject("RB11.Image"), System.Drawing.Image)
        Me.RB11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB11.Location = New System.Drawing.Point(6, 83)
        Me.RB11.Name = "RB11"
        Me.RB11.Size = New System.Drawing.Size(268, 24)
        Me.RB11.TabIndex = 18
        Me.RB11.Text = "данные работников"
        Me.RB11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB11.UseVisualStyleBackColor = True
        '
        'RB10
        '
        Me.RB10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB10.Image = CType(resources.GetObject("RB10.Image"), System.Drawing.Image)
        Me.RB10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB10.Location = New System.Drawing.Point(309, 108)
        Me.RB10.Name = "RB10"
        Me.RB10.Size = New System.Drawing.Size(234, 24)
        Me.RB10.TabIndex = 17
        Me.RB10.Text = "данные справочников"
        Me.RB10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB10.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label2.Location = New System.Drawing.Point(13, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(593, 35)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "ВНИМАНИЕ! Восстанавливая из резервной копии, Вы загружаете возможно уже устаревши" & _
            "е данные" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Данная функция не предусмотрена для востановления данных" & _
            " из ВЕРСИИ ниже 9"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ButtonPRC
        '
        Me.ButtonPRC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonPRC.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ButtonPRC.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.ButtonPRC.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.ButtonPRC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.ButtonPRC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ButtonPRC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPRC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonPRC.Image = CType(resources.GetObject("ButtonPRC.Image"), System.Drawing.Image)
        Me.ButtonPRC.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonPRC.Location = New System.Drawing.Point(394, 224)
        Me.ButtonPRC.Name = "ButtonPRC"
        Me.ButtonPRC.Size = New System.Drawing.Size(212, 24)
        Me.ButtonPRC.TabIndex = 15
        Me.ButtonPRC.Text = "восстановить из резервной копии"
        Me.ButtonPRC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonPRC.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(350, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(193, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "--------------------------------------------------------------"
        '
        'RB0
        '
        Me.RB0.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB0.BackColor = System.Drawing.Color.SeaShell
        Me.RB0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB0.Image = CType(resources.GetObject("RB0.Image"), System.Drawing.Image)
        Me.RB0.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB0.Location = New System.Drawing.Point(309, 180)
        Me.RB0.Name = "RB0"
        Me.RB0.Size = New System.Drawing.Size(297, 29)
        Me.RB0.TabIndex = 13
        Me.RB0.Text = "все данные (даже о которых не подозреваете)"
        Me.RB0.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB0.UseVisualStyleBackColor = False
        '
        'RB6
        '
        Me.RB6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB6.Image = CType(resources.GetObject("RB6.Image"), System.Drawing.Image)
        Me.RB6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB6.Location = New System.Drawing.Point(6, 215)
        Me.RB6.Name = "RB6"
        Me.RB6.Size = New System.Drawing.Size(296, 25)
        Me.RB6.TabIndex = 10
        Me.RB6.Text = "данные шаблона техпроцесса"
        Me.RB6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB6.UseVisualStyleBackColor = True
        '
        'RB3
        '
        Me.RB3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB3.Image = CType(resources.GetObject("RB3.Image"), System.Drawing.Image)
        Me.RB3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB3.Location = New System.Drawing.Point(6, 135)
        Me.RB3.Name = "RB3"
        Me.RB3.Size = New System.Drawing.Size(248, 23)
        Me.RB3.TabIndex = 7
        Me.RB3.Text = "данные по норме часов"
        Me.RB3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB3.UseVisualStyleBackColor = True
        '
        'RB8
        '
        Me.RB8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB8.Image = CType(resources.GetObject("RB8.Image"), System.Drawing.Image)
        Me.RB8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB8.Location = New System.Drawing.Point(309, 82)
        Me.RB8.Name = "RB8"
        Me.RB8.Size = New System.Drawing.Size(234, 24)
        Me.RB8.TabIndex = 12
        Me.RB8.Text = "данные графика км, тр"
        Me.RB8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB8.UseVisualStyleBackColor = True
        '
        'RB7
        '
        Me.RB7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB7.Image = CType(resources.GetObject("RB7.Image"), System.Drawing.Image)
        Me.RB7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB7.Location = New System.Drawing.Point(309, 54)
        Me.RB7.Name = "RB7"
        Me.RB7.Size = New System.Drawing.Size(234, 25)
        Me.RB7.TabIndex = 11
        Me.RB7.Text = "данные по устройствам"
        Me.RB7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB7.UseVisualStyleBackColor = True
        '
        'RB5
        '
        Me.RB5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB5.BackColor = System.Drawing.Color.Transparent
        Me.RB5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB5.Image = CType(resources.GetObject("RB5.Image"), System.Drawing.Image)
        Me.RB5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB5.Location = New System.Drawing.Point(6, 187)
        Me.RB5.Name = "RB5"
        Me.RB5.Size = New System.Drawing.Size(268, 24)
        Me.RB5.TabIndex = 9
        Me.RB5.Text = "данные годового базового техпроцесса"
        Me.RB5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB5.UseVisualStyleBackColor = False
        '
        'RB4
        '
        Me.RB4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB4.Image = CType(resources.GetObject("RB4.Image"), System.Drawing.Image)
        Me.RB4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB4.Location = New System.Drawing.Point(6, 160)
        Me.RB4.Name = "RB4"
        Me.RB4.Size = New System.Drawing.Size(296, 25)
        Me.RB4.TabIndex = 8
        Me.RB4.Text = "данные пунктов техпроцесса"
        Me.RB4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB4.UseVisualStyleBackColor = True
        '
        'RB2
        '
        Me.RB2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB2.Image = CType(resources.GetObject("RB2.Image"), System.Drawing.Image)
        Me.RB2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB2.Location = New System.Drawing.Point(6, 109)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(248, 24)
        Me.RB2.TabIndex = 6
        Me.RB2.Text = "данные по празникам"
        Me.RB2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB2.UseVisualStyleBackColor = True
        '
        'RB9
        '
        Me.RB9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB9.Image = CType(resources.GetObject("RB9.Image"), System.Drawing.Image)
        Me.RB9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB9.Location = New System.Drawing.Point(309, 135)
        Me.RB9.Name = "RB9"
        Me.RB9.Size = New System.Drawing.Size(281, 24)
        Me.RB9.TabIndex = 14
        Me.RB9.Text = "настройки вывода графика при печати"
        Me.RB9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB9.UseVisualStyleBackColor = True
        '
        'RB1
        '
        Me.RB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.RB1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB1.Image = CType(resources.GetObject("RB1.Image"), System.Drawing.Image)
        Me.RB1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RB1.Location = New System.Drawing.Point(6, 55)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(268, 24)
        Me.RB1.TabIndex = 5
        Me.RB1.Text = "данные участка"
        Me.RB1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.SeaShell
        Me.GroupBox4.Controls.Add(Me.CBox1)
        Me.GroupBox4.Controls.Add(Me.ButtonUD)
        Me.GroupBox4.Controls.Add(Me.RB_2)
        Me.GroupBox4.Controls.Add(Me.RB_1)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox4.Location = New System.Drawing.Point(12, 449)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(619, 68)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Возможность установить данные из загруженного графика"
        '
        'CBox1
        '
        Me.CBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CBox1.Image = CType(resources.GetObject("CBox1.Image"), System.Drawing.Image)
        Me.CBox1.Location = New System.Drawing.Point(16, 31)
        Me.CBox1.Name = "CBox1"
        Me.CBox1.Size = New System.Drawing.Size(212, 24)
        Me.CBox1.TabIndex = 19
        Me.CBox1.Text = "данные участка и работников"
        Me.CBox1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CBox1.UseVisualStyleBackColor = True
        '
        'ButtonUD
        '
        Me.ButtonUD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonUD.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ButtonUD.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.ButtonUD.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.ButtonUD.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.ButtonUD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ButtonUD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonUD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonUD.Image = CType(resources.GetObject("ButtonUD.Image"), System.Drawing.Image)
        Me.ButtonUD.Location = New System.Drawing.Point(472, 31)
        Me.ButtonUD.Name = "ButtonUD"
        Me.ButtonUD.Size = New System.Drawing.Size(134, 24)
        Me.ButtonUD.TabIndex = 18
        Me.ButtonUD.Text = "Применить"
        Me.ButtonUD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonUD.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonUD.UseVisualStyleBackColor = False
        '
        'RB_2
        '
        Me.RB_2.AutoSize = True
        Me.RB_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB_2.Location = New System.Drawing.Point(368, 19)
        Me.RB_2.Name = "RB_2"
        Me.RB_2.Size = New System.Drawing.Size(287, 17)
        Me.RB_2.TabIndex = 17
        Me.RB_2.TabStop = True
        Me.RB_2.Text = "данные по названию пунктов техпроцесса (TPData)"
        Me.RB_2.UseVisualStyleBackColor = True
        Me.RB_2.Visible = False
        '
        'RB_1
        '
        Me.RB_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.RB_1.Image = CType(resources.GetObject("RB_1.Image"), System.Drawing.Image)
        Me.RB_1.Location = New System.Drawing.Point(368, 38)
        Me.RB_1.Name = "RB_1"
        Me.RB_1.Size = New System.Drawing.Size(158, 24)
        Me.RB_1.TabIndex = 16
        Me.RB_1.TabStop = True
        Me.RB_1.Text = "данные работников"
        Me.RB_1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RB_1.UseVisualStyleBackColor = True
        Me.RB_1.Visible = False
        '
        'Chancel
        '
        Me.Chancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Chancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Chancel.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Chancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Chancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Chancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Chancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Chancel.Location = New System.Drawing.Point(543, 676)
        Me.Chancel.Name = "Chancel"
        Me.Chancel.Size = New System.Drawing.Size(75, 23)
        Me.Chancel.TabIndex = 0
        Me.Chancel.Text = "Выход"
        Me.Chancel.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 661)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(429, 17)
        Me.ListBox1.TabIndex = 5
        Me.ListBox1.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(12, 687)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(429, 17)
        Me.ListBox2.TabIndex = 6
        Me.ListBox2.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.BackColor = System.Drawing.Color.SeaShell
        Me.GroupBox5.Controls.Add(Me.CBoxBYTP)
        Me.GroupBox5.Controls.Add(Me.CBoxTmp)
        Me.GroupBox5.Controls.Add(Me.ButtonGRF)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox5.Location = New System.Drawing.Point(12, 524)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(619, 86)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Настройки чтения файла графика"
        '
        'CBoxBYTP
        '
        Me.CBoxBYTP.ForeColor = System.Drawing.Color.Black
        Me.CBoxBYTP.Image = CType(resources.GetObject("CBoxBYTP.Image"), System.Drawing.Image)
        Me.CBoxBYTP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CBoxBYTP.Location = New System.Drawing.Point(16, 47)
        Me.CBoxBYTP.Margin = New System.Windows.Forms.Padding(0)
        Me.CBoxBYTP.Name = "CBoxBYTP"
        Me.CBoxBYTP.Size = New System.Drawing.Size(360, 30)
        Me.CBoxBYTP.TabIndex = 2
        Me.CBoxBYTP.Text = "Чтение годовой базовый техпроцесс с файла графика"
        Me.CBoxBYTP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CBoxBYTP.UseVisualStyleBackColor = True
        '
        'CBoxTmp
        '
        Me.CBoxTmp.ForeColor = System.Drawing.Color.Black
        Me.CBoxTmp.Image = CType(resources.GetObject("CBoxTmp.Image"), System.Drawing.Image)
        Me.CBoxTmp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CBoxTmp.Location = New System.Drawing.Point(16, 19)
        Me.CBoxTmp.Name = "CBoxTmp"
        Me.CBoxTmp.Size = New System.Drawing.Size(342, 30)
        Me.CBoxTmp.TabIndex = 1
        Me.CBoxTmp.Text = "Чтение шаблона техпроцесса с файла графика"
        Me.CBoxTmp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CBoxTmp.UseVisualStyleBackColor = True
        '
        'ButtonGRF
        '
        Me.ButtonGRF.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ButtonGRF.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.ButtonGRF.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.ButtonGRF.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.ButtonGRF.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ButtonGRF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonGRF.ForeColor = System.Drawing.Color.Black
        Me.ButtonGRF.Image = CType(resources.GetObject("ButtonGRF.Image"), System.Drawing.Image)
        Me.ButtonGRF.Location = New System.Drawing.Point(472, 31)
        Me.ButtonGRF.Name = "ButtonGRF"
        Me.ButtonGRF.Size = New System.Drawing.Size(134, 24)
        Me.ButtonGRF.TabIndex = 0
        Me.ButtonGRF.Text = "Применить"
        Me.ButtonGRF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ButtonGRF.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButtonGRF.UseVisualStyleBackColor = False
        '
        'Btn7_9
        '
        Me.Btn7_9.BackColor = System.Drawing.Color.Thistle
        Me.Btn7_9.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Btn7_9.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Btn7_9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Btn7_9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Btn7_9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn7_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Btn7_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn7_9.Image = CType(resources.GetObject("Btn7_9.Image"), System.Drawing.Image)
        Me.Btn7_9.Location = New System.Drawing.Point(12, 630)
        Me.Btn7_9.Name = "Btn7_9"
        Me.Btn7_9.Size = New System.Drawing.Size(619, 25)
        Me.Btn7_9.TabIndex = 8
        Me.Btn7_9.Text = "Загрузить данные из 7 версии"
        Me.Btn7_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn7_9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Btn7_9.UseVisualStyleBackColor = False
        Me.Btn7_9.Visible = False
        '
        'D_SetData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(643, 719)
        Me.Controls.Add(Me.Btn7_9)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.Chancel)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_SetData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Настройки резервного копирования и восстановления"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Chancel As System.Windows.Forms.Button
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB9 As System.Windows.Forms.RadioButton
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonSP As System.Windows.Forms.Button
    Friend WithEvents RB7 As System.Windows.Forms.RadioButton
    Friend WithEvents RB5 As System.Windows.Forms.RadioButton
    Friend WithEvents RB4 As System.Windows.Forms.RadioButton
    Friend WithEvents RB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RB8 As System.Windows.Forms.RadioButton
    Friend WithEvents RB6 As System.Windows.Forms.RadioButton
    Friend WithEvents RB0 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonSRC As System.Windows.Forms.Button
    Friend WithEvents ButtonPRC As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RB_1 As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonUD As System.Windows.Forms.Button
    Friend WithEvents RB_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CBoxBYTP As System.Windows.Forms.CheckBox
    Friend WithEvents CBoxTmp As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonGRF As System.Windows.Forms.Button
    Friend WithEvents RB10 As System.Windows.Forms.RadioButton
    Friend WithEvents RB11 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn7_9 As System.Windows.Forms.Button
End Class
