Partial Class RegelFenster
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegelFenster))
        Me.Label253.Location = New System.Drawing.Point(6, 203)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(540, 80)
        Me.Label253.TabIndex = 198
        Me.Label253.Text = "Jeder hat bis zu 10 Würfe. Es kommt darauf an, möglichst früh mit 3 Würfeln fünf " &
    "Augen zu werfen. Gewonnen hat, wer dies mit den wenigsten Würfen schafft."
        '
        'Label254
        '
        Me.Label254.AutoSize = True
        Me.Label254.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label254.ForeColor = System.Drawing.Color.Green
        Me.Label254.Location = New System.Drawing.Point(6, 183)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(149, 20)
        Me.Label254.TabIndex = 197
        Me.Label254.Text = "Fünf-Finger-Spiel"
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label249.ForeColor = System.Drawing.Color.Orange
        Me.Label249.Location = New System.Drawing.Point(439, 103)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(107, 20)
        Me.Label249.TabIndex = 196
        Me.Label249.Text = "Ab 2 Spieler"
        '
        'Label250
        '
        Me.Label250.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label250.Location = New System.Drawing.Point(6, 123)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(540, 60)
        Me.Label250.TabIndex = 195
        Me.Label250.Text = "Hierbei müssen beim ersten Wurf möglichst oft 6, beim zweiten 4 und beim dritten " &
    "2 geworfen werden, da nur diese Augen zählen."
        '
        'Label251
        '
        Me.Label251.AutoSize = True
        Me.Label251.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label251.ForeColor = System.Drawing.Color.Green
        Me.Label251.Location = New System.Drawing.Point(6, 103)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(172, 20)
        Me.Label251.TabIndex = 194
        Me.Label251.Text = "Gerade und abwärts"
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label246.ForeColor = System.Drawing.Color.Orange
        Me.Label246.Location = New System.Drawing.Point(439, 3)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(107, 20)
        Me.Label246.TabIndex = 193
        Me.Label246.Text = "Ab 2 Spieler"
        '
        'Label247
        '
        Me.Label247.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label247.Location = New System.Drawing.Point(6, 23)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(540, 80)
        Me.Label247.TabIndex = 192
        Me.Label247.Text = "Jeder Spieler hat 3 Würfe. Beim ersten zählen nur Würfel mit 2 Augen, beim zweit" &
    "en solche mit 4 Augen und beim dritten die mit 6 Augen. Die höchste Gesamtaugen" &
    "zahl gewinnt"
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label248.ForeColor = System.Drawing.Color.Green
        Me.Label248.Location = New System.Drawing.Point(6, 3)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(178, 20)
        Me.Label248.TabIndex = 191
        Me.Label248.Text = "Gerade und aufwärts"
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.Label265)
        Me.TabPage28.Controls.Add(Me.Label266)
        Me.TabPage28.Controls.Add(Me.Label267)
        Me.TabPage28.Controls.Add(Me.Label261)
        Me.TabPage28.Controls.Add(Me.Label262)
        Me.TabPage28.Controls.Add(Me.Label263)
        Me.TabPage28.Controls.Add(Me.Label258)
        Me.TabPage28.Controls.Add(Me.Label259)
        Me.TabPage28.Controls.Add(Me.Label260)
        Me.TabPage28.Location = New System.Drawing.Point(4, 22)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage28.Size = New System.Drawing.Size(552, 511)
        Me.TabPage28.TabIndex = 27
        Me.TabPage28.Text = "Seite 28"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label265.ForeColor = System.Drawing.Color.Orange
        Me.Label265.Location = New System.Drawing.Point(439, 123)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(107, 20)
        Me.Label265.TabIndex = 202
        Me.Label265.Text = "Ab 2 Spieler"
        '
        'Label266
        '
        Me.Label266.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label266.Location = New System.Drawing.Point(6, 143)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(540, 120)
        Me.Label266.TabIndex = 201
        Me.Label266.Text = resources.GetString("Label266.Text")
        '
        'Label267
        '
        Me.Label267.AutoSize = True
        Me.Label267.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label267.ForeColor = System.Drawing.Color.Green
        Me.Label267.Location = New System.Drawing.Point(6, 123)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(143, 20)
        Me.Label267.TabIndex = 200
        Me.Label267.Text = "Einer gleich zwei"
        '
        'Label261
        '
        Me.Label261.AutoSize = True
        Me.Label261.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label261.ForeColor = System.Drawing.Color.Orange
        Me.Label261.Location = New System.Drawing.Point(439, 263)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(107, 20)
        Me.Label261.TabIndex = 199
        Me.Label261.Text = "Ab 2 Spieler"
        '
        'Label262
        '
        Me.Label262.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label262.Location = New System.Drawing.Point(6, 283)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(540, 220)
        Me.Label262.TabIndex = 198
        Me.Label262.Text = resources.GetString("Label262.Text")
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label263.ForeColor = System.Drawing.Color.Green
        Me.Label263.Location = New System.Drawing.Point(6, 263)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(166, 20)
        Me.Label263.TabIndex = 197
        Me.Label263.Text = "Eins bis Sechszehn"
        '
        'Label258
        '
        Me.Label258.AutoSize = True
        Me.Label258.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label258.ForeColor = System.Drawing.Color.Orange
        Me.Label258.Location = New System.Drawing.Point(439, 3)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(107, 20)
        Me.Label258.TabIndex = 196
        Me.Label258.Text = "Ab 2 Spieler"
        '
        'Label259
        '
        Me.Label259.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label259.Location = New System.Drawing.Point(6, 23)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(540, 100)
        Me.Label259.TabIndex = 195
        Me.Label259.Text = "Eine Variante, bei der das niedrigste Ergebnis gewinnt." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Beispiel: 5-3-2 = 2 x 3 = 6 : 5 = 1,2" &
    ";" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6-4-3 = 3 x 4 = 12 : 6 = 2,0"
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label260.ForeColor = System.Drawing.Color.Green
        Me.Label260.Location = New System.Drawing.Point(6, 3)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(106, 20)
        Me.Label260.TabIndex = 194
        Me.Label260.Text = "Tief gewinnt"
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.Label268)
        Me.TabPage29.Controls.Add(Me.Label269)
        Me.TabPage29.Controls.Add(Me.Label270)
        Me.TabPage29.Controls.Add(Me.Label264)
        Me.TabPage29.Location = New System.Drawing.Point(4, 22)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage29.Size = New System.Drawing.Size(552, 511)
        Me.TabPage29.TabIndex = 28
        Me.TabPage29.Text = "Seite 29"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label268.ForeColor = System.Drawing.Color.Orange
        Me.Label268.Location = New System.Drawing.Point(439, 203)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(107, 20)
        Me.Label268.TabIndex = 205
        Me.Label268.Text = "Ab 2 Spieler"
        '
        'Label269
        '
        Me.Label269.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label269.Location = New System.Drawing.Point(6, 223)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(540, 260)
        Me.Label269.TabIndex = 204
        Me.Label269.Text = resources.GetString("Label269.Text")
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label270.ForeColor = System.Drawing.Color.Green
        Me.Label270.Location = New System.Drawing.Point(6, 203)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(117, 20)
        Me.Label270.TabIndex = 203
        Me.Label270.Text = "Chicago Nr. 2"
        '
        'Label264
        '
        Me.Label264.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label264.Location = New System.Drawing.Point(6, 3)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(540, 200)
        Me.Label264.TabIndex = 199
        Me.Label264.Text = resources.GetString("Label264.Text")
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.Label295)
        Me.TabPage30.Controls.Add(Me.Label296)
        Me.TabPage30.Controls.Add(Me.Label297)
        Me.TabPage30.Controls.Add(Me.Label292)
        Me.TabPage30.Controls.Add(Me.Label293)
        Me.TabPage30.Controls.Add(Me.Label294)
        Me.TabPage30.Controls.Add(Me.Label289)
        Me.TabPage30.Controls.Add(Me.Label290)
        Me.TabPage30.Controls.Add(Me.Label291)
        Me.TabPage30.Controls.Add(Me.Label286)
        Me.TabPage30.Controls.Add(Me.Label287)
        Me.TabPage30.Controls.Add(Me.Label288)
        Me.TabPage30.Controls.Add(Me.Label283)
        Me.TabPage30.Controls.Add(Me.Label284)
        Me.TabPage30.Controls.Add(Me.Label285)
        Me.TabPage30.Controls.Add(Me.Label280)
        Me.TabPage30.Controls.Add(Me.Label281)
        Me.TabPage30.Controls.Add(Me.Label282)
        Me.TabPage30.Controls.Add(Me.Label279)
        Me.TabPage30.Controls.Add(Me.Label278)
        Me.TabPage30.Controls.Add(Me.Label277)
        Me.TabPage30.Controls.Add(Me.Label276)
        Me.TabPage30.Controls.Add(Me.Label275)
        Me.TabPage30.Controls.Add(Me.Label274)
        Me.TabPage30.Controls.Add(Me.Label271)
        Me.TabPage30.Controls.Add(Me.Label272)
        Me.TabPage30.Controls.Add(Me.Label273)
        Me.TabPage30.Location = New System.Drawing.Point(4, 22)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage30.Size = New System.Drawing.Size(552, 511)
        Me.TabPage30.TabIndex = 29
        Me.TabPage30.Text = "Seite 30"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'Label295
        '
        Me.Label295.BackColor = System.Drawing.Color.White
        Me.Label295.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label295.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label295.ForeColor = System.Drawing.Color.Black
        Me.Label295.Location = New System.Drawing.Point(345, 477)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(49, 22)
        Me.Label295.TabIndex = 232
        Me.Label295.Text = "6"
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.BackColor = System.Drawing.Color.White
        Me.Label296.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label296.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label296.ForeColor = System.Drawing.Color.Black
        Me.Label296.Location = New System.Drawing.Point(171, 477)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(174, 22)
        Me.Label296.TabIndex = 231
        Me.Label296.Text = "Hausnummer über 600"
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.BackColor = System.Drawing.Color.White
        Me.Label297.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label297.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label297.ForeColor = System.Drawing.Color.Black
        Me.Label297.Location = New System.Drawing.Point(6, 477)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(165, 22)
        Me.Label297.TabIndex = 230
        Me.Label297.Text = "Von 6-6-5 bis 6-1-1"
        '
        'Label292
        '
        Me.Label292.BackColor = System.Drawing.Color.White
        Me.Label292.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label292.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label292.ForeColor = System.Drawing.Color.Black
        Me.Label292.Location = New System.Drawing.Point(345, 455)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(49, 22)
        Me.Label292.TabIndex = 229
        Me.Label292.Text = "7"
        '
        'Label293
        '
        Me.Label293.BackColor = System.Drawing.Color.White
        Me.Label293.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label293.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label293.ForeColor = System.Drawing.Color.Black
        Me.Label293.Location = New System.Drawing.Point(171, 455)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(174, 22)
        Me.Label293.TabIndex = 228
        Me.Label293.Text = "Bauer Mecke"
        '
        'Label294
        '
        Me.Label294.BackColor = System.Drawing.Color.White
        Me.Label294.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label294.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label294.ForeColor = System.Drawing.Color.Black
        Me.Label294.Location = New System.Drawing.Point(6, 455)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(165, 22)
        Me.Label294.TabIndex = 227
        Me.Label294.Text = "1-1-1"
        '
        'Label289
        '
        Me.Label289.BackColor = System.Drawing.Color.White
        Me.Label289.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label289.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label289.ForeColor = System.Drawing.Color.Black
        Me.Label289.Location = New System.Drawing.Point(345, 433)
        Me.Label289.Name = "Label289"
        Me.Label289.Size = New System.Drawing.Size(49, 22)
        Me.Label289.TabIndex = 226
        Me.Label289.Text = "8"
        '
        'Label290
        '
        Me.Label290.BackColor = System.Drawing.Color.White
        Me.Label290.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label290.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label290.ForeColor = System.Drawing.Color.Black
        Me.Label290.Location = New System.Drawing.Point(171, 433)
        Me.Label290.Name = "Label290"
        Me.Label290.Size = New System.Drawing.Size(174, 22)
        Me.Label290.TabIndex = 225
        Me.Label290.Text = "Onkel Fritz"
        '
        'Label291
        '
        Me.Label291.BackColor = System.Drawing.Color.White
        Me.Label291.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label291.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.ForeColor = System.Drawing.Color.Black
        Me.Label291.Location = New System.Drawing.Point(6, 433)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(165, 22)
        Me.Label291.TabIndex = 224
        Me.Label291.Text = "2-2-2"
        '
        'Label286
        '
        Me.Label286.BackColor = System.Drawing.Color.White
        Me.Label286.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label286.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label286.ForeColor = System.Drawing.Color.Black
        Me.Label286.Location = New System.Drawing.Point(345, 411)
        Me.Label286.Name = "Label286"
        Me.Label286.Size = New System.Drawing.Size(49, 22)
        Me.Label286.TabIndex = 223
        Me.Label286.Text = "9"
        '
        'Label287
        '
        Me.Label287.BackColor = System.Drawing.Color.White
        Me.Label287.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label287.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label287.ForeColor = System.Drawing.Color.Black
        Me.Label287.Location = New System.Drawing.Point(171, 411)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(174, 22)
        Me.Label287.TabIndex = 222
        Me.Label287.Text = "Lehrer Lämpel"
        '
        'Label288
        '
        Me.Label288.BackColor = System.Drawing.Color.White
        Me.Label288.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label288.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label288.ForeColor = System.Drawing.Color.Black
        Me.Label288.Location = New System.Drawing.Point(6, 411)
        Me.Label288.Name = "Label288"
        Me.Label288.Size = New System.Drawing.Size(165, 22)
        Me.Label288.TabIndex = 221
        Me.Label288.Text = "3-3-3"
        '
        'Label283
        '
        Me.Label283.BackColor = System.Drawing.Color.White
        Me.Label283.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label283.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label283.ForeColor = System.Drawing.Color.Black
        Me.Label283.Location = New System.Drawing.Point(345, 389)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(49, 22)
        Me.Label283.TabIndex = 220
        Me.Label283.Text = "10"
        '
        'Label284
        '
        Me.Label284.BackColor = System.Drawing.Color.White
        Me.Label284.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label284.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label284.ForeColor = System.Drawing.Color.Black
        Me.Label284.Location = New System.Drawing.Point(171, 389)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(174, 22)
        Me.Label284.TabIndex = 219
        Me.Label284.Text = "Meister Böck"
        '
        'Label285
        '
        Me.Label285.BackColor = System.Drawing.Color.White
        Me.Label285.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label285.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label285.ForeColor = System.Drawing.Color.Black
        Me.Label285.Location = New System.Drawing.Point(6, 389)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(165, 22)
        Me.Label285.TabIndex = 218
        Me.Label285.Text = "4-4-4"
        '
        'Label280
        '
        Me.Label280.BackColor = System.Drawing.Color.White
        Me.Label280.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label280.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label280.ForeColor = System.Drawing.Color.Black
        Me.Label280.Location = New System.Drawing.Point(345, 367)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(49, 22)
        Me.Label280.TabIndex = 217
        Me.Label280.Text = "11"
        '
        'Label281
        '
        Me.Label281.BackColor = System.Drawing.Color.White
        Me.Label281.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label281.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label281.ForeColor = System.Drawing.Color.Black
        Me.Label281.Location = New System.Drawing.Point(171, 367)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(174, 22)
        Me.Label281.TabIndex = 216
        Me.Label281.Text = "Witwe Bolte"
        '
        'Label282
        '
        Me.Label282.BackColor = System.Drawing.Color.White
        Me.Label282.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label282.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label282.ForeColor = System.Drawing.Color.Black
        Me.Label282.Location = New System.Drawing.Point(6, 367)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(165, 22)
        Me.Label282.TabIndex = 215
        Me.Label282.Text = "5-5-5"
        '
        'Label279
        '
        Me.Label279.BackColor = System.Drawing.Color.White
        Me.Label279.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label279.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label279.ForeColor = System.Drawing.Color.Black
        Me.Label279.Location = New System.Drawing.Point(345, 345)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(49, 22)
        Me.Label279.TabIndex = 214
        Me.Label279.Text = "12"
        '
        'Label278
        '
        Me.Label278.BackColor = System.Drawing.Color.White
        Me.Label278.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label278.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label278.ForeColor = System.Drawing.Color.Black
        Me.Label278.Location = New System.Drawing.Point(171, 345)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(174, 22)
        Me.Label278.TabIndex = 213
        Me.Label278.Text = "Max und Moritz"
        '
        'Label277
        '
        Me.Label277.BackColor = System.Drawing.Color.White
        Me.Label277.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label277.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label277.ForeColor = System.Drawing.Color.Black
        Me.Label277.Location = New System.Drawing.Point(6, 345)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(165, 22)
        Me.Label277.TabIndex = 212
        Me.Label277.Text = "6-6-6"
        '
        'Label276
        '
        Me.Label276.AutoSize = True
        Me.Label276.BackColor = System.Drawing.Color.Gray
        Me.Label276.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label276.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label276.ForeColor = System.Drawing.Color.Black
        Me.Label276.Location = New System.Drawing.Point(345, 323)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(49, 22)
        Me.Label276.TabIndex = 211
        Me.Label276.Text = "Wert"
        '
        'Label275
        '
        Me.Label275.BackColor = System.Drawing.Color.Gray
        Me.Label275.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label275.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label275.ForeColor = System.Drawing.Color.Black
        Me.Label275.Location = New System.Drawing.Point(171, 323)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(174, 22)
        Me.Label275.TabIndex = 210
        Me.Label275.Text = "Bezeichnung"
        '
        'Label274
        '
        Me.Label274.BackColor = System.Drawing.Color.Gray
        Me.Label274.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label274.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label274.ForeColor = System.Drawing.Color.Black
        Me.Label274.Location = New System.Drawing.Point(6, 323)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(165, 22)
        Me.Label274.TabIndex = 209
        Me.Label274.Text = "Kombination"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label271.ForeColor = System.Drawing.Color.Orange
        Me.Label271.Location = New System.Drawing.Point(439, 3)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(107, 20)
        Me.Label271.TabIndex = 208
        Me.Label271.Text = "Ab 2 Spieler"
        '
        'Label272
        '
        Me.Label272.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label272.Location = New System.Drawing.Point(6, 23)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(540, 300)
        Me.Label272.TabIndex = 207
        Me.Label272.Text = resources.GetString("Label272.Text")
        '
        'Label273
        '
        Me.Label273.AutoSize = True
        Me.Label273.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label273.ForeColor = System.Drawing.Color.Green
        Me.Label273.Location = New System.Drawing.Point(6, 3)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(130, 20)
        Me.Label273.TabIndex = 206
        Me.Label273.Text = "Max und Moritz"
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.Label298)
        Me.TabPage31.Controls.Add(Me.Label301)
        Me.TabPage31.Controls.Add(Me.Label302)
        Me.TabPage31.Controls.Add(Me.Label303)
        Me.TabPage31.Controls.Add(Me.Label304)
        Me.TabPage31.Controls.Add(Me.Label305)
        Me.TabPage31.Controls.Add(Me.Label306)
        Me.TabPage31.Controls.Add(Me.Label307)
        Me.TabPage31.Controls.Add(Me.Label308)
        Me.TabPage31.Controls.Add(Me.Label309)
        Me.TabPage31.Controls.Add(Me.Label310)
        Me.TabPage31.Controls.Add(Me.Label311)
        Me.TabPage31.Controls.Add(Me.Label312)
        Me.TabPage31.Controls.Add(Me.Label313)
        Me.TabPage31.Controls.Add(Me.Label314)
        Me.TabPage31.Controls.Add(Me.Label315)
        Me.TabPage31.Location = New System.Drawing.Point(4, 22)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage31.Size = New System.Drawing.Size(552, 511)
        Me.TabPage31.TabIndex = 30
        Me.TabPage31.Text = "Seite 31"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'Label298
        '
        Me.Label298.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label298.Location = New System.Drawing.Point(6, 133)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(540, 340)
        Me.Label298.TabIndex = 242
        Me.Label298.Text = resources.GetString("Label298.Text")
        '
        'Label301
        '
        Me.Label301.BackColor = System.Drawing.Color.White
        Me.Label301.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label301.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label301.ForeColor = System.Drawing.Color.Black
        Me.Label301.Location = New System.Drawing.Point(345, 91)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(49, 22)
        Me.Label301.TabIndex = 241
        Me.Label301.Text = "2"
        '
        'Label302
        '
        Me.Label302.BackColor = System.Drawing.Color.White
        Me.Label302.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label302.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label302.ForeColor = System.Drawing.Color.Black
        Me.Label302.Location = New System.Drawing.Point(171, 91)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(174, 22)
        Me.Label302.TabIndex = 240
        Me.Label302.Text = "Hausnummer über 200"
        '
        'Label303
        '
        Me.Label303.BackColor = System.Drawing.Color.White
        Me.Label303.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label303.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label303.ForeColor = System.Drawing.Color.Black
        Me.Label303.Location = New System.Drawing.Point(6, 91)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(165, 22)
        Me.Label303.TabIndex = 239
        Me.Label303.Text = "Von 2-2-1 bis 2-1-1"
        '
        'Label304
        '
        Me.Label304.BackColor = System.Drawing.Color.White
        Me.Label304.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label304.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label304.ForeColor = System.Drawing.Color.Black
        Me.Label304.Location = New System.Drawing.Point(345, 69)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(49, 22)
        Me.Label304.TabIndex = 238
        Me.Label304.Text = "3"
        '
        'Label305
        '
        Me.Label305.BackColor = System.Drawing.Color.White
        Me.Label305.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label305.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label305.ForeColor = System.Drawing.Color.Black
        Me.Label305.Location = New System.Drawing.Point(171, 69)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(174, 22)
        Me.Label305.TabIndex = 237
        Me.Label305.Text = "Hausnummer über 300"
        '
        'Label306
        '
        Me.Label306.BackColor = System.Drawing.Color.White
        Me.Label306.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label306.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label306.ForeColor = System.Drawing.Color.Black
        Me.Label306.Location = New System.Drawing.Point(6, 69)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(165, 22)
        Me.Label306.TabIndex = 236
        Me.Label306.Text = "Von 3-3-2 bis 3-1-1"
        '
        'Label307
        '
        Me.Label307.BackColor = System.Drawing.Color.White
        Me.Label307.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label307.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label307.ForeColor = System.Drawing.Color.Black
        Me.Label307.Location = New System.Drawing.Point(345, 47)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(49, 22)
        Me.Label307.TabIndex = 235
        Me.Label307.Text = "4"
        '
        'Label308
        '
        Me.Label308.BackColor = System.Drawing.Color.White
        Me.Label308.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label308.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label308.ForeColor = System.Drawing.Color.Black
        Me.Label308.Location = New System.Drawing.Point(171, 47)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(174, 22)
        Me.Label308.TabIndex = 234
        Me.Label308.Text = "Hausnummer über 400"
        '
        'Label309
        '
        Me.Label309.BackColor = System.Drawing.Color.White
        Me.Label309.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label309.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label309.ForeColor = System.Drawing.Color.Black
        Me.Label309.Location = New System.Drawing.Point(6, 47)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(165, 22)
        Me.Label309.TabIndex = 233
        Me.Label309.Text = "Von 4-4-3 bis 4-1-1"
        '
        'Label310
        '
        Me.Label310.BackColor = System.Drawing.Color.White
        Me.Label310.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label310.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label310.ForeColor = System.Drawing.Color.Black
        Me.Label310.Location = New System.Drawing.Point(345, 25)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(49, 22)
        Me.Label310.TabIndex = 232
        Me.Label310.Text = "5"
        '
        'Label311
        '
        Me.Label311.BackColor = System.Drawing.Color.White
        Me.Label311.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label311.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label311.ForeColor = System.Drawing.Color.Black
        Me.Label311.Location = New System.Drawing.Point(171, 25)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(174, 22)
        Me.Label311.TabIndex = 231
        Me.Label311.Text = "Hausnummer über 500"
        '
        'Label312
        '
        Me.Label312.BackColor = System.Drawing.Color.White
        Me.Label312.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label312.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label312.ForeColor = System.Drawing.Color.Black
        Me.Label312.Location = New System.Drawing.Point(6, 25)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(165, 22)
        Me.Label312.TabIndex = 230
        Me.Label312.Text = "Von 5-5-4 bis 5-1-1"
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.BackColor = System.Drawing.Color.Gray
        Me.Label313.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label313.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label313.ForeColor = System.Drawing.Color.Black
        Me.Label313.Location = New System.Drawing.Point(345, 3)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(49, 22)
        Me.Label313.TabIndex = 229
        Me.Label313.Text = "Wert"
        '
        'Label314
        '
        Me.Label314.BackColor = System.Drawing.Color.Gray
        Me.Label314.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label314.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label314.ForeColor = System.Drawing.Color.Black
        Me.Label314.Location = New System.Drawing.Point(171, 3)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(174, 22)
        Me.Label314.TabIndex = 228
        Me.Label314.Text = "Bezeichnung"
        '
        'Label315
        '
        Me.Label315.BackColor = System.Drawing.Color.Gray
        Me.Label315.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label315.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label315.ForeColor = System.Drawing.Color.Black
        Me.Label315.Location = New System.Drawing.Point(6, 3)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(165, 22)
        Me.Label315.TabIndex = 227
        Me.Label315.Text = "Kombination"
        '
        'TabPage32
        '
        Me.TabPage32.Controls.Add(Me.Label334)
        Me.TabPage32.Controls.Add(Me.Label330)
        Me.TabPage32.Controls.Add(Me.Label331)
        Me.TabPage32.Controls.Add(Me.Label332)
        Me.TabPage32.Controls.Add(Me.Label333)
        Me.TabPage32.Controls.Add(Me.Label318)
        Me.TabPage32.Controls.Add(Me.Label319)
        Me.TabPage32.Controls.Add(Me.Label320)
        Me.TabPage32.Controls.Add(Me.Label321)
        Me.TabPage32.Controls.Add(Me.Label322)
        Me.TabPage32.Controls.Add(Me.Label323)
        Me.TabPage32.Controls.Add(Me.Label324)
        Me.TabPage32.Controls.Add(Me.Label325)
        Me.TabPage32.Controls.Add(Me.Label326)
        Me.TabPage32.Controls.Add(Me.Label327)
        Me.TabPage32.Controls.Add(Me.Label328)
        Me.TabPage32.Controls.Add(Me.Label329)
        Me.TabPage32.Controls.Add(Me.Label317)
        Me.TabPage32.Controls.Add(Me.Label299)
        Me.TabPage32.Controls.Add(Me.Label300)
        Me.TabPage32.Controls.Add(Me.Label316)
        Me.TabPage32.Location = New System.Drawing.Point(4, 22)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage32.Size = New System.Drawing.Size(552, 511)
        Me.TabPage32.TabIndex = 31
        Me.TabPage32.Text = "Seite 32"
        Me.TabPage32.UseVisualStyleBackColor = True
        '
        'Label334
        '
        Me.Label334.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label334.Location = New System.Drawing.Point(6, 371)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(540, 140)
        Me.Label334.TabIndex = 255
        Me.Label334.Text = resources.GetString("Label334.Text")
        '
        'Label330
        '
        Me.Label330.BackColor = System.Drawing.Color.White
        Me.Label330.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label330.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label330.ForeColor = System.Drawing.Color.Black
        Me.Label330.Location = New System.Drawing.Point(164, 349)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(69, 22)
        Me.Label330.TabIndex = 254
        Me.Label330.Text = "1"
        '
        'Label331
        '
        Me.Label331.BackColor = System.Drawing.Color.White
        Me.Label331.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label331.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label331.ForeColor = System.Drawing.Color.Black
        Me.Label331.Location = New System.Drawing.Point(164, 327)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(69, 22)
        Me.Label331.TabIndex = 253
        Me.Label331.Text = "4"
        '
        'Label332
        '
        Me.Label332.BackColor = System.Drawing.Color.White
        Me.Label332.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label332.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label332.ForeColor = System.Drawing.Color.Black
        Me.Label332.Location = New System.Drawing.Point(164, 305)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(69, 22)
        Me.Label332.TabIndex = 252
        Me.Label332.Text = "2"
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.BackColor = System.Drawing.Color.Gray
        Me.Label333.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label333.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label333.ForeColor = System.Drawing.Color.Black
        Me.Label333.Location = New System.Drawing.Point(164, 283)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(69, 22)
        Me.Label333.TabIndex = 251
        Me.Label333.Text = "2. Wurf"
        '
        'Label318
        '
        Me.Label318.BackColor = System.Drawing.Color.White
        Me.Label318.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label318.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label318.ForeColor = System.Drawing.Color.Black
        Me.Label318.Location = New System.Drawing.Point(233, 349)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(112, 22)
        Me.Label318.TabIndex = 250
        Me.Label318.Text = "8×1=8"
        '
        'Label319
        '
        Me.Label319.BackColor = System.Drawing.Color.White
        Me.Label319.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label319.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label319.ForeColor = System.Drawing.Color.Black
        Me.Label319.Location = New System.Drawing.Point(95, 349)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(69, 22)
        Me.Label319.TabIndex = 249
        Me.Label319.Text = "5+3=8"
        '
        'Label320
        '
        Me.Label320.BackColor = System.Drawing.Color.White
        Me.Label320.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label320.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label320.ForeColor = System.Drawing.Color.Black
        Me.Label320.Location = New System.Drawing.Point(6, 349)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(89, 22)
        Me.Label320.TabIndex = 248
        Me.Label320.Text = "Spieler C:"
        '
        'Label321
        '
        Me.Label321.BackColor = System.Drawing.Color.White
        Me.Label321.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label321.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label321.ForeColor = System.Drawing.Color.Black
        Me.Label321.Location = New System.Drawing.Point(233, 327)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(112, 22)
        Me.Label321.TabIndex = 247
        Me.Label321.Text = "8×4=32"
        '
        'Label322
        '
        Me.Label322.BackColor = System.Drawing.Color.White
        Me.Label322.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label322.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label322.ForeColor = System.Drawing.Color.Black
        Me.Label322.Location = New System.Drawing.Point(95, 327)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(69, 22)
        Me.Label322.TabIndex = 246
        Me.Label322.Text = "6+2=8"
        '
        'Label323
        '
        Me.Label323.BackColor = System.Drawing.Color.White
        Me.Label323.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label323.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label323.ForeColor = System.Drawing.Color.Black
        Me.Label323.Location = New System.Drawing.Point(6, 327)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(89, 22)
        Me.Label323.TabIndex = 245
        Me.Label323.Text = "Spieler B:"
        '
        'Label324
        '
        Me.Label324.BackColor = System.Drawing.Color.White
        Me.Label324.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label324.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label324.ForeColor = System.Drawing.Color.Black
        Me.Label324.Location = New System.Drawing.Point(233, 305)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(112, 22)
        Me.Label324.TabIndex = 244
        Me.Label324.Text = "7×2=14"
        '
        'Label325
        '
        Me.Label325.BackColor = System.Drawing.Color.White
        Me.Label325.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label325.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label325.ForeColor = System.Drawing.Color.Black
        Me.Label325.Location = New System.Drawing.Point(95, 305)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(69, 22)
        Me.Label325.TabIndex = 243
        Me.Label325.Text = "3+4=7"
        '
        'Label326
        '
        Me.Label326.AutoSize = True
        Me.Label326.BackColor = System.Drawing.Color.White
        Me.Label326.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label326.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label326.ForeColor = System.Drawing.Color.Black
        Me.Label326.Location = New System.Drawing.Point(6, 305)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(89, 22)
        Me.Label326.TabIndex = 242
        Me.Label326.Text = "Spieler A:"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.BackColor = System.Drawing.Color.Gray
        Me.Label327.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label327.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label327.ForeColor = System.Drawing.Color.Black
        Me.Label327.Location = New System.Drawing.Point(233, 283)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(112, 22)
        Me.Label327.TabIndex = 241
        Me.Label327.Text = "Endergebnis"
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.BackColor = System.Drawing.Color.Gray
        Me.Label328.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label328.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label328.ForeColor = System.Drawing.Color.Black
        Me.Label328.Location = New System.Drawing.Point(95, 283)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(69, 22)
        Me.Label328.TabIndex = 240
        Me.Label328.Text = "1. Wurf"
        '
        'Label329
        '
        Me.Label329.BackColor = System.Drawing.Color.Gray
        Me.Label329.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label329.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label329.ForeColor = System.Drawing.Color.Black
        Me.Label329.Location = New System.Drawing.Point(6, 283)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(89, 22)
        Me.Label329.TabIndex = 239
        '
        'Label317
        '
        Me.Label317.AutoSize = True
        Me.Label317.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label317.ForeColor = System.Drawing.Color.DimGray
        Me.Label317.Location = New System.Drawing.Point(6, 263)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(322, 20)
        Me.Label317.TabIndex = 182
        Me.Label317.Text = "Zur Verdeutlichung ein kurzes Beispiel:"
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label299.ForeColor = System.Drawing.Color.Orange
        Me.Label299.Location = New System.Drawing.Point(317, 3)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(229, 20)
        Me.Label299.TabIndex = 181
        Me.Label299.Text = "Nur für die besten 5 Spieler"
        '
        'Label300
        '
        Me.Label300.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label300.Location = New System.Drawing.Point(6, 23)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(540, 240)
        Me.Label300.TabIndex = 180
        Me.Label300.Text = resources.GetString("Label300.Text")
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label316.ForeColor = System.Drawing.Color.Green
        Me.Label316.Location = New System.Drawing.Point(6, 3)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(94, 20)
        Me.Label316.TabIndex = 179
        Me.Label316.Text = "Las Vegas"
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.Label370)
        Me.TabPage33.Controls.Add(Me.Label368)
        Me.TabPage33.Controls.Add(Me.Label365)
        Me.TabPage33.Controls.Add(Me.Label366)
        Me.TabPage33.Controls.Add(Me.Label367)
        Me.TabPage33.Controls.Add(Me.Label364)
        Me.TabPage33.Controls.Add(Me.Label362)
        Me.TabPage33.Controls.Add(Me.Label363)
        Me.TabPage33.Controls.Add(Me.Label338)
        Me.TabPage33.Controls.Add(Me.Label339)
        Me.TabPage33.Controls.Add(Me.Label340)
        Me.TabPage33.Controls.Add(Me.Label341)
        Me.TabPage33.Controls.Add(Me.Label342)
        Me.TabPage33.Controls.Add(Me.Label343)
        Me.TabPage33.Controls.Add(Me.Label344)
        Me.TabPage33.Controls.Add(Me.Label345)
        Me.TabPage33.Controls.Add(Me.Label346)
        Me.TabPage33.Controls.Add(Me.Label347)
        Me.TabPage33.Controls.Add(Me.Label349)
        Me.TabPage33.Controls.Add(Me.Label350)
        Me.TabPage33.Controls.Add(Me.Label351)
        Me.TabPage33.Controls.Add(Me.Label352)
        Me.TabPage33.Controls.Add(Me.Label353)
        Me.TabPage33.Controls.Add(Me.Label354)
        Me.TabPage33.Controls.Add(Me.Label355)
        Me.TabPage33.Controls.Add(Me.Label356)
        Me.TabPage33.Controls.Add(Me.Label357)
        Me.TabPage33.Controls.Add(Me.Label358)
        Me.TabPage33.Controls.Add(Me.Label359)
        Me.TabPage33.Controls.Add(Me.Label360)
        Me.TabPage33.Controls.Add(Me.Label361)
        Me.TabPage33.Controls.Add(Me.Label335)
        Me.TabPage33.Controls.Add(Me.Label336)
        Me.TabPage33.Controls.Add(Me.Label337)
        Me.TabPage33.Location = New System.Drawing.Point(4, 22)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage33.Size = New System.Drawing.Size(552, 511)
        Me.TabPage33.TabIndex = 32
        Me.TabPage33.Text = "Seite 33"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'Label370
        '
        Me.Label370.BackColor = System.Drawing.Color.White
        Me.Label370.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label370.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label370.ForeColor = System.Drawing.Color.Black
        Me.Label370.Location = New System.Drawing.Point(134, 191)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(261, 22)
        Me.Label370.TabIndex = 264
        Me.Label370.Text = "Straßen"
        '
        'Label368
        '
        Me.Label368.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label368.Location = New System.Drawing.Point(6, 323)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(540, 180)
        Me.Label368.TabIndex = 263
        Me.Label368.Text = resources.GetString("Label368.Text")
        '
        'Label365
        '
        Me.Label365.BackColor = System.Drawing.Color.White
        Me.Label365.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label365.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label365.ForeColor = System.Drawing.Color.Black
        Me.Label365.Location = New System.Drawing.Point(395, 301)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(111, 22)
        Me.Label365.TabIndex = 262
        Me.Label365.Text = "36. - 40. Rang"
        '
        'Label366
        '
        Me.Label366.BackColor = System.Drawing.Color.White
        Me.Label366.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label366.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label366.ForeColor = System.Drawing.Color.Black
        Me.Label366.Location = New System.Drawing.Point(134, 301)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(261, 22)
        Me.Label366.TabIndex = 261
        Me.Label366.Text = "Zweier-Pasche"
        '
        'Label367
        '
        Me.Label367.BackColor = System.Drawing.Color.White
        Me.Label367.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label367.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label367.ForeColor = System.Drawing.Color.Black
        Me.Label367.Location = New System.Drawing.Point(6, 301)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(128, 22)
        Me.Label367.TabIndex = 260
        Me.Label367.Text = "2-2-6 bis 2-2-1"
        '
        'Label364
        '
        Me.Label364.BackColor = System.Drawing.Color.White
        Me.Label364.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label364.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label364.ForeColor = System.Drawing.Color.Black
        Me.Label364.Location = New System.Drawing.Point(395, 279)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(111, 22)
        Me.Label364.TabIndex = 259
        Me.Label364.Text = "31. - 35. Rang"
        '
        'Label362
        '
        Me.Label362.BackColor = System.Drawing.Color.White
        Me.Label362.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label362.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label362.ForeColor = System.Drawing.Color.Black
        Me.Label362.Location = New System.Drawing.Point(134, 235)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(261, 22)
        Me.Label362.TabIndex = 258
        Me.Label362.Text = "Fünfer-Pasche"
        '
        'Label363
        '
        Me.Label363.BackColor = System.Drawing.Color.White
        Me.Label363.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label363.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label363.ForeColor = System.Drawing.Color.Black
        Me.Label363.Location = New System.Drawing.Point(6, 235)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(128, 22)
        Me.Label363.TabIndex = 257
        Me.Label363.Text = "5-5-6 bis 5-5-1"
        '
        'Label338
        '
        Me.Label338.BackColor = System.Drawing.Color.White
        Me.Label338.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label338.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label338.ForeColor = System.Drawing.Color.Black
        Me.Label338.Location = New System.Drawing.Point(395, 257)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(111, 22)
        Me.Label338.TabIndex = 256
        Me.Label338.Text = "26. - 30. Rang"
        '
        'Label339
        '
        Me.Label339.BackColor = System.Drawing.Color.White
        Me.Label339.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label339.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label339.ForeColor = System.Drawing.Color.Black
        Me.Label339.Location = New System.Drawing.Point(134, 279)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(261, 22)
        Me.Label339.TabIndex = 255
        Me.Label339.Text = "Dreier-Pasche"
        '
        'Label340
        '
        Me.Label340.BackColor = System.Drawing.Color.White
        Me.Label340.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label340.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label340.ForeColor = System.Drawing.Color.Black
        Me.Label340.Location = New System.Drawing.Point(6, 279)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(128, 22)
        Me.Label340.TabIndex = 254
        Me.Label340.Text = "3-3-6 bis 3-3-1"
        '
        'Label341
        '
        Me.Label341.BackColor = System.Drawing.Color.White
        Me.Label341.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label341.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
