<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_Brigada2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_Brigada2))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox_Edit = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TBoxDolg1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TSCB_KU = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.CBoxDolg2 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TBox_OkN = New System.Windows.Forms.TextBox()
        Me.TBox_Plomb = New System.Windows.Forms.TextBox()
        Me.TBox_OkName = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CBoxDolg = New System.Windows.Forms.ComboBox()
        Me.Button_IZ = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox_RezR = New System.Windows.Forms.GroupBox()
        Me.TBox_nSMENA = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CBoxKOD = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBox_Obed = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBox_Night1 = New System.Windows.Forms.TextBox()
        Me.RButton_Smena2 = New System.Windows.Forms.RadioButton()
        Me.RButton_Smena1 = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TBox_Oklad1 = New System.Windows.Forms.TextBox()
        Me.TBox_TablN1 = New System.Windows.Forms.TextBox()
        Me.TBox_Otches1 = New System.Windows.Forms.TextBox()
        Me.TBox_Name1 = New System.Windows.Forms.TextBox()
        Me.TBox_Family1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox_List1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button_Uwol = New System.Windows.Forms.Button()
        Me.Button_UP = New System.Windows.Forms.Button()
        Me.Button_DOWN = New System.Windows.Forms.Button()
        Me.ListBr1 = New System.Windows.Forms.ListBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox_Edit.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_RezR.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_List1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(602, 554)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(250, 33)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.OK_Button.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.OK_Button.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.OK_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.OK_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.Location = New System.Drawing.Point(12, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(100, 27)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "Сохранить"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Cancel_Button.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Cancel_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Cancel_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Cancel_Button.Location = New System.Drawing.Point(137, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(100, 27)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Выход"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'GroupBox_Edit
        '
        Me.GroupBox_Edit.Controls.Add(Me.Label26)
        Me.GroupBox_Edit.Controls.Add(Me.TBoxDolg1)
        Me.GroupBox_Edit.Controls.Add(Me.Label24)
        Me.GroupBox_Edit.Controls.Add(Me.TSCB_KU)
        Me.GroupBox_Edit.Controls.Add(Me.GroupBox1)
        Me.GroupBox_Edit.Controls.Add(Me.CBoxDolg2)
        Me.GroupBox_Edit.Controls.Add(Me.Label7)
        Me.GroupBox_Edit.Controls.Add(Me.Label9)
        Me.GroupBox_Edit.Controls.Add(Me.Label18)
        Me.GroupBox_Edit.Controls.Add(Me.Label17)
        Me.GroupBox_Edit.Controls.Add(Me.Label16)
        Me.GroupBox_Edit.Controls.Add(Me.Label23)
        Me.GroupBox_Edit.Controls.Add(Me.TBox_OkN)
        Me.GroupBox_Edit.Controls.Add(Me.TBox_Plomb)
        Me.GroupBox_Edit.Controls.Add(Me.TBox_OkName)
        Me.GroupBox_Edit.Controls.Add(Me.Label15)
        Me.GroupBox_Edit.Controls.Add(Me.Label14)
        Me.GroupBox_Edit.Controls.Add(Me.Label13)
        Me.GroupBox_Edit.Controls.Add(Me.CBoxDolg)
        Me.GroupBox_Edit.Controls.Add(Me.Button_IZ)
        Me.GroupBox_Edit.Controls.Add(Me.Label10)
        Me.GroupBox_Edit.Controls.Add(Me.Label8)
        Me.GroupBox_Edit.Controls.Add(Me.Label6)
        Me.GroupBox_Edit.Controls.Add(Me.Label5)
        Me.GroupBox_Edit.Controls.Add(Me.Label4)
        Me.GroupBox_Edit.Controls.Add(Me.Label3)
        Me.GroupBox_Edit.Controls.Add(Me.GroupBox_RezR)
        Me.GroupBox_Edit.Controls.Add(Me.TBox_Oklad1)
        Me.GroupBox_Edit.Controls.Add(Me.TBox_TablN1)
        Me.GroupBox_Edit.Controls.Add(Me.TBox_Otches1)
        Me.GroupBox_Edit.Controls.Add(Me.TBox_Name1)
        Me.GroupBox_Edit.Controls.Add(Me.TBox_Family1)
        Me.GroupBox_Edit.Controls.Add(Me.Label20)
        Me.GroupBox_Edit.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox_Edit.Name = "GroupBox_Edit"
        Me.GroupBox_Edit.Size = New System.Drawing.Size(499, 530)
        Me.GroupBox_Edit.TabIndex = 21
        Me.GroupBox_Edit.TabStop = False
        Me.GroupBox_Edit.Text = "Данные работника"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label26.Location = New System.Drawing.Point(17, 448)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 20)
        Me.Label26.TabIndex = 82
        Me.Label26.Text = "ИОФ"
        '
        'TBoxDolg1
        '
        Me.TBoxDolg1.BackColor = System.Drawing.Color.White
        Me.TBoxDolg1.Location = New System.Drawing.Point(267, 138)
        Me.TBoxDolg1.Name = "TBoxDolg1"
        Me.TBoxDolg1.Size = New System.Drawing.Size(210, 21)
        Me.TBoxDolg1.TabIndex = 79
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label24.Location = New System.Drawing.Point(201, 230)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(144, 13)
        Me.Label24.TabIndex = 77
        Me.Label24.Text = "Прикреплен к техпроцессу"
        '
        'TSCB_KU
        '
        Me.TSCB_KU.FormattingEnabled = True
        Me.TSCB_KU.Location = New System.Drawing.Point(347, 227)
        Me.TSCB_KU.Name = "TSCB_KU"
        Me.TSCB_KU.Size = New System.Drawing.Size(130, 21)
        Me.TSCB_KU.TabIndex = 76
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 214)
        Me.GroupBox1.TabIndex = 75
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Фото"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(9, 198)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(137, 21)
        Me.Button1.TabIndex = 76
        Me.Button1.Text = "Загрузить фото"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 22)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(137, 180)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'CBoxDolg2
        '
        Me.CBoxDolg2.BackColor = System.Drawing.Color.White
        Me.CBoxDolg2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CBoxDolg2.FormattingEnabled = True
        Me.CBoxDolg2.Location = New System.Drawing.Point(403, 110)
        Me.CBoxDolg2.Name = "CBoxDolg2"
        Me.CBoxDolg2.Size = New System.Drawing.Size(74, 21)
        Me.CBoxDolg2.TabIndex = 8
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.Location = New System.Drawing.Point(354, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Разряд"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label9.Location = New System.Drawing.Point(357, 291)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Оклад"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(480, 260)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(14, 16)
        Me.Label18.TabIndex = 72
        Me.Label18.Text = "*"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(480, 81)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 16)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "*"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(480, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 16)
        Me.Label16.TabIndex = 70
        Me.Label16.Text = "*"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(480, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 16)
        Me.Label23.TabIndex = 69
        Me.Label23.Text = "*"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_OkN
        '
        Me.TBox_OkN.BackColor = System.Drawing.Color.White
        Me.TBox_OkN.Location = New System.Drawing.Point(424, 197)
        Me.TBox_OkN.Name = "TBox_OkN"
        Me.TBox_OkN.Size = New System.Drawing.Size(53, 21)
        Me.TBox_OkN.TabIndex = 38
        '
        'TBox_Plomb
        '
        Me.TBox_Plomb.BackColor = System.Drawing.Color.White
        Me.TBox_Plomb.Location = New System.Drawing.Point(267, 286)
        Me.TBox_Plomb.Name = "TBox_Plomb"
        Me.TBox_Plomb.Size = New System.Drawing.Size(79, 21)
        Me.TBox_Plomb.TabIndex = 37
        '
        'TBox_OkName
        '
        Me.TBox_OkName.BackColor = System.Drawing.Color.White
        Me.TBox_OkName.Location = New System.Drawing.Point(267, 258)
        Me.TBox_OkName.Name = "TBox_OkName"
        Me.TBox_OkName.Size = New System.Drawing.Size(210, 21)
        Me.TBox_OkName.TabIndex = 36
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.Location = New System.Drawing.Point(199, 254)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 34)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Околоток  название"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label14.Location = New System.Drawing.Point(266, 203)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 13)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Прикреплен к околотоку №"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label13.Location = New System.Drawing.Point(206, 289)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Пломбир"
        '
        'CBoxDolg
        '
        Me.CBoxDolg.BackColor = System.Drawing.Color.White
        Me.CBoxDolg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CBoxDolg.FormattingEnabled = True
        Me.CBoxDolg.Location = New System.Drawing.Point(267, 110)
        Me.CBoxDolg.Name = "CBoxDolg"
        Me.CBoxDolg.Size = New System.Drawing.Size(74, 21)
        Me.CBoxDolg.TabIndex = 7
        '
        'Button_IZ
        '
        Me.Button_IZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_IZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button_IZ.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button_IZ.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Button_IZ.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button_IZ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button_IZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_IZ.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_IZ.Image = CType(resources.GetObject("Button_IZ.Image"), System.Drawing.Image)
        Me.Button_IZ.Location = New System.Drawing.Point(169, 495)
        Me.Button_IZ.Name = "Button_IZ"
        Me.Button_IZ.Size = New System.Drawing.Size(168, 25)
        Me.Button_IZ.TabIndex = 15
        Me.Button_IZ.Text = "Подтвердить изменения"
        Me.Button_IZ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_IZ.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label10.Location = New System.Drawing.Point(21, 475)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(456, 20)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Выберите из списка, внесите необходимые изменения и подтвердите свои действия"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.Location = New System.Drawing.Point(179, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Табельный №"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.Location = New System.Drawing.Point(192, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Должность"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.Location = New System.Drawing.Point(200, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Отчество"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.Location = New System.Drawing.Point(230, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Имя"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.Location = New System.Drawing.Point(205, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Фамилия"
        '
        'GroupBox_RezR
        '
        Me.GroupBox_RezR.Controls.Add(Me.TBox_nSMENA)
        Me.GroupBox_RezR.Controls.Add(Me.Label22)
        Me.GroupBox_RezR.Controls.Add(Me.Label21)
        Me.GroupBox_RezR.Controls.Add(Me.Label25)
        Me.GroupBox_RezR.Controls.Add(Me.PictureBox1)
        Me.GroupBox_RezR.Controls.Add(Me.CBoxKOD)
        Me.GroupBox_RezR.Controls.Add(Me.Label1)
        Me.GroupBox_RezR.Controls.Add(Me.CBox_Obed)
        Me.GroupBox_RezR.Controls.Add(Me.Label2)
        Me.GroupBox_RezR.Controls.Add(Me.TBox_Night1)
        Me.GroupBox_RezR.Controls.Add(Me.RButton_Smena2)
        Me.GroupBox_RezR.Controls.Add(Me.RButton_Smena1)
        Me.GroupBox_RezR.Controls.Add(Me.Label19)
        Me.GroupBox_RezR.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox_RezR.Location = New System.Drawing.Point(195, 319)
        Me.GroupBox_RezR.Name = "GroupBox_RezR"
        Me.GroupBox_RezR.Size = New System.Drawing.Size(295, 149)
        Me.GroupBox_RezR.TabIndex = 10
        Me.GroupBox_RezR.TabStop = False
        Me.GroupBox_RezR.Text = "Режим работы"
        '
        'TBox_nSMENA
        '
        Me.TBox_nSMENA.BackColor = System.Drawing.Color.White
        Me.TBox_nSMENA.Location = New System.Drawing.Point(233, 106)
        Me.TBox_nSMENA.Name = "TBox_nSMENA"
        Me.TBox_nSMENA.Size = New System.Drawing.Size(40, 21)
        Me.TBox_nSMENA.TabIndex = 82
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(151, 110)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 13)
        Me.Label22.TabIndex = 76
        Me.Label22.Text = "*      № смены"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(277, 73)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 16)
        Me.Label21.TabIndex = 69
        Me.Label21.Text = "*"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label25.Location = New System.Drawing.Point(26, 109)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(27, 13)
        Me.Label25.TabIndex = 81
        Me.Label25.Text = "Код"
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(262, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'CBoxKOD
        '
        Me.CBoxKOD.BackColor = System.Drawing.Color.White
        Me.CBoxKOD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CBoxKOD.FormattingEnabled = True
        Me.CBoxKOD.Location = New System.Drawing.Point(53, 106)
        Me.CBoxKOD.Name = "CBoxKOD"
        Me.CBoxKOD.Size = New System.Drawing.Size(98, 21)
        Me.CBoxKOD.TabIndex = 80
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.Location = New System.Drawing.Point(151, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Обеденный перерыв"
        '
        'CBox_Obed
        '
        Me.CBox_Obed.BackColor = System.Drawing.Color.White
        Me.CBox_Obed.FormattingEnabled = True
        Me.CBox_Obed.Items.AddRange(New Object() {"Без обеда", " 0,5ч. - 30мин.", " 0,6ч. - 36мин.", "0,7ч. - 42мин.", " 0,8ч. - 48мин.", " 0,9ч. - 54мин.", " 1ч. - 60мин."})
        Me.CBox_Obed.Location = New System.Drawing.Point(152, 37)
        Me.CBox_Obed.Name = "CBox_Obed"
        Me.CBox_Obed.Size = New System.Drawing.Size(121, 21)
        Me.CBox_Obed.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.Location = New System.Drawing.Point(155, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "кол-во ночей"
        '
        'TBox_Night1
        '
        Me.TBox_Night1.BackColor = System.Drawing.Color.White
        Me.TBox_Night1.Location = New System.Drawing.Point(233, 73)
        Me.TBox_Night1.Name = "TBox_Night1"
        Me.TBox_Night1.Size = New System.Drawing.Size(40, 21)
        Me.TBox_Night1.TabIndex = 14
        '
        'RButton_Smena2
        '
        Me.RButton_Smena2.BackColor = System.Drawing.Color.Transparent
        Me.RButton_Smena2.ForeColor = System.Drawing.Color.DarkBlue
        Me.RButton_Smena2.Location = New System.Drawing.Point(12, 37)
        Me.RButton_Smena2.Name = "RButton_Smena2"
        Me.RButton_Smena2.Size = New System.Drawing.Size(113, 17)
        Me.RButton_Smena2.TabIndex = 11
        Me.RButton_Smena2.Text = "Обычная смена"
        Me.RButton_Smena2.UseVisualStyleBackColor = False
        '
        'RButton_Smena1
        '
        Me.RButton_Smena1.AutoSize = True
        Me.RButton_Smena1.BackColor = System.Drawing.Color.Transparent
        Me.RButton_Smena1.ForeColor = System.Drawing.Color.DarkBlue
        Me.RButton_Smena1.Location = New System.Drawing.Point(12, 73)
        Me.RButton_Smena1.Name = "RButton_Smena1"
        Me.RButton_Smena1.Size = New System.Drawing.Size(111, 17)
        Me.RButton_Smena1.TabIndex = 12
        Me.RButton_Smena1.Text = "Дежурная Смена"
        Me.RButton_Smena1.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(14, 108)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 16)
        Me.Label19.TabIndex = 73
        Me.Label19.Text = "*"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_Oklad1
        '
        Me.TBox_Oklad1.BackColor = System.Drawing.Color.White
        Me.TBox_Oklad1.Location = New System.Drawing.Point(397, 286)
        Me.TBox_Oklad1.Name = "TBox_Oklad1"
        Me.TBox_Oklad1.Size = New System.Drawing.Size(80, 21)
        Me.TBox_Oklad1.TabIndex = 10
        '
        'TBox_TablN1
        '
        Me.TBox_TablN1.BackColor = System.Drawing.Color.White
        Me.TBox_TablN1.Location = New System.Drawing.Point(267, 165)
        Me.TBox_TablN1.Name = "TBox_TablN1"
        Me.TBox_TablN1.Size = New System.Drawing.Size(210, 21)
        Me.TBox_TablN1.TabIndex = 9
        '
        'TBox_Otches1
        '
        Me.TBox_Otches1.BackColor = System.Drawing.Color.White
        Me.TBox_Otches1.Location = New System.Drawing.Point(267, 80)
        Me.TBox_Otches1.Name = "TBox_Otches1"
        Me.TBox_Otches1.Size = New System.Drawing.Size(210, 21)
        Me.TBox_Otches1.TabIndex = 6
        '
        'TBox_Name1
        '
        Me.TBox_Name1.BackColor = System.Drawing.Color.White
        Me.TBox_Name1.Location = New System.Drawing.Point(267, 54)
        Me.TBox_Name1.Name = "TBox_Name1"
        Me.TBox_Name1.Size = New System.Drawing.Size(210, 21)
        Me.TBox_Name1.TabIndex = 5
        '
        'TBox_Family1
        '
        Me.TBox_Family1.BackColor = System.Drawing.Color.White
        Me.TBox_Family1.Location = New System.Drawing.Point(267, 28)
        Me.TBox_Family1.Name = "TBox_Family1"
        Me.TBox_Family1.Size = New System.Drawing.Size(210, 21)
        Me.TBox_Family1.TabIndex = 4
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(479, 110)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 16)
        Me.Label20.TabIndex = 74
        Me.Label20.Text = "*"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox_List1
        '
        Me.GroupBox_List1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox_List1.Controls.Add(Me.Label11)
        Me.GroupBox_List1.Controls.Add(Me.Button_Uwol)
        Me.GroupBox_List1.Controls.Add(Me.Button_UP)
        Me.GroupBox_List1.Controls.Add(Me.Button_DOWN)
        Me.GroupBox_List1.Controls.Add(Me.ListBr1)
        Me.GroupBox_List1.Location = New System.Drawing.Point(517, 12)
        Me.GroupBox_List1.Name = "GroupBox_List1"
        Me.GroupBox_List1.Size = New System.Drawing.Size(332, 530)
        Me.GroupBox_List1.TabIndex = 22
        Me.GroupBox_List1.TabStop = False
        Me.GroupBox_List1.Text = "Список работников"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label11.Location = New System.Drawing.Point(62, 316)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(245, 26)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Для сортировки списка используйте ""стрелки""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Первым в списке всегда должен быть ШНС"
        '
        'Button_Uwol
        '
        Me.Button_Uwol.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button_Uwol.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button_Uwol.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Button_Uwol.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button_Uwol.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button_Uwol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Uwol.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button_Uwol.Image = CType(resources.GetObject("Button_Uwol.Image"), System.Drawing.Image)
        Me.Button_Uwol.Location = New System.Drawing.Point(184, 375)
        Me.Button_Uwol.Name = "Button_Uwol"
        Me.Button_Uwol.Size = New System.Drawing.Size(140, 25)
        Me.Button_Uwol.TabIndex = 18
        Me.Button_Uwol.TabStop = False
        Me.Button_Uwol.Text = "Удалить работника"
        Me.Button_Uwol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button_Uwol.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button_Uwol.UseVisualStyleBackColor = False
        '
        'Button_UP
        '
        Me.Button_UP.Image = CType(resources.GetObject("Button_UP.Image"), System.Drawing.Image)
        Me.Button_UP.Location = New System.Drawing.Point(7, 115)
        Me.Button_UP.Name = "Button_UP"
        Me.Button_UP.Size = New System.Drawing.Size(47, 39)
        Me.Button_UP.TabIndex = 16
        Me.Button_UP.TabStop = False
        Me.Button_UP.UseVisualStyleBackColor = True
        '
        'Button_DOWN
        '
        Me.Button_DOWN.Image = CType(resources.GetObject("Button_DOWN.Image"), System.Drawing.Image)
        Me.Button_DOWN.Location = New System.Drawing.Point(7, 160)
        Me.Button_DOWN.Name = "Button_DOWN"
        Me.Button_DOWN.Size = New System.Drawing.Size(47, 39)
        Me.Button_DOWN.TabIndex = 17
        Me.Button_DOWN.TabStop = False
        Me.Button_DOWN.UseVisualStyleBackColor = True
        '
        'ListBr1
        '
        Me.ListBr1.BackColor = System.Drawing.Color.White
        Me.ListBr1.ColumnWidth = 100
        Me.ListBr1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBr1.ForeColor = System.Drawing.Color.Black
        Me.ListBr1.FormattingEnabled = True
        Me.ListBr1.HorizontalScrollbar = True
        Me.ListBr1.ItemHeight = 16
        Me.ListBr1.Location = New System.Drawing.Point(60, 28)
        Me.ListBr1.Name = "ListBr1"
        Me.ListBr1.Size = New System.Drawing.Size(264, 276)
        Me.ListBr1.TabIndex = 3
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(94, 571)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(141, 5)
        Me.ProgressBar1.Step = 16
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 23
        Me.ProgressBar1.Visible = False
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label12.Location = New System.Drawing.Point(105, 545)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Сохранение данных"
        Me.Label12.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'D_Brigada2
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(863, 595)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox_Edit)
        Me.Controls.Add(Me.GroupBox_List1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_Brigada2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Данные работников"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox_Edit.ResumeLayout(False)
        Me.GroupBox_Edit.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_RezR.ResumeLayout(False)
        Me.GroupBox_RezR.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_List1.ResumeLayout(False)
        Me.GroupBox_List1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox_Edit As System.Windows.Forms.GroupBox
    Friend WithEvents CBoxDolg2 As System.Windows.Forms.ComboBox
    Friend WithEvents CBoxDolg As System.Windows.Forms.ComboBox
    Friend WithEvents Button_IZ As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_RezR As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CBox_Obed As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBox_Night1 As System.Windows.Forms.TextBox
    Friend WithEvents RButton_Smena2 As System.Windows.Forms.RadioButton
    Friend WithEvents RButton_Smena1 As System.Windows.Forms.RadioButton
    Friend WithEvents TBox_Oklad1 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_TablN1 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_Otches1 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_Name1 As System.Windows.Forms.TextBox
    Friend WithEvents TBox_Family1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_List1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button_Uwol As System.Windows.Forms.Button
    Friend WithEvents Button_UP As System.Windows.Forms.Button
    Friend WithEvents ListBr1 As System.Windows.Forms.ListBox
    Friend WithEvents Button_DOWN As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TBox_OkN As System.Windows.Forms.TextBox
    Friend WithEvents TBox_Plomb As System.Windows.Forms.TextBox
    Friend WithEvents TBox_OkName As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TSCB_KU As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents CBoxKOD As System.Windows.Forms.ComboBox
    Friend WithEvents TBoxDolg1 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TBox_nSMENA As System.Windows.Forms.TextBox

End Class
