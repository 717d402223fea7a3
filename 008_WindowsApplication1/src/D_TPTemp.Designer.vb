<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_TPTemp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_TPTemp))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnD = New System.Windows.Forms.Button()
        Me.BtnP = New System.Windows.Forms.Button()
        Me.TSCB_KU = New System.Windows.Forms.ComboBox()
        Me.CboxY = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvT = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Btn_TKL = New System.Windows.Forms.Button()
        Me.BtnTKL_ = New System.Windows.Forms.Button()
        Me.Btn_OKL = New System.Windows.Forms.Button()
        Me.BtnOKL_ = New System.Windows.Forms.Button()
        Me.Btn_RKL = New System.Windows.Forms.Button()
        Me.BtnRKL_ = New System.Windows.Forms.Button()
        Me.Btn_TPL = New System.Windows.Forms.Button()
        Me.BtnTPL_ = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ListBox44 = New System.Windows.Forms.ListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ListBox33 = New System.Windows.Forms.ListBox()
        Me.ListBox22 = New System.Windows.Forms.ListBox()
        Me.ListBox11 = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Btn_Stroka = New System.Windows.Forms.Button()
        Me.Btn_back = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 39.14956!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.85044!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PB1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 2, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(178, 669)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(794, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PB1
        '
        Me.PB1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB1.Location = New System.Drawing.Point(3, 21)
        Me.PB1.Maximum = 12
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(197, 5)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.TabIndex = 7
        Me.PB1.Visible = False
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
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(666, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(100, 23)
        Me.Cancel_Button.TabIndex = 1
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
        Me.OK_Button.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_Button.Location = New System.Drawing.Point(528, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(100, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Сохранить"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.BtnD)
        Me.GroupBox1.Controls.Add(Me.BtnP)
        Me.GroupBox1.Controls.Add(Me.TSCB_KU)
        Me.GroupBox1.Controls.Add(Me.CboxY)
        Me.GroupBox1.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 605)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(938, 61)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Выбрать шаблон"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button2.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(300, 21)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(187, 23)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "редактировать колонку №ТД"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button1.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(820, 21)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 23)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "сбросить всё"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'BtnD
        '
        Me.BtnD.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnD.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnD.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnD.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnD.Image = CType(resources.GetObject("BtnD.Image"), System.Drawing.Image)
        Me.BtnD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnD.Location = New System.Drawing.Point(714, 21)
        Me.BtnD.Name = "BtnD"
        Me.BtnD.Size = New System.Drawing.Size(100, 23)
        Me.BtnD.TabIndex = 12
        Me.BtnD.Text = "выбрать всё"
        Me.BtnD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnD.UseVisualStyleBackColor = False
        '
        'BtnP
        '
        Me.BtnP.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnP.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnP.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnP.Image = CType(resources.GetObject("BtnP.Image"), System.Drawing.Image)
        Me.BtnP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnP.Location = New System.Drawing.Point(544, 21)
        Me.BtnP.Name = "BtnP"
        Me.BtnP.Size = New System.Drawing.Size(141, 23)
        Me.BtnP.TabIndex = 11
        Me.BtnP.Text = "повтор каждый год"
        Me.BtnP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnP.UseVisualStyleBackColor = False
        '
        'TSCB_KU
        '
        Me.TSCB_KU.FormattingEnabled = True
        Me.TSCB_KU.Location = New System.Drawing.Point(105, 23)
        Me.TSCB_KU.Name = "TSCB_KU"
        Me.TSCB_KU.Size = New System.Drawing.Size(148, 21)
        Me.TSCB_KU.TabIndex = 9
        '
        'CboxY
        '
        Me.CboxY.FormattingEnabled = True
        Me.CboxY.Items.AddRange(New Object() {"2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029"})
        Me.CboxY.Location = New System.Drawing.Point(6, 23)
        Me.CboxY.Name = "CboxY"
        Me.CboxY.Size = New System.Drawing.Size(79, 21)
        Me.CboxY.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(2, 673)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "index"
        '
        'dgvT
        '
        Me.dgvT.AllowUserToAddRows = False
        Me.dgvT.AllowUserToDeleteRows = False
        Me.dgvT.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.dgvT.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgvT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column8, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column9, Me.Column10})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightSlateGray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvT.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvT.GridColor = System.Drawing.Color.DarkGray
        Me.dgvT.Location = New System.Drawing.Point(1, 3)
        Me.dgvT.MultiSelect = False
        Me.dgvT.Name = "dgvT"
        Me.dgvT.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvT.RowHeadersVisible = False
        Me.dgvT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvT.Size = New System.Drawing.Size(982, 570)
        Me.dgvT.TabIndex = 12
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.Width = 30
        '
        'Column8
        '
        Me.Column8.HeaderText = "ИТО"
        Me.Column8.MinimumWidth = 30
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column8.Width = 30
        '
        'Column2
        '
        Me.Column2.HeaderText = "№ИТО"
        Me.Column2.MinimumWidth = 60
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 70
        '
        'Column3
        '
        Me.Column3.HeaderText = "№ТД"
        Me.Column3.MinimumWidth = 60
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 70
        '
        'Column4
        '
        Me.Column4.HeaderText = "Периодичность"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column4.Width = 70
        '
        'Column5
        '
        Me.Column5.HeaderText = "Название"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 300
        '
        'Column6
        '
        Me.Column6.HeaderText = "Исполнители"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 80
        '
        'Column7
        '
        Me.Column7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Column7.HeaderText = "V"
        Me.Column7.Name = "Column7"
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.Width = 25
        '
        'Column9
        '
        Me.Column9.HeaderText = "idP"
        Me.Column9.Name = "Column9"
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column9.Visible = False
        '
        'Column10
        '
        Me.Column10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Column10.HeaderText = "Т"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column10.ToolTipText = "Отмечен если редактировался вывод колонки ТД"
        Me.Column10.Width = 25
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label2.Location = New System.Drawing.Point(281, 593)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Label2"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MidnightBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Btn_TKL)
        Me.Panel1.Controls.Add(Me.BtnTKL_)
        Me.Panel1.Controls.Add(Me.Btn_OKL)
        Me.Panel1.Controls.Add(Me.BtnOKL_)
        Me.Panel1.Controls.Add(Me.Btn_RKL)
        Me.Panel1.Controls.Add(Me.BtnRKL_)
        Me.Panel1.Controls.Add(Me.Btn_TPL)
        Me.Panel1.Controls.Add(Me.BtnTPL_)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.Button12)
        Me.Panel1.Controls.Add(Me.Button13)
        Me.Panel1.Controls.Add(Me.Btn_Stroka)
        Me.Panel1.Controls.Add(Me.Btn_back)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(42, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(851, 578)
        Me.Panel1.TabIndex = 15
        Me.Panel1.Visible = False
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gold
        Me.Label20.Location = New System.Drawing.Point(39, 104)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(445, 36)
        Me.Label20.TabIndex = 55
        Me.Label20.Text = "сейчас используется"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label19.Location = New System.Drawing.Point(190, 85)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(147, 15)
        Me.Label19.TabIndex = 54
        Me.Label19.Text = "сейчас используется"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label18.Location = New System.Drawing.Point(585, 405)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(180, 13)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "Новая строка ТД для пункта ИТО"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Red
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Button3.Location = New System.Drawing.Point(821, -1)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(24, 24)
        Me.Button3.TabIndex = 51
        Me.Button3.Text = "X"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(515, 421)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(308, 39)
        Me.TextBox1.TabIndex = 50
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(229, 496)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 1)
        Me.Label17.TabIndex = 49
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.DimGray
        Me.Label16.Location = New System.Drawing.Point(229, 430)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 1)
        Me.Label16.TabIndex = 48
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.DimGray
        Me.Label12.Location = New System.Drawing.Point(229, 365)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 1)
        Me.Label12.TabIndex = 47
        '
        'Btn_TKL
        '
        Me.Btn_TKL.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Btn_TKL.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Btn_TKL.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Btn_TKL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Btn_TKL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Btn_TKL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_TKL.Image = CType(resources.GetObject("Btn_TKL.Image"), System.Drawing.Image)
        Me.Btn_TKL.Location = New System.Drawing.Point(247, 401)
        Me.Btn_TKL.Name = "Btn_TKL"
        Me.Btn_TKL.Size = New System.Drawing.Size(32, 20)
        Me.Btn_TKL.TabIndex = 46
        Me.Btn_TKL.UseVisualStyleBackColor = False
        '
        'BtnTKL_
        '
        Me.BtnTKL_.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnTKL_.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnTKL_.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnTKL_.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnTKL_.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnTKL_.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTKL_.Image = CType(resources.GetObject("BtnTKL_.Image"), System.Drawing.Image)
        Me.BtnTKL_.Location = New System.Drawing.Point(247, 375)
        Me.BtnTKL_.Name = "BtnTKL_"
        Me.BtnTKL_.Size = New System.Drawing.Size(32, 20)
        Me.BtnTKL_.TabIndex = 45
        Me.BtnTKL_.UseVisualStyleBackColor = False
        '
        'Btn_OKL
        '
        Me.Btn_OKL.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Btn_OKL.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Btn_OKL.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Btn_OKL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Btn_OKL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Btn_OKL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_OKL.Image = CType(resources.GetObject("Btn_OKL.Image"), System.Drawing.Image)
        Me.Btn_OKL.Location = New System.Drawing.Point(247, 529)
        Me.Btn_OKL.Name = "Btn_OKL"
        Me.Btn_OKL.Size = New System.Drawing.Size(32, 20)
        Me.Btn_OKL.TabIndex = 44
        Me.Btn_OKL.UseVisualStyleBackColor = False
        '
        'BtnOKL_
        '
        Me.BtnOKL_.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnOKL_.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnOKL_.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnOKL_.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnOKL_.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnOKL_.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOKL_.Image = CType(resources.GetObject("BtnOKL_.Image"), System.Drawing.Image)
        Me.BtnOKL_.Location = New System.Drawing.Point(247, 504)
        Me.BtnOKL_.Name = "BtnOKL_"
        Me.BtnOKL_.Size = New System.Drawing.Size(32, 20)
        Me.BtnOKL_.TabIndex = 43
        Me.BtnOKL_.UseVisualStyleBackColor = False
        '
        'Btn_RKL
        '
        Me.Btn_RKL.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Btn_RKL.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Btn_RKL.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Btn_RKL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Btn_RKL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Btn_RKL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_RKL.Image = CType(resources.GetObject("Btn_RKL.Image"), System.Drawing.Image)
        Me.Btn_RKL.Location = New System.Drawing.Point(247, 464)
        Me.Btn_RKL.Name = "Btn_RKL"
        Me.Btn_RKL.Size = New System.Drawing.Size(32, 20)
        Me.Btn_RKL.TabIndex = 42
        Me.Btn_RKL.UseVisualStyleBackColor = False
        '
        'BtnRKL_
        '
        Me.BtnRKL_.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnRKL_.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnRKL_.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnRKL_.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnRKL_.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnRKL_.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRKL_.Image = CType(resources.GetObject("BtnRKL_.Image"), System.Drawing.Image)
        Me.BtnRKL_.Location = New System.Drawing.Point(247, 439)
        Me.BtnRKL_.Name = "BtnRKL_"
        Me.BtnRKL_.Size = New System.Drawing.Size(32, 20)
        Me.BtnRKL_.TabIndex = 41
        Me.BtnRKL_.UseVisualStyleBackColor = False
        '
        'Btn_TPL
        '
        Me.Btn_TPL.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Btn_TPL.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Btn_TPL.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Btn_TPL.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Btn_TPL.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Btn_TPL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_TPL.Image = CType(resources.GetObject("Btn_TPL.Image"), System.Drawing.Image)
        Me.Btn_TPL.Location = New System.Drawing.Point(247, 286)
        Me.Btn_TPL.Name = "Btn_TPL"
        Me.Btn_TPL.Size = New System.Drawing.Size(32, 27)
        Me.Btn_TPL.TabIndex = 40
        Me.Btn_TPL.UseVisualStyleBackColor = False
        '
        'BtnTPL_
        '
        Me.BtnTPL_.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnTPL_.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnTPL_.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnTPL_.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnTPL_.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnTPL_.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTPL_.Image = CType(resources.GetObject("BtnTPL_.Image"), System.Drawing.Image)
        Me.BtnTPL_.Location = New System.Drawing.Point(247, 252)
        Me.BtnTPL_.Name = "BtnTPL_"
        Me.BtnTPL_.Size = New System.Drawing.Size(32, 27)
        Me.BtnTPL_.TabIndex = 39
        Me.BtnTPL_.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox4.Location = New System.Drawing.Point(515, 85)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(316, 100)
        Me.GroupBox4.TabIndex = 38
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "СПРАВКА:"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.MidnightBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.ForeColor = System.Drawing.Color.MistyRose
        Me.TextBox2.Location = New System.Drawing.Point(16, 19)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(283, 75)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.Text = resources.GetString("TextBox2.Text")
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Location = New System.Drawing.Point(-1, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(851, 52)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Пункт инструкции технического облуживания"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.ListBox44)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.ListBox33)
        Me.GroupBox3.Controls.Add(Me.ListBox22)
        Me.GroupBox3.Controls.Add(Me.ListBox11)
        Me.GroupBox3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox3.Location = New System.Drawing.Point(319, 186)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(165, 373)
        Me.GroupBox3.TabIndex = 36
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Выбрано"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Location = New System.Drawing.Point(30, 301)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "ОКЛ"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Location = New System.Drawing.Point(30, 236)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "РКЛ"
        '
        'ListBox44
        '
        Me.ListBox44.FormattingEnabled = True
        Me.ListBox44.Location = New System.Drawing.Point(21, 317)
        Me.ListBox44.Name = "ListBox44"
        Me.ListBox44.Size = New System.Drawing.Size(120, 30)
        Me.ListBox44.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.ListBox44, "операционная карта линейная")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label14.Location = New System.Drawing.Point(30, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 13)
        Me.Label14.TabIndex = 28
        Me.Label14.Text = "ТКЛ"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(30, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 13)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "ТПЛ"
        '
        'ListBox33
        '
        Me.ListBox33.FormattingEnabled = True
        Me.ListBox33.Location = New System.Drawing.Point(21, 252)
        Me.ListBox33.Name = "ListBox33"
        Me.ListBox33.Size = New System.Drawing.Size(120, 43)
        Me.ListBox33.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.ListBox33, "регламент линейный")
        '
        'ListBox22
        '
        Me.ListBox22.FormattingEnabled = True
        Me.ListBox22.Location = New System.Drawing.Point(21, 188)
        Me.ListBox22.Name = "ListBox22"
        Me.ListBox22.Size = New System.Drawing.Size(120, 43)
        Me.ListBox22.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.ListBox22, "техкарта линейная")
        '
        'ListBox11
        '
        Me.ListBox11.FormattingEnabled = True
        Me.ListBox11.Location = New System.Drawing.Point(21, 32)
        Me.ListBox11.Name = "ListBox11"
        Me.ListBox11.Size = New System.Drawing.Size(120, 134)
        Me.ListBox11.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.ListBox11, "техпроцесс линейный")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.ListBox4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ListBox3)
        Me.GroupBox2.Controls.Add(Me.ListBox2)
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox2.Location = New System.Drawing.Point(39, 186)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(173, 373)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Всё"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Location = New System.Drawing.Point(34, 301)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 46
        Me.Label8.Text = "ОКЛ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(34, 236)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "РКЛ"
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(25, 317)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(120, 30)
        Me.ListBox4.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.ListBox4, "операционная карта линейная")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label5.Location = New System.Drawing.Point(34, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "ТКЛ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Location = New System.Drawing.Point(34, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "ТПЛ"
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(25, 252)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(120, 43)
        Me.ListBox3.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.ListBox3, "регламент линейный")
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(25, 188)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(120, 43)
        Me.ListBox2.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.ListBox2, "техкарта линейная")
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(25, 32)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 134)
        Me.ListBox1.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.ListBox1, "техпроцесс линейный")
        '
        'Button12
        '
        Me.Button12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button12.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(723, 538)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(100, 23)
        Me.Button12.TabIndex = 34
        Me.Button12.Text = "Выход"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Button13.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.Location = New System.Drawing.Point(588, 538)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(100, 23)
        Me.Button13.TabIndex = 33
        Me.Button13.Text = "OK"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Btn_Stroka
        '
        Me.Btn_Stroka.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Btn_Stroka.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Btn_Stroka.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Btn_Stroka.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Btn_Stroka.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Btn_Stroka.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_Stroka.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Btn_Stroka.Image = CType(resources.GetObject("Btn_Stroka.Image"), System.Drawing.Image)
        Me.Btn_Stroka.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Stroka.Location = New System.Drawing.Point(588, 369)
        Me.Btn_Stroka.Name = "Btn_Stroka"
        Me.Btn_Stroka.Size = New System.Drawing.Size(171, 23)
        Me.Btn_Stroka.TabIndex = 32
        Me.Btn_Stroka.Text = "Сформировать строку ТД"
        Me.Btn_Stroka.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.Btn_Stroka, "После выбора техпроцесса формирует новую строку карт тепроцесса участка")
        Me.Btn_Stroka.UseVisualStyleBackColor = False
        '
        'Btn_back
        '
        Me.Btn_back.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Btn_back.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Btn_back.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Btn_back.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Btn_back.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Btn_back.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_back.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Btn_back.Image = CType(resources.GetObject("Btn_back.Image"), System.Drawing.Image)
        Me.Btn_back.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_back.Location = New System.Drawing.Point(575, 200)
        Me.Btn_back.Name = "Btn_back"
        Me.Btn_back.Size = New System.Drawing.Size(208, 23)
        Me.Btn_back.TabIndex = 31
        Me.Btn_back.Text = "вернуть исходную колонку №ТД"
        Me.Btn_back.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_back.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Location = New System.Drawing.Point(325, 140)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(145, 43)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Перенесите сюда техкарты техпроцесса необходимые на участке"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label10.Location = New System.Drawing.Point(45, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(161, 38)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Действующие техкарты техпроцесса"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.SteelBlue
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(850, 22)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Пункт инструкции технического облуживания"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'D_TPTemp
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(984, 710)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dgvT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1000, 1050)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(900, 726)
        Me.Name = "D_TPTemp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Редактор шаблонов техпроцесса"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CboxY As System.Windows.Forms.ComboBox
    Friend WithEvents TSCB_KU As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BtnP As System.Windows.Forms.Button
    Friend WithEvents BtnD As System.Windows.Forms.Button
    Friend WithEvents dgvT As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ListBox33 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox22 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox11 As System.Windows.Forms.ListBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Btn_Stroka As System.Windows.Forms.Button
    Friend WithEvents Btn_back As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Btn_OKL As System.Windows.Forms.Button
    Friend WithEvents BtnOKL_ As System.Windows.Forms.Button
    Friend WithEvents Btn_RKL As System.Windows.Forms.Button
    Friend WithEvents BtnRKL_ As System.Windows.Forms.Button
    Friend WithEvents Btn_TPL As System.Windows.Forms.Button
    Friend WithEvents BtnTPL_ As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ListBox44 As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Btn_TKL As System.Windows.Forms.Button
    Friend WithEvents BtnTKL_ As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label

End Class
