<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_TPU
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_TPU))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.CBs = New System.Windows.Forms.CheckBox()
        Me.CBi = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GBs = New System.Windows.Forms.GroupBox()
        Me.cb9 = New System.Windows.Forms.CheckBox()
        Me.cb8 = New System.Windows.Forms.CheckBox()
        Me.cb7 = New System.Windows.Forms.CheckBox()
        Me.cb6 = New System.Windows.Forms.CheckBox()
        Me.cb5 = New System.Windows.Forms.CheckBox()
        Me.cb4 = New System.Windows.Forms.CheckBox()
        Me.cb3 = New System.Windows.Forms.CheckBox()
        Me.cb2 = New System.Windows.Forms.CheckBox()
        Me.cb1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CLB = New System.Windows.Forms.CheckedListBox()
        Me.PB1 = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GBs.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(117, 411)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(243, 33)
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
        Me.OK_Button.Location = New System.Drawing.Point(10, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(100, 27)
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
        Me.Cancel_Button.Location = New System.Drawing.Point(132, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(100, 27)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Выход"
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.White
        Me.TextBox9.Location = New System.Drawing.Point(86, 291)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(239, 20)
        Me.TextBox9.TabIndex = 18
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.Location = New System.Drawing.Point(86, 257)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(239, 20)
        Me.TextBox8.TabIndex = 17
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.White
        Me.TextBox7.Location = New System.Drawing.Point(86, 222)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(239, 20)
        Me.TextBox7.TabIndex = 16
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.White
        Me.TextBox6.Location = New System.Drawing.Point(86, 185)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(239, 20)
        Me.TextBox6.TabIndex = 15
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.Location = New System.Drawing.Point(86, 154)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(239, 20)
        Me.TextBox5.TabIndex = 14
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(86, 120)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(239, 20)
        Me.TextBox4.TabIndex = 13
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(86, 86)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(239, 20)
        Me.TextBox3.TabIndex = 12
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Location = New System.Drawing.Point(86, 53)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(239, 20)
        Me.TextBox2.TabIndex = 11
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(86, 22)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(239, 20)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = "базовый"
        '
        'CBs
        '
        Me.CBs.AutoSize = True
        Me.CBs.Location = New System.Drawing.Point(232, 317)
        Me.CBs.Name = "CBs"
        Me.CBs.Size = New System.Drawing.Size(102, 17)
        Me.CBs.TabIndex = 31
        Me.CBs.Text = "редактировать"
        Me.CBs.UseVisualStyleBackColor = True
        Me.CBs.Visible = False
        '
        'CBi
        '
        Me.CBi.Location = New System.Drawing.Point(162, 351)
        Me.CBi.Name = "CBi"
        Me.CBi.Size = New System.Drawing.Size(228, 30)
        Me.CBi.TabIndex = 32
        Me.CBi.Text = "редактировать"
        Me.CBi.UseVisualStyleBackColor = True
        Me.CBi.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GBs)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(346, 378)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Выбор количества станций с техпроцессом"
        '
        'GBs
        '
        Me.GBs.Controls.Add(Me.cb9)
        Me.GBs.Controls.Add(Me.CBs)
        Me.GBs.Controls.Add(Me.cb8)
        Me.GBs.Controls.Add(Me.cb7)
        Me.GBs.Controls.Add(Me.cb6)
        Me.GBs.Controls.Add(Me.cb5)
        Me.GBs.Controls.Add(Me.cb4)
        Me.GBs.Controls.Add(Me.cb3)
        Me.GBs.Controls.Add(Me.cb2)
        Me.GBs.Controls.Add(Me.cb1)
        Me.GBs.Controls.Add(Me.TextBox1)
        Me.GBs.Controls.Add(Me.TextBox2)
        Me.GBs.Controls.Add(Me.TextBox3)
        Me.GBs.Controls.Add(Me.TextBox9)
        Me.GBs.Controls.Add(Me.TextBox4)
        Me.GBs.Controls.Add(Me.TextBox8)
        Me.GBs.Controls.Add(Me.TextBox5)
        Me.GBs.Controls.Add(Me.TextBox7)
        Me.GBs.Controls.Add(Me.TextBox6)
        Me.GBs.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GBs.Location = New System.Drawing.Point(6, 21)
        Me.GBs.Name = "GBs"
        Me.GBs.Size = New System.Drawing.Size(334, 341)
        Me.GBs.TabIndex = 32
        Me.GBs.TabStop = False
        Me.GBs.Text = "Название  графика годового техпроцесса"
        '
        'cb9
        '
        Me.cb9.AutoSize = True
        Me.cb9.Location = New System.Drawing.Point(11, 294)
        Me.cb9.Name = "cb9"
        Me.cb9.Size = New System.Drawing.Size(32, 17)
        Me.cb9.TabIndex = 8
        Me.cb9.Text = "9"
        Me.cb9.UseVisualStyleBackColor = True
        '
        'cb8
        '
        Me.cb8.AutoSize = True
        Me.cb8.Location = New System.Drawing.Point(11, 260)
        Me.cb8.Name = "cb8"
        Me.cb8.Size = New System.Drawing.Size(32, 17)
        Me.cb8.TabIndex = 7
        Me.cb8.Text = "8"
        Me.cb8.UseVisualStyleBackColor = True
        '
        'cb7
        '
        Me.cb7.AutoSize = True
        Me.cb7.Location = New System.Drawing.Point(11, 225)
        Me.cb7.Name = "cb7"
        Me.cb7.Size = New System.Drawing.Size(32, 17)
        Me.cb7.TabIndex = 6
        Me.cb7.Text = "7"
        Me.cb7.UseVisualStyleBackColor = True
        '
        'cb6
        '
        Me.cb6.AutoSize = True
        Me.cb6.Location = New System.Drawing.Point(11, 188)
        Me.cb6.Name = "cb6"
        Me.cb6.Size = New System.Drawing.Size(32, 17)
        Me.cb6.TabIndex = 5
        Me.cb6.Text = "6"
        Me.cb6.UseVisualStyleBackColor = True
        '
        'cb5
        '
        Me.cb5.AutoSize = True
        Me.cb5.Location = New System.Drawing.Point(11, 156)
        Me.cb5.Name = "cb5"
        Me.cb5.Size = New System.Drawing.Size(32, 17)
        Me.cb5.TabIndex = 4
        Me.cb5.Text = "5"
        Me.cb5.UseVisualStyleBackColor = True
        '
        'cb4
        '
        Me.cb4.AutoSize = True
        Me.cb4.Location = New System.Drawing.Point(11, 123)
        Me.cb4.Name = "cb4"
        Me.cb4.Size = New System.Drawing.Size(32, 17)
        Me.cb4.TabIndex = 3
        Me.cb4.Text = "4"
        Me.cb4.UseVisualStyleBackColor = True
        '
        'cb3
        '
        Me.cb3.AutoSize = True
        Me.cb3.Location = New System.Drawing.Point(11, 89)
        Me.cb3.Name = "cb3"
        Me.cb3.Size = New System.Drawing.Size(32, 17)
        Me.cb3.TabIndex = 2
        Me.cb3.Text = "3"
        Me.cb3.UseVisualStyleBackColor = True
        '
        'cb2
        '
        Me.cb2.AutoSize = True
        Me.cb2.Location = New System.Drawing.Point(11, 56)
        Me.cb2.Name = "cb2"
        Me.cb2.Size = New System.Drawing.Size(32, 17)
        Me.cb2.TabIndex = 1
        Me.cb2.Text = "2"
        Me.cb2.UseVisualStyleBackColor = True
        '
        'cb1
        '
        Me.cb1.AutoSize = True
        Me.cb1.Checked = True
        Me.cb1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cb1.Enabled = False
        Me.cb1.Location = New System.Drawing.Point(11, 25)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(32, 17)
        Me.cb1.TabIndex = 0
        Me.cb1.Text = "1"
        Me.cb1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CLB)
        Me.GroupBox3.Controls.Add(Me.CBi)
        Me.GroupBox3.Location = New System.Drawing.Point(373, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 378)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Выбор техпроцесса для околотков"
        '
        'CLB
        '
        Me.CLB.BackColor = System.Drawing.Color.White
        Me.CLB.CheckOnClick = True
        Me.CLB.ForeColor = System.Drawing.Color.Black
        Me.CLB.FormattingEnabled = True
        Me.CLB.Location = New System.Drawing.Point(10, 28)
        Me.CLB.Name = "CLB"
        Me.CLB.ScrollAlwaysVisible = True
        Me.CLB.Size = New System.Drawing.Size(240, 334)
        Me.CLB.TabIndex = 33
        '
        'PB1
        '
        Me.PB1.Location = New System.Drawing.Point(12, 419)
        Me.PB1.Maximum = 60
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(80, 5)
        Me.PB1.Step = 1
        Me.PB1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PB1.TabIndex = 7
        Me.PB1.Visible = False
        '
        'D_TPU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(372, 452)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_TPU"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Выбор количества техпроцессов"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GBs.ResumeLayout(False)
        Me.GBs.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents CBs As System.Windows.Forms.CheckBox
    Friend WithEvents CBi As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GBs As System.Windows.Forms.GroupBox
    Friend WithEvents cb9 As System.Windows.Forms.CheckBox
    Friend WithEvents cb8 As System.Windows.Forms.CheckBox
    Friend WithEvents cb7 As System.Windows.Forms.CheckBox
    Friend WithEvents cb6 As System.Windows.Forms.CheckBox
    Friend WithEvents cb5 As System.Windows.Forms.CheckBox
    Friend WithEvents cb4 As System.Windows.Forms.CheckBox
    Friend WithEvents cb3 As System.Windows.Forms.CheckBox
    Friend WithEvents cb2 As System.Windows.Forms.CheckBox
    Friend WithEvents cb1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CLB As System.Windows.Forms.CheckedListBox
    Friend WithEvents PB1 As System.Windows.Forms.ProgressBar

End Class
