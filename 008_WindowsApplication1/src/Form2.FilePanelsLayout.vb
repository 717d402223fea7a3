Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'btnTP_E
        '
        Me.btnTP_E.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnTP_E.BackColor = System.Drawing.Color.White
        Me.btnTP_E.Enabled = False
        Me.btnTP_E.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnTP_E.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnTP_E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTP_E.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnTP_E.Image = CType(resources.GetObject("btnTP_E.Image"), System.Drawing.Image)
        Me.btnTP_E.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTP_E.Location = New System.Drawing.Point(379, 344)
        Me.btnTP_E.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTP_E.Name = "btnTP_E"
        Me.btnTP_E.Padding = New System.Windows.Forms.Padding(10)
        Me.btnTP_E.Size = New System.Drawing.Size(370, 61)
        Me.btnTP_E.TabIndex = 39
        Me.btnTP_E.Text = "        Месячный план  --> Excel"
        Me.btnTP_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTP_E.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTP_E.UseVisualStyleBackColor = False
        Me.btnTP_E.Visible = False
        '
        'btnTP_W
        '
        Me.btnTP_W.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnTP_W.BackColor = System.Drawing.Color.White
        Me.btnTP_W.Enabled = False
        Me.btnTP_W.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnTP_W.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnTP_W.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTP_W.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnTP_W.Image = CType(resources.GetObject("btnTP_W.Image"), System.Drawing.Image)
        Me.btnTP_W.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTP_W.Location = New System.Drawing.Point(385, 269)
        Me.btnTP_W.Margin = New System.Windows.Forms.Padding(0)
        Me.btnTP_W.Name = "btnTP_W"
        Me.btnTP_W.Padding = New System.Windows.Forms.Padding(10)
        Me.btnTP_W.Size = New System.Drawing.Size(370, 61)
        Me.btnTP_W.TabIndex = 38
        Me.btnTP_W.Text = "        Месячный план  --> Word"
        Me.btnTP_W.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTP_W.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnTP_W.UseVisualStyleBackColor = False
        Me.btnTP_W.Visible = False
        '
        'btnGr_E
        '
        Me.btnGr_E.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnGr_E.BackColor = System.Drawing.Color.White
        Me.btnGr_E.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnGr_E.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnGr_E.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGr_E.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnGr_E.Image = CType(resources.GetObject("btnGr_E.Image"), System.Drawing.Image)
        Me.btnGr_E.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGr_E.Location = New System.Drawing.Point(320, 199)
        Me.btnGr_E.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGr_E.Name = "btnGr_E"
        Me.btnGr_E.Padding = New System.Windows.Forms.Padding(10)
        Me.btnGr_E.Size = New System.Drawing.Size(370, 61)
        Me.btnGr_E.TabIndex = 37
        Me.btnGr_E.Text = "        График (упрощенный) --> Excel"
        Me.btnGr_E.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGr_E.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGr_E.UseVisualStyleBackColor = False
        '
        'btnGr_W
        '
        Me.btnGr_W.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnGr_W.BackColor = System.Drawing.Color.White
        Me.btnGr_W.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnGr_W.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnGr_W.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGr_W.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnGr_W.Image = CType(resources.GetObject("btnGr_W.Image"), System.Drawing.Image)
        Me.btnGr_W.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGr_W.Location = New System.Drawing.Point(320, 125)
        Me.btnGr_W.Margin = New System.Windows.Forms.Padding(0)
        Me.btnGr_W.Name = "btnGr_W"
        Me.btnGr_W.Padding = New System.Windows.Forms.Padding(10)
        Me.btnGr_W.Size = New System.Drawing.Size(370, 61)
        Me.btnGr_W.TabIndex = 36
        Me.btnGr_W.Text = "        График (упрощенный) --> Word"
        Me.btnGr_W.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnGr_W.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnGr_W.UseVisualStyleBackColor = False
        '
        'btnFPrint
        '
        Me.btnFPrint.BackColor = System.Drawing.Color.White
        Me.btnFPrint.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnFPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnFPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFPrint.Image = CType(resources.GetObject("btnFPrint.Image"), System.Drawing.Image)
        Me.btnFPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFPrint.Location = New System.Drawing.Point(96, 125)
        Me.btnFPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFPrint.Name = "btnFPrint"
        Me.btnFPrint.Padding = New System.Windows.Forms.Padding(10)
        Me.btnFPrint.Size = New System.Drawing.Size(96, 116)
        Me.btnFPrint.TabIndex = 35
        Me.btnFPrint.Text = "Черновая Печать" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Ctrl+P"
        Me.btnFPrint.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnFPrint.UseVisualStyleBackColor = False
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label118.Location = New System.Drawing.Point(86, 65)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(613, 32)
        Me.Label118.TabIndex = 1
        Me.Label118.Text = "ПОДГОТОВКА К ПЕЧАТИ ЧЕРЕЗ MS OFFICE"
        '
        'Panel_file_NEW
        '
        Me.Panel_file_NEW.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_file_NEW.Controls.Add(Me.dgvSt)
        Me.Panel_file_NEW.Controls.Add(Me.Panel_file_Info_MOVE)
        Me.Panel_file_NEW.Controls.Add(Me.Label64)
        Me.Panel_file_NEW.Controls.Add(Me.btnWWW)
        Me.Panel_file_NEW.Controls.Add(Me.cbtnPanelAddClose)
        Me.Panel_file_NEW.Controls.Add(Me.btnAbout)
        Me.Panel_file_NEW.Controls.Add(Me.Label_SHM)
        Me.Panel_file_NEW.Controls.Add(Me.btnUPData)
        Me.Panel_file_NEW.Controls.Add(Me.btnAktiv)
        Me.Panel_file_NEW.Controls.Add(Me.Label_FD_Kol)
        Me.Panel_file_NEW.Controls.Add(Me.Label_SHS)
        Me.Panel_file_NEW.Controls.Add(Me.Label_FD_NaU)
        Me.Panel_file_NEW.Controls.Add(Me.Label100)
        Me.Panel_file_NEW.Controls.Add(Me.btnHelp)
        Me.Panel_file_NEW.Location = New System.Drawing.Point(84, 12)
        Me.Panel_file_NEW.Name = "Panel_file_NEW"
        Me.Panel_file_NEW.Size = New System.Drawing.Size(454, 605)
        Me.Panel_file_NEW.TabIndex = 3
        Me.Panel_file_NEW.Visible = False
        '
        'dgvSt
        '
        Me.dgvSt.AllowUserToAddRows = False
        Me.dgvSt.AllowUserToDeleteRows = False
        Me.dgvSt.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvSt.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSt.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgvSt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvSt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSt.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column79, Me.Column80, Me.Column81, Me.Column82, Me.Column83, Me.Column84})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(20, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(124, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSt.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSt.Location = New System.Drawing.Point(193, 390)
        Me.dgvSt.Name = "dgvSt"
        Me.dgvSt.ReadOnly = True
        Me.dgvSt.RowHeadersVisible = False
        Me.dgvSt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSt.Size = New System.Drawing.Size(665, 265)
        Me.dgvSt.TabIndex = 126
        '
        'Column79
        '
        Me.Column79.Frozen = True
        Me.Column79.HeaderText = "№"
        Me.Column79.Name = "Column79"
        Me.Column79.ReadOnly = True
        Me.Column79.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Column80
        '
        Me.Column80.Frozen = True
        Me.Column80.HeaderText = "Должность"
        Me.Column80.Name = "Column80"
        Me.Column80.ReadOnly = True
        '
        'Column81
        '
        Me.Column81.Frozen = True
        Me.Column81.HeaderText = "таб.№"
        Me.Column81.Name = "Column81"
        Me.Column81.ReadOnly = True
        '
        'Column82
        '
        Me.Column82.Frozen = True
        Me.Column82.HeaderText = "Фамилия"
        Me.Column82.Name = "Column82"
        Me.Column82.ReadOnly = True
        '
        'Column83
        '
        Me.Column83.Frozen = True
        Me.Column83.HeaderText = "Имя"
        Me.Column83.Name = "Column83"
        Me.Column83.ReadOnly = True
        '
        'Column84
        '
        Me.Column84.Frozen = True
        Me.Column84.HeaderText = "Отчество"
        Me.Column84.Name = "Column84"
        Me.Column84.ReadOnly = True
        '
        'Panel_file_Info_MOVE
        '
        Me.Panel_file_Info_MOVE.Controls.Add(Me.LabelNF1)
        Me.Panel_file_Info_MOVE.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_file_Info_MOVE.Location = New System.Drawing.Point(0, 0)
        Me.Panel_file_Info_MOVE.Name = "Panel_file_Info_MOVE"
        Me.Panel_file_Info_MOVE.Size = New System.Drawing.Size(454, 41)
        Me.Panel_file_Info_MOVE.TabIndex = 125
        '
        'LabelNF1
        '
        Me.LabelNF1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNF1.AutoSize = True
        Me.LabelNF1.BackColor = System.Drawing.Color.Transparent
        Me.LabelNF1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelNF1.Location = New System.Drawing.Point(409, 13)
        Me.LabelNF1.Name = "LabelNF1"
        Me.LabelNF1.Size = New System.Drawing.Size(45, 14)
        Me.LabelNF1.TabIndex = 0
        Me.LabelNF1.Text = "Grafik+"
        Me.LabelNF1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label64.Location = New System.Drawing.Point(170, 114)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(3, 438)
        Me.Label64.TabIndex = 124
        Me.Label64.Text = "1"
        '
        'btnWWW
        '
        Me.btnWWW.BackColor = System.Drawing.Color.Transparent
        Me.btnWWW.FlatAppearance.BorderSize = 0
        Me.btnWWW.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnWWW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWWW.Image = CType(resources.GetObject("btnWWW.Image"), System.Drawing.Image)
        Me.btnWWW.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWWW.Location = New System.Drawing.Point(43, 465)
        Me.btnWWW.Margin = New System.Windows.Forms.Padding(0)
        Me.btnWWW.Name = "btnWWW"
        Me.btnWWW.Size = New System.Drawing.Size(85, 87)
        Me.btnWWW.TabIndex = 47
        Me.btnWWW.Text = "скачать программу с сайта"
        Me.btnWWW.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnWWW.UseVisualStyleBackColor = False
        '
        'cbtnPanelAddClose
        '
        Me.cbtnPanelAddClose.BackColor = System.Drawing.Color.Transparent
        Me.cbtnPanelAddClose.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnPanelAddClose.FlatAppearance.BorderSize = 0
        Me.cbtnPanelAddClose.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnPanelAddClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.cbtnPanelAddClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnPanelAddClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbtnPanelAddClose.ImageAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.cbtnPanelAddClose.Location = New System.Drawing.Point(488, 43)
        Me.cbtnPanelAddClose.Margin = New System.Windows.Forms.Padding(0)
        Me.cbtnPanelAddClose.Name = "cbtnPanelAddClose"
        Me.cbtnPanelAddClose.Size = New System.Drawing.Size(353, 23)
        Me.cbtnPanelAddClose.TabIndex = 123
        Me.cbtnPanelAddClose.Text = "Панель быстрого доступа (показать/скрыть)"
        Me.cbtnPanelAddClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cbtnPanelAddClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cbtnPanelAddClose.UseVisualStyleBackColor = True
        Me.cbtnPanelAddClose.Visible = False
        '
        'btnAbout
        '
        Me.btnAbout.BackColor = System.Drawing.Color.Transparent
        Me.btnAbout.FlatAppearance.BorderSize = 0
        Me.btnAbout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.btnAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAbout.Image = CType(resources.GetObject("btnAbout.Image"), System.Drawing.Image)
        Me.btnAbout.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAbout.Location = New System.Drawing.Point(43, 382)
        Me.btnAbout.Margin = New System.Windows.Forms.Padding(0)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(85, 70)
        Me.btnAbout.TabIndex = 43
        Me.btnAbout.Text = "О Программе"
        Me.btnAbout.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAbout.UseVisualStyleBackColor = False
        '
        'Label_SHM
        '
        Me.Label_SHM.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SHM.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_SHM.Location = New System.Drawing.Point(245, 303)
        Me.Label_SHM.Name = "Label_SHM"
        Me.Label_SHM.Size = New System.Drawing.Size(521, 70)
        Me.Label_SHM.TabIndex = 5
        Me.Label_SHM.Text = "из них: 4 ШН и 2 ШМ"
        '
        'Label_FD_Kol
        '
        Me.Label_FD_Kol.AutoSize = True
        Me.Label_FD_Kol.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_FD_Kol.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_FD_Kol.Location = New System.Drawing.Point(245, 249)
        Me.Label_FD_Kol.Name = "Label_FD_Kol"
        Me.Label_FD_Kol.Size = New System.Drawing.Size(396, 25)
        Me.Label_FD_Kol.TabIndex = 4
        Me.Label_FD_Kol.Text = "Количество работников: 7 человек"
        '
        'Label_SHS
        '
        Me.Label_SHS.AutoSize = True
        Me.Label_SHS.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SHS.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_SHS.Location = New System.Drawing.Point(245, 193)
        Me.Label_SHS.Name = "Label_SHS"
        Me.Label_SHS.Size = New System.Drawing.Size(205, 25)
        Me.Label_SHS.TabIndex = 3
        Me.Label_SHS.Text = "Старший механик"
        '
        'Label_FD_NaU
        '
        Me.Label_FD_NaU.AutoSize = True
        Me.Label_FD_NaU.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_FD_NaU.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_FD_NaU.Location = New System.Drawing.Point(243, 142)
        Me.Label_FD_NaU.Name = "Label_FD_NaU"
        Me.Label_FD_NaU.Size = New System.Drawing.Size(97, 25)
        Me.Label_FD_NaU.TabIndex = 2
        Me.Label_FD_NaU.Text = "Участок"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label100.Location = New System.Drawing.Point(69, 65)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(166, 32)
        Me.Label100.TabIndex = 1
        Me.Label100.Text = "СВЕДЕНИЯ"
        '
        'Panel_file_saveas
        '
        Me.Panel_file_saveas.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_file_saveas.Controls.Add(Me.Panel_file_Save_MOVE)
        Me.Panel_file_saveas.Controls.Add(Me.Label_SHM2)
        Me.Panel_file_saveas.Controls.Add(Me.Label_FD_Kol2)
        Me.Panel_file_saveas.Controls.Add(Me.Label_SHS2)
        Me.Panel_file_saveas.Controls.Add(Me.Label_FD_NaU2)
        Me.Panel_file_saveas.Controls.Add(Me.Label113)
        Me.Panel_file_saveas.Location = New System.Drawing.Point(234, 33)
        Me.Panel_file_saveas.Name = "Panel_file_saveas"
        Me.Panel_file_saveas.Size = New System.Drawing.Size(153, 605)
        Me.Panel_file_saveas.TabIndex = 1
        Me.Panel_file_saveas.Visible = False
        '
        'Panel_file_Save_MOVE
        '
        Me.Panel_file_Save_MOVE.Controls.Add(Me.LabelNF3)
        Me.Panel_file_Save_MOVE.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_file_Save_MOVE.Location = New System.Drawing.Point(0, 0)
        Me.Panel_file_Save_MOVE.Name = "Panel_file_Save_MOVE"
        Me.Panel_file_Save_MOVE.Size = New System.Drawing.Size(153, 41)
        Me.Panel_file_Save_MOVE.TabIndex = 126
        '
        'LabelNF3
        '
        Me.LabelNF3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelNF3.AutoSize = True
        Me.LabelNF3.BackColor = System.Drawing.Color.Transparent
        Me.LabelNF3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelNF3.Location = New System.Drawing.Point(323, 13)
        Me.LabelNF3.Name = "LabelNF3"
        Me.LabelNF3.Size = New System.Drawing.Size(45, 14)
        Me.LabelNF3.TabIndex = 2
        Me.LabelNF3.Text = "Grafik+"
        Me.LabelNF3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_SHM2
        '
        Me.Label_SHM2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SHM2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_SHM2.Location = New System.Drawing.Point(91, 303)
        Me.Label_SHM2.Name = "Label_SHM2"
        Me.Label_SHM2.Size = New System.Drawing.Size(521, 70)
        Me.Label_SHM2.TabIndex = 5
        Me.Label_SHM2.Text = "из них: 4 ШН и 2 ШМ"
        '
        'Label_FD_Kol2
        '
        Me.Label_FD_Kol2.AutoSize = True
        Me.Label_FD_Kol2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_FD_Kol2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_FD_Kol2.Location = New System.Drawing.Point(91, 249)
        Me.Label_FD_Kol2.Name = "Label_FD_Kol2"
        Me.Label_FD_Kol2.Size = New System.Drawing.Size(396, 25)
        Me.Label_FD_Kol2.TabIndex = 4
        Me.Label_FD_Kol2.Text = "Количество работников: 7 человек"
        '
        'Label_SHS2
        '
        Me.Label_SHS2.AutoSize = True
        Me.Label_SHS2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_SHS2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_SHS2.Location = New System.Drawing.Point(91, 193)
        Me.Label_SHS2.Name = "Label_SHS2"
        Me.Label_SHS2.Size = New System.Drawing.Size(205, 25)
        Me.Label_SHS2.TabIndex = 3
        Me.Label_SHS2.Text = "Старший механик"
        '
        'Label_FD_NaU2
        '
        Me.Label_FD_NaU2.AutoSize = True
        Me.Label_FD_NaU2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label_FD_NaU2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_FD_NaU2.Location = New System.Drawing.Point(91, 138)
        Me.Label_FD_NaU2.Name = "Label_FD_NaU2"
        Me.Label_FD_NaU2.Size = New System.Drawing.Size(97, 25)
        Me.Label_FD_NaU2.TabIndex = 2
        Me.Label_FD_NaU2.Text = "Участок"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label113.Location = New System.Drawing.Point(86, 65)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(279, 32)
        Me.Label113.TabIndex = 1
        Me.Label113.Text = "СОХРАНИТЬ КАК..."
        '
        'ContextMenuBtnPaste
        '
        Me.ContextMenuBtnPaste.BackColor = System.Drawing.Color.White
        Me.ContextMenuBtnPaste.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi_PasteSM, Me.ToolStripMenuItem9, Me.tsmi_PasteTPz, Me.tsmi_PasteTPa})
        Me.ContextMenuBtnPaste.Name = "ContextMenuStripBtn1"
        Me.ContextMenuBtnPaste.Size = New System.Drawing.Size(337, 76)
        '
        'tsmi_PasteSM
        '
        Me.tsmi_PasteSM.Enabled = False
        Me.tsmi_PasteSM.Image = CType(resources.GetObject("tsmi_PasteSM.Image"), System.Drawing.Image)
        Me.tsmi_PasteSM.Name = "tsmi_PasteSM"
        Me.tsmi_PasteSM.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmi_PasteSM.Size = New System.Drawing.Size(336, 22)
        Me.tsmi_PasteSM.Text = "Вставить смены"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(333, 6)
        '
        'tsmi_PasteTPz
        '
        Me.tsmi_PasteTPz.Enabled = False
        Me.tsmi_PasteTPz.Image = CType(resources.GetObject("tsmi_PasteTPz.Image"), System.Drawing.Image)
        Me.tsmi_PasteTPz.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmi_PasteTPz.Name = "tsmi_PasteTPz"
        Me.tsmi_PasteTPz.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmi_PasteTPz.Size = New System.Drawing.Size(336, 22)
        Me.tsmi_PasteTPz.Text = "Вставить техпроцесс (с заменой)"
        '
        'tsmi_PasteTPa
        '
        Me.tsmi_PasteTPa.Enabled = False
        Me.tsmi_PasteTPa.Image = CType(resources.GetObject("tsmi_PasteTPa.Image"), System.Drawing.Image)
        Me.tsmi_PasteTPa.Name = "tsmi_PasteTPa"
        Me.tsmi_PasteTPa.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.tsmi_PasteTPa.Size = New System.Drawing.Size(336, 22)
        Me.tsmi_PasteTPa.Text = "Вставить техпроцесс (добавить)"
        '
        'PanelSML
        '
        Me.PanelSML.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSML.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.PanelSML.Controls.Add(Me.Panel1)
        Me.PanelSML.Controls.Add(Me.LabelNAME_WIN)
        Me.PanelSML.Controls.Add(Me.cbtnF1)
        Me.PanelSML.Controls.Add(Me.cbtnSTA_)
        Me.PanelSML.Controls.Add(Me.cbtnICON_WIN)
        Me.PanelSML.Controls.Add(Me.cbtnMIN)
        Me.PanelSML.Controls.Add(Me.cbtnMAX)
        Me.PanelSML.Controls.Add(Me.cbtnCLOSE)
        Me.PanelSML.Location = New System.Drawing.Point(1, 2)
        Me.PanelSML.Name = "PanelSML"
        Me.PanelSML.Size = New System.Drawing.Size(1028, 35)
        Me.PanelSML.TabIndex = 62
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cbtnEDIT)
        Me.Panel1.Controls.Add(Me.cbtnNEW)
        Me.Panel1.Controls.Add(Me.cbtnOPEN)
        Me.Panel1.Controls.Add(Me.cbtnSAVEas)
        Me.Panel1.Controls.Add(Me.cbtnSAVE)
        Me.Panel1.Controls.Add(Me.cbtnDO)
        Me.Panel1.Controls.Add(Me.cbtnPRINT)
        Me.Panel1.Controls.Add(Me.cbtnDO2)
        Me.Panel1.Controls.Add(Me.Label99)
        Me.Panel1.Controls.Add(Me.cbtnRe)
        Me.Panel1.Controls.Add(Me.Label116)
        Me.Panel1.Controls.Add(Me.cbtnRe2)
        Me.Panel1.Location = New System.Drawing.Point(32, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(316, 34)
        Me.Panel1.TabIndex = 144
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.DimGray
        Me.Label99.Location = New System.Drawing.Point(70, 6)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(1, 18)
        Me.Label99.TabIndex = 125
        Me.Label99.Text = "Label99"
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.DimGray
        Me.Label116.Location = New System.Drawing.Point(270, 6)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(1, 18)
        Me.Label116.TabIndex = 134
        Me.Label116.Text = "Label116"
        '
        'LabelNAME_WIN
        '
        Me.LabelNAME_WIN.AutoSize = True
        Me.LabelNAME_WIN.BackColor = System.Drawing.Color.Transparent
        Me.LabelNAME_WIN.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabelNAME_WIN.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.LabelNAME_WIN.Location = New System.Drawing.Point(500, 10)
        Me.LabelNAME_WIN.Name = "LabelNAME_WIN"
        Me.LabelNAME_WIN.Size = New System.Drawing.Size(60, 13)
        Me.LabelNAME_WIN.TabIndex = 129
        Me.LabelNAME_WIN.Text = "GRAFIK+"
        '
        'cbtnICON_WIN
        '
        Me.cbtnICON_WIN.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnICON_WIN.AutoCheck = False
        Me.cbtnICON_WIN.BackColor = System.Drawing.Color.Transparent
        Me.cbtnICON_WIN.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.cbtnICON_WIN.FlatAppearance.BorderSize = 0
        Me.cbtnICON_WIN.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnICON_WIN.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.cbtnICON_WIN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cbtnICON_WIN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnICON_WIN.Image = CType(resources.GetObject("cbtnICON_WIN.Image"), System.Drawing.Image)
        Me.cbtnICON_WIN.Location = New System.Drawing.Point(4, 3)
        Me.cbtnICON_WIN.Margin = New System.Windows.Forms.Padding(0, 3, 0, 3)
        Me.cbtnICON_WIN.Name = "cbtnICON_WIN"
        Me.cbtnICON_WIN.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.cbtnICON_WIN.Size = New System.Drawing.Size(24, 24)
        Me.cbtnICON_WIN.TabIndex = 133
        Me.cbtnICON_WIN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cbtnICON_WIN.UseVisualStyleBackColor = True
        '
        'cbtnMIN
        '
        Me.cbtnMIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbtnMIN.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnMIN.AutoCheck = False
        Me.cbtnMIN.BackColor = System.Drawing.Color.Transparent
        Me.cbtnMIN.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnMIN.FlatAppearance.BorderSize = 0
        Me.cbtnMIN.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnMIN.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnMIN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnMIN.Image = CType(resources.GetObject("cbtnMIN.Image"), System.Drawing.Image)
        Me.cbtnMIN.Location = New System.Drawing.Point(906, 1)
        Me.cbtnMIN.Margin = New System.Windows.Forms.Padding(0)
        Me.cbtnMIN.Name = "cbtnMIN"
        Me.cbtnMIN.Size = New System.Drawing.Size(35, 25)
        Me.cbtnMIN.TabIndex = 132
        Me.cbtnMIN.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cbtnMIN.UseVisualStyleBackColor = True
        '
        'cbtnMAX
        '
        Me.cbtnMAX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbtnMAX.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnMAX.AutoCheck = False
        Me.cbtnMAX.BackColor = System.Drawing.Color.Transparent
        Me.cbtnMAX.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnMAX.FlatAppearance.BorderSize = 0
        Me.cbtnMAX.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnMAX.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.cbtnMAX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnMAX.Image = CType(resources.GetObject("cbtnMAX.Image"), System.Drawing.Image)
        Me.cbtnMAX.Location = New System.Drawing.Point(944, 1)
        Me.cbtnMAX.Margin = New System.Windows.Forms.Padding(0)
        Me.cbtnMAX.Name = "cbtnMAX"
        Me.cbtnMAX.Size = New System.Drawing.Size(35, 25)
        Me.cbtnMAX.TabIndex = 131
        Me.cbtnMAX.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cbtnMAX.UseVisualStyleBackColor = True
        '
        'cbtnCLOSE
        '
        Me.cbtnCLOSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbtnCLOSE.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbtnCLOSE.AutoCheck = False
        Me.cbtnCLOSE.BackColor = System.Drawing.Color.Transparent
        Me.cbtnCLOSE.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.cbtnCLOSE.FlatAppearance.BorderSize = 0
        Me.cbtnCLOSE.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.cbtnCLOSE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(17, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.cbtnCLOSE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbtnCLOSE.Image = CType(resources.GetObject("cbtnCLOSE.Image"), System.Drawing.Image)
        Me.cbtnCLOSE.Location = New System.Drawing.Point(982, 1)
        Me.cbtnCLOSE.Margin = New System.Windows.Forms.Padding(0)
        Me.cbtnCLOSE.Name = "cbtnCLOSE"
        Me.cbtnCLOSE.Size = New System.Drawing.Size(45, 25)
        Me.cbtnCLOSE.TabIndex = 130
        Me.cbtnCLOSE.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cbtnCLOSE.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(1, 37)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.TSLBrg)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LabV)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBtnMENU_FILE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBtnMENU_HELP)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBtnMENU_SET)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBtnMENU_DATA)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBtnMENU_TP)
        Me.SplitContainer1.Panel1.Controls.Add(Me.RBtnMENU_EDIT)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel_HLP)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel_TPR)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel_SET)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel_DAT)
        Me.SplitContainer1.Panel2.Controls.Add(Me.MenuStrip1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel_EDT)
        Me.SplitContainer1.Size = New System.Drawing.Size(1028, 125)
        Me.SplitContainer1.SplitterDistance = 25
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 63
        '
        'TSLBrg
        '
        Me.TSLBrg.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TSLBrg.AutoSize = True
        Me.TSLBrg.BackColor = System.Drawing.Color.Transparent
        Me.TSLBrg.ForeColor = System.Drawing.Color.Silver
        Me.TSLBrg.Location = New System.Drawing.Point(802, 5)
        Me.TSLBrg.Name = "TSLBrg"
        Me.TSLBrg.Size = New System.Drawing.Size(44, 13)
        Me.TSLBrg.TabIndex = 108
        Me.TSLBrg.Text = "Версия"
        Me.TSLBrg.Visible = False
        '
        'LabV
        '
        Me.LabV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabV.AutoSize = True
        Me.LabV.BackColor = System.Drawing.Color.Transparent
        Me.LabV.ForeColor = System.Drawing.Color.Silver
        Me.LabV.Location = New System.Drawing.Point(907, 5)
        Me.LabV.Name = "LabV"
        Me.LabV.Size = New System.Drawing.Size(44, 13)
        Me.LabV.TabIndex = 107
        Me.LabV.Text = "Версия"
        Me.LabV.Visible = False
        '
        'RBtnMENU_FILE
        '
        Me.RBtnMENU_FILE.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBtnMENU_FILE.AutoCheck = False
        Me.RBtnMENU_FILE.BackColor = System.Drawing.Color.Transparent
        Me.RBtnMENU_FILE.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.RBtnMENU_FILE.FlatAppearance.BorderSize = 0
        Me.RBtnMENU_FILE.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_FILE.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_FILE.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.RBtnMENU_FILE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBtnMENU_FILE.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtnMENU_FILE.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.RBtnMENU_FILE.Location = New System.Drawing.Point(7, 2)
        Me.RBtnMENU_FILE.Name = "RBtnMENU_FILE"
        Me.RBtnMENU_FILE.Size = New System.Drawing.Size(63, 25)
        Me.RBtnMENU_FILE.TabIndex = 106
        Me.RBtnMENU_FILE.TabStop = True
        Me.RBtnMENU_FILE.Text = "ФАЙЛ"
        Me.RBtnMENU_FILE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtnMENU_FILE.UseVisualStyleBackColor = False
        '
        'RBtnMENU_HELP
        '
        Me.RBtnMENU_HELP.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBtnMENU_HELP.BackColor = System.Drawing.Color.Transparent
        Me.RBtnMENU_HELP.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.RBtnMENU_HELP.FlatAppearance.BorderSize = 0
        Me.RBtnMENU_HELP.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_HELP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_HELP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.RBtnMENU_HELP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBtnMENU_HELP.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtnMENU_HELP.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.RBtnMENU_HELP.Location = New System.Drawing.Point(473, 2)
        Me.RBtnMENU_HELP.Name = "RBtnMENU_HELP"
        Me.RBtnMENU_HELP.Size = New System.Drawing.Size(116, 25)
        Me.RBtnMENU_HELP.TabIndex = 105
        Me.RBtnMENU_HELP.TabStop = True
        Me.RBtnMENU_HELP.Text = "СТАТИСТИКА"
        Me.RBtnMENU_HELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtnMENU_HELP.UseVisualStyleBackColor = False
        Me.RBtnMENU_HELP.Visible = False
        '
        'RBtnMENU_SET
        '
        Me.RBtnMENU_SET.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBtnMENU_SET.BackColor = System.Drawing.Color.Transparent
        Me.RBtnMENU_SET.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.RBtnMENU_SET.FlatAppearance.BorderSize = 0
        Me.RBtnMENU_SET.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_SET.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_SET.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.RBtnMENU_SET.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBtnMENU_SET.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtnMENU_SET.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.RBtnMENU_SET.Location = New System.Drawing.Point(359, 2)
        Me.RBtnMENU_SET.Name = "RBtnMENU_SET"
        Me.RBtnMENU_SET.Size = New System.Drawing.Size(113, 25)
        Me.RBtnMENU_SET.TabIndex = 104
        Me.RBtnMENU_SET.TabStop = True
        Me.RBtnMENU_SET.Text = "ПАРАМЕТРЫ"
        Me.RBtnMENU_SET.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtnMENU_SET.UseVisualStyleBackColor = False
        '
        'RBtnMENU_DATA
        '
        Me.RBtnMENU_DATA.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBtnMENU_DATA.BackColor = System.Drawing.Color.Transparent
        Me.RBtnMENU_DATA.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.RBtnMENU_DATA.FlatAppearance.BorderSize = 0
        Me.RBtnMENU_DATA.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_DATA.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_DATA.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.RBtnMENU_DATA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBtnMENU_DATA.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtnMENU_DATA.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.RBtnMENU_DATA.Location = New System.Drawing.Point(276, 2)
        Me.RBtnMENU_DATA.Name = "RBtnMENU_DATA"
        Me.RBtnMENU_DATA.Size = New System.Drawing.Size(83, 25)
        Me.RBtnMENU_DATA.TabIndex = 103
        Me.RBtnMENU_DATA.TabStop = True
        Me.RBtnMENU_DATA.Text = "ДАННЫЕ"
        Me.RBtnMENU_DATA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtnMENU_DATA.UseVisualStyleBackColor = False
        '
        'RBtnMENU_TP
        '
        Me.RBtnMENU_TP.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBtnMENU_TP.BackColor = System.Drawing.Color.Transparent
        Me.RBtnMENU_TP.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.RBtnMENU_TP.FlatAppearance.BorderSize = 0
        Me.RBtnMENU_TP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.RBtnMENU_TP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBtnMENU_TP.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtnMENU_TP.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.RBtnMENU_TP.Location = New System.Drawing.Point(164, 2)
        Me.RBtnMENU_TP.Name = "RBtnMENU_TP"
        Me.RBtnMENU_TP.Size = New System.Drawing.Size(112, 25)
        Me.RBtnMENU_TP.TabIndex = 102
        Me.RBtnMENU_TP.TabStop = True
        Me.RBtnMENU_TP.Text = "ТЕХПРОЦЕСС"
        Me.RBtnMENU_TP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtnMENU_TP.UseVisualStyleBackColor = False
        '
        'RBtnMENU_EDIT
        '
        Me.RBtnMENU_EDIT.Appearance = System.Windows.Forms.Appearance.Button
        Me.RBtnMENU_EDIT.BackColor = System.Drawing.Color.Transparent
        Me.RBtnMENU_EDIT.FlatAppearance.BorderColor = System.Drawing.Color.Gainsboro
        Me.RBtnMENU_EDIT.FlatAppearance.BorderSize = 0
        Me.RBtnMENU_EDIT.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_EDIT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.RBtnMENU_EDIT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(182, Byte), Integer))
        Me.RBtnMENU_EDIT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RBtnMENU_EDIT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RBtnMENU_EDIT.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.RBtnMENU_EDIT.Location = New System.Drawing.Point(70, 2)
        Me.RBtnMENU_EDIT.Name = "RBtnMENU_EDIT"
        Me.RBtnMENU_EDIT.Size = New System.Drawing.Size(94, 25)
        Me.RBtnMENU_EDIT.TabIndex = 101
        Me.RBtnMENU_EDIT.TabStop = True
        Me.RBtnMENU_EDIT.Text = "РЕДАКТОР"
        Me.RBtnMENU_EDIT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtnMENU_EDIT.UseVisualStyleBackColor = False
        '
        'Panel_HLP
        '
        Me.Panel_HLP.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HLP.Controls.Add(Me.Panel_HLP1)
        Me.Panel_HLP.Location = New System.Drawing.Point(196, 33)
        Me.Panel_HLP.Name = "Panel_HLP"
        Me.Panel_HLP.Size = New System.Drawing.Size(75, 100)
        Me.Panel_HLP.TabIndex = 116
        Me.Panel_HLP.Visible = False
        '
        'Panel_HLP1
        '
        Me.Panel_HLP1.BackColor = System.Drawing.Color.Transparent
        Me.Panel_HLP1.Controls.Add(Me.L_Raznica1)
        Me.Panel_HLP1.Controls.Add(Me.Label119)
        Me.Panel_HLP1.Controls.Add(Me.LMoH1)
        Me.Panel_HLP1.Controls.Add(Me.LMoD1)
        Me.Panel_HLP1.Controls.Add(Me.Label134)
        Me.Panel_HLP1.Controls.Add(Me.L_DWY1)
        Me.Panel_HLP1.Controls.Add(Me.Label141)
        Me.Panel_HLP1.Controls.Add(Me.L_RaznicaN1)
        Me.Panel_HLP1.Controls.Add(Me.L_OUN1)
        Me.Panel_HLP1.Controls.Add(Me.Label127)
        Me.Panel_HLP1.Controls.Add(Me.Label155)
        Me.Panel_HLP1.Controls.Add(Me.Label138)
        Me.Panel_HLP1.Controls.Add(Me.L_OtH1)
        Me.Panel_HLP1.Controls.Add(Me.Label140)
        Me.Panel_HLP1.Controls.Add(Me.L_OtD1)
        Me.Panel_HLP1.Controls.Add(Me.Label142)
        Me.Panel_HLP1.Controls.Add(Me.Label143)
        Me.Panel_HLP1.Controls.Add(Me.L_OtrH1)
        Me.Panel_HLP1.Controls.Add(Me.L_OtrD1)
        Me.Panel_HLP1.Controls.Add(Me.Label146)
        Me.Panel_HLP1.Controls.Add(Me.L_UhH1)
        Me.Panel_HLP1.Controls.Add(Me.L_OtkH1)
        Me.Panel_HLP1.Controls.Add(Me.Label149)
        Me.Panel_HLP1.Controls.Add(Me.L_UhD1)
        Me.Panel_HLP1.Controls.Add(Me.Label151)
        Me.Panel_HLP1.Controls.Add(Me.L_OtkD1)
        Me.Panel_HLP1.Controls.Add(Me.Label153)
        Me.Panel_HLP1.Controls.Add(Me.Label154)
        Me.Panel_HLP1.Controls.Add(Me.Label137)
        Me.Panel_HLP1.Controls.Add(Me.Label107)
        Me.Panel_HLP1.Controls.Add(Me.Label117)
        Me.Panel_HLP1.Controls.Add(Me.L_BnH1)
        Me.Panel_HLP1.Controls.Add(Me.Label121)
        Me.Panel_HLP1.Controls.Add(Me.Label122)
        Me.Panel_HLP1.Controls.Add(Me.L_BoH1)
        Me.Panel_HLP1.Controls.Add(Me.L_HoH1)
        Me.Panel_HLP1.Controls.Add(Me.Label128)
        Me.Panel_HLP1.Controls.Add(Me.Label130)
        Me.Panel_HLP1.Controls.Add(Me.L_BoD1)
        Me.Panel_HLP1.Controls.Add(Me.L_HoD1)
        Me.Panel_HLP1.Controls.Add(Me.Label135)
        Me.Panel_HLP1.Controls.Add(Me.Label136)
        Me.Panel_HLP1.Controls.Add(Me.Label109)
        Me.Panel_HLP1.Controls.Add(Me.Label126)
        Me.Panel_HLP1.Controls.Add(Me.L_DezN1)
        Me.Panel_HLP1.Controls.Add(Me.L_DezD1)
        Me.Panel_HLP1.Controls.Add(Me.Label129)
        Me.Panel_HLP1.Controls.Add(Me.L_DezhurN1)
        Me.Panel_HLP1.Controls.Add(Me.L_DezhurD1)
        Me.Panel_HLP1.Controls.Add(Me.Label132)
        Me.Panel_HLP1.Controls.Add(Me.Label133)
        Me.Panel_HLP1.Controls.Add(Me.Label105)
        Me.Panel_HLP1.Controls.Add(Me.Label106)
        Me.Panel_HLP1.Controls.Add(Me.L_DHr1)
        Me.Panel_HLP1.Controls.Add(Me.Label112)
        Me.Panel_HLP1.Controls.Add(Me.L_DSM1)
        Me.Panel_HLP1.Controls.Add(Me.L_NHr1)
        Me.Panel_HLP1.Controls.Add(Me.Label120)
        Me.Panel_HLP1.Controls.Add(Me.L_NSM2)
        Me.Panel_HLP1.Controls.Add(Me.L_OHr1)
        Me.Panel_HLP1.Controls.Add(Me.L_SME1)
        Me.Panel_HLP1.Controls.Add(Me.Label124)
        Me.Panel_HLP1.Controls.Add(Me.Label125)
        Me.Panel_HLP1.Controls.Add(Me.Label104)
        Me.Panel_HLP1.Controls.Add(Me.Label103)
        Me.Panel_HLP1.Controls.Add(Me.Label102)
        Me.Panel_HLP1.Controls.Add(Me.Label101)
        Me.Panel_HLP1.Controls.Add(Me.L_PLOMB1)
        Me.Panel_HLP1.Controls.Add(Me.L_OkNAME1)
        Me.Panel_HLP1.Controls.Add(Me.L_UN1)
        Me.Panel_HLP1.Controls.Add(Me.L_NNR1)
        Me.Panel_HLP1.Controls.Add(Me.L_REZIM1)
        Me.Panel_HLP1.Controls.Add(Me.L_RAZR1)
        Me.Panel_HLP1.Controls.Add(Me.L_TABN1)
        Me.Panel_HLP1.Controls.Add(Me.L_DOL1)
        Me.Panel_HLP1.Controls.Add(Me.L_O1)
        Me.Panel_HLP1.Controls.Add(Me.L_I1)
        Me.Panel_HLP1.Controls.Add(Me.L_F1)
        Me.Panel_HLP1.Controls.Add(Me.PictureBox1)
        Me.Panel_HLP1.Controls.Add(Me.Label108)
        Me.Panel_HLP1.Controls.Add(Me.Label110)
        Me.Panel_HLP1.Controls.Add(Me.Label111)
        Me.Panel_HLP1.Location = New System.Drawing.Point(15, 0)
        Me.Panel_HLP1.Name = "Panel_HLP1"
        Me.Panel_HLP1.Size = New System.Drawing.Size(1208, 100)
        Me.Panel_HLP1.TabIndex = 65
        '
        'L_Raznica1
        '
        Me.L_Raznica1.AutoSize = True
        Me.L_Raznica1.BackColor = System.Drawing.Color.Transparent
        Me.L_Raznica1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_Raznica1.ForeColor = System.Drawing.Color.OrangeRed
        Me.L_Raznica1.Location = New System.Drawing.Point(544, 7)
        Me.L_Raznica1.Name = "L_Raznica1"
    End Sub

End Class
