' Menu handlers pass a selector number and a string to GetFromGAS, then report success in MsgLabel
' or show a message box if anything throws. Most entries pass "0" as the string, while the Google
' entry passes the typed registration. ClearFields resets each record variable with its matching
' control, then the code-range controls, and ends with ClearMessages. The Clear button simply
' calls it.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub JoinGASToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JoinGASToolStripMenuItem.Click
        Try
            ' CStr(0) yields the string "0", used as a placeholder argument by entries that do not
            ' depend on the current aircraft.
            GetFromGAS(15, CStr(0))
            ' Runs only if GetFromGAS returns without throwing, so the status label never claims
            ' success after a failure.
            MsgLabel.Text = "Gatwick Aviation Society Membership Website accessed"
        Catch ex As Exception
            ' Any exception lands here with one generic message, and MsgLabel keeps its previous
            ' text.
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Private Sub KineticForumToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KineticForumToolStripMenuItem1.Click
        Try
            GetFromGAS(7, CStr(0))
            MsgLabel.Text = "Kinetic Web Forum accessed"
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Private Sub ModeSForumToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeSForumToolStripMenuItem1.Click
        Try
            GetFromGAS(8, CStr(0))
            MsgLabel.Text = "Mode S Web Forum accessed"
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Private Sub AirframesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AirframesToolStripMenuItem1.Click
        Try
            GetFromGAS(9, CStr(0))
            MsgLabel.Text = "Airframes.org Website accessed"
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Private Sub GoogleToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleToolStripMenuItem1.Click
        Try
            ' This is the only entry that passes the RegistrationBox text, so what is typed feeds
            ' the call. An empty box passes an empty string rather than "0".
            GetFromGAS(5, RegistrationBox.Text)
            MsgLabel.Text = "Google Website accessed"
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub


    Private Sub OnlineToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineToolStripMenuItem1.Click
        'This opens a browser to the online help file
        Try
            GetFromGAS(10, CStr(0))
            MsgLabel.Text = "GAS Help accessed"
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub


    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        ' ClearFields is Public, so this same reset can also be run from outside the button
        ' handler.
        ClearFields()
    End Sub


    Public Sub ClearFields()
        'clear the fields
        strCode = ""
        ' Each field is reset as a pair, variable then control, so the two agree afterwards. Focus
        ' then returns to CodeBox for the next entry.
        CodeBox.Text = strCode
        CodeBox.Focus()
        strRegistration = ""
        RegistrationBox.Text = strRegistration
        strICAOType = ""
        ICAOBox.Text = strICAOType
        strType = ""
        TypeBox.Text = strType
        strSerialNo = ""
        SerialNoBox.Text = strSerialNo
        strOperator = ""
        OperatorBox.Text = strOperator
        strICAOOperator = ""
        ICAOOperatorBox.Text = strICAOOperator
        strCountry = ""
        CountryBox.Text = strCountry
        strPictureURL1 = ""
        ' Assigning the literal "" here gives the same result as assigning from the just-cleared
        ' variable.
        PictureURL1Box.Text = ""
        strPictureURL2 = ""
        PictureURL2Box.Text = ""
        strPictureURL3 = ""
        PictureURL3Box.Text = ""
        strUserTag = ""
        UserTagBox.Text = ""
        strUserString1 = ""
        UserString1Box.Text = ""
        strUserString2 = ""
        UserString2Box.Text = ""
        strUserString3 = ""
        UserString3Box.Text = ""
        bInterested = False
        InterestedBox.Checked = False
        bUserBool1 = False
        UserBool1Box.Checked = False
        bUserBool2 = False
        UserBool2Box.Checked = False
        bUserBool3 = False
        UserBool3Box.Checked = False
        ' The integer is reset to 0, but its box is emptied rather than showing "0".
        nUserInt1 = 0
        UserInt1Box.Text = ""
        nUserInt2 = 0
        UserInt2Box.Text = ""
        nUserInt3 = 0
        UserInt3Box.Text = ""
        'populate code area box
        ProgressBar1.Value = 0
        ' The code-range and populate controls have no backing variables, so only the controls are
        ' reset.
        StartCodeBox.Text = ""
        EndCodeBox.Text = ""
        PopulateCountBox.Text = ""
        UnknownCheckBox.Checked = False
        RPStartCodeBox.Text = ""
        RPEndCodeBox.Text = ""
        FPStartCodeBox.Text = ""
        FPEndCodeBox.Text = ""
        ' Messages are cleared last, after every field has been reset.
        ClearMessages()

    End Sub

End Class
