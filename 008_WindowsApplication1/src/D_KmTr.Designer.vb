<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_KmTr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_KmTr))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button1 = New System.Windows.Forms.Button()
        Me.Cancel_Button1 = New System.Windows.Forms.Button()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnA = New System.Windows.Forms.Button()
        Me.BtnKABo = New System.Windows.Forms.Button()
        Me.BtnKABp = New System.Windows.Forms.Button()
        Me.BtnClear = New System.Windows.Forms.Button()
        Me.BtnTr = New System.Windows.Forms.Button()
        Me.ButnKv = New System.Windows.Forms.Button()
        Me.BtnKM = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TSB1 = New System.Windows.Forms.ToolStripButton()
        Me.Cancel_Button = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.OK_Button = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.TSB_ClearM = New System.Windows.Forms.ToolStripButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button1, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(504, 553)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(217, 34)
        Me.TableLayoutPanel1.TabIndex = 0
        Me.TableLayoutPanel1.Visible = False
        '
        'OK_Button1
        '
        Me.OK_Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.OK_Button1.Enabled = False
        Me.OK_Button1.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.OK_Button1.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.OK_Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.OK_Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.OK_Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OK_Button1.Image = CType(resources.GetObject("OK_Button1.Image"), System.Drawing.Image)
        Me.OK_Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_Button1.Location = New System.Drawing.Point(7, 3)
        Me.OK_Button1.Name = "OK_Button1"
        Me.OK_Button1.Size = New System.Drawing.Size(94, 27)
        Me.OK_Button1.TabIndex = 0
        Me.OK_Button1.Text = "Сохранить"
        Me.OK_Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OK_Button1.UseVisualStyleBackColor = False
        '
        'Cancel_Button1
        '
        Me.Cancel_Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Cancel_Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button1.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Cancel_Button1.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Cancel_Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Cancel_Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Cancel_Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Cancel_Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button1.Location = New System.Drawing.Point(118, 3)
        Me.Cancel_Button1.Name = "Cancel_Button1"
        Me.Cancel_Button1.Size = New System.Drawing.Size(88, 27)
        Me.Cancel_Button1.TabIndex = 1
        Me.Cancel_Button1.Text = "Выход"
        Me.Cancel_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Cancel_Button1.UseVisualStyleBackColor = False
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.BackColor = System.Drawing.Color.Snow
        Me.MonthCalendar1.Font = New System.Drawing.Font("Calibri Light", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MonthCalendar1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.MonthCalendar1.Location = New System.Drawing.Point(24, 57)
        Me.MonthCalendar1.Margin = New System.Windows.Forms.Padding(3)
        Me.MonthCalendar1.MaxSelectionCount = 365
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.ScrollChange = 1
        Me.MonthCalendar1.TabIndex = 3
        Me.MonthCalendar1.TitleBackColor = System.Drawing.Color.Gainsboro
        Me.MonthCalendar1.TitleForeColor = System.Drawing.Color.Black
        Me.MonthCalendar1.TrailingForeColor = System.Drawing.Color.Gray
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(25, 35)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(447, 55)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(214, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "на дату"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Location = New System.Drawing.Point(58, 32)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(92, 20)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(21, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "На данную дату запланировано:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.MonthCalendar1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 344)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(215, 229)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Календарь"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.BtnA)
        Me.GroupBox2.Controls.Add(Me.BtnKABo)
        Me.GroupBox2.Controls.Add(Me.BtnKABp)
        Me.GroupBox2.Controls.Add(Me.BtnClear)
        Me.GroupBox2.Controls.Add(Me.BtnTr)
        Me.GroupBox2.Controls.Add(Me.ButnKv)
        Me.GroupBox2.Controls.Add(Me.BtnKM)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Enabled = False
        Me.GroupBox2.Location = New System.Drawing.Point(237, 344)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(484, 229)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Планировать"
        '
        'BtnA
        '
        Me.BtnA.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnA.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnA.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnA.Location = New System.Drawing.Point(246, 154)
        Me.BtnA.Name = "BtnA"
        Me.BtnA.Size = New System.Drawing.Size(200, 23)
        Me.BtnA.TabIndex = 17
        Me.BtnA.Text = "транспортировка &Аппаратуры"
        Me.BtnA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnA.UseVisualStyleBackColor = False
        '
        'BtnKABo
        '
        Me.BtnKABo.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnKABo.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnKABo.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnKABo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnKABo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnKABo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnKABo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnKABo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnKABo.Location = New System.Drawing.Point(246, 125)
        Me.BtnKABo.Name = "BtnKABo"
        Me.BtnKABo.Size = New System.Drawing.Size(200, 23)
        Me.BtnKABo.TabIndex = 16
        Me.BtnKABo.Text = "&Осмотр кабельного коллектора"
        Me.BtnKABo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnKABo.UseVisualStyleBackColor = False
        '
        'BtnKABp
        '
        Me.BtnKABp.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnKABp.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnKABp.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnKABp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnKABp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnKABp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnKABp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnKABp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnKABp.Location = New System.Drawing.Point(246, 96)
        Me.BtnKABp.Name = "BtnKABp"
        Me.BtnKABp.Size = New System.Drawing.Size(200, 23)
        Me.BtnKABp.TabIndex = 15
        Me.BtnKABp.Text = "&Промывка кабельного коллектора"
        Me.BtnKABp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnKABp.UseVisualStyleBackColor = False
        '
        'BtnClear
        '
        Me.BtnClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnClear.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnClear.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnClear.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnClear.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnClear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnClear.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnClear.Location = New System.Drawing.Point(161, 189)
        Me.BtnClear.Name = "BtnClear"
        Me.BtnClear.Size = New System.Drawing.Size(135, 23)
        Me.BtnClear.TabIndex = 14
        Me.BtnClear.Text = "Очистить дату"
        Me.BtnClear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnClear.UseVisualStyleBackColor = False
        '
        'BtnTr
        '
        Me.BtnTr.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnTr.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnTr.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnTr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnTr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnTr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnTr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnTr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnTr.Location = New System.Drawing.Point(83, 154)
        Me.BtnTr.Name = "BtnTr"
        Me.BtnTr.Size = New System.Drawing.Size(135, 23)
        Me.BtnTr.TabIndex = 13
        Me.BtnTr.Text = "&Тренировочные"
        Me.BtnTr.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnTr.UseVisualStyleBackColor = False
        '
        'ButnKv
        '
        Me.ButnKv.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ButnKv.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.ButnKv.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.ButnKv.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.ButnKv.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ButnKv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButnKv.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ButnKv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButnKv.Location = New System.Drawing.Point(83, 125)
        Me.ButnKv.Name = "ButnKv"
        Me.ButnKv.Size = New System.Drawing.Size(135, 23)
        Me.ButnKv.TabIndex = 12
        Me.ButnKv.Text = "к&Вартальный"
        Me.ButnKv.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ButnKv.UseVisualStyleBackColor = False
        '
        'BtnKM
        '
        Me.BtnKM.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnKM.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnKM.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnKM.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnKM.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnKM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnKM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnKM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnKM.Location = New System.Drawing.Point(83, 96)
        Me.BtnKM.Name = "BtnKM"
        Me.BtnKM.Size = New System.Drawing.Size(135, 23)
        Me.BtnKM.TabIndex = 11
        Me.BtnKM.Text = "&Комиссионный"
        Me.BtnKM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnKM.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(317, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "График на год"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSB1, Me.Cancel_Button, Me.ToolStripLabel1, Me.OK_Button, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.ToolStripLabel3, Me.ToolStripLabel4, Me.TSB_ClearM})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(733, 54)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 16
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'TSB1
        '
        Me.TSB1.AutoSize = False
        Me.TSB1.BackColor = System.Drawing.Color.Transparent
        Me.TSB1.CheckOnClick = True
        Me.TSB1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TSB1.Image = CType(resources.GetObject("TSB1.Image"), System.Drawing.Image)
        Me.TSB1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TSB1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSB1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB1.Name = "TSB1"
        Me.TSB1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.TSB1.Size = New System.Drawing.Size(170, 51)
        Me.TSB1.Text = "нажми для редактирования"
        Me.TSB1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Cancel_Button.BackColor = System.Drawing.Color.Transparent
        Me.Cancel_Button.ForeColor = System.Drawing.Color.Black
        Me.Cancel_Button.Image = CType(resources.GetObject("Cancel_Button.Image"), System.Drawing.Image)
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cancel_Button.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(69, 51)
        Me.Cancel_Button.Text = "    Выход    "
        Me.Cancel_Button.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cancel_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel1.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.ToolStripLabel1.Size = New System.Drawing.Size(34, 51)
        Me.ToolStripLabel1.Text = "         "
        '
        'OK_Button
        '
        Me.OK_Button.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.OK_Button.BackColor = System.Drawing.Color.Transparent
        Me.OK_Button.Enabled = False
        Me.OK_Button.ForeColor = System.Drawing.Color.Black
        Me.OK_Button.Image = CType(resources.GetObject("OK_Button.Image"), System.Drawing.Image)
        Me.OK_Button.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(69, 51)
        Me.OK_Button.Text = "Сохранить"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.OK_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 54)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(13, 51)
        Me.ToolStripLabel2.Text = "  "
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(13, 51)
        Me.ToolStripLabel3.Text = "  "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(13, 51)
        Me.ToolStripLabel4.Text = "  "
        '
        'TSB_ClearM
        '
        Me.TSB_ClearM.AutoSize = False
        Me.TSB_ClearM.Enabled = False
        Me.TSB_ClearM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TSB_ClearM.ForeColor = System.Drawing.Color.Black
        Me.TSB_ClearM.Image = CType(resources.GetObject("TSB_ClearM.Image"), System.Drawing.Image)
        Me.TSB_ClearM.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TSB_ClearM.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSB_ClearM.Name = "TSB_ClearM"
        Me.TSB_ClearM.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.TSB_ClearM.Size = New System.Drawing.Size(100, 51)
        Me.TSB_ClearM.Text = "очистить месяц"
        Me.TSB_ClearM.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.TSB_ClearM.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.Snow
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Teal
        Me.Label4.Image = CType(resources.GetObject("Label4.Image"), System.Drawing.Image)
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Location = New System.Drawing.Point(7, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(716, 42)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = resources.GetString("Label4.Text")
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView1.ColumnHeadersHeight = 20
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cN, Me.c1, Me.c2, Me.c3, Me.c4, Me.c5, Me.c6, Me.c7, Me.c8, Me.c9, Me.c10, Me.c11, Me.c12, Me.c13, Me.c14, Me.c15, Me.c16, Me.c17, Me.c18, Me.c19, Me.c20, Me.c21, Me.c22, Me.c23, Me.c24, Me.c25, Me.c26, Me.c27, Me.c28, Me.c29, Me.c30, Me.c31})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.DarkGoldenrod
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1.Location = New System.Drawing.Point(7, 79)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView1.RowTemplate.Height = 30
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.ShowCellErrors = False
        Me.DataGridView1.ShowEditingIcon = False
        Me.DataGridView1.Size = New System.Drawing.Size(718, 215)
        Me.DataGridView1.TabIndex = 18
        '
        'cN
        '
        Me.cN.Frozen = True
        Me.cN.HeaderText = "м/ч"
        Me.cN.Name = "cN"
        Me.cN.ReadOnly = True
        Me.cN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cN.Width = 62
        '
        'c1
        '
        Me.c1.Frozen = True
        Me.c1.HeaderText = "1"
        Me.c1.Name = "c1"
        Me.c1.ReadOnly = True
        Me.c1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c1.Width = 21
        '
        'c2
        '
        Me.c2.Frozen = True
        Me.c2.HeaderText = "2"
        Me.c2.Name = "c2"
        Me.c2.ReadOnly = True
        Me.c2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c2.Width = 21
        '
        'c3
        '
        Me.c3.Frozen = True
        Me.c3.HeaderText = "3"
        Me.c3.Name = "c3"
        Me.c3.ReadOnly = True
        Me.c3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c3.Width = 21
        '
        'c4
        '
        Me.c4.Frozen = True
        Me.c4.HeaderText = "4"
        Me.c4.Name = "c4"
        Me.c4.ReadOnly = True
        Me.c4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c4.Width = 21
        '
        'c5
        '
        Me.c5.Frozen = True
        Me.c5.HeaderText = "5"
        Me.c5.Name = "c5"
        Me.c5.ReadOnly = True
        Me.c5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c5.Width = 21
        '
        'c6
        '
        Me.c6.Frozen = True
        Me.c6.HeaderText = "6"
        Me.c6.Name = "c6"
        Me.c6.ReadOnly = True
        Me.c6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c6.Width = 21
        '
        'c7
        '
        Me.c7.Frozen = True
        Me.c7.HeaderText = "7"
        Me.c7.Name = "c7"
        Me.c7.ReadOnly = True
        Me.c7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c7.Width = 21
        '
        'c8
        '
        Me.c8.HeaderText = "8"
        Me.c8.Name = "c8"
        Me.c8.ReadOnly = True
        Me.c8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.c8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c8.Width = 21
        '
        'c9
        '
        Me.c9.HeaderText = "9"
        Me.c9.Name = "c9"
        Me.c9.ReadOnly = True
        Me.c9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c9.Width = 21
        '
        'c10
        '
        Me.c10.HeaderText = "10"
        Me.c10.Name = "c10"
        Me.c10.ReadOnly = True
        Me.c10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10.Width = 21
        '
        'c11
        '
        Me.c11.HeaderText = "11"
        Me.c11.Name = "c11"
        Me.c11.ReadOnly = True
        Me.c11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11.Width = 21
        '
        'c12
        '
        Me.c12.HeaderText = "12"
        Me.c12.Name = "c12"
        Me.c12.ReadOnly = True
        Me.c12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12.Width = 21
        '
        'c13
        '
        Me.c13.HeaderText = "13"
        Me.c13.Name = "c13"
        Me.c13.ReadOnly = True
        Me.c13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13.Width = 21
        '
        'c14
        '
        Me.c14.HeaderText = "14"
        Me.c14.Name = "c14"
        Me.c14.ReadOnly = True
        Me.c14.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c14.Width = 21
        '
        'c15
        '
        Me.c15.HeaderText = "15"
        Me.c15.Name = "c15"
        Me.c15.ReadOnly = True
        Me.c15.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c15.Width = 21
        '
        'c16
        '
        Me.c16.HeaderText = "16"
        Me.c16.Name = "c16"
        Me.c16.ReadOnly = True
        Me.c16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c16.Width = 21
        '
        'c17
        '
        Me.c17.HeaderText = "17"
        Me.c17.Name = "c17"
        Me.c17.ReadOnly = True
        Me.c17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c17.Width = 21
        '
        'c18
        '
        Me.c18.HeaderText = "18"
        Me.c18.Name = "c18"
        Me.c18.ReadOnly = True
        Me.c18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c18.Width = 21
        '
        'c19
        '
        Me.c19.HeaderText = "19"
        Me.c19.Name = "c19"
        Me.c19.ReadOnly = True
        Me.c19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c19.Width = 21
        '
        'c20
        '
        Me.c20.HeaderText = "20"
        Me.c20.Name = "c20"
        Me.c20.ReadOnly = True
        Me.c20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c20.Width = 21
        '
        'c21
        '
        Me.c21.HeaderText = "21"
        Me.c21.Name = "c21"
        Me.c21.ReadOnly = True
        Me.c21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c21.Width = 21
        '
        'c22
        '
        Me.c22.HeaderText = "22"
        Me.c22.Name = "c22"
        Me.c22.ReadOnly = True
        Me.c22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c22.Width = 21
        '
        'c23
        '
        Me.c23.HeaderText = "23"
        Me.c23.Name = "c23"
        Me.c23.ReadOnly = True
        Me.c23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c23.Width = 21
        '
        'c24
        '
        Me.c24.HeaderText = "24"
        Me.c24.Name = "c24"
        Me.c24.ReadOnly = True
        Me.c24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c24.Width = 21
        '
        'c25
        '
        Me.c25.HeaderText = "25"
        Me.c25.Name = "c25"
        Me.c25.ReadOnly = True
        Me.c25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c25.Width = 21
        '
        'c26
        '
        Me.c26.HeaderText = "26"
        Me.c26.Name = "c26"
        Me.c26.ReadOnly = True
        Me.c26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c26.Width = 21
        '
        'c27
        '
        Me.c27.HeaderText = "27"
        Me.c27.Name = "c27"
        Me.c27.ReadOnly = True
        Me.c27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c27.Width = 21
        '
        'c28
        '
        Me.c28.HeaderText = "28"
        Me.c28.Name = "c28"
        Me.c28.ReadOnly = True
        Me.c28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c28.Width = 21
        '
        'c29
        '
        Me.c29.HeaderText = "29"
        Me.c29.Name = "c29"
        Me.c29.ReadOnly = True
        Me.c29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c29.Width = 21
        '
        'c30
        '
        Me.c30.HeaderText = "30"
        Me.c30.Name = "c30"
        Me.c30.ReadOnly = True
        Me.c30.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c30.Width = 21
        '
        'c31
        '
        Me.c31.HeaderText = "31"
        Me.c31.Name = "c31"
        Me.c31.ReadOnly = True
        Me.c31.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c31.Width = 21
        '
        'D_KmTr
        '
        Me.AcceptButton = Me.OK_Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button1
        Me.ClientSize = New System.Drawing.Size(733, 594)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_KmTr"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "График со смежниками"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button1 As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button1 As System.Windows.Forms.Button
    Friend WithEvents MonthCalendar1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnClear As System.Windows.Forms.Button
    Friend WithEvents BtnTr As System.Windows.Forms.Button
    Friend WithEvents ButnKv As System.Windows.Forms.Button
    Friend WithEvents BtnKM As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSB1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnA As System.Windows.Forms.Button
    Friend WithEvents BtnKABo As System.Windows.Forms.Button
    Friend WithEvents BtnKABp As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents OK_Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TSB_ClearM As System.Windows.Forms.ToolStripButton
End Class
