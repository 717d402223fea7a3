<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_TPMonth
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
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgvTP = New System.Windows.Forms.DataGridView()
        Me.cN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDay = New System.Windows.Forms.DataGridView()
        Me.dTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dNTP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dU = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dV = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.BtnDel = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDay, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(836, 641)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(156, 31)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.OK_Button.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(5, 4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "ОК"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.Location = New System.Drawing.Point(83, 4)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Выход"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'dgvTP
        '
        Me.dgvTP.AllowUserToAddRows = False
        Me.dgvTP.AllowUserToDeleteRows = False
        Me.dgvTP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvTP.BackgroundColor = System.Drawing.Color.White
        Me.dgvTP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cN, Me.ito, Me.cTP, Me.cTK, Me.cP, Me.cNTP, Me.ip})
        Me.dgvTP.Location = New System.Drawing.Point(1, 28)
        Me.dgvTP.MultiSelect = False
        Me.dgvTP.Name = "dgvTP"
        Me.dgvTP.ReadOnly = True
        Me.dgvTP.RowHeadersVisible = False
        Me.dgvTP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTP.Size = New System.Drawing.Size(520, 607)
        Me.dgvTP.TabIndex = 3
        '
        'cN
        '
        Me.cN.HeaderText = "№"
        Me.cN.Name = "cN"
        Me.cN.Width = 35
        '
        'ito
        '
        Me.ito.HeaderText = "ито"
        Me.ito.Name = "ito"
        Me.ito.Width = 30
        '
        'cTP
        '
        Me.cTP.HeaderText = "№ИТО"
        Me.cTP.Name = "cTP"
        Me.cTP.Width = 60
        '
        'cTK
        '
        Me.cTK.HeaderText = "№ТД"
        Me.cTK.Name = "cTK"
        Me.cTK.Width = 70
        '
        'cP
        '
        Me.cP.HeaderText = "периодичность"
        Me.cP.Name = "cP"
        Me.cP.Width = 80
        '
        'cNTP
        '
        Me.cNTP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNTP.HeaderText = "название пункта ТП"
        Me.cNTP.Name = "cNTP"
        '
        'ip
        '
        Me.ip.HeaderText = "ip"
        Me.ip.Name = "ip"
        Me.ip.Visible = False
        '
        'dgvDay
        '
        Me.dgvDay.AllowUserToAddRows = False
        Me.dgvDay.AllowUserToDeleteRows = False
        Me.dgvDay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDay.BackgroundColor = System.Drawing.Color.White
        Me.dgvDay.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dTP, Me.dNTP, Me.dU, Me.dS, Me.dV})
        Me.dgvDay.Location = New System.Drawing.Point(612, 28)
        Me.dgvDay.MultiSelect = False
        Me.dgvDay.Name = "dgvDay"
        Me.dgvDay.RowHeadersVisible = False
        Me.dgvDay.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDay.Size = New System.Drawing.Size(391, 607)
        Me.dgvDay.TabIndex = 6
        '
        'dTP
        '
        Me.dTP.HeaderText = "№ИТО"
        Me.dTP.Name = "dTP"
        Me.dTP.ReadOnly = True
        Me.dTP.Width = 60
        '
        'dNTP
        '
        Me.dNTP.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dNTP.HeaderText = "название пункта ТП"
        Me.dNTP.Name = "dNTP"
        Me.dNTP.ReadOnly = True
        '
        'dU
        '
        Me.dU.HeaderText = "устройства"
        Me.dU.Name = "dU"
        Me.dU.Width = 90
        '
        'dS
        '
        Me.dS.HeaderText = "ст/перегон"
        Me.dS.Name = "dS"
        Me.dS.Width = 90
        '
        'dV
        '
        Me.dV.HeaderText = "v"
        Me.dV.Name = "dV"
        Me.dV.ReadOnly = True
        Me.dV.Width = 20
        '
        'BtnAdd
        '
        Me.BtnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnAdd.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAdd.Location = New System.Drawing.Point(527, 250)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(79, 23)
        Me.BtnAdd.TabIndex = 4
        Me.BtnAdd.Text = "добавить >>"
        Me.BtnAdd.UseVisualStyleBackColor = False
        '
        'BtnDel
        '
        Me.BtnDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnDel.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDel.Location = New System.Drawing.Point(527, 290)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(79, 23)
        Me.BtnDel.TabIndex = 5
        Me.BtnDel.Text = "<< удалить"
        Me.BtnDel.UseVisualStyleBackColor = False
        '
        'D_TPMonth
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(1004, 686)
        Me.Controls.Add(Me.BtnDel)
        Me.Controls.Add(Me.BtnAdd)
        Me.Controls.Add(Me.dgvDay)
        Me.Controls.Add(Me.dgvTP)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_TPMonth"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Редактор техпроцесса на день"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvTP As System.Windows.Forms.DataGridView
    Friend WithEvents cN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvDay As System.Windows.Forms.DataGridView
    Friend WithEvents dTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dNTP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dU As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dV As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button

End Class
