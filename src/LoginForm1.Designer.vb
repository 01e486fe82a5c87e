<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm1
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EMailLabel = New System.Windows.Forms.Label()
        Me.EMailTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.SerieLabel = New System.Windows.Forms.Label()
        Me.SerieTextBox = New System.Windows.Forms.TextBox()
        Me.OK = New System.Windows.Forms.Button()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Würfel-Marathon ist nicht registriert. Bitte gib deine Registrierungsdaten ein."
        '
        'EMailLabel
        '
        Me.EMailLabel.Location = New System.Drawing.Point(12, 58)
        Me.EMailLabel.Name = "EMailLabel"
        Me.EMailLabel.Size = New System.Drawing.Size(80, 20)
        Me.EMailLabel.TabIndex = 1
        Me.EMailLabel.Text = "E-Mail:"
        '
        'EMailTextBox
        '
        Me.EMailTextBox.Location = New System.Drawing.Point(100, 55)
        Me.EMailTextBox.Name = "EMailTextBox"
        Me.EMailTextBox.Size = New System.Drawing.Size(212, 20)
        Me.EMailTextBox.TabIndex = 2
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(12, 88)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(80, 20)
        Me.PasswordLabel.TabIndex = 3
        Me.PasswordLabel.Text = "Passwort:"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(100, 85)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(212, 20)
        Me.PasswordTextBox.TabIndex = 4
        '
        'SerieLabel
        '
        Me.SerieLabel.Location = New System.Drawing.Point(12, 118)
        Me.SerieLabel.Name = "SerieLabel"
        Me.SerieLabel.Size = New System.Drawing.Size(80, 20)
        Me.SerieLabel.TabIndex = 5
        Me.SerieLabel.Text = "Serie:"
        '
        'SerieTextBox
        '
        Me.SerieTextBox.Location = New System.Drawing.Point(100, 115)
        Me.SerieTextBox.Name = "SerieTextBox"
        Me.SerieTextBox.Size = New System.Drawing.Size(212, 20)
        Me.SerieTextBox.TabIndex = 6
        Me.PasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(100, 150)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(100, 28)
        Me.OK.TabIndex = 7
        Me.OK.Text = "&Registrieren"
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(212, 150)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(100, 28)
        Me.Cancel.TabIndex = 8
        Me.Cancel.Text = "&Weiterspielen"
        '
        'LoginForm1
        '
        Me.AcceptButton = Me.OK
        Me.CancelButton = Me.Cancel
        Me.ClientSize = New System.Drawing.Size(324, 190)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EMailLabel)
        Me.Controls.Add(Me.EMailTextBox)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.PasswordTextBox)
        Me.Controls.Add(Me.SerieLabel)
        Me.Controls.Add(Me.SerieTextBox)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registrierung"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EMailLabel As System.Windows.Forms.Label
    Friend WithEvents EMailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SerieLabel As System.Windows.Forms.Label
    Friend WithEvents SerieTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
End Class
