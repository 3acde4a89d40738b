''' <summary>
''' The program-wide state and helpers that the forms share: the current aircraft fields, the
''' job flags, the INI files, the Mode S code checks, the country table and the log e-mail.
''' </summary>
Module Module1

    'Current aircraft record
    Public strCode As String = ""
    Public strRegistration As String = ""
    Public strType As String = ""
    Public strICAOType As String = ""
    Public strSerialNo As String = ""
    Public strOperator As String = ""
    Public strICAOOperator As String = ""
    Public strCountry As String = ""
    Public strStatus As String = ""
    Public strDeRegDate As String = ""
    Public strMTOW As String = ""
    Public strPictureURL1 As String = ""
    Public strPictureURL2 As String = ""
    Public strPictureURL3 As String = ""
    Public strUserTag As String = ""
    Public strUserString1 As String = ""
    Public strUserString2 As String = ""
    Public strUserString3 As String = ""
    Public nUserInt1 As Long = 0
    Public nUserInt2 As Long = 0
    Public nUserInt3 As Long = 0
    Public bInterested As Boolean = False
    Public bUserBool1 As Boolean = False
    Public bUserBool2 As Boolean = False
    Public bUserBool3 As Boolean = False

    'Current database rows
    Public AircraftRow As PeltaRix.DataSet1.AircraftRow
    Public SessionsRow As PeltaRix.DataSet1.SessionsRow
    Public FlightsRow As PeltaRix.DataSet1.FlightsRow
    Public AircraftRowView As DataRowView
    Public SessionsRowView As DataRowView
    Public FlightsRowView As DataRowView

    'Current flight
    Public strCallSign As String = ""
    Public strLastLat As String = ""
    Public strLastLong As String = ""
    Public strLastTrack As String = ""
    Public strLastGroundSpeed As String = ""
    Public nFirstAltitude As Integer = 0
    Public nLastAltitude As Integer = 0
    Public nVerticalRate As Integer = 0
    Public nLastSquawk As Integer = 0

    'Sessions
    Public strSessionType As String = ""
    Public nSelectedSession As Long = 1
    Public nSessionsRowCount As Integer = 0
    Public nTrackSessionID() As Long

    'Paths, options and job flags
    Public strFilePath As String = ""
    Public strBSIniFile As String = ""
    Public strCtryFile As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Countries.txt")
    Public strPrimeAddress As String = ""
    Public strProgVersion As String = Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString
    Public bPathSet As Boolean = False
    Public bGASFail As Boolean = False
    Public bStopped As Boolean = False
    Public bAutoControl As Boolean = False
    Public bBSIControl As Boolean = False
    Public bRefresh As Boolean = False
    Public bSoundSelect As Boolean = False
    Public bSeenEnabled As Boolean = False
    Public strSeenFieldName As String = ""
    Public nCodeError As Boolean = False
    Public nRetryCount As Long = 0
    Public nSleepPeriod As Integer = 0
    Public strMsgStore As String = ""
    Public strMsgLabelStore As String = ""
    Public strMsg2LabelStore As String = ""
    Public strMsg3LabelStore As String = ""
    Public strLatitude As String = ""
    Public strLongitude As String = ""

    'Logs and e-mail
    Public strLocalName As String = ""
    Public nUpperAltitude As Integer = 0
    Public nAltDiff As Integer = 0
    Public strAuthor As String = ""
    Public strTimeType As String = ""
    Public strDALTETECLocation As String = ""
    Public strISPAddress As String = ""
    Public strUserName As String = ""
    Public strPwd As String = ""
    Public strFromAddress As String = ""
    Public strToAddress As String = ""
    Public strCCAddress As String = ""
    Public strBCCAddress As String = ""

    'Country table, one entry a line of strCtryFile
    Public strFileCountry(499) As String
    Public strFileCodeStart(499) As String
    Public strFileCodeEnd(499) As String

    'Lookup request
    Public strGASCode As String = ""
    Public nPk As Integer = 0
    Public nPf As Integer = 0
    Public nPa As Integer = 0
    Public nPm As Integer = 0
    Public nPv As Integer = 0
    Public nPz As Integer = 0
    Public nEncPos As Integer = 0

    ''' <summary>
    ''' Reads a key from an INI file: "GAS" is the program's own GAS.ini beside the program, "BS"
    ''' is the receiver's BaseStation.ini at strBSIniFile. Returns "Failed" when the key is absent.
    ''' </summary>
    Public Function ReadIni(ByVal strFile As String, ByVal strSection As String, ByVal strKey As String) As String
        Dim bInSection As Boolean = False
        Dim strLine As String

        If strFile = "BS" Then strFile = strBSIniFile Else strFile = GASIniFile()
        If Not IO.File.Exists(strFile) Then Return "Failed"
        For Each strLine In IO.File.ReadAllLines(strFile)
            strLine = strLine.Trim
            If strLine.StartsWith("[") Then
                bInSection = String.Equals(strLine, "[" & strSection & "]", StringComparison.OrdinalIgnoreCase)
            ElseIf bInSection AndAlso strLine.IndexOf("=") > 0 Then
                If String.Equals(strLine.Substring(0, strLine.IndexOf("=")).Trim, strKey, StringComparison.OrdinalIgnoreCase) Then
                    Return strLine.Substring(strLine.IndexOf("=") + 1).Trim
                End If
            End If
        Next
        Return "Failed"
    End Function

    ''' <summary>
    ''' Writes a key of the program's GAS.ini, adding the section or the key when absent.
    ''' </summary>
    Public Sub WriteIni(ByVal strSection As String, ByVal strKey As String, ByVal strValue As String)
        Dim lines As New List(Of String)
        Dim nSection As Integer = -1
        Dim nEnd As Integer
        Dim i As Integer

        If IO.File.Exists(GASIniFile()) Then lines.AddRange(IO.File.ReadAllLines(GASIniFile()))
        For i = 0 To lines.Count - 1
            If String.Equals(lines(i).Trim, "[" & strSection & "]", StringComparison.OrdinalIgnoreCase) Then nSection = i
        Next
        If nSection = -1 Then
            lines.Add("[" & strSection & "]")
            nSection = lines.Count - 1
        End If
        nEnd = nSection + 1
        Do While nEnd < lines.Count AndAlso Not lines(nEnd).Trim.StartsWith("[")
            i = lines(nEnd).IndexOf("=")
            If i > 0 AndAlso String.Equals(lines(nEnd).Substring(0, i).Trim, strKey, StringComparison.OrdinalIgnoreCase) Then
                lines(nEnd) = strKey & "=" & strValue
                IO.File.WriteAllLines(GASIniFile(), lines)
                Exit Sub
            End If
            nEnd = nEnd + 1
        Loop
        lines.Insert(nEnd, strKey & "=" & strValue)
        IO.File.WriteAllLines(GASIniFile(), lines)
    End Sub

    Private Function GASIniFile() As String
        Return IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GAS.ini")
    End Function

    ''' <summary>
    ''' True when a field is empty; a database null arrives here as "".
    ''' </summary>
    Public Function NullTest(ByVal strValue As String) As Boolean
        Return strValue Is Nothing OrElse strValue.Trim = ""
    End Function

    ''' <summary>
    ''' Sets nCodeError True when the code is not six hexadecimal digits and says which code is
    ''' wrong. An "End" code keeps an error found in the "Start" code checked just before it.
    ''' </summary>
    Public Sub ValidateCode(ByVal strTestCode As String, ByVal strWhich As String)
        Dim i As Integer
        Dim bBad As Boolean = (strTestCode Is Nothing OrElse strTestCode.Length <> 6)

        If strWhich <> "End" Then nCodeError = False
        If Not bBad Then
            For i = 0 To 5
                If Uri.IsHexDigit(strTestCode.Chars(i)) = False Then bBad = True
            Next
        End If
        If bBad Then
            nCodeError = True
            If strWhich = "" Then
                Form1.Msg3Label.Text = "Code " & strTestCode & " is invalid - a Mode S code is 6 hexadecimal characters"
            Else
                MsgBox(strWhich & " Code " & strTestCode & " is invalid - a Mode S code is 6 hexadecimal characters", MsgBoxStyle.Exclamation, "Mode S Code")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets strCountry from strCode by the code ranges that LoadCountryHex read; "" when the code
    ''' lies outside every range.
    ''' </summary>
    Public Sub GetCountry()
        Dim nCode As Integer
        Dim i As Integer

        strCountry = ""
        If Not Integer.TryParse(strCode, Globalization.NumberStyles.HexNumber, Nothing, nCode) Then Exit Sub
        For i = 0 To strFileCountry.Length - 1
            If strFileCountry(i) Is Nothing Then Exit For
            If nCode >= Convert.ToInt32(strFileCodeStart(i), 16) And nCode <= Convert.ToInt32(strFileCodeEnd(i), 16) Then
                strCountry = strFileCountry(i)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Encodes strCode for the lookup request: each hex digit is shifted by the key nPk, the six
    ''' digits are rotated left by nEncPos places into strGASCode, and nPf, nPa, nPm, nPv, nPz carry
    ''' check values of the code so the site can verify what it decodes.
    ''' </summary>
    Public Sub EncCode()
        Dim nValue As Integer = Convert.ToInt32(strCode, 16)
        Dim strShifted As String = ""
        Dim i As Integer

        nPk = nValue Mod 15 + 1
        nEncPos = nValue Mod 6
        For i = 0 To 5
            strShifted = strShifted & Hex((Convert.ToInt32(strCode.Substring(i, 1), 16) + nPk) Mod 16)
        Next
        strGASCode = strShifted.Substring(nEncPos) & strShifted.Substring(0, nEncPos)
        nPf = nValue Mod 97
        nPa = nValue Mod 89
        nPm = nValue Mod 83
        nPv = nValue Mod 79
        nPz = nValue Mod 73
    End Sub

    ''' <summary>
    ''' Opens in the browser the web page of a menu's destination number.
    ''' </summary>
    Public Sub GetFromGAS(ByVal nPage As Integer, ByVal strText As String)
        Dim strSociety As String = "http://www." & strPrimeAddress
        Dim strURL As String = ""

        Select Case nPage
            Case 2
                strURL = strSociety & "/register_official.asp"
            Case 3
                strURL = strSociety & "/register_unofficial.asp"
            Case 4
                strURL = strSociety & "/laas_bizjets.asp"
            Case 14
                strURL = strSociety & "/laas_bizturbos.asp"
            Case 5
                strURL = "http://www.google.com/search?q=" & Uri.EscapeDataString(strText)
            Case 6
                strURL = strSociety & "/"
            Case 15
                strURL = strSociety & "/membership.asp"
            Case 7
                strURL = "http://www.kinetic-avionics.co.uk/forums/"
            Case 8
                strURL = "http://groups.yahoo.com/group/ModeS/"
            Case 9
                strURL = "http://www.airframes.org/"
            Case 10
                strURL = strSociety & "/help.asp"
            Case 11
                strURL = "http://www.icao.int/publications/DOC8643/Pages/Search.aspx?q=" & Uri.EscapeDataString(strText)
            Case 12
                strURL = strSociety & "/utilities.asp"
            Case 16
                strURL = strSociety & "/userguide.asp"
        End Select
        System.Diagnostics.Process.Start(strURL)
    End Sub

    ''' <summary>
    ''' Mails a log file with the [EMail] settings: "Create" sends the log just written, "EMail"
    ''' asks for a log file first.
    ''' </summary>
    Public Sub EMailLog(ByVal strMode As String, ByVal dtLog As Object, ByVal strLogFile As String)
        Dim dlgOpen As OpenFileDialog
        Dim mail As Net.Mail.MailMessage
        Dim smtp As Net.Mail.SmtpClient

        If strMode = "EMail" Then
            dlgOpen = New OpenFileDialog()
            dlgOpen.Filter = "Text files (*.txt)|*.TXT"
            If dlgOpen.ShowDialog() <> DialogResult.OK Then
                MsgBox("EMail cancelled", MsgBoxStyle.Information, "ModeS Log")
                Exit Sub
            End If
            strLogFile = dlgOpen.FileName
        End If
        Try
            mail = New Net.Mail.MailMessage()
            mail.From = New Net.Mail.MailAddress(ReadIni("GAS", "EMail", "FromAddr"))
            AddAddresses(mail.To, ReadIni("GAS", "EMail", "ToAddr"))
            AddAddresses(mail.CC, ReadIni("GAS", "EMail", "CCAddr"))
            AddAddresses(mail.Bcc, ReadIni("GAS", "EMail", "BCCAddr"))
            mail.Subject = "DALTETEC-1 Log from " & ReadIni("GAS", "EMail", "Location") & " " & CStr(dtLog)
            mail.Body = "DALTETEC-1 Log " & IO.Path.GetFileName(strLogFile) & " created by DALTETECPopulate " & strProgVersion
            mail.Attachments.Add(New Net.Mail.Attachment(strLogFile))
            smtp = New Net.Mail.SmtpClient(ReadIni("GAS", "EMail", "SMTPAddr"))
            If Not NullTest(ReadIni("GAS", "EMail", "UserName")) And ReadIni("GAS", "EMail", "UserName") <> "Failed" Then
                smtp.Credentials = New System.Net.NetworkCredential(ReadIni("GAS", "EMail", "UserName"), ReadIni("GAS", "EMail", "PassWd"))
            End If
            smtp.Send(mail)
            mail.Dispose()
            MsgBox("Log " & IO.Path.GetFileName(strLogFile) & " EMailed", MsgBoxStyle.Information, "ModeS Log")
        Catch ex As Exception
            MsgBox("EMail failed - check Log Setup. " & ex.Message, MsgBoxStyle.Exclamation, "ModeS Log")
        End Try
    End Sub

    Private Sub AddAddresses(ByVal list As Net.Mail.MailAddressCollection, ByVal strAddresses As String)
        If strAddresses <> "Failed" And Not NullTest(strAddresses) Then list.Add(strAddresses.Replace(";", ","))
    End Sub

End Module
