<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_TPYear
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.BtnE = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.CboxY = New System.Windows.Forms.ComboBox()
        Me.CboxT = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvY = New System.Windows.Forms.DataGridView()
        Me.cN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PB1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BtnE, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 3, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 641)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(980, 31)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PB1
        '
        Me.PB1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PB1.Location = New System.Drawing.Point(3, 23)
        Me.PB1.Maximum = 12
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(386, 5)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.TabIndex = 3
        Me.PB1.Visible = False
        '
        'BtnE
        '
        Me.BtnE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnE.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnE.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnE.Location = New System.Drawing.Point(441, 4)
        Me.BtnE.Name = "BtnE"
        Me.BtnE.Size = New System.Drawing.Size(100, 23)
        Me.BtnE.TabIndex = 0
        Me.BtnE.Text = "в Excel"
        Me.BtnE.UseVisualStyleBackColor = False
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.OK_Button.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(637, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(100, 23)
        Me.OK_Button.TabIndex = 1
        Me.OK_Button.Text = "Сохранить"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Location = New System.Drawing.Point(833, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(100, 23)
        Me.Cancel_Button.TabIndex = 2
        Me.Cancel_Button.Text = "Выход"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'CboxY
        '
        Me.CboxY.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboxY.FormattingEnabled = True
        Me.CboxY.Items.AddRange(New Object() {"2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029"})
        Me.CboxY.Location = New System.Drawing.Point(12, 5)
        Me.CboxY.Name = "CboxY"
        Me.CboxY.Size = New System.Drawing.Size(79, 21)
        Me.CboxY.TabIndex = 1
        '
        'CboxT
        '
        Me.CboxT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboxT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboxT.FormattingEnabled = True
        Me.CboxT.Items.AddRange(New Object() {"весь техпроцесс", "электропитание", "без электропитания"})
        Me.CboxT.Location = New System.Drawing.Point(842, 5)
        Me.CboxT.Name = "CboxT"
        Me.CboxT.Size = New System.Drawing.Size(150, 21)
        Me.CboxT.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Location = New System.Drawing.Point(110, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Label1"
        '
        'dgvY
        '
        Me.dgvY.AllowUserToAddRows = False
        Me.dgvY.AllowUserToDeleteRows = False
        Me.dgvY.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvY.BackgroundColor = System.Drawing.Color.White
        Me.dgvY.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cN, Me.cTP, Me.cP, Me.cNTP, Me.cG, Me.ip})
        Me.dgvY.Location = New System.Drawing.Point(1, 32)
        Me.dgvY.Name = "dgvY"
        Me.dgvY.RowHeadersVisible = False
        Me.dgvY.Size = New System.Drawing.Size(1002, 603)
        Me.dgvY.TabIndex = 5
        '
        'cN
        '
        Me.cN.HeaderText = "№"
        Me.cN.Name = "cN"
        Me.cN.ReadOnly = True
        Me.cN.Width = 35
        '
        'cTP
        '
        Me.cTP.HeaderText = "№ИТО"
        Me.cTP.Name = "cTP"
        Me.cTP.ReadOnly = True
        Me.cTP.Width = 60
        '
        'cP
        '
        Me.cP.HeaderText = "периодичность"
        Me.cP.Name = "cP"
        Me.cP.ReadOnly = True
        Me.cP.Width = 80
        '
        'cNTP
        '
        Me.cNTP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNTP.HeaderText = "наименование работ"
        Me.cNTP.Name = "cNTP"
        Me.cNTP.ReadOnly = True
        '
        'cG
        '
        Me.cG.HeaderText = "год выполнения"
        Me.cG.Name = "cG"
        Me.cG.Width = 70
        '
        'ip
        '
        Me.ip.HeaderText = "ip"
        Me.ip.Name = "ip"
        Me.ip.Visible = False
        '
        'D_TPYear
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1004, 686)
        Me.Controls.Add(Me.dgvY)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CboxT)
        Me.Controls.Add(Me.CboxY)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_TPYear"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Годовой план техпроцесса"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar
    Friend WithEvents BtnE As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents CboxY As System.Windows.Forms.ComboBox
    Friend WithEvents CboxT As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvY As System.Windows.Forms.DataGridView
    Friend WithEvents cN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ip As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
