''' <summary>
''' Settings window for e-mail delivery, report headings and the local log. Each Set button saves
''' only its own group of fields, and each Clear button empties only the boxes on screen, not the
''' stored settings.
''' </summary>
Public Class EMailSetUpForm

    ''' <summary>
    ''' Saves the location and author exactly as typed, with no checks, so empty values are stored
    ''' too.
    ''' </summary>
    Private Sub SetHeadingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetHeadingsButton.Click

        strDALTETECLocation = DALTETECLocationBox.Text
        WriteIni("EMail", "Location", strDALTETECLocation)

        ' Only two time types are ever stored: "GMT/UTC" when that button is checked, otherwise
        ' "Local".
        If GMTRadioButton.Checked = True Then
            strTimeType = "GMT/UTC"
        Else
            strTimeType = "Local"
        End If

        WriteIni("EMail", "TimeZone", strTimeType)

        strAuthor = LogAuthorBox.Text
        WriteIni("EMail", "Author", strAuthor)

        EMailMsgLabel.Text = "Report Heading settings have been saved"

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub EMailSetUpForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If any read or conversion throws, the fields after it keep their designer defaults and
        ' only the failure message is shown.
        Try
            EMailMsgLabel.Text = ""                                     'clear any message

            strFromAddress = ReadIni("GAS", "EMail", "FromAddr")  'get/display the from address
            FromAddrBox.Text = strFromAddress

            strToAddress = ReadIni("GAS", "EMail", "ToAddr")      'get/display the to address (or list of addresses)
            ToAddrBox.Text = strToAddress

            strCCAddress = ReadIni("GAS", "EMail", "CCAddr")      'get/display the CC address
            CCAddrBox.Text = strCCAddress

            strBCCAddress = ReadIni("GAS", "EMail", "BCCAddr")    'get/display the BCC address
            BCCAddrBox.Text = strBCCAddress

            strISPAddress = ReadIni("GAS", "EMail", "SMTPAddr")   'get/display the SMTP server address 
            ISPAddrBox.Text = strISPAddress

            strUserName = ReadIni("GAS", "EMail", "UserName")     'get/display the current username (if any)
            UserNameBox.Text = strUserName                              'noting that many ISP don't use a username at all

            strPwd = ReadIni("GAS", "EMail", "PassWd")            'get/display the password (if any)
            PWBox.Text = strPwd

            strDALTETECLocation = ReadIni("GAS", "EMail", "Location")  'get/display the daltetec location (if any)
            DALTETECLocationBox.Text = strDALTETECLocation

            strTimeType = ReadIni("GAS", "EMail", "TimeZone")    'get/select the timzone as required
            ' A stored value other than these two strings leaves the designer default, Local,
            ' checked.
            If strTimeType = "GMT/UTC" Then
                GMTRadioButton.Checked = True
            End If
            If strTimeType = "Local" Then
                LocalTimeRadioButton.Checked = True
            End If

            strAuthor = ReadIni("GAS", "EMail", "Author")  'get/display the log author
            LogAuthorBox.Text = strAuthor

            strLocalName = ReadIni("GAS", "Functions", "LogName")
            LocalNameBox.Text = strLocalName

            nUpperAltitude = CInt(ReadIni("GAS", "Functions", "UpperAlt"))
            MaxAltitudeBox.Text = CStr(nUpperAltitude)

            nAltDiff = CInt(ReadIni("GAS", "Functions", "AltDiff"))
            AltitudeDiffBox.Text = CStr(nAltDiff)

        Catch
            EMailMsgLabel.Text = "Loading of Email settings failed"
        End Try

    End Sub

    Private Sub ClearHeadingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearHeadingsButton.Click

        DALTETECLocationBox.Text = ""                'clear the location box

        LocalTimeRadioButton.Checked = True     'clear the time radio buttons
        GMTRadioButton.Checked = False

        LogAuthorBox.Text = ""                  'clear the log author box

        EMailMsgLabel.Text = ""                 'clear any message

    End Sub

    Private Sub SetLocalLogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetLocalLogButton.Click

        ' Only an exactly empty name disables the log. A name of spaces counts as a name and
        ' enables it. Both menu items are hidden and the altitudes are stored as 0.
        If LocalNameBox.Text = "" Then
            WriteIni("Functions", "LocalLog", "0")          'disable trying to create any local log this time
            WriteIni("Functions", "LogName", "")
            WriteIni("Functions", "UpperAlt", 0)
            WriteIni("Functions", "AltDiff", 0)

            Form1.GatwickLogToolStripMenuItem.Text = ""    'hide the log menu item
            Form1.GatwickLogToolStripMenuItem.Visible = False
            Form1.GatwickLogToolStripMenuItem.Enabled = False

            Form1.GenerateLocalArrivalsLogToolStripMenuItem.Text = ""    'hide the log arrival menu item
            Form1.GenerateLocalArrivalsLogToolStripMenuItem.Visible = False
            Form1.GenerateLocalArrivalsLogToolStripMenuItem.Enabled = False

            EMailMsgLabel.Text = "Local Log disabled"
            Exit Sub
        End If

        ' Allows at most 20 characters; a 21-character name is rejected before anything is
        ' written.
        If LocalNameBox.Text.Length < 21 Then
            strLocalName = LocalNameBox.Text
            WriteIni("Functions", "LocalLog", "1")                  'enable local log to be created
            WriteIni("Functions", "LogName", strLocalName)          'after resetting values if necessary

            ' For a name "X" the menu items read "Generate X Log" and "Generate X Arrivals Log".
            Form1.GatwickLogToolStripMenuItem.Text = "Generate " & strLocalName & " Log"   'make the menu item visible
            Form1.GatwickLogToolStripMenuItem.Visible = True
            Form1.GatwickLogToolStripMenuItem.Enabled = True

            Form1.GenerateLocalArrivalsLogToolStripMenuItem.Text = "Generate " & strLocalName & " Arrivals Log"   'make the menu item visible
            Form1.GenerateLocalArrivalsLogToolStripMenuItem.Visible = True
            Form1.GenerateLocalArrivalsLogToolStripMenuItem.Enabled = True

        Else
            EMailMsgLabel.Text = "Local name must not exceed 20 characters"
            Exit Sub
        End If

        '*********************************************************************************************

        If IsNumeric(MaxAltitudeBox.Text) And MaxAltitudeBox.Text <> "" Then
            ' The name, the enabled flag and the menu items are already applied at this point. A
            ' rejected altitude below exits without changing the stored UpperAlt or AltDiff. CInt
            ' rounds decimals to the nearest even number, so "12.5" gives 12 and "13.5" gives 14.
            Try
                nUpperAltitude = CInt(MaxAltitudeBox.Text)          'current altitude to be considered as top of diff
            Catch ex As OverflowException
                EMailMsgLabel.Text = "Invalid Maximium Altitude"
                Exit Sub
            End Try
        Else
            EMailMsgLabel.Text = "Invalid Maximium Altitude"
            Exit Sub
        End If

        ' Accepts 0 to 18000 inclusive. Negative values are rejected too, although the message
        ' mentions only the upper limit.
        If nUpperAltitude > -1 And nUpperAltitude < 18001 Then
            WriteIni("Functions", "UpperAlt", nUpperAltitude)
        Else
            EMailMsgLabel.Text = "Upper Altitude cannot be greater than 18000"
            Exit Sub
        End If

        If IsNumeric(AltitudeDiffBox.Text) And AltitudeDiffBox.Text <> "" Then
            Try
                nAltDiff = CInt(AltitudeDiffBox.Text)              'to get max altitudes between entry altitude
            Catch ex As OverflowException
                EMailMsgLabel.Text = "Invalid Altitude Difference"
                Exit Sub
            End Try
        Else
            EMailMsgLabel.Text = "Invalid Altitude Difference"
            Exit Sub
        End If

        ' Accepts 0 to 10000 inclusive; negatives are rejected as well.
        If nAltDiff > -1 And nAltDiff < 10001 Then
            EMailMsgLabel.Text = ""
            WriteIni("Functions", "AltDiff", nAltDiff)
        Else
            EMailMsgLabel.Text = "Altitude difference cannot be greater than 10000"
            Exit Sub
        End If

        EMailMsgLabel.Text = "Local Log parameters successfully set"

    End Sub

    Private Sub ClearEMailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearEMailButton.Click

        FromAddrBox.Text = ""
        ToAddrBox.Text = ""
        CCAddrBox.Text = ""
        BCCAddrBox.Text = ""
        ISPAddrBox.Text = ""
        UserNameBox.Text = ""
        PWBox.Text = ""
        EMailMsgLabel.Text = ""

    End Sub

    Private Sub SetEMailButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetEMailButton.Click

        If FromAddrBox.Text <> "" Or ToAddrBox.Text <> "" Then      'else no way of knowing who can send where with how much
            ' This is only a presence check. "@" and "." may appear anywhere, so "a.b@c" passes.
            If FromAddrBox.Text.Contains("@") = False Then
                MsgBox("'From' EMail address is invalid, please correct")
                FromAddrBox.Focus()
                Exit Sub
            End If

            If FromAddrBox.Text.Contains(".") = False Then
                MsgBox("'From' EMail address is invalid, please correct")
                FromAddrBox.Focus()
                Exit Sub
            End If

        End If

        If ToAddrBox.Text <> "" Or FromAddrBox.Text <> "" Then     'else no way of knowing who can send where with how much
            If ToAddrBox.Text.Contains("@") = False Then
                MsgBox("'To' EMail address is invalid, please correct")
                ToAddrBox.Focus()
                Exit Sub
            End If

            If ToAddrBox.Text.Contains(".") = False Then
                MsgBox("'To' EMail address is invalid, please correct")
                ToAddrBox.Focus()
                Exit Sub
            End If

        End If

        ' CC and BCC are optional. They are checked only when not empty.
        If CCAddrBox.Text <> "" Then                               'else it has to be OK
            If CCAddrBox.Text.Contains("@") = False Then
                MsgBox("'CC' EMail address is invalid, please correct")
                CCAddrBox.Focus()
                Exit Sub
            End If

            If CCAddrBox.Text.Contains(".") = False Then
                MsgBox("'CC' EMail address is invalid, please correct")
                CCAddrBox.Focus()
                Exit Sub
            End If
        End If

        If BCCAddrBox.Text <> "" Then                              'else it has to be OK
            If BCCAddrBox.Text.Contains("@") = False Then
                MsgBox("'BCC' EMail address is invalid, please correct")
                BCCAddrBox.Focus()
                Exit Sub
            End If

            If BCCAddrBox.Text.Contains(".") = False Then
                MsgBox("'BCC' EMail address is invalid, please correct")
                BCCAddrBox.Focus()
                Exit Sub
            End If
        End If

        ' Nothing is written until every address check has passed, so a rejection leaves all
        ' stored e-mail settings unchanged.
        strFromAddress = FromAddrBox.Text
        WriteIni("EMail", "FromAddr", strFromAddress)

        strToAddress = ToAddrBox.Text
        WriteIni("EMail", "ToAddr", strToAddress)

        strCCAddress = CCAddrBox.Text                               'CC i.e. carbon copy, an EMail address which is 
        WriteIni("EMail", "CCAddr", strCCAddress)                   'heading for the ToAddress or list of addresses

        strBCCAddress = BCCAddrBox.Text                             'BCC i.e. blind carbon copy, an EMail address 
        WriteIni("EMail", "BCCAddr", strBCCAddress)                 'which is heading for the ToAddress, but not seen

        strISPAddress = ISPAddrBox.Text                             'smtp server address provided by an ISP
        WriteIni("EMail", "SMTPAddr", strISPAddress)

        strUserName = UserNameBox.Text                              'the current ISP username, if any
        WriteIni("EMail", "UserName", strUserName)

        strPwd = PWBox.Text                                         'the user's password, if any
        WriteIni("EMail", "PassWd", strPwd)

        EMailMsgLabel.Text = "EMail settings have been saved"

    End Sub

    Private Sub ClearLocalButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearLocalButton.Click
        LocalNameBox.Text = ""
        strLocalName = ""
        ' The integer 0 is converted to the text "0", so the box shows 0 rather than staying
        ' empty.
        MaxAltitudeBox.Text = 0
        nUpperAltitude = 0
        AltitudeDiffBox.Text = 0
        nAltDiff = 0
        EMailMsgLabel.Text = ""
    End Sub
End Class
