Partial Class Form2
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.Panel4.Controls.Add(Me.cbtnboxFO)
        Me.Panel4.Controls.Add(Me.cbtnboxFYearPlan)
        Me.Panel4.Controls.Add(Me.cbtnboxFRJ)
        Me.Panel4.Controls.Add(Me.cbtnboxFPlan)
        Me.Panel4.Controls.Add(Me.cbtnboxFGrafik)
        Me.Panel4.Location = New System.Drawing.Point(724, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(180, 82)
        Me.Panel4.TabIndex = 120
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.ForeColor = System.Drawing.Color.DimGray
        Me.Label95.Location = New System.Drawing.Point(754, 83)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(130, 13)
        Me.Label95.TabIndex = 118
        Me.Label95.Text = "открыть при готовности"
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Silver
        Me.Label93.Location = New System.Drawing.Point(721, 5)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(1, 90)
        Me.Label93.TabIndex = 117
        Me.Label93.Text = "Label93"
        '
        'PanelFormat
        '
        Me.PanelFormat.BackColor = System.Drawing.Color.Transparent
        Me.PanelFormat.Controls.Add(Me.Button4)
        Me.PanelFormat.Controls.Add(Me.Button3)
        Me.PanelFormat.Controls.Add(Me.Label94)
        Me.PanelFormat.Controls.Add(Me.rbtnOptima)
        Me.PanelFormat.Controls.Add(Me.rbtnFull)
        Me.PanelFormat.Location = New System.Drawing.Point(590, 0)
        Me.PanelFormat.Name = "PanelFormat"
        Me.PanelFormat.Size = New System.Drawing.Size(130, 82)
        Me.PanelFormat.TabIndex = 116
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.ForeColor = System.Drawing.Color.Gray
        Me.Label94.Location = New System.Drawing.Point(7, 9)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(115, 13)
        Me.Label94.TabIndex = 117
        Me.Label94.Text = "техпроцесс на месяц"
        Me.Label94.Visible = False
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Silver
        Me.Label89.Location = New System.Drawing.Point(389, 4)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(1, 90)
        Me.Label89.TabIndex = 38
        Me.Label89.Text = "Label89"
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Silver
        Me.Label88.Location = New System.Drawing.Point(222, 4)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(1, 90)
        Me.Label88.TabIndex = 39
        Me.Label88.Text = "Label88"
        '
        'PanelVID
        '
        Me.PanelVID.BackColor = System.Drawing.Color.Transparent
        Me.PanelVID.Controls.Add(Me.rbtnVid2)
        Me.PanelVID.Controls.Add(Me.rbtnVid1)
        Me.PanelVID.Location = New System.Drawing.Point(3, 0)
        Me.PanelVID.Name = "PanelVID"
        Me.PanelVID.Size = New System.Drawing.Size(137, 82)
        Me.PanelVID.TabIndex = 114
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.Color.DimGray
        Me.Label90.Location = New System.Drawing.Point(439, 83)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(95, 13)
        Me.Label90.TabIndex = 110
        Me.Label90.Text = "вид при загрузке"
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Silver
        Me.Label87.Location = New System.Drawing.Point(588, 4)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(1, 90)
        Me.Label87.TabIndex = 33
        Me.Label87.Text = "Label87"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.ForeColor = System.Drawing.Color.DimGray
        Me.Label85.Location = New System.Drawing.Point(59, 83)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(25, 13)
        Me.Label85.TabIndex = 50
        Me.Label85.Text = "вид"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.ForeColor = System.Drawing.Color.DimGray
        Me.Label86.Location = New System.Drawing.Point(267, 83)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(79, 13)
        Me.Label86.TabIndex = 45
        Me.Label86.Text = "файл графика"
        '
        'Panel_DAT
        '
        Me.Panel_DAT.BackColor = System.Drawing.Color.Transparent
        Me.Panel_DAT.Controls.Add(Me.Button2)
        Me.Panel_DAT.Controls.Add(Me.btnWarmTP)
        Me.Panel_DAT.Controls.Add(Me.Label131)
        Me.Panel_DAT.Controls.Add(Me.Label115)
        Me.Panel_DAT.Controls.Add(Me.btnTKInstr)
        Me.Panel_DAT.Controls.Add(Me.Label78)
        Me.Panel_DAT.Controls.Add(Me.Label114)
        Me.Panel_DAT.Controls.Add(Me.btnBasaData)
        Me.Panel_DAT.Controls.Add(Me.Label84)
        Me.Panel_DAT.Controls.Add(Me.Label76)
        Me.Panel_DAT.Controls.Add(Me.btnCalL)
        Me.Panel_DAT.Controls.Add(Me.Label77)
        Me.Panel_DAT.Controls.Add(Me.btnKomTren)
        Me.Panel_DAT.Controls.Add(Me.btnHoliday)
        Me.Panel_DAT.Controls.Add(Me.btnSecondData)
        Me.Panel_DAT.Controls.Add(Me.btnNormaH)
        Me.Panel_DAT.Controls.Add(Me.Label79)
        Me.Panel_DAT.Controls.Add(Me.Label80)
        Me.Panel_DAT.Controls.Add(Me.Label83)
        Me.Panel_DAT.Controls.Add(Me.btnFirstData)
        Me.Panel_DAT.Location = New System.Drawing.Point(428, 35)
        Me.Panel_DAT.Name = "Panel_DAT"
        Me.Panel_DAT.Size = New System.Drawing.Size(511, 100)
        Me.Panel_DAT.TabIndex = 63
        Me.Panel_DAT.Visible = False
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Silver
        Me.Label131.Location = New System.Drawing.Point(782, 5)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(1, 90)
        Me.Label131.TabIndex = 70
        Me.Label131.Text = "Label131"
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Silver
        Me.Label115.Location = New System.Drawing.Point(691, 5)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(1, 90)
        Me.Label115.TabIndex = 69
        Me.Label115.Text = "Label115"
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Silver
        Me.Label78.Location = New System.Drawing.Point(510, 4)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(1, 90)
        Me.Label78.TabIndex = 33
        Me.Label78.Text = "Label78"
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.Color.Silver
        Me.Label114.Location = New System.Drawing.Point(603, 5)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(1, 90)
        Me.Label114.TabIndex = 67
        Me.Label114.Text = "Label114"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.Color.DimGray
        Me.Label76.Location = New System.Drawing.Point(191, 85)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(105, 13)
        Me.Label76.TabIndex = 50
        Me.Label76.Text = "рабочий календарь"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.ForeColor = System.Drawing.Color.DimGray
        Me.Label77.Location = New System.Drawing.Point(63, 84)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(31, 13)
        Me.Label77.TabIndex = 45
        Me.Label77.Text = "штат"
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Silver
        Me.Label79.Location = New System.Drawing.Point(159, 4)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(1, 90)
        Me.Label79.TabIndex = 39
        Me.Label79.Text = "Label79"
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Silver
        Me.Label80.Location = New System.Drawing.Point(323, 4)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(1, 90)
        Me.Label80.TabIndex = 38
        Me.Label80.Text = "Label80"
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label83.Location = New System.Drawing.Point(3, 79)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(1920, 1)
        Me.Label83.TabIndex = 35
        Me.Label83.Text = "Label83"
        Me.Label83.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(156, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ФаToolStripMenuItem, Me.ДанныеToolStripMenuItem1, Me.ТехнологическийПроцессToolStripMenuItem, Me.РежимToolStripMenuItem, Me.ОпцииToolStripMenuItem, Me.ПомощьToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(549, 4)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(296, 24)
        Me.MenuStrip1.TabIndex = 115
        Me.MenuStrip1.Text = "MenuStrip1"
        Me.MenuStrip1.Visible = False
        '
        'ФаToolStripMenuItem
        '
        Me.ФаToolStripMenuItem.BackColor = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.ФаToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_New, Me.ОткрытьГрафикToolStripMenuItem1, Me.ToolStripMenuItemOpenAS, Me.ToolStripSeparator35, Me.Menu_Save, Me.Menu_SaveAs, Me.ToolStripSeparator36, Me.ПечатьToolStripMenuItem1, Me.ToolStripSeparator37, Me.ВыходToolStripMenuItem1})
        Me.ФаToolStripMenuItem.ForeColor = System.Drawing.Color.Silver
        Me.ФаToolStripMenuItem.Name = "ФаToolStripMenuItem"
        Me.ФаToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.ФаToolStripMenuItem.Text = "ФАЙЛ"
        '
        'Menu_New
        '
        Me.Menu_New.Enabled = False
        Me.Menu_New.Image = CType(resources.GetObject("Menu_New.Image"), System.Drawing.Image)
        Me.Menu_New.Name = "Menu_New"
        Me.Menu_New.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.Menu_New.Size = New System.Drawing.Size(224, 22)
        Me.Menu_New.Text = "Новый график"
        '
        'ОткрытьГрафикToolStripMenuItem1
        '
        Me.ОткрытьГрафикToolStripMenuItem1.Image = CType(resources.GetObject("ОткрытьГрафикToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ОткрытьГрафикToolStripMenuItem1.Name = "ОткрытьГрафикToolStripMenuItem1"
        Me.ОткрытьГрафикToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ОткрытьГрафикToolStripMenuItem1.Size = New System.Drawing.Size(224, 22)
        Me.ОткрытьГрафикToolStripMenuItem1.Text = "Открыть график"
        '
        'ToolStripMenuItemOpenAS
        '
        Me.ToolStripMenuItemOpenAS.Name = "ToolStripMenuItemOpenAS"
        Me.ToolStripMenuItemOpenAS.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ToolStripMenuItemOpenAS.Size = New System.Drawing.Size(224, 22)
        Me.ToolStripMenuItemOpenAS.Text = "Открыть как..."
        Me.ToolStripMenuItemOpenAS.Visible = False
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(221, 6)
        '
        'Menu_Save
        '
        Me.Menu_Save.Enabled = False
        Me.Menu_Save.Image = CType(resources.GetObject("Menu_Save.Image"), System.Drawing.Image)
        Me.Menu_Save.Name = "Menu_Save"
        Me.Menu_Save.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.Menu_Save.Size = New System.Drawing.Size(224, 22)
        Me.Menu_Save.Text = "Сохранить"
        '
        'Menu_SaveAs
        '
        Me.Menu_SaveAs.Enabled = False
        Me.Menu_SaveAs.Image = CType(resources.GetObject("Menu_SaveAs.Image"), System.Drawing.Image)
        Me.Menu_SaveAs.Name = "Menu_SaveAs"
        Me.Menu_SaveAs.Size = New System.Drawing.Size(224, 22)
        Me.Menu_SaveAs.Text = "Сохранить как..."
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(221, 6)
        '
        'ПечатьToolStripMenuItem1
        '
        Me.ПечатьToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ГрафикToolStripMenuItem, Me.ГрафикExcelToolStripMenuItem1, Me.ToolStripSeparator61, Me.МесячныйТехпроцессToolStripMenuItem, Me.ТехпроцессExcelToolStripMenuItem, Me.ToolStripSeparator62, Me.ЛистыРабочихКнижекToolStripMenuItem, Me.РабочиеЖурналыExcelToolStripMenuItem1, Me.ToolStripSeparator45, Me.ЧерноваяПечатьГрафикаToolStripMenuItem1, Me.ToolStripSeparator44, Me.ГрафиктабельToolStripMenuItem1, Me.ГрафиктабельExcelToolStripMenuItem1})
        Me.ПечатьToolStripMenuItem1.Image = CType(resources.GetObject("ПечатьToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ПечатьToolStripMenuItem1.Name = "ПечатьToolStripMenuItem1"
        Me.ПечатьToolStripMenuItem1.Size = New System.Drawing.Size(224, 22)
        Me.ПечатьToolStripMenuItem1.Text = "Печать"
        '
        'ГрафикToolStripMenuItem
        '
        Me.ГрафикToolStripMenuItem.Image = CType(resources.GetObject("ГрафикToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ГрафикToolStripMenuItem.Name = "ГрафикToolStripMenuItem"
        Me.ГрафикToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ГрафикToolStripMenuItem.Text = "График -> Word"
        '
        'ГрафикExcelToolStripMenuItem1
        '
        Me.ГрафикExcelToolStripMenuItem1.Image = CType(resources.GetObject("ГрафикExcelToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ГрафикExcelToolStripMenuItem1.Name = "ГрафикExcelToolStripMenuItem1"
        Me.ГрафикExcelToolStripMenuItem1.Size = New System.Drawing.Size(280, 22)
        Me.ГрафикExcelToolStripMenuItem1.Text = "График -> Excel"
        '
        'ToolStripSeparator61
        '
        Me.ToolStripSeparator61.Name = "ToolStripSeparator61"
        Me.ToolStripSeparator61.Size = New System.Drawing.Size(277, 6)
        '
        'МесячныйТехпроцессToolStripMenuItem
        '
        Me.МесячныйТехпроцессToolStripMenuItem.Image = CType(resources.GetObject("МесячныйТехпроцессToolStripMenuItem.Image"), System.Drawing.Image)
        Me.МесячныйТехпроцессToolStripMenuItem.Name = "МесячныйТехпроцессToolStripMenuItem"
        Me.МесячныйТехпроцессToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.МесячныйТехпроцессToolStripMenuItem.Text = "Техпроцесс -> Word"
        '
        'ТехпроцессExcelToolStripMenuItem
        '
        Me.ТехпроцессExcelToolStripMenuItem.Image = CType(resources.GetObject("ТехпроцессExcelToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ТехпроцессExcelToolStripMenuItem.Name = "ТехпроцессExcelToolStripMenuItem"
        Me.ТехпроцессExcelToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ТехпроцессExcelToolStripMenuItem.Text = "Техпроцесс -> Excel"
        '
        'ToolStripSeparator62
        '
        Me.ToolStripSeparator62.Name = "ToolStripSeparator62"
        Me.ToolStripSeparator62.Size = New System.Drawing.Size(277, 6)
        '
        'ЛистыРабочихКнижекToolStripMenuItem
        '
        Me.ЛистыРабочихКнижекToolStripMenuItem.Image = CType(resources.GetObject("ЛистыРабочихКнижекToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ЛистыРабочихКнижекToolStripMenuItem.Name = "ЛистыРабочихКнижекToolStripMenuItem"
        Me.ЛистыРабочихКнижекToolStripMenuItem.Size = New System.Drawing.Size(280, 22)
        Me.ЛистыРабочихКнижекToolStripMenuItem.Text = "Рабочие журналы -> Word"
        '
        'РабочиеЖурналыExcelToolStripMenuItem1
        '
        Me.РабочиеЖурналыExcelToolStripMenuItem1.Image = CType(resources.GetObject("РабочиеЖурналыExcelToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.РабочиеЖурналыExcelToolStripMenuItem1.Name = "РабочиеЖурналыExcelToolStripMenuItem1"
        Me.РабочиеЖурналыExcelToolStripMenuItem1.Size = New System.Drawing.Size(280, 22)
        Me.РабочиеЖурналыExcelToolStripMenuItem1.Text = "Рабочие журналы -> Excel"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(277, 6)
        '
        'ЧерноваяПечатьГрафикаToolStripMenuItem1
        '
        Me.ЧерноваяПечатьГрафикаToolStripMenuItem1.Image = CType(resources.GetObject("ЧерноваяПечатьГрафикаToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ЧерноваяПечатьГрафикаToolStripMenuItem1.Name = "ЧерноваяПечатьГрафикаToolStripMenuItem1"
        Me.ЧерноваяПечатьГрафикаToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ЧерноваяПечатьГрафикаToolStripMenuItem1.Size = New System.Drawing.Size(280, 22)
        Me.ЧерноваяПечатьГрафикаToolStripMenuItem1.Text = "черновая печать графика"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(277, 6)
        '
        'ГрафиктабельToolStripMenuItem1
        '
        Me.ГрафиктабельToolStripMenuItem1.Image = CType(resources.GetObject("ГрафиктабельToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ГрафиктабельToolStripMenuItem1.Name = "ГрафиктабельToolStripMenuItem1"
        Me.ГрафиктабельToolStripMenuItem1.Size = New System.Drawing.Size(280, 22)
        Me.ГрафиктабельToolStripMenuItem1.Text = "График-табель -> Word"
        '
        'ГрафиктабельExcelToolStripMenuItem1
        '
        Me.ГрафиктабельExcelToolStripMenuItem1.Image = CType(resources.GetObject("ГрафиктабельExcelToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ГрафиктабельExcelToolStripMenuItem1.Name = "ГрафиктабельExcelToolStripMenuItem1"
        Me.ГрафиктабельExcelToolStripMenuItem1.Size = New System.Drawing.Size(280, 22)
        Me.ГрафиктабельExcelToolStripMenuItem1.Text = "График-табель -> Excel"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(221, 6)
        '
        'ВыходToolStripMenuItem1
        '
        Me.ВыходToolStripMenuItem1.Image = CType(resources.GetObject("ВыходToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ВыходToolStripMenuItem1.Name = "ВыходToolStripMenuItem1"
        Me.ВыходToolStripMenuItem1.Size = New System.Drawing.Size(224, 22)
        Me.ВыходToolStripMenuItem1.Text = "Выход"
        '
        'ДанныеToolStripMenuItem1
        '
        Me.ДанныеToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.БригадаToolStripMenuItem1, Me.ToolStripSeparator28, Me.РабочийКалендарьToolStripMenuItem, Me.ToolStripSeparator29, Me.ГрафикКомиссионныхИТренировочныхToolStripMenuItem})
        Me.ДанныеToolStripMenuItem1.Name = "ДанныеToolStripMenuItem1"
        Me.ДанныеToolStripMenuItem1.Size = New System.Drawing.Size(68, 20)
        Me.ДанныеToolStripMenuItem1.Text = "ДАННЫЕ"
        '
        'БригадаToolStripMenuItem1
        '
        Me.БригадаToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ОбщиеСведенияToolStripMenuItem, Me.ToolStripMenuItem11})
        Me.БригадаToolStripMenuItem1.Image = CType(resources.GetObject("БригадаToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.БригадаToolStripMenuItem1.Name = "БригадаToolStripMenuItem1"
        Me.БригадаToolStripMenuItem1.Size = New System.Drawing.Size(311, 22)
        Me.БригадаToolStripMenuItem1.Text = "Основные данные"
        '
        'ОбщиеСведенияToolStripMenuItem
        '
        Me.ОбщиеСведенияToolStripMenuItem.Image = CType(resources.GetObject("ОбщиеСведенияToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ОбщиеСведенияToolStripMenuItem.Name = "ОбщиеСведенияToolStripMenuItem"
        Me.ОбщиеСведенияToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ОбщиеСведенияToolStripMenuItem.Text = "Общие сведения"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = CType(resources.GetObject("ToolStripMenuItem11.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem11.Text = "Данные работников"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(308, 6)
        '
        'РабочийКалендарьToolStripMenuItem
        '
        Me.РабочийКалендарьToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.НормаЧасаToolStripMenuItem1, Me.Menu_Hol})
        Me.РабочийКалендарьToolStripMenuItem.Image = CType(resources.GetObject("РабочийКалендарьToolStripMenuItem.Image"), System.Drawing.Image)
        Me.РабочийКалендарьToolStripMenuItem.Name = "РабочийКалендарьToolStripMenuItem"
        Me.РабочийКалендарьToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.РабочийКалендарьToolStripMenuItem.Text = "Рабочий календарь"
        '
        'НормаЧасаToolStripMenuItem1
        '
        Me.НормаЧасаToolStripMenuItem1.Image = CType(resources.GetObject("НормаЧасаToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.НормаЧасаToolStripMenuItem1.Name = "НормаЧасаToolStripMenuItem1"
        Me.НормаЧасаToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.НормаЧасаToolStripMenuItem1.Text = "Норма часа"
        '
        'Menu_Hol
        '
        Me.Menu_Hol.Image = CType(resources.GetObject("Menu_Hol.Image"), System.Drawing.Image)
        Me.Menu_Hol.Name = "Menu_Hol"
        Me.Menu_Hol.Size = New System.Drawing.Size(141, 22)
        Me.Menu_Hol.Text = "Праздники"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(308, 6)
        '
        'ГрафикКомиссионныхИТренировочныхToolStripMenuItem
        '
        Me.ГрафикКомиссионныхИТренировочныхToolStripMenuItem.Image = CType(resources.GetObject("ГрафикКомиссионныхИТренировочныхToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ГрафикКомиссионныхИТренировочныхToolStripMenuItem.Name = "ГрафикКомиссионныхИТренировочныхToolStripMenuItem"
        Me.ГрафикКомиссионныхИТренировочныхToolStripMenuItem.Size = New System.Drawing.Size(311, 22)
        Me.ГрафикКомиссионныхИТренировочныхToolStripMenuItem.Text = "График комиссионных и тренировочных"
        '
        'ТехнологическийПроцессToolStripMenuItem
        '
        Me.ТехнологическийПроцессToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KU_TSMI, Me.ToolStripSeparator38, Me.РедакторШаблоновToolStripMenuItem, Me.ГодовойТехпроцессToolStripMenuItem, Me.ToolStripSeparator31, Me.БазаУстройствToolStripMenuItem1, Me.ToolStripSeparator48, Me.ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem, Me.ПосмотретьТехпроцессНаМесяцToolStripMenuItem1, Me.ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1, Me.ПоискТехпроцессаToolStripMenuItem, Me.ToolStripSeparator49, Me.РедакторТехпроцессаToolStripMenuItem})
        Me.ТехнологическийПроцессToolStripMenuItem.Name = "ТехнологическийПроцессToolStripMenuItem"
        Me.ТехнологическийПроцессToolStripMenuItem.Size = New System.Drawing.Size(99, 20)
        Me.ТехнологическийПроцессToolStripMenuItem.Text = "ТЕХПРОЦЕСС"
        '
        'KU_TSMI
        '
        Me.KU_TSMI.Image = CType(resources.GetObject("KU_TSMI.Image"), System.Drawing.Image)
        Me.KU_TSMI.Name = "KU_TSMI"
        Me.KU_TSMI.Size = New System.Drawing.Size(407, 22)
        Me.KU_TSMI.Text = "Количество  техпроцессов"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(404, 6)
        '
        'РедакторШаблоновToolStripMenuItem
        '
        Me.РедакторШаблоновToolStripMenuItem.Image = CType(resources.GetObject("РедакторШаблоновToolStripMenuItem.Image"), System.Drawing.Image)
        Me.РедакторШаблоновToolStripMenuItem.Name = "РедакторШаблоновToolStripMenuItem"
        Me.РедакторШаблоновToolStripMenuItem.Size = New System.Drawing.Size(407, 22)
        Me.РедакторШаблоновToolStripMenuItem.Text = "Редактор шаблонов техпроцесса"
        '
        'ГодовойТехпроцессToolStripMenuItem
        '
        Me.ГодовойТехпроцессToolStripMenuItem.Image = CType(resources.GetObject("ГодовойТехпроцессToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ГодовойТехпроцессToolStripMenuItem.Name = "ГодовойТехпроцессToolStripMenuItem"
        Me.ГодовойТехпроцессToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.ГодовойТехпроцессToolStripMenuItem.Size = New System.Drawing.Size(407, 22)
        Me.ГодовойТехпроцессToolStripMenuItem.Text = "Годовой техпроцесс"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(404, 6)
        '
        'БазаУстройствToolStripMenuItem1
        '
        Me.БазаУстройствToolStripMenuItem1.Image = CType(resources.GetObject("БазаУстройствToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.БазаУстройствToolStripMenuItem1.Name = "БазаУстройствToolStripMenuItem1"
        Me.БазаУстройствToolStripMenuItem1.Size = New System.Drawing.Size(407, 22)
        Me.БазаУстройствToolStripMenuItem1.Text = "База по устройствам участка"
        '
        'ToolStripSeparator48
        '
        Me.ToolStripSeparator48.Name = "ToolStripSeparator48"
        Me.ToolStripSeparator48.Size = New System.Drawing.Size(404, 6)
        '
        'ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem
        '
        Me.ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem.Image = CType(resources.GetObject("ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem.Name = "ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem"
        Me.ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem.Size = New System.Drawing.Size(407, 22)
        Me.ПосмотретьТехпроцессУчасткаНаДеньToolStripMenuItem.Text = "посмотреть  техпроцесс участка на день"
        '
        'ПосмотретьТехпроцессНаМесяцToolStripMenuItem1
        '
        Me.ПосмотретьТехпроцессНаМесяцToolStripMenuItem1.Image = CType(resources.GetObject("ПосмотретьТехпроцессНаМесяцToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ПосмотретьТехпроцессНаМесяцToolStripMenuItem1.Name = "ПосмотретьТехпроцессНаМесяцToolStripMenuItem1"
        Me.ПосмотретьТехпроцессНаМесяцToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.ПосмотретьТехпроцессНаМесяцToolStripMenuItem1.Size = New System.Drawing.Size(407, 22)
        Me.ПосмотретьТехпроцессНаМесяцToolStripMenuItem1.Text = "посмотреть техпроцесс участка на месяц"
        '
        'ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1
        '
        Me.ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1.Image = CType(resources.GetObject("ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1.Name = "ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1"
        Me.ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1.Size = New System.Drawing.Size(407, 22)
        Me.ПосмотретьПерсональныйТехпроцессНаМесяцToolStripMenuItem1.Text = "посмотреть персональный техпроцесс на месяц"
        '
        'ПоискТехпроцессаToolStripMenuItem
        '
        Me.ПоискТехпроцессаToolStripMenuItem.Image = CType(resources.GetObject("ПоискТехпроцессаToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ПоискТехпроцессаToolStripMenuItem.Name = "ПоискТехпроцессаToolStripMenuItem"
        Me.ПоискТехпроцессаToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ПоискТехпроцессаToolStripMenuItem.Size = New System.Drawing.Size(407, 22)
        Me.ПоискТехпроцессаToolStripMenuItem.Text = "поиск техпроцесса"
        '
        'ToolStripSeparator49
        '
        Me.ToolStripSeparator49.Name = "ToolStripSeparator49"
        Me.ToolStripSeparator49.Size = New System.Drawing.Size(404, 6)
        '
        'РедакторТехпроцессаToolStripMenuItem
        '
        Me.РедакторТехпроцессаToolStripMenuItem.Image = CType(resources.GetObject("РедакторТехпроцессаToolStripMenuItem.Image"), System.Drawing.Image)
        Me.РедакторТехпроцессаToolStripMenuItem.Name = "РедакторТехпроцессаToolStripMenuItem"
        Me.РедакторТехпроцессаToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.РедакторТехпроцессаToolStripMenuItem.Size = New System.Drawing.Size(407, 22)
        Me.РедакторТехпроцессаToolStripMenuItem.Text = "Редактор техпроцесса на день"
        '
        'РежимToolStripMenuItem
        '
        Me.РежимToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.РедакторToolStripMenuItem, Me.ПросмотрToolStripMenuItem, Me.ToolStripSeparator34, Me.ТолькоКрафикToolStripMenuItem, Me.СДневнымТехпроцессомToolStripMenuItem, Me.ToolStripSeparator47})
        Me.РежимToolStripMenuItem.Name = "РежимToolStripMenuItem"
        Me.РежимToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.РежимToolStripMenuItem.Text = "РЕЖИМ"
        '
        'РедакторToolStripMenuItem
        '
        Me.РедакторToolStripMenuItem.CheckOnClick = True
        Me.РедакторToolStripMenuItem.Image = CType(resources.GetObject("РедакторToolStripMenuItem.Image"), System.Drawing.Image)
        Me.РедакторToolStripMenuItem.Name = "РедакторToolStripMenuItem"
        Me.РедакторToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.РедакторToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.РедакторToolStripMenuItem.Text = "Редактор"
        '
        'ПросмотрToolStripMenuItem
        '
        Me.ПросмотрToolStripMenuItem.CheckOnClick = True
        Me.ПросмотрToolStripMenuItem.Image = CType(resources.GetObject("ПросмотрToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ПросмотрToolStripMenuItem.Name = "ПросмотрToolStripMenuItem"
        Me.ПросмотрToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.ПросмотрToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ПросмотрToolStripMenuItem.Text = "Просмотр"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(190, 6)
        '
        'ТолькоКрафикToolStripMenuItem
        '
        Me.ТолькоКрафикToolStripMenuItem.CheckOnClick = True
        Me.ТолькоКрафикToolStripMenuItem.Image = CType(resources.GetObject("ТолькоКрафикToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ТолькоКрафикToolStripMenuItem.Name = "ТолькоКрафикToolStripMenuItem"
        Me.ТолькоКрафикToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ТолькоКрафикToolStripMenuItem.Text = "Только график"
        '
        'СДневнымТехпроцессомToolStripMenuItem
        '
        Me.СДневнымТехпроцессомToolStripMenuItem.CheckOnClick = True
        Me.СДневнымТехпроцессомToolStripMenuItem.Image = CType(resources.GetObject("СДневнымТехпроцессомToolStripMenuItem.Image"), System.Drawing.Image)
        Me.СДневнымТехпроцессомToolStripMenuItem.Name = "СДневнымТехпроцессомToolStripMenuItem"
        Me.СДневнымТехпроцессомToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.СДневнымТехпроцессомToolStripMenuItem.Text = "График и техпроцес"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(190, 6)
        '
        'ОпцииToolStripMenuItem
        '
        Me.ОпцииToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.НастройкиToolStripMenuItem1, Me.ToolStripSeparator24, Me.ВидГрафикаToolStripMenuItem, Me.ToolStripSeparator53, Me.БазаПрограммыToolStripMenuItem})
        Me.ОпцииToolStripMenuItem.Name = "ОпцииToolStripMenuItem"
        Me.ОпцииToolStripMenuItem.Size = New System.Drawing.Size(91, 20)
        Me.ОпцииToolStripMenuItem.Text = "НАСТРОЙКИ"
        '
        'НастройкиToolStripMenuItem1
        '
        Me.НастройкиToolStripMenuItem1.Image = CType(resources.GetObject("НастройкиToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.НастройкиToolStripMenuItem1.Name = "НастройкиToolStripMenuItem1"
        Me.НастройкиToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
        Me.НастройкиToolStripMenuItem1.Text = "Настройки"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(166, 6)
        '
        'ВидГрафикаToolStripMenuItem
        '
        Me.ВидГрафикаToolStripMenuItem.Image = CType(resources.GetObject("ВидГрафикаToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ВидГрафикаToolStripMenuItem.Name = "ВидГрафикаToolStripMenuItem"
        Me.ВидГрафикаToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.ВидГрафикаToolStripMenuItem.Text = "Вид графика"
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripSeparator53.Size = New System.Drawing.Size(166, 6)
        '
        'БазаПрограммыToolStripMenuItem
        '
        Me.БазаПрограммыToolStripMenuItem.Image = CType(resources.GetObject("БазаПрограммыToolStripMenuItem.Image"), System.Drawing.Image)
        Me.БазаПрограммыToolStripMenuItem.Name = "БазаПрограммыToolStripMenuItem"
        Me.БазаПрограммыToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.БазаПрограммыToolStripMenuItem.Text = "База программы"
        '
        'ПомощьToolStripMenuItem1
        '
        Me.ПомощьToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ПомощьToolStripMenuItem2, Me.ToolStripSeparator32, Me.АктивацияToolStripMenuItem1, Me.ПроверкаОбновленияToolStripMenuItem, Me.ToolStripSeparator33, Me.ОПрограммеToolStripMenuItem, Me.ПосетитьСайтToolStripMenuItem})
        Me.ПомощьToolStripMenuItem1.Name = "ПомощьToolStripMenuItem1"
        Me.ПомощьToolStripMenuItem1.Size = New System.Drawing.Size(73, 20)
        Me.ПомощьToolStripMenuItem1.Text = "ПОМОЩЬ"
        '
        'ПомощьToolStripMenuItem2
        '
        Me.ПомощьToolStripMenuItem2.Image = CType(resources.GetObject("ПомощьToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ПомощьToolStripMenuItem2.Name = "ПомощьToolStripMenuItem2"
        Me.ПомощьToolStripMenuItem2.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ПомощьToolStripMenuItem2.Size = New System.Drawing.Size(205, 22)
        Me.ПомощьToolStripMenuItem2.Text = "Помощь"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(202, 6)
        '
        'АктивацияToolStripMenuItem1
        '
        Me.АктивацияToolStripMenuItem1.Image = CType(resources.GetObject("АктивацияToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.АктивацияToolStripMenuItem1.Name = "АктивацияToolStripMenuItem1"
        Me.АктивацияToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.АктивацияToolStripMenuItem1.Size = New System.Drawing.Size(205, 22)
        Me.АктивацияToolStripMenuItem1.Text = "Активация"
        '
        'ПроверкаОбновленияToolStripMenuItem
        '
        Me.ПроверкаОбновленияToolStripMenuItem.Image = CType(resources.GetObject("ПроверкаОбновленияToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ПроверкаОбновленияToolStripMenuItem.Name = "ПроверкаОбновленияToolStripMenuItem"
        Me.ПроверкаОбновленияToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ПроверкаОбновленияToolStripMenuItem.Text = "Проверка обновления"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(202, 6)
        '
        'ОПрограммеToolStripMenuItem
        '
        Me.ОПрограммеToolStripMenuItem.Image = CType(resources.GetObject("ОПрограммеToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ОПрограммеToolStripMenuItem.Name = "ОПрограммеToolStripMenuItem"
        Me.ОПрограммеToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ОПрограммеToolStripMenuItem.Text = "О программе"
        '
        'ПосетитьСайтToolStripMenuItem
        '
        Me.ПосетитьСайтToolStripMenuItem.Image = CType(resources.GetObject("ПосетитьСайтToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ПосетитьСайтToolStripMenuItem.Name = "ПосетитьСайтToolStripMenuItem"
        Me.ПосетитьСайтToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ПосетитьСайтToolStripMenuItem.Text = "Посетить сайт"
        '
        'Panel_EDT
        '
        Me.Panel_EDT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_EDT.Controls.Add(Me.TSTBox_NormaHour)
        Me.Panel_EDT.Controls.Add(Me.btnCald)
        Me.Panel_EDT.Controls.Add(Me.Label40)
        Me.Panel_EDT.Controls.Add(Me.PanelEdTp)
        Me.Panel_EDT.Controls.Add(Me.Label37)
        Me.Panel_EDT.Controls.Add(Me.PanelControl)
        Me.Panel_EDT.Controls.Add(Me.PanelMetki)
        Me.Panel_EDT.Controls.Add(Me.Label5)
        Me.Panel_EDT.Controls.Add(Me.Label63)
        Me.Panel_EDT.Controls.Add(Me.Label3)
        Me.Panel_EDT.Controls.Add(Me.PanelSmen)
        Me.Panel_EDT.Controls.Add(Me.cbtnCut)
        Me.Panel_EDT.Controls.Add(Me.cbtnCopy)
        Me.Panel_EDT.Controls.Add(Me.Label2)
        Me.Panel_EDT.Controls.Add(Me.cbtnPaste)
        Me.Panel_EDT.Controls.Add(Me.btnDS)
        Me.Panel_EDT.Controls.Add(Me.Label4)
        Me.Panel_EDT.Controls.Add(Me.Label65)
        Me.Panel_EDT.Controls.Add(Me.Label51)
        Me.Panel_EDT.Controls.Add(Me.Label50)
        Me.Panel_EDT.Controls.Add(Me.Label36)
        Me.Panel_EDT.Controls.Add(Me.Label35)
        Me.Panel_EDT.Controls.Add(Me.Label33)
        Me.Panel_EDT.Controls.Add(Me.Label32)
        Me.Panel_EDT.Controls.Add(Me.Label31)
        Me.Panel_EDT.Controls.Add(Me.Label30)
        Me.Panel_EDT.Controls.Add(Me.TSCBox_Year)
        Me.Panel_EDT.Controls.Add(Me.TSTBox_NormaHour1)
        Me.Panel_EDT.Controls.Add(Me.TSCBox_Monht)
        Me.Panel_EDT.Controls.Add(Me.Label1)
        Me.Panel_EDT.Location = New System.Drawing.Point(165, 1)
        Me.Panel_EDT.Name = "Panel_EDT"
        Me.Panel_EDT.Size = New System.Drawing.Size(868, 101)
        Me.Panel_EDT.TabIndex = 61
        Me.Panel_EDT.Visible = False
        '
        'TSTBox_NormaHour
        '
        Me.TSTBox_NormaHour.AutoSize = True
        Me.TSTBox_NormaHour.ForeColor = System.Drawing.Color.DarkGreen
        Me.TSTBox_NormaHour.Location = New System.Drawing.Point(56, 59)
        Me.TSTBox_NormaHour.Name = "TSTBox_NormaHour"
        Me.TSTBox_NormaHour.Size = New System.Drawing.Size(10, 13)
        Me.TSTBox_NormaHour.TabIndex = 118
        Me.TSTBox_NormaHour.Text = "."
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Silver
        Me.Label40.Location = New System.Drawing.Point(865, 5)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(1, 90)
        Me.Label40.TabIndex = 20
        Me.Label40.Text = "Label40"
        '
        'PanelEdTp
        '
        Me.PanelEdTp.BackColor = System.Drawing.Color.Transparent
        Me.PanelEdTp.Controls.Add(Me.CBin)
        Me.PanelEdTp.Controls.Add(Me.btnT2)
        Me.PanelEdTp.Controls.Add(Me.btnT1)
        Me.PanelEdTp.Controls.Add(Me.btnTP)
        Me.PanelEdTp.Controls.Add(Me.btnT3)
        Me.PanelEdTp.Controls.Add(Me.findText)
        Me.PanelEdTp.Controls.Add(Me.btnT4)
        Me.PanelEdTp.Controls.Add(Me.TSCB_KU)
        Me.PanelEdTp.Location = New System.Drawing.Point(665, 0)
        Me.PanelEdTp.Name = "PanelEdTp"
        Me.PanelEdTp.Size = New System.Drawing.Size(198, 80)
        Me.PanelEdTp.TabIndex = 116
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Silver
        Me.Label37.Location = New System.Drawing.Point(1018, 5)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(1, 90)
        Me.Label37.TabIndex = 19
        Me.Label37.Text = "Label37"
        '
        'PanelControl
        '
        Me.PanelControl.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl.Controls.Add(Me.BtnTK)
        Me.PanelControl.Controls.Add(Me.btnC4)
        Me.PanelControl.Controls.Add(Me.btnC5)
        Me.PanelControl.Controls.Add(Me.btnC6)
        Me.PanelControl.Controls.Add(Me.btnC1)
        Me.PanelControl.Controls.Add(Me.btnC2)
        Me.PanelControl.Controls.Add(Me.btnC3)
        Me.PanelControl.Controls.Add(Me.btnTKI)
        Me.PanelControl.Location = New System.Drawing.Point(873, 0)
        Me.PanelControl.Name = "PanelControl"
        Me.PanelControl.Size = New System.Drawing.Size(378, 83)
        Me.PanelControl.TabIndex = 116
        '
        'PanelMetki
        '
        Me.PanelMetki.BackColor = System.Drawing.Color.Transparent
        Me.PanelMetki.Controls.Add(Me.rbtnAq)
        Me.PanelMetki.Controls.Add(Me.rbtnFc)
        Me.PanelMetki.Controls.Add(Me.btnTm)
        Me.PanelMetki.Controls.Add(Me.rbtnNm)
        Me.PanelMetki.Controls.Add(Me.rbtnDelm)
        Me.PanelMetki.Controls.Add(Me.rbtnBm)
        Me.PanelMetki.Controls.Add(Me.rbtnGm)
        Me.PanelMetki.Controls.Add(Me.rbtnYm)
        Me.PanelMetki.Controls.Add(Me.rbtnKm)
        Me.PanelMetki.Location = New System.Drawing.Point(576, 2)
        Me.PanelMetki.Name = "PanelMetki"
        Me.PanelMetki.Size = New System.Drawing.Size(82, 82)
        Me.PanelMetki.TabIndex = 64
        '
        'rbtnAq
        '
        Me.rbtnAq.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnAq.BackColor = System.Drawing.Color.Transparent
        Me.rbtnAq.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnAq.FlatAppearance.BorderSize = 0
        Me.rbtnAq.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnAq.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnAq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnAq.Image = CType(resources.GetObject("rbtnAq.Image"), System.Drawing.Image)
        Me.rbtnAq.Location = New System.Drawing.Point(55, 30)
        Me.rbtnAq.Name = "rbtnAq"
        Me.rbtnAq.Size = New System.Drawing.Size(25, 24)
        Me.rbtnAq.TabIndex = 119
        Me.rbtnAq.TabStop = True
        Me.rbtnAq.Tag = "Красная метка"
        Me.rbtnAq.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.rbtnAq.UseVisualStyleBackColor = False
        '
        'rbtnFc
        '
        Me.rbtnFc.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnFc.BackColor = System.Drawing.Color.Transparent
        Me.rbtnFc.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnFc.FlatAppearance.BorderSize = 0
        Me.rbtnFc.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnFc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnFc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnFc.ForeColor = System.Drawing.Color.Aqua
        Me.rbtnFc.Image = CType(resources.GetObject("rbtnFc.Image"), System.Drawing.Image)
        Me.rbtnFc.Location = New System.Drawing.Point(29, 30)
        Me.rbtnFc.Name = "rbtnFc"
        Me.rbtnFc.Size = New System.Drawing.Size(25, 24)
        Me.rbtnFc.TabIndex = 118
        Me.rbtnFc.TabStop = True
        Me.rbtnFc.Tag = "Фукси метка"
        Me.rbtnFc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.rbtnFc.UseVisualStyleBackColor = False
        '
        'rbtnNm
        '
        Me.rbtnNm.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnNm.BackColor = System.Drawing.Color.Transparent
        Me.rbtnNm.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnNm.FlatAppearance.BorderSize = 0
        Me.rbtnNm.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnNm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnNm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnNm.Location = New System.Drawing.Point(90, 21)
        Me.rbtnNm.Name = "rbtnNm"
        Me.rbtnNm.Size = New System.Drawing.Size(25, 24)
        Me.rbtnNm.TabIndex = 117
        Me.rbtnNm.TabStop = True
        Me.rbtnNm.Tag = ""
        Me.rbtnNm.Text = "N"
        Me.rbtnNm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.rbtnNm.UseVisualStyleBackColor = False
        '
        'rbtnBm
        '
        Me.rbtnBm.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnBm.BackColor = System.Drawing.Color.Transparent
        Me.rbtnBm.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnBm.FlatAppearance.BorderSize = 0
        Me.rbtnBm.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnBm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnBm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnBm.Image = CType(resources.GetObject("rbtnBm.Image"), System.Drawing.Image)
        Me.rbtnBm.Location = New System.Drawing.Point(4, 31)
        Me.rbtnBm.Name = "rbtnBm"
        Me.rbtnBm.Size = New System.Drawing.Size(25, 24)
        Me.rbtnBm.TabIndex = 114
        Me.rbtnBm.TabStop = True
        Me.rbtnBm.Tag = "Синяя метка"
        Me.rbtnBm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbtnBm.UseVisualStyleBackColor = False
        '
        'rbtnGm
        '
        Me.rbtnGm.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnGm.BackColor = System.Drawing.Color.Transparent
        Me.rbtnGm.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnGm.FlatAppearance.BorderSize = 0
        Me.rbtnGm.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnGm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnGm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnGm.Image = CType(resources.GetObject("rbtnGm.Image"), System.Drawing.Image)
        Me.rbtnGm.Location = New System.Drawing.Point(54, 2)
        Me.rbtnGm.Name = "rbtnGm"
        Me.rbtnGm.Size = New System.Drawing.Size(25, 24)
        Me.rbtnGm.TabIndex = 113
        Me.rbtnGm.TabStop = True
        Me.rbtnGm.Tag = "Зеленая метка"
        Me.rbtnGm.UseVisualStyleBackColor = False
        '
        'rbtnYm
        '
        Me.rbtnYm.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnYm.BackColor = System.Drawing.Color.Transparent
        Me.rbtnYm.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnYm.FlatAppearance.BorderSize = 0
        Me.rbtnYm.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnYm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnYm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtnYm.Image = CType(resources.GetObject("rbtnYm.Image"), System.Drawing.Image)
        Me.rbtnYm.Location = New System.Drawing.Point(29, 2)
        Me.rbtnYm.Name = "rbtnYm"
        Me.rbtnYm.Size = New System.Drawing.Size(25, 24)
        Me.rbtnYm.TabIndex = 112
        Me.rbtnYm.TabStop = True
        Me.rbtnYm.Tag = "Желтая метка"
        Me.rbtnYm.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.rbtnYm.UseVisualStyleBackColor = False
        '
        'rbtnKm
        '
        Me.rbtnKm.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtnKm.BackColor = System.Drawing.Color.Transparent
        Me.rbtnKm.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.rbtnKm.FlatAppearance.BorderSize = 0
        Me.rbtnKm.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnKm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.rbtnKm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub
End Class
