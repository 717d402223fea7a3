<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class D_BUstr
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(D_BUstr))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnDel = New System.Windows.Forms.Button()
        Me.BtnDn = New System.Windows.Forms.Button()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnEd = New System.Windows.Forms.Button()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnDel2 = New System.Windows.Forms.Button()
        Me.BtnDn2 = New System.Windows.Forms.Button()
        Me.BtnUp2 = New System.Windows.Forms.Button()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnEd2 = New System.Windows.Forms.Button()
        Me.BtnAdd2 = New System.Windows.Forms.Button()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(546, 415)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(210, 34)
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
        Me.OK_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(99, 27)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Сохранить"
        Me.OK_Button.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OK_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.OK_Button.UseCompatibleTextRendering = True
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
        Me.Cancel_Button.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Cancel_Button.Location = New System.Drawing.Point(108, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(99, 27)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Отмена"
        Me.Cancel_Button.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Cancel_Button.UseCompatibleTextRendering = True
        Me.Cancel_Button.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnDel)
        Me.GroupBox1.Controls.Add(Me.BtnDn)
        Me.GroupBox1.Controls.Add(Me.BtnUp)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 352)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Список устройств"
        '
        'BtnDel
        '
        Me.BtnDel.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnDel.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnDel.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnDel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnDel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnDel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDel.Image = CType(resources.GetObject("BtnDel.Image"), System.Drawing.Image)
        Me.BtnDel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDel.Location = New System.Drawing.Point(279, 318)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(76, 27)
        Me.BtnDel.TabIndex = 3
        Me.BtnDel.Text = "удалить"
        Me.BtnDel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnDel.UseCompatibleTextRendering = True
        Me.BtnDel.UseVisualStyleBackColor = False
        '
        'BtnDn
        '
        Me.BtnDn.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnDn.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnDn.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnDn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnDn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnDn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDn.Image = CType(resources.GetObject("BtnDn.Image"), System.Drawing.Image)
        Me.BtnDn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDn.Location = New System.Drawing.Point(77, 318)
        Me.BtnDn.Name = "BtnDn"
        Me.BtnDn.Size = New System.Drawing.Size(62, 27)
        Me.BtnDn.TabIndex = 2
        Me.BtnDn.Text = "вниз"
        Me.BtnDn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnDn.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnDn.UseCompatibleTextRendering = True
        Me.BtnDn.UseVisualStyleBackColor = False
        '
        'BtnUp
        '
        Me.BtnUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnUp.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUp.Image = CType(resources.GetObject("BtnUp.Image"), System.Drawing.Image)
        Me.BtnUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUp.Location = New System.Drawing.Point(9, 318)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(62, 27)
        Me.BtnUp.TabIndex = 1
        Me.BtnUp.Text = "вверх"
        Me.BtnUp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnUp.UseCompatibleTextRendering = True
        Me.BtnUp.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.White
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(9, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(346, 290)
        Me.ListBox1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnEd)
        Me.GroupBox2.Controls.Add(Me.BtnAdd)
        Me.GroupBox2.Controls.Add(Me.Text1)
        Me.GroupBox2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox2.Location = New System.Drawing.Point(12, 370)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(370, 86)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Добавить в базу / Редактировать"
        '
        'BtnEd
        '
        Me.BtnEd.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnEd.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnEd.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnEd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnEd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnEd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnEd.Image = CType(resources.GetObject("BtnEd.Image"), System.Drawing.Image)
        Me.BtnEd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEd.Location = New System.Drawing.Point(9, 19)
        Me.BtnEd.Name = "BtnEd"
        Me.BtnEd.Size = New System.Drawing.Size(113, 27)
        Me.BtnEd.TabIndex = 3
        Me.BtnEd.Text = "редактировать"
        Me.BtnEd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnEd.UseCompatibleTextRendering = True
        Me.BtnEd.UseVisualStyleBackColor = False
        '
        'BtnAdd
        '
        Me.BtnAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnAdd.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnAdd.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnAdd.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAdd.Image = CType(resources.GetObject("BtnAdd.Image"), System.Drawing.Image)
        Me.BtnAdd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAdd.Location = New System.Drawing.Point(271, 19)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(84, 27)
        Me.BtnAdd.TabIndex = 2
        Me.BtnAdd.Text = "добавить"
        Me.BtnAdd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnAdd.UseCompatibleTextRendering = True
        Me.BtnAdd.UseVisualStyleBackColor = False
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.White
        Me.Text1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Text1.Location = New System.Drawing.Point(9, 50)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(346, 21)
        Me.Text1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnDel2)
        Me.GroupBox3.Controls.Add(Me.BtnDn2)
        Me.GroupBox3.Controls.Add(Me.BtnUp2)
        Me.GroupBox3.Controls.Add(Me.ListBox2)
        Me.GroupBox3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox3.Location = New System.Drawing.Point(388, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(370, 246)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Список станций, перегонов"
        '
        'BtnDel2
        '
        Me.BtnDel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnDel2.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnDel2.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnDel2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnDel2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnDel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDel2.Image = CType(resources.GetObject("BtnDel2.Image"), System.Drawing.Image)
        Me.BtnDel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDel2.Location = New System.Drawing.Point(279, 204)
        Me.BtnDel2.Name = "BtnDel2"
        Me.BtnDel2.Size = New System.Drawing.Size(76, 27)
        Me.BtnDel2.TabIndex = 3
        Me.BtnDel2.Text = "удалить"
        Me.BtnDel2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnDel2.UseCompatibleTextRendering = True
        Me.BtnDel2.UseVisualStyleBackColor = False
        '
        'BtnDn2
        '
        Me.BtnDn2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnDn2.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnDn2.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnDn2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnDn2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnDn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDn2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnDn2.Image = CType(resources.GetObject("BtnDn2.Image"), System.Drawing.Image)
        Me.BtnDn2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDn2.Location = New System.Drawing.Point(77, 204)
        Me.BtnDn2.Name = "BtnDn2"
        Me.BtnDn2.Size = New System.Drawing.Size(62, 27)
        Me.BtnDn2.TabIndex = 2
        Me.BtnDn2.Text = "вниз"
        Me.BtnDn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnDn2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnDn2.UseCompatibleTextRendering = True
        Me.BtnDn2.UseVisualStyleBackColor = False
        '
        'BtnUp2
        '
        Me.BtnUp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnUp2.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnUp2.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnUp2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnUp2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnUp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnUp2.Image = CType(resources.GetObject("BtnUp2.Image"), System.Drawing.Image)
        Me.BtnUp2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnUp2.Location = New System.Drawing.Point(9, 204)
        Me.BtnUp2.Name = "BtnUp2"
        Me.BtnUp2.Size = New System.Drawing.Size(62, 27)
        Me.BtnUp2.TabIndex = 1
        Me.BtnUp2.Text = "вверх"
        Me.BtnUp2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnUp2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnUp2.UseCompatibleTextRendering = True
        Me.BtnUp2.UseVisualStyleBackColor = False
        '
        'ListBox2
        '
        Me.ListBox2.BackColor = System.Drawing.Color.White
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(9, 19)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(346, 173)
        Me.ListBox2.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnEd2)
        Me.GroupBox4.Controls.Add(Me.BtnAdd2)
        Me.GroupBox4.Controls.Add(Me.Text2)
        Me.GroupBox4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.GroupBox4.Location = New System.Drawing.Point(388, 278)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(370, 86)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Добавить в базу / Редактировать"
        '
        'BtnEd2
        '
        Me.BtnEd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnEd2.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnEd2.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnEd2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnEd2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnEd2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnEd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnEd2.Image = CType(resources.GetObject("BtnEd2.Image"), System.Drawing.Image)
        Me.BtnEd2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnEd2.Location = New System.Drawing.Point(9, 19)
        Me.BtnEd2.Name = "BtnEd2"
        Me.BtnEd2.Size = New System.Drawing.Size(113, 27)
        Me.BtnEd2.TabIndex = 3
        Me.BtnEd2.Text = "редактировать"
        Me.BtnEd2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnEd2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnEd2.UseCompatibleTextRendering = True
        Me.BtnEd2.UseVisualStyleBackColor = False
        '
        'BtnAdd2
        '
        Me.BtnAdd2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.BtnAdd2.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.BtnAdd2.FlatAppearance.CheckedBackColor = System.Drawing.Color.SteelBlue
        Me.BtnAdd2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightBlue
        Me.BtnAdd2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.BtnAdd2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAdd2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnAdd2.Image = CType(resources.GetObject("BtnAdd2.Image"), System.Drawing.Image)
        Me.BtnAdd2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAdd2.Location = New System.Drawing.Point(271, 19)
        Me.BtnAdd2.Name = "BtnAdd2"
        Me.BtnAdd2.Size = New System.Drawing.Size(84, 27)
        Me.BtnAdd2.TabIndex = 2
        Me.BtnAdd2.Text = "добавить"
        Me.BtnAdd2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAdd2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnAdd2.UseCompatibleTextRendering = True
        Me.BtnAdd2.UseVisualStyleBackColor = False
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.White
        Me.Text2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Text2.Location = New System.Drawing.Point(9, 50)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(346, 21)
        Me.Text2.TabIndex = 0
        '
        'D_BUstr
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(768, 465)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "D_BUstr"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "База устройств"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents BtnDn As System.Windows.Forms.Button
    Friend WithEvents BtnUp As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents BtnEd As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnDel2 As System.Windows.Forms.Button
    Friend WithEvents BtnDn2 As System.Windows.Forms.Button
    Friend WithEvents BtnUp2 As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnEd2 As System.Windows.Forms.Button
    Friend WithEvents BtnAdd2 As System.Windows.Forms.Button
    Friend WithEvents Text2 As System.Windows.Forms.TextBox

End Class
