<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_SetGraf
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_SetGraf))
    Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.OK_Button = New System.Windows.Forms.Button()
    Me.Cancel_Button = New System.Windows.Forms.Button()
    Me.LZ = New System.Windows.Forms.Label()
    Me.Text1 = New System.Windows.Forms.TextBox()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.BtnName = New System.Windows.Forms.Button()
    Me.BtnSort = New System.Windows.Forms.Button()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.dgvP = New System.Windows.Forms.DataGridView()
    Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Button5 = New System.Windows.Forms.Button()
    Me.Button4 = New System.Windows.Forms.Button()
    Me.BtnSortOK = New System.Windows.Forms.Button()
    Me.dgvT = New System.Windows.Forms.DataGridView()
    Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.CBox1 = New System.Windows.Forms.CheckBox()
    Me.TableLayoutPanel1.SuspendLayout()
    Me.Panel1.SuspendLayout()
    CType(Me.dgvP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dgvT, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.TableLayoutPanel1.ColumnCount = 2
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(606, 654)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 1
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(276, 34)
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
    Me.OK_Button.Location = New System.Drawing.Point(20, 3)
    Me.OK_Button.Name = "OK_Button"
    Me.OK_Button.Size = New System.Drawing.Size(98, 28)
    Me.OK_Button.TabIndex = 0
    Me.OK_Button.Text = "Сохранить"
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
    Me.Cancel_Button.Location = New System.Drawing.Point(155, 3)
    Me.Cancel_Button.Name = "Cancel_Button"
    Me.Cancel_Button.Size = New System.Drawing.Size(103, 28)
    Me.Cancel_Button.TabIndex = 1
    Me.Cancel_Button.Text = "Выход"
    Me.Cancel_Button.UseVisualStyleBackColor = False
    '
    'LZ
    '
    Me.LZ.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.LZ.AutoSize = True
    Me.LZ.Location = New System.Drawing.Point(32, 585)
    Me.LZ.Name = "LZ"
    Me.LZ.Size = New System.Drawing.Size(251, 13)
    Me.LZ.TabIndex = 2
    Me.LZ.Text = "Краткое написание пункта (не более 30 знаков)"
    '
    'Text1
    '
    Me.Text1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Text1.Location = New System.Drawing.Point(24, 610)
    Me.Text1.Name = "Text1"
    Me.Text1.Size = New System.Drawing.Size(301, 20)
    Me.Text1.TabIndex = 3
    '
    'Label5
    '
    Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(862, 568)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(15, 13)
    Me.Label5.TabIndex = 4
    Me.Label5.Text = "N"
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.Transparent
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.Label1.Location = New System.Drawing.Point(21, 9)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(856, 51)
    Me.Label1.TabIndex = 5
    Me.Label1.Text = resources.GetString("Label1.Text")
    '
    'BtnName
    '
    Me.BtnName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.BtnName.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.BtnName.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
    Me.BtnName.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
    Me.BtnName.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
    Me.BtnName.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.BtnName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.BtnName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.BtnName.Image = CType(resources.GetObject("BtnName.Image"), System.Drawing.Image)
    Me.BtnName.Location = New System.Drawing.Point(346, 605)
    Me.BtnName.Name = "BtnName"
    Me.BtnName.Size = New System.Drawing.Size(107, 29)
    Me.BtnName.TabIndex = 6
    Me.BtnName.Text = "Подтвердить"
    Me.BtnName.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.BtnName.UseVisualStyleBackColor = False
    '
    'BtnSort
    '
    Me.BtnSort.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.BtnSort.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.BtnSort.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
    Me.BtnSort.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
    Me.BtnSort.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
    Me.BtnSort.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.BtnSort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.BtnSort.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.BtnSort.Image = CType(resources.GetObject("BtnSort.Image"), System.Drawing.Image)
    Me.BtnSort.Location = New System.Drawing.Point(663, 601)
    Me.BtnSort.Name = "BtnSort"
    Me.BtnSort.Size = New System.Drawing.Size(201, 29)
    Me.BtnSort.TabIndex = 7
    Me.BtnSort.Text = "Просмотр и изменение порядка"
    Me.BtnSort.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
    Me.BtnSort.UseVisualStyleBackColor = False
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
    Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Panel1.Controls.Add(Me.dgvP)
    Me.Panel1.Controls.Add(Me.Label2)
    Me.Panel1.Controls.Add(Me.Button5)
    Me.Panel1.Controls.Add(Me.Button4)
    Me.Panel1.Controls.Add(Me.BtnSortOK)
    Me.Panel1.Location = New System.Drawing.Point(131, 138)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(517, 406)
    Me.Panel1.TabIndex = 8
    Me.Panel1.Visible = False
    '
    'dgvP
    '
    Me.dgvP.AllowUserToAddRows = False
    Me.dgvP.AllowUserToDeleteRows = False
    Me.dgvP.AllowUserToResizeColumns = False
    Me.dgvP.AllowUserToResizeRows = False
    DataGridViewCellStyle12.BackColor = System.Drawing.Color.WhiteSmoke
    Me.dgvP.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle12
    Me.dgvP.BackgroundColor = System.Drawing.Color.WhiteSmoke
    Me.dgvP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column8, Me.Column9, Me.Column10})
    DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.DodgerBlue
    DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvP.DefaultCellStyle = DataGridViewCellStyle9
    Me.dgvP.GridColor = System.Drawing.Color.DimGray
    Me.dgvP.Location = New System.Drawing.Point(18, 44)
    Me.dgvP.Name = "dgvP"
    Me.dgvP.ReadOnly = True
    Me.dgvP.RowHeadersVisible = False
    Me.dgvP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvP.Size = New System.Drawing.Size(422, 297)
    Me.dgvP.TabIndex = 5
    '
    'Column8
    '
    Me.Column8.HeaderText = "№"
    Me.Column8.Name = "Column8"
    Me.Column8.ReadOnly = True
    Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column8.Width = 35
    '
    'Column9
    '
    Me.Column9.HeaderText = "Краткое название пункта ТП"
    Me.Column9.Name = "Column9"
    Me.Column9.ReadOnly = True
    Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column9.Width = 330
    '
    'Column10
    '
    Me.Column10.HeaderText = "ID"
    Me.Column10.Name = "Column10"
    Me.Column10.ReadOnly = True
    Me.Column10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Column10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column10.Width = 37
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(67, 8)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(322, 26)
    Me.Label2.TabIndex = 4
    Me.Label2.Text = "Измените порядок следования пунктов,  как вы хотите видеть их под графиком работ"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Button5
    '
    Me.Button5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
    Me.Button5.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
    Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
    Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
    Me.Button5.Location = New System.Drawing.Point(455, 199)
    Me.Button5.Name = "Button5"
    Me.Button5.Size = New System.Drawing.Size(41, 40)
    Me.Button5.TabIndex = 3
    Me.Button5.UseVisualStyleBackColor = False
    '
    'Button4
    '
    Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
    Me.Button4.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
    Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
    Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
    Me.Button4.Location = New System.Drawing.Point(455, 135)
    Me.Button4.Name = "Button4"
    Me.Button4.Size = New System.Drawing.Size(41, 40)
    Me.Button4.TabIndex = 2
    Me.Button4.UseVisualStyleBackColor = False
    '
    'BtnSortOK
    '
    Me.BtnSortOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.BtnSortOK.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
    Me.BtnSortOK.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
    Me.BtnSortOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
    Me.BtnSortOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.BtnSortOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.BtnSortOK.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.BtnSortOK.Location = New System.Drawing.Point(416, 364)
    Me.BtnSortOK.Name = "BtnSortOK"
    Me.BtnSortOK.Size = New System.Drawing.Size(80, 26)
    Me.BtnSortOK.TabIndex = 0
    Me.BtnSortOK.Text = "OK"
    Me.BtnSortOK.UseVisualStyleBackColor = False
    '
    'dgvT
    '
    Me.dgvT.AllowUserToAddRows = False
    Me.dgvT.AllowUserToDeleteRows = False
    Me.dgvT.AllowUserToResizeColumns = False
    DataGridViewCellStyle10.BackColor = System.Drawing.Color.WhiteSmoke
    Me.dgvT.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
    Me.dgvT.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
    Me.dgvT.BackgroundColor = System.Drawing.Color.WhiteSmoke
    Me.dgvT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column11, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column12})
    DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
    DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.LightSlateGray
    DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.White
    DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dgvT.DefaultCellStyle = DataGridViewCellStyle11
    Me.dgvT.GridColor = System.Drawing.Color.DarkGray
    Me.dgvT.Location = New System.Drawing.Point(0, 84)
    Me.dgvT.MaximumSize = New System.Drawing.Size(898, 0)
    Me.dgvT.MinimumSize = New System.Drawing.Size(746, 480)
    Me.dgvT.MultiSelect = False
    Me.dgvT.Name = "dgvT"
    Me.dgvT.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
    Me.dgvT.RowHeadersVisible = False
    Me.dgvT.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvT.Size = New System.Drawing.Size(896, 480)
    Me.dgvT.TabIndex = 13
    '
    'Column1
    '
    Me.Column1.HeaderText = "ID"
    Me.Column1.MinimumWidth = 30
    Me.Column1.Name = "Column1"
    Me.Column1.ReadOnly = True
    Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Column1.Width = 30
    '
    'Column11
    '
    Me.Column11.HeaderText = "ито"
    Me.Column11.MinimumWidth = 40
    Me.Column11.Name = "Column11"
    Me.Column11.Width = 40
    '
    'Column2
    '
    Me.Column2.HeaderText = "№ТП"
    Me.Column2.MinimumWidth = 60
    Me.Column2.Name = "Column2"
    Me.Column2.ReadOnly = True
    Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column2.Width = 60
    '
    'Column3
    '
    Me.Column3.HeaderText = "№ТК"
    Me.Column3.MinimumWidth = 70
    Me.Column3.Name = "Column3"
    Me.Column3.ReadOnly = True
    Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column3.Width = 70
    '
    'Column4
    '
    Me.Column4.HeaderText = "Периодичность"
    Me.Column4.MinimumWidth = 110
    Me.Column4.Name = "Column4"
    Me.Column4.ReadOnly = True
    Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.Column4.Width = 110
    '
    'Column5
    '
    Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.Column5.FillWeight = 380.0!
    Me.Column5.HeaderText = "Название"
    Me.Column5.MinimumWidth = 250
    Me.Column5.Name = "Column5"
    Me.Column5.ReadOnly = True
    Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column6
    '
    Me.Column6.HeaderText = "Исполнители"
    Me.Column6.MinimumWidth = 100
    Me.Column6.Name = "Column6"
    Me.Column6.ReadOnly = True
    Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    '
    'Column7
    '
    Me.Column7.HeaderText = "V"
    Me.Column7.MinimumWidth = 25
    Me.Column7.Name = "Column7"
    Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
    Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
    Me.Column7.Width = 25
    '
    'Column12
    '
    Me.Column12.HeaderText = "ip"
    Me.Column12.Name = "Column12"
    Me.Column12.Visible = False
    Me.Column12.Width = 25
    '
    'Button1
    '
    Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
    Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
    Me.Button1.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
    Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
    Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
    Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button1.Location = New System.Drawing.Point(24, 657)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(126, 29)
    Me.Button1.TabIndex = 14
    Me.Button1.Text = "очистить таблицу"
    Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button1.UseVisualStyleBackColor = False
    '
    'CBox1
    '
    Me.CBox1.AutoSize = True
    Me.CBox1.ForeColor = System.Drawing.Color.Maroon
    Me.CBox1.Location = New System.Drawing.Point(15, 61)
    Me.CBox1.Name = "CBox1"
    Me.CBox1.Size = New System.Drawing.Size(417, 17)
    Me.CBox1.TabIndex = 15
    Me.CBox1.Text = "Осмотр стрелок и комиссионный осмотр стрелок заносятся автоматически"
    Me.CBox1.UseVisualStyleBackColor = True
    '
    'D_SetGraf
    '
    Me.AcceptButton = Me.OK_Button
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.CancelButton = Me.Cancel_Button
    Me.ClientSize = New System.Drawing.Size(894, 700)
    Me.Controls.Add(Me.CBox1)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.BtnSort)
    Me.Controls.Add(Me.BtnName)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Text1)
    Me.Controls.Add(Me.LZ)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Controls.Add(Me.dgvT)
    Me.ForeColor = System.Drawing.Color.Black
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MaximumSize = New System.Drawing.Size(900, 1050)
    Me.MinimizeBox = False
    Me.MinimumSize = New System.Drawing.Size(750, 728)
    Me.Name = "D_SetGraf"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Настойка вывода графика"
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.Panel1.ResumeLayout(False)
    CType(Me.dgvP, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dgvT, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents LZ As System.Windows.Forms.Label
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnName As System.Windows.Forms.Button
    Friend WithEvents BtnSort As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents BtnSortOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvT As System.Windows.Forms.DataGridView
    Friend WithEvents dgvP As System.Windows.Forms.DataGridView
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CBox1 As System.Windows.Forms.CheckBox
End Class
