''' <summary>
''' Help > About: the program's name and version.
''' </summary>
Public Class HelpForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button

    ''' <summary>
    ''' Creates, positions and labels all three controls in code; the two labels share one width and
    ''' sit 25 pixels apart.
    ''' </summary>
    Public Sub New()
        Me.NameLabel = New System.Windows.Forms.Label
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.OKButton = New System.Windows.Forms.Button
        Me.NameLabel.Location = New System.Drawing.Point(20, 20)
        Me.NameLabel.Size = New System.Drawing.Size(260, 20)
        Me.NameLabel.Text = Application.ProductName & " - DALTETEC-1 Populate"
        Me.VersionLabel.Location = New System.Drawing.Point(20, 45)
        Me.VersionLabel.Size = New System.Drawing.Size(260, 20)
        ' strProgVersion is the executing assembly's version as a string, set when Module1's
        ' fields are first initialised.
        Me.VersionLabel.Text = "Version " & strProgVersion
        Me.OKButton.Location = New System.Drawing.Point(110, 80)
        Me.OKButton.Text = "OK"
        ' With DialogResult set, clicking OK closes the form when it was opened by ShowDialog, and
        ' AcceptButton lets Enter do the same.
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.AcceptButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(300, 120)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.NameLabel, Me.VersionLabel, Me.OKButton})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        ' CenterParent only takes effect when the form is shown as a dialog with an owner.
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About " & Application.ProductName
    End Sub

End Class
