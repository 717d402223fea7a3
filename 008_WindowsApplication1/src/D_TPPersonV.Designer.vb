<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_TPPersonV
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
        Dim CN_CellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_TPPersonV))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridViewO = New System.Windows.Forms.DataGridView()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOP = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.BtnFind = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cV = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.it = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridViewO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Location = New System.Drawing.Point(139, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        '
        'DataGridViewO
        '
        Me.DataGridViewO.AllowUserToAddRows = False
        Me.DataGridViewO.AllowUserToDeleteRows = False
        CN_CellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        CN_CellStyle1.ForeColor = System.Drawing.Color.Black
        CN_CellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewO.AlternatingRowsDefaultCellStyle = CN_CellStyle1
        Me.DataGridViewO.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridViewO.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.DataGridViewO.BackgroundColor = System.Drawing.Color.White
        Me.DataGridViewO.ColumnHeadersHeight = 30
        Me.DataGridViewO.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridViewO.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cN, Me.cD, Me.ito, Me.cTP, Me.cTK, Me.cP, Me.cName, Me.Column2, Me.cNTP, Me.cU, Me.Column1, Me.cV, Me.it})
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewO.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewO.Location = New System.Drawing.Point(1, 28)
        Me.DataGridViewO.Name = "DataGridViewO"
        Me.DataGridViewO.RowHeadersVisible = False
        DataGridViewCellStyle2.Padding = New System.Windows.Forms.Padding(0, 3, 0, 3)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewO.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewO.RowTemplate.Height = 30
        Me.DataGridViewO.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridViewO.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewO.ShowEditingIcon = False
        Me.DataGridViewO.Size = New System.Drawing.Size(1005, 596)
        Me.DataGridViewO.TabIndex = 5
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
        Me.Cancel_Button.Location = New System.Drawing.Point(897, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Выход"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.14085!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.3532!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.57368!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnOP, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnFind, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 643)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(980, 31)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'btnOP
        '
        Me.btnOP.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnOP.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.btnOP.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.btnOP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.btnOP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnOP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnOP.Image = CType(resources.GetObject("btnOP.Image"), System.Drawing.Image)
        Me.btnOP.Location = New System.Drawing.Point(3, 3)
        Me.btnOP.Name = "btnOP"
        Me.btnOP.Size = New System.Drawing.Size(100, 25)
        Me.btnOP.TabIndex = 5
        Me.btnOP.Text = "Печать Ctrl+P"
        Me.btnOP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOP.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnOP.UseVisualStyleBackColor = False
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
        Me.OK_Button.Location = New System.Drawing.Point(801, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "ОК"
        Me.OK_Button.UseVisualStyleBackColor = False
        Me.OK_Button.Visible = False
        '
        'BtnFind
        '
        Me.BtnFind.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnFind.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnFind.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnFind.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnFind.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnFind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFind.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnFind.Image = CType(resources.GetObject("BtnFind.Image"), System.Drawing.Image)
        Me.BtnFind.Location = New System.Drawing.Point(136, 3)
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.Size = New System.Drawing.Size(100, 25)
        Me.BtnFind.TabIndex = 2
        Me.BtnFind.Text = "Поиск Ctrl+F"
        Me.BtnFind.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnFind.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnFind.UseVisualStyleBackColor = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'Timer1
        '
        '
        'cN
        '
        Me.cN.FillWeight = 30.0!
        Me.cN.HeaderText = "№"
        Me.cN.MinimumWidth = 30
        Me.cN.Name = "cN"
        Me.cN.ReadOnly = True
        Me.cN.Width = 30
        '
        'cD
        '
        Me.cD.FillWeight = 40.0!
        Me.cD.HeaderText = "Дата"
        Me.cD.MinimumWidth = 40
        Me.cD.Name = "cD"
        Me.cD.ReadOnly = True
        Me.cD.Width = 40
        '
        'ito
        '
        Me.ito.FillWeight = 30.0!
        Me.ito.HeaderText = "ито"
        Me.ito.Name = "ito"
        Me.ito.Width = 30
        '
        'cTP
        '
        Me.cTP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.cTP.FillWeight = 40.0!
        Me.cTP.HeaderText = "№ИТО"
        Me.cTP.MinimumWidth = 40
        Me.cTP.Name = "cTP"
        Me.cTP.ReadOnly = True
        Me.cTP.Width = 66
        '
        'cTK
        '
        Me.cTK.FillWeight = 40.0!
        Me.cTK.HeaderText = "№ТД"
        Me.cTK.MinimumWidth = 70
        Me.cTK.Name = "cTK"
        Me.cTK.ReadOnly = True
        Me.cTK.Width = 70
        '
        'cP
        '
        Me.cP.HeaderText = "периодичность"
        Me.cP.MinimumWidth = 70
        Me.cP.Name = "cP"
        Me.cP.ReadOnly = True
        Me.cP.Width = 70
        '
        'cName
        '
        Me.cName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.cName.HeaderText = "исполнитель"
        Me.cName.MinimumWidth = 100
        Me.cName.Name = "cName"
        Me.cName.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.FillWeight = 25.0!
        Me.Column2.HeaderText = "CT"
        Me.Column2.MinimumWidth = 25
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.Column2.Width = 25
        '
        'cNTP
        '
        Me.cNTP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNTP.HeaderText = "название пункта ТП"
        Me.cNTP.Name = "cNTP"
        Me.cNTP.ReadOnly = True
        Me.cNTP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cU
        '
        Me.cU.FillWeight = 110.0!
        Me.cU.HeaderText = "устройства"
        Me.cU.MinimumWidth = 110
        Me.cU.Name = "cU"
        Me.cU.ReadOnly = True
        Me.cU.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cU.Width = 110
        '
        'Column1
        '
        Me.Column1.FillWeight = 110.0!
        Me.Column1.HeaderText = "ст/перегон"
        Me.Column1.MinimumWidth = 110
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.Width = 110
        '
        'cV
        '
        Me.cV.HeaderText = "v"
        Me.cV.Name = "cV"
        Me.cV.ReadOnly = True
        Me.cV.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cV.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cV.Width = 20
        '
        'it
        '
        Me.it.HeaderText = "it"
        Me.it.Name = "it"
        Me.it.Visible = False
        '
        'D_TPPersonV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1004, 686)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.DataGridViewO)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1020, 38)
        Me.Name = "D_TPPersonV"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Просмотр персонального техпроцесса на месяц"
        CType(Me.DataGridViewO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewO As System.Windows.Forms.DataGridView
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents BtnFind As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnOP As System.Windows.Forms.Button
    Friend WithEvents cN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cV As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents it As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
