Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Column85.Visible = False
        Me.Column85.Width = 20
        Me.TabPage2.Controls.Add(Me.DataGridView3)
        Me.TabPage2.ImageIndex = 11
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1014, 157)
        Me.TabPage2.TabIndex = 2
        Me.TabPage2.Text = "Проверка планирования Техпроцесса"
        Me.TabPage2.ToolTipText = "Проверка запланированного техпроцесса согласно годового плана"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToResizeColumns = False
        Me.DataGridView3.AllowUserToResizeRows = False
        Me.DataGridView3.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView3.ColumnHeadersHeight = 20
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6, Me.Column78})
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.DarkSlateGray
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView3.GridColor = System.Drawing.Color.DarkGray
        Me.DataGridView3.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.ShowEditingIcon = False
        Me.DataGridView3.Size = New System.Drawing.Size(1008, 151)
        Me.DataGridView3.TabIndex = 7
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "пТП"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 53
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "пТК"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 52
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Периодичность"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 108
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn6.HeaderText = "Название пункта"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column78
        '
        Me.Column78.HeaderText = "Статус"
        Me.Column78.Name = "Column78"
        Me.Column78.ReadOnly = True
        Me.Column78.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column78.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column78.Width = 120
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView2)
        Me.TabPage1.ForeColor = System.Drawing.Color.DarkBlue
        Me.TabPage1.ImageIndex = 10
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1014, 157)
        Me.TabPage1.TabIndex = 1
        Me.TabPage1.Text = "Табель"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Azure
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView2.ColumnHeadersHeight = 20
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Cnam, Me.ct1, Me.ct2, Me.ct3, Me.ct4, Me.ct5, Me.ct6, Me.ct7, Me.ct8, Me.ct9, Me.ct10, Me.ct11, Me.ct12, Me.ct13, Me.ct14, Me.ct15, Me.ct16, Me.ct17, Me.ct18, Me.ct19, Me.ct20, Me.ct21, Me.ct22, Me.ct23, Me.ct24, Me.ct25, Me.ct26, Me.ct27, _
            Me.ct28, Me.ct29, Me.ct30, Me.ct31, Me.ct32, Me.ct33, Me.ct35})
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.DarkBlue
        DataGridViewCellStyle13.NullValue = Nothing
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.EnableHeadersVisualStyles = False
        Me.DataGridView2.ImeMode = System.Windows.Forms.ImeMode.AlphaFull
        Me.DataGridView2.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView2.ShowCellErrors = False
        Me.DataGridView2.ShowEditingIcon = False
        Me.DataGridView2.ShowRowErrors = False
        Me.DataGridView2.Size = New System.Drawing.Size(1008, 151)
        Me.DataGridView2.TabIndex = 0
        '
        'Cnam
        '
        Me.Cnam.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Cnam.DefaultCellStyle = DataGridViewCellStyle14
        Me.Cnam.HeaderText = "ФИО"
        Me.Cnam.Name = "Cnam"
        Me.Cnam.ReadOnly = True
        Me.Cnam.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Cnam.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cnam.Width = 120
        '
        'ct1
        '
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ct1.DefaultCellStyle = DataGridViewCellStyle31
        Me.ct1.HeaderText = "1"
        Me.ct1.Name = "ct1"
        Me.ct1.ReadOnly = True
        Me.ct1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ct1.Width = 25
        '
        'ct2
        '
        Me.ct2.HeaderText = "2"
        Me.ct2.Name = "ct2"
        Me.ct2.ReadOnly = True
        Me.ct2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ct2.Width = 25
        '
        'ct3
        '
        Me.ct3.HeaderText = "3"
        Me.ct3.Name = "ct3"
        Me.ct3.ReadOnly = True
        Me.ct3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ct3.Width = 25
        '
        'ct4
        '
        Me.ct4.HeaderText = "4"
        Me.ct4.Name = "ct4"
        Me.ct4.ReadOnly = True
        Me.ct4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ct4.Width = 25
        '
        'ct5
        '
        Me.ct5.HeaderText = "5"
        Me.ct5.Name = "ct5"
        Me.ct5.ReadOnly = True
        Me.ct5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct5.Width = 25
        '
        'ct6
        '
        Me.ct6.HeaderText = "6"
        Me.ct6.Name = "ct6"
        Me.ct6.ReadOnly = True
        Me.ct6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct6.Width = 25
        '
        'ct7
        '
        Me.ct7.HeaderText = "7"
        Me.ct7.Name = "ct7"
        Me.ct7.ReadOnly = True
        Me.ct7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct7.Width = 25
        '
        'ct8
        '
        Me.ct8.HeaderText = "8"
        Me.ct8.Name = "ct8"
        Me.ct8.ReadOnly = True
        Me.ct8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct8.Width = 25
        '
        'ct9
        '
        Me.ct9.HeaderText = "9"
        Me.ct9.Name = "ct9"
        Me.ct9.ReadOnly = True
        Me.ct9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct9.Width = 25
        '
        'ct10
        '
        Me.ct10.HeaderText = "10"
        Me.ct10.Name = "ct10"
        Me.ct10.ReadOnly = True
        Me.ct10.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct10.Width = 25
        '
        'ct11
        '
        Me.ct11.HeaderText = "11"
        Me.ct11.Name = "ct11"
        Me.ct11.ReadOnly = True
        Me.ct11.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ct11.Width = 25
        '
        'ct12
        '
        Me.ct12.HeaderText = "12"
        Me.ct12.Name = "ct12"
        Me.ct12.ReadOnly = True
        Me.ct12.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct12.Width = 25
        '
        'ct13
        '
        Me.ct13.HeaderText = "13"
        Me.ct13.Name = "ct13"
        Me.ct13.ReadOnly = True
        Me.ct13.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct13.Width = 25
        '
        'ct14
        '
        Me.ct14.HeaderText = "14"
        Me.ct14.Name = "ct14"
        Me.ct14.ReadOnly = True
        Me.ct14.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct14.Width = 25
        '
        'ct15
        '
        Me.ct15.HeaderText = "15"
        Me.ct15.Name = "ct15"
        Me.ct15.ReadOnly = True
        Me.ct15.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct15.Width = 25
        '
        'ct16
        '
        Me.ct16.HeaderText = "16"
        Me.ct16.Name = "ct16"
        Me.ct16.ReadOnly = True
        Me.ct16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct16.Width = 25
        '
        'ct17
        '
        Me.ct17.HeaderText = "17"
        Me.ct17.Name = "ct17"
        Me.ct17.ReadOnly = True
        Me.ct17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct17.Width = 25
        '
        'ct18
        '
        Me.ct18.HeaderText = "18"
        Me.ct18.Name = "ct18"
        Me.ct18.ReadOnly = True
        Me.ct18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct18.Width = 25
        '
        'ct19
        '
        Me.ct19.HeaderText = "19"
        Me.ct19.Name = "ct19"
        Me.ct19.ReadOnly = True
        Me.ct19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct19.Width = 25
        '
        'ct20
        '
        Me.ct20.HeaderText = "20"
        Me.ct20.Name = "ct20"
        Me.ct20.ReadOnly = True
        Me.ct20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct20.Width = 25
        '
        'ct21
        '
        Me.ct21.HeaderText = "21"
        Me.ct21.Name = "ct21"
        Me.ct21.ReadOnly = True
        Me.ct21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct21.Width = 25
        '
        'ct22
        '
        Me.ct22.HeaderText = "22"
        Me.ct22.Name = "ct22"
        Me.ct22.ReadOnly = True
        Me.ct22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct22.Width = 25
        '
        'ct23
        '
        Me.ct23.HeaderText = "23"
        Me.ct23.Name = "ct23"
        Me.ct23.ReadOnly = True
        Me.ct23.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct23.Width = 25
        '
        'ct24
        '
        Me.ct24.HeaderText = "24"
        Me.ct24.Name = "ct24"
        Me.ct24.ReadOnly = True
        Me.ct24.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct24.Width = 25
        '
        'ct25
        '
        Me.ct25.HeaderText = "25"
        Me.ct25.Name = "ct25"
        Me.ct25.ReadOnly = True
        Me.ct25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct25.Width = 25
        '
        'ct26
        '
        Me.ct26.HeaderText = "26"
        Me.ct26.Name = "ct26"
        Me.ct26.ReadOnly = True
        Me.ct26.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct26.Width = 25
        '
        'ct27
        '
        Me.ct27.HeaderText = "27"
        Me.ct27.Name = "ct27"
        Me.ct27.ReadOnly = True
        Me.ct27.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct27.Width = 25
        '
        'ct28
        '
        Me.ct28.HeaderText = "28"
        Me.ct28.Name = "ct28"
        Me.ct28.ReadOnly = True
        Me.ct28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct28.Width = 25
        '
        'ct29
        '
        Me.ct29.HeaderText = "29"
        Me.ct29.Name = "ct29"
        Me.ct29.ReadOnly = True
        Me.ct29.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct29.Width = 25
        '
        'ct30
        '
        Me.ct30.HeaderText = "30"
        Me.ct30.Name = "ct30"
        Me.ct30.ReadOnly = True
        Me.ct30.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct30.Width = 25
        '
        'ct31
        '
        Me.ct31.HeaderText = "31"
        Me.ct31.Name = "ct31"
        Me.ct31.ReadOnly = True
        Me.ct31.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct31.Width = 25
        '
        'ct32
        '
        Me.ct32.HeaderText = "Я"
        Me.ct32.Name = "ct32"
        Me.ct32.ReadOnly = True
        Me.ct32.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct32.Width = 30
        '
        'ct33
        '
        Me.ct33.HeaderText = "Н"
        Me.ct33.Name = "ct33"
        Me.ct33.ReadOnly = True
        Me.ct33.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ct33.Width = 30
        '
        'ct35
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ct35.DefaultCellStyle = DataGridViewCellStyle12
        Me.ct35.HeaderText = "Ч"
        Me.ct35.Name = "ct35"
        Me.ct35.ReadOnly = True
        Me.ct35.Width = 40
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "tp4.png")
        Me.ImageList1.Images.SetKeyName(1, "find1.png")
        Me.ImageList1.Images.SetKeyName(2, "calendar25.png")
        Me.ImageList1.Images.SetKeyName(3, "sm-tp01.png")
        Me.ImageList1.Images.SetKeyName(4, "tp43.png")
        Me.ImageList1.Images.SetKeyName(5, "icons8-светофор-16.png")
        Me.ImageList1.Images.SetKeyName(6, "q5-10-1.png")
        Me.ImageList1.Images.SetKeyName(7, "185096 (2).png")
        Me.ImageList1.Images.SetKeyName(8, "icons8-Календарь 31-16 (4).png")
        Me.ImageList1.Images.SetKeyName(9, "icons8-работа-16 (1).png")
        Me.ImageList1.Images.SetKeyName(10, "icons8-прошедшее-время-16.png")
        Me.ImageList1.Images.SetKeyName(11, "icons8-защита-в-реальном-времени-16 (2).png")
        Me.ImageList1.Images.SetKeyName(12, "icons8-защита-в-реальном-времени-16.png")
        Me.ImageList1.Images.SetKeyName(13, "icons8-защита-в-реальном-времени-16 (2).png")
        Me.ImageList1.Images.SetKeyName(14, "-сохранить-как00-16.png")
        Me.ImageList1.Images.SetKeyName(15, "-сохранить-как4-16.png")
        '
        'Panel01
        '
        Me.Panel01.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel01.Controls.Add(Me.Label145)
        Me.Panel01.Controls.Add(Me.Label_Zagruz)
        Me.Panel01.Controls.Add(Me.Label_kakoyTP)
        Me.Panel01.Controls.Add(Me.LbtnCloseDTP)
        Me.Panel01.Controls.Add(Me.Label139)
        Me.Panel01.Controls.Add(Me.BtnEXIT)
        Me.Panel01.Controls.Add(Me.CBoxZapisGodovoyTP)
        Me.Panel01.Controls.Add(Me.LabelP01)
        Me.Panel01.Controls.Add(Me.DateTimePicker1)
        Me.Panel01.Controls.Add(Me.BtnCancelDate)
        Me.Panel01.Controls.Add(Me.BtnOKDate)
        Me.Panel01.ForeColor = System.Drawing.Color.Black
        Me.Panel01.Location = New System.Drawing.Point(5, 661)
        Me.Panel01.Name = "Panel01"
        Me.Panel01.Size = New System.Drawing.Size(465, 207)
        Me.Panel01.TabIndex = 7
        Me.Panel01.Visible = False
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label145.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label145.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Maroon
        Me.Label145.Image = CType(resources.GetObject("Label145.Image"), System.Drawing.Image)
        Me.Label145.Location = New System.Drawing.Point(413, 2)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(23, 19)
        Me.Label145.TabIndex = 28
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Zagruz
        '
        Me.Label_Zagruz.AutoSize = True
        Me.Label_Zagruz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_Zagruz.ForeColor = System.Drawing.Color.Maroon
        Me.Label_Zagruz.Location = New System.Drawing.Point(366, 116)
        Me.Label_Zagruz.Name = "Label_Zagruz"
        Me.Label_Zagruz.Size = New System.Drawing.Size(71, 16)
        Me.Label_Zagruz.TabIndex = 27
        Me.Label_Zagruz.Text = "загружен"
        '
        'Label_kakoyTP
        '
        Me.Label_kakoyTP.Location = New System.Drawing.Point(12, 25)
        Me.Label_kakoyTP.Name = "Label_kakoyTP"
        Me.Label_kakoyTP.Size = New System.Drawing.Size(436, 37)
        Me.Label_kakoyTP.TabIndex = 26
        Me.Label_kakoyTP.Text = "годовой техпроцесс"
        Me.Label_kakoyTP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbtnCloseDTP
        '
        Me.LbtnCloseDTP.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LbtnCloseDTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LbtnCloseDTP.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LbtnCloseDTP.ForeColor = System.Drawing.Color.Maroon
        Me.LbtnCloseDTP.Location = New System.Drawing.Point(442, 0)
        Me.LbtnCloseDTP.Name = "LbtnCloseDTP"
        Me.LbtnCloseDTP.Size = New System.Drawing.Size(21, 21)
        Me.LbtnCloseDTP.TabIndex = 25
        Me.LbtnCloseDTP.Text = "Х"
        Me.LbtnCloseDTP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.FromArgb(CType(CType(139, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label139.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label139.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label139.Location = New System.Drawing.Point(0, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(463, 21)
        Me.Label139.TabIndex = 24
        Me.Label139.Text = "подтверждение выполнения пункта техпроцесса"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'BtnEXIT
        '
        Me.BtnEXIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnEXIT.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnEXIT.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.BtnEXIT.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnEXIT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnEXIT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnEXIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEXIT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnEXIT.Image = CType(resources.GetObject("BtnEXIT.Image"), System.Drawing.Image)
        Me.BtnEXIT.Location = New System.Drawing.Point(380, 151)
        Me.BtnEXIT.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.BtnEXIT.Name = "BtnEXIT"
        Me.BtnEXIT.Size = New System.Drawing.Size(68, 45)
        Me.BtnEXIT.TabIndex = 23
        Me.BtnEXIT.Text = "Выход"
        Me.BtnEXIT.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnEXIT.UseVisualStyleBackColor = False
        '
        'CBoxZapisGodovoyTP
        '
        Me.CBoxZapisGodovoyTP.AutoSize = True
        Me.CBoxZapisGodovoyTP.Checked = True
        Me.CBoxZapisGodovoyTP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBoxZapisGodovoyTP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CBoxZapisGodovoyTP.ForeColor = System.Drawing.Color.Maroon
        Me.CBoxZapisGodovoyTP.Location = New System.Drawing.Point(11, 115)
        Me.CBoxZapisGodovoyTP.Name = "CBoxZapisGodovoyTP"
        Me.CBoxZapisGodovoyTP.Size = New System.Drawing.Size(350, 20)
        Me.CBoxZapisGodovoyTP.TabIndex = 22
        Me.CBoxZapisGodovoyTP.Text = "внесение изменения в годовой техпроцесс"
        Me.CBoxZapisGodovoyTP.UseVisualStyleBackColor = True
        '
        'LabelP01
        '
        Me.LabelP01.AutoSize = True
        Me.LabelP01.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelP01.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelP01.Location = New System.Drawing.Point(9, 68)
        Me.LabelP01.Name = "LabelP01"
        Me.LabelP01.Size = New System.Drawing.Size(131, 15)
        Me.LabelP01.TabIndex = 21
        Me.LabelP01.Text = "Предыдущая дата:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd.MM.yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(11, 89)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(145, 20)
        Me.DateTimePicker1.TabIndex = 20
        '
        'ContextMenuBtnColor
        '
        Me.ContextMenuBtnColor.BackColor = System.Drawing.Color.White
        Me.ContextMenuBtnColor.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuBtnColor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem14, Me.tsmiCOLOR1, Me.tsmiCOLOR2, Me.tsmiCOLOR3, Me.tsmiCOLOR4, Me.tsmiCOLOR5, Me.tsmiCOLOR6})
        Me.ContextMenuBtnColor.Name = "ContextMenuBtnCut"
        Me.ContextMenuBtnColor.Size = New System.Drawing.Size(155, 158)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem14.Text = "Цветовая тема"
        Me.ToolStripMenuItem14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiCOLOR1
        '
        Me.tsmiCOLOR1.Name = "tsmiCOLOR1"
        Me.tsmiCOLOR1.Size = New System.Drawing.Size(154, 22)
        Me.tsmiCOLOR1.Text = "Grafik+2"
        '
        'tsmiCOLOR2
        '
        Me.tsmiCOLOR2.Name = "tsmiCOLOR2"
        Me.tsmiCOLOR2.Size = New System.Drawing.Size(154, 22)
        Me.tsmiCOLOR2.Text = "Темная"
        '
        'tsmiCOLOR3
        '
        Me.tsmiCOLOR3.Name = "tsmiCOLOR3"
        Me.tsmiCOLOR3.Size = New System.Drawing.Size(154, 22)
        Me.tsmiCOLOR3.Text = "Светло-серая"
        '
        'tsmiCOLOR4
        '
        Me.tsmiCOLOR4.Name = "tsmiCOLOR4"
        Me.tsmiCOLOR4.Size = New System.Drawing.Size(154, 22)
        Me.tsmiCOLOR4.Text = "Светлая"
        '
        'tsmiCOLOR5
        '
        Me.tsmiCOLOR5.Name = "tsmiCOLOR5"
        Me.tsmiCOLOR5.Size = New System.Drawing.Size(154, 22)
        Me.tsmiCOLOR5.Text = "Grafik+"
        '
        'tsmiCOLOR6
        '
        Me.tsmiCOLOR6.Name = "tsmiCOLOR6"
        Me.tsmiCOLOR6.Size = New System.Drawing.Size(154, 22)
        Me.tsmiCOLOR6.Text = "Светло-синяя"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ContextMenuWin
        '
        Me.ContextMenuWin.BackColor = System.Drawing.Color.White
        Me.ContextMenuWin.ImageScalingSize = New System.Drawing.Size(25, 16)
        Me.ContextMenuWin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ВосстановитьToolStripMenuItem, Me.СвернутьToolStripMenuItem, Me.ВоВесьЭкранToolStripMenuItem, Me.ToolStripMenuItem1, Me.ЗакрытьAltF4ToolStripMenuItem})
        Me.ContextMenuWin.Name = "ContextMenuWin"
        Me.ContextMenuWin.Size = New System.Drawing.Size(210, 98)
        '
        'ВосстановитьToolStripMenuItem
        '
        Me.ВосстановитьToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.ВосстановитьToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ВосстановитьToolStripMenuItem.Image = CType(resources.GetObject("ВосстановитьToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ВосстановитьToolStripMenuItem.Name = "ВосстановитьToolStripMenuItem"
        Me.ВосстановитьToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.ВосстановитьToolStripMenuItem.Text = "Минимальный размер"
        '
        'СвернутьToolStripMenuItem
        '
        Me.СвернутьToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.СвернутьToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.СвернутьToolStripMenuItem.Image = CType(resources.GetObject("СвернутьToolStripMenuItem.Image"), System.Drawing.Image)
        Me.СвернутьToolStripMenuItem.Name = "СвернутьToolStripMenuItem"
        Me.СвернутьToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.СвернутьToolStripMenuItem.Text = "Свернуть"
        '
        'ВоВесьЭкранToolStripMenuItem
        '
        Me.ВоВесьЭкранToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.ВоВесьЭкранToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ВоВесьЭкранToolStripMenuItem.Image = CType(resources.GetObject("ВоВесьЭкранToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ВоВесьЭкранToolStripMenuItem.Name = "ВоВесьЭкранToolStripMenuItem"
        Me.ВоВесьЭкранToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.ВоВесьЭкранToolStripMenuItem.Text = "Во весь экран"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(206, 6)
        '
        'ЗакрытьAltF4ToolStripMenuItem
        '
        Me.ЗакрытьAltF4ToolStripMenuItem.ForeColor = System.Drawing.Color.Maroon
        Me.ЗакрытьAltF4ToolStripMenuItem.Image = CType(resources.GetObject("ЗакрытьAltF4ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ЗакрытьAltF4ToolStripMenuItem.Name = "ЗакрытьAltF4ToolStripMenuItem"
        Me.ЗакрытьAltF4ToolStripMenuItem.Size = New System.Drawing.Size(209, 22)
        Me.ЗакрытьAltF4ToolStripMenuItem.Text = "Закрыть               Alt+F4"
        '
        'PanelCald
        '
        Me.PanelCald.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelCald.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCald.Controls.Add(Me.LabelX)
        Me.PanelCald.Controls.Add(Me.MonthCalendar1)
        Me.PanelCald.Controls.Add(Me.Label123)
        Me.PanelCald.Location = New System.Drawing.Point(1122, 447)
        Me.PanelCald.Name = "PanelCald"
        Me.PanelCald.Size = New System.Drawing.Size(183, 191)
        Me.PanelCald.TabIndex = 168
        Me.PanelCald.Visible = False
        '
        'LabelX
        '
        Me.LabelX.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.LabelX.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelX.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX.Location = New System.Drawing.Point(165, 0)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(17, 17)
        Me.LabelX.TabIndex = 57
        Me.LabelX.Text = "X"
        Me.LabelX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(9, 22)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 57
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label123.Location = New System.Drawing.Point(0, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(182, 17)
        Me.Label123.TabIndex = 1
        Me.Label123.Text = "Календарь"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.BackColor = System.Drawing.Color.Gainsboro
        Me.ProgressBar1.Location = New System.Drawing.Point(722, 706)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(100, 10)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 169
        Me.ProgressBar1.Visible = False
        '
        'ContextMenuPLAN
        '
        Me.ContextMenuPLAN.BackColor = System.Drawing.Color.White
        Me.ContextMenuPLAN.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuPLAN.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPL, Me.tsmiPL1, Me.tsmiPL2, Me.tsmiPL3, Me.tsmiPL4, Me.tsmiPL5, Me.tsmiPL6})
        Me.ContextMenuPLAN.Name = "ContextMenuBtnCut"
        Me.ContextMenuPLAN.Size = New System.Drawing.Size(243, 158)
        '
        'tsmiPL
        '
        Me.tsmiPL.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.tsmiPL.Name = "tsmiPL"
        Me.tsmiPL.Size = New System.Drawing.Size(242, 22)
        Me.tsmiPL.Text = "Выбор уровня периодичности"
        Me.tsmiPL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiPL1
        '
        Me.tsmiPL1.Name = "tsmiPL1"
        Me.tsmiPL1.Size = New System.Drawing.Size(242, 22)
        Me.tsmiPL1.Text = "все"
        '
        'tsmiPL2
        '
        Me.tsmiPL2.Name = "tsmiPL2"
        Me.tsmiPL2.Size = New System.Drawing.Size(242, 22)
        Me.tsmiPL2.Text = "начать с 1 раз в 3 месяца"
        '
        'tsmiPL3
        '
        Me.tsmiPL3.Name = "tsmiPL3"
        Me.tsmiPL3.Size = New System.Drawing.Size(242, 22)
        Me.tsmiPL3.Text = "начать с 1 раз в 6 месяцев"
        '
        'tsmiPL4
        '
        Me.tsmiPL4.Name = "tsmiPL4"
        Me.tsmiPL4.Size = New System.Drawing.Size(242, 22)
        Me.tsmiPL4.Text = "начать с 1 раз в год"
        '
        'tsmiPL5
        '
        Me.tsmiPL5.Name = "tsmiPL5"
        Me.tsmiPL5.Size = New System.Drawing.Size(242, 22)
        Me.tsmiPL5.Text = "начать с 1 раз в 2 года"
        '
        'tsmiPL6
        '
        Me.tsmiPL6.Name = "tsmiPL6"
        Me.tsmiPL6.Size = New System.Drawing.Size(242, 22)
        Me.tsmiPL6.Text = "начать с 1 раз в 3 года"
        '
        'PanelRe
        '
        Me.PanelRe.BackColor = System.Drawing.Color.LightGray
        Me.PanelRe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelRe.Controls.Add(Me.Labelre)
        Me.PanelRe.Controls.Add(Me.ListBoxRe)
        Me.PanelRe.Location = New System.Drawing.Point(37, 339)
        Me.PanelRe.Name = "PanelRe"
        Me.PanelRe.Size = New System.Drawing.Size(196, 50)
        Me.PanelRe.TabIndex = 170
        Me.PanelRe.Visible = False
        '
        'Labelre
        '
        Me.Labelre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Labelre.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Labelre.Location = New System.Drawing.Point(0, 27)
        Me.Labelre.Name = "Labelre"
        Me.Labelre.Size = New System.Drawing.Size(195, 19)
        Me.Labelre.TabIndex = 1
        Me.Labelre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBoxRe
        '
        Me.ListBoxRe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxRe.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListBoxRe.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxRe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBoxRe.ForeColor = System.Drawing.Color.DimGray
        Me.ListBoxRe.FormattingEnabled = True
        Me.ListBoxRe.Location = New System.Drawing.Point(0, 0)
        Me.ListBoxRe.Name = "ListBoxRe"
        Me.ListBoxRe.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBoxRe.Size = New System.Drawing.Size(195, 26)
        Me.ListBoxRe.TabIndex = 58
        '
        'PanelDo
        '
        Me.PanelDo.BackColor = System.Drawing.Color.LightGray
        Me.PanelDo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelDo.Controls.Add(Me.Labeldo)
        Me.PanelDo.Controls.Add(Me.ListBoxDo)
        Me.PanelDo.Location = New System.Drawing.Point(78, 339)
        Me.PanelDo.Name = "PanelDo"
        Me.PanelDo.Size = New System.Drawing.Size(196, 50)
        Me.PanelDo.TabIndex = 171
        Me.PanelDo.Visible = False
        '
        'Labeldo
        '
        Me.Labeldo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Labeldo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Labeldo.Location = New System.Drawing.Point(0, 27)
        Me.Labeldo.Name = "Labeldo"
        Me.Labeldo.Size = New System.Drawing.Size(195, 19)
        Me.Labeldo.TabIndex = 1
        Me.Labeldo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ListBoxDo
        '
        Me.ListBoxDo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxDo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListBoxDo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListBoxDo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ListBoxDo.ForeColor = System.Drawing.Color.DimGray
        Me.ListBoxDo.FormattingEnabled = True
        Me.ListBoxDo.Location = New System.Drawing.Point(0, 0)
        Me.ListBoxDo.Name = "ListBoxDo"
        Me.ListBoxDo.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.ListBoxDo.Size = New System.Drawing.Size(195, 26)
        Me.ListBoxDo.TabIndex = 58
        '
        'ContextMenuSMENA
        '
        Me.ContextMenuSMENA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ContextMenuSMENA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ContextMenuSMENA.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNameMenu, Me.ToolStripSeparator3, Me.tcmiSmE, Me.tsmiRaschet})
        Me.ContextMenuSMENA.Name = "ContextMenuStrip1"
        Me.ContextMenuSMENA.Size = New System.Drawing.Size(361, 76)
        Me.ContextMenuSMENA.Text = "Дополнительное меню СМЕНА"
        '
        'tsmiNameMenu
        '
        Me.tsmiNameMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.tsmiNameMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiNameMenu.ForeColor = System.Drawing.Color.Black
        Me.tsmiNameMenu.Name = "tsmiNameMenu"
        Me.tsmiNameMenu.ShowShortcutKeys = False
        Me.tsmiNameMenu.Size = New System.Drawing.Size(360, 22)
        Me.tsmiNameMenu.Text = "               Дополнительное меню СМЕНА"
        Me.tsmiNameMenu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(357, 6)
        '
        'tcmiSmE
        '
        Me.tcmiSmE.Image = CType(resources.GetObject("tcmiSmE.Image"), System.Drawing.Image)
        Me.tcmiSmE.Name = "tcmiSmE"
        Me.tcmiSmE.Size = New System.Drawing.Size(360, 22)
        Me.tcmiSmE.Text = "Автоматически проставить выходные у работников"
        '
        'tsmiRaschet
        '
        Me.tsmiRaschet.Image = CType(resources.GetObject("tsmiRaschet.Image"), System.Drawing.Image)
        Me.tsmiRaschet.Name = "tsmiRaschet"
        Me.tsmiRaschet.Size = New System.Drawing.Size(360, 22)
        Me.tsmiRaschet.Text = "Пересчитать часы у работников"
        '
        'ContextMenuSetPrint
        '
        Me.ContextMenuSetPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ContextMenuSetPrint.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI1})
        Me.ContextMenuSetPrint.Name = "ContextMenuSetPrint"
        Me.ContextMenuSetPrint.Size = New System.Drawing.Size(495, 26)
        Me.ContextMenuSetPrint.Text = "Настройки"
        '
        'TSMI1
        '
        Me.TSMI1.Name = "TSMI1"
        Me.TSMI1.Size = New System.Drawing.Size(494, 22)
        Me.TSMI1.Text = "Печатать название параграфа и периодичность перед устройствам в ШУ-ВР"
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewImageColumn1.HeaderText = "Column10"
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        '
        'DataGridViewImageColumn2
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle16.NullValue = Nothing
        Me.DataGridViewImageColumn2.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewImageColumn2.HeaderText = "Column11"
        Me.DataGridViewImageColumn2.Image = CType(resources.GetObject("DataGridViewImageColumn2.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn2.Name = "DataGridViewImageColumn2"
        Me.DataGridViewImageColumn2.ReadOnly = True
        '
        'DataGridViewImageColumn3
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle17.NullValue = Nothing
        Me.DataGridViewImageColumn3.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewImageColumn3.HeaderText = "Column12"
        Me.DataGridViewImageColumn3.Image = CType(resources.GetObject("DataGridViewImageColumn3.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn3.Name = "DataGridViewImageColumn3"
        Me.DataGridViewImageColumn3.ReadOnly = True
        '
        'DataGridViewImageColumn4
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle18.NullValue = Nothing
        Me.DataGridViewImageColumn4.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewImageColumn4.HeaderText = "Column13"
        Me.DataGridViewImageColumn4.Image = CType(resources.GetObject("DataGridViewImageColumn4.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn4.Name = "DataGridViewImageColumn4"
        Me.DataGridViewImageColumn4.ReadOnly = True
        '
        'DataGridViewImageColumn5
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle19.NullValue = Nothing
        Me.DataGridViewImageColumn5.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewImageColumn5.HeaderText = "Column14"
        Me.DataGridViewImageColumn5.Image = CType(resources.GetObject("DataGridViewImageColumn5.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn5.Name = "DataGridViewImageColumn5"
        Me.DataGridViewImageColumn5.ReadOnly = True
        '
        'DataGridViewImageColumn6
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridViewImageColumn6.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewImageColumn6.HeaderText = "Column15"
        Me.DataGridViewImageColumn6.Image = CType(resources.GetObject("DataGridViewImageColumn6.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn6.Name = "DataGridViewImageColumn6"
        Me.DataGridViewImageColumn6.ReadOnly = True
        '
        'DataGridViewImageColumn7
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewImageColumn7.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewImageColumn7.HeaderText = "Column16"
        Me.DataGridViewImageColumn7.Image = CType(resources.GetObject("DataGridViewImageColumn7.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn7.Name = "DataGridViewImageColumn7"
        Me.DataGridViewImageColumn7.ReadOnly = True
        '
        'DataGridViewImageColumn8
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewImageColumn8.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewImageColumn8.HeaderText = "Column17"
        Me.DataGridViewImageColumn8.Image = CType(resources.GetObject("DataGridViewImageColumn8.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn8.Name = "DataGridViewImageColumn8"
        Me.DataGridViewImageColumn8.ReadOnly = True
        '
        'DataGridViewImageColumn9
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle23.NullValue = Nothing
        Me.DataGridViewImageColumn9.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewImageColumn9.HeaderText = "Column18"
        Me.DataGridViewImageColumn9.Image = CType(resources.GetObject("DataGridViewImageColumn9.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn9.Name = "DataGridViewImageColumn9"
        Me.DataGridViewImageColumn9.ReadOnly = True
        '
        'DataGridViewImageColumn10
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle24.NullValue = Nothing
        Me.DataGridViewImageColumn10.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewImageColumn10.HeaderText = "Column19"
        Me.DataGridViewImageColumn10.Image = CType(resources.GetObject("DataGridViewImageColumn10.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn10.Name = "DataGridViewImageColumn10"
        Me.DataGridViewImageColumn10.ReadOnly = True
        '
        'DataGridViewImageColumn11
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle25.NullValue = Nothing
        Me.DataGridViewImageColumn11.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewImageColumn11.HeaderText = "Column20"
        Me.DataGridViewImageColumn11.Image = CType(resources.GetObject("DataGridViewImageColumn11.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn11.Name = "DataGridViewImageColumn11"
        Me.DataGridViewImageColumn11.ReadOnly = True
        '
        'DataGridViewImageColumn12
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle26.NullValue = Nothing
        Me.DataGridViewImageColumn12.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewImageColumn12.HeaderText = "Column21"
        Me.DataGridViewImageColumn12.Image = CType(resources.GetObject("DataGridViewImageColumn12.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn12.Name = "DataGridViewImageColumn12"
        Me.DataGridViewImageColumn12.ReadOnly = True
        '
        'DataGridViewImageColumn13
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle27.NullValue = Nothing
        Me.DataGridViewImageColumn13.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewImageColumn13.HeaderText = "Column22"
        Me.DataGridViewImageColumn13.Image = CType(resources.GetObject("DataGridViewImageColumn13.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn13.Name = "DataGridViewImageColumn13"
        Me.DataGridViewImageColumn13.ReadOnly = True
        '
        'DataGridViewImageColumn14
        '
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle28.NullValue = Nothing
        Me.DataGridViewImageColumn14.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewImageColumn14.HeaderText = "Column23"
        Me.DataGridViewImageColumn14.Image = CType(resources.GetObject("DataGridViewImageColumn14.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn14.Name = "DataGridViewImageColumn14"
        Me.DataGridViewImageColumn14.ReadOnly = True
        '
        'DataGridViewImageColumn15
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle29.NullValue = Nothing
        Me.DataGridViewImageColumn15.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewImageColumn15.HeaderText = "Column24"
        Me.DataGridViewImageColumn15.Image = CType(resources.GetObject("DataGridViewImageColumn15.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn15.Name = "DataGridViewImageColumn15"
        Me.DataGridViewImageColumn15.ReadOnly = True
        '
        'DataGridViewImageColumn16
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle30.NullValue = Nothing
        Me.DataGridViewImageColumn16.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridViewImageColumn16.HeaderText = "Column25"
        Me.DataGridViewImageColumn16.Image = CType(resources.GetObject("DataGridViewImageColumn16.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn16.Name = "DataGridViewImageColumn16"
        Me.DataGridViewImageColumn16.ReadOnly = True
        '
        'DataGridViewImageColumn17
        '
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle32.NullValue = Nothing
        Me.DataGridViewImageColumn17.DefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridViewImageColumn17.HeaderText = "Column26"
        Me.DataGridViewImageColumn17.Image = CType(resources.GetObject("DataGridViewImageColumn17.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn17.Name = "DataGridViewImageColumn17"
        Me.DataGridViewImageColumn17.ReadOnly = True
        '
        'DataGridViewImageColumn18
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle33.NullValue = Nothing
        Me.DataGridViewImageColumn18.DefaultCellStyle = DataGridViewCellStyle33
        Me.DataGridViewImageColumn18.HeaderText = "Column27"
        Me.DataGridViewImageColumn18.Image = CType(resources.GetObject("DataGridViewImageColumn18.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn18.Name = "DataGridViewImageColumn18"
        Me.DataGridViewImageColumn18.ReadOnly = True
        '
        'DataGridViewImageColumn19
        '
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle34.NullValue = Nothing
        Me.DataGridViewImageColumn19.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewImageColumn19.HeaderText = "Column28"
        Me.DataGridViewImageColumn19.Image = CType(resources.GetObject("DataGridViewImageColumn19.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn19.Name = "DataGridViewImageColumn19"
        Me.DataGridViewImageColumn19.ReadOnly = True
        '
        'DataGridViewImageColumn20
        '
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle35.NullValue = Nothing
        Me.DataGridViewImageColumn20.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewImageColumn20.HeaderText = "Column29"
        Me.DataGridViewImageColumn20.Image = CType(resources.GetObject("DataGridViewImageColumn20.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn20.Name = "DataGridViewImageColumn20"
        Me.DataGridViewImageColumn20.ReadOnly = True
        '
        'DataGridViewImageColumn21
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle36.NullValue = Nothing
        Me.DataGridViewImageColumn21.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewImageColumn21.HeaderText = "Column30"
        Me.DataGridViewImageColumn21.Image = CType(resources.GetObject("DataGridViewImageColumn21.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn21.Name = "DataGridViewImageColumn21"
        Me.DataGridViewImageColumn21.ReadOnly = True
        '
        'DataGridViewImageColumn22
        '
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle37.NullValue = Nothing
        Me.DataGridViewImageColumn22.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewImageColumn22.HeaderText = "Column31"
        Me.DataGridViewImageColumn22.Image = CType(resources.GetObject("DataGridViewImageColumn22.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn22.Name = "DataGridViewImageColumn22"
        Me.DataGridViewImageColumn22.ReadOnly = True
        '
        'DataGridViewImageColumn23
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle38.NullValue = Nothing
        Me.DataGridViewImageColumn23.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewImageColumn23.HeaderText = "Column32"
        Me.DataGridViewImageColumn23.Image = CType(resources.GetObject("DataGridViewImageColumn23.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn23.Name = "DataGridViewImageColumn23"
        Me.DataGridViewImageColumn23.ReadOnly = True
        '
        'DataGridViewImageColumn24
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle39.NullValue = Nothing
        Me.DataGridViewImageColumn24.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewImageColumn24.HeaderText = "Column33"
        Me.DataGridViewImageColumn24.Image = CType(resources.GetObject("DataGridViewImageColumn24.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn24.Name = "DataGridViewImageColumn24"
        Me.DataGridViewImageColumn24.ReadOnly = True
        '
        'DataGridViewImageColumn25
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle40.NullValue = Nothing
        Me.DataGridViewImageColumn25.DefaultCellStyle = DataGridViewCellStyle40
        Me.DataGridViewImageColumn25.HeaderText = "Column34"
        Me.DataGridViewImageColumn25.Image = CType(resources.GetObject("DataGridViewImageColumn25.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn25.Name = "DataGridViewImageColumn25"
    End Sub

End Class
