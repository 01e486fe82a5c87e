<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TrumpfDialog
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(290, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Du bist Sultan. Welche Augenzahl ist Trumpf?"
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1.Location = New System.Drawing.Point(12, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(52, 40)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "1"
        '
        'Button2
        '
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.Location = New System.Drawing.Point(70, 36)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(52, 40)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "2"
        '
        'Button3
        '
        Me.Button3.DialogResult = System.Windows.Forms.DialogResult.Abort
        Me.Button3.Location = New System.Drawing.Point(128, 36)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 40)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "3"
        '
        'Button4
        '
        Me.Button4.DialogResult = System.Windows.Forms.DialogResult.Ignore
        Me.Button4.Location = New System.Drawing.Point(186, 36)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(52, 40)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "4"
        '
        'Button5
        '
        Me.Button5.DialogResult = System.Windows.Forms.DialogResult.No
        Me.Button5.Location = New System.Drawing.Point(244, 36)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(52, 40)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "5"
        '
        'TrumpfDialog
        '
        Me.ClientSize = New System.Drawing.Size(314, 88)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TrumpfDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trumpf festsetzen"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
