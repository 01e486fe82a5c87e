Partial Class RegelFenster
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegelFenster))
        '
        'Label341
        '
        Me.Label341.ForeColor = System.Drawing.Color.Black
        Me.Label341.Location = New System.Drawing.Point(395, 235)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(111, 22)
        Me.Label341.TabIndex = 253
        Me.Label341.Text = "21. - 25. Rang"
        '
        'Label342
        '
        Me.Label342.BackColor = System.Drawing.Color.White
        Me.Label342.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label342.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label342.ForeColor = System.Drawing.Color.Black
        Me.Label342.Location = New System.Drawing.Point(134, 257)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(261, 22)
        Me.Label342.TabIndex = 252
        Me.Label342.Text = "Vierer-Pasche"
        '
        'Label343
        '
        Me.Label343.BackColor = System.Drawing.Color.White
        Me.Label343.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label343.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label343.ForeColor = System.Drawing.Color.Black
        Me.Label343.Location = New System.Drawing.Point(6, 257)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(128, 22)
        Me.Label343.TabIndex = 251
        Me.Label343.Text = "4-4-6 bis 4-4-1"
        '
        'Label344
        '
        Me.Label344.BackColor = System.Drawing.Color.White
        Me.Label344.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label344.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label344.ForeColor = System.Drawing.Color.Black
        Me.Label344.Location = New System.Drawing.Point(395, 213)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(111, 22)
        Me.Label344.TabIndex = 250
        Me.Label344.Text = "16. - 20. Rang"
        '
        'Label345
        '
        Me.Label345.BackColor = System.Drawing.Color.White
        Me.Label345.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label345.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label345.ForeColor = System.Drawing.Color.Black
        Me.Label345.Location = New System.Drawing.Point(134, 213)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(261, 22)
        Me.Label345.TabIndex = 249
        Me.Label345.Text = "Sechser-Pasche"
        '
        'Label346
        '
        Me.Label346.BackColor = System.Drawing.Color.White
        Me.Label346.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label346.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label346.ForeColor = System.Drawing.Color.Black
        Me.Label346.Location = New System.Drawing.Point(6, 213)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(128, 22)
        Me.Label346.TabIndex = 248
        Me.Label346.Text = "6-6-5 bis 6-6-1"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.BackColor = System.Drawing.Color.White
        Me.Label347.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label347.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label347.ForeColor = System.Drawing.Color.Black
        Me.Label347.Location = New System.Drawing.Point(395, 191)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(111, 22)
        Me.Label347.TabIndex = 247
        Me.Label347.Text = "12. - 15. Rang"
        '
        'Label349
        '
        Me.Label349.BackColor = System.Drawing.Color.White
        Me.Label349.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label349.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label349.ForeColor = System.Drawing.Color.Black
        Me.Label349.Location = New System.Drawing.Point(6, 191)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(128, 22)
        Me.Label349.TabIndex = 245
        Me.Label349.Text = "6-5-4 bis 3-2-1"
        '
        'Label350
        '
        Me.Label350.BackColor = System.Drawing.Color.White
        Me.Label350.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label350.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label350.ForeColor = System.Drawing.Color.Black
        Me.Label350.Location = New System.Drawing.Point(395, 169)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(111, 22)
        Me.Label350.TabIndex = 244
        Me.Label350.Text = "7. - 11. Rang"
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.BackColor = System.Drawing.Color.White
        Me.Label351.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label351.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label351.ForeColor = System.Drawing.Color.Black
        Me.Label351.Location = New System.Drawing.Point(134, 169)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(261, 22)
        Me.Label351.TabIndex = 243
        Me.Label351.Text = "„Harte Sechser"" bis „Harte Zweier"" "
        '
        'Label352
        '
        Me.Label352.BackColor = System.Drawing.Color.White
        Me.Label352.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label352.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label352.ForeColor = System.Drawing.Color.Black
        Me.Label352.Location = New System.Drawing.Point(6, 169)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(128, 22)
        Me.Label352.TabIndex = 242
        Me.Label352.Text = "6-6-6 bis 2-2-2"
        '
        'Label353
        '
        Me.Label353.BackColor = System.Drawing.Color.White
        Me.Label353.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label353.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label353.ForeColor = System.Drawing.Color.Black
        Me.Label353.Location = New System.Drawing.Point(395, 147)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(111, 22)
        Me.Label353.TabIndex = 241
        Me.Label353.Text = "2. - 6. Rang"
        '
        'Label354
        '
        Me.Label354.BackColor = System.Drawing.Color.White
        Me.Label354.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label354.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label354.ForeColor = System.Drawing.Color.Black
        Me.Label354.Location = New System.Drawing.Point(134, 147)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(261, 22)
        Me.Label354.TabIndex = 240
        Me.Label354.Text = "Max mit Sechs, Max mit Fünf"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.BackColor = System.Drawing.Color.White
        Me.Label355.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label355.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label355.ForeColor = System.Drawing.Color.Black
        Me.Label355.Location = New System.Drawing.Point(6, 147)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(128, 22)
        Me.Label355.TabIndex = 239
        Me.Label355.Text = "1-1-6 bis 1-1-2"
        '
        'Label356
        '
        Me.Label356.BackColor = System.Drawing.Color.White
        Me.Label356.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label356.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label356.ForeColor = System.Drawing.Color.Black
        Me.Label356.Location = New System.Drawing.Point(395, 125)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(111, 22)
        Me.Label356.TabIndex = 238
        Me.Label356.Text = "1. Rang"
        '
        'Label357
        '
        Me.Label357.BackColor = System.Drawing.Color.White
        Me.Label357.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label357.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label357.ForeColor = System.Drawing.Color.Black
        Me.Label357.Location = New System.Drawing.Point(134, 125)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(261, 22)
        Me.Label357.TabIndex = 237
        Me.Label357.Text = "General Max"
        '
        'Label358
        '
        Me.Label358.BackColor = System.Drawing.Color.White
        Me.Label358.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label358.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label358.ForeColor = System.Drawing.Color.Black
        Me.Label358.Location = New System.Drawing.Point(6, 125)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(128, 22)
        Me.Label358.TabIndex = 236
        Me.Label358.Text = "1-1-1"
        '
        'Label359
        '
        Me.Label359.BackColor = System.Drawing.Color.Gray
        Me.Label359.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label359.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label359.ForeColor = System.Drawing.Color.Black
        Me.Label359.Location = New System.Drawing.Point(395, 103)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(111, 22)
        Me.Label359.TabIndex = 235
        Me.Label359.Text = "Wert"
        '
        'Label360
        '
        Me.Label360.BackColor = System.Drawing.Color.Gray
        Me.Label360.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label360.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label360.ForeColor = System.Drawing.Color.Black
        Me.Label360.Location = New System.Drawing.Point(134, 103)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(261, 22)
        Me.Label360.TabIndex = 234
        Me.Label360.Text = "Bezeichnung"
        '
        'Label361
        '
        Me.Label361.BackColor = System.Drawing.Color.Gray
        Me.Label361.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label361.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label361.ForeColor = System.Drawing.Color.Black
        Me.Label361.Location = New System.Drawing.Point(6, 103)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(128, 22)
        Me.Label361.TabIndex = 233
        Me.Label361.Text = "Kombination"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label335.ForeColor = System.Drawing.Color.Orange
        Me.Label335.Location = New System.Drawing.Point(439, 3)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(107, 20)
        Me.Label335.TabIndex = 211
        Me.Label335.Text = "Ab 2 Spieler"
        '
        'Label336
        '
        Me.Label336.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label336.Location = New System.Drawing.Point(6, 23)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(540, 80)
        Me.Label336.TabIndex = 210
        Me.Label336.Text = resources.GetString("Label336.Text")
        '
        'Label337
        '
        Me.Label337.AutoSize = True
        Me.Label337.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label337.ForeColor = System.Drawing.Color.Green
        Me.Label337.Location = New System.Drawing.Point(6, 3)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(41, 20)
        Me.Label337.TabIndex = 209
        Me.Label337.Text = "Max"
        '
        'TabPage34
        '
        Me.TabPage34.Controls.Add(Me.Label348)
        Me.TabPage34.Controls.Add(Me.Label371)
        Me.TabPage34.Controls.Add(Me.Label372)
        Me.TabPage34.Controls.Add(Me.Label369)
        Me.TabPage34.Location = New System.Drawing.Point(4, 22)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage34.Size = New System.Drawing.Size(552, 511)
        Me.TabPage34.TabIndex = 33
        Me.TabPage34.Text = "Seite 34"
        Me.TabPage34.UseVisualStyleBackColor = True
        '
        'Label348
        '
        Me.Label348.AutoSize = True
        Me.Label348.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label348.ForeColor = System.Drawing.Color.Orange
        Me.Label348.Location = New System.Drawing.Point(439, 223)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(107, 20)
        Me.Label348.TabIndex = 267
        Me.Label348.Text = "Ab 2 Spieler"
        '
        'Label371
        '
        Me.Label371.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label371.Location = New System.Drawing.Point(6, 243)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(540, 220)
        Me.Label371.TabIndex = 266
        Me.Label371.Text = resources.GetString("Label371.Text")
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label372.ForeColor = System.Drawing.Color.Green
        Me.Label372.Location = New System.Drawing.Point(6, 223)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(100, 20)
        Me.Label372.TabIndex = 265
        Me.Label372.Text = "Verflixte 66"
        '
        'Label369
        '
        Me.Label369.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label369.Location = New System.Drawing.Point(6, 3)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(540, 220)
        Me.Label369.TabIndex = 264
        Me.Label369.Text = resources.GetString("Label369.Text")
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.Label376)
        Me.TabPage35.Controls.Add(Me.Label377)
        Me.TabPage35.Controls.Add(Me.Label378)
        Me.TabPage35.Controls.Add(Me.Label373)
        Me.TabPage35.Controls.Add(Me.Label374)
        Me.TabPage35.Controls.Add(Me.Label375)
        Me.TabPage35.Location = New System.Drawing.Point(4, 22)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage35.Size = New System.Drawing.Size(552, 511)
        Me.TabPage35.TabIndex = 34
        Me.TabPage35.Text = "Seite 35"
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label376.ForeColor = System.Drawing.Color.Orange
        Me.Label376.Location = New System.Drawing.Point(439, 223)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(107, 20)
        Me.Label376.TabIndex = 273
        Me.Label376.Text = "Ab 2 Spieler"
        '
        'Label377
        '
        Me.Label377.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label377.Location = New System.Drawing.Point(6, 243)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(540, 260)
        Me.Label377.TabIndex = 272
        Me.Label377.Text = resources.GetString("Label377.Text")
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label378.ForeColor = System.Drawing.Color.Green
        Me.Label378.Location = New System.Drawing.Point(6, 223)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(126, 20)
        Me.Label378.TabIndex = 271
        Me.Label378.Text = "Ramba Zamba"
        '
        'Label373
        '
        Me.Label373.AutoSize = True
        Me.Label373.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label373.ForeColor = System.Drawing.Color.Orange
        Me.Label373.Location = New System.Drawing.Point(439, 3)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(107, 20)
        Me.Label373.TabIndex = 270
        Me.Label373.Text = "Ab 2 Spieler"
        '
        'Label374
        '
        Me.Label374.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label374.Location = New System.Drawing.Point(6, 23)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(540, 200)
        Me.Label374.TabIndex = 269
        Me.Label374.Text = resources.GetString("Label374.Text")
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label375.ForeColor = System.Drawing.Color.Green
        Me.Label375.Location = New System.Drawing.Point(6, 3)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(96, 20)
        Me.Label375.TabIndex = 268
        Me.Label375.Text = "Gerneklein"
        '
        'TabPage36
        '
        Me.TabPage36.Controls.Add(Me.Label387)
        Me.TabPage36.Controls.Add(Me.Label388)
        Me.TabPage36.Controls.Add(Me.Label389)
        Me.TabPage36.Controls.Add(Me.Label386)
        Me.TabPage36.Controls.Add(Me.Label385)
        Me.TabPage36.Controls.Add(Me.Label384)
        Me.TabPage36.Controls.Add(Me.Label383)
        Me.TabPage36.Controls.Add(Me.Label380)
        Me.TabPage36.Controls.Add(Me.Label381)
        Me.TabPage36.Controls.Add(Me.Label382)
        Me.TabPage36.Controls.Add(Me.Label379)
        Me.TabPage36.Location = New System.Drawing.Point(4, 22)
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage36.Size = New System.Drawing.Size(552, 511)
        Me.TabPage36.TabIndex = 35
        Me.TabPage36.Text = "Seite 36"
        Me.TabPage36.UseVisualStyleBackColor = True
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.BackColor = System.Drawing.Color.White
        Me.Label387.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label387.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label387.ForeColor = System.Drawing.Color.Black
        Me.Label387.Location = New System.Drawing.Point(278, 447)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(114, 42)
        Me.Label387.TabIndex = 283
        Me.Label387.Text = "Er ruft sofort" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """11""!"
        '
        'Label388
        '
        Me.Label388.BackColor = System.Drawing.Color.White
        Me.Label388.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label388.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label388.ForeColor = System.Drawing.Color.Black
        Me.Label388.Location = New System.Drawing.Point(107, 447)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(171, 42)
        Me.Label388.TabIndex = 282
        Me.Label388.Text = "3 × 2 = 6; 6 + 5 = 11"
        Me.Label388.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.BackColor = System.Drawing.Color.White
        Me.Label389.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label389.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label389.ForeColor = System.Drawing.Color.Black
        Me.Label389.Location = New System.Drawing.Point(6, 447)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(101, 42)
        Me.Label389.TabIndex = 281
        Me.Label389.Text = "Spieler B" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rechnet so:"
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.BackColor = System.Drawing.Color.White
        Me.Label386.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label386.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label386.ForeColor = System.Drawing.Color.Black
        Me.Label386.Location = New System.Drawing.Point(278, 405)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(114, 42)
        Me.Label386.TabIndex = 280
        Me.Label386.Text = "Er ruft sofort" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """16""!"
        '
        'Label385
        '
        Me.Label385.BackColor = System.Drawing.Color.White
        Me.Label385.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label385.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label385.ForeColor = System.Drawing.Color.Black
        Me.Label385.Location = New System.Drawing.Point(107, 405)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(171, 42)
        Me.Label385.TabIndex = 279
        Me.Label385.Text = "3 + 5 = 8; 8 × 2 = 16"
        Me.Label385.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.BackColor = System.Drawing.Color.White
        Me.Label384.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label384.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label384.ForeColor = System.Drawing.Color.Black
        Me.Label384.Location = New System.Drawing.Point(6, 405)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(101, 42)
        Me.Label384.TabIndex = 278
        Me.Label384.Text = "Spieler A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "rechnet so:"
        '
        'Label383
        '
        Me.Label383.BackColor = System.Drawing.Color.Gray
        Me.Label383.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label383.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label383.ForeColor = System.Drawing.Color.Black
        Me.Label383.Location = New System.Drawing.Point(6, 383)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(386, 22)
        Me.Label383.TabIndex = 277
        Me.Label383.Text = "Der Spielleiter würfelt 3-2-5."
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label380.ForeColor = System.Drawing.Color.Orange
        Me.Label380.Location = New System.Drawing.Point(439, 103)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(107, 20)
        Me.Label380.TabIndex = 276
        Me.Label380.Text = "Ab 2 Spieler"
        '
        'Label381
        '
        Me.Label381.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label381.Location = New System.Drawing.Point(6, 123)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(540, 260)
        Me.Label381.TabIndex = 275
        Me.Label381.Text = resources.GetString("Label381.Text")
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label382.ForeColor = System.Drawing.Color.Green
        Me.Label382.Location = New System.Drawing.Point(6, 103)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(56, 20)
        Me.Label382.TabIndex = 274
        Me.Label382.Text = "Killroy"
        '
        'Label379
        '
        Me.Label379.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label379.Location = New System.Drawing.Point(6, 3)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(540, 100)
        Me.Label379.TabIndex = 273
        Me.Label379.Text = resources.GetString("Label379.Text")
        '
        'TabPage37
        '
        Me.TabPage37.Controls.Add(Me.Label404)
        Me.TabPage37.Controls.Add(Me.Label403)
        Me.TabPage37.Controls.Add(Me.Label402)
        Me.TabPage37.Controls.Add(Me.Label401)
        Me.TabPage37.Controls.Add(Me.Label400)
        Me.TabPage37.Controls.Add(Me.Label399)
        Me.TabPage37.Controls.Add(Me.Label398)
        Me.TabPage37.Controls.Add(Me.Label397)
        Me.TabPage37.Controls.Add(Me.Label396)
        Me.TabPage37.Controls.Add(Me.Label395)
        Me.TabPage37.Controls.Add(Me.Label394)
        Me.TabPage37.Controls.Add(Me.Label392)
        Me.TabPage37.Controls.Add(Me.Label393)
        Me.TabPage37.Controls.Add(Me.Label391)
        Me.TabPage37.Controls.Add(Me.Label390)
        Me.TabPage37.Location = New System.Drawing.Point(4, 22)
        Me.TabPage37.Name = "TabPage37"
        Me.TabPage37.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage37.Size = New System.Drawing.Size(552, 511)
        Me.TabPage37.TabIndex = 36
        Me.TabPage37.Text = "Seite 37"
        Me.TabPage37.UseVisualStyleBackColor = True
        '
        'Label404
        '
        Me.Label404.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label404.Location = New System.Drawing.Point(6, 245)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(540, 140)
        Me.Label404.TabIndex = 292
        Me.Label404.Text = resources.GetString("Label404.Text")
        '
        'Label403
        '
        Me.Label403.BackColor = System.Drawing.Color.White
        Me.Label403.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label403.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label403.ForeColor = System.Drawing.Color.Black
        Me.Label403.Location = New System.Drawing.Point(191, 203)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(213, 22)
        Me.Label403.TabIndex = 291
        Me.Label403.Text = "0 Zähleinheiten"
        Me.Label403.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label402
        '
        Me.Label402.AutoSize = True
        Me.Label402.BackColor = System.Drawing.Color.White
        Me.Label402.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label402.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label402.ForeColor = System.Drawing.Color.Black
        Me.Label402.Location = New System.Drawing.Point(6, 203)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(185, 22)
        Me.Label402.TabIndex = 290
        Me.Label402.Text = "unter 10 oder über 20"
        '
        'Label401
        '
        Me.Label401.BackColor = System.Drawing.Color.White
        Me.Label401.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label401.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label401.ForeColor = System.Drawing.Color.Black
        Me.Label401.Location = New System.Drawing.Point(191, 181)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(213, 22)
        Me.Label401.TabIndex = 289
        Me.Label401.Text = "2 Zähleinheiten"
        Me.Label401.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label400
        '
        Me.Label400.BackColor = System.Drawing.Color.White
        Me.Label400.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label400.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label400.ForeColor = System.Drawing.Color.Black
        Me.Label400.Location = New System.Drawing.Point(6, 181)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(185, 22)
        Me.Label400.TabIndex = 288
        Me.Label400.Text = "11 oder 19"
        '
        'Label399
        '
        Me.Label399.BackColor = System.Drawing.Color.White
        Me.Label399.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label399.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label399.ForeColor = System.Drawing.Color.Black
        Me.Label399.Location = New System.Drawing.Point(191, 159)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(213, 22)
        Me.Label399.TabIndex = 287
        Me.Label399.Text = "4 Zähleinheiten"
        Me.Label399.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label398
        '
        Me.Label398.BackColor = System.Drawing.Color.White
        Me.Label398.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label398.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label398.ForeColor = System.Drawing.Color.Black
        Me.Label398.Location = New System.Drawing.Point(6, 159)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(185, 22)
        Me.Label398.TabIndex = 286
        Me.Label398.Text = "12 oder 18"
        '
        'Label397
        '
        Me.Label397.BackColor = System.Drawing.Color.White
        Me.Label397.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label397.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label397.ForeColor = System.Drawing.Color.Black
        Me.Label397.Location = New System.Drawing.Point(191, 137)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(213, 22)
        Me.Label397.TabIndex = 285
        Me.Label397.Text = "6 Zähleinheiten"
        Me.Label397.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label396
        '
        Me.Label396.BackColor = System.Drawing.Color.White
        Me.Label396.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label396.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label396.ForeColor = System.Drawing.Color.Black
        Me.Label396.Location = New System.Drawing.Point(6, 137)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(185, 22)
        Me.Label396.TabIndex = 284
        Me.Label396.Text = "13 oder 17"
        '
        'Label395
        '
        Me.Label395.BackColor = System.Drawing.Color.White
        Me.Label395.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label395.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label395.ForeColor = System.Drawing.Color.Black
        Me.Label395.Location = New System.Drawing.Point(191, 115)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(213, 22)
        Me.Label395.TabIndex = 283
        Me.Label395.Text = "8 Zähleinheiten"
        Me.Label395.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label394
        '
        Me.Label394.BackColor = System.Drawing.Color.White
        Me.Label394.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label394.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label394.ForeColor = System.Drawing.Color.Black
        Me.Label394.Location = New System.Drawing.Point(6, 115)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(185, 22)
        Me.Label394.TabIndex = 282
        Me.Label394.Text = "14 oder 16"
        '
        'Label392
        '
        Me.Label392.BackColor = System.Drawing.Color.White
        Me.Label392.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label392.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label392.ForeColor = System.Drawing.Color.Black
        Me.Label392.Location = New System.Drawing.Point(191, 93)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(213, 22)
        Me.Label392.TabIndex = 281
        Me.Label392.Text = "10 Zähleinheiten"
        Me.Label392.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label393
        '
        Me.Label393.BackColor = System.Drawing.Color.White
        Me.Label393.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label393.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label393.ForeColor = System.Drawing.Color.Black
        Me.Label393.Location = New System.Drawing.Point(6, 93)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(185, 22)
        Me.Label393.TabIndex = 280
        Me.Label393.Text = "15"
        '
        'Label391
        '
        Me.Label391.BackColor = System.Drawing.Color.Gray
        Me.Label391.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label391.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label391.ForeColor = System.Drawing.Color.Black
        Me.Label391.Location = New System.Drawing.Point(6, 51)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(398, 42)
        Me.Label391.TabIndex = 279
        Me.Label391.Text = "Die Gewinnquoten errechnen sich " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "folgendermaßen:"
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.BackColor = System.Drawing.Color.Gray
        Me.Label390.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label390.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label390.ForeColor = System.Drawing.Color.Black
        Me.Label390.Location = New System.Drawing.Point(6, 3)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(398, 42)
        Me.Label390.TabIndex = 278
        Me.Label390.Text = "Spieler A hätte gewonnen, denn er kam der Zahl" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "15 näher " &
    "als Spieler B. Er bekommt 8 Chips."
        '
        'TabPage38
        '
        Me.TabPage38.Controls.Add(Me.Label408)
        Me.TabPage38.Controls.Add(Me.Label409)
        Me.TabPage38.Controls.Add(Me.Label410)
        Me.TabPage38.Controls.Add(Me.Label405)
        Me.TabPage38.Controls.Add(Me.Label406)
        Me.TabPage38.Controls.Add(Me.Label407)
        Me.TabPage38.Location = New System.Drawing.Point(4, 22)
        Me.TabPage38.Name = "TabPage38"
        Me.TabPage38.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage38.Size = New System.Drawing.Size(552, 511)
        Me.TabPage38.TabIndex = 37
        Me.TabPage38.Text = "Seite 38"
        Me.TabPage38.UseVisualStyleBackColor = True
        '
        'Label408
        '
        Me.Label408.AutoSize = True
        Me.Label408.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label408.ForeColor = System.Drawing.Color.Orange
        Me.Label408.Location = New System.Drawing.Point(317, 323)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(229, 20)
        Me.Label408.TabIndex = 282
        Me.Label408.Text = "Nur für die besten 8 Spieler"
        '
        'Label409
        '
        Me.Label409.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label409.Location = New System.Drawing.Point(6, 343)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(540, 160)
        Me.Label409.TabIndex = 281
        Me.Label409.Text = resources.GetString("Label409.Text")
        '
        'Label410
        '
        Me.Label410.AutoSize = True
        Me.Label410.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label410.ForeColor = System.Drawing.Color.Green
        Me.Label410.Location = New System.Drawing.Point(6, 323)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(150, 20)
        Me.Label410.TabIndex = 280
        Me.Label410.Text = "Sechsundsechzig"
        '
        'Label405
        '
        Me.Label405.AutoSize = True
        Me.Label405.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label405.ForeColor = System.Drawing.Color.Orange
        Me.Label405.Location = New System.Drawing.Point(439, 3)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(107, 20)
        Me.Label405.TabIndex = 279
        Me.Label405.Text = "Ab 2 Spieler"
        '
        'Label406
        '
        Me.Label406.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label406.Location = New System.Drawing.Point(6, 23)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(540, 300)
        Me.Label406.TabIndex = 278
        Me.Label406.Text = resources.GetString("Label406.Text")
        '
        'Label407
        '
        Me.Label407.AutoSize = True
        Me.Label407.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label407.ForeColor = System.Drawing.Color.Green
        Me.Label407.Location = New System.Drawing.Point(6, 3)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(96, 20)
        Me.Label407.TabIndex = 277
        Me.Label407.Text = "Alle Neune"
        '
        'TabPage39
        '
        Me.TabPage39.Controls.Add(Me.Label412)
        Me.TabPage39.Controls.Add(Me.Label413)
        Me.TabPage39.Controls.Add(Me.Label414)
        Me.TabPage39.Controls.Add(Me.Label411)
        Me.TabPage39.Location = New System.Drawing.Point(4, 22)
        Me.TabPage39.Name = "TabPage39"
        Me.TabPage39.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage39.Size = New System.Drawing.Size(552, 511)
        Me.TabPage39.TabIndex = 38
        Me.TabPage39.Text = "Seite 39"
        Me.TabPage39.UseVisualStyleBackColor = True
        '
        'Label412
        '
        Me.Label412.AutoSize = True
        Me.Label412.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label412.ForeColor = System.Drawing.Color.Orange
        Me.Label412.Location = New System.Drawing.Point(439, 83)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(107, 20)
        Me.Label412.TabIndex = 285
        Me.Label412.Text = "Ab 2 Spieler"
        '
        'Label413
        '
        Me.Label413.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label413.Location = New System.Drawing.Point(6, 103)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(540, 300)
        Me.Label413.TabIndex = 284
        Me.Label413.Text = resources.GetString("Label413.Text")
        '
        'Label414
        '
        Me.Label414.AutoSize = True
        Me.Label414.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label414.ForeColor = System.Drawing.Color.Green
        Me.Label414.Location = New System.Drawing.Point(6, 83)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(160, 20)
        Me.Label414.TabIndex = 283
        Me.Label414.Text = "Errate Würfelwerte"
        '
        'Label411
        '
        Me.Label411.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label411.Location = New System.Drawing.Point(6, 3)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(540, 80)
        Me.Label411.TabIndex = 282
        Me.Label411.Text = resources.GetString("Label411.Text")
        '
        'TabPage40
        '
        Me.TabPage40.Controls.Add(Me.PictureBox36)
        Me.TabPage40.Controls.Add(Me.Label512)
        Me.TabPage40.Controls.Add(Me.Label422)
        Me.TabPage40.Controls.Add(Me.Label423)
        Me.TabPage40.Controls.Add(Me.Label424)
        Me.TabPage40.Controls.Add(Me.Label419)
        Me.TabPage40.Controls.Add(Me.Label420)
        Me.TabPage40.Controls.Add(Me.Label421)
        Me.TabPage40.Controls.Add(Me.Label416)
        Me.TabPage40.Controls.Add(Me.Label417)
        Me.TabPage40.Controls.Add(Me.Label418)
        Me.TabPage40.Controls.Add(Me.PictureBox4)
        Me.TabPage40.Controls.Add(Me.Label415)
        Me.TabPage40.Location = New System.Drawing.Point(4, 22)
        Me.TabPage40.Name = "TabPage40"
        Me.TabPage40.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage40.Size = New System.Drawing.Size(552, 511)
        Me.TabPage40.TabIndex = 39
        Me.TabPage40.Text = "Seite 40"
        Me.TabPage40.UseVisualStyleBackColor = True
        '
        'PictureBox36
        '
        Me.PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        Me.PictureBox36.Location = New System.Drawing.Point(199, 303)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 167
        Me.PictureBox36.TabStop = False
        '
        'Label512
        '
        Me.Label512.AutoSize = True
        Me.Label512.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label512.ForeColor = System.Drawing.Color.DarkRed
        Me.Label512.Location = New System.Drawing.Point(6, 303)
        Me.Label512.Name = "Label512"
        Me.Label512.Size = New System.Drawing.Size(187, 20)
        Me.Label512.TabIndex = 166
        Me.Label512.Text = "Spiele mit fünf Würfel:"
        '
        'Label422
        '
        Me.Label422.AutoSize = True
        Me.Label422.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label422.ForeColor = System.Drawing.Color.Orange
        Me.Label422.Location = New System.Drawing.Point(317, 343)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(229, 20)
        Me.Label422.TabIndex = 165
        Me.Label422.Text = "Nur für die besten 8 Spieler"
        '
        'Label423
        '
        Me.Label423.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label423.Location = New System.Drawing.Point(6, 363)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(540, 120)
        Me.Label423.TabIndex = 164
        Me.Label423.Text = resources.GetString("Label423.Text")
        '
        'Label424
        '
        Me.Label424.AutoSize = True
        Me.Label424.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label424.ForeColor = System.Drawing.Color.Green
        Me.Label424.Location = New System.Drawing.Point(6, 343)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(60, 20)
        Me.Label424.TabIndex = 163
        Me.Label424.Text = "Kniffel"
        '
        'Label419
        '
        Me.Label419.AutoSize = True
        Me.Label419.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label419.ForeColor = System.Drawing.Color.Orange
        Me.Label419.Location = New System.Drawing.Point(439, 203)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(107, 20)
        Me.Label419.TabIndex = 162
        Me.Label419.Text = "Ab 2 Spieler"
        '
        'Label420
        '
        Me.Label420.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label420.Location = New System.Drawing.Point(6, 223)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(540, 80)
        Me.Label420.TabIndex = 161
        Me.Label420.Text = "Diesmal spielen 3 weiße Würfel gegen einen grauen, den Beelzebuben. Die Summe der " &
    "3 weißen Würfel wird gebildet und davon werden die Augen des grauen Würfels abge" &
    "zogen. Es werden 5 Runden gespielt."
        '
        'Label421
        '
        Me.Label421.AutoSize = True
        Me.Label421.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label421.ForeColor = System.Drawing.Color.Green
        Me.Label421.Location = New System.Drawing.Point(6, 203)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(94, 20)
        Me.Label421.TabIndex = 160
        Me.Label421.Text = "Beelzebub"
        '
        'Label416
        '
        Me.Label416.AutoSize = True
        Me.Label416.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label416.ForeColor = System.Drawing.Color.Orange
        Me.Label416.Location = New System.Drawing.Point(439, 43)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(107, 20)
        Me.Label416.TabIndex = 159
        Me.Label416.Text = "Ab 2 Spieler"
        '
        'Label417
        '
        Me.Label417.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label417.Location = New System.Drawing.Point(6, 63)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(540, 140)
        Me.Label417.TabIndex = 158
        Me.Label417.Text = resources.GetString("Label417.Text")
        '
        'Label418
        '
        Me.Label418.AutoSize = True
        Me.Label418.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label418.ForeColor = System.Drawing.Color.Green
        Me.Label418.Location = New System.Drawing.Point(6, 43)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(75, 20)
        Me.Label418.TabIndex = 157
        Me.Label418.Text = "Pärchen"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(195, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 156
        Me.PictureBox4.TabStop = False
        '
        'Label415
        '
        Me.Label415.AutoSize = True
        Me.Label415.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label415.ForeColor = System.Drawing.Color.DarkRed
        Me.Label415.Location = New System.Drawing.Point(6, 3)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(183, 20)
        Me.Label415.TabIndex = 155
        Me.Label415.Text = "Spiele mit vier Würfel:"
        '
        'TabPage41
        '
        Me.TabPage41.Controls.Add(Me.Label427)
        Me.TabPage41.Controls.Add(Me.Label428)
        Me.TabPage41.Controls.Add(Me.Label425)
        Me.TabPage41.Controls.Add(Me.Label426)
        Me.TabPage41.Location = New System.Drawing.Point(4, 22)
        Me.TabPage41.Name = "TabPage41"
        Me.TabPage41.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage41.Size = New System.Drawing.Size(552, 511)
        Me.TabPage41.TabIndex = 40
        Me.TabPage41.Text = "Seite 41"
        Me.TabPage41.UseVisualStyleBackColor = True
        '
        'Label427
        '
        Me.Label427.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label427.Location = New System.Drawing.Point(6, 323)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(540, 120)
        Me.Label427.TabIndex = 168
        Me.Label427.Text = resources.GetString("Label427.Text")
        '
        'Label428
        '
        Me.Label428.AutoSize = True
        Me.Label428.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label428.ForeColor = System.Drawing.Color.Violet
        Me.Label428.Location = New System.Drawing.Point(6, 303)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(97, 20)
        Me.Label428.TabIndex = 167
        Me.Label428.Text = "Die Punkte"
        '
        'Label425
        '
        Me.Label425.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label425.Location = New System.Drawing.Point(6, 23)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(540, 280)
        Me.Label425.TabIndex = 166
        Me.Label425.Text = resources.GetString("Label425.Text")
        '
        'Label426
        '
        Me.Label426.AutoSize = True
        Me.Label426.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label426.ForeColor = System.Drawing.Color.Violet
        Me.Label426.Location = New System.Drawing.Point(6, 3)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(103, 20)
        Me.Label426.TabIndex = 165
        Me.Label426.Text = "Spielverlauf"
        '
        'TabPage42
        '
        Me.TabPage42.Controls.Add(Me.GroupBox4)
        Me.TabPage42.Controls.Add(Me.GroupBox3)
        Me.TabPage42.Controls.Add(Me.GroupBox2)
        Me.TabPage42.Controls.Add(Me.GroupBox1)
        Me.TabPage42.Controls.Add(Me.Label430)
        Me.TabPage42.Location = New System.Drawing.Point(4, 22)
        Me.TabPage42.Name = "TabPage42"
        Me.TabPage42.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage42.Size = New System.Drawing.Size(552, 511)
        Me.TabPage42.TabIndex = 41
        Me.TabPage42.Text = "Seite 42"
        Me.TabPage42.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox4.Controls.Add(Me.Label437)
        Me.GroupBox4.Controls.Add(Me.PictureBox24)
        Me.GroupBox4.Controls.Add(Me.PictureBox23)
        Me.GroupBox4.Controls.Add(Me.PictureBox22)
        Me.GroupBox4.Controls.Add(Me.PictureBox21)
        Me.GroupBox4.Controls.Add(Me.PictureBox20)
        Me.GroupBox4.Controls.Add(Me.Label436)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox4.Location = New System.Drawing.Point(6, 305)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(540, 107)
        Me.GroupBox4.TabIndex = 173
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Kleine Straße"
        '
        'Label437
        '
        Me.Label437.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label437.ForeColor = System.Drawing.Color.Black
        Me.Label437.Location = New System.Drawing.Point(6, 18)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(528, 60)
        Me.Label437.TabIndex = 183
        Me.Label437.Text = "Eine Folge von vier aufeinander folgenden Würfeln. Der fünfte Würfel kann eine be" &
    "liebige Zahl zeigen (z.B. 1, 2, 3, 4, 3). Eine kleine Straße bringt pauschal 30 " &
    "Punkte."
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(110, 81)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 182
        Me.PictureBox24.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(84, 81)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 181
        Me.PictureBox23.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(58, 81)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 178
        Me.PictureBox22.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(32, 81)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 177
        Me.PictureBox21.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(6, 81)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 176
        Me.PictureBox20.TabStop = False
        '
        'Label436
        '
        Me.Label436.AutoSize = True
        Me.Label436.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label436.ForeColor = System.Drawing.Color.Black
        Me.Label436.Location = New System.Drawing.Point(136, 81)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(94, 20)
        Me.Label436.TabIndex = 175
        Me.Label436.Text = "= 30 Punkte"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox3.Controls.Add(Me.PictureBox18)
        Me.GroupBox3.Controls.Add(Me.PictureBox17)
        Me.GroupBox3.Controls.Add(Me.PictureBox15)
        Me.GroupBox3.Controls.Add(Me.PictureBox16)
        Me.GroupBox3.Controls.Add(Me.Label434)
        Me.GroupBox3.Controls.Add(Me.PictureBox19)
        Me.GroupBox3.Controls.Add(Me.Label435)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox3.Location = New System.Drawing.Point(6, 212)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(540, 87)
        Me.GroupBox3.TabIndex = 172
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Full-House"
        '
        'PictureBox18
        '
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(58, 61)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 180
        Me.PictureBox18.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(32, 61)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 179
        Me.PictureBox17.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(84, 61)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 178
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(110, 61)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 177
        Me.PictureBox16.TabStop = False
        '
        'Label434
        '
        Me.Label434.AutoSize = True
        Me.Label434.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label434.ForeColor = System.Drawing.Color.Black
        Me.Label434.Location = New System.Drawing.Point(136, 61)
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(94, 20)
        Me.Label434.TabIndex = 175
        Me.Label434.Text = "= 25 Punkte"
        '
        'PictureBox19
        '
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(6, 61)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 173
        Me.PictureBox19.TabStop = False
        '
        'Label435
        '
        Me.Label435.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label435.ForeColor = System.Drawing.Color.Black
        Me.Label435.Location = New System.Drawing.Point(6, 18)
        Me.Label435.Name = "Label435"
        Me.Label435.Size = New System.Drawing.Size(528, 40)
        Me.Label435.TabIndex = 169
        Me.Label435.Text = "Drei gleiche und zwei gleiche, andere Zahlen (z.B. drei Vieren und zwei Dreien). F" &
    "ür ein Full-House gibt es pauschal 25 Punkte."
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightGray
        Me.GroupBox2.Controls.Add(Me.PictureBox14)
        Me.GroupBox2.Controls.Add(Me.PictureBox13)
        Me.GroupBox2.Controls.Add(Me.PictureBox12)
        Me.GroupBox2.Controls.Add(Me.Label432)
        Me.GroupBox2.Controls.Add(Me.PictureBox10)
        Me.GroupBox2.Controls.Add(Me.PictureBox11)
        Me.GroupBox2.Controls.Add(Me.Label433)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.GroupBox2.Location = New System.Drawing.Point(6, 119)
    End Sub
End Class
