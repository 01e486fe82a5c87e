Partial Class RegelFenster
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegelFenster))
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Green
        Me.Label13.Location = New System.Drawing.Point(6, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 20)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Auf und ab"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(540, 40)
        Me.Label10.TabIndex = 37
        Me.Label10.Text = "Augenzahl erreicht hat."
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.Label17)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(552, 511)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Seite 4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Orange
        Me.Label69.Location = New System.Drawing.Point(317, 303)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(229, 20)
        Me.Label69.TabIndex = 58
        Me.Label69.Text = "Nur für die besten 7 Spieler"
        '
        'Label70
        '
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(6, 323)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(540, 180)
        Me.Label70.TabIndex = 57
        Me.Label70.Text = resources.GetString("Label70.Text")
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Green
        Me.Label71.Location = New System.Drawing.Point(6, 303)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(78, 20)
        Me.Label71.TabIndex = 56
        Me.Label71.Text = "Zeppelin"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Orange
        Me.Label20.Location = New System.Drawing.Point(439, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(107, 20)
        Me.Label20.TabIndex = 55
        Me.Label20.Text = "Ab 2 Spieler"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(540, 80)
        Me.Label21.TabIndex = 54
        Me.Label21.Text = "Bei dieser Variante des vorhergehenden Spiels geht es über 42 Kilometer, d.h. übe" & _
    "r 42 Einsen. Der Sieger bei der Halbzeit (21 Einsen) darf zur Belohnung beim Sta" & _
    "nd von 40 dreimal würfeln."
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Green
        Me.Label56.Location = New System.Drawing.Point(6, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(85, 20)
        Me.Label56.TabIndex = 53
        Me.Label56.Text = "Marathon"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Orange
        Me.Label17.Location = New System.Drawing.Point(317, 103)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(229, 20)
        Me.Label17.TabIndex = 52
        Me.Label17.Text = "Nur für die besten 5 Spieler"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(6, 123)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(540, 180)
        Me.Label18.TabIndex = 51
        Me.Label18.Text = resources.GetString("Label18.Text")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(6, 103)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(158, 20)
        Me.Label19.TabIndex = 50
        Me.Label19.Text = "Quinze (Fünfzehn)"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label77)
        Me.TabPage5.Controls.Add(Me.Label78)
        Me.TabPage5.Controls.Add(Me.Label79)
        Me.TabPage5.Controls.Add(Me.Label74)
        Me.TabPage5.Controls.Add(Me.Label75)
        Me.TabPage5.Controls.Add(Me.Label76)
        Me.TabPage5.Controls.Add(Me.Label22)
        Me.TabPage5.Controls.Add(Me.Label72)
        Me.TabPage5.Controls.Add(Me.Label73)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(552, 511)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Seite 5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Orange
        Me.Label77.Location = New System.Drawing.Point(439, 323)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(107, 20)
        Me.Label77.TabIndex = 64
        Me.Label77.Text = "Ab 2 Spieler"
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(6, 343)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(540, 160)
        Me.Label78.TabIndex = 63
        Me.Label78.Text = resources.GetString("Label78.Text")
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Green
        Me.Label79.Location = New System.Drawing.Point(6, 323)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(136, 20)
        Me.Label79.TabIndex = 62
        Me.Label79.Text = "Das große Herz"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Orange
        Me.Label74.Location = New System.Drawing.Point(317, 123)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(229, 20)
        Me.Label74.TabIndex = 61
        Me.Label74.Text = "Nur für die besten 5 Spieler"
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(6, 143)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(540, 180)
        Me.Label75.TabIndex = 60
        Me.Label75.Text = resources.GetString("Label75.Text")
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Green
        Me.Label76.Location = New System.Drawing.Point(6, 123)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(61, 20)
        Me.Label76.TabIndex = 59
        Me.Label76.Text = "Sultan"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Orange
        Me.Label22.Location = New System.Drawing.Point(439, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(107, 20)
        Me.Label22.TabIndex = 58
        Me.Label22.Text = "Ab 2 Spieler"
        '
        'Label72
        '
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(6, 23)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(540, 100)
        Me.Label72.TabIndex = 57
        Me.Label72.Text = resources.GetString("Label72.Text")
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Green
        Me.Label73.Location = New System.Drawing.Point(6, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(123, 20)
        Me.Label73.TabIndex = 56
        Me.Label73.Text = "Nackter Spatz"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label83)
        Me.TabPage6.Controls.Add(Me.Label84)
        Me.TabPage6.Controls.Add(Me.Label85)
        Me.TabPage6.Controls.Add(Me.Label80)
        Me.TabPage6.Controls.Add(Me.Label81)
        Me.TabPage6.Controls.Add(Me.Label82)
        Me.TabPage6.Controls.Add(Me.Label27)
        Me.TabPage6.Controls.Add(Me.Label28)
        Me.TabPage6.Controls.Add(Me.Label53)
        Me.TabPage6.Controls.Add(Me.Label26)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(552, 511)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Seite 6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Orange
        Me.Label83.Location = New System.Drawing.Point(439, 403)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(107, 20)
        Me.Label83.TabIndex = 73
        Me.Label83.Text = "Ab 2 Spieler"
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(6, 423)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(540, 60)
        Me.Label84.TabIndex = 72
        Me.Label84.Text = "Eine Variante: Hierbei müssen gewürfelte Augenzahl und Wurfreihenfolge genau geg" & _
    "enläufig sein: 1. Wurf: 6 – 2. Wurf: 5 – usw."
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Green
        Me.Label85.Location = New System.Drawing.Point(6, 403)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(174, 20)
        Me.Label85.TabIndex = 71
        Me.Label85.Text = "Marlechen rückwärts"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Orange
        Me.Label80.Location = New System.Drawing.Point(439, 263)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(107, 20)
        Me.Label80.TabIndex = 70
        Me.Label80.Text = "Ab 2 Spieler"
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(6, 283)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(540, 120)
        Me.Label81.TabIndex = 69
        Me.Label81.Text = resources.GetString("Label81.Text")
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Green
        Me.Label82.Location = New System.Drawing.Point(6, 263)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(164, 20)
        Me.Label82.TabIndex = 68
        Me.Label82.Text = "Marlechen vorwärts"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Orange
        Me.Label27.Location = New System.Drawing.Point(439, 63)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(107, 20)
        Me.Label27.TabIndex = 67
        Me.Label27.Text = "Ab 2 Spieler"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(6, 83)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(540, 180)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = resources.GetString("Label28.Text")
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Green
        Me.Label53.Location = New System.Drawing.Point(6, 63)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(112, 20)
        Me.Label53.TabIndex = 65
        Me.Label53.Text = "Sechserspiel"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(540, 60)
        Me.Label26.TabIndex = 64
        Me.Label26.Text = "Wurf. Verlierer ist, wer als Letzter noch eine oder mehrere Herzkammern frei hat."
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Label90)
        Me.TabPage7.Controls.Add(Me.Label91)
        Me.TabPage7.Controls.Add(Me.Label92)
        Me.TabPage7.Controls.Add(Me.Label87)
        Me.TabPage7.Controls.Add(Me.Label88)
        Me.TabPage7.Controls.Add(Me.Label89)
        Me.TabPage7.Controls.Add(Me.Label34)
        Me.TabPage7.Controls.Add(Me.Label35)
        Me.TabPage7.Controls.Add(Me.Label86)
        Me.TabPage7.Controls.Add(Me.Label29)
        Me.TabPage7.Controls.Add(Me.Label32)
        Me.TabPage7.Controls.Add(Me.Label33)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(552, 511)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Seite 7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Orange
        Me.Label90.Location = New System.Drawing.Point(439, 263)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(107, 20)
        Me.Label90.TabIndex = 85
        Me.Label90.Text = "Ab 2 Spieler"
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(6, 283)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(540, 160)
        Me.Label91.TabIndex = 84
        Me.Label91.Text = resources.GetString("Label91.Text")
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Green
        Me.Label92.Location = New System.Drawing.Point(6, 263)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(131, 20)
        Me.Label92.TabIndex = 83
        Me.Label92.Text = "Doppelte Liebe"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Orange
        Me.Label87.Location = New System.Drawing.Point(439, 183)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(107, 20)
        Me.Label87.TabIndex = 82
        Me.Label87.Text = "Ab 2 Spieler"
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(6, 203)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(540, 60)
        Me.Label88.TabIndex = 81
        Me.Label88.Text = "Bei dieser Variante kann sich der Spieler vor jedem seiner 10 Würfe entscheiden, " & _
    "ob er eine 1 oder eine 2 werfen möchte."
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Green
        Me.Label89.Location = New System.Drawing.Point(6, 183)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(170, 20)
        Me.Label89.TabIndex = 80
        Me.Label89.Text = "Kombinierte Filzlaus"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Orange
        Me.Label34.Location = New System.Drawing.Point(439, 103)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(107, 20)
        Me.Label34.TabIndex = 79
        Me.Label34.Text = "Ab 2 Spieler"
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(6, 123)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(540, 60)
        Me.Label35.TabIndex = 78
        Me.Label35.Text = "Dies ist eine Variante des vorhergehenden Spiels: Es muss eine 2 geworfen werden." & _
    ""
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Green
        Me.Label86.Location = New System.Drawing.Point(6, 103)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(148, 20)
        Me.Label86.TabIndex = 77
        Me.Label86.Text = "Doppelte Filzlaus"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Orange
        Me.Label29.Location = New System.Drawing.Point(439, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(107, 20)
        Me.Label29.TabIndex = 76
        Me.Label29.Text = "Ab 2 Spieler"
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(6, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(540, 80)
        Me.Label32.TabIndex = 75
        Me.Label32.Text = "Jeder Spieler darf zehnmal hintereinander würfeln. Er hört auf, sobald er eine 1 " & _
    "geworfen hat. Verloren hat, wer keine 1 werfen konnte, oder wer dafür die meisten" & _
    " Würfe benötigte."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Green
        Me.Label33.Location = New System.Drawing.Point(6, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(70, 20)
        Me.Label33.TabIndex = 74
        Me.Label33.Text = "Filzlaus"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label95)
        Me.TabPage8.Controls.Add(Me.Label96)
        Me.TabPage8.Controls.Add(Me.Label97)
        Me.TabPage8.Controls.Add(Me.Label49)
        Me.TabPage8.Controls.Add(Me.Label93)
        Me.TabPage8.Controls.Add(Me.Label94)
        Me.TabPage8.Controls.Add(Me.Label38)
        Me.TabPage8.Controls.Add(Me.Label39)
        Me.TabPage8.Controls.Add(Me.Label48)
        Me.TabPage8.Controls.Add(Me.Label30)
        Me.TabPage8.Controls.Add(Me.Label36)
        Me.TabPage8.Controls.Add(Me.Label37)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(552, 511)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Seite 8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Orange
        Me.Label95.Location = New System.Drawing.Point(439, 303)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(107, 20)
        Me.Label95.TabIndex = 88
        Me.Label95.Text = "Ab 2 Spieler"
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(6, 323)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(540, 120)
        Me.Label96.TabIndex = 87
        Me.Label96.Text = resources.GetString("Label96.Text")
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Green
        Me.Label97.Location = New System.Drawing.Point(6, 303)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(173, 20)
        Me.Label97.TabIndex = 86
        Me.Label97.Text = "Hohe Hausnummern"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Orange
        Me.Label49.Location = New System.Drawing.Point(439, 203)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(107, 20)
        Me.Label49.TabIndex = 85
        Me.Label49.Text = "Ab 2 Spieler"
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(6, 223)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(540, 80)
        Me.Label93.TabIndex = 84
        Me.Label93.Text = "Jeder Spieler nennt eine Zahl von 1 bis 6 und versucht dann, diese Augenzahl mögl" & _
    "ichst schnell zu werfen. Wer dazu die meisten Würfe benötigt, ist der „langsame " & _
    "Peter"" und hat verloren."
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Green
        Me.Label94.Location = New System.Drawing.Point(6, 203)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(146, 20)
        Me.Label94.TabIndex = 83
        Me.Label94.Text = "Langsamer Peter"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Orange
        Me.Label38.Location = New System.Drawing.Point(439, 123)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(107, 20)
        Me.Label38.TabIndex = 82
        Me.Label38.Text = "Ab 2 Spieler"
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(6, 143)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(540, 60)
        Me.Label39.TabIndex = 81
        Me.Label39.Text = "Eine Variante: Wer beim Addieren der geknipsten Augen die runden Zahlen 10, 20, 3" & _
    "0 oder 40 erreicht, muss von der Summe 10 abziehen."
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Green
        Me.Label48.Location = New System.Drawing.Point(6, 123)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(181, 20)
        Me.Label48.TabIndex = 80
        Me.Label48.Text = "Knipsen mit Schikane"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Orange
        Me.Label30.Location = New System.Drawing.Point(439, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 20)
        Me.Label30.TabIndex = 79
        Me.Label30.Text = "Ab 2 Spieler"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(6, 23)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(540, 100)
        Me.Label36.TabIndex = 78
        Me.Label36.Text = resources.GetString("Label36.Text")
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Green
        Me.Label37.Location = New System.Drawing.Point(6, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(73, 20)
        Me.Label37.TabIndex = 77
        Me.Label37.Text = "Knipsen"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label102)
        Me.TabPage9.Controls.Add(Me.Label103)
        Me.TabPage9.Controls.Add(Me.Label104)
        Me.TabPage9.Controls.Add(Me.Label99)
        Me.TabPage9.Controls.Add(Me.Label100)
        Me.TabPage9.Controls.Add(Me.Label101)
        Me.TabPage9.Controls.Add(Me.Label44)
        Me.TabPage9.Controls.Add(Me.Label54)
        Me.TabPage9.Controls.Add(Me.Label98)
        Me.TabPage9.Controls.Add(Me.Label41)
        Me.TabPage9.Controls.Add(Me.Label42)
        Me.TabPage9.Controls.Add(Me.Label43)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(552, 511)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Seite 9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Orange
        Me.Label102.Location = New System.Drawing.Point(436, 343)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(107, 20)
        Me.Label102.TabIndex = 100
        Me.Label102.Text = "Ab 2 Spieler"
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(3, 363)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(540, 140)
        Me.Label103.TabIndex = 99
        Me.Label103.Text = resources.GetString("Label103.Text")
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Green
        Me.Label104.Location = New System.Drawing.Point(3, 343)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(101, 20)
        Me.Label104.TabIndex = 98
        Me.Label104.Text = "Hüttenspiel"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Orange
        Me.Label99.Location = New System.Drawing.Point(436, 203)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(107, 20)
        Me.Label99.TabIndex = 97
        Me.Label99.Text = "Ab 2 Spieler"
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(3, 223)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(540, 120)
        Me.Label100.TabIndex = 96
        Me.Label100.Text = resources.GetString("Label100.Text")
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Green
        Me.Label101.Location = New System.Drawing.Point(3, 203)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(130, 20)
        Me.Label101.TabIndex = 95
        Me.Label101.Text = "Häuser würfeln"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Orange
        Me.Label44.Location = New System.Drawing.Point(436, 83)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(107, 20)
        Me.Label44.TabIndex = 94
        Me.Label44.Text = "Ab 2 Spieler"
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(3, 103)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(540, 100)
        Me.Label54.TabIndex = 93
        Me.Label54.Text = resources.GetString("Label54.Text")
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Green
        Me.Label98.Location = New System.Drawing.Point(3, 83)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(105, 20)
        Me.Label98.TabIndex = 92
        Me.Label98.Text = "Früh verliert"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Orange
        Me.Label41.Location = New System.Drawing.Point(436, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(107, 20)
        Me.Label41.TabIndex = 91
        Me.Label41.Text = "Ab 2 Spieler"
        '
        'Label42
        '
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(3, 23)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(540, 60)
        Me.Label42.TabIndex = 90
        Me.Label42.Text = "Es gelten die Regeln des vorangehenden Spiels. Nur gewinnt hier, wer mit 3 Würfen" & _
    " die niedrigste Hausnummer zusammenstellen kann."
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Green
        Me.Label43.Location = New System.Drawing.Point(3, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(196, 20)
        Me.Label43.TabIndex = 89
        Me.Label43.Text = "Niedrige Hausnummern"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Label108)
        Me.TabPage10.Controls.Add(Me.Label109)
        Me.TabPage10.Controls.Add(Me.Label110)
        Me.TabPage10.Controls.Add(Me.Label105)
        Me.TabPage10.Controls.Add(Me.Label106)
        Me.TabPage10.Controls.Add(Me.Label107)
        Me.TabPage10.Controls.Add(Me.Label46)
        Me.TabPage10.Controls.Add(Me.Label47)
        Me.TabPage10.Controls.Add(Me.Label55)
        Me.TabPage10.Controls.Add(Me.Label45)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(552, 511)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Seite 10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Orange
        Me.Label108.Location = New System.Drawing.Point(439, 403)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(107, 20)
        Me.Label108.TabIndex = 109
        Me.Label108.Text = "Ab 2 Spieler"
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(6, 423)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(540, 80)
        Me.Label109.TabIndex = 108
        Me.Label109.Text = resources.GetString("Label109.Text")
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Green
        Me.Label110.Location = New System.Drawing.Point(6, 403)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(94, 20)
        Me.Label110.TabIndex = 107
        Me.Label110.Text = "Tarnkappe"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Orange
        Me.Label105.Location = New System.Drawing.Point(439, 223)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(107, 20)
        Me.Label105.TabIndex = 106
        Me.Label105.Text = "Ab 2 Spieler"
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(6, 243)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(540, 160)
        Me.Label106.TabIndex = 105
        Me.Label106.Text = resources.GetString("Label106.Text")
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Green
        Me.Label107.Location = New System.Drawing.Point(6, 223)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(69, 20)
        Me.Label107.TabIndex = 104
        Me.Label107.Text = "Abseits"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Orange
        Me.Label46.Location = New System.Drawing.Point(439, 63)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(107, 20)
        Me.Label46.TabIndex = 103
        Me.Label46.Text = "Ab 2 Spieler"
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 83)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(540, 140)
        Me.Label47.TabIndex = 102
        Me.Label47.Text = resources.GetString("Label47.Text")
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Green
        Me.Label55.Location = New System.Drawing.Point(6, 63)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(141, 20)
        Me.Label55.TabIndex = 101
        Me.Label55.Text = "Hindernisrennen"
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(3, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(540, 60)
        Me.Label45.TabIndex = 100
        Me.Label45.Text = "Zahl wieder in seine Reihe aufzunehmen. Wem es zuerst gelingt, alle Zahlen zu til" & _
    "gen, der hat gewonnen."
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Label115)
        Me.TabPage11.Controls.Add(Me.Label116)
        Me.TabPage11.Controls.Add(Me.Label117)
        Me.TabPage11.Controls.Add(Me.Label112)
        Me.TabPage11.Controls.Add(Me.Label113)
        Me.TabPage11.Controls.Add(Me.Label114)
        Me.TabPage11.Controls.Add(Me.Label111)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(552, 511)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "Seite 11"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Orange
        Me.Label115.Location = New System.Drawing.Point(317, 363)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(229, 20)
        Me.Label115.TabIndex = 115
        Me.Label115.Text = "Nur für die besten 4 Spieler"
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(6, 383)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(540, 120)
        Me.Label116.TabIndex = 114
        Me.Label116.Text = resources.GetString("Label116.Text")
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Green
        Me.Label117.Location = New System.Drawing.Point(6, 363)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(177, 20)
        Me.Label117.TabIndex = 113
        Me.Label117.Text = "Unter und über Neun"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Orange
        Me.Label112.Location = New System.Drawing.Point(439, 103)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(107, 20)
        Me.Label112.TabIndex = 112
        Me.Label112.Text = "Ab 2 Spieler"
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(6, 123)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(540, 240)
        Me.Label113.TabIndex = 111
        Me.Label113.Text = resources.GetString("Label113.Text")
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Green
        Me.Label114.Location = New System.Drawing.Point(6, 103)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(103, 20)
        Me.Label114.TabIndex = 110
        Me.Label114.Text = "Glückshaus"
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(6, 3)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(540, 100)
        Me.Label111.TabIndex = 109
        Me.Label111.Text = resources.GetString("Label111.Text")
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Label126)
        Me.TabPage12.Controls.Add(Me.Label127)
        Me.TabPage12.Controls.Add(Me.Label128)
        Me.TabPage12.Controls.Add(Me.PictureBox2)
        Me.TabPage12.Controls.Add(Me.Label125)
        Me.TabPage12.Controls.Add(Me.Label122)
        Me.TabPage12.Controls.Add(Me.Label123)
        Me.TabPage12.Controls.Add(Me.Label124)
        Me.TabPage12.Controls.Add(Me.Label119)
        Me.TabPage12.Controls.Add(Me.Label120)
        Me.TabPage12.Controls.Add(Me.Label121)
        Me.TabPage12.Controls.Add(Me.Label118)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(552, 511)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "Seite 12"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Orange
        Me.Label126.Location = New System.Drawing.Point(439, 403)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(107, 20)
        Me.Label126.TabIndex = 126
        Me.Label126.Text = "Ab 2 Spieler"
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(6, 423)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(540, 60)
        Me.Label127.TabIndex = 125
        Me.Label127.Text = "Reihum wird mit folgendem Ziel gewürfelt: Wer wirft als Erster einen Tollpatsch (e" & _
    "inen Pasch = zwei gleiche Augenwerte) und dann eine Xanthippe (sieben Augen), od" & _
    "er umgekehrt?"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Green
        Me.Label128.Location = New System.Drawing.Point(6, 403)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(213, 20)
        Me.Label128.TabIndex = 124
        Me.Label128.Text = "Tollpatsch und Xanthippe"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(202, 183)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 123
        Me.PictureBox2.TabStop = False
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.DarkRed
        Me.Label125.Location = New System.Drawing.Point(6, 183)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(190, 20)
        Me.Label125.TabIndex = 122
        Me.Label125.Text = "Spiele mit zwei Würfel:"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Orange
        Me.Label122.Location = New System.Drawing.Point(439, 223)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(107, 20)
        Me.Label122.TabIndex = 121
        Me.Label122.Text = "Ab 2 Spieler"
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(6, 243)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(540, 160)
        Me.Label123.TabIndex = 120
        Me.Label123.Text = resources.GetString("Label123.Text")
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Green
        Me.Label124.Location = New System.Drawing.Point(6, 223)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(149, 20)
        Me.Label124.TabIndex = 119
        Me.Label124.Text = "Himmel und Hölle"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Orange
        Me.Label119.Location = New System.Drawing.Point(439, 63)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(107, 20)
        Me.Label119.TabIndex = 118
        Me.Label119.Text = "Ab 2 Spieler"
        '
        'Label120
        '
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(6, 83)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(540, 100)
        Me.Label120.TabIndex = 117
        Me.Label120.Text = resources.GetString("Label120.Text")
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Green
        Me.Label121.Location = New System.Drawing.Point(6, 63)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(194, 20)
        Me.Label121.TabIndex = 116
        Me.Label121.Text = "Macao – Zwölf gewinnt!"
        '
        'Label118
        '
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(6, 3)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(540, 60)
        Me.Label118.TabIndex = 115
        Me.Label118.Text = "jedem Mitspieler 2 Chips. Das Spiel endet, wenn ein Spieler keine Chips mehr bes" & _
    "itzt. Es gewinnt der Spieler mit den meisten Chips."
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Label135)
        Me.TabPage13.Controls.Add(Me.Label136)
        Me.TabPage13.Controls.Add(Me.Label137)
        Me.TabPage13.Controls.Add(Me.Label132)
        Me.TabPage13.Controls.Add(Me.Label133)
        Me.TabPage13.Controls.Add(Me.Label134)
        Me.TabPage13.Controls.Add(Me.Label129)
        Me.TabPage13.Controls.Add(Me.Label130)
        Me.TabPage13.Controls.Add(Me.Label131)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(552, 511)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.Text = "Seite 13"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Orange
        Me.Label135.Location = New System.Drawing.Point(439, 303)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(107, 20)
        Me.Label135.TabIndex = 127
        Me.Label135.Text = "Ab 2 Spieler"
        '
        'Label136
        '
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(6, 323)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(540, 180)
        Me.Label136.TabIndex = 126
        Me.Label136.Text = resources.GetString("Label136.Text")
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Green
        Me.Label137.Location = New System.Drawing.Point(6, 303)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(132, 20)
        Me.Label137.TabIndex = 125
        Me.Label137.Text = "Punkte löschen"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Orange
        Me.Label132.Location = New System.Drawing.Point(439, 163)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(107, 20)
        Me.Label132.TabIndex = 124
        Me.Label132.Text = "Ab 2 Spieler"
        '
        'Label133
        '
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(6, 183)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(540, 120)
        Me.Label133.TabIndex = 123
        Me.Label133.Text = resources.GetString("Label133.Text")
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Green
        Me.Label134.Location = New System.Drawing.Point(6, 163)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(132, 20)
        Me.Label134.TabIndex = 122
        Me.Label134.Text = "Kreuze löschen"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Orange
        Me.Label129.Location = New System.Drawing.Point(439, 3)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(107, 20)
        Me.Label129.TabIndex = 121
        Me.Label129.Text = "Ab 2 Spieler"
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(6, 23)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(540, 140)
        Me.Label130.TabIndex = 120
        Me.Label130.Text = resources.GetString("Label130.Text")
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Green
        Me.Label131.Location = New System.Drawing.Point(6, 3)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(113, 20)
        Me.Label131.TabIndex = 119
        Me.Label131.Text = "Todessprung"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Label147)
        Me.TabPage14.Controls.Add(Me.Label148)
        Me.TabPage14.Controls.Add(Me.Label149)
        Me.TabPage14.Controls.Add(Me.Label144)
        Me.TabPage14.Controls.Add(Me.Label145)
        Me.TabPage14.Controls.Add(Me.Label146)
        Me.TabPage14.Controls.Add(Me.Label141)
        Me.TabPage14.Controls.Add(Me.Label142)
        Me.TabPage14.Controls.Add(Me.Label143)
        Me.TabPage14.Controls.Add(Me.Label138)
        Me.TabPage14.Controls.Add(Me.Label139)
        Me.TabPage14.Controls.Add(Me.Label140)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage14.Size = New System.Drawing.Size(552, 511)
        Me.TabPage14.TabIndex = 13
        Me.TabPage14.Text = "Seite 14"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Orange
        Me.Label147.Location = New System.Drawing.Point(307, 363)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(239, 20)
        Me.Label147.TabIndex = 47
        Me.Label147.Text = "Nur für die besten 11 Spieler"
        '
        'Label148
        '
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(6, 383)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(540, 120)
        Me.Label148.TabIndex = 132
        Me.Label148.Text = resources.GetString("Label148.Text")
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Green
        Me.Label149.Location = New System.Drawing.Point(6, 363)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(138, 20)
        Me.Label149.TabIndex = 131
        Me.Label149.Text = "Schluck, Hansel"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.Orange
        Me.Label144.Location = New System.Drawing.Point(436, 243)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(107, 20)
        Me.Label144.TabIndex = 130
        Me.Label144.Text = "Ab 2 Spieler"
        '
        'Label145
        '
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.Location = New System.Drawing.Point(3, 263)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(540, 100)
        Me.Label145.TabIndex = 129
        Me.Label145.Text = resources.GetString("Label145.Text")
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Green
        Me.Label146.Location = New System.Drawing.Point(3, 243)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(57, 20)
        Me.Label146.TabIndex = 128
        Me.Label146.Text = "Teilen"
        '
        'Label141
        '
        Me.Label141.AutoSize = True
    End Sub

End Class
