Partial Class Form2
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        '
        'L_Raznica1
        '
        Me.L_Raznica1.Size = New System.Drawing.Size(43, 13)
        Me.L_Raznica1.TabIndex = 223
        Me.L_Raznica1.Text = "(-180)"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.ForeColor = System.Drawing.Color.SlateGray
        Me.Label119.Location = New System.Drawing.Point(637, 26)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(12, 13)
        Me.Label119.TabIndex = 222
        Me.Label119.Text = "/"
        '
        'LMoH1
        '
        Me.LMoH1.AutoSize = True
        Me.LMoH1.BackColor = System.Drawing.Color.Transparent
        Me.LMoH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LMoH1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LMoH1.Location = New System.Drawing.Point(647, 26)
        Me.LMoH1.Name = "LMoH1"
        Me.LMoH1.Size = New System.Drawing.Size(21, 13)
        Me.LMoH1.TabIndex = 221
        Me.LMoH1.Text = "22"
        '
        'LMoD1
        '
        Me.LMoD1.AutoSize = True
        Me.LMoD1.BackColor = System.Drawing.Color.Transparent
        Me.LMoD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LMoD1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.LMoD1.Location = New System.Drawing.Point(620, 26)
        Me.LMoD1.Name = "LMoD1"
        Me.LMoD1.Size = New System.Drawing.Size(21, 13)
        Me.LMoD1.TabIndex = 220
        Me.LMoD1.Text = "22"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label134.Location = New System.Drawing.Point(541, 26)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(79, 13)
        Me.Label134.TabIndex = 219
        Me.Label134.Text = "Мед.осм.Д/Ч:"
        '
        'L_DWY1
        '
        Me.L_DWY1.AutoSize = True
        Me.L_DWY1.BackColor = System.Drawing.Color.Transparent
        Me.L_DWY1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DWY1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.L_DWY1.Location = New System.Drawing.Point(620, 44)
        Me.L_DWY1.Name = "L_DWY1"
        Me.L_DWY1.Size = New System.Drawing.Size(21, 13)
        Me.L_DWY1.TabIndex = 218
        Me.L_DWY1.Text = "22"
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label141.Location = New System.Drawing.Point(559, 44)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(64, 13)
        Me.Label141.TabIndex = 217
        Me.Label141.Text = "Выходных:"
        '
        'L_RaznicaN1
        '
        Me.L_RaznicaN1.AutoSize = True
        Me.L_RaznicaN1.BackColor = System.Drawing.Color.Transparent
        Me.L_RaznicaN1.ForeColor = System.Drawing.Color.Orange
        Me.L_RaznicaN1.Location = New System.Drawing.Point(634, 79)
        Me.L_RaznicaN1.Name = "L_RaznicaN1"
        Me.L_RaznicaN1.Size = New System.Drawing.Size(28, 13)
        Me.L_RaznicaN1.TabIndex = 216
        Me.L_RaznicaN1.Text = "(-66)"
        '
        'L_OUN1
        '
        Me.L_OUN1.AutoSize = True
        Me.L_OUN1.BackColor = System.Drawing.Color.Transparent
        Me.L_OUN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OUN1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.L_OUN1.Location = New System.Drawing.Point(607, 79)
        Me.L_OUN1.Name = "L_OUN1"
        Me.L_OUN1.Size = New System.Drawing.Size(21, 13)
        Me.L_OUN1.TabIndex = 215
        Me.L_OUN1.Text = "66"
        '
        'Label127
        '
        Me.Label127.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label127.Location = New System.Drawing.Point(538, 62)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(129, 18)
        Me.Label127.TabIndex = 214
        Me.Label127.Text = "Всего по  участку ночей"
        '
        'Label155
        '
        Me.Label155.BackColor = System.Drawing.Color.Silver
        Me.Label155.Location = New System.Drawing.Point(1026, 5)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(1, 90)
        Me.Label155.TabIndex = 213
        Me.Label155.Text = "Label155"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.ForeColor = System.Drawing.Color.DimGray
        Me.Label138.Location = New System.Drawing.Point(881, 6)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(65, 13)
        Me.Label138.TabIndex = 212
        Me.Label138.Text = "Отпускных:"
        '
        'L_OtH1
        '
        Me.L_OtH1.AutoSize = True
        Me.L_OtH1.BackColor = System.Drawing.Color.Transparent
        Me.L_OtH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtH1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_OtH1.Location = New System.Drawing.Point(978, 60)
        Me.L_OtH1.Name = "L_OtH1"
        Me.L_OtH1.Size = New System.Drawing.Size(28, 13)
        Me.L_OtH1.TabIndex = 211
        Me.L_OtH1.Text = "180"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.ForeColor = System.Drawing.Color.SlateGray
        Me.Label140.Location = New System.Drawing.Point(969, 60)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(12, 13)
        Me.Label140.TabIndex = 210
        Me.Label140.Text = "/"
        '
        'L_OtD1
        '
        Me.L_OtD1.AutoSize = True
        Me.L_OtD1.BackColor = System.Drawing.Color.Transparent
        Me.L_OtD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtD1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_OtD1.Location = New System.Drawing.Point(950, 59)
        Me.L_OtD1.Name = "L_OtD1"
        Me.L_OtD1.Size = New System.Drawing.Size(21, 13)
        Me.L_OtD1.TabIndex = 209
        Me.L_OtD1.Text = "22"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.ForeColor = System.Drawing.Color.SlateGray
        Me.Label142.Location = New System.Drawing.Point(845, 60)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(101, 13)
        Me.Label142.TabIndex = 208
        Me.Label142.Text = "Всего дней/часов:"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.ForeColor = System.Drawing.Color.SlateGray
        Me.Label143.Location = New System.Drawing.Point(969, 42)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(12, 13)
        Me.Label143.TabIndex = 207
        Me.Label143.Text = "/"
        '
        'L_OtrH1
        '
        Me.L_OtrH1.AutoSize = True
        Me.L_OtrH1.BackColor = System.Drawing.Color.Transparent
        Me.L_OtrH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtrH1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_OtrH1.Location = New System.Drawing.Point(978, 42)
        Me.L_OtrH1.Name = "L_OtrH1"
        Me.L_OtrH1.Size = New System.Drawing.Size(28, 13)
        Me.L_OtrH1.TabIndex = 206
        Me.L_OtrH1.Text = "180"
        '
        'L_OtrD1
        '
        Me.L_OtrD1.AutoSize = True
        Me.L_OtrD1.BackColor = System.Drawing.Color.Transparent
        Me.L_OtrD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtrD1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_OtrD1.Location = New System.Drawing.Point(950, 41)
        Me.L_OtrD1.Name = "L_OtrD1"
        Me.L_OtrD1.Size = New System.Drawing.Size(21, 13)
        Me.L_OtrD1.TabIndex = 205
        Me.L_OtrD1.Text = "22"
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label146.Location = New System.Drawing.Point(843, 42)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(106, 13)
        Me.Label146.TabIndex = 204
        Me.Label146.Text = "Рабоч. дней/часов:"
        '
        'L_UhH1
        '
        Me.L_UhH1.AutoSize = True
        Me.L_UhH1.BackColor = System.Drawing.Color.Transparent
        Me.L_UhH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_UhH1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_UhH1.Location = New System.Drawing.Point(978, 78)
        Me.L_UhH1.Name = "L_UhH1"
        Me.L_UhH1.Size = New System.Drawing.Size(28, 13)
        Me.L_UhH1.TabIndex = 201
        Me.L_UhH1.Text = "180"
        '
        'L_OtkH1
        '
        Me.L_OtkH1.AutoSize = True
        Me.L_OtkH1.BackColor = System.Drawing.Color.Transparent
        Me.L_OtkH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtkH1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_OtkH1.Location = New System.Drawing.Point(978, 24)
        Me.L_OtkH1.Name = "L_OtkH1"
        Me.L_OtkH1.Size = New System.Drawing.Size(28, 13)
        Me.L_OtkH1.TabIndex = 200
        Me.L_OtkH1.Text = "180"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.ForeColor = System.Drawing.Color.SlateGray
        Me.Label149.Location = New System.Drawing.Point(969, 78)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(12, 13)
        Me.Label149.TabIndex = 199
        Me.Label149.Text = "/"
        '
        'L_UhD1
        '
        Me.L_UhD1.AutoSize = True
        Me.L_UhD1.BackColor = System.Drawing.Color.Transparent
        Me.L_UhD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_UhD1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_UhD1.Location = New System.Drawing.Point(950, 77)
        Me.L_UhD1.Name = "L_UhD1"
        Me.L_UhD1.Size = New System.Drawing.Size(21, 13)
        Me.L_UhD1.TabIndex = 203
        Me.L_UhD1.Text = "22"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.ForeColor = System.Drawing.Color.SlateGray
        Me.Label151.Location = New System.Drawing.Point(969, 24)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(12, 13)
        Me.Label151.TabIndex = 198
        Me.Label151.Text = "/"
        '
        'L_OtkD1
        '
        Me.L_OtkD1.AutoSize = True
        Me.L_OtkD1.BackColor = System.Drawing.Color.Transparent
        Me.L_OtkD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OtkD1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_OtkD1.Location = New System.Drawing.Point(950, 23)
        Me.L_OtkD1.Name = "L_OtkD1"
        Me.L_OtkD1.Size = New System.Drawing.Size(21, 13)
        Me.L_OtkD1.TabIndex = 197
        Me.L_OtkD1.Text = "22"
        '
        'Label153
        '
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label153.Location = New System.Drawing.Point(832, 78)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(117, 13)
        Me.Label153.TabIndex = 202
        Me.Label153.Text = "Учебных дней/часов:"
        '
        'Label154
        '
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label154.Location = New System.Drawing.Point(835, 24)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(114, 13)
        Me.Label154.TabIndex = 196
        Me.Label154.Text = "Календ. дней/часов:"
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.Silver
        Me.Label137.Location = New System.Drawing.Point(826, 5)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(1, 90)
        Me.Label137.TabIndex = 195
        Me.Label137.Text = "Label137"
        '
        'Label107
        '
        Me.Label107.AutoEllipsis = True
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.DimGray
        Me.Label107.Location = New System.Drawing.Point(676, 9)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(80, 14)
        Me.Label107.TabIndex = 194
        Me.Label107.Text = "Праздничных:"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.ForeColor = System.Drawing.Color.DimGray
        Me.Label117.Location = New System.Drawing.Point(685, 43)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(71, 13)
        Me.Label117.TabIndex = 193
        Me.Label117.Text = "Больничных:"
        '
        'L_BnH1
        '
        Me.L_BnH1.AutoSize = True
        Me.L_BnH1.BackColor = System.Drawing.Color.Transparent
        Me.L_BnH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_BnH1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_BnH1.Location = New System.Drawing.Point(784, 79)
        Me.L_BnH1.Name = "L_BnH1"
        Me.L_BnH1.Size = New System.Drawing.Size(28, 13)
        Me.L_BnH1.TabIndex = 192
        Me.L_BnH1.Text = "180"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.ForeColor = System.Drawing.Color.SlateGray
        Me.Label121.Location = New System.Drawing.Point(777, 79)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(12, 13)
        Me.Label121.TabIndex = 191
        Me.Label121.Text = "/"
        '
        'Label122
        '
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label122.Location = New System.Drawing.Point(678, 79)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(81, 13)
        Me.Label122.TabIndex = 190
        Me.Label122.Text = "ночных часов:"
        '
        'L_BoH1
        '
        Me.L_BoH1.AutoSize = True
        Me.L_BoH1.BackColor = System.Drawing.Color.Transparent
        Me.L_BoH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_BoH1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_BoH1.Location = New System.Drawing.Point(784, 60)
        Me.L_BoH1.Name = "L_BoH1"
        Me.L_BoH1.Size = New System.Drawing.Size(28, 13)
        Me.L_BoH1.TabIndex = 185
        Me.L_BoH1.Text = "180"
        '
        'L_HoH1
        '
        Me.L_HoH1.AutoSize = True
        Me.L_HoH1.BackColor = System.Drawing.Color.Transparent
        Me.L_HoH1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_HoH1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_HoH1.Location = New System.Drawing.Point(783, 26)
        Me.L_HoH1.Name = "L_HoH1"
        Me.L_HoH1.Size = New System.Drawing.Size(28, 13)
        Me.L_HoH1.TabIndex = 184
        Me.L_HoH1.Text = "180"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.ForeColor = System.Drawing.Color.SlateGray
        Me.Label128.Location = New System.Drawing.Point(777, 60)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(12, 13)
        Me.Label128.TabIndex = 183
        Me.Label128.Text = "/"
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.ForeColor = System.Drawing.Color.SlateGray
        Me.Label130.Location = New System.Drawing.Point(776, 26)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(12, 13)
        Me.Label130.TabIndex = 182
        Me.Label130.Text = "/"
        '
        'L_BoD1
        '
        Me.L_BoD1.AutoSize = True
        Me.L_BoD1.BackColor = System.Drawing.Color.Transparent
        Me.L_BoD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_BoD1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_BoD1.Location = New System.Drawing.Point(757, 60)
        Me.L_BoD1.Name = "L_BoD1"
        Me.L_BoD1.Size = New System.Drawing.Size(21, 13)
        Me.L_BoD1.TabIndex = 189
        Me.L_BoD1.Text = "22"
        '
        'L_HoD1
        '
        Me.L_HoD1.AutoSize = True
        Me.L_HoD1.BackColor = System.Drawing.Color.Transparent
        Me.L_HoD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_HoD1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_HoD1.Location = New System.Drawing.Point(757, 26)
        Me.L_HoD1.Name = "L_HoD1"
        Me.L_HoD1.Size = New System.Drawing.Size(21, 13)
        Me.L_HoD1.TabIndex = 188
        Me.L_HoD1.Text = "22"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label135.Location = New System.Drawing.Point(685, 60)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(71, 13)
        Me.Label135.TabIndex = 187
        Me.Label135.Text = "Дней/часов:"
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label136.Location = New System.Drawing.Point(688, 25)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(69, 13)
        Me.Label136.TabIndex = 186
        Me.Label136.Text = "дней/часов:"
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Silver
        Me.Label109.Location = New System.Drawing.Point(672, 4)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(1, 90)
        Me.Label109.TabIndex = 39
        Me.Label109.Text = "Label109"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.BackColor = System.Drawing.Color.Transparent
        Me.Label126.ForeColor = System.Drawing.Color.SlateGray
        Me.Label126.Location = New System.Drawing.Point(498, 82)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(12, 13)
        Me.Label126.TabIndex = 181
        Me.Label126.Text = "/"
        '
        'L_DezN1
        '
        Me.L_DezN1.AutoSize = True
        Me.L_DezN1.BackColor = System.Drawing.Color.Transparent
        Me.L_DezN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DezN1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.L_DezN1.Location = New System.Drawing.Point(508, 82)
        Me.L_DezN1.Name = "L_DezN1"
        Me.L_DezN1.Size = New System.Drawing.Size(21, 13)
        Me.L_DezN1.TabIndex = 180
        Me.L_DezN1.Text = "22"
        '
        'L_DezD1
        '
        Me.L_DezD1.AutoSize = True
        Me.L_DezD1.BackColor = System.Drawing.Color.Transparent
        Me.L_DezD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DezD1.ForeColor = System.Drawing.Color.DarkMagenta
        Me.L_DezD1.Location = New System.Drawing.Point(481, 82)
        Me.L_DezD1.Name = "L_DezD1"
        Me.L_DezD1.Size = New System.Drawing.Size(21, 13)
        Me.L_DezD1.TabIndex = 179
        Me.L_DezD1.Text = "22"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.ForeColor = System.Drawing.Color.SlateGray
        Me.Label129.Location = New System.Drawing.Point(498, 62)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(12, 13)
        Me.Label129.TabIndex = 177
        Me.Label129.Text = "/"
        '
        'L_DezhurN1
        '
        Me.L_DezhurN1.AutoSize = True
        Me.L_DezhurN1.BackColor = System.Drawing.Color.Transparent
        Me.L_DezhurN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DezhurN1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_DezhurN1.Location = New System.Drawing.Point(508, 62)
        Me.L_DezhurN1.Name = "L_DezhurN1"
        Me.L_DezhurN1.Size = New System.Drawing.Size(21, 13)
        Me.L_DezhurN1.TabIndex = 176
        Me.L_DezhurN1.Text = "22"
        '
        'L_DezhurD1
        '
        Me.L_DezhurD1.AutoSize = True
        Me.L_DezhurD1.BackColor = System.Drawing.Color.Transparent
        Me.L_DezhurD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DezhurD1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_DezhurD1.Location = New System.Drawing.Point(481, 62)
        Me.L_DezhurD1.Name = "L_DezhurD1"
        Me.L_DezhurD1.Size = New System.Drawing.Size(21, 13)
        Me.L_DezhurD1.TabIndex = 175
        Me.L_DezhurD1.Text = "22"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label132.Location = New System.Drawing.Point(397, 62)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(81, 13)
        Me.Label132.TabIndex = 174
        Me.Label132.Text = "12ч.смен Д/Н:"
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label133.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.Label133.Location = New System.Drawing.Point(394, 80)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(151, 17)
        Me.Label133.TabIndex = 178
        Me.Label133.Text = "Дежурств Д/Н:"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label105.Location = New System.Drawing.Point(407, 43)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(71, 13)
        Me.Label105.TabIndex = 164
        Me.Label105.Text = "Дней/часов:"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label106.Location = New System.Drawing.Point(407, 7)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(71, 13)
        Me.Label106.TabIndex = 162
        Me.Label106.Text = "Смен/часов:"
        '
        'L_DHr1
        '
        Me.L_DHr1.AutoSize = True
        Me.L_DHr1.BackColor = System.Drawing.Color.Transparent
        Me.L_DHr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DHr1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_DHr1.Location = New System.Drawing.Point(507, 43)
        Me.L_DHr1.Name = "L_DHr1"
        Me.L_DHr1.Size = New System.Drawing.Size(28, 13)
        Me.L_DHr1.TabIndex = 173
        Me.L_DHr1.Text = "180"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.ForeColor = System.Drawing.Color.SlateGray
        Me.Label112.Location = New System.Drawing.Point(498, 43)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(12, 13)
        Me.Label112.TabIndex = 172
        Me.Label112.Text = "/"
        '
        'L_DSM1
        '
        Me.L_DSM1.AutoSize = True
        Me.L_DSM1.BackColor = System.Drawing.Color.Transparent
        Me.L_DSM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DSM1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_DSM1.Location = New System.Drawing.Point(481, 43)
        Me.L_DSM1.Name = "L_DSM1"
        Me.L_DSM1.Size = New System.Drawing.Size(21, 13)
        Me.L_DSM1.TabIndex = 171
        Me.L_DSM1.Text = "22"
        '
        'L_NHr1
        '
        Me.L_NHr1.AutoSize = True
        Me.L_NHr1.BackColor = System.Drawing.Color.Transparent
        Me.L_NHr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_NHr1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_NHr1.Location = New System.Drawing.Point(507, 25)
        Me.L_NHr1.Name = "L_NHr1"
        Me.L_NHr1.Size = New System.Drawing.Size(28, 13)
        Me.L_NHr1.TabIndex = 170
        Me.L_NHr1.Text = "180"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.ForeColor = System.Drawing.Color.SlateGray
        Me.Label120.Location = New System.Drawing.Point(499, 25)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(12, 13)
        Me.Label120.TabIndex = 169
        Me.Label120.Text = "/"
        '
        'L_NSM2
        '
        Me.L_NSM2.AutoSize = True
        Me.L_NSM2.BackColor = System.Drawing.Color.Transparent
        Me.L_NSM2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_NSM2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_NSM2.Location = New System.Drawing.Point(481, 25)
        Me.L_NSM2.Name = "L_NSM2"
        Me.L_NSM2.Size = New System.Drawing.Size(21, 13)
        Me.L_NSM2.TabIndex = 168
        Me.L_NSM2.Text = "22"
        '
        'L_OHr1
        '
        Me.L_OHr1.AutoSize = True
        Me.L_OHr1.BackColor = System.Drawing.Color.Transparent
        Me.L_OHr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OHr1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_OHr1.Location = New System.Drawing.Point(507, 7)
        Me.L_OHr1.Name = "L_OHr1"
        Me.L_OHr1.Size = New System.Drawing.Size(28, 13)
        Me.L_OHr1.TabIndex = 166
        Me.L_OHr1.Text = "180"
        '
        'L_SME1
        '
        Me.L_SME1.AutoSize = True
        Me.L_SME1.BackColor = System.Drawing.Color.Transparent
        Me.L_SME1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_SME1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_SME1.Location = New System.Drawing.Point(481, 7)
        Me.L_SME1.Name = "L_SME1"
        Me.L_SME1.Size = New System.Drawing.Size(21, 13)
        Me.L_SME1.TabIndex = 165
        Me.L_SME1.Text = "22"
        '
        'Label124
        '
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label124.Location = New System.Drawing.Point(403, 25)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(75, 13)
        Me.Label124.TabIndex = 163
        Me.Label124.Text = "Ночей/часов:"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.ForeColor = System.Drawing.Color.SlateGray
        Me.Label125.Location = New System.Drawing.Point(499, 7)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(12, 13)
        Me.Label125.TabIndex = 167
        Me.Label125.Text = "/"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label104.Location = New System.Drawing.Point(99, 80)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(40, 13)
        Me.Label104.TabIndex = 161
        Me.Label104.Text = "Таб.№"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label103.Location = New System.Drawing.Point(284, 84)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(54, 13)
        Me.Label103.TabIndex = 160
        Me.Label103.Text = "околоток"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label102.Location = New System.Drawing.Point(244, 43)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(54, 13)
        Me.Label102.TabIndex = 159
        Me.Label102.Text = "пломбир:"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.ForeColor = System.Drawing.Color.LightSlateGray
        Me.Label101.Location = New System.Drawing.Point(244, 26)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(74, 13)
        Me.Label101.TabIndex = 158
        Me.Label101.Text = "норма ночей:"
        '
        'L_PLOMB1
        '
        Me.L_PLOMB1.AutoSize = True
        Me.L_PLOMB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_PLOMB1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_PLOMB1.Location = New System.Drawing.Point(305, 44)
        Me.L_PLOMB1.Name = "L_PLOMB1"
        Me.L_PLOMB1.Size = New System.Drawing.Size(21, 13)
        Me.L_PLOMB1.TabIndex = 136
        Me.L_PLOMB1.Text = "55"
        '
        'L_OkNAME1
        '
        Me.L_OkNAME1.AutoSize = True
        Me.L_OkNAME1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_OkNAME1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_OkNAME1.Location = New System.Drawing.Point(278, 62)
        Me.L_OkNAME1.Name = "L_OkNAME1"
        Me.L_OkNAME1.Size = New System.Drawing.Size(63, 13)
        Me.L_OkNAME1.TabIndex = 135
        Me.L_OkNAME1.Text = "название"
        '
        'L_UN1
        '
        Me.L_UN1.AutoSize = True
        Me.L_UN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_UN1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_UN1.Location = New System.Drawing.Point(244, 62)
        Me.L_UN1.Name = "L_UN1"
        Me.L_UN1.Size = New System.Drawing.Size(25, 13)
        Me.L_UN1.TabIndex = 134
        Me.L_UN1.Text = "UN"
        '
        'L_NNR1
        '
        Me.L_NNR1.AutoSize = True
        Me.L_NNR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_NNR1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_NNR1.Location = New System.Drawing.Point(319, 26)
        Me.L_NNR1.Name = "L_NNR1"
        Me.L_NNR1.Size = New System.Drawing.Size(34, 13)
        Me.L_NNR1.TabIndex = 133
        Me.L_NNR1.Text = "NNR"
        '
        'L_REZIM1
        '
        Me.L_REZIM1.AutoSize = True
        Me.L_REZIM1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_REZIM1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_REZIM1.Location = New System.Drawing.Point(244, 8)
        Me.L_REZIM1.Name = "L_REZIM1"
        Me.L_REZIM1.Size = New System.Drawing.Size(89, 13)
        Me.L_REZIM1.TabIndex = 132
        Me.L_REZIM1.Text = "эксплуатация"
        '
        'L_RAZR1
        '
        Me.L_RAZR1.AutoSize = True
        Me.L_RAZR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_RAZR1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_RAZR1.Location = New System.Drawing.Point(156, 8)
        Me.L_RAZR1.Name = "L_RAZR1"
        Me.L_RAZR1.Size = New System.Drawing.Size(41, 13)
        Me.L_RAZR1.TabIndex = 131
        Me.L_RAZR1.Text = "RAZR"
        '
        'L_TABN1
        '
        Me.L_TABN1.AutoSize = True
        Me.L_TABN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_TABN1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.L_TABN1.Location = New System.Drawing.Point(141, 80)
        Me.L_TABN1.Name = "L_TABN1"
        Me.L_TABN1.Size = New System.Drawing.Size(40, 13)
        Me.L_TABN1.TabIndex = 130
        Me.L_TABN1.Text = "TABN"
        '
        'L_DOL1
        '
        Me.L_DOL1.AutoSize = True
        Me.L_DOL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_DOL1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.L_DOL1.Location = New System.Drawing.Point(99, 8)
        Me.L_DOL1.Name = "L_DOL1"
        Me.L_DOL1.Size = New System.Drawing.Size(40, 13)
        Me.L_DOL1.TabIndex = 129
        Me.L_DOL1.Text = "Долж"
        '
        'L_O1
        '
        Me.L_O1.AutoSize = True
        Me.L_O1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_O1.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.L_O1.Location = New System.Drawing.Point(99, 62)
        Me.L_O1.Name = "L_O1"
        Me.L_O1.Size = New System.Drawing.Size(37, 13)
        Me.L_O1.TabIndex = 128
        Me.L_O1.Text = "ФИО"
        '
        'L_I1
        '
        Me.L_I1.AutoSize = True
        Me.L_I1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_I1.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.L_I1.Location = New System.Drawing.Point(99, 44)
        Me.L_I1.Name = "L_I1"
        Me.L_I1.Size = New System.Drawing.Size(37, 13)
        Me.L_I1.TabIndex = 127
        Me.L_I1.Text = "ФИО"
        '
        'L_F1
        '
        Me.L_F1.AutoSize = True
        Me.L_F1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.L_F1.ForeColor = System.Drawing.Color.DarkOliveGreen
        Me.L_F1.Location = New System.Drawing.Point(99, 26)
        Me.L_F1.Name = "L_F1"
        Me.L_F1.Size = New System.Drawing.Size(37, 13)
        Me.L_F1.TabIndex = 126
        Me.L_F1.Text = "ФИО"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(94, 94)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 40
        Me.PictureBox1.TabStop = False
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Silver
        Me.Label108.Location = New System.Drawing.Point(389, 4)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(1, 90)
        Me.Label108.TabIndex = 33
        Me.Label108.Text = "Label108"
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Silver
        Me.Label110.Location = New System.Drawing.Point(238, 4)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(1, 90)
        Me.Label110.TabIndex = 38
        Me.Label110.Text = "Label110"
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label111.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label111.Location = New System.Drawing.Point(3, 79)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(1920, 1)
        Me.Label111.TabIndex = 35
        Me.Label111.Text = "Label111"
        Me.Label111.Visible = False
        '
        'Panel_TPR
        '
        Me.Panel_TPR.BackColor = System.Drawing.Color.Transparent
        Me.Panel_TPR.Controls.Add(Me.btnKO)
        Me.Panel_TPR.Controls.Add(Me.btnI)
        Me.Panel_TPR.Controls.Add(Me.Label74)
        Me.Panel_TPR.Controls.Add(Me.btnTPK6)
        Me.Panel_TPR.Controls.Add(Me.btnTPK5)
        Me.Panel_TPR.Controls.Add(Me.btnTPK4)
        Me.Panel_TPR.Controls.Add(Me.btnTPK3)
        Me.Panel_TPR.Controls.Add(Me.btnTPK2)
        Me.Panel_TPR.Controls.Add(Me.btnTPK1)
        Me.Panel_TPR.Controls.Add(Me.Label73)
        Me.Panel_TPR.Controls.Add(Me.btnViewOkolotok)
        Me.Panel_TPR.Controls.Add(Me.btnViewDay)
        Me.Panel_TPR.Controls.Add(Me.btnViewMonth)
        Me.Panel_TPR.Controls.Add(Me.btnReport)
        Me.Panel_TPR.Controls.Add(Me.Label72)
        Me.Panel_TPR.Controls.Add(Me.btnFind)
        Me.Panel_TPR.Controls.Add(Me.btnDayTP)
        Me.Panel_TPR.Controls.Add(Me.btnYearTP)
        Me.Panel_TPR.Controls.Add(Me.btnBasaUstr)
        Me.Panel_TPR.Controls.Add(Me.btnTempTP)
        Me.Panel_TPR.Controls.Add(Me.Label66)
        Me.Panel_TPR.Controls.Add(Me.Label71)
        Me.Panel_TPR.Controls.Add(Me.Label70)
        Me.Panel_TPR.Controls.Add(Me.Label69)
        Me.Panel_TPR.Controls.Add(Me.Label68)
        Me.Panel_TPR.Controls.Add(Me.Label67)
        Me.Panel_TPR.Controls.Add(Me.btnKolTP)
        Me.Panel_TPR.Location = New System.Drawing.Point(5, 3)
        Me.Panel_TPR.Name = "Panel_TPR"
        Me.Panel_TPR.Size = New System.Drawing.Size(1272, 100)
        Me.Panel_TPR.TabIndex = 62
        Me.Panel_TPR.Visible = False
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Silver
        Me.Label74.Location = New System.Drawing.Point(962, 5)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(1, 90)
        Me.Label74.TabIndex = 51
        Me.Label74.Text = "Label74"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.ForeColor = System.Drawing.Color.DimGray
        Me.Label73.Location = New System.Drawing.Point(756, 85)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(54, 13)
        Me.Label73.TabIndex = 50
        Me.Label73.Text = "контроль"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.DimGray
        Me.Label72.Location = New System.Drawing.Point(250, 84)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(54, 13)
        Me.Label72.TabIndex = 45
        Me.Label72.Text = "редактор"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Silver
        Me.Label66.Location = New System.Drawing.Point(403, 4)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(1, 72)
        Me.Label66.TabIndex = 33
        Me.Label66.Text = "Label66"
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Silver
        Me.Label71.Location = New System.Drawing.Point(159, 4)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(1, 72)
        Me.Label71.TabIndex = 39
        Me.Label71.Text = "Label71"
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Silver
        Me.Label70.Location = New System.Drawing.Point(493, 4)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(1, 90)
        Me.Label70.TabIndex = 38
        Me.Label70.Text = "Label70"
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.Color.Silver
        Me.Label69.Location = New System.Drawing.Point(584, 4)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(1, 90)
        Me.Label69.TabIndex = 37
        Me.Label69.Text = "Label69"
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Silver
        Me.Label68.Location = New System.Drawing.Point(837, 4)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(1, 72)
        Me.Label68.TabIndex = 36
        Me.Label68.Text = "Label68"
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label67.Location = New System.Drawing.Point(3, 79)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(1920, 1)
        Me.Label67.TabIndex = 35
        Me.Label67.Text = "Label67"
        Me.Label67.Visible = False
        '
        'Panel_SET
        '
        Me.Panel_SET.BackColor = System.Drawing.Color.Transparent
        Me.Panel_SET.Controls.Add(Me.cbtnboxAUTOSM)
        Me.Panel_SET.Controls.Add(Me.btnSETprint)
        Me.Panel_SET.Controls.Add(Me.Label91)
        Me.Panel_SET.Controls.Add(Me.PanelSet_dop)
        Me.Panel_SET.Controls.Add(Me.btnSet_dop)
        Me.Panel_SET.Controls.Add(Me.cbtnboxEdit)
        Me.Panel_SET.Controls.Add(Me.Label98)
        Me.Panel_SET.Controls.Add(Me.cbtnSV1)
        Me.Panel_SET.Controls.Add(Me.cbtnboxNSmena)
        Me.Panel_SET.Controls.Add(Me.Label96)
        Me.Panel_SET.Controls.Add(Me.Panel4)
        Me.Panel_SET.Controls.Add(Me.Label95)
        Me.Panel_SET.Controls.Add(Me.Label93)
        Me.Panel_SET.Controls.Add(Me.PanelFormat)
        Me.Panel_SET.Controls.Add(Me.Label89)
        Me.Panel_SET.Controls.Add(Me.Label88)
        Me.Panel_SET.Controls.Add(Me.PanelVID)
        Me.Panel_SET.Controls.Add(Me.cbtn_TK_set)
        Me.Panel_SET.Controls.Add(Me.Label90)
        Me.Panel_SET.Controls.Add(Me.Label87)
        Me.Panel_SET.Controls.Add(Me.cbtnboxM)
        Me.Panel_SET.Controls.Add(Me.cbtnboxWHL)
        Me.Panel_SET.Controls.Add(Me.cbtnboxVid1)
        Me.Panel_SET.Controls.Add(Me.cbtnboxATP)
        Me.Panel_SET.Controls.Add(Me.rbtnNo)
        Me.Panel_SET.Controls.Add(Me.rbtnLastSave)
        Me.Panel_SET.Controls.Add(Me.rbtnTekMonth)
        Me.Panel_SET.Controls.Add(Me.Label82)
        Me.Panel_SET.Controls.Add(Me.Label85)
        Me.Panel_SET.Controls.Add(Me.Label86)
        Me.Panel_SET.Location = New System.Drawing.Point(313, 26)
        Me.Panel_SET.Name = "Panel_SET"
        Me.Panel_SET.Size = New System.Drawing.Size(81, 100)
        Me.Panel_SET.TabIndex = 64
        Me.Panel_SET.Visible = False
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Silver
        Me.Label91.Location = New System.Drawing.Point(143, 5)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(1, 90)
        Me.Label91.TabIndex = 109
        Me.Label91.Text = "Label91"
        '
        'PanelSet_dop
        '
        Me.PanelSet_dop.Controls.Add(Me.btnSetSaveS)
        Me.PanelSet_dop.Controls.Add(Me.btnCOLORs)
        Me.PanelSet_dop.Controls.Add(Me.Label97)
        Me.PanelSet_dop.Controls.Add(Me.btnCOLOR)
        Me.PanelSet_dop.Controls.Add(Me.btnSetSAVE)
        Me.PanelSet_dop.Location = New System.Drawing.Point(983, 0)
        Me.PanelSet_dop.Name = "PanelSet_dop"
        Me.PanelSet_dop.Size = New System.Drawing.Size(243, 100)
        Me.PanelSet_dop.TabIndex = 128
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Silver
        Me.Label97.Location = New System.Drawing.Point(0, 4)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(1, 90)
        Me.Label97.TabIndex = 125
        Me.Label97.Text = "Label97"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.DimGray
        Me.Label98.Location = New System.Drawing.Point(918, 83)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(42, 13)
        Me.Label98.TabIndex = 125
        Me.Label98.Text = "прочее"
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Silver
        Me.Label96.Location = New System.Drawing.Point(906, 4)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(1, 90)
        Me.Label96.TabIndex = 121
        Me.Label96.Text = "Label96"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
    End Sub
End Class
