Partial Class RegelFenster
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegelFenster))
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(540, 87)
        Me.GroupBox2.TabIndex = 171
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Viererpasch"
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(84, 61)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 178
        Me.PictureBox14.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(58, 61)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 177
        Me.PictureBox13.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(32, 61)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 176
        Me.PictureBox12.TabStop = False
        '
        'Label432
        '
        Me.Label432.AutoSize = True
        Me.Label432.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label432.ForeColor = System.Drawing.Color.Black
        Me.Label432.Location = New System.Drawing.Point(136, 61)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(94, 20)
        Me.Label432.TabIndex = 175
        Me.Label432.Text = "= 17 Punkte"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(110, 61)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 174
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(6, 61)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 173
        Me.PictureBox11.TabStop = False
        '
        'Label433
        '
        Me.Label433.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label433.ForeColor = System.Drawing.Color.Black
        Me.Label433.Location = New System.Drawing.Point(6, 18)
        Me.Label433.Name = "Label433"
        Me.Label433.Size = New System.Drawing.Size(528, 40)
        Me.Label433.TabIndex = 169
        Me.Label433.Text = "Mindestens vier gleiche Zahlen. Auch hier werden alle Augen des Wurfes zusammenge" &
    "zählt."
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox1.Controls.Add(Me.Label431)
        Me.GroupBox1.Controls.Add(Me.PictureBox9)
        Me.GroupBox1.Controls.Add(Me.PictureBox8)
        Me.GroupBox1.Controls.Add(Me.PictureBox7)
        Me.GroupBox1.Controls.Add(Me.PictureBox6)
        Me.GroupBox1.Controls.Add(Me.PictureBox5)
        Me.GroupBox1.Controls.Add(Me.Label429)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox1.Location = New System.Drawing.Point(6, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(540, 87)
        Me.GroupBox1.TabIndex = 170
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dreierpasch"
        '
        'Label431
        '
        Me.Label431.AutoSize = True
        Me.Label431.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label431.ForeColor = System.Drawing.Color.Black
        Me.Label431.Location = New System.Drawing.Point(136, 61)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(94, 20)
        Me.Label431.TabIndex = 175
        Me.Label431.Text = "= 22 Punkte"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(110, 61)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 174
        Me.PictureBox9.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(84, 61)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 173
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(58, 61)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 172
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(32, 61)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 171
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(6, 61)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 170
        Me.PictureBox5.TabStop = False
        '
        'Label429
        '
        Me.Label429.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label429.ForeColor = System.Drawing.Color.Black
        Me.Label429.Location = New System.Drawing.Point(6, 18)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(528, 40)
        Me.Label429.TabIndex = 169
        Me.Label429.Text = "Mindestens drei gleiche Zahlen. Alle Augen des Wurfes (nicht nur die der gleichen " &
    "Zahlen) werden zusammengezählt."
        '
        'Label430
        '
        Me.Label430.AutoSize = True
        Me.Label430.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label430.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label430.Location = New System.Drawing.Point(6, 3)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(444, 20)
        Me.Label430.TabIndex = 169
        Me.Label430.Text = "Im unteren Teil sind die Kästchen für die Sonderwürfe:"
        '
        'TabPage43
        '
        Me.TabPage43.Controls.Add(Me.GroupBox8)
        Me.TabPage43.Controls.Add(Me.GroupBox7)
        Me.TabPage43.Controls.Add(Me.GroupBox6)
        Me.TabPage43.Controls.Add(Me.GroupBox5)
        Me.TabPage43.Location = New System.Drawing.Point(4, 22)
        Me.TabPage43.Name = "TabPage43"
        Me.TabPage43.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage43.Size = New System.Drawing.Size(552, 511)
        Me.TabPage43.TabIndex = 42
        Me.TabPage43.Text = "Seite 43"
        Me.TabPage43.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox8.Controls.Add(Me.Label442)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.DarkGreen
        Me.GroupBox8.Location = New System.Drawing.Point(6, 285)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(540, 187)
        Me.GroupBox8.TabIndex = 177
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Beispiel"
        '
        'Label442
        '
        Me.Label442.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label442.ForeColor = System.Drawing.Color.Black
        Me.Label442.Location = New System.Drawing.Point(6, 18)
        Me.Label442.Name = "Label442"
        Me.Label442.Size = New System.Drawing.Size(528, 160)
        Me.Label442.TabIndex = 169
        Me.Label442.Text = resources.GetString("Label442.Text")
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox7.Controls.Add(Me.Label443)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox7.Location = New System.Drawing.Point(6, 172)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(540, 107)
        Me.GroupBox7.TabIndex = 176
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Chance"
        '
        'Label443
        '
        Me.Label443.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label443.ForeColor = System.Drawing.Color.Black
        Me.Label443.Location = New System.Drawing.Point(6, 18)
        Me.Label443.Name = "Label443"
        Me.Label443.Size = New System.Drawing.Size(528, 80)
        Me.Label443.TabIndex = 169
        Me.Label443.Text = "Gibt dem Spieler die Möglichkeit, einen missglückten Wurf, der keine Bedingung er" &
    "füllt, trotzdem als Punkte in seinem Chancefeld gutschreiben zu lassen. Alle Aug" &
    "en des Wurfes werden zusammenaddiert."
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox6.Controls.Add(Me.PictureBox34)
        Me.GroupBox6.Controls.Add(Me.PictureBox33)
        Me.GroupBox6.Controls.Add(Me.PictureBox32)
        Me.GroupBox6.Controls.Add(Me.PictureBox30)
        Me.GroupBox6.Controls.Add(Me.PictureBox31)
        Me.GroupBox6.Controls.Add(Me.Label440)
        Me.GroupBox6.Controls.Add(Me.Label441)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox6.Location = New System.Drawing.Point(6, 99)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(540, 67)
        Me.GroupBox6.TabIndex = 175
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Kniffel"
        '
        'PictureBox34
        '
        Me.PictureBox34.Image = CType(resources.GetObject("PictureBox34.Image"), System.Drawing.Image)
        Me.PictureBox34.Location = New System.Drawing.Point(110, 41)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 187
        Me.PictureBox34.TabStop = False
        '
        'PictureBox33
        '
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(84, 41)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 186
        Me.PictureBox33.TabStop = False
        '
        'PictureBox32
        '
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox32.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(58, 41)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 185
        Me.PictureBox32.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(32, 41)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 184
        Me.PictureBox30.TabStop = False
        '
        'PictureBox31
        '
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(6, 41)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 183
        Me.PictureBox31.TabStop = False
        '
        'Label440
        '
        Me.Label440.AutoSize = True
        Me.Label440.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label440.ForeColor = System.Drawing.Color.Black
        Me.Label440.Location = New System.Drawing.Point(136, 41)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(94, 20)
        Me.Label440.TabIndex = 175
        Me.Label440.Text = "= 50 Punkte"
        '
        'Label441
        '
        Me.Label441.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label441.ForeColor = System.Drawing.Color.Black
        Me.Label441.Location = New System.Drawing.Point(6, 18)
        Me.Label441.Name = "Label441"
        Me.Label441.Size = New System.Drawing.Size(528, 20)
        Me.Label441.TabIndex = 169
        Me.Label441.Text = "5 gleiche Zahlen. Ein Kniffel bringt 50 Punkte."
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox5.Controls.Add(Me.PictureBox25)
        Me.GroupBox5.Controls.Add(Me.PictureBox29)
        Me.GroupBox5.Controls.Add(Me.PictureBox26)
        Me.GroupBox5.Controls.Add(Me.PictureBox27)
        Me.GroupBox5.Controls.Add(Me.PictureBox28)
        Me.GroupBox5.Controls.Add(Me.Label438)
        Me.GroupBox5.Controls.Add(Me.Label439)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(540, 87)
        Me.GroupBox5.TabIndex = 174
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Große Straße"
        '
        'PictureBox25
        '
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(110, 61)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 182
        Me.PictureBox25.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox29.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(84, 61)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 183
        Me.PictureBox29.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(58, 61)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 181
        Me.PictureBox26.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(32, 61)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 178
        Me.PictureBox27.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(6, 61)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 177
        Me.PictureBox28.TabStop = False
        '
        'Label438
        '
        Me.Label438.AutoSize = True
        Me.Label438.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label438.ForeColor = System.Drawing.Color.Black
        Me.Label438.Location = New System.Drawing.Point(136, 61)
        Me.Label438.Name = "Label438"
        Me.Label438.Size = New System.Drawing.Size(94, 20)
        Me.Label438.TabIndex = 175
        Me.Label438.Text = "= 40 Punkte"
        '
        'Label439
        '
        Me.Label439.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label439.ForeColor = System.Drawing.Color.Black
        Me.Label439.Location = New System.Drawing.Point(6, 18)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(528, 40)
        Me.Label439.TabIndex = 169
        Me.Label439.Text = "Eine Folge von fünf aufeinander folgenden Würfeln (z. B. 2, 3, 4, 5, 6). Eine Groß" &
    "e Straße bringt 40 Punkte."
        '
        'TabPage44
        '
        Me.TabPage44.Controls.Add(Me.Label450)
        Me.TabPage44.Controls.Add(Me.Label451)
        Me.TabPage44.Controls.Add(Me.Label449)
        Me.TabPage44.Controls.Add(Me.Label448)
        Me.TabPage44.Controls.Add(Me.Label446)
        Me.TabPage44.Controls.Add(Me.Label447)
        Me.TabPage44.Controls.Add(Me.Label444)
        Me.TabPage44.Controls.Add(Me.Label445)
        Me.TabPage44.Location = New System.Drawing.Point(4, 22)
        Me.TabPage44.Name = "TabPage44"
        Me.TabPage44.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage44.Size = New System.Drawing.Size(552, 511)
        Me.TabPage44.TabIndex = 43
        Me.TabPage44.Text = "Seite 44"
        Me.TabPage44.UseVisualStyleBackColor = True
        '
        'Label450
        '
        Me.Label450.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label450.Location = New System.Drawing.Point(6, 363)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(540, 140)
        Me.Label450.TabIndex = 176
        Me.Label450.Text = resources.GetString("Label450.Text")
        '
        'Label451
        '
        Me.Label451.AutoSize = True
        Me.Label451.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label451.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label451.Location = New System.Drawing.Point(6, 343)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(232, 20)
        Me.Label451.TabIndex = 175
        Me.Label451.Text = "Kniffel für 50 Zusatzpunkte:"
        '
        'Label449
        '
        Me.Label449.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label449.Location = New System.Drawing.Point(6, 203)
        Me.Label449.Name = "Label449"
        Me.Label449.Size = New System.Drawing.Size(540, 140)
        Me.Label449.TabIndex = 174
        Me.Label449.Text = resources.GetString("Label449.Text")
        '
        'Label448
        '
        Me.Label448.AutoSize = True
        Me.Label448.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label448.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label448.Location = New System.Drawing.Point(6, 183)
        Me.Label448.Name = "Label448"
        Me.Label448.Size = New System.Drawing.Size(142, 20)
        Me.Label448.TabIndex = 173
        Me.Label448.Text = "Kniffel als Joker:"
        '
        'Label446
        '
        Me.Label446.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label446.Location = New System.Drawing.Point(6, 123)
        Me.Label446.Name = "Label446"
        Me.Label446.Size = New System.Drawing.Size(540, 60)
        Me.Label446.TabIndex = 172
        Me.Label446.Text = "Für jeden zweiten und weiteren Kniffel eines Spielers hat er zwei Möglichkeiten:"
        '
        'Label447
        '
        Me.Label447.AutoSize = True
        Me.Label447.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label447.ForeColor = System.Drawing.Color.Violet
        Me.Label447.Location = New System.Drawing.Point(6, 103)
        Me.Label447.Name = "Label447"
        Me.Label447.Size = New System.Drawing.Size(228, 20)
        Me.Label447.TabIndex = 171
        Me.Label447.Text = "Zweiter, dritter usw. Kniffel:"
        '
        'Label444
        '
        Me.Label444.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label444.Location = New System.Drawing.Point(6, 23)
        Me.Label444.Name = "Label444"
        Me.Label444.Size = New System.Drawing.Size(540, 80)
        Me.Label444.TabIndex = 170
        Me.Label444.Text = "Um den Bonus von 35 Punkten zu bekommen, müssen die Spieler mindestens 63 Punkte " &
    "im gesamten oberen Teil zusammenaddiert erreichen."
        '
        'Label445
        '
        Me.Label445.AutoSize = True
        Me.Label445.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label445.ForeColor = System.Drawing.Color.Violet
        Me.Label445.Location = New System.Drawing.Point(6, 3)
        Me.Label445.Name = "Label445"
        Me.Label445.Size = New System.Drawing.Size(60, 20)
        Me.Label445.TabIndex = 169
        Me.Label445.Text = "Bonus"
        '
        'TabPage45
        '
        Me.TabPage45.Controls.Add(Me.Label467)
        Me.TabPage45.Controls.Add(Me.Label468)
        Me.TabPage45.Controls.Add(Me.Label469)
        Me.TabPage45.Controls.Add(Me.Label470)
        Me.TabPage45.Controls.Add(Me.Label471)
        Me.TabPage45.Controls.Add(Me.Label465)
        Me.TabPage45.Controls.Add(Me.Label466)
        Me.TabPage45.Controls.Add(Me.Label464)
        Me.TabPage45.Controls.Add(Me.Label463)
        Me.TabPage45.Controls.Add(Me.Label457)
        Me.TabPage45.Controls.Add(Me.Label458)
        Me.TabPage45.Controls.Add(Me.Label459)
        Me.TabPage45.Controls.Add(Me.Label460)
        Me.TabPage45.Controls.Add(Me.Label461)
        Me.TabPage45.Controls.Add(Me.Label462)
        Me.TabPage45.Controls.Add(Me.Label454)
        Me.TabPage45.Controls.Add(Me.Label455)
        Me.TabPage45.Controls.Add(Me.Label456)
        Me.TabPage45.Controls.Add(Me.Label452)
        Me.TabPage45.Controls.Add(Me.Label453)
        Me.TabPage45.Location = New System.Drawing.Point(4, 22)
        Me.TabPage45.Name = "TabPage45"
        Me.TabPage45.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage45.Size = New System.Drawing.Size(552, 511)
        Me.TabPage45.TabIndex = 44
        Me.TabPage45.Text = "Seite 45"
        Me.TabPage45.UseVisualStyleBackColor = True
        '
        'Label467
        '
        Me.Label467.BackColor = System.Drawing.Color.White
        Me.Label467.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label467.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label467.ForeColor = System.Drawing.Color.Black
        Me.Label467.Location = New System.Drawing.Point(315, 447)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(31, 42)
        Me.Label467.TabIndex = 298
        Me.Label467.Text = "48"
        Me.Label467.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label468
        '
        Me.Label468.BackColor = System.Drawing.Color.White
        Me.Label468.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label468.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label468.ForeColor = System.Drawing.Color.Black
        Me.Label468.Location = New System.Drawing.Point(296, 447)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(21, 42)
        Me.Label468.TabIndex = 297
        Me.Label468.Text = "="
        Me.Label468.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label469
        '
        Me.Label469.BackColor = System.Drawing.Color.White
        Me.Label469.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label469.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label469.ForeColor = System.Drawing.Color.Black
        Me.Label469.Location = New System.Drawing.Point(96, 447)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(200, 42)
        Me.Label469.TabIndex = 296
        Me.Label469.Text = "Der Spieler entscheidet sich für Multiplikation"
        Me.Label469.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label470
        '
        Me.Label470.BackColor = System.Drawing.Color.White
        Me.Label470.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label470.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label470.ForeColor = System.Drawing.Color.Black
        Me.Label470.Location = New System.Drawing.Point(75, 447)
        Me.Label470.Name = "Label470"
        Me.Label470.Size = New System.Drawing.Size(21, 42)
        Me.Label470.TabIndex = 295
        Me.Label470.Text = "6"
        Me.Label470.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label471
        '
        Me.Label471.BackColor = System.Drawing.Color.White
        Me.Label471.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label471.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label471.ForeColor = System.Drawing.Color.Black
        Me.Label471.Location = New System.Drawing.Point(6, 447)
        Me.Label471.Name = "Label471"
        Me.Label471.Size = New System.Drawing.Size(69, 42)
        Me.Label471.TabIndex = 294
        Me.Label471.Text = "3. Wurf"
        Me.Label471.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label465
        '
        Me.Label465.BackColor = System.Drawing.Color.White
        Me.Label465.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label465.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label465.ForeColor = System.Drawing.Color.Black
        Me.Label465.Location = New System.Drawing.Point(315, 405)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(31, 42)
        Me.Label465.TabIndex = 293
        Me.Label465.Text = "8"
        Me.Label465.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label466
        '
        Me.Label466.BackColor = System.Drawing.Color.White
        Me.Label466.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label466.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label466.ForeColor = System.Drawing.Color.Black
        Me.Label466.Location = New System.Drawing.Point(296, 405)
        Me.Label466.Name = "Label466"
        Me.Label466.Size = New System.Drawing.Size(21, 42)
        Me.Label466.TabIndex = 292
        Me.Label466.Text = "="
        Me.Label466.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label464
        '
        Me.Label464.BackColor = System.Drawing.Color.White
        Me.Label464.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label464.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label464.ForeColor = System.Drawing.Color.Black
        Me.Label464.Location = New System.Drawing.Point(315, 363)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(31, 42)
        Me.Label464.TabIndex = 291
        Me.Label464.Text = "3"
        Me.Label464.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label463
        '
        Me.Label463.BackColor = System.Drawing.Color.White
        Me.Label463.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label463.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label463.ForeColor = System.Drawing.Color.Black
        Me.Label463.Location = New System.Drawing.Point(296, 363)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(21, 42)
        Me.Label463.TabIndex = 290
        Me.Label463.Text = "="
        Me.Label463.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label457
        '
        Me.Label457.BackColor = System.Drawing.Color.White
        Me.Label457.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label457.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label457.ForeColor = System.Drawing.Color.Black
        Me.Label457.Location = New System.Drawing.Point(96, 405)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(200, 42)
        Me.Label457.TabIndex = 289
        Me.Label457.Text = "Der Spieler entscheidet sich für Addition"
        Me.Label457.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label458
        '
        Me.Label458.BackColor = System.Drawing.Color.White
        Me.Label458.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label458.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label458.ForeColor = System.Drawing.Color.Black
        Me.Label458.Location = New System.Drawing.Point(75, 405)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(21, 42)
        Me.Label458.TabIndex = 288
        Me.Label458.Text = "5"
        Me.Label458.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label459
        '
        Me.Label459.BackColor = System.Drawing.Color.White
        Me.Label459.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label459.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label459.ForeColor = System.Drawing.Color.Black
        Me.Label459.Location = New System.Drawing.Point(6, 405)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(69, 42)
        Me.Label459.TabIndex = 287
        Me.Label459.Text = "2. Wurf"
        Me.Label459.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label460
        '
        Me.Label460.BackColor = System.Drawing.Color.White
        Me.Label460.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label460.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label460.ForeColor = System.Drawing.Color.Black
        Me.Label460.Location = New System.Drawing.Point(96, 363)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(200, 42)
        Me.Label460.TabIndex = 286
        Me.Label460.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label461
        '
        Me.Label461.BackColor = System.Drawing.Color.White
        Me.Label461.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label461.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label461.ForeColor = System.Drawing.Color.Black
        Me.Label461.Location = New System.Drawing.Point(75, 363)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(21, 42)
        Me.Label461.TabIndex = 285
        Me.Label461.Text = "3"
        Me.Label461.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label462
        '
        Me.Label462.BackColor = System.Drawing.Color.White
        Me.Label462.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label462.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label462.ForeColor = System.Drawing.Color.Black
        Me.Label462.Location = New System.Drawing.Point(6, 363)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(69, 42)
        Me.Label462.TabIndex = 284
        Me.Label462.Text = "1. Wurf"
        Me.Label462.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label454
        '
        Me.Label454.AutoSize = True
        Me.Label454.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label454.ForeColor = System.Drawing.Color.Orange
        Me.Label454.Location = New System.Drawing.Point(317, 83)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(229, 20)
        Me.Label454.TabIndex = 177
        Me.Label454.Text = "Nur für die besten 5 Spieler"
        '
        'Label455
        '
        Me.Label455.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label455.Location = New System.Drawing.Point(6, 103)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(540, 260)
        Me.Label455.TabIndex = 176
        Me.Label455.Text = resources.GetString("Label455.Text")
        '
        'Label456
        '
        Me.Label456.AutoSize = True
        Me.Label456.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label456.ForeColor = System.Drawing.Color.Green
        Me.Label456.Location = New System.Drawing.Point(6, 83)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(96, 20)
        Me.Label456.TabIndex = 175
        Me.Label456.Text = "Va banque"
        '
        'Label452
        '
        Me.Label452.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label452.Location = New System.Drawing.Point(6, 23)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(540, 60)
        Me.Label452.TabIndex = 174
        Me.Label452.Text = "Das Spiel endet, sobald das letzte Kästchen beim letzten Spieler ausgefüllt ist. N" &
    "un werden alle Punkte (Boni nicht vergessen) zusammengerechnet." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label453
        '
        Me.Label453.AutoSize = True
        Me.Label453.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label453.ForeColor = System.Drawing.Color.Violet
        Me.Label453.Location = New System.Drawing.Point(6, 3)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(89, 20)
        Me.Label453.TabIndex = 173
        Me.Label453.Text = "Spielende"
        '
        'TabPage46
        '
        Me.TabPage46.Controls.Add(Me.Label486)
        Me.TabPage46.Controls.Add(Me.Label487)
        Me.TabPage46.Controls.Add(Me.Label483)
        Me.TabPage46.Controls.Add(Me.Label484)
        Me.TabPage46.Controls.Add(Me.Label485)
        Me.TabPage46.Controls.Add(Me.Label482)
        Me.TabPage46.Controls.Add(Me.Label477)
        Me.TabPage46.Controls.Add(Me.Label478)
        Me.TabPage46.Controls.Add(Me.Label479)
        Me.TabPage46.Controls.Add(Me.Label480)
        Me.TabPage46.Controls.Add(Me.Label481)
        Me.TabPage46.Controls.Add(Me.Label472)
        Me.TabPage46.Controls.Add(Me.Label473)
        Me.TabPage46.Controls.Add(Me.Label474)
        Me.TabPage46.Controls.Add(Me.Label475)
        Me.TabPage46.Controls.Add(Me.Label476)
        Me.TabPage46.Location = New System.Drawing.Point(4, 22)
        Me.TabPage46.Name = "TabPage46"
        Me.TabPage46.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage46.Size = New System.Drawing.Size(552, 511)
        Me.TabPage46.TabIndex = 45
        Me.TabPage46.Text = "Seite 46"
        Me.TabPage46.UseVisualStyleBackColor = True
        '
        'Label486
        '
        Me.Label486.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label486.Location = New System.Drawing.Point(6, 427)
        Me.Label486.Name = "Label486"
        Me.Label486.Size = New System.Drawing.Size(540, 80)
        Me.Label486.TabIndex = 314
        Me.Label486.Text = resources.GetString("Label486.Text")
        '
        'Label487
        '
        Me.Label487.AutoSize = True
        Me.Label487.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label487.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label487.Location = New System.Drawing.Point(6, 407)
        Me.Label487.Name = "Label487"
        Me.Label487.Size = New System.Drawing.Size(77, 20)
        Me.Label487.TabIndex = 313
        Me.Label487.Text = "Ein Paar"
        '
        'Label483
        '
        Me.Label483.AutoSize = True
        Me.Label483.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label483.ForeColor = System.Drawing.Color.Orange
        Me.Label483.Location = New System.Drawing.Point(317, 267)
        Me.Label483.Name = "Label483"
        Me.Label483.Size = New System.Drawing.Size(229, 20)
        Me.Label483.TabIndex = 312
        Me.Label483.Text = "Nur für die besten 5 Spieler"
        '
        'Label484
        '
        Me.Label484.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label484.Location = New System.Drawing.Point(6, 287)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(540, 120)
        Me.Label484.TabIndex = 311
        Me.Label484.Text = resources.GetString("Label484.Text")
        '
        'Label485
        '
        Me.Label485.AutoSize = True
        Me.Label485.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label485.ForeColor = System.Drawing.Color.Green
        Me.Label485.Location = New System.Drawing.Point(6, 267)
        Me.Label485.Name = "Label485"
        Me.Label485.Size = New System.Drawing.Size(106, 20)
        Me.Label485.TabIndex = 310
        Me.Label485.Text = "Würfelpoker"
        '
        'Label482
        '
        Me.Label482.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label482.Location = New System.Drawing.Point(6, 107)
        Me.Label482.Name = "Label482"
        Me.Label482.Size = New System.Drawing.Size(540, 160)
        Me.Label482.TabIndex = 309
        Me.Label482.Text = resources.GetString("Label482.Text")
        '
        'Label477
        '
        Me.Label477.BackColor = System.Drawing.Color.White
        Me.Label477.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label477.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label477.ForeColor = System.Drawing.Color.Black
        Me.Label477.Location = New System.Drawing.Point(315, 45)
        Me.Label477.Name = "Label477"
        Me.Label477.Size = New System.Drawing.Size(31, 42)
        Me.Label477.TabIndex = 308
        Me.Label477.Text = "44"
        Me.Label477.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label478
        '
        Me.Label478.BackColor = System.Drawing.Color.White
        Me.Label478.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label478.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label478.ForeColor = System.Drawing.Color.Black
        Me.Label478.Location = New System.Drawing.Point(296, 45)
        Me.Label478.Name = "Label478"
        Me.Label478.Size = New System.Drawing.Size(21, 42)
        Me.Label478.TabIndex = 307
        Me.Label478.Text = "="
        Me.Label478.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label479
        '
        Me.Label479.BackColor = System.Drawing.Color.White
        Me.Label479.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label479.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label479.ForeColor = System.Drawing.Color.Black
        Me.Label479.Location = New System.Drawing.Point(96, 45)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(200, 42)
        Me.Label479.TabIndex = 306
        Me.Label479.Text = "Nun muss automatisch subtrahiert werden"
        Me.Label479.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label480
        '
        Me.Label480.BackColor = System.Drawing.Color.White
        Me.Label480.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label480.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label480.ForeColor = System.Drawing.Color.Black
        Me.Label480.Location = New System.Drawing.Point(75, 45)
        Me.Label480.Name = "Label480"
        Me.Label480.Size = New System.Drawing.Size(21, 42)
        Me.Label480.TabIndex = 305
        Me.Label480.Text = "4"
        Me.Label480.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label481
        '
        Me.Label481.BackColor = System.Drawing.Color.White
        Me.Label481.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label481.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label481.ForeColor = System.Drawing.Color.Black
        Me.Label481.Location = New System.Drawing.Point(6, 45)
        Me.Label481.Name = "Label481"
        Me.Label481.Size = New System.Drawing.Size(69, 42)
        Me.Label481.TabIndex = 304
        Me.Label481.Text = "5. Wurf"
        Me.Label481.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label472
        '
        Me.Label472.BackColor = System.Drawing.Color.White
        Me.Label472.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label472.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label472.ForeColor = System.Drawing.Color.Black
        Me.Label472.Location = New System.Drawing.Point(315, 3)
        Me.Label472.Name = "Label472"
        Me.Label472.Size = New System.Drawing.Size(31, 42)
        Me.Label472.TabIndex = 303
        Me.Label472.Text = "48"
        Me.Label472.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label473
        '
        Me.Label473.BackColor = System.Drawing.Color.White
        Me.Label473.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label473.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label473.ForeColor = System.Drawing.Color.Black
        Me.Label473.Location = New System.Drawing.Point(296, 3)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(21, 42)
        Me.Label473.TabIndex = 302
        Me.Label473.Text = "="
        Me.Label473.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label474
        '
        Me.Label474.BackColor = System.Drawing.Color.White
        Me.Label474.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label474.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label474.ForeColor = System.Drawing.Color.Black
        Me.Label474.Location = New System.Drawing.Point(96, 3)
        Me.Label474.Name = "Label474"
        Me.Label474.Size = New System.Drawing.Size(200, 42)
        Me.Label474.TabIndex = 301
        Me.Label474.Text = "Der Spieler lässt dividieren"
        Me.Label474.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label475
        '
        Me.Label475.BackColor = System.Drawing.Color.White
        Me.Label475.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label475.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label475.ForeColor = System.Drawing.Color.Black
        Me.Label475.Location = New System.Drawing.Point(75, 3)
        Me.Label475.Name = "Label475"
        Me.Label475.Size = New System.Drawing.Size(21, 42)
        Me.Label475.TabIndex = 300
        Me.Label475.Text = "1"
        Me.Label475.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label476
        '
        Me.Label476.BackColor = System.Drawing.Color.White
        Me.Label476.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label476.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label476.ForeColor = System.Drawing.Color.Black
        Me.Label476.Location = New System.Drawing.Point(6, 3)
        Me.Label476.Name = "Label476"
        Me.Label476.Size = New System.Drawing.Size(69, 42)
        Me.Label476.TabIndex = 299
        Me.Label476.Text = "4. Wurf"
        Me.Label476.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage47
        '
        Me.TabPage47.Controls.Add(Me.Label502)
        Me.TabPage47.Controls.Add(Me.Label497)
        Me.TabPage47.Controls.Add(Me.Label488)
        Me.TabPage47.Controls.Add(Me.Label498)
        Me.TabPage47.Controls.Add(Me.Label495)
        Me.TabPage47.Controls.Add(Me.Label496)
        Me.TabPage47.Controls.Add(Me.Label493)
        Me.TabPage47.Controls.Add(Me.Label494)
        Me.TabPage47.Controls.Add(Me.Label491)
        Me.TabPage47.Controls.Add(Me.Label492)
        Me.TabPage47.Controls.Add(Me.Label489)
        Me.TabPage47.Controls.Add(Me.Label490)
        Me.TabPage47.Location = New System.Drawing.Point(4, 22)
        Me.TabPage47.Name = "TabPage47"
        Me.TabPage47.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage47.Size = New System.Drawing.Size(552, 511)
        Me.TabPage47.TabIndex = 46
        Me.TabPage47.Text = "Seite 47"
        Me.TabPage47.UseVisualStyleBackColor = True
        '
        'Label502
        '
        Me.Label502.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label502.Location = New System.Drawing.Point(6, 383)
        Me.Label502.Name = "Label502"
        Me.Label502.Size = New System.Drawing.Size(540, 60)
        Me.Label502.TabIndex = 328
        Me.Label502.Text = "Vier Würfel mit gleicher Augenzahl und ein anderer Wert. Bei gleichen Vierlingen " &
    "entscheidet der ""tote"" Würfel."
        '
        'Label497
        '
        Me.Label497.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label497.Location = New System.Drawing.Point(6, 3)
        Me.Label497.Name = "Label497"
        Me.Label497.Size = New System.Drawing.Size(540, 40)
        Me.Label497.TabIndex = 326
        Me.Label497.Text = "dritthöchste Würfel."
        '
        'Label488
        '
        Me.Label488.Location = New System.Drawing.Point(0, 0)
        Me.Label488.Name = "Label488"
        Me.Label488.Size = New System.Drawing.Size(100, 23)
        Me.Label488.TabIndex = 327
        '
        'Label498
        '
        Me.Label498.AutoSize = True
        Me.Label498.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label498.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label498.Location = New System.Drawing.Point(6, 363)
        Me.Label498.Name = "Label498"
        Me.Label498.Size = New System.Drawing.Size(69, 20)
        Me.Label498.TabIndex = 324
        Me.Label498.Text = "Vierling"
        '
        'Label495
        '
        Me.Label495.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label495.Location = New System.Drawing.Point(6, 303)
        Me.Label495.Name = "Label495"
        Me.Label495.Size = New System.Drawing.Size(540, 60)
        Me.Label495.TabIndex = 323
        Me.Label495.Text = "Ein Drilling und ein Paar. Bei gleichwertigen Drillingen entscheidet der Wert des" &
    " Paares."
        '
        'Label496
        '
        Me.Label496.AutoSize = True
        Me.Label496.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label496.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label496.Location = New System.Drawing.Point(6, 283)
        Me.Label496.Name = "Label496"
        Me.Label496.Size = New System.Drawing.Size(95, 20)
        Me.Label496.TabIndex = 322
        Me.Label496.Text = "Full House"
        '
        'Label493
        '
        Me.Label493.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label493.Location = New System.Drawing.Point(6, 223)
        Me.Label493.Name = "Label493"
        Me.Label493.Size = New System.Drawing.Size(540, 60)
        Me.Label493.TabIndex = 321
        Me.Label493.Text = "Fünf Würfel mit aufsteigenden Augenwerten. 2-3-4-5-6 ist höher als 1-2-3-4-5."
        '
        'Label494
        '
        Me.Label494.AutoSize = True
        Me.Label494.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label494.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label494.Location = New System.Drawing.Point(6, 203)
        Me.Label494.Name = "Label494"
        Me.Label494.Size = New System.Drawing.Size(64, 20)
        Me.Label494.TabIndex = 320
        Me.Label494.Text = "Straße"
        '
        'Label491
        '
        Me.Label491.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label491.Location = New System.Drawing.Point(6, 143)
        Me.Label491.Name = "Label491"
        Me.Label491.Size = New System.Drawing.Size(540, 60)
        Me.Label491.TabIndex = 319
        Me.Label491.Text = "Drei Würfel mit gleicher Augenzahl und zwei Würfel mit anderen Werten. Bei gleich" &
    "en Drillingen entscheiden wieder die „toten"" Würfel."
        '
        'Label492
        '
        Me.Label492.AutoSize = True
        Me.Label492.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label492.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label492.Location = New System.Drawing.Point(6, 123)
        Me.Label492.Name = "Label492"
        Me.Label492.Size = New System.Drawing.Size(64, 20)
        Me.Label492.TabIndex = 318
        Me.Label492.Text = "Drilling"
        '
        'Label489
        '
        Me.Label489.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label489.Location = New System.Drawing.Point(6, 63)
        Me.Label489.Name = "Label489"
        Me.Label489.Size = New System.Drawing.Size(540, 60)
        Me.Label489.TabIndex = 317
        Me.Label489.Text = "Zweimal zwei Würfel mit gleicher Augenzahl und ein anderer Wert. Haben zwei Spiel" &
    "er zwei gleiche Paare, entscheidet der „tote"" Würfel."
        '
        'Label490
        '
        Me.Label490.AutoSize = True
        Me.Label490.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label490.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label490.Location = New System.Drawing.Point(6, 43)
        Me.Label490.Name = "Label490"
        Me.Label490.Size = New System.Drawing.Size(98, 20)
        Me.Label490.TabIndex = 316
        Me.Label490.Text = "Zwei Paare"
        '
        'TabPage48
        '
        Me.TabPage48.Controls.Add(Me.Label506)
        Me.TabPage48.Controls.Add(Me.Label503)
        Me.TabPage48.Controls.Add(Me.Label504)
        Me.TabPage48.Controls.Add(Me.Label505)
        Me.TabPage48.Controls.Add(Me.Label501)
        Me.TabPage48.Controls.Add(Me.Label499)
        Me.TabPage48.Controls.Add(Me.Label500)
        Me.TabPage48.Location = New System.Drawing.Point(4, 22)
        Me.TabPage48.Name = "TabPage48"
        Me.TabPage48.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage48.Size = New System.Drawing.Size(552, 511)
        Me.TabPage48.TabIndex = 47
        Me.TabPage48.Text = "Seite 48"
        Me.TabPage48.UseVisualStyleBackColor = True
        '
        'Label506
        '
        Me.Label506.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label506.Location = New System.Drawing.Point(6, 303)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(540, 120)
        Me.Label506.TabIndex = 332
        Me.Label506.Text = "Dreimal 2 = 200 Punkte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dreimal 3 = 300 Punkte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dreimal 4 = 400 Punkte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dreimal 5 = 500 Punkte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dreimal 6 = 600 Punkte" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dreimal 1 = 1000 Punkte"
        '
        'Label503
        '
        Me.Label503.AutoSize = True
        Me.Label503.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label503.ForeColor = System.Drawing.Color.Orange
        Me.Label503.Location = New System.Drawing.Point(439, 183)
        Me.Label503.Name = "Label503"
        Me.Label503.Size = New System.Drawing.Size(107, 20)
        Me.Label503.TabIndex = 331
        Me.Label503.Text = "Ab 2 Spieler"
        '
        'Label504
        '
        Me.Label504.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label504.Location = New System.Drawing.Point(6, 203)
        Me.Label504.Name = "Label504"
        Me.Label504.Size = New System.Drawing.Size(540, 100)
        Me.Label504.TabIndex = 330
        Me.Label504.Text = resources.GetString("Label504.Text")
        '
        'Label505
        '
        Me.Label505.AutoSize = True
        Me.Label505.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label505.ForeColor = System.Drawing.Color.Green
        Me.Label505.Location = New System.Drawing.Point(6, 183)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(115, 20)
        Me.Label505.TabIndex = 329
        Me.Label505.Text = "Zehntausend"
        '
        'Label501
        '
        Me.Label501.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label501.Location = New System.Drawing.Point(6, 63)
        Me.Label501.Name = "Label501"
        Me.Label501.Size = New System.Drawing.Size(540, 120)
        Me.Label501.TabIndex = 328
        Me.Label501.Text = resources.GetString("Label501.Text")
        '
        'Label499
        '
        Me.Label499.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label499.Location = New System.Drawing.Point(6, 23)
        Me.Label499.Name = "Label499"
        Me.Label499.Size = New System.Drawing.Size(540, 40)
        Me.Label499.TabIndex = 327
        Me.Label499.Text = "Fünf Würfel mit gleicher Augenzahl."
        '
        'Label500
        '
        Me.Label500.AutoSize = True
        Me.Label500.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label500.ForeColor = System.Drawing.Color.DarkViolet
        Me.Label500.Location = New System.Drawing.Point(6, 3)
        Me.Label500.Name = "Label500"
        Me.Label500.Size = New System.Drawing.Size(74, 20)
        Me.Label500.TabIndex = 326
        Me.Label500.Text = "Fünfling"
        '
        'TabPage49
        '
        Me.TabPage49.Controls.Add(Me.Label513)
        Me.TabPage49.Controls.Add(Me.Label514)
        Me.TabPage49.Controls.Add(Me.Label515)
        Me.TabPage49.Controls.Add(Me.Label508)
        Me.TabPage49.Controls.Add(Me.Label509)
        Me.TabPage49.Controls.Add(Me.Label510)
        Me.TabPage49.Controls.Add(Me.PictureBox35)
        Me.TabPage49.Controls.Add(Me.Label511)
        Me.TabPage49.Controls.Add(Me.Label507)
        Me.TabPage49.Location = New System.Drawing.Point(4, 22)
        Me.TabPage49.Name = "TabPage49"
        Me.TabPage49.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage49.Size = New System.Drawing.Size(552, 511)
        Me.TabPage49.TabIndex = 48
        Me.TabPage49.Text = "Seite 49"
        Me.TabPage49.UseVisualStyleBackColor = True
        '
        'Label513
        '
        Me.Label513.AutoSize = True
        Me.Label513.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label513.ForeColor = System.Drawing.Color.Orange
        Me.Label513.Location = New System.Drawing.Point(439, 303)
        Me.Label513.Name = "Label513"
        Me.Label513.Size = New System.Drawing.Size(107, 20)
        Me.Label513.TabIndex = 339
        Me.Label513.Text = "Ab 2 Spieler"
        '
        'Label514
        '
        Me.Label514.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label514.Location = New System.Drawing.Point(6, 323)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(540, 100)
        Me.Label514.TabIndex = 338
        Me.Label514.Text = resources.GetString("Label514.Text")
        '
        'Label515
        '
        Me.Label515.AutoSize = True
        Me.Label515.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label515.ForeColor = System.Drawing.Color.Green
        Me.Label515.Location = New System.Drawing.Point(6, 303)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(124, 20)
        Me.Label515.TabIndex = 337
        Me.Label515.Text = "Dreimal Pasch"
        '
        'Label508
        '
        Me.Label508.AutoSize = True
        Me.Label508.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label508.ForeColor = System.Drawing.Color.Orange
        Me.Label508.Location = New System.Drawing.Point(439, 163)
        Me.Label508.Name = "Label508"
        Me.Label508.Size = New System.Drawing.Size(107, 20)
        Me.Label508.TabIndex = 336
        Me.Label508.Text = "Ab 2 Spieler"
        '
        'Label509
        '
        Me.Label509.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label509.Location = New System.Drawing.Point(6, 183)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(540, 120)
        Me.Label509.TabIndex = 335
        Me.Label509.Text = resources.GetString("Label509.Text")
        '
        'Label510
        '
        Me.Label510.AutoSize = True
        End Sub

End Class
