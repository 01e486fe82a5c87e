Partial Class RegelFenster
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegelFenster))
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Orange
        Me.Label141.Location = New System.Drawing.Point(439, 103)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(107, 20)
        Me.Label141.TabIndex = 127
        Me.Label141.Text = "Ab 2 Spieler"
        '
        'Label142
        '
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(6, 123)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(540, 120)
        Me.Label142.TabIndex = 126
        Me.Label142.Text = resources.GetString("Label142.Text")
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Green
        Me.Label143.Location = New System.Drawing.Point(6, 103)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(155, 20)
        Me.Label143.TabIndex = 125
        Me.Label143.Text = "Gestrichene Zwölf"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.Orange
        Me.Label138.Location = New System.Drawing.Point(439, 3)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(107, 20)
        Me.Label138.TabIndex = 124
        Me.Label138.Text = "Ab 2 Spieler"
        '
        'Label139
        '
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(6, 23)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(540, 80)
        Me.Label139.TabIndex = 123
        Me.Label139.Text = "Die Rundenzahl wird festgelegt. Dann würfelt man reihum. Gezählt wird nur die 5 (" &
    "das Händchen) als 5 Augen. Ein Fünfer-Pasch gilt als 5 x 5 = 25 Augen. Der Spiel" &
    "er mit den meisten Punkten gewinnt."
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Green
        Me.Label140.Location = New System.Drawing.Point(6, 3)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(91, 20)
        Me.Label140.TabIndex = 122
        Me.Label140.Text = "Händchen"
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Label157)
        Me.TabPage15.Controls.Add(Me.Label158)
        Me.TabPage15.Controls.Add(Me.Label159)
        Me.TabPage15.Controls.Add(Me.Label154)
        Me.TabPage15.Controls.Add(Me.Label155)
        Me.TabPage15.Controls.Add(Me.Label156)
        Me.TabPage15.Controls.Add(Me.Label151)
        Me.TabPage15.Controls.Add(Me.Label152)
        Me.TabPage15.Controls.Add(Me.Label153)
        Me.TabPage15.Controls.Add(Me.Label150)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(552, 511)
        Me.TabPage15.TabIndex = 14
        Me.TabPage15.Text = "Seite 15"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Orange
        Me.Label157.Location = New System.Drawing.Point(439, 383)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(107, 20)
        Me.Label157.TabIndex = 142
        Me.Label157.Text = "Ab 2 Spieler"
        '
        'Label158
        '
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(3, 403)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(540, 80)
        Me.Label158.TabIndex = 141
        Me.Label158.Text = "Die Rundenzahl festlegen und reihum würfeln. Nur die Paschwürfe werden gewertet. " &
    "Gewonnen hat, wer mit Paschwürfen die höchste Summe erreicht."
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.Green
        Me.Label159.Location = New System.Drawing.Point(3, 383)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(140, 20)
        Me.Label159.TabIndex = 140
        Me.Label159.Text = "Einfacher Pasch"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.Orange
        Me.Label154.Location = New System.Drawing.Point(439, 203)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(107, 20)
        Me.Label154.TabIndex = 139
        Me.Label154.Text = "Ab 2 Spieler"
        '
        'Label155
        '
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(3, 223)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(540, 160)
        Me.Label155.TabIndex = 138
        Me.Label155.Text = resources.GetString("Label155.Text")
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.Green
        Me.Label156.Location = New System.Drawing.Point(3, 203)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(124, 20)
        Me.Label156.TabIndex = 137
        Me.Label156.Text = "Dufte Hundert"
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.Orange
        Me.Label151.Location = New System.Drawing.Point(317, 43)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(229, 20)
        Me.Label151.TabIndex = 136
        Me.Label151.Text = "Nur für die besten 6 Spieler"
        '
        'Label152
        '
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.Location = New System.Drawing.Point(6, 63)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(540, 140)
        Me.Label152.TabIndex = 135
        Me.Label152.Text = resources.GetString("Label152.Text")
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.Green
        Me.Label153.Location = New System.Drawing.Point(6, 43)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(106, 20)
        Me.Label153.TabIndex = 134
        Me.Label153.Text = "Glückspeter"
        '
        'Label150
        '
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(6, 3)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(540, 40)
        Me.Label150.TabIndex = 133
        Me.Label150.Text = "versetzt hat, scheidet aus. Wer als Letzter übrig bleibt, hat gewonnen."
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.Label163)
        Me.TabPage16.Controls.Add(Me.Label164)
        Me.TabPage16.Controls.Add(Me.Label165)
        Me.TabPage16.Controls.Add(Me.Label160)
        Me.TabPage16.Controls.Add(Me.Label161)
        Me.TabPage16.Controls.Add(Me.Label162)
        Me.TabPage16.Location = New System.Drawing.Point(4, 22)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage16.Size = New System.Drawing.Size(552, 511)
        Me.TabPage16.TabIndex = 15
        Me.TabPage16.Text = "Seite 16"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.Orange
        Me.Label163.Location = New System.Drawing.Point(439, 263)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(107, 20)
        Me.Label163.TabIndex = 142
        Me.Label163.Text = "Ab 2 Spieler"
        '
        'Label164
        '
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(6, 283)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(540, 200)
        Me.Label164.TabIndex = 141
        Me.Label164.Text = resources.GetString("Label164.Text")
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.Green
        Me.Label165.Location = New System.Drawing.Point(6, 263)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(58, 20)
        Me.Label165.TabIndex = 140
        Me.Label165.Text = "Pasch"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.Orange
        Me.Label160.Location = New System.Drawing.Point(317, 3)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(229, 20)
        Me.Label160.TabIndex = 139
        Me.Label160.Text = "Nur für die besten 4 Spieler"
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(6, 23)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(540, 240)
        Me.Label161.TabIndex = 138
        Me.Label161.Text = resources.GetString("Label161.Text")
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.Green
        Me.Label162.Location = New System.Drawing.Point(6, 3)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(96, 20)
        Me.Label162.TabIndex = 137
        Me.Label162.Text = "Plus-Minus"
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.Label172)
        Me.TabPage17.Controls.Add(Me.Label173)
        Me.TabPage17.Controls.Add(Me.Label174)
        Me.TabPage17.Controls.Add(Me.Label169)
        Me.TabPage17.Controls.Add(Me.Label170)
        Me.TabPage17.Controls.Add(Me.Label171)
        Me.TabPage17.Controls.Add(Me.Label166)
        Me.TabPage17.Controls.Add(Me.Label167)
        Me.TabPage17.Controls.Add(Me.Label168)
        Me.TabPage17.Location = New System.Drawing.Point(4, 22)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage17.Size = New System.Drawing.Size(552, 511)
        Me.TabPage17.TabIndex = 16
        Me.TabPage17.Text = "Seite 17"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.Orange
        Me.Label172.Location = New System.Drawing.Point(307, 243)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(239, 20)
        Me.Label172.TabIndex = 148
        Me.Label172.Text = "Nur für die besten 11 Spieler"
        '
        'Label173
        '
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(6, 263)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(540, 240)
        Me.Label173.TabIndex = 147
        Me.Label173.Text = resources.GetString("Label173.Text")
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.Color.Green
        Me.Label174.Location = New System.Drawing.Point(6, 243)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(261, 20)
        Me.Label174.TabIndex = 146
        Me.Label174.Text = "Lügenmäxchen-Schummelmaxe"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.Color.Orange
        Me.Label169.Location = New System.Drawing.Point(439, 123)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(107, 20)
        Me.Label169.TabIndex = 145
        Me.Label169.Text = "Ab 2 Spieler"
        '
        'Label170
        '
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(6, 143)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(540, 100)
        Me.Label170.TabIndex = 144
        Me.Label170.Text = resources.GetString("Label170.Text")
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.Color.Green
        Me.Label171.Location = New System.Drawing.Point(6, 123)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(78, 20)
        Me.Label171.TabIndex = 143
        Me.Label171.Text = "Zwillinge"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Orange
        Me.Label166.Location = New System.Drawing.Point(439, 3)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(107, 20)
        Me.Label166.TabIndex = 142
        Me.Label166.Text = "Ab 2 Spieler"
        '
        'Label167
        '
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.Location = New System.Drawing.Point(6, 23)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(540, 100)
        Me.Label167.TabIndex = 141
        Me.Label167.Text = resources.GetString("Label167.Text")
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.Green
        Me.Label168.Location = New System.Drawing.Point(6, 3)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(101, 20)
        Me.Label168.TabIndex = 140
        Me.Label168.Text = "Malnehmen"
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.Label175)
        Me.TabPage18.Location = New System.Drawing.Point(4, 22)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage18.Size = New System.Drawing.Size(552, 511)
        Me.TabPage18.TabIndex = 17
        Me.TabPage18.Text = "Seite 18"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'Label175
        '
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(6, 3)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(540, 500)
        Me.Label175.TabIndex = 148
        Me.Label175.Text = resources.GetString("Label175.Text")
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.Label187)
        Me.TabPage19.Controls.Add(Me.Label188)
        Me.TabPage19.Controls.Add(Me.Label189)
        Me.TabPage19.Controls.Add(Me.Label184)
        Me.TabPage19.Controls.Add(Me.Label185)
        Me.TabPage19.Controls.Add(Me.Label186)
        Me.TabPage19.Controls.Add(Me.Label181)
        Me.TabPage19.Controls.Add(Me.Label182)
        Me.TabPage19.Controls.Add(Me.Label183)
        Me.TabPage19.Controls.Add(Me.PictureBox3)
        Me.TabPage19.Controls.Add(Me.Label180)
        Me.TabPage19.Controls.Add(Me.Label177)
        Me.TabPage19.Controls.Add(Me.Label178)
        Me.TabPage19.Controls.Add(Me.Label179)
        Me.TabPage19.Controls.Add(Me.Label176)
        Me.TabPage19.Location = New System.Drawing.Point(4, 22)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(552, 511)
        Me.TabPage19.TabIndex = 18
        Me.TabPage19.Text = "Seite 19"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Orange
        Me.Label187.Location = New System.Drawing.Point(439, 443)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(107, 20)
        Me.Label187.TabIndex = 163
        Me.Label187.Text = "Ab 2 Spieler"
        '
        'Label188
        '
        Me.Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.Location = New System.Drawing.Point(6, 463)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(540, 40)
        Me.Label188.TabIndex = 162
        Me.Label188.Text = resources.GetString("Label188.Text")
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.Color.Green
        Me.Label189.Location = New System.Drawing.Point(6, 443)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(120, 20)
        Me.Label189.TabIndex = 161
        Me.Label189.Text = "Um den Stern"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.Orange
        Me.Label184.Location = New System.Drawing.Point(439, 363)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(107, 20)
        Me.Label184.TabIndex = 160
        Me.Label184.Text = "Ab 2 Spieler"
        '
        'Label185
        '
        Me.Label185.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.Location = New System.Drawing.Point(6, 383)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(540, 60)
        Me.Label185.TabIndex = 159
        Me.Label185.Text = "Jeder darf dreimal würfeln. Nur die Einsen (die „Sterne"") werden gezählt. Wer di" &
    "e meisten „Sterne"" würfeln konnte, gewinnt."
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.Color.Green
        Me.Label186.Location = New System.Drawing.Point(6, 363)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(126, 20)
        Me.Label186.TabIndex = 158
        Me.Label186.Text = "Sterne würfeln"
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.Orange
        Me.Label181.Location = New System.Drawing.Point(439, 263)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(107, 20)
        Me.Label181.TabIndex = 157
        Me.Label181.Text = "Ab 2 Spieler"
        '
        'Label182
        '
        Me.Label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.Location = New System.Drawing.Point(6, 283)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(540, 80)
        Me.Label182.TabIndex = 156
        Me.Label182.Text = "Bei dieser Variante des vorangehenden Spiels gelten nur die ungeraden Zahlen (1, " &
    "3, 5) und werden addiert. Hier gewinnt der Spieler mit der niedrigsten Summe."
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.Color.Green
        Me.Label183.Location = New System.Drawing.Point(6, 263)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(116, 20)
        Me.Label183.TabIndex = 155
        Me.Label183.Text = "Graue Augen"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(197, 143)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 154
        Me.PictureBox3.TabStop = False
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.Color.DarkRed
        Me.Label180.Location = New System.Drawing.Point(6, 143)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(185, 20)
        Me.Label180.TabIndex = 153
        Me.Label180.Text = "Spiele mit drei Würfel:"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Orange
        Me.Label177.Location = New System.Drawing.Point(439, 183)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(107, 20)
        Me.Label177.TabIndex = 152
        Me.Label177.Text = "Ab 2 Spieler"
        '
        'Label178
        '
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(6, 203)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(540, 60)
        Me.Label178.TabIndex = 151
        Me.Label178.Text = "Reihum wird gewürfelt. Nur die geraden Zahlen (2, 4, 6) gelten und werden zusamme" &
    "ngezählt. Der Spieler mit der höchsten Summe gewinnt."
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.ForeColor = System.Drawing.Color.Green
        Me.Label179.Location = New System.Drawing.Point(6, 183)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(112, 20)
        Me.Label179.TabIndex = 150
        Me.Label179.Text = "Blaue Augen"
        '
        'Label176
        '
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(6, 3)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(540, 140)
        Me.Label176.TabIndex = 149
        Me.Label176.Text = resources.GetString("Label176.Text")
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.Label194)
        Me.TabPage20.Controls.Add(Me.Label195)
        Me.TabPage20.Controls.Add(Me.Label196)
        Me.TabPage20.Controls.Add(Me.Label191)
        Me.TabPage20.Controls.Add(Me.Label192)
        Me.TabPage20.Controls.Add(Me.Label193)
        Me.TabPage20.Controls.Add(Me.Label190)
        Me.TabPage20.Location = New System.Drawing.Point(4, 22)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage20.Size = New System.Drawing.Size(552, 511)
        Me.TabPage20.TabIndex = 19
        Me.TabPage20.Text = "Seite 20"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.Orange
        Me.Label194.Location = New System.Drawing.Point(317, 423)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(229, 20)
        Me.Label194.TabIndex = 169
        Me.Label194.Text = "Nur für die besten 5 Spieler"
        '
        'Label195
        '
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(6, 443)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(540, 60)
        Me.Label195.TabIndex = 168
        Me.Label195.Text = resources.GetString("Label195.Text")
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.Green
        Me.Label196.Location = New System.Drawing.Point(6, 423)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(129, 20)
        Me.Label196.TabIndex = 167
        Me.Label196.Text = "Einundzwanzig"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.Orange
        Me.Label191.Location = New System.Drawing.Point(439, 103)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(107, 20)
        Me.Label191.TabIndex = 166
        Me.Label191.Text = "Ab 2 Spieler"
        '
        'Label192
        '
        Me.Label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.Location = New System.Drawing.Point(6, 123)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(540, 300)
        Me.Label192.TabIndex = 165
        Me.Label192.Text = resources.GetString("Label192.Text")
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.Color.Green
        Me.Label193.Location = New System.Drawing.Point(6, 103)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(134, 20)
        Me.Label193.TabIndex = 164
        Me.Label193.Text = "Fenster würfeln"
        '
        'Label190
        '
        Me.Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.Location = New System.Drawing.Point(6, 3)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(540, 100)
        Me.Label190.TabIndex = 163
        Me.Label190.Text = resources.GetString("Label190.Text")
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.Label198)
        Me.TabPage21.Controls.Add(Me.Label199)
        Me.TabPage21.Controls.Add(Me.Label200)
        Me.TabPage21.Controls.Add(Me.Label197)
        Me.TabPage21.Location = New System.Drawing.Point(4, 22)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage21.Size = New System.Drawing.Size(552, 511)
        Me.TabPage21.TabIndex = 20
        Me.TabPage21.Text = "Seite 21"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.ForeColor = System.Drawing.Color.Orange
        Me.Label198.Location = New System.Drawing.Point(307, 43)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(239, 20)
        Me.Label198.TabIndex = 172
        Me.Label198.Text = "Nur für die besten 15 Spieler"
        '
        'Label199
        '
        Me.Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.Location = New System.Drawing.Point(6, 63)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(540, 380)
        Me.Label199.TabIndex = 171
        Me.Label199.Text = resources.GetString("Label199.Text")
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.ForeColor = System.Drawing.Color.Green
        Me.Label200.Location = New System.Drawing.Point(6, 43)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(74, 20)
        Me.Label200.TabIndex = 170
        Me.Label200.Text = "Chicago"
        '
        'Label197
        '
        Me.Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.Location = New System.Drawing.Point(6, 3)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(540, 40)
        Me.Label197.TabIndex = 169
        Me.Label197.Text = "Würfeln und ab der dritten Runde wirft man mit einem Würfel."
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.Label210)
        Me.TabPage22.Controls.Add(Me.Label211)
        Me.TabPage22.Controls.Add(Me.Label212)
        Me.TabPage22.Controls.Add(Me.Label207)
        Me.TabPage22.Controls.Add(Me.Label208)
        Me.TabPage22.Controls.Add(Me.Label209)
        Me.TabPage22.Controls.Add(Me.Label204)
        Me.TabPage22.Controls.Add(Me.Label205)
        Me.TabPage22.Controls.Add(Me.Label206)
        Me.TabPage22.Controls.Add(Me.Label201)
        Me.TabPage22.Controls.Add(Me.Label202)
        Me.TabPage22.Controls.Add(Me.Label203)
        Me.TabPage22.Location = New System.Drawing.Point(4, 22)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage22.Size = New System.Drawing.Size(552, 511)
        Me.TabPage22.TabIndex = 21
        Me.TabPage22.Text = "Seite 22"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.ForeColor = System.Drawing.Color.Orange
        Me.Label210.Location = New System.Drawing.Point(439, 423)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(107, 20)
        Me.Label210.TabIndex = 184
        Me.Label210.Text = "Ab 2 Spieler"
        '
        'Label211
        '
        Me.Label211.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.Location = New System.Drawing.Point(6, 443)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(540, 60)
        Me.Label211.TabIndex = 183
        Me.Label211.Text = "Jeder hat 3 Würfe. Ein Zweierpasch und ein Dreierpasch („Gleichpasch"") werden na" &
    "ch Augen bewertet. 4-3-4 zählen also z.B. 8, 3-3-3 zählen 9, 4-3-2 zählen 0."
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.ForeColor = System.Drawing.Color.Green
        Me.Label212.Location = New System.Drawing.Point(6, 423)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(108, 20)
        Me.Label212.TabIndex = 182
        Me.Label212.Text = "Gleichpasch"
        '
        'Label207
        '
        Me.Label207.AutoSize = True
        Me.Label207.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.ForeColor = System.Drawing.Color.Orange
        Me.Label207.Location = New System.Drawing.Point(439, 323)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(107, 20)
        Me.Label207.TabIndex = 181
        Me.Label207.Text = "Ab 2 Spieler"
        '
        'Label208
        '
        Me.Label208.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.Location = New System.Drawing.Point(6, 343)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(540, 80)
        Me.Label208.TabIndex = 180
        Me.Label208.Text = "Jeder hat 3 Würfe. Gewertet werden nur die Paschzahlen. 5-5 zählen also 5 und 3-3" &
    " zählen 3. Ein Dreierpasch wird jedoch vierfach bewertet. 6-6-6 zählen also 24."
        '
        'Label209
        '
        Me.Label209.AutoSize = True
        Me.Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.ForeColor = System.Drawing.Color.Green
        Me.Label209.Location = New System.Drawing.Point(6, 323)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(58, 20)
        Me.Label209.TabIndex = 179
        Me.Label209.Text = "Pasch"
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.Color.Orange
        Me.Label204.Location = New System.Drawing.Point(439, 163)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(107, 20)
        Me.Label204.TabIndex = 178
        Me.Label204.Text = "Ab 2 Spieler"
        '
        'Label205
        '
        Me.Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.Location = New System.Drawing.Point(6, 183)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(540, 140)
        Me.Label205.TabIndex = 177
        Me.Label205.Text = resources.GetString("Label205.Text")
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.Green
        Me.Label206.Location = New System.Drawing.Point(6, 163)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(100, 20)
        Me.Label206.TabIndex = 176
        Me.Label206.Text = "Sequenzen"
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.ForeColor = System.Drawing.Color.Orange
        Me.Label201.Location = New System.Drawing.Point(307, 3)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(239, 20)
        Me.Label201.TabIndex = 175
        Me.Label201.Text = "Nur für die besten 15 Spieler"
        '
        'Label202
        '
        Me.Label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.Location = New System.Drawing.Point(6, 23)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(540, 140)
        Me.Label202.TabIndex = 174
        Me.Label202.Text = resources.GetString("Label202.Text")
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.Color.Green
        Me.Label203.Location = New System.Drawing.Point(6, 3)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(150, 20)
        Me.Label203.TabIndex = 173
        Me.Label203.Text = "Chicago hoch-tief"
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.Label219)
        Me.TabPage23.Controls.Add(Me.Label220)
        Me.TabPage23.Controls.Add(Me.Label221)
        Me.TabPage23.Controls.Add(Me.Label216)
        Me.TabPage23.Controls.Add(Me.Label217)
        Me.TabPage23.Controls.Add(Me.Label218)
        Me.TabPage23.Controls.Add(Me.Label213)
        Me.TabPage23.Controls.Add(Me.Label214)
        Me.TabPage23.Controls.Add(Me.Label215)
        Me.TabPage23.Location = New System.Drawing.Point(4, 22)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage23.Size = New System.Drawing.Size(552, 511)
        Me.TabPage23.TabIndex = 22
        Me.TabPage23.Text = "Seite 23"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.ForeColor = System.Drawing.Color.Orange
        Me.Label219.Location = New System.Drawing.Point(439, 243)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(107, 20)
        Me.Label219.TabIndex = 187
        Me.Label219.Text = "Ab 2 Spieler"
        '
        'Label220
        '
        Me.Label220.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.Location = New System.Drawing.Point(6, 263)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(540, 200)
        Me.Label220.TabIndex = 186
        Me.Label220.Text = resources.GetString("Label220.Text")
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.ForeColor = System.Drawing.Color.Green
        Me.Label221.Location = New System.Drawing.Point(6, 243)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(207, 20)
        Me.Label221.TabIndex = 185
        Me.Label221.Text = "Streichhölzer auswürfeln"
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.ForeColor = System.Drawing.Color.Orange
        Me.Label216.Location = New System.Drawing.Point(439, 103)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(107, 20)
        Me.Label216.TabIndex = 184
        Me.Label216.Text = "Ab 2 Spieler"
        '
        'Label217
        '
        Me.Label217.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label217.Location = New System.Drawing.Point(6, 123)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(540, 120)
        Me.Label217.TabIndex = 183
        Me.Label217.Text = resources.GetString("Label217.Text")
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label218.ForeColor = System.Drawing.Color.Green
        Me.Label218.Location = New System.Drawing.Point(6, 103)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(107, 20)
        Me.Label218.TabIndex = 182
        Me.Label218.Text = "Rentmeister"
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.ForeColor = System.Drawing.Color.Orange
        Me.Label213.Location = New System.Drawing.Point(439, 3)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(107, 20)
        Me.Label213.TabIndex = 181
        Me.Label213.Text = "Ab 2 Spieler"
        '
        'Label214
        '
        Me.Label214.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label214.Location = New System.Drawing.Point(6, 23)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(540, 80)
        Me.Label214.TabIndex = 180
        Me.Label214.Text = "Ein Würfel wird mit Bleistift grau gefärbt. Jeder Spieler hat einen Wurf. Er addi" &
    "ert dann die Augen der beiden weißen Würfel und multipliziert die Summe mit der " &
    "Augenzahl des grauen Würfels."
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label215.ForeColor = System.Drawing.Color.Green
        Me.Label215.Location = New System.Drawing.Point(6, 3)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(96, 20)
        Me.Label215.TabIndex = 179
        Me.Label215.Text = "Einmaleins"
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.Label225)
        Me.TabPage24.Controls.Add(Me.Label226)
        Me.TabPage24.Controls.Add(Me.Label227)
        Me.TabPage24.Controls.Add(Me.Label222)
        Me.TabPage24.Controls.Add(Me.Label223)
        Me.TabPage24.Controls.Add(Me.Label224)
        Me.TabPage24.Location = New System.Drawing.Point(4, 22)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage24.Size = New System.Drawing.Size(552, 511)
        Me.TabPage24.TabIndex = 23
        Me.TabPage24.Text = "Seite 24"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.ForeColor = System.Drawing.Color.Orange
        Me.Label225.Location = New System.Drawing.Point(439, 203)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(107, 20)
        Me.Label225.TabIndex = 184
        Me.Label225.Text = "Ab 2 Spieler"
        '
        'Label226
        '
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.Location = New System.Drawing.Point(6, 223)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(540, 180)
        Me.Label226.TabIndex = 183
        Me.Label226.Text = resources.GetString("Label226.Text")
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label227.ForeColor = System.Drawing.Color.Green
        Me.Label227.Location = New System.Drawing.Point(6, 203)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(78, 20)
        Me.Label227.TabIndex = 182
        Me.Label227.Text = "Tausend"
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.ForeColor = System.Drawing.Color.Orange
        Me.Label222.Location = New System.Drawing.Point(317, 3)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(229, 20)
        Me.Label222.TabIndex = 178
        Me.Label222.Text = "Nur für die besten 3 Spieler"
        '
        'Label223
        '
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.Location = New System.Drawing.Point(6, 23)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(540, 180)
        Me.Label223.TabIndex = 177
        Me.Label223.Text = resources.GetString("Label223.Text")
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.ForeColor = System.Drawing.Color.Green
        Me.Label224.Location = New System.Drawing.Point(6, 3)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(80, 20)
        Me.Label224.TabIndex = 176
        Me.Label224.Text = "Kleeblatt"
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.Label237)
        Me.TabPage25.Controls.Add(Me.Label238)
        Me.TabPage25.Controls.Add(Me.Label239)
        Me.TabPage25.Controls.Add(Me.Label234)
        Me.TabPage25.Controls.Add(Me.Label235)
        Me.TabPage25.Controls.Add(Me.Label236)
        Me.TabPage25.Controls.Add(Me.Label231)
        Me.TabPage25.Controls.Add(Me.Label232)
        Me.TabPage25.Controls.Add(Me.Label233)
        Me.TabPage25.Controls.Add(Me.Label228)
        Me.TabPage25.Controls.Add(Me.Label229)
        Me.TabPage25.Controls.Add(Me.Label230)
        Me.TabPage25.Location = New System.Drawing.Point(4, 22)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage25.Size = New System.Drawing.Size(552, 511)
        Me.TabPage25.TabIndex = 24
        Me.TabPage25.Text = "Seite 25"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.ForeColor = System.Drawing.Color.Orange
        Me.Label237.Location = New System.Drawing.Point(439, 283)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(107, 20)
        Me.Label237.TabIndex = 196
        Me.Label237.Text = "Ab 2 Spieler"
        '
        'Label238
        '
        Me.Label238.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label238.Location = New System.Drawing.Point(6, 303)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(540, 120)
        Me.Label238.TabIndex = 195
        Me.Label238.Text = resources.GetString("Label238.Text")
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label239.ForeColor = System.Drawing.Color.Green
        Me.Label239.Location = New System.Drawing.Point(6, 283)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(98, 20)
        Me.Label239.TabIndex = 194
        Me.Label239.Text = "Turmbläser"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.ForeColor = System.Drawing.Color.Orange
        Me.Label234.Location = New System.Drawing.Point(439, 203)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(107, 20)
        Me.Label234.TabIndex = 193
        Me.Label234.Text = "Ab 2 Spieler"
        '
        'Label235
        '
        Me.Label235.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label235.Location = New System.Drawing.Point(6, 223)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(540, 60)
        Me.Label235.TabIndex = 192
        Me.Label235.Text = "Eine Variante der beiden vorangehenden Spiele. Die Endzahl ist 88. Alle Sechser-W" &
    "ürfe werden nicht hinzugezählt, sondern abgezogen."
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.ForeColor = System.Drawing.Color.Green
        Me.Label236.Location = New System.Drawing.Point(6, 203)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(109, 20)
        Me.Label236.TabIndex = 191
        Me.Label236.Text = "Faule Sechs"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.ForeColor = System.Drawing.Color.Orange
        Me.Label231.Location = New System.Drawing.Point(439, 103)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(107, 20)
        Me.Label231.TabIndex = 190
        Me.Label231.Text = "Ab 2 Spieler"
        '
        'Label232
        '
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.Location = New System.Drawing.Point(6, 123)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(540, 80)
        Me.Label232.TabIndex = 189
        Me.Label232.Text = "Eine Variante vom Doppelten Lottchen, die vor allem bei größerer Teilnehmerzahl g" &
    "espielt wird. Hierbei kommt es darauf an, die 88 nicht zu erreichen oder zu übers" &
    "chreiten."
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label233.ForeColor = System.Drawing.Color.Green
        Me.Label233.Location = New System.Drawing.Point(6, 103)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(184, 20)
        Me.Label233.TabIndex = 188
        Me.Label233.Text = "Siamesische Zwillinge"
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label228.ForeColor = System.Drawing.Color.Orange
        Me.Label228.Location = New System.Drawing.Point(439, 3)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(107, 20)
        Me.Label228.TabIndex = 187
        Me.Label228.Text = "Ab 2 Spieler"
        '
        'Label229
        '
        Me.Label229.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.Location = New System.Drawing.Point(6, 23)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(540, 80)
        Me.Label229.TabIndex = 186
        Me.Label229.Text = "Reihum wird gewürfelt. Die geworfenen Augenzahlen aller Teilnehmer werden laufend" &
    " addiert. Verloren hat, wer die Zahl 66 erreicht oder überschreitet."
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.ForeColor = System.Drawing.Color.Green
        Me.Label230.Location = New System.Drawing.Point(6, 3)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(167, 20)
        Me.Label230.TabIndex = 185
        Me.Label230.Text = "Doppeltes Lottchen"
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.Label243)
        Me.TabPage26.Controls.Add(Me.Label244)
        Me.TabPage26.Controls.Add(Me.Label245)
        Me.TabPage26.Controls.Add(Me.Label240)
        Me.TabPage26.Controls.Add(Me.Label241)
        Me.TabPage26.Controls.Add(Me.Label242)
        Me.TabPage26.Location = New System.Drawing.Point(4, 22)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage26.Size = New System.Drawing.Size(552, 511)
        Me.TabPage26.TabIndex = 25
        Me.TabPage26.Text = "Seite 26"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label243.ForeColor = System.Drawing.Color.Orange
        Me.Label243.Location = New System.Drawing.Point(439, 123)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(107, 20)
        Me.Label243.TabIndex = 193
        Me.Label243.Text = "Ab 2 Spieler"
        '
        'Label244
        '
        Me.Label244.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.Location = New System.Drawing.Point(6, 143)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(540, 300)
        Me.Label244.TabIndex = 192
        Me.Label244.Text = resources.GetString("Label244.Text")
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label245.ForeColor = System.Drawing.Color.Green
        Me.Label245.Location = New System.Drawing.Point(6, 123)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(115, 20)
        Me.Label245.TabIndex = 191
        Me.Label245.Text = "Familie Meier"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label240.ForeColor = System.Drawing.Color.Orange
        Me.Label240.Location = New System.Drawing.Point(439, 3)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(107, 20)
        Me.Label240.TabIndex = 190
        Me.Label240.Text = "Ab 2 Spieler"
        '
        'Label241
        '
        Me.Label241.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.Location = New System.Drawing.Point(6, 23)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(540, 100)
        Me.Label241.TabIndex = 189
        Me.Label241.Text = resources.GetString("Label241.Text")
        '
        'Label242
        '
        Me.Label242.AutoSize = True
        Me.Label242.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label242.ForeColor = System.Drawing.Color.Green
        Me.Label242.Location = New System.Drawing.Point(6, 3)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(108, 20)
        Me.Label242.TabIndex = 188
        Me.Label242.Text = "Zentavessta"
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.Label255)
        Me.TabPage27.Controls.Add(Me.Label256)
        Me.TabPage27.Controls.Add(Me.Label257)
        Me.TabPage27.Controls.Add(Me.Label252)
        Me.TabPage27.Controls.Add(Me.Label253)
        Me.TabPage27.Controls.Add(Me.Label254)
        Me.TabPage27.Controls.Add(Me.Label249)
        Me.TabPage27.Controls.Add(Me.Label250)
        Me.TabPage27.Controls.Add(Me.Label251)
        Me.TabPage27.Controls.Add(Me.Label246)
        Me.TabPage27.Controls.Add(Me.Label247)
        Me.TabPage27.Controls.Add(Me.Label248)
        Me.TabPage27.Location = New System.Drawing.Point(4, 22)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage27.Size = New System.Drawing.Size(552, 511)
        Me.TabPage27.TabIndex = 26
        Me.TabPage27.Text = "Seite 27"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label255.ForeColor = System.Drawing.Color.Orange
        Me.Label255.Location = New System.Drawing.Point(439, 283)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(107, 20)
        Me.Label255.TabIndex = 202
        Me.Label255.Text = "Ab 2 Spieler"
        '
        'Label256
        '
        Me.Label256.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label256.Location = New System.Drawing.Point(6, 303)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(540, 120)
        Me.Label256.TabIndex = 201
        Me.Label256.Text = resources.GetString("Label256.Text")
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label257.ForeColor = System.Drawing.Color.Green
        Me.Label257.Location = New System.Drawing.Point(6, 283)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(118, 20)
        Me.Label257.TabIndex = 200
        Me.Label257.Text = "Hoch gewinnt"
        '
        'Label252
        '
        Me.Label252.AutoSize = True
        Me.Label252.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label252.ForeColor = System.Drawing.Color.Orange
        Me.Label252.Location = New System.Drawing.Point(439, 183)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(107, 20)
        Me.Label252.TabIndex = 199
        Me.Label252.Text = "Ab 2 Spieler"
        '
        'Label253
        '
        Me.Label253.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
