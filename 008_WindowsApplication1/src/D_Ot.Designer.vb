<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_Ot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_Ot))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBoxUch = New System.Windows.Forms.TextBox()
        Me.dgvOt = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dgv8 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgv9 = New System.Windows.Forms.DataGridView()
        Me.cR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cT = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c8F = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c8P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c8D = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c8N = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c9F = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c9P = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c9D = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c9N = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvOt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(402, 542)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(226, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(107, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Создать отчёт"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(116, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(107, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Отмена"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Участок:"
        '
        'TBoxUch
        '
        Me.TBoxUch.Location = New System.Drawing.Point(70, 12)
        Me.TBoxUch.Name = "TBoxUch"
        Me.TBoxUch.Size = New System.Drawing.Size(558, 20)
        Me.TBoxUch.TabIndex = 2
        '
        'dgvOt
        '
        Me.dgvOt.AllowUserToAddRows = False
        Me.dgvOt.AllowUserToResizeRows = False
        Me.dgvOt.BackgroundColor = System.Drawing.Color.White
        Me.dgvOt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cR, Me.cT})
        Me.dgvOt.Location = New System.Drawing.Point(12, 40)
        Me.dgvOt.Name = "dgvOt"
        Me.dgvOt.RowHeadersVisible = False
        Me.dgvOt.Size = New System.Drawing.Size(616, 180)
        Me.dgvOt.TabIndex = 3
        '
        'cR
        '
        Me.cR.HeaderText = "Раздел"
        Me.cR.Name = "cR"
        Me.cR.ReadOnly = True
        Me.cR.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cR.Width = 300
        '
        'cT
        '
        Me.cT.HeaderText = "Содержание"
        Me.cT.Name = "cT"
        Me.cT.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cT.Width = 295
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 228)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "8. Техническая учеба в техническом кабинете"
        '
        'dgv8
        '
        Me.dgv8.AllowUserToAddRows = True
        Me.dgv8.AllowUserToResizeRows = False
        Me.dgv8.BackgroundColor = System.Drawing.Color.White
        Me.dgv8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c8F, Me.c8P, Me.c8D, Me.c8N})
        Me.dgv8.Location = New System.Drawing.Point(12, 246)
        Me.dgv8.Name = "dgv8"
        Me.dgv8.RowHeadersVisible = False
        Me.dgv8.Size = New System.Drawing.Size(616, 130)
        Me.dgv8.TabIndex = 5
        '
        'c8F
        '
        Me.c8F.HeaderText = "ФИО"
        Me.c8F.Name = "c8F"
        Me.c8F.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c8F.Width = 205
        '
        'c8P
        '
        Me.c8P.HeaderText = "дата план текущ. м-ц"
        Me.c8P.Name = "c8P"
        Me.c8P.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c8P.Width = 130
        '
        'c8D
        '
        Me.c8D.HeaderText = "дата факт текущ. м-ц"
        Me.c8D.Name = "c8D"
        Me.c8D.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c8D.Width = 130
        '
        'c8N
        '
        Me.c8N.HeaderText = "дата план след. м-ц"
        Me.c8N.Name = "c8N"
        Me.c8N.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c8N.Width = 130
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 384)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "9. Практические тренировочные занятия в техническом кабинете"
        '
        'dgv9
        '
        Me.dgv9.AllowUserToAddRows = True
        Me.dgv9.AllowUserToResizeRows = False
        Me.dgv9.BackgroundColor = System.Drawing.Color.White
        Me.dgv9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv9.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c9F, Me.c9P, Me.c9D, Me.c9N})
        Me.dgv9.Location = New System.Drawing.Point(12, 402)
        Me.dgv9.Name = "dgv9"
        Me.dgv9.RowHeadersVisible = False
        Me.dgv9.Size = New System.Drawing.Size(616, 130)
        Me.dgv9.TabIndex = 7
        '
        'c9F
        '
        Me.c9F.HeaderText = "ФИО"
        Me.c9F.Name = "c9F"
        Me.c9F.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c9F.Width = 205
        '
        'c9P
        '
        Me.c9P.HeaderText = "дата план текущ. м-ц"
        Me.c9P.Name = "c9P"
        Me.c9P.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c9P.Width = 130
        '
        'c9D
        '
        Me.c9D.HeaderText = "дата факт текущ. м-ц"
        Me.c9D.Name = "c9D"
        Me.c9D.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c9D.Width = 130
        '
        'c9N
        '
        Me.c9N.HeaderText = "дата план след. м-ц"
        Me.c9N.Name = "c9N"
        Me.c9N.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c9N.Width = 130
        '
        'D_Ot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(640, 583)
        Me.Controls.Add(Me.dgv9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dgv8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dgvOt)
        Me.Controls.Add(Me.TBoxUch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_Ot"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Отчёт за месяц"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvOt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBoxUch As System.Windows.Forms.TextBox
    Friend WithEvents dgvOt As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgv8 As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dgv9 As System.Windows.Forms.DataGridView
    Friend WithEvents cR As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cT As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c8F As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c8P As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c8D As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c8N As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c9F As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c9P As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c9D As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents c9N As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
