<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_Holidays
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_Holidays))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CBoxYear = New System.Windows.Forms.ComboBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cN = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cK = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnDefault = New System.Windows.Forms.Button()
        Me.BtnSaveDefault = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(266, 430)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(186, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(87, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Сохранить"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(96, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(87, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Отмена"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Год:"
        '
        'CBoxYear
        '
        Me.CBoxYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxYear.FormattingEnabled = True
        Me.CBoxYear.Items.AddRange(New Object() {"2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029"})
        Me.CBoxYear.Location = New System.Drawing.Point(46, 12)
        Me.CBoxYear.Name = "CBoxYear"
        Me.CBoxYear.Size = New System.Drawing.Size(80, 21)
        Me.CBoxYear.TabIndex = 2
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cD, Me.cN, Me.cK, Me.cG})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 42)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(440, 320)
        Me.DataGridView1.TabIndex = 3
        '
        'cD
        '
        Me.cD.HeaderText = "Дата (дд.мм)"
        Me.cD.MaxInputLength = 5
        Me.cD.Name = "cD"
        Me.cD.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cD.Width = 80
        '
        'cN
        '
        Me.cN.HeaderText = "Наименование"
        Me.cN.Name = "cN"
        Me.cN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cN.Width = 180
        '
        'cK
        '
        Me.cK.HeaderText = "Код дня"
        Me.cK.Name = "cK"
        Me.cK.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cK.Width = 60
        '
        'cG
        '
        Me.cG.HeaderText = "Год или ""пост"""
        Me.cG.Name = "cG"
        Me.cG.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cG.Width = 100
        '
        'BtnDefault
        '
        Me.BtnDefault.Location = New System.Drawing.Point(150, 10)
        Me.BtnDefault.Name = "BtnDefault"
        Me.BtnDefault.Size = New System.Drawing.Size(130, 23)
        Me.BtnDefault.TabIndex = 4
        Me.BtnDefault.Text = "По умолчанию"
        '
        'BtnSaveDefault
        '
        Me.BtnSaveDefault.Location = New System.Drawing.Point(286, 10)
        Me.BtnSaveDefault.Name = "BtnSaveDefault"
        Me.BtnSaveDefault.Size = New System.Drawing.Size(160, 23)
        Me.BtnSaveDefault.TabIndex = 5
        Me.BtnSaveDefault.Text = "Сохранить по умолчанию"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 368)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(440, 56)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Код дня: 1 - праздничный; 2 - предпраздничный; 3, 4 - выходной (перенесённый); 5 - рабочий в выходной; 11-14, 15 - рабочий в выходной по норме пн-чт, пт; 21-24, 25 - предпраздничный в выходной по норме пн-чт, пт. ""пост"" - каждый год."
        '
        'D_Holidays
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(464, 471)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnSaveDefault)
        Me.Controls.Add(Me.BtnDefault)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.CBoxYear)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_Holidays"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Праздничные дни"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CBoxYear As System.Windows.Forms.ComboBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cN As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cK As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnDefault As System.Windows.Forms.Button
    Friend WithEvents BtnSaveDefault As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label

End Class
