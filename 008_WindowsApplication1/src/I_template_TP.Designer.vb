<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class I_template_TP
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Lines = New String() {"РЕДАКТОР ШАБЛОНОВ ТЕХПРОЦЕССА", "", "Шаблон определяет, какие пункты техпроцесса (ИТО) выполняются на участке в выбранном году.", "", "«Выбрать шаблон» - шаблон техпроцесса и год (2019 - 2029), которые показаны в таблице.", "", "Колонка «V»: отмеченный пункт (зеленый) входит в шаблон выбранного года, пункт без отметки (розовый) в него не входит. Внизу показано, сколько пунктов отмечено.", "", "«выбрать всё» - отметить все пункты года.", "«сбросить всё» - снять отметки со всех пунктов года.", "«повтор каждый год» - перенести отметки выбранного года на все последующие года.", "", "Щелчок по заголовку «Периодичность» сортирует пункты по периодичности.", "", "«редактировать колонку №ТД» - для выбранного пункта открывается панель техкарт: перенесите нужные на участке техкарты из списков ТПЛ, ТКЛ, РКЛ и ОКЛ в «Выбрано», нажмите «Сформировать строку ТД», затем «OK». «вернуть исходную колонку №ТД» заново заполняет списки по исходной строке; пустая строка возвращает исходный №ТД. Измененный №ТД отмечен в последней колонке таблицы.", "", "«Сохранить» - записать шаблон в основную базу. Если шаблон был загружен из файла-графика, программа спросит, сохранять ли его в основную базу.", "«Выход» - закрыть редактор; несохраненные изменения теряются."}
        Me.TextBox1.Location = New System.Drawing.Point(12, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(560, 398)
        Me.TextBox1.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK_Button.FlatAppearance.BorderColor = System.Drawing.Color.SteelBlue
        Me.OK_Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.OK_Button.Location = New System.Drawing.Point(505, 418)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "ОК"
        Me.OK_Button.UseVisualStyleBackColor = False
        '
        'I_template_TP
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.OK_Button
        Me.ClientSize = New System.Drawing.Size(584, 451)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.TextBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "I_template_TP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Справка: редактор шаблонов техпроцесса"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
