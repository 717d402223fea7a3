<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_TM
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_TM))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnMa = New System.Windows.Forms.Button()
        Me.tbM = New System.Windows.Forms.TextBox()
        Me.rbM4 = New System.Windows.Forms.RadioButton()
        Me.rbM3 = New System.Windows.Forms.RadioButton()
        Me.rbM2 = New System.Windows.Forms.RadioButton()
        Me.rbM1 = New System.Windows.Forms.RadioButton()
        Me.btnMd = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.btnMr = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ListB1 = New System.Windows.Forms.ListBox()
        Me.rbM5 = New System.Windows.Forms.RadioButton()
        Me.rbM6 = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(452, 300)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.OK_Button.Enabled = False
        Me.OK_Button.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.OK_Button.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.OK_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.OK_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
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
        Me.Cancel_Button.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.Cancel_Button.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.Cancel_Button.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Cancel_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cancel_Button.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Отмена"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.BackColor = System.Drawing.Color.Gainsboro
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DimGray
        Me.Label24.Location = New System.Drawing.Point(-2, -1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(617, 18)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "выберите из списка или добавте свои"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMa
        '
        Me.btnMa.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMa.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnMa.Enabled = False
        Me.btnMa.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.btnMa.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.btnMa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.btnMa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnMa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMa.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMa.Image = CType(resources.GetObject("btnMa.Image"), System.Drawing.Image)
        Me.btnMa.Location = New System.Drawing.Point(560, 253)
        Me.btnMa.Name = "btnMa"
        Me.btnMa.Size = New System.Drawing.Size(35, 23)
        Me.btnMa.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.btnMa, "добавить запись")
        Me.btnMa.UseVisualStyleBackColor = False
        '
        'tbM
        '
        Me.tbM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbM.Location = New System.Drawing.Point(339, 189)
        Me.tbM.Multiline = True
        Me.tbM.Name = "tbM"
        Me.tbM.Size = New System.Drawing.Size(256, 48)
        Me.tbM.TabIndex = 13
        '
        'rbM4
        '
        Me.rbM4.BackColor = System.Drawing.Color.LightBlue
        Me.rbM4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbM4.Location = New System.Drawing.Point(12, 148)
        Me.rbM4.MinimumSize = New System.Drawing.Size(80, 20)
        Me.rbM4.Name = "rbM4"
        Me.rbM4.Size = New System.Drawing.Size(304, 20)
        Me.rbM4.TabIndex = 11
        Me.rbM4.UseVisualStyleBackColor = False
        '
        'rbM3
        '
        Me.rbM3.BackColor = System.Drawing.Color.LightGreen
        Me.rbM3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbM3.Location = New System.Drawing.Point(12, 109)
        Me.rbM3.MinimumSize = New System.Drawing.Size(80, 20)
        Me.rbM3.Name = "rbM3"
        Me.rbM3.Size = New System.Drawing.Size(304, 20)
        Me.rbM3.TabIndex = 10
        Me.rbM3.UseVisualStyleBackColor = False
        '
        'rbM2
        '
        Me.rbM2.BackColor = System.Drawing.Color.Gold
        Me.rbM2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbM2.Location = New System.Drawing.Point(12, 71)
        Me.rbM2.MinimumSize = New System.Drawing.Size(80, 20)
        Me.rbM2.Name = "rbM2"
        Me.rbM2.Size = New System.Drawing.Size(304, 20)
        Me.rbM2.TabIndex = 9
        Me.rbM2.UseVisualStyleBackColor = False
        '
        'rbM1
        '
        Me.rbM1.BackColor = System.Drawing.Color.LightCoral
        Me.rbM1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbM1.Location = New System.Drawing.Point(12, 35)
        Me.rbM1.MinimumSize = New System.Drawing.Size(80, 20)
        Me.rbM1.Name = "rbM1"
        Me.rbM1.Size = New System.Drawing.Size(304, 20)
        Me.rbM1.TabIndex = 8
        Me.rbM1.UseVisualStyleBackColor = False
        '
        'btnMd
        '
        Me.btnMd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMd.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnMd.Enabled = False
        Me.btnMd.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.btnMd.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.btnMd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.btnMd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnMd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMd.Image = CType(resources.GetObject("btnMd.Image"), System.Drawing.Image)
        Me.btnMd.Location = New System.Drawing.Point(339, 253)
        Me.btnMd.Name = "btnMd"
        Me.btnMd.Size = New System.Drawing.Size(35, 23)
        Me.btnMd.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.btnMd, "удалить запись")
        Me.btnMd.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(0, 288)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(616, 2)
        Me.Label1.TabIndex = 17
        '
        'btnMr
        '
        Me.btnMr.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMr.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.btnMr.Enabled = False
        Me.btnMr.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.btnMr.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.btnMr.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.btnMr.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnMr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnMr.Image = CType(resources.GetObject("btnMr.Image"), System.Drawing.Image)
        Me.btnMr.Location = New System.Drawing.Point(452, 253)
        Me.btnMr.Name = "btnMr"
        Me.btnMr.Size = New System.Drawing.Size(35, 23)
        Me.btnMr.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.btnMr, "изменить запись")
        Me.btnMr.UseVisualStyleBackColor = False
        '
        'ListB1
        '
        Me.ListB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListB1.FormattingEnabled = True
        Me.ListB1.Location = New System.Drawing.Point(339, 35)
        Me.ListB1.Name = "ListB1"
        Me.ListB1.Size = New System.Drawing.Size(256, 134)
        Me.ListB1.TabIndex = 19
        '
        'rbM5
        '
        Me.rbM5.BackColor = System.Drawing.Color.Fuchsia
        Me.rbM5.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbM5.Location = New System.Drawing.Point(12, 188)
        Me.rbM5.MinimumSize = New System.Drawing.Size(80, 20)
        Me.rbM5.Name = "rbM5"
        Me.rbM5.Size = New System.Drawing.Size(304, 20)
        Me.rbM5.TabIndex = 20
        Me.rbM5.UseVisualStyleBackColor = False
        '
        'rbM6
        '
        Me.rbM6.BackColor = System.Drawing.Color.Aqua
        Me.rbM6.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbM6.Location = New System.Drawing.Point(12, 227)
        Me.rbM6.MinimumSize = New System.Drawing.Size(80, 20)
        Me.rbM6.Name = "rbM6"
        Me.rbM6.Size = New System.Drawing.Size(304, 20)
        Me.rbM6.TabIndex = 21
        Me.rbM6.UseVisualStyleBackColor = False
        '
        'D_TM
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(610, 341)
        Me.Controls.Add(Me.rbM6)
        Me.Controls.Add(Me.rbM5)
        Me.Controls.Add(Me.ListB1)
        Me.Controls.Add(Me.btnMr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnMd)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.btnMa)
        Me.Controls.Add(Me.tbM)
        Me.Controls.Add(Me.rbM4)
        Me.Controls.Add(Me.rbM3)
        Me.Controls.Add(Me.rbM2)
        Me.Controls.Add(Me.rbM1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_TM"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Текстовые метки"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnMa As System.Windows.Forms.Button
    Friend WithEvents tbM As System.Windows.Forms.TextBox
    Friend WithEvents rbM4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbM3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbM2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbM1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnMd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnMr As System.Windows.Forms.Button
    Friend WithEvents ListB1 As System.Windows.Forms.ListBox
    Friend WithEvents rbM5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbM6 As System.Windows.Forms.RadioButton

End Class
