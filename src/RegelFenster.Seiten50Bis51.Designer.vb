Partial Class RegelFenster
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegelFenster))
        Me.Label510.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label510.ForeColor = System.Drawing.Color.Green
        Me.Label510.Location = New System.Drawing.Point(6, 163)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(95, 20)
        Me.Label510.TabIndex = 334
        Me.Label510.Text = "Stielaugen"
        '
        'PictureBox35
        '
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox35.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(214, 123)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 333
        Me.PictureBox35.TabStop = False
        '
        'Label511
        '
        Me.Label511.AutoSize = True
        Me.Label511.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label511.ForeColor = System.Drawing.Color.DarkRed
        Me.Label511.Location = New System.Drawing.Point(6, 123)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(202, 20)
        Me.Label511.TabIndex = 332
        Me.Label511.Text = "Spiele mit sechs Würfel:"
        '
        'Label507
        '
        Me.Label507.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label507.Location = New System.Drawing.Point(6, 3)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(540, 120)
        Me.Label507.TabIndex = 331
        Me.Label507.Text = resources.GetString("Label507.Text")
        '
        'TabPage50
        '
        Me.TabPage50.Controls.Add(Me.Label519)
        Me.TabPage50.Controls.Add(Me.Label520)
        Me.TabPage50.Controls.Add(Me.Label521)
        Me.TabPage50.Controls.Add(Me.Label516)
        Me.TabPage50.Controls.Add(Me.Label517)
        Me.TabPage50.Controls.Add(Me.Label518)
        Me.TabPage50.Location = New System.Drawing.Point(4, 22)
        Me.TabPage50.Name = "TabPage50"
        Me.TabPage50.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage50.Size = New System.Drawing.Size(552, 511)
        Me.TabPage50.TabIndex = 49
        Me.TabPage50.Text = "Seite 50"
        Me.TabPage50.UseVisualStyleBackColor = True
        '
        'Label516
        '
        Me.Label516.AutoSize = True
        Me.Label516.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label516.ForeColor = System.Drawing.Color.Orange
        Me.Label516.Location = New System.Drawing.Point(439, 3)
        Me.Label516.Name = "Label516"
        Me.Label516.Size = New System.Drawing.Size(107, 20)
        Me.Label516.TabIndex = 342
        Me.Label516.Text = "Ab 2 Spieler"
        '
        'Label517
        '
        Me.Label517.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label517.Location = New System.Drawing.Point(6, 23)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(540, 120)
        Me.Label517.TabIndex = 341
        Me.Label517.Text = resources.GetString("Label517.Text")
        '
        'Label518
        '
        Me.Label518.AutoSize = True
        Me.Label518.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label518.ForeColor = System.Drawing.Color.Green
        Me.Label518.Location = New System.Drawing.Point(6, 3)
        Me.Label518.Name = "Label518"
        Me.Label518.Size = New System.Drawing.Size(149, 20)
        Me.Label518.TabIndex = 340
        Me.Label518.Text = "Zwölf minus neun"
        '
        'Label519
        '
        Me.Label519.AutoSize = True
        Me.Label519.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label519.ForeColor = System.Drawing.Color.Orange
        Me.Label519.Location = New System.Drawing.Point(439, 143)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(107, 20)
        Me.Label519.TabIndex = 345
        Me.Label519.Text = "Ab 2 Spieler"
        '
        'Label520
        '
        Me.Label520.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label520.Location = New System.Drawing.Point(6, 163)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(540, 280)
        Me.Label520.TabIndex = 344
        Me.Label520.Text = resources.GetString("Label520.Text")
        '
        'Label521
        '
        Me.Label521.AutoSize = True
        Me.Label521.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label521.ForeColor = System.Drawing.Color.Green
        Me.Label521.Location = New System.Drawing.Point(6, 143)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(201, 20)
        Me.Label521.TabIndex = 343
        Me.Label521.Text = "Die Reise nach Amerika"
        '
        'TabPage51
        '
        Me.TabPage51.Controls.Add(Me.Label525)
        Me.TabPage51.Controls.Add(Me.Label526)
        Me.TabPage51.Controls.Add(Me.Label527)
        Me.TabPage51.Controls.Add(Me.Label522)
        Me.TabPage51.Controls.Add(Me.Label523)
        Me.TabPage51.Controls.Add(Me.Label524)
        Me.TabPage51.Location = New System.Drawing.Point(4, 22)
        Me.TabPage51.Name = "TabPage51"
        Me.TabPage51.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage51.Size = New System.Drawing.Size(552, 511)
        Me.TabPage51.TabIndex = 50
        Me.TabPage51.Text = "Seite 51"
        Me.TabPage51.UseVisualStyleBackColor = True
        '
        'Label522
        '
        Me.Label522.AutoSize = True
        Me.Label522.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label522.ForeColor = System.Drawing.Color.Orange
        Me.Label522.Location = New System.Drawing.Point(439, 3)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(107, 20)
        Me.Label522.TabIndex = 345
        Me.Label522.Text = "Ab 2 Spieler"
        '
        'Label523
        '
        Me.Label523.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label523.Location = New System.Drawing.Point(6, 23)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(540, 260)
        Me.Label523.TabIndex = 344
        Me.Label523.Text = resources.GetString("Label523.Text")
        '
        'Label524
        '
        Me.Label524.AutoSize = True
        Me.Label524.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label524.ForeColor = System.Drawing.Color.Green
        Me.Label524.Location = New System.Drawing.Point(6, 3)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(141, 20)
        Me.Label524.TabIndex = 343
        Me.Label524.Text = "Die böse Sieben"
        '
        'Label525
        '
        Me.Label525.AutoSize = True
        Me.Label525.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label525.ForeColor = System.Drawing.Color.Orange
        Me.Label525.Location = New System.Drawing.Point(439, 283)
        Me.Label525.Name = "Label525"
        Me.Label525.Size = New System.Drawing.Size(107, 20)
        Me.Label525.TabIndex = 348
        Me.Label525.Text = "Ab 2 Spieler"
        '
        'Label526
        '
        Me.Label526.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label526.Location = New System.Drawing.Point(6, 303)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(540, 120)
        Me.Label526.TabIndex = 347
        Me.Label526.Text = resources.GetString("Label526.Text")
        '
        'Label527
        '
        Me.Label527.AutoSize = True
        Me.Label527.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label527.ForeColor = System.Drawing.Color.Green
        Me.Label527.Location = New System.Drawing.Point(6, 283)
        Me.Label527.Name = "Label527"
        Me.Label527.Size = New System.Drawing.Size(105, 20)
        Me.Label527.TabIndex = 346
        Me.Label527.Text = "Superpasch"
        '
        'RegelFenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 561)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RegelFenster"
        Me.ShowInTaskbar = False
        Me.Text = "Würfel-Marathon - Spielregeln"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        Me.TabPage17.ResumeLayout(False)
        Me.TabPage17.PerformLayout()
        Me.TabPage18.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.TabPage19.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TabPage32.ResumeLayout(False)
        Me.TabPage32.PerformLayout()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        Me.TabPage34.ResumeLayout(False)
        Me.TabPage34.PerformLayout()
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        Me.TabPage36.ResumeLayout(False)
        Me.TabPage36.PerformLayout()
        Me.TabPage37.ResumeLayout(False)
        Me.TabPage37.PerformLayout()
        Me.TabPage38.ResumeLayout(False)
        Me.TabPage38.PerformLayout()
        Me.TabPage39.ResumeLayout(False)
        Me.TabPage39.PerformLayout()
        Me.TabPage40.ResumeLayout(False)
        Me.TabPage40.PerformLayout()
        CType(Me.PictureBox36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage41.ResumeLayout(False)
        Me.TabPage41.PerformLayout()
        Me.TabPage42.ResumeLayout(False)
        Me.TabPage42.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage43.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage44.ResumeLayout(False)
        Me.TabPage44.PerformLayout()
        Me.TabPage45.ResumeLayout(False)
        Me.TabPage45.PerformLayout()
        Me.TabPage46.ResumeLayout(False)
        Me.TabPage46.PerformLayout()
        Me.TabPage47.ResumeLayout(False)
        Me.TabPage47.PerformLayout()
        Me.TabPage48.ResumeLayout(False)
        Me.TabPage48.PerformLayout()
        Me.TabPage49.ResumeLayout(False)
        Me.TabPage49.PerformLayout()
        CType(Me.PictureBox35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage50.ResumeLayout(False)
        Me.TabPage50.PerformLayout()
        Me.TabPage51.ResumeLayout(False)
        Me.TabPage51.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
