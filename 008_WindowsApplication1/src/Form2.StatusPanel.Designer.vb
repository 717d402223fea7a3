Partial Class Form2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.DataGridViewImageColumn11 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn12 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn13 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn14 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn15 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn16 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn17 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn18 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn19 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn20 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn21 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn22 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn23 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn24 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn25 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn26 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn27 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn28 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn29 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn30 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewImageColumn31 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TrBarPanel = New System.Windows.Forms.Panel()
        Me.TrBarLine = New System.Windows.Forms.Label()
        Me.TrBarT = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.ContextMenuBtnSMENA = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_SM_ONE = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMI_SM_ALL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSMI_OG = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelBDostup = New System.Windows.Forms.Panel()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.PanelSTA.SuspendLayout()
        Me.GroupBox_DR.SuspendLayout()
        CType(Me.PictureBox_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_DG.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_FILE.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel_file_print.SuspendLayout()
        Me.Panel_file_Print_MOVE.SuspendLayout()
        Me.Panel_file_NEW.SuspendLayout()
        CType(Me.dgvSt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_file_Info_MOVE.SuspendLayout()
        Me.Panel_file_saveas.SuspendLayout()
        Me.Panel_file_Save_MOVE.SuspendLayout()
        Me.ContextMenuBtnPaste.SuspendLayout()
        Me.PanelSML.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel_HLP.SuspendLayout()
        Me.Panel_HLP1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_TPR.SuspendLayout()
        Me.Panel_SET.SuspendLayout()
        Me.PanelSet_dop.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelFormat.SuspendLayout()
        Me.PanelVID.SuspendLayout()
        Me.Panel_DAT.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_EDT.SuspendLayout()
        Me.PanelEdTp.SuspendLayout()
        Me.PanelControl.SuspendLayout()
        Me.PanelMetki.SuspendLayout()
        Me.PanelSmen.SuspendLayout()
        Me.ContextMenuBtnCut.SuspendLayout()
        Me.ContextMenuBtnCopy.SuspendLayout()
        Me.ContextMenuBtnPrint.SuspendLayout()
        Me.ContextMenuBtnDD.SuspendLayout()
        Me.ContextMenuBtnDN.SuspendLayout()
        Me.ContextMenuBtnPD.SuspendLayout()
        Me.Panel_TK_set.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        CType(Me.dgv3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel01.SuspendLayout()
        Me.ContextMenuBtnColor.SuspendLayout()
        Me.ContextMenuWin.SuspendLayout()
        Me.PanelCald.SuspendLayout()
        Me.ContextMenuPLAN.SuspendLayout()
        Me.PanelRe.SuspendLayout()
        Me.PanelDo.SuspendLayout()
        Me.ContextMenuSMENA.SuspendLayout()
        Me.ContextMenuSetPrint.SuspendLayout()
        Me.TrBarPanel.SuspendLayout()
        Me.ContextMenuBtnSMENA.SuspendLayout()
        Me.PanelBDostup.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(1)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnEDIT, Me.SBLDate, Me.SBLTime, Me.SBLCaps, Me.TSSL_TK, Me.SBLName, Me.SBLabelSM, Me.SBNSelect, Me.TSSL_massiv})
        Me.StatusStrip1.Location = New System.Drawing.Point(2, 698)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(1026, 26)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsbtnEDIT
        '
        Me.tsbtnEDIT.AutoToolTip = False
        Me.tsbtnEDIT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnEDIT.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_EE, Me.TSMI_EV})
        Me.tsbtnEDIT.Image = CType(resources.GetObject("tsbtnEDIT.Image"), System.Drawing.Image)
        Me.tsbtnEDIT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnEDIT.Margin = New System.Windows.Forms.Padding(5, 2, 15, 0)
        Me.tsbtnEDIT.Name = "tsbtnEDIT"
        Me.tsbtnEDIT.Padding = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.tsbtnEDIT.Size = New System.Drawing.Size(33, 24)
        Me.tsbtnEDIT.ToolTipText = "Выбор режима Редактор или Просмотр"
        '
        'TSMI_EE
        '
        Me.TSMI_EE.BackColor = System.Drawing.Color.White
        Me.TSMI_EE.Name = "TSMI_EE"
        Me.TSMI_EE.ShortcutKeyDisplayString = "F2"
        Me.TSMI_EE.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.TSMI_EE.Size = New System.Drawing.Size(182, 22)
        Me.TSMI_EE.Text = "Редактор "
        '
        'TSMI_EV
        '
        Me.TSMI_EV.BackColor = System.Drawing.Color.White
        Me.TSMI_EV.Name = "TSMI_EV"
        Me.TSMI_EV.ShortcutKeyDisplayString = "Shift+F2"
        Me.TSMI_EV.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.TSMI_EV.Size = New System.Drawing.Size(182, 22)
        Me.TSMI_EV.Text = "Просмотр"
        '
        'SBLDate
        '
        Me.SBLDate.ForeColor = System.Drawing.Color.Silver
        Me.SBLDate.Name = "SBLDate"
        Me.SBLDate.Size = New System.Drawing.Size(60, 21)
        Me.SBLDate.Text = "datestring"
        '
        'SBLTime
        '
        Me.SBLTime.ForeColor = System.Drawing.Color.Silver
        Me.SBLTime.Name = "SBLTime"
        Me.SBLTime.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.SBLTime.Size = New System.Drawing.Size(71, 21)
        Me.SBLTime.Text = "timestring"
        '
        'SBLCaps
        '
        Me.SBLCaps.ForeColor = System.Drawing.Color.DimGray
        Me.SBLCaps.Name = "SBLCaps"
        Me.SBLCaps.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.SBLCaps.Size = New System.Drawing.Size(56, 21)
        Me.SBLCaps.Text = "CAPS"
        '
        'TSSL_TK
        '
        Me.TSSL_TK.AutoToolTip = True
        Me.TSSL_TK.BackColor = System.Drawing.Color.Transparent
        Me.TSSL_TK.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSSL_TK.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TSSL_TK.ForeColor = System.Drawing.Color.Red
        Me.TSSL_TK.Image = CType(resources.GetObject("TSSL_TK.Image"), System.Drawing.Image)
        Me.TSSL_TK.Margin = New System.Windows.Forms.Padding(15, 3, 15, 2)
        Me.TSSL_TK.Name = "TSSL_TK"
        Me.TSSL_TK.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.TSSL_TK.Size = New System.Drawing.Size(36, 21)
        Me.TSSL_TK.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'SBLName
        '
        Me.SBLName.AutoSize = False
        Me.SBLName.BackColor = System.Drawing.Color.Transparent
        Me.SBLName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.SBLName.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.SBLName.ForeColor = System.Drawing.Color.Silver
        Me.SBLName.Name = "SBLName"
        Me.SBLName.Size = New System.Drawing.Size(200, 21)
        Me.SBLName.Text = "ФИО таб№"
        Me.SBLName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SBLabelSM
        '
        Me.SBLabelSM.BackColor = System.Drawing.Color.Transparent
        Me.SBLabelSM.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.SBLabelSM.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.SBLabelSM.ForeColor = System.Drawing.Color.Silver
        Me.SBLabelSM.Name = "SBLabelSM"
        Me.SBLabelSM.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.SBLabelSM.Size = New System.Drawing.Size(68, 21)
        Me.SBLabelSM.Text = "смена:"
        '
        'SBNSelect
        '
        Me.SBNSelect.BackColor = System.Drawing.Color.Transparent
        Me.SBNSelect.ForeColor = System.Drawing.Color.Silver
        Me.SBNSelect.Name = "SBNSelect"
        Me.SBNSelect.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.SBNSelect.Size = New System.Drawing.Size(63, 21)
        Me.SBNSelect.Text = "числа:"
        '
        'TSSL_massiv
        '
        Me.TSSL_massiv.BackColor = System.Drawing.Color.Transparent
        Me.TSSL_massiv.ForeColor = System.Drawing.Color.Gray
        Me.TSSL_massiv.Name = "TSSL_massiv"
        Me.TSSL_massiv.Size = New System.Drawing.Size(12, 21)
        Me.TSSL_massiv.Text = "-"
        Me.TSSL_massiv.Visible = False
        '
        'PanelSTA
        '
        Me.PanelSTA.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelSTA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelSTA.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PanelSTA.Controls.Add(Me.GroupBox_DR)
        Me.PanelSTA.Controls.Add(Me.GroupBox_DG)
        Me.PanelSTA.Location = New System.Drawing.Point(2, 194)
        Me.PanelSTA.Name = "PanelSTA"
        Me.PanelSTA.Size = New System.Drawing.Size(1026, 151)
        Me.PanelSTA.TabIndex = 58
        '
        'GroupBox_DR
        '
        Me.GroupBox_DR.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox_DR.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_DR.Controls.Add(Me.Label23)
        Me.GroupBox_DR.Controls.Add(Me.LabCOD)
        Me.GroupBox_DR.Controls.Add(Me.Label147)
        Me.GroupBox_DR.Controls.Add(Me.L_O)
        Me.GroupBox_DR.Controls.Add(Me.L_I)
        Me.GroupBox_DR.Controls.Add(Me.L_F)
        Me.GroupBox_DR.Controls.Add(Me.Label18)
        Me.GroupBox_DR.Controls.Add(Me.Label17)
        Me.GroupBox_DR.Controls.Add(Me.Label10)
        Me.GroupBox_DR.Controls.Add(Me.L_ID)
        Me.GroupBox_DR.Controls.Add(Me.Label34)
        Me.GroupBox_DR.Controls.Add(Me.L_OkNAME)
        Me.GroupBox_DR.Controls.Add(Me.L_UN)
        Me.GroupBox_DR.Controls.Add(Me.Label_d5)
        Me.GroupBox_DR.Controls.Add(Me.L_NNR)
        Me.GroupBox_DR.Controls.Add(Me.Label49)
        Me.GroupBox_DR.Controls.Add(Me.L_REZIM)
        Me.GroupBox_DR.Controls.Add(Me.Label_d4)
        Me.GroupBox_DR.Controls.Add(Me.L_PLOMB)
        Me.GroupBox_DR.Controls.Add(Me.L_RAZR)
        Me.GroupBox_DR.Controls.Add(Me.Label39)
        Me.GroupBox_DR.Controls.Add(Me.Label38)
        Me.GroupBox_DR.Controls.Add(Me.L_DOL)
        Me.GroupBox_DR.Controls.Add(Me.Label_d3)
        Me.GroupBox_DR.Controls.Add(Me.L_TABN)
        Me.GroupBox_DR.Controls.Add(Me.Label_d2)
        Me.GroupBox_DR.Controls.Add(Me.PictureBox_1)
        Me.GroupBox_DR.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox_DR.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox_DR.Location = New System.Drawing.Point(556, 1)
        Me.GroupBox_DR.Name = "GroupBox_DR"
        Me.GroupBox_DR.Size = New System.Drawing.Size(464, 146)
        Me.GroupBox_DR.TabIndex = 52
        Me.GroupBox_DR.TabStop = False
        Me.GroupBox_DR.Text = "Данные работника"
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label23.Location = New System.Drawing.Point(10, 111)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(350, 2)
        Me.Label23.TabIndex = 131
        '
        'LabCOD
        '
        Me.LabCOD.AutoSize = True
        Me.LabCOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LabCOD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.LabCOD.Location = New System.Drawing.Point(300, 90)
        Me.LabCOD.Name = "LabCOD"
        Me.LabCOD.Size = New System.Drawing.Size(28, 13)
        Me.LabCOD.TabIndex = 130
        Me.LabCOD.Text = "cod"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label147.Location = New System.Drawing.Point(256, 90)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(34, 13)
        Me.Label147.TabIndex = 129
        Me.Label147.Text = "КОД:"
        '
        'L_O
        '
        Me.L_O.AutoSize = True
        Me.L_O.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_O.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_O.Location = New System.Drawing.Point(75, 54)
        Me.L_O.Name = "L_O"
        Me.L_O.Size = New System.Drawing.Size(37, 13)
        Me.L_O.TabIndex = 127
        Me.L_O.Text = "ФИО"
        '
        'L_I
        '
        Me.L_I.AutoSize = True
        Me.L_I.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_I.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_I.Location = New System.Drawing.Point(75, 36)
        Me.L_I.Name = "L_I"
        Me.L_I.Size = New System.Drawing.Size(37, 13)
        Me.L_I.TabIndex = 126
        Me.L_I.Text = "ФИО"
        '
        'L_F
        '
        Me.L_F.AutoSize = True
        Me.L_F.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_F.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_F.Location = New System.Drawing.Point(75, 18)
        Me.L_F.Name = "L_F"
        Me.L_F.Size = New System.Drawing.Size(37, 13)
        Me.L_F.TabIndex = 125
        Me.L_F.Text = "ФИО"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label18.Location = New System.Drawing.Point(16, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 124
        Me.Label18.Text = "Отчество:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label17.Location = New System.Drawing.Point(42, 36)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 13)
        Me.Label17.TabIndex = 123
        Me.Label17.Text = "Имя:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label10.Location = New System.Drawing.Point(16, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 122
        Me.Label10.Text = "Фамилия:"
        '
        'L_ID
        '
        Me.L_ID.AutoSize = True
        Me.L_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_ID.Location = New System.Drawing.Point(211, 18)
        Me.L_ID.Name = "L_ID"
        Me.L_ID.Size = New System.Drawing.Size(17, 13)
        Me.L_ID.TabIndex = 121
        Me.L_ID.Text = "id"
        Me.L_ID.Visible = False
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label34.Location = New System.Drawing.Point(185, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(22, 13)
        Me.Label34.TabIndex = 120
        Me.Label34.Text = "ID:"
        Me.Label34.Visible = False
        '
        'L_OkNAME
        '
        Me.L_OkNAME.AutoSize = True
        Me.L_OkNAME.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OkNAME.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_OkNAME.Location = New System.Drawing.Point(166, 118)
        Me.L_OkNAME.Name = "L_OkNAME"
        Me.L_OkNAME.Size = New System.Drawing.Size(63, 13)
        Me.L_OkNAME.TabIndex = 118
        Me.L_OkNAME.Text = "название"
        '
        'L_UN
        '
        Me.L_UN.AutoSize = True
        Me.L_UN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_UN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_UN.Location = New System.Drawing.Point(132, 118)
        Me.L_UN.Name = "L_UN"
        Me.L_UN.Size = New System.Drawing.Size(25, 13)
        Me.L_UN.TabIndex = 117
        Me.L_UN.Text = "UN"
        '
        'Label_d5
        '
        Me.Label_d5.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_d5.Location = New System.Drawing.Point(4, 118)
        Me.Label_d5.Name = "Label_d5"
        Me.Label_d5.Size = New System.Drawing.Size(131, 13)
        Me.Label_d5.TabIndex = 116
        Me.Label_d5.Text = "Околоток №, название:"
        Me.Label_d5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'L_NNR
        '
        Me.L_NNR.AutoSize = True
        Me.L_NNR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_NNR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_NNR.Location = New System.Drawing.Point(300, 54)
        Me.L_NNR.Name = "L_NNR"
        Me.L_NNR.Size = New System.Drawing.Size(34, 13)
        Me.L_NNR.TabIndex = 114
        Me.L_NNR.Text = "NNR"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label49.Location = New System.Drawing.Point(222, 54)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(74, 13)
        Me.Label49.TabIndex = 113
        Me.Label49.Text = "норма ночей:"
        '
        'L_REZIM
        '
        Me.L_REZIM.AutoSize = True
        Me.L_REZIM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_REZIM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_REZIM.Location = New System.Drawing.Point(75, 90)
        Me.L_REZIM.Name = "L_REZIM"
        Me.L_REZIM.Size = New System.Drawing.Size(89, 13)
        Me.L_REZIM.TabIndex = 112
        Me.L_REZIM.Text = "эксплуатация"
        '
        'Label_d4
        '
        Me.Label_d4.AutoSize = True
        Me.Label_d4.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_d4.Location = New System.Drawing.Point(28, 90)
        Me.Label_d4.Name = "Label_d4"
        Me.Label_d4.Size = New System.Drawing.Size(45, 13)
        Me.Label_d4.TabIndex = 111
        Me.Label_d4.Text = "Режим:"
        '
        'L_PLOMB
        '
        Me.L_PLOMB.AutoSize = True
        Me.L_PLOMB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_PLOMB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_PLOMB.Location = New System.Drawing.Point(300, 36)
        Me.L_PLOMB.Name = "L_PLOMB"
        Me.L_PLOMB.Size = New System.Drawing.Size(21, 13)
        Me.L_PLOMB.TabIndex = 110
        Me.L_PLOMB.Text = "55"
        '
        'L_RAZR
        '
        Me.L_RAZR.AutoSize = True
        Me.L_RAZR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_RAZR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_RAZR.Location = New System.Drawing.Point(299, 72)
        Me.L_RAZR.Name = "L_RAZR"
        Me.L_RAZR.Size = New System.Drawing.Size(41, 13)
        Me.L_RAZR.TabIndex = 109
        Me.L_RAZR.Text = "RAZR"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label39.Location = New System.Drawing.Point(248, 72)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(47, 13)
        Me.Label39.TabIndex = 108
        Me.Label39.Text = "Разряд:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label38.Location = New System.Drawing.Point(228, 36)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(67, 13)
        Me.Label38.TabIndex = 107
        Me.Label38.Text = "Пломбир №"
        '
        'L_DOL
        '
        Me.L_DOL.AutoSize = True
        Me.L_DOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DOL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_DOL.Location = New System.Drawing.Point(75, 72)
        Me.L_DOL.Name = "L_DOL"
        Me.L_DOL.Size = New System.Drawing.Size(40, 13)
        Me.L_DOL.TabIndex = 106
        Me.L_DOL.Text = "Долж"
        '
        'Label_d3
        '
        Me.Label_d3.AutoSize = True
        Me.Label_d3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_d3.Location = New System.Drawing.Point(5, 72)
        Me.Label_d3.Name = "Label_d3"
        Me.Label_d3.Size = New System.Drawing.Size(68, 13)
        Me.Label_d3.TabIndex = 104
        Me.Label_d3.Text = "Должность:"
        '
        'L_TABN
        '
        Me.L_TABN.AutoSize = True
        Me.L_TABN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_TABN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_TABN.Location = New System.Drawing.Point(300, 18)
        Me.L_TABN.Name = "L_TABN"
        Me.L_TABN.Size = New System.Drawing.Size(40, 13)
        Me.L_TABN.TabIndex = 103
        Me.L_TABN.Text = "TABN"
        '
        'Label_d2
        '
        Me.Label_d2.AutoSize = True
        Me.Label_d2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label_d2.Location = New System.Drawing.Point(255, 18)
        Me.Label_d2.Name = "Label_d2"
        Me.Label_d2.Size = New System.Drawing.Size(40, 13)
        Me.Label_d2.TabIndex = 102
        Me.Label_d2.Text = "Таб.№"
        '
        'PictureBox_1
        '
        Me.PictureBox_1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_1.ErrorImage = CType(resources.GetObject("PictureBox_1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox_1.Location = New System.Drawing.Point(366, 18)
        Me.PictureBox_1.Name = "PictureBox_1"
        Me.PictureBox_1.Size = New System.Drawing.Size(95, 115)
        Me.PictureBox_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_1.TabIndex = 0
        Me.PictureBox_1.TabStop = False
        '
        'GroupBox_DG
        '
        Me.GroupBox_DG.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox_DG.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_DG.Controls.Add(Me.Lab_rabt)
        Me.GroupBox_DG.Controls.Add(Me.Label43)
        Me.GroupBox_DG.Controls.Add(Me.Label41)
        Me.GroupBox_DG.Controls.Add(Me.Button1)
        Me.GroupBox_DG.Controls.Add(Me.Label22)
        Me.GroupBox_DG.Controls.Add(Me.L_DezN)
        Me.GroupBox_DG.Controls.Add(Me.L_DezD)
        Me.GroupBox_DG.Controls.Add(Me.Label19)
        Me.GroupBox_DG.Controls.Add(Me.Label20)
        Me.GroupBox_DG.Controls.Add(Me.Label16)
        Me.GroupBox_DG.Controls.Add(Me.Label15)
        Me.GroupBox_DG.Controls.Add(Me.Label14)
        Me.GroupBox_DG.Controls.Add(Me.Label13)
        Me.GroupBox_DG.Controls.Add(Me.Label11)
        Me.GroupBox_DG.Controls.Add(Me.Label12)
        Me.GroupBox_DG.Controls.Add(Me.L_BnH)
        Me.GroupBox_DG.Controls.Add(Me.Label9)
        Me.GroupBox_DG.Controls.Add(Me.Label7)
        Me.GroupBox_DG.Controls.Add(Me.L_OtH)
        Me.GroupBox_DG.Controls.Add(Me.Label8)
        Me.GroupBox_DG.Controls.Add(Me.L_OtD)
        Me.GroupBox_DG.Controls.Add(Me.Label21)
        Me.GroupBox_DG.Controls.Add(Me.Label24)
        Me.GroupBox_DG.Controls.Add(Me.L_OtrH)
        Me.GroupBox_DG.Controls.Add(Me.L_OtrD)
        Me.GroupBox_DG.Controls.Add(Me.Label25)
        Me.GroupBox_DG.Controls.Add(Me.Label26)
        Me.GroupBox_DG.Controls.Add(Me.LMoH)
        Me.GroupBox_DG.Controls.Add(Me.LMoD)
        Me.GroupBox_DG.Controls.Add(Me.Label27)
        Me.GroupBox_DG.Controls.Add(Me.Label28)
        Me.GroupBox_DG.Controls.Add(Me.L_DezhurN)
        Me.GroupBox_DG.Controls.Add(Me.Lbl_NOt)
        Me.GroupBox_DG.Controls.Add(Me.L_RaznicaN)
        Me.GroupBox_DG.Controls.Add(Me.L_DezhurD)
        Me.GroupBox_DG.Controls.Add(Me.Label62)
        Me.GroupBox_DG.Controls.Add(Me.L_OUN)
        Me.GroupBox_DG.Controls.Add(Me.L_Raznica)
        Me.GroupBox_DG.Controls.Add(Me.Label61)
        Me.GroupBox_DG.Controls.Add(Me.Label60)
        Me.GroupBox_DG.Controls.Add(Me.L_UhH)
        Me.GroupBox_DG.Controls.Add(Me.L_BoH)
        Me.GroupBox_DG.Controls.Add(Me.L_HoH)
        Me.GroupBox_DG.Controls.Add(Me.L_OtkH)
        Me.GroupBox_DG.Controls.Add(Me.Label59)
        Me.GroupBox_DG.Controls.Add(Me.L_UhD)
        Me.GroupBox_DG.Controls.Add(Me.Label58)
        Me.GroupBox_DG.Controls.Add(Me.Label57)
        Me.GroupBox_DG.Controls.Add(Me.Label56)
        Me.GroupBox_DG.Controls.Add(Me.L_BoD)
        Me.GroupBox_DG.Controls.Add(Me.L_HoD)
        Me.GroupBox_DG.Controls.Add(Me.L_OtkD)
        Me.GroupBox_DG.Controls.Add(Me.L_DWY)
        Me.GroupBox_DG.Controls.Add(Me.L_DHr)
        Me.GroupBox_DG.Controls.Add(Me.Label55)
        Me.GroupBox_DG.Controls.Add(Me.L_DSM)
        Me.GroupBox_DG.Controls.Add(Me.L_NHr)
        Me.GroupBox_DG.Controls.Add(Me.Label54)
        Me.GroupBox_DG.Controls.Add(Me.L_NSM)
        Me.GroupBox_DG.Controls.Add(Me.L_OHr)
        Me.GroupBox_DG.Controls.Add(Me.L_SME)
        Me.GroupBox_DG.Controls.Add(Me.Label52)
        Me.GroupBox_DG.Controls.Add(Me.Label48)
        Me.GroupBox_DG.Controls.Add(Me.Label47)
        Me.GroupBox_DG.Controls.Add(Me.Label46)
        Me.GroupBox_DG.Controls.Add(Me.Label45)
        Me.GroupBox_DG.Controls.Add(Me.Label44)
        Me.GroupBox_DG.Controls.Add(Me.Label42)
        Me.GroupBox_DG.Controls.Add(Me.Label53)
        Me.GroupBox_DG.Controls.Add(Me.Label29)
        Me.GroupBox_DG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox_DG.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox_DG.Location = New System.Drawing.Point(2, 1)
        Me.GroupBox_DG.Name = "GroupBox_DG"
        Me.GroupBox_DG.Size = New System.Drawing.Size(548, 146)
        Me.GroupBox_DG.TabIndex = 51
        Me.GroupBox_DG.TabStop = False
        Me.GroupBox_DG.Text = "Статистика по графику"
        '
        'Lab_rabt
        '
        Me.Lab_rabt.AutoSize = True
        Me.Lab_rabt.BackColor = System.Drawing.Color.Transparent
        Me.Lab_rabt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Lab_rabt.ForeColor = System.Drawing.Color.LightCoral
        Me.Lab_rabt.Location = New System.Drawing.Point(197, 15)
        Me.Lab_rabt.Name = "Lab_rabt"
        Me.Lab_rabt.Size = New System.Drawing.Size(12, 13)
        Me.Lab_rabt.TabIndex = 168
        Me.Lab_rabt.Text = "*"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label43.Location = New System.Drawing.Point(19, 54)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(71, 13)
        Me.Label43.TabIndex = 2
        Me.Label43.Text = "Дней/часов:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label41.Location = New System.Drawing.Point(19, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(71, 13)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "Смен/часов:"
        '
        'Button1
        '
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(524, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 20)
        Me.Button1.TabIndex = 167
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.ForeColor = System.Drawing.Color.SlateGray
        Me.Label22.Location = New System.Drawing.Point(110, 90)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(12, 13)
        Me.Label22.TabIndex = 166
        Me.Label22.Text = "/"
        '
        'L_DezN
        '
        Me.L_DezN.AutoSize = True
        Me.L_DezN.BackColor = System.Drawing.Color.Transparent
        Me.L_DezN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DezN.ForeColor = System.Drawing.Color.DarkMagenta
        Me.L_DezN.Location = New System.Drawing.Point(120, 90)
        Me.L_DezN.Name = "L_DezN"
        Me.L_DezN.Size = New System.Drawing.Size(21, 13)
        Me.L_DezN.TabIndex = 165
        Me.L_DezN.Text = "22"
        '
        'L_DezD
        '
        Me.L_DezD.AutoSize = True
        Me.L_DezD.BackColor = System.Drawing.Color.Transparent
        Me.L_DezD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DezD.ForeColor = System.Drawing.Color.DarkMagenta
        Me.L_DezD.Location = New System.Drawing.Point(93, 90)
        Me.L_DezD.Name = "L_DezD"
        Me.L_DezD.Size = New System.Drawing.Size(21, 13)
        Me.L_DezD.TabIndex = 164
        Me.L_DezD.Text = "22"
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DimGray
        Me.Label19.Location = New System.Drawing.Point(165, 36)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 14)
        Me.Label19.TabIndex = 162
        Me.Label19.Text = "Праздничных:"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label20.Location = New System.Drawing.Point(235, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(100, 2)
        Me.Label20.TabIndex = 161
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(344, 37)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 88)
        Me.Label16.TabIndex = 160
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(171, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 13)
        Me.Label15.TabIndex = 159
        Me.Label15.Text = "Больничных:"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label14.Location = New System.Drawing.Point(235, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 2)
        Me.Label14.TabIndex = 158
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.DimGray
        Me.Label13.Location = New System.Drawing.Point(368, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(65, 13)
        Me.Label13.TabIndex = 157
        Me.Label13.Text = "Отпускных:"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label11.Location = New System.Drawing.Point(416, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 2)
        Me.Label11.TabIndex = 156
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label12.Location = New System.Drawing.Point(259, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 155
        Me.Label12.Text = "ночей:"
        '
        'L_BnH
        '
        Me.L_BnH.AutoSize = True
        Me.L_BnH.BackColor = System.Drawing.Color.Transparent
        Me.L_BnH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_BnH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_BnH.Location = New System.Drawing.Point(292, 106)
        Me.L_BnH.Name = "L_BnH"
        Me.L_BnH.Size = New System.Drawing.Size(28, 13)
        Me.L_BnH.TabIndex = 154
        Me.L_BnH.Text = "180"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.SlateGray
        Me.Label9.Location = New System.Drawing.Point(285, 106)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(12, 13)
        Me.Label9.TabIndex = 153
        Me.Label9.Text = "/"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label7.Location = New System.Drawing.Point(186, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 13)
        Me.Label7.TabIndex = 152
        Me.Label7.Text = "ночных часов:"
        '
        'L_OtH
        '
        Me.L_OtH.AutoSize = True
        Me.L_OtH.BackColor = System.Drawing.Color.Transparent
        Me.L_OtH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_OtH.Location = New System.Drawing.Point(493, 87)
        Me.L_OtH.Name = "L_OtH"
        Me.L_OtH.Size = New System.Drawing.Size(28, 13)
        Me.L_OtH.TabIndex = 151
        Me.L_OtH.Text = "180"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.SlateGray
        Me.Label8.Location = New System.Drawing.Point(484, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(12, 13)
        Me.Label8.TabIndex = 150
        Me.Label8.Text = "/"
        '
        'L_OtD
        '
        Me.L_OtD.AutoSize = True
        Me.L_OtD.BackColor = System.Drawing.Color.Transparent
        Me.L_OtD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_OtD.Location = New System.Drawing.Point(465, 86)
        Me.L_OtD.Name = "L_OtD"
        Me.L_OtD.Size = New System.Drawing.Size(21, 13)
        Me.L_OtD.TabIndex = 149
        Me.L_OtD.Text = "22"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label21.Location = New System.Drawing.Point(360, 87)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(101, 13)
        Me.Label21.TabIndex = 148
        Me.Label21.Text = "Всего дней/часов:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.SlateGray
        Me.Label24.Location = New System.Drawing.Point(484, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(12, 13)
        Me.Label24.TabIndex = 147
        Me.Label24.Text = "/"
        '
        'L_OtrH
        '
        Me.L_OtrH.AutoSize = True
        Me.L_OtrH.BackColor = System.Drawing.Color.Transparent
        Me.L_OtrH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtrH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_OtrH.Location = New System.Drawing.Point(493, 68)
        Me.L_OtrH.Name = "L_OtrH"
        Me.L_OtrH.Size = New System.Drawing.Size(28, 13)
        Me.L_OtrH.TabIndex = 146
        Me.L_OtrH.Text = "180"
        '
        'L_OtrD
        '
        Me.L_OtrD.AutoSize = True
        Me.L_OtrD.BackColor = System.Drawing.Color.Transparent
        Me.L_OtrD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtrD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_OtrD.Location = New System.Drawing.Point(465, 67)
        Me.L_OtrD.Name = "L_OtrD"
        Me.L_OtrD.Size = New System.Drawing.Size(21, 13)
        Me.L_OtrD.TabIndex = 145
        Me.L_OtrD.Text = "22"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label25.Location = New System.Drawing.Point(358, 68)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(106, 13)
        Me.Label25.TabIndex = 144
        Me.Label25.Text = "Рабоч. дней/часов:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.SlateGray
        Me.Label26.Location = New System.Drawing.Point(110, 108)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(12, 13)
        Me.Label26.TabIndex = 143
        Me.Label26.Text = "/"
        '
        'LMoH
        '
        Me.LMoH.AutoSize = True
        Me.LMoH.BackColor = System.Drawing.Color.Transparent
        Me.LMoH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LMoH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.LMoH.Location = New System.Drawing.Point(120, 108)
        Me.LMoH.Name = "LMoH"
        Me.LMoH.Size = New System.Drawing.Size(21, 13)
        Me.LMoH.TabIndex = 142
        Me.LMoH.Text = "22"
        '
        'LMoD
        '
        Me.LMoD.AutoSize = True
        Me.LMoD.BackColor = System.Drawing.Color.Transparent
        Me.LMoD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LMoD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.LMoD.Location = New System.Drawing.Point(93, 108)
        Me.LMoD.Name = "LMoD"
        Me.LMoD.Size = New System.Drawing.Size(21, 13)
        Me.LMoD.TabIndex = 141
        Me.LMoD.Text = "22"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label27.Location = New System.Drawing.Point(14, 108)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(79, 13)
        Me.Label27.TabIndex = 140
        Me.Label27.Text = "Мед.осм.Д/Ч:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.SlateGray
        Me.Label28.Location = New System.Drawing.Point(110, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(12, 13)
        Me.Label28.TabIndex = 139
        Me.Label28.Text = "/"
        '
        'L_DezhurN
        '
        Me.L_DezhurN.AutoSize = True
        Me.L_DezhurN.BackColor = System.Drawing.Color.Transparent
        Me.L_DezhurN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DezhurN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_DezhurN.Location = New System.Drawing.Point(120, 72)
        Me.L_DezhurN.Name = "L_DezhurN"
        Me.L_DezhurN.Size = New System.Drawing.Size(21, 13)
        Me.L_DezhurN.TabIndex = 138
        Me.L_DezhurN.Text = "22"
        '
        'Lbl_NOt
        '
        Me.Lbl_NOt.AutoSize = True
        Me.Lbl_NOt.ForeColor = System.Drawing.Color.Firebrick
        Me.Lbl_NOt.Location = New System.Drawing.Point(215, 18)
        Me.Lbl_NOt.Name = "Lbl_NOt"
        Me.Lbl_NOt.Size = New System.Drawing.Size(103, 13)
        Me.Lbl_NOt.TabIndex = 137
        Me.Lbl_NOt.Text = "норма при отпуске"
        Me.Lbl_NOt.Visible = False
        '
        'L_RaznicaN
        '
        Me.L_RaznicaN.AutoSize = True
        Me.L_RaznicaN.BackColor = System.Drawing.Color.Transparent
        Me.L_RaznicaN.ForeColor = System.Drawing.Color.Orange
        Me.L_RaznicaN.Location = New System.Drawing.Point(324, 127)
        Me.L_RaznicaN.Name = "L_RaznicaN"
        Me.L_RaznicaN.Size = New System.Drawing.Size(28, 13)
        Me.L_RaznicaN.TabIndex = 37
        Me.L_RaznicaN.Text = "(-66)"
        '
        'L_DezhurD
        '
        Me.L_DezhurD.AutoSize = True
        Me.L_DezhurD.BackColor = System.Drawing.Color.Transparent
        Me.L_DezhurD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DezhurD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(76, Byte), Integer), CType(CType(96, Byte), Integer))
        Me.L_DezhurD.Location = New System.Drawing.Point(93, 72)
        Me.L_DezhurD.Name = "L_DezhurD"
        Me.L_DezhurD.Size = New System.Drawing.Size(21, 13)
        Me.L_DezhurD.TabIndex = 136
        Me.L_DezhurD.Text = "22"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label62.Location = New System.Drawing.Point(9, 72)
        Me.Label62.Name = "Label62"
    End Sub

End Class
