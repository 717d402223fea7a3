<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_Settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_Settings))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ButtonX = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.сBoxONEorALL = New System.Windows.Forms.CheckBox()
        Me.CBoxDebil24 = New System.Windows.Forms.CheckBox()
        Me.CBoxDebil = New System.Windows.Forms.CheckBox()
        Me.CBoxTabl = New System.Windows.Forms.CheckBox()
        Me.CBoxTAB = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RBtn4 = New System.Windows.Forms.RadioButton()
        Me.RBtn3 = New System.Windows.Forms.RadioButton()
        Me.RBtn2 = New System.Windows.Forms.RadioButton()
        Me.RBtn1 = New System.Windows.Forms.RadioButton()
        Me.RBtn0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.CBoxSH2 = New System.Windows.Forms.CheckBox()
        Me.rbtnGTP1 = New System.Windows.Forms.RadioButton()
        Me.CBoxSH1 = New System.Windows.Forms.CheckBox()
        Me.rbtnGTP2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbtnEPSCBe = New System.Windows.Forms.RadioButton()
        Me.rbtnSCBe = New System.Windows.Forms.RadioButton()
        Me.rbtnEPe = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cBoxRJ = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.CBoxPBD = New System.Windows.Forms.CheckBox()
        Me.NumUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.NumUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.23214!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.76786!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 141.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Button4, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(117, 623)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(437, 33)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.Cancel_Button.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Cancel_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Cancel_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Cancel_Button.Location = New System.Drawing.Point(332, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 27)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Выход"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.OK_Button.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.OK_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.OK_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.Location = New System.Drawing.Point(198, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(92, 27)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Сохранить"
        Me.OK_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Button4
        '
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Moccasin
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.Sienna
        Me.Button4.Location = New System.Drawing.Point(3, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(95, 23)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "служебные"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(376, 28)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 23)
        Me.Button1.TabIndex = 10
        Me.Button1.Text = "обновить иконки"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(24, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(40, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "S ini"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(117, 104)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(41, 23)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "V ini"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.ButtonX)
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.Button2)
        Me.GroupBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(185, 136)
        Me.GroupBox5.TabIndex = 12
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Служебные"
        '
        'Button5
        '
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(24, 50)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(134, 23)
        Me.Button5.TabIndex = 14
        Me.Button5.Text = "массив"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ButtonX
        '
        Me.ButtonX.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.ButtonX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.ButtonX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ButtonX.ForeColor = System.Drawing.Color.DarkRed
        Me.ButtonX.Location = New System.Drawing.Point(157, 5)
        Me.ButtonX.Name = "ButtonX"
        Me.ButtonX.Size = New System.Drawing.Size(23, 23)
        Me.ButtonX.TabIndex = 13
        Me.ButtonX.Text = "X"
        Me.ButtonX.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(6, 415)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(525, 147)
        Me.Panel1.TabIndex = 13
        Me.Panel1.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(9, 51)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(195, 17)
        Me.CheckBox1.TabIndex = 21
        Me.CheckBox1.Text = "Количество видимых работников"
        Me.ToolTip2.SetToolTip(Me.CheckBox1, "Позволяет задать количество видимых" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "работников на сетке графика, без" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "использования" & _
                " полосы прокрутки" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(актуально для маленьких мониторов)")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'сBoxONEorALL
        '
        Me.сBoxONEorALL.AutoSize = True
        Me.сBoxONEorALL.Location = New System.Drawing.Point(16, 48)
        Me.сBoxONEorALL.Name = "сBoxONEorALL"
        Me.сBoxONEorALL.Size = New System.Drawing.Size(464, 17)
        Me.сBoxONEorALL.TabIndex = 1
        Me.сBoxONEorALL.Text = "Печатать персональные ШУ-ВР, как отдельные файлы (Excel) для каждого работника"
        Me.ToolTip2.SetToolTip(Me.сBoxONEorALL, "Если выбран создает отдельный Excel файл с рабочим журналом ШУ-ВР каждому работни" & _
                "ку" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Усди не выбран создает один Excel файл с вкладками - рабочими журналами ШУ" & _
                "-ВР всех работников")
        Me.сBoxONEorALL.UseVisualStyleBackColor = True
        '
        'CBoxDebil24
        '
        Me.CBoxDebil24.AutoSize = True
        Me.CBoxDebil24.Location = New System.Drawing.Point(10, 162)
        Me.CBoxDebil24.Name = "CBoxDebil24"
        Me.CBoxDebil24.Size = New System.Drawing.Size(139, 17)
        Me.CBoxDebil24.TabIndex = 8
        Me.CBoxDebil24.Text = "выводить 24 вместо 0"
        Me.ToolTip2.SetToolTip(Me.CBoxDebil24, "для тех у кого 25 часов в сутки ;)")
        Me.CBoxDebil24.UseVisualStyleBackColor = True
        '
        'CBoxDebil
        '
        Me.CBoxDebil.AutoSize = True
        Me.CBoxDebil.Location = New System.Drawing.Point(10, 133)
        Me.CBoxDebil.Name = "CBoxDebil"
        Me.CBoxDebil.Size = New System.Drawing.Size(204, 17)
        Me.CBoxDebil.TabIndex = 7
        Me.CBoxDebil.Text = "выводить ночные смены по центру"
        Me.ToolTip2.SetToolTip(Me.CBoxDebil, "для тех кто не умеет пользоваться Excel ;)")
        Me.CBoxDebil.UseVisualStyleBackColor = True
        '
        'CBoxTabl
        '
        Me.CBoxTabl.AutoSize = True
        Me.CBoxTabl.Location = New System.Drawing.Point(10, 26)
        Me.CBoxTabl.Name = "CBoxTabl"
        Me.CBoxTabl.Size = New System.Drawing.Size(225, 17)
        Me.CBoxTabl.TabIndex = 7
        Me.CBoxTabl.Text = "выводить таблицу работ под графиком"
        Me.ToolTip2.SetToolTip(Me.CBoxTabl, "для тех у кого 25 часов в сутки ;)")
        Me.CBoxTabl.UseVisualStyleBackColor = True
        '
        'CBoxTAB
        '
        Me.CBoxTAB.AutoSize = True
        Me.CBoxTAB.Location = New System.Drawing.Point(9, 28)
        Me.CBoxTAB.Name = "CBoxTAB"
        Me.CBoxTAB.Size = New System.Drawing.Size(179, 17)
        Me.CBoxTAB.TabIndex = 18
        Me.CBoxTAB.Text = "показывать вкладку ""табель"""
        Me.CBoxTAB.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 9)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(545, 608)
        Me.TabControl1.TabIndex = 19
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(537, 582)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "для Печати"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Controls.Add(Me.GroupBox6)
        Me.GroupBox3.Controls.Add(Me.GroupBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 194)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(515, 374)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Для графика рабочего времени"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.CBoxTabl)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 309)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(496, 52)
        Me.GroupBox7.TabIndex = 9
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Таблица работ под графиком"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.CBoxDebil24)
        Me.GroupBox6.Controls.Add(Me.CBoxDebil)
        Me.GroupBox6.Controls.Add(Me.RBtn4)
        Me.GroupBox6.Controls.Add(Me.RBtn3)
        Me.GroupBox6.Controls.Add(Me.RBtn2)
        Me.GroupBox6.Controls.Add(Me.RBtn1)
        Me.GroupBox6.Controls.Add(Me.RBtn0)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox6.Location = New System.Drawing.Point(8, 110)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(496, 193)
        Me.GroupBox6.TabIndex = 8
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Варианты отображения смен на сетке графика"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(7, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(482, 2)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Label1"
        '
        'RBtn4
        '
        Me.RBtn4.ForeColor = System.Drawing.Color.Black
        Me.RBtn4.Image = CType(resources.GetObject("RBtn4.Image"), System.Drawing.Image)
        Me.RBtn4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBtn4.Location = New System.Drawing.Point(275, 53)
        Me.RBtn4.Name = "RBtn4"
        Me.RBtn4.Size = New System.Drawing.Size(214, 31)
        Me.RBtn4.TabIndex = 4
        Me.RBtn4.TabStop = True
        Me.RBtn4.Text = "вариант 5"
        Me.RBtn4.UseVisualStyleBackColor = True
        '
        'RBtn3
        '
        Me.RBtn3.ForeColor = System.Drawing.Color.Black
        Me.RBtn3.Image = CType(resources.GetObject("RBtn3.Image"), System.Drawing.Image)
        Me.RBtn3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBtn3.Location = New System.Drawing.Point(276, 19)
        Me.RBtn3.Name = "RBtn3"
        Me.RBtn3.Size = New System.Drawing.Size(214, 31)
        Me.RBtn3.TabIndex = 3
        Me.RBtn3.TabStop = True
        Me.RBtn3.Text = "вариант 4"
        Me.RBtn3.UseVisualStyleBackColor = True
        '
        'RBtn2
        '
        Me.RBtn2.ForeColor = System.Drawing.Color.Black
        Me.RBtn2.Image = CType(resources.GetObject("RBtn2.Image"), System.Drawing.Image)
        Me.RBtn2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBtn2.Location = New System.Drawing.Point(10, 88)
        Me.RBtn2.Name = "RBtn2"
        Me.RBtn2.Size = New System.Drawing.Size(214, 31)
        Me.RBtn2.TabIndex = 2
        Me.RBtn2.TabStop = True
        Me.RBtn2.Text = "вариант 3"
        Me.RBtn2.UseVisualStyleBackColor = True
        '
        'RBtn1
        '
        Me.RBtn1.ForeColor = System.Drawing.Color.Black
        Me.RBtn1.Image = CType(resources.GetObject("RBtn1.Image"), System.Drawing.Image)
        Me.RBtn1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBtn1.Location = New System.Drawing.Point(10, 53)
        Me.RBtn1.Name = "RBtn1"
        Me.RBtn1.Size = New System.Drawing.Size(214, 31)
        Me.RBtn1.TabIndex = 1
        Me.RBtn1.TabStop = True
        Me.RBtn1.Text = "вариант 2"
        Me.RBtn1.UseVisualStyleBackColor = True
        '
        'RBtn0
        '
        Me.RBtn0.ForeColor = System.Drawing.Color.Black
        Me.RBtn0.Image = CType(resources.GetObject("RBtn0.Image"), System.Drawing.Image)
        Me.RBtn0.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RBtn0.Location = New System.Drawing.Point(10, 19)
        Me.RBtn0.Name = "RBtn0"
        Me.RBtn0.Size = New System.Drawing.Size(214, 31)
        Me.RBtn0.TabIndex = 0
        Me.RBtn0.TabStop = True
        Me.RBtn0.Text = "вариант 1"
        Me.RBtn0.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CBoxSH2)
        Me.GroupBox4.Controls.Add(Me.rbtnGTP1)
        Me.GroupBox4.Controls.Add(Me.CBoxSH1)
        Me.GroupBox4.Controls.Add(Me.rbtnGTP2)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 19)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(497, 76)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Вывод строки подсчета часов под сменами"
        '
        'CBoxSH2
        '
        Me.CBoxSH2.AutoSize = True
        Me.CBoxSH2.Location = New System.Drawing.Point(6, 44)
        Me.CBoxSH2.Name = "CBoxSH2"
        Me.CBoxSH2.Size = New System.Drawing.Size(236, 17)
        Me.CBoxSH2.TabIndex = 3
        Me.CBoxSH2.Text = "2-строка: подсчет часов ""сумированный"""
        Me.CBoxSH2.UseVisualStyleBackColor = True
        '
        'rbtnGTP1
        '
        Me.rbtnGTP1.AutoSize = True
        Me.rbtnGTP1.Enabled = False
        Me.rbtnGTP1.Location = New System.Drawing.Point(277, 20)
        Me.rbtnGTP1.Name = "rbtnGTP1"
        Me.rbtnGTP1.Size = New System.Drawing.Size(195, 17)
        Me.rbtnGTP1.TabIndex = 0
        Me.rbtnGTP1.TabStop = True
        Me.rbtnGTP1.Text = "Суммированный учет по неделям"
        Me.rbtnGTP1.UseVisualStyleBackColor = True
        '
        'CBoxSH1
        '
        Me.CBoxSH1.AutoSize = True
        Me.CBoxSH1.Location = New System.Drawing.Point(6, 20)
        Me.CBoxSH1.Name = "CBoxSH1"
        Me.CBoxSH1.Size = New System.Drawing.Size(194, 17)
        Me.CBoxSH1.TabIndex = 2
        Me.CBoxSH1.Text = "1 строка: подсчет часов за сутки"
        Me.CBoxSH1.UseVisualStyleBackColor = True
        '
        'rbtnGTP2
        '
        Me.rbtnGTP2.AutoSize = True
        Me.rbtnGTP2.Enabled = False
        Me.rbtnGTP2.Location = New System.Drawing.Point(277, 43)
        Me.rbtnGTP2.Name = "rbtnGTP2"
        Me.rbtnGTP2.Size = New System.Drawing.Size(183, 17)
        Me.rbtnGTP2.TabIndex = 1
        Me.rbtnGTP2.TabStop = True
        Me.rbtnGTP2.Text = "Суммированный учет за месяц"
        Me.rbtnGTP2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbtnEPSCBe)
        Me.GroupBox2.Controls.Add(Me.rbtnSCBe)
        Me.GroupBox2.Controls.Add(Me.rbtnEPe)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 93)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(515, 95)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Для годового техпроцесса"
        '
        'rbtnEPSCBe
        '
        Me.rbtnEPSCBe.AutoSize = True
        Me.rbtnEPSCBe.Location = New System.Drawing.Point(16, 69)
        Me.rbtnEPSCBe.Name = "rbtnEPSCBe"
        Me.rbtnEPSCBe.Size = New System.Drawing.Size(216, 17)
        Me.rbtnEPSCBe.TabIndex = 2
        Me.rbtnEPSCBe.TabStop = True
        Me.rbtnEPSCBe.Text = "Создать годовой техпроцесс ОБЩИЙ"
        Me.rbtnEPSCBe.UseVisualStyleBackColor = True
        '
        'rbtnSCBe
        '
        Me.rbtnSCBe.AutoSize = True
        Me.rbtnSCBe.Location = New System.Drawing.Point(16, 44)
        Me.rbtnSCBe.Name = "rbtnSCBe"
        Me.rbtnSCBe.Size = New System.Drawing.Size(295, 17)
        Me.rbtnSCBe.TabIndex = 1
        Me.rbtnSCBe.TabStop = True
        Me.rbtnSCBe.Text = "Создать годовой техпроцесс только устройства СЦБ"
        Me.rbtnSCBe.UseVisualStyleBackColor = True
        '
        'rbtnEPe
        '
        Me.rbtnEPe.AutoSize = True
        Me.rbtnEPe.Location = New System.Drawing.Point(16, 21)
        Me.rbtnEPe.Name = "rbtnEPe"
        Me.rbtnEPe.Size = New System.Drawing.Size(317, 17)
        Me.rbtnEPe.TabIndex = 0
        Me.rbtnEPe.TabStop = True
        Me.rbtnEPe.Text = "Создать годовой техпроцесс только ЭЛЕКТРОПИТАНИЕ"
        Me.rbtnEPe.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.сBoxONEorALL)
        Me.GroupBox1.Controls.Add(Me.cBoxRJ)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(515, 75)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Для Рабочих журналов (ШУ-ВР)"
        '
        'cBoxRJ
        '
        Me.cBoxRJ.AutoSize = True
        Me.cBoxRJ.Location = New System.Drawing.Point(16, 25)
        Me.cBoxRJ.Name = "cBoxRJ"
        Me.cBoxRJ.Size = New System.Drawing.Size(423, 17)
        Me.cBoxRJ.TabIndex = 0
        Me.cBoxRJ.Text = "Печатать периодичность и название параграфа перед устройствами в ШУ-ВР"
        Me.cBoxRJ.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(537, 582)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Разное"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.CBoxPBD)
        Me.GroupBox8.Controls.Add(Me.CBoxTAB)
        Me.GroupBox8.Controls.Add(Me.Button1)
        Me.GroupBox8.Controls.Add(Me.CheckBox1)
        Me.GroupBox8.Controls.Add(Me.NumUpDown1)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 20)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(525, 161)
        Me.GroupBox8.TabIndex = 22
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Вид"
        '
        'CBoxPBD
        '
        Me.CBoxPBD.AutoSize = True
        Me.CBoxPBD.Location = New System.Drawing.Point(9, 124)
        Me.CBoxPBD.Name = "CBoxPBD"
        Me.CBoxPBD.Size = New System.Drawing.Size(278, 17)
        Me.CBoxPBD.TabIndex = 22
        Me.CBoxPBD.Text = "разместить панель быстрого доступа под лентой"
        Me.CBoxPBD.UseVisualStyleBackColor = True
        '
        'NumUpDown1
        '
        Me.NumUpDown1.AutoSize = True
        Me.NumUpDown1.BackColor = System.Drawing.Color.White
        Me.NumUpDown1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumUpDown1.Enabled = False
        Me.NumUpDown1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.NumUpDown1.ForeColor = System.Drawing.Color.Black
        Me.NumUpDown1.Location = New System.Drawing.Point(210, 48)
        Me.NumUpDown1.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumUpDown1.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NumUpDown1.Name = "NumUpDown1"
        Me.NumUpDown1.ReadOnly = True
        Me.NumUpDown1.Size = New System.Drawing.Size(41, 23)
        Me.NumUpDown1.TabIndex = 20
        Me.NumUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumUpDown1.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'D_Settings
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(566, 664)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_Settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Настройки"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.NumUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ButtonX As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents CBoxTAB As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents NumUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents cBoxRJ As System.Windows.Forms.CheckBox
    Friend WithEvents сBoxONEorALL As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnEPSCBe As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnSCBe As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnEPe As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtnGTP2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnGTP1 As System.Windows.Forms.RadioButton
    Friend WithEvents CBoxSH2 As System.Windows.Forms.CheckBox
    Friend WithEvents CBoxSH1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RBtn4 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn3 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn1 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtn0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CBoxDebil24 As System.Windows.Forms.CheckBox
    Friend WithEvents CBoxDebil As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CBoxTabl As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents CBoxPBD As System.Windows.Forms.CheckBox
End Class
