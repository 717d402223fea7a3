<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_Brigada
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_Brigada))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GBsp1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TBoxNNT = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TBoxSD2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CBas2 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TBox_InB = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TBox_LINE = New System.Windows.Forms.TextBox()
        Me.TBox_Di = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TBox_CK = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TBox_KP = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TBoxSD1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CBas1 = New System.Windows.Forms.ComboBox()
        Me.TBox_NDi = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TBox_NoU = New System.Windows.Forms.TextBox()
        Me.TBox_SL = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TBox_KOL = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TBox_NaU = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.CBas22 = New System.Windows.Forms.ComboBox()
        Me.CBas11 = New System.Windows.Forms.ComboBox()
        Me.TBox_KC = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TBox_NaB = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TBox_BrN = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TBox_IdB = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CBas3 = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GBsp1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 43.55231!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.95377!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.25061!))
        Me.TableLayoutPanel1.Controls.Add(Me.ProgressBar1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(14, 584)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(411, 33)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 3)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(138, 5)
        Me.ProgressBar1.Step = 20
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 24
        Me.ProgressBar1.Visible = False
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
        Me.Cancel_Button.Location = New System.Drawing.Point(304, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(100, 27)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Выход"
        Me.Cancel_Button.UseVisualStyleBackColor = False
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
        Me.OK_Button.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.OK_Button.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.Location = New System.Drawing.Point(188, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(100, 27)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "Сохранить"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'GBsp1
        '
        Me.GBsp1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GBsp1.BackColor = System.Drawing.Color.Transparent
        Me.GBsp1.Controls.Add(Me.GroupBox5)
        Me.GBsp1.Controls.Add(Me.GroupBox4)
        Me.GBsp1.Controls.Add(Me.GroupBox1)
        Me.GBsp1.Controls.Add(Me.GroupBox3)
        Me.GBsp1.Controls.Add(Me.TBox_KP)
        Me.GBsp1.Controls.Add(Me.GroupBox2)
        Me.GBsp1.Controls.Add(Me.Label12)
        Me.GBsp1.Controls.Add(Me.TBox_NoU)
        Me.GBsp1.Controls.Add(Me.TBox_SL)
        Me.GBsp1.Controls.Add(Me.Label15)
        Me.GBsp1.Controls.Add(Me.TBox_KOL)
        Me.GBsp1.Controls.Add(Me.Label1)
        Me.GBsp1.Controls.Add(Me.Label11)
        Me.GBsp1.Controls.Add(Me.TBox_NaU)
        Me.GBsp1.Controls.Add(Me.Label10)
        Me.GBsp1.Controls.Add(Me.Label16)
        Me.GBsp1.Controls.Add(Me.Label17)
        Me.GBsp1.Location = New System.Drawing.Point(12, 12)
        Me.GBsp1.Name = "GBsp1"
        Me.GBsp1.Size = New System.Drawing.Size(411, 566)
        Me.GBsp1.TabIndex = 2
        Me.GBsp1.TabStop = False
        Me.GBsp1.Text = "Введите данные"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CBas3)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.TBoxNNT)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Location = New System.Drawing.Point(16, 374)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(381, 81)
        Me.GroupBox5.TabIndex = 75
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Специалист по организации и нормированию труда"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(30, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 13)
        Me.Label24.TabIndex = 75
        Me.Label24.Text = "ФИО"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBoxNNT
        '
        Me.TBoxNNT.BackColor = System.Drawing.Color.White
        Me.TBoxNNT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBoxNNT.ForeColor = System.Drawing.Color.Black
        Me.TBoxNNT.Location = New System.Drawing.Point(90, 17)
        Me.TBoxNNT.Name = "TBoxNNT"
        Me.TBoxNNT.Size = New System.Drawing.Size(272, 21)
        Me.TBoxNNT.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.TBoxNNT, "ФИО Специалиста (Пример: И.И. Иванов)")
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(70, 15)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(14, 16)
        Me.Label25.TabIndex = 64
        Me.Label25.Text = "*"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TBoxSD2)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.CBas2)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.TBox_InB)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 288)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(381, 80)
        Me.GroupBox4.TabIndex = 74
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Куратор участка"
        '
        'TBoxSD2
        '
        Me.TBoxSD2.BackColor = System.Drawing.Color.White
        Me.TBoxSD2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBoxSD2.ForeColor = System.Drawing.Color.Black
        Me.TBoxSD2.Location = New System.Drawing.Point(90, 46)
        Me.TBoxSD2.Name = "TBoxSD2"
        Me.TBoxSD2.Size = New System.Drawing.Size(272, 21)
        Me.TBoxSD2.TabIndex = 74
        Me.ToolTip1.SetToolTip(Me.TBoxSD2, "выбор должности")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(19, 49)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 13)
        Me.Label22.TabIndex = 73
        Me.Label22.Text = "Должность"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(30, 20)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 72
        Me.Label18.Text = "ФИО"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBas2
        '
        Me.CBas2.FormattingEnabled = True
        Me.CBas2.Location = New System.Drawing.Point(298, 19)
        Me.CBas2.Name = "CBas2"
        Me.CBas2.Size = New System.Drawing.Size(64, 21)
        Me.CBas2.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.CBas2, "выбор должности")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label20.Location = New System.Drawing.Point(70, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 16)
        Me.Label20.TabIndex = 65
        Me.Label20.Text = "*"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_InB
        '
        Me.TBox_InB.BackColor = System.Drawing.Color.White
        Me.TBox_InB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_InB.ForeColor = System.Drawing.Color.Black
        Me.TBox_InB.Location = New System.Drawing.Point(90, 19)
        Me.TBox_InB.Name = "TBox_InB"
        Me.TBox_InB.Size = New System.Drawing.Size(202, 21)
        Me.TBox_InB.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.TBox_InB, "ФИО Куратора участка (Пример: И.И. Иванов)")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.TBox_LINE)
        Me.GroupBox1.Controls.Add(Me.TBox_Di)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 95)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(381, 46)
        Me.GroupBox1.TabIndex = 71
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Дистанция + Линия"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label27.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label27.Location = New System.Drawing.Point(4, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(18, 13)
        Me.Label27.TabIndex = 74
        Me.Label27.Text = "№"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(75, 19)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(39, 13)
        Me.Label26.TabIndex = 73
        Me.Label26.Text = "Линия"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_LINE
        '
        Me.TBox_LINE.BackColor = System.Drawing.Color.White
        Me.TBox_LINE.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_LINE.ForeColor = System.Drawing.Color.Black
        Me.TBox_LINE.Location = New System.Drawing.Point(118, 16)
        Me.TBox_LINE.Name = "TBox_LINE"
        Me.TBox_LINE.Size = New System.Drawing.Size(244, 21)
        Me.TBox_LINE.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TBox_LINE, "Название линии метрополитена")
        '
        'TBox_Di
        '
        Me.TBox_Di.BackColor = System.Drawing.Color.White
        Me.TBox_Di.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_Di.ForeColor = System.Drawing.Color.Black
        Me.TBox_Di.Location = New System.Drawing.Point(27, 16)
        Me.TBox_Di.Name = "TBox_Di"
        Me.TBox_Di.Size = New System.Drawing.Size(41, 21)
        Me.TBox_Di.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TBox_Di, "Номер дистанции")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TBox_CK)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 233)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(381, 46)
        Me.GroupBox3.TabIndex = 73
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Председатель цех. комитета"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(30, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "ФИО"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_CK
        '
        Me.TBox_CK.BackColor = System.Drawing.Color.White
        Me.TBox_CK.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_CK.ForeColor = System.Drawing.Color.Black
        Me.TBox_CK.Location = New System.Drawing.Point(90, 17)
        Me.TBox_CK.Name = "TBox_CK"
        Me.TBox_CK.Size = New System.Drawing.Size(272, 21)
        Me.TBox_CK.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.TBox_CK, "ФИО Председателя цехового комитета (Пример: И.И. Иванов)")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(70, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 16)
        Me.Label19.TabIndex = 64
        Me.Label19.Text = "*"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_KP
        '
        Me.TBox_KP.BackColor = System.Drawing.Color.White
        Me.TBox_KP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_KP.ForeColor = System.Drawing.Color.Black
        Me.TBox_KP.Location = New System.Drawing.Point(355, 14)
        Me.TBox_KP.Name = "TBox_KP"
        Me.TBox_KP.Size = New System.Drawing.Size(42, 21)
        Me.TBox_KP.TabIndex = 3
        Me.TBox_KP.TabStop = False
        Me.TBox_KP.Text = "СЦБ"
        Me.ToolTip1.SetToolTip(Me.TBox_KP, "аббревиатура названия службы")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TBoxSD1)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.CBas1)
        Me.GroupBox2.Controls.Add(Me.TBox_NDi)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 147)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(381, 80)
        Me.GroupBox2.TabIndex = 72
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Начальник (Подписант)"
        '
        'TBoxSD1
        '
        Me.TBoxSD1.BackColor = System.Drawing.Color.White
        Me.TBoxSD1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBoxSD1.ForeColor = System.Drawing.Color.Black
        Me.TBoxSD1.Location = New System.Drawing.Point(90, 46)
        Me.TBoxSD1.Name = "TBoxSD1"
        Me.TBoxSD1.Size = New System.Drawing.Size(272, 21)
        Me.TBoxSD1.TabIndex = 72
        Me.ToolTip1.SetToolTip(Me.TBoxSD1, "выбор должности")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(70, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 16)
        Me.Label21.TabIndex = 71
        Me.Label21.Text = "*"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBas1
        '
        Me.CBas1.FormattingEnabled = True
        Me.CBas1.Location = New System.Drawing.Point(298, 19)
        Me.CBas1.Name = "CBas1"
        Me.CBas1.Size = New System.Drawing.Size(64, 21)
        Me.CBas1.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.CBas1, "выбор должности")
        '
        'TBox_NDi
        '
        Me.TBox_NDi.BackColor = System.Drawing.Color.White
        Me.TBox_NDi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_NDi.ForeColor = System.Drawing.Color.Black
        Me.TBox_NDi.Location = New System.Drawing.Point(90, 19)
        Me.TBox_NDi.Name = "TBox_NDi"
        Me.TBox_NDi.Size = New System.Drawing.Size(202, 21)
        Me.TBox_NDi.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TBox_NDi, "ФИО Начальника (Пример: И.И. Иванов)")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(30, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "ФИО"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(19, 49)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Должность"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(115, 476)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 13)
        Me.Label12.TabIndex = 60
        Me.Label12.Text = "Участок №"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_NoU
        '
        Me.TBox_NoU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TBox_NoU.BackColor = System.Drawing.Color.White
        Me.TBox_NoU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_NoU.ForeColor = System.Drawing.Color.Black
        Me.TBox_NoU.Location = New System.Drawing.Point(186, 473)
        Me.TBox_NoU.Name = "TBox_NoU"
        Me.TBox_NoU.Size = New System.Drawing.Size(48, 21)
        Me.TBox_NoU.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.TBox_NoU, "Номер участка")
        '
        'TBox_SL
        '
        Me.TBox_SL.BackColor = System.Drawing.Color.White
        Me.TBox_SL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_SL.ForeColor = System.Drawing.Color.Black
        Me.TBox_SL.Location = New System.Drawing.Point(16, 41)
        Me.TBox_SL.Multiline = True
        Me.TBox_SL.Name = "TBox_SL"
        Me.TBox_SL.Size = New System.Drawing.Size(381, 34)
        Me.TBox_SL.TabIndex = 5
        Me.TBox_SL.TabStop = False
        Me.TBox_SL.Text = "Сигнализации, централизации и блокировки Дирекции инфраструктуры"
        Me.TBox_SL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TBox_SL, "Название Службы")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(183, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 56
        Me.Label15.Text = "Служба"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_KOL
        '
        Me.TBox_KOL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TBox_KOL.BackColor = System.Drawing.Color.White
        Me.TBox_KOL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_KOL.ForeColor = System.Drawing.Color.Black
        Me.TBox_KOL.Location = New System.Drawing.Point(186, 532)
        Me.TBox_KOL.Name = "TBox_KOL"
        Me.TBox_KOL.Size = New System.Drawing.Size(48, 21)
        Me.TBox_KOL.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.TBox_KOL, "Количество работников участка")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(308, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Кратко"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(6, 528)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(163, 26)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Колличество работников участка"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_NaU
        '
        Me.TBox_NaU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TBox_NaU.BackColor = System.Drawing.Color.White
        Me.TBox_NaU.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_NaU.ForeColor = System.Drawing.Color.Black
        Me.TBox_NaU.Location = New System.Drawing.Point(186, 502)
        Me.TBox_NaU.Name = "TBox_NaU"
        Me.TBox_NaU.Size = New System.Drawing.Size(211, 21)
        Me.TBox_NaU.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.TBox_NaU, "Название участка")
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label10.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label10.Location = New System.Drawing.Point(70, 505)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 45
        Me.Label10.Text = "Название участка"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(167, 532)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(14, 16)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "*"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(168, 502)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(14, 16)
        Me.Label17.TabIndex = 62
        Me.Label17.Text = "*"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CBas22
        '
        Me.CBas22.FormattingEnabled = True
        Me.CBas22.Items.AddRange(New Object() {"Инженер-технолог", "Начальник участка", "Начальник дистанции", "Заместитель начальника дистанции", "Заместитель начальника дистанции Главный инженер", "и.о . Начальника дистанции", "и.о. Заместитель начальника дистанции", "и.о. Заместителя начальника дистанции Главный инженер"})
        Me.CBas22.Location = New System.Drawing.Point(476, 313)
        Me.CBas22.Name = "CBas22"
        Me.CBas22.Size = New System.Drawing.Size(272, 21)
        Me.CBas22.TabIndex = 71
        '
        'CBas11
        '
        Me.CBas11.FormattingEnabled = True
        Me.CBas11.Items.AddRange(New Object() {"Начальник дистанции", "Заместитель начальника дистанции", "Заместитель начальника дистанции Главный инженер", "и.о . Начальника дистанции", "и.о. Заместителя начальника дистанции", "и.о. Заместителя начальника дистанции Главный инженер", "Начальник", "Первый заместитель начальника", "и.о. Начальника", "и.о. Первого заместителя начальника"})
        Me.CBas11.Location = New System.Drawing.Point(476, 156)
        Me.CBas11.Name = "CBas11"
        Me.CBas11.Size = New System.Drawing.Size(272, 21)
        Me.CBas11.TabIndex = 70
        '
        'TBox_KC
        '
        Me.TBox_KC.BackColor = System.Drawing.Color.White
        Me.TBox_KC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_KC.ForeColor = System.Drawing.Color.Black
        Me.TBox_KC.Location = New System.Drawing.Point(851, 54)
        Me.TBox_KC.Name = "TBox_KC"
        Me.TBox_KC.Size = New System.Drawing.Size(48, 21)
        Me.TBox_KC.TabIndex = 4
        Me.TBox_KC.TabStop = False
        Me.TBox_KC.Text = "Ш"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(782, 57)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(68, 13)
        Me.Label14.TabIndex = 55
        Me.Label14.Text = "Код службы"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_NaB
        '
        Me.TBox_NaB.BackColor = System.Drawing.Color.White
        Me.TBox_NaB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_NaB.ForeColor = System.Drawing.Color.Black
        Me.TBox_NaB.Location = New System.Drawing.Point(719, 129)
        Me.TBox_NaB.Name = "TBox_NaB"
        Me.TBox_NaB.Size = New System.Drawing.Size(211, 21)
        Me.TBox_NaB.TabIndex = 14
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.SlateGray
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(609, 134)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(103, 13)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "Название бригады"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.SlateGray
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(648, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 13)
        Me.Label9.TabIndex = 44
        Me.Label9.Text = "Бригада №"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(603, 238)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Куратор участка"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(473, 337)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(154, 13)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "Председатель цех. комитета"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_BrN
        '
        Me.TBox_BrN.BackColor = System.Drawing.Color.White
        Me.TBox_BrN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_BrN.ForeColor = System.Drawing.Color.Black
        Me.TBox_BrN.Location = New System.Drawing.Point(719, 103)
        Me.TBox_BrN.Name = "TBox_BrN"
        Me.TBox_BrN.Size = New System.Drawing.Size(48, 21)
        Me.TBox_BrN.TabIndex = 13
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(773, 54)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 16)
        Me.Label23.TabIndex = 68
        Me.Label23.Text = "*"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TBox_IdB
        '
        Me.TBox_IdB.BackColor = System.Drawing.Color.White
        Me.TBox_IdB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TBox_IdB.ForeColor = System.Drawing.Color.Black
        Me.TBox_IdB.Location = New System.Drawing.Point(606, 283)
        Me.TBox_IdB.Name = "TBox_IdB"
        Me.TBox_IdB.Size = New System.Drawing.Size(211, 21)
        Me.TBox_IdB.TabIndex = 12
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(433, 286)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(165, 13)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Инженер по тех. документации"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(609, 196)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(169, 13)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "2й Зам. Начальника Дистанции"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.DarkBlue
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(19, 51)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 13)
        Me.Label28.TabIndex = 73
        Me.Label28.Text = "Должность"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Visible = False
        '
        'CBas3
        '
        Me.CBas3.FormattingEnabled = True
        Me.CBas3.Location = New System.Drawing.Point(90, 46)
        Me.CBas3.Name = "CBas3"
        Me.CBas3.Size = New System.Drawing.Size(272, 21)
        Me.CBas3.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.CBas3, "выбор должности")
        '
        'D_Brigada
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(437, 625)
        Me.Controls.Add(Me.GBsp1)
        Me.Controls.Add(Me.CBas11)
        Me.Controls.Add(Me.CBas22)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TBox_NaB)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.TBox_IdB)
        Me.Controls.Add(Me.TBox_KC)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.TBox_BrN)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_Brigada"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Общие сведения"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GBsp1.ResumeLayout(False)
        Me.GBsp1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GBsp1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TBox_NoU As System.Windows.Forms.TextBox
    Friend WithEvents TBox_SL As System.Windows.Forms.TextBox
    Friend WithEvents TBox_KC As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TBox_NaB As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TBox_KOL As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TBox_NaU As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TBox_IdB As System.Windows.Forms.TextBox
    Friend WithEvents TBox_InB As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TBox_Di As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TBox_NDi As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TBox_CK As System.Windows.Forms.TextBox
    Friend WithEvents TBox_BrN As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TBox_KP As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents CBas2 As System.Windows.Forms.ComboBox
    Friend WithEvents CBas1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CBas22 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents CBas11 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TBoxNNT As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TBoxSD2 As System.Windows.Forms.TextBox
    Friend WithEvents TBoxSD1 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TBox_LINE As System.Windows.Forms.TextBox
    Friend WithEvents CBas3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label

End Class
