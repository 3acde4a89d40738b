' Reads a latitude and longitude typed by the user, range-checks them and opens a map web page for
' that position in the default browser, reporting success on Form1's label. The clear and load
' handlers put focus back on the latitude box so entry restarts there.
Option Strict Off
Option Explicit On

Public Class PositionFinderForm

    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        strLongitude = ""
        LatitudeBox.Text = ""
        strLatitude = ""
        LongitudeBox.Text = ""
        LatitudeBox.Focus()
    End Sub

    Private Sub FindButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindButton.Click
        Try
            strLatitude = LatitudeBox.Text()
            ' The bounds admit values up to 90 in magnitude, so 90 passes and 90.001 fails; a
            ' non-numeric entry makes CDbl throw, which lands in the Catch.
            If CDbl(strLatitude) > -90.0001 And CDbl(strLatitude) < 90.0001 Then
            Else
                MessageBox.Show("Invalid Latitude - ReEnter")
                Exit Sub
            End If
            strLongitude = LongitudeBox.Text()
            If CDbl(strLongitude) > -180.0001 And CDbl(strLongitude) < 180.0001 Then
            Else
                MessageBox.Show("Invalid Longitude - ReEnter")
                Exit Sub
            End If

            ' The typed text is inserted unchanged, so the URL carries exactly what was entered
            ' rather than the parsed number.
            Call System.Diagnostics.Process.Start("http://www.mapquest.com/maps/map.adp?searchtype=address&formtype=address&latlongtype=decimal&latitude=" & strLatitude & "&longitude=" & strLongitude)
            Form1.MsgLabel.Text = "MapQuest accessed"
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub PositionFinderForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LatitudeBox.Focus()
    End Sub

End Class
