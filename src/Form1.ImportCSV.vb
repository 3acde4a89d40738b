Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the chosen CSV line by line. For each record with a valid code, it updates the
    ''' matching Aircraft row or inserts a new one, then reports the added, updated and invalid
    ''' counts.
    ''' </summary>
    Private Sub ImportCSVToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportCSVToolStripMenuItem.Click
        ' Holds the row built in the insert branch. It comes from BaseStation.Aircraft.NewRow, so
        ' it has that table's columns, but it is not part of the table until Rows.Add runs just
        ' before its Update.
        Dim new_row As DataRow
        ' Counts lines whose code failed ValidateCode. It feeds both the running record number on
        ' Msg2Label and the Invalid Codes figure in the final summary.
        Dim nInvalid As Integer
        ' Declared Long, so an ID beyond the Integer range still converts. It is set from the text
        ' before the first closing quote of each counted line, before the code is checked.
        Dim lRecNo As Long
        ' Counts records that took the update branch. It is reported as Updated in the summary and
        ' is part of the running record number.
        Dim nChanged As Integer = 0
        ' Counts records that took the insert branch. The summary reports it as Added.
        Dim nRecOut As Integer = 0
        ' Counts lines that are not blank and do not contain AircraftID anywhere. A data line with
        ' that text inside one of its fields is treated as the title, so it is neither counted nor
        ' loaded.
        Dim nRecIn As Integer
        ' One flag is shared by the read, update and insert retry loops. Each Catch for Err.Number
        ' 5 sets it True before its loop starts, and each attempt inside the loop clears it first.
        Dim bError As Boolean
        ' Counts failed retries of the current database call. It is compared with nRetryCount, a
        ' value kept outside this method, to decide when a retry loop gives up.
        Dim lRetryCount As Integer
        ' nLen and nPos act as the parser's cursor: nLen is the length of the text still unread,
        ' and nPos is the index of the next quote within it. Both are worked out again before each
        ' field.
        Dim nLen As Integer = 0
        Dim nPos As Integer = 0
        ' Holds what is left of the current line. Each field is read from the start of this
        ' string, then that field is cut off together with its closing quote, the comma and the
        ' next opening quote, so the string gets shorter field by field.
        Dim strDump As String
        ' Takes local time from DateTime.Now, and the row stores it as it is, with no conversion
        ' to UTC.
        Dim dtNow As DateTime
        ' There is one local per CSV column, in the order the parser reads them. strLastModified
        ' is filled from the file, but the row's LastModified is always set from dtNow instead.
        Dim strLastModified As String = ""
        Dim strModeS As String = ""
        Dim strModeSCountry As String = ""
        Dim strRecordedCountry As String = ""
        Dim strFirstCreated As String = ""
        Dim strCurrentRegDate As String = ""
        Dim strPrevID As String = ""
        Dim strFirstRegDate As String = ""
        Dim strManufacturer As String = ""

        ' These locals hold the type, class, engine and ownership columns that follow the
        ' manufacturer. They stay as text here, and the DataRow receives them as strings.
        Dim strICAOTypeCode As String = ""
        Dim strPopularName As String = ""
        Dim strGenericName As String = ""
        Dim strClass As String = ""
        Dim strEngines As String = ""
        Dim strOwnershipSts As String = ""
        Dim strRegOwner As String = ""
        Dim strTotalHours As String = ""

        ' strInterested and strBool1 to strBool5 are mapped to 0 or -1 before they are stored.
        ' strInt1 to strInt5 go through Convert.ToInt64. Every other local is stored as the text
        ' read.
        Dim strYearBuilt As String = ""
        Dim strCofACategory As String = ""
        Dim strCofAExpiry As String = ""
        Dim strUserNotes As String = ""
        Dim strInterested As String = ""
        Dim strTag As String = ""
        Dim strInfoURL As String = ""
        Dim strPictureURL1 As String = ""
        Dim strPictureURL2 As String = ""
        Dim strPictureURL3 As String = ""
        Dim strBool1 As String = ""
        Dim strBool2 As String = ""
        Dim strBool3 As String = ""
        Dim strBool4 As String = ""
        Dim strBool5 As String = ""
        Dim strUser1 As String = ""
        Dim strUser2 As String = ""
        Dim strUser3 As String = ""
        Dim strUser4 As String = ""
        Dim strUser5 As String = ""
        Dim strInt1 As String = ""
        Dim strInt2 As String = ""
        Dim strInt3 As String = ""
        Dim strInt4 As String = ""
        Dim strInt5 As String = ""

        ' The counters are set once per run, not once per line, so they add up across the whole
        ' file.
        nInvalid = 0
        nRecIn = 0
        ' bError starts False and only turns True inside a Catch that matches Err.Number 5.
        bError = False
        lRetryCount = 0
        ' These fields are not declared in this method. strRegistration, strType and strSerialNo
        ' are cleared again for every line below, with strStatus, strDeRegDate and strMTOW.
        strCode = ""
        strRegistration = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""

        ' Shows an empty bar on a 0 to 100 scale at the start of each load.
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ' This must be cleared before the loop. If a stop from an earlier run were left set, the
        ' While test would end this load before its first line.
        bStopped = False
        ClearMessages()
        ClearUserFields()
        ' When bPathSet is True, the connection string already in place is used unchanged.
        If bPathSet = False Then
            ' The ini path is joined to the file name with no separator, so it must end in one.
            ' The doubled quotes wrap the full path in quotes inside the connection string.
            SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If


        ' A No answer skips the file dialog and the file altogether. It writes the cancel message
        ' further down and still reaches EnableButtons.
        Dim result = MsgBox("This operation loads data created by the Reporter export function. Loading " & _
               "a Database may take a long time depending on how many CSV records are being processed and " & _
               "your computer configuration. Do you wish to continue?", MsgBoxStyle.YesNo, "CSV Load")
        ' Any answer other than Yes goes to the Else branch near the end of the method.
        If result = vbYes Then
            ' The buttons stay disabled until EnableButtons at the end, which runs on every path,
            ' including cancel and error.
            DisableButtons()
            ' This Try covers the file dialog, the file read and every record. An exception that
            ' no inner Catch takes ends the load here, and the remaining lines stay unread.
            Try
                ' Clearing FileName on Cancel makes the test below take the cancel branch, even if
                ' a name is left over from an earlier choice.
                If OpenFileDialog3.ShowDialog() <> DialogResult.OK Then OpenFileDialog3.FileName = ""
                ' Repaints the form after the dialog closes and before the long loop starts.
                Me.Refresh()
                ' A blank name, or the designer default that equals the control name, means no
                ' file was chosen.
                If OpenFileDialog3.FileName <> "" And OpenFileDialog3.FileName <> "OpenFileDialog3" Then

                    ' Open CSV file as input file

                    FileOpen(6, OpenFileDialog3.FileName, OpenMode.Input)

                    ' The loop tests both end of file and bStopped before it reads each line.
                    ' DoEvents runs at the end of every pass, so other form events can run between
                    ' records, and a change they make to bStopped is seen at the next test.
                    While EOF(6) <> True And Not bStopped
                        'Initialise all variables
                        strRegistration = ""
                        strType = ""
                        strSerialNo = ""
                        strStatus = ""
                        strDeRegDate = ""
                        strMTOW = ""
                        strFirstCreated = ""
                        ' The local fields are reset for every line, so a field missing from one
                        ' line does not carry over the previous line's value.
                        strLastModified = ""
                        strModeS = ""
                        strModeSCountry = ""
                        strRecordedCountry = ""
                        strCurrentRegDate = ""
                        strPrevID = ""
                        strFirstRegDate = ""
                        strManufacturer = ""

                        strICAOTypeCode = ""
                        strPopularName = ""
                        strGenericName = ""
                        strClass = ""
                        strEngines = ""
                        strOwnershipSts = ""
                        strRegOwner = ""
                        strTotalHours = ""

                        strYearBuilt = ""
                        strCofACategory = ""
                        strCofAExpiry = ""
                        strUserNotes = ""
                        strInterested = ""
                        strTag = ""
                        strInfoURL = ""
                        strPictureURL1 = ""
                        strPictureURL2 = ""
                        strPictureURL3 = ""
                        strBool1 = ""
                        strBool2 = ""
                        strBool3 = ""
                        strBool4 = ""
                        strBool5 = ""
                        strUser1 = ""
                        strUser2 = ""
                        strUser3 = ""
                        strUser4 = ""
                        strUser5 = ""
                        strInt1 = ""
                        strInt2 = ""
                        strInt3 = ""
                        strInt4 = ""
                        strInt5 = ""

                        ' Read line from CSV file

                        strDump = LineInput(6)
                        ' Do not process a blank or title line
                        If strDump <> "" And strDump.IndexOf("AircraftID") < 0 Then
                            ' Fields are quoted and separated by ",". Blank lines and the title
                            ' line, found by "AircraftID", are skipped before counting.
                            nRecIn = nRecIn + 1
                            ' Get record length minus second "
                            nLen = strDump.Length
                            ' Drops the first character, the opening quote of the first field, so
                            ' every field below can be read as the text up to the next quote.
                            strDump = strDump.Substring(1, nLen - 1)
                            ' The length is measured again after the first character is dropped,
                            ' because every cut below needs the current length of strDump.
                            nLen = strDump.Length
                            ' Get Aircraft ID from quotes
                            nPos = strDump.IndexOf("""")
                            ' When no quote is found, the field keeps its blank value and strDump
                            ' is not advanced, so the next field is read from the same text.
                            If nPos > -1 Then
                                ' CLng throws on a non-numeric ID, which also ends the whole load
                                ' through the outer Catch.
                                lRecNo = CLng(strDump.Substring(0, nPos))
                                ' Each field ends with the three characters quote, comma, quote,
                                ' so the cut skips them and keeps the rest. Example: once the
                                ' leading quote is gone, 12","2010","... has its quote at 2, so
                                ' the ID is 12 and the text resumes at index 5 with length nLen -
                                ' 5.
                                strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                            End If
                            'Get First Created from quotes
                            nLen = strDump.Length
                            ' FirstCreated is read for every counted line but is used only when a
                            ' new row is created.
                            nPos = strDump.IndexOf("""")
                            If nPos > -1 Then
                                ' Only quotes are searched for, so a comma inside a field is kept
                                ' as part of its text. Fields must not contain a quote of their
                                ' own, because the first quote found always ends the field.
                                strFirstCreated = strDump.Substring(0, nPos)
                                ' If a line has fewer fields than this, Substring throws on the
                                ' short remainder. That exception reaches the outer Catch and ends
                                ' the whole load, not just this record.
                                strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                            End If

                            ' Get next field from quotes
                            nLen = strDump.Length
                            ' The CSV's LastModified is read only to move past it. Both branches
                            ' set LastModified from dtNow instead.
                            nPos = strDump.IndexOf("""")
                            If nPos > -1 Then
                                strLastModified = strDump.Substring(0, nPos)
                                strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                            End If

                            ' Get Modes code from quotes so we can look for it in the DB
                            ' This is the primary key to the record
                            nLen = strDump.Length
                            ' ModeS is the fourth field and the last one parsed before the code
                            ' check. A record that fails the check never has the rest of its line
                            ' read.
                            nPos = strDump.IndexOf("""")
                            If nPos > -1 Then
                                strModeS = strDump.Substring(0, nPos)
                                strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                            End If
                            ' Always Translate O to a 0
                            strModeS = Replace(strModeS, "O", "0")
                            ' Always Translate o to a 0 
                            strModeS = Replace(strModeS, "o", "0")
                            ' Always Translate I to a 1
                            strModeS = Replace(strModeS, "I", "1")
                            ' After the three replacements above, a code read as 4O1I2B becomes
                            ' 40112B before it is checked, while a lowercase i is left as it is.
                            ' The call's outcome is read from the shared nCodeError on the next
                            ' test, so nothing should be placed between the two.
                            ValidateCode(strModeS, "")
                            ' Only process if code is valid
                            If nCodeError = False Then

                                ' Get Country from quotes
                                nLen = strDump.Length
                                ' From here on, fields are read only for codes that passed the
                                ' check. Each one uses the same step as before: read up to the
                                ' quote, then cut the quote, comma and quote that follow.
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strModeSCountry = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If
                                ' Get Recorded Country from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' This second country field is written to the Country column,
                                    ' which is separate from ModeSCountry, in both branches.
                                    strRecordedCountry = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Registration from quotes

                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strRegistration = strDump.Substring(0, nPos)
                                    strRegistration = strRegistration.Replace("""", "")
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get CurrentRegDate from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' Dates are copied as text. CurrentRegDate, FirstRegDate,
                                    ' DeRegDate and CofAExpiry are not parsed or checked for
                                    ' format before they reach the row.
                                    strCurrentRegDate = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                'Get PrevID from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strPrevID = strDump.Substring(0, nPos)
                                    strPrevID = strPrevID.Replace("""", "")
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get FirstRegDate from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strFirstRegDate = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Status from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' Like the other text columns, Status overwrites the stored
                                    ' value only when the CSV gives a non-blank one.
                                    strStatus = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get DeRegDate from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strDeRegDate = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Manufacturer from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strManufacturer = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get ICAOType from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' ICAOTypeCode and Type are separate columns, read one after
                                    ' the other, and each is written only when it is non-blank.
                                    strICAOTypeCode = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Type from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strType = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get SerialNo from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strSerialNo = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Popular Name from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strPopularName = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Generic Name from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strGenericName = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Class from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strClass = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Engines from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strEngines = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Ownership Status from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strOwnershipSts = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Registered Owner from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strRegOwner = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get MTOW from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' MTOW is one of the shared fields, so it is also one of those
                                    ' cleared at the top of every pass.
                                    strMTOW = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Total Hours from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strTotalHours = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get year Built from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strYearBuilt = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get COfA Category from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strCofACategory = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get CofA Expiry from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strCofAExpiry = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Notes from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strUserNotes = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Interested from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' Interested is not tested for blank here. The mapping further
                                    ' down turns a blank into 0.
                                    strInterested = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Tag from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strTag = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get InfoURL from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strInfoURL = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Picture URL 1 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strPictureURL1 = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Picture URL 2 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strPictureURL2 = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Picture URL 3 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strPictureURL3 = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Bool 1 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' An empty Bool field leaves strBool1 at the blank set at the
                                    ' top of the pass, which the mapping below turns into 0.
                                    If strDump.Substring(0, nPos) <> "" Then
                                        strBool1 = strDump.Substring(0, nPos)
                                    End If
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Bool 2 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    If strDump.Substring(0, nPos) <> "" Then
                                        strBool2 = strDump.Substring(0, nPos)
                                    End If
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Bool 3 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    If strDump.Substring(0, nPos) <> "" Then
                                        strBool3 = strDump.Substring(0, nPos)
                                    End If
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Bool 4 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    If strDump.Substring(0, nPos) <> "" Then
                                        strBool4 = strDump.Substring(0, nPos)
                                    End If
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Bool 5 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    If strDump.Substring(0, nPos) <> "" Then
                                        strBool5 = strDump.Substring(0, nPos)
                                    End If
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get User 1 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' User strings are copied whole. An empty one leaves the value
                                    ' already in the database when the record is an update.
                                    strUser1 = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get User 2 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strUser2 = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get User 3 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strUser3 = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get User 4 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strUser4 = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get User 5 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    strUser5 = strDump.Substring(0, nPos)
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Int 1 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' Both paths leave strInt1 blank when the field is empty. The
                                    ' later test then skips the conversion, and the column keeps
                                    ' its stored or default value.
                                    If strDump.Substring(0, nPos) = "" Then
                                        strInt1 = ""
                                    Else
                                        strInt1 = strDump.Substring(0, nPos)
                                    End If
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Int 2 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    If strDump.Substring(0, nPos) = "" Then
                                        strInt2 = ""
                                    Else
                                        strInt2 = strDump.Substring(0, nPos)
                                    End If
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Int 3 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    If strDump.Substring(0, nPos) = "" Then
                                        strInt3 = ""
                                    Else
                                        strInt3 = strDump.Substring(0, nPos)
                                    End If
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Int 4 from quotes
                                nLen = strDump.Length
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    If strDump.Substring(0, nPos) = "" Then
                                        strInt4 = ""
                                    Else
                                        strInt4 = strDump.Substring(0, nPos)
                                    End If
                                    strDump = strDump.Substring(nPos + 3, nLen - nPos - 3)
                                End If

                                ' Get Int 5 from quotes
                                nLen = strDump.Length
                                ' Int5 is the 49th and last field read: the ID and three more
                                ' fields before the code, the code itself, and 45 fields after it.
                                nPos = strDump.IndexOf("""")
                                If nPos > -1 Then
                                    ' Because the blank is kept, the later test skips UserInt5
                                    ' when the last field is empty.
                                    If strDump.Substring(0, nPos) = "" Then
                                        strInt5 = ""
                                    Else
                                        ' The last field is not cut after. Its closing quote is
                                        ' the final character, so skipping three more would run
                                        ' past the end of the string.
                                        strInt5 = strDump.Substring(0, nPos)
                                    End If
                                End If

                                ' Write the row to the DB.
                                ' Catch errors for all updates/inserts
                                ' Trying to update if it exists.  If it doesn't
                                ' then the error forces a write of a new row which is then 
                                ' updated. 

                                Try
                                    ' Look for an existing aircraft record
                                    dtNow = DateTime.Now

                                    ' Clearing the dataset leaves only this aircraft in the table,
                                    ' so the Update below writes just this record's change.
                                    BaseStation.Clear()
                                    ' The query selects every Aircraft row whose ModeS matches.
                                    ' The code is passed as a parameter, so quotes or other
                                    ' characters in it do not change the SQL text.
                                    sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = @ModeS)"
                                    ' Cleared first so the @ModeS parameter from the previous
                                    ' record does not stay alongside the new one.
                                    sqliteSelectCommand1.Parameters.Clear()
                                    sqliteSelectCommand1.Parameters.AddWithValue("@ModeS", strModeS)
                                    Try
                                        ' The table was just cleared, so after Fill it holds only
                                        ' rows for this code, or nothing when none match. An
                                        ' exception whose Err.Number is not 5 is not caught by
                                        ' this inner Try; it goes to the record-level Catch, which
                                        ' treats the record as new.
                                        SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                                    Catch lockEx As Exception When Err.Number = 5
                                        bError = True
                                        ' strMsgStore keeps Msg2Label's text from before the retry
                                        ' notice replaces it.
                                        strMsgStore = Msg2Label.Text
                                        Msg2Label.Text = "CS1 Database unavailable - Retrying"
                                        ' Reset on each failure, so every record gets the full
                                        ' retry allowance.
                                        lRetryCount = 0
                                        ' After Exit Do, bError is still True, but nothing reads
                                        ' it until the next failure sets it again. The record then
                                        ' carries on to GetRow with whatever the table holds.
                                        Do While bError = True
                                            Try
                                                ' Reset before each attempt, so a success or any
                                                ' other exception ends the loop.
                                                bError = False
                                                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                                            Catch retryEx As Exception When Err.Number = 5
                                                ' Only another failure with Err.Number 5 keeps the
                                                ' loop going. This line and the count below run once
                                                ' for each failed retry.
                                                bError = True
                                                lRetryCount = lRetryCount + 1
                                                ' Gives up after nRetryCount + 1 failed retries.
                                                ' With nRetryCount = 3, the read is tried five times
                                                ' in all, with no pause between attempts.
                                                If lRetryCount > nRetryCount Then
                                                    ' The failure is shown, but the record is not
                                                    ' skipped; control goes on to GetRow below.
                                                    MsgLabel.Text = "CS2 DB Read failed - Database unavailable"
                                                    Exit Do
                                                End If
                                            Catch readEx As Exception
                                                ' Any other error is shown and not retried. bError
                                                ' stays False, so the loop ends and this record
                                                ' carries on.
                                                MsgLabel.Text = "CS3 Read Error " & Err.Number & " " & Err.Description
                                            End Try
                                        Loop
                                    End Try
                                    ' From here to the count below, any exception moves to the
                                    ' Catch, which builds and inserts a new row. That includes a
                                    ' missing aircraft and also a bad value or a failed step.
                                    AircraftRow = GetRow()
                                    ' dtNow is set before the read, so update and insert share one
                                    ' timestamp per record.
                                    ' LastModified changes on every update, even when nothing else
                                    ' does.
                                    AircraftRow.Item("LastModified") = dtNow
                                    ' A country given in the CSV wins; otherwise it is derived
                                    ' from the code through strCode and GetCountry.
                                    If strModeSCountry <> "" Then
                                        AircraftRow.Item("ModeSCountry") = strModeSCountry
                                    Else
                                        ' GetCountry takes no arguments. strCode is set just
                                        ' before it and strCountry is read just after, so these
                                        ' three lines must stay in this order.
                                        strCode = strModeS
                                        GetCountry()
                                        AircraftRow.Item("ModeSCountry") = strCountry
                                    End If
                                    ' Blank CSV fields are skipped, so an update keeps whatever
                                    ' the database already holds for them.
                                    If strRecordedCountry <> "" Then
                                        AircraftRow.Item("Country") = strRecordedCountry
                                    End If
                                    ' A blank registration in the file keeps the one already
                                    ' stored.
                                    If strRegistration <> "" Then
                                        AircraftRow.Item("Registration") = strRegistration
                                    End If
                                    If strCurrentRegDate <> "" Then
                                        AircraftRow.Item("CurrentRegDate") = strCurrentRegDate
                                    End If
                                    If strPrevID <> "" Then
                                        AircraftRow.Item("PreviousID") = strPrevID
                                    End If
                                    If strFirstRegDate <> "" Then
                                        AircraftRow.Item("FirstRegDate") = strFirstRegDate
                                    End If
                                    If strStatus <> "" Then
                                        AircraftRow.Item("Status") = strStatus
                                    End If
                                    If strDeRegDate <> "" Then
                                        AircraftRow.Item("DeRegDate") = strDeRegDate
                                    End If
                                    If strManufacturer <> "" Then
                                        AircraftRow.Item("Manufacturer") = strManufacturer
                                    End If
                                    If strICAOTypeCode <> "" Then
                                        AircraftRow.Item("ICAOTypeCode") = strICAOTypeCode
                                    End If
                                    If strType <> "" Then
                                        AircraftRow.Item("Type") = strType
                                    End If
                                    If strSerialNo <> "" Then
                                        AircraftRow.Item("SerialNo") = strSerialNo
                                    End If
                                    If strPopularName <> "" Then
                                        AircraftRow.Item("PopularName") = strPopularName
                                    End If
                                    If strGenericName <> "" Then
                                        AircraftRow.Item("GenericName") = strGenericName
                                    End If
                                    If strClass <> "" Then
                                        AircraftRow.Item("AircraftClass") = strClass
                                    End If
                                    If strEngines <> "" Then
                                        AircraftRow.Item("Engines") = strEngines
                                    End If
                                    If strOwnershipSts <> "" Then
                                        AircraftRow.Item("OwnershipStatus") = strOwnershipSts
                                    End If
                                    If strRegOwner <> "" Then
                                        AircraftRow.Item("RegisteredOwners") = strRegOwner
                                    End If
                                    If strMTOW <> "" Then
                                        ' MTOW is assigned as text. If the column's type is not a
                                        ' string and the text does not convert, the assignment
                                        ' throws and the record moves to the insert branch, where
                                        ' the same assignment is tried again.
                                        AircraftRow.Item("MTOW") = strMTOW
                                    End If
                                    If strTotalHours <> "" Then
                                        AircraftRow.Item("TotalHours") = strTotalHours
                                    End If
                                    If strYearBuilt <> "" Then
                                        AircraftRow.Item("YearBuilt") = strYearBuilt
                                    End If
                                    If strCofACategory <> "" Then
                                        AircraftRow.Item("CofACategory") = strCofACategory
                                    End If
                                    If strCofAExpiry <> "" Then
                                        AircraftRow.Item("CofAExpiry") = strCofAExpiry
                                    End If
                                    If strUserNotes <> "" Then
                                        AircraftRow.Item("UserNotes") = strUserNotes
                                    End If
                                    ' Only "-1" and "True" set the flag; blank and any other text
                                    ' write 0. So on an update a blank field clears a flag that
                                    ' was set, unlike the text fields, which are left alone when
                                    ' blank.
                                    Select Case strInterested
                                        ' For example, Interested given as 1 or Yes falls to Case
                                        ' Else and stores 0, the same as False.
                                        Case ""
                                            AircraftRow.Item("Interested") = 0
                                        Case "0"
                                            AircraftRow.Item("Interested") = 0
                                        Case "False"
                                            AircraftRow.Item("Interested") = 0
                                        Case "-1"
                                            AircraftRow.Item("Interested") = -1
                                        Case "True"
                                            AircraftRow.Item("Interested") = -1
                                        Case Else
                                            AircraftRow.Item("Interested") = 0
                                    End Select
                                    If strTag <> "" Then
                                        AircraftRow.Item("UserTag") = strTag
                                    End If
                                    If strInfoURL <> "" Then
                                        AircraftRow.Item("InfoURL") = strInfoURL
                                    End If
                                    If strPictureURL1 <> "" Then
                                        AircraftRow.Item("PictureURL1") = strPictureURL1
                                    End If
                                    If strPictureURL2 <> "" Then
                                        AircraftRow.Item("PictureURL2") = strPictureURL2
                                    End If
                                    If strPictureURL3 <> "" Then
                                        AircraftRow.Item("PictureURL3") = strPictureURL3
                                    End If
                                    ' UserBool1 to UserBool5 follow the same mapping as
                                    ' Interested, each taken from its own CSV field.
                                    Select Case strBool1
                                        Case ""
                                            AircraftRow.Item("UserBool1") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool1") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool1") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool1") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool1") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool1") = 0
                                    End Select
                                    Select Case strBool2
                                        Case ""
                                            AircraftRow.Item("UserBool2") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool2") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool2") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool2") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool2") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool2") = 0
                                    End Select
                                    Select Case strBool3
                                        Case ""
                                            AircraftRow.Item("UserBool3") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool3") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool3") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool3") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool3") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool3") = 0
                                    End Select
                                    Select Case strBool4
                                        Case ""
                                            AircraftRow.Item("UserBool4") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool4") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool4") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool4") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool4") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool4") = 0
                                    End Select
                                    Select Case strBool5
                                        Case ""
                                            AircraftRow.Item("UserBool5") = 0
                                        Case "0"
                                            AircraftRow.Item("UserBool5") = 0
                                        Case "False"
                                            AircraftRow.Item("UserBool5") = 0
                                        Case "-1"
                                            AircraftRow.Item("UserBool5") = -1
                                        Case "True"
                                            AircraftRow.Item("UserBool5") = -1
                                        Case Else
                                            AircraftRow.Item("UserBool5") = 0
                                    End Select
                                    ' The five user strings overwrite the stored value only when
                                    ' non-blank, like the fixed text columns above.
                                    If strUser1 <> "" Then
                                        AircraftRow.Item("UserString1") = strUser1
                                    End If
                                    If strUser2 <> "" Then
                                        AircraftRow.Item("UserString2") = strUser2
                                    End If
                                    If strUser3 <> "" Then
                                        AircraftRow.Item("UserString3") = strUser3
                                    End If
                                    If strUser4 <> "" Then
                                        AircraftRow.Item("UserString4") = strUser4
                                    End If
                                    If strUser5 <> "" Then
                                        AircraftRow.Item("UserString5") = strUser5
                                    End If
                                    If strInt1 <> "" Then
                                        ' Convert.ToInt64 throws on text that is not a whole
                                        ' number. That sends this record to the insert branch,
                                        ' where the same conversion throws again and ends the
                                        ' load.
                                        AircraftRow.Item("UserInt1") = Convert.ToInt64(strInt1)
                                    End If
                                    If strInt2 <> "" Then
                                        AircraftRow.Item("UserInt2") = Convert.ToInt64(strInt2)
                                    End If
                                    If strInt3 <> "" Then
                                        AircraftRow.Item("UserInt3") = Convert.ToInt64(strInt3)
                                    End If
                                    If strInt4 <> "" Then
                                        AircraftRow.Item("UserInt4") = Convert.ToInt64(strInt4)
                                    End If
                                    If strInt5 <> "" Then
                                        AircraftRow.Item("UserInt5") = Convert.ToInt64(strInt5)
                                    End If
                                    ' Update sends the changed rows in BaseStation.Aircraft back
                                    ' to the database. A failure with any other Err.Number escapes
                                    ' this Try, so the record goes to the insert branch with the
                                    ' edited row still in the table.
                                    Try
                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                    Catch lockEx As Exception When Err.Number = 5
                                        bError = True
                                        strMsgStore = Msg2Label.Text
                                        Msg2Label.Text = "CS4 Database unavailable - Retrying"
                                        lRetryCount = 0
                                        Do While bError = True
                                            Try
                                                bError = False
                                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                            Catch retryEx As Exception When Err.Number = 5
                                                bError = True
                                                lRetryCount = lRetryCount + 1
                                                ' This is the same limit as in the read loop,
                                                ' counted again from 0 for this Update.
                                                If lRetryCount > nRetryCount Then
                                                    ' The next record's BaseStation.Clear discards the
                                                    ' edited row, so a change that was not written here
                                                    ' is not sent again later.
                                                    MsgLabel.Text = "CS5 DB Update failed - Database unavailable"
                                                    Exit Do
                                                End If
                                            Catch updateEx As Exception
                                                ' Any other error is shown and not retried, and the
                                                ' record still counts as updated.
                                                MsgLabel.Text = "CS6 Update Error " & Err.Number & " " & Err.Description
                                            End Try
                                        Loop
                                    End Try
                                    ' Counted after the Update whether or not its retries gave up.
                                    nChanged = nChanged + 1
                                Catch notFoundEx As Exception
                                    ' Insert branch. FirstCreated is only ever written here, so an
                                    ' update never changes it.
                                    new_row = BaseStation.Aircraft.NewRow()
                                    If strFirstCreated <> "" Then
                                        ' A FirstCreated value from the CSV is stored as the text
                                        ' read, while the blank case below stores a DateTime.
                                        new_row("FirstCreated") = strFirstCreated
                                    Else
                                        ' A blank FirstCreated takes the same timestamp as
                                        ' LastModified.
                                        new_row("FirstCreated") = dtNow
                                    End If
                                    ' The new row's LastModified comes from dtNow, never from the
                                    ' CSV field.
                                    new_row("LastModified") = dtNow
                                    new_row("ModeS") = strModeS
                                    ' Unlike the update branch, a country from the CSV is not used
                                    ' here; the country is always derived from the code.
                                    strCode = strModeS
                                    ' The order is the same as in the update branch: strCode
                                    ' first, then GetCountry, then strCountry.
                                    GetCountry()
                                    new_row("ModeSCountry") = strCountry
                                    ' From here on, the insert branch uses the same blank-skip
                                    ' rules as the update branch. Skipped columns keep the NewRow
                                    ' default.
                                    If strRecordedCountry <> "" Then
                                        new_row("Country") = strRecordedCountry
                                    End If
                                    If strRegistration <> "" Then
                                        new_row("Registration") = strRegistration
                                    End If
                                    If strCurrentRegDate <> "" Then
                                        new_row("CurrentRegDate") = strCurrentRegDate
                                    End If
                                    If strPrevID <> "" Then
                                        new_row("PreviousID") = strPrevID
                                    End If
                                    If strFirstRegDate <> "" Then
                                        new_row("FirstRegDate") = strFirstRegDate
                                    End If
                                    If strStatus <> "" Then
                                        new_row("Status") = strStatus
                                    End If
                                    If strDeRegDate <> "" Then
                                        new_row("DeRegDate") = strDeRegDate
                                    End If
                                    If strManufacturer <> "" Then
                                        new_row("Manufacturer") = strManufacturer
                                    End If
                                    If strICAOTypeCode <> "" Then
                                        new_row("ICAOTypeCode") = strICAOTypeCode
                                    End If
                                    If strType <> "" Then
                                        new_row("Type") = strType
                                    End If
                                    If strSerialNo <> "" Then
                                        new_row("SerialNo") = strSerialNo
                                    End If
                                    If strPopularName <> "" Then
                                        new_row("PopularName") = strPopularName
                                    End If
                                    If strGenericName <> "" Then
                                        new_row("GenericName") = strGenericName
                                    End If
                                    If strClass <> "" Then
                                        new_row("AircraftClass") = strClass
                                    End If
                                    If strEngines <> "" Then
                                        new_row("Engines") = strEngines
                                    End If
                                    If strOwnershipSts <> "" Then
                                        new_row("OwnershipStatus") = strOwnershipSts
                                    End If
                                    If strRegOwner <> "" Then
                                        new_row("RegisteredOwners") = strRegOwner
                                    End If
                                    If strMTOW <> "" Then
                                        new_row("MTOW") = strMTOW
                                    End If
                                    If strTotalHours <> "" Then
                                        new_row("TotalHours") = strTotalHours
                                    End If
                                    If strYearBuilt <> "" Then
                                        new_row("YearBuilt") = strYearBuilt
                                    End If
                                    If strCofACategory <> "" Then
                                        new_row("CofACategory") = strCofACategory
                                    End If
                                    If strCofAExpiry <> "" Then
                                        new_row("CofAExpiry") = strCofAExpiry
                                    End If
                                    If strUserNotes <> "" Then
                                        new_row("UserNotes") = strUserNotes
                                    End If
                                    ' This is the same 0 or -1 mapping as in the update. Here a
                                    ' blank simply gives the new row 0.
                                    Select Case strInterested
                                        Case ""
                                            new_row("Interested") = 0
                                        Case "0"
                                            new_row("Interested") = 0
                                        Case "False"
                                            new_row("Interested") = 0
                                        Case "-1"
                                            new_row("Interested") = -1
                                        Case "True"
                                            new_row("Interested") = -1
                                        Case Else
                                            new_row("Interested") = 0
                                    End Select
                                    If strTag <> "" Then
                                        new_row("UserTag") = strTag
                                    End If
                                    If strInfoURL <> "" Then
                                        new_row("InfoURL") = strInfoURL
                                    End If
                                    If strPictureURL1 <> "" Then
                                        new_row("PictureURL1") = strPictureURL1
                                    End If
                                    If strPictureURL2 <> "" Then
                                        new_row("PictureURL2") = strPictureURL2
                                    End If
                                    If strPictureURL3 <> "" Then
                                        new_row("PictureURL3") = strPictureURL3
                                    End If
                                    Select Case strBool1
                                        Case ""
                                            new_row("UserBool1") = 0
                                        Case "0"
                                            new_row("UserBool1") = 0
                                        Case "False"
                                            new_row("UserBool1") = 0
                                        Case "-1"
                                            new_row("UserBool1") = -1
                                        Case "True"
                                            new_row("UserBool1") = -1
                                        Case Else
                                            new_row("UserBool1") = 0
                                    End Select
                                    Select Case strBool2
                                        Case ""
                                            new_row("UserBool2") = 0
                                        Case "0"
                                            new_row("UserBool2") = 0
                                        Case "False"
                                            new_row("UserBool2") = 0
                                        Case "-1"
                                            new_row("UserBool2") = -1
                                        Case "True"
                                            new_row("UserBool2") = -1
                                        Case Else
                                            new_row("UserBool2") = 0
                                    End Select
                                    Select Case strBool3
                                        Case ""
                                            new_row("UserBool3") = 0
                                        Case "0"
                                            new_row("UserBool3") = 0
                                        Case "False"
                                            new_row("UserBool3") = 0
                                        Case "-1"
                                            new_row("UserBool3") = -1
                                        Case "True"
                                            new_row("UserBool3") = -1
                                        Case Else
                                            new_row("UserBool3") = 0
                                    End Select
                                    Select Case strBool4
                                        Case ""
                                            new_row("UserBool4") = 0
                                        Case "0"
                                            new_row("UserBool4") = 0
                                        Case "False"
                                            new_row("UserBool4") = 0
                                        Case "-1"
                                            new_row("UserBool4") = -1
                                        Case "True"
                                            new_row("UserBool4") = -1
                                        Case Else
                                            new_row("UserBool4") = 0
                                    End Select
                                    Select Case strBool5
                                        Case ""
                                            new_row("UserBool5") = 0
                                        Case "0"
                                            new_row("UserBool5") = 0
                                        Case "False"
                                            new_row("UserBool5") = 0
                                        Case "-1"
                                            new_row("UserBool5") = -1
                                        Case "True"
                                            new_row("UserBool5") = -1
                                        Case Else
                                            new_row("UserBool5") = 0
                                    End Select
                                    If strUser1 <> "" Then
                                        new_row("UserString1") = strUser1
                                    End If
                                    If strUser2 <> "" Then
                                        new_row("UserString2") = strUser2
                                    End If
                                    If strUser3 <> "" Then
                                        new_row("UserString3") = strUser3
                                    End If
                                    If strUser4 <> "" Then
                                        new_row("UserString4") = strUser4
                                    End If
                                    If strUser5 <> "" Then
                                        new_row("UserString5") = strUser5
                                    End If
                                    ' Unlike in the update branch, a failed conversion here has no
                                    ' further Catch to fall to within the record.
                                    If strInt1 <> "" Then
                                        new_row("UserInt1") = Convert.ToInt64(strInt1)
                                    End If
                                    If strInt2 <> "" Then
                                        new_row("UserInt2") = Convert.ToInt64(strInt2)
                                    End If
                                    If strInt3 <> "" Then
                                        new_row("UserInt3") = Convert.ToInt64(strInt3)
                                    End If
                                    If strInt4 <> "" Then
                                        new_row("UserInt4") = Convert.ToInt64(strInt4)
                                    End If
                                    If strInt5 <> "" Then
                                        new_row("UserInt5") = Convert.ToInt64(strInt5)
                                    End If
                                    ' The row must be in the table before Update, which then sends
                                    ' it as an insert.
                                    BaseStation.Aircraft.Rows.Add(new_row)
                                    ' Only Err.Number 5 is retried. Any other failure of this
                                    ' insert escapes the branch and ends the load through the
                                    ' outer Catch.
                                    Try
                                        ' The table holds the new row, plus any row left from the
                                        ' read for this record, so Update sends whatever changes
                                        ' are still pending there.
                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                    Catch lockEx As Exception When Err.Number = 5
                                        bError = True
                                        strMsgStore = Msg2Label.Text
                                        Msg2Label.Text = "CS7 Database unavailable - Retrying"
                                        ' The insert's retry count starts from 0 even if the read
                                        ' for this record already used retries.
                                        lRetryCount = 0
                                        Do While bError = True
                                            Try
                                                bError = False
                                                ' A retry sends the same pending row again. It stays
                                                ' in the table as an insert until an Update succeeds
                                                ' or the next record clears the table.
                                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                            Catch retryEx As Exception When Err.Number = 5
                                                bError = True
                                                lRetryCount = lRetryCount + 1
                                                ' With nRetryCount at 3, that is five attempts in
                                                ' all, the same as the read and update loops.
                                                If lRetryCount > nRetryCount Then
                                                    ' The next record's BaseStation.Clear discards the
                                                    ' unwritten row, so it is not retried later.
                                                    MsgLabel.Text = "CS8 DB Update failed - Database unavailable"
                                                    Exit Do
                                                End If
                                            Catch updateEx As Exception
                                                ' The message replaces the label, but bError stays
                                                ' False, so the loop ends and the record still
                                                ' counts as added.
                                                MsgLabel.Text = "CS9 Update Error " & Err.Number & " " & Err.Description
                                            End Try
                                        Loop
                                    End Try
                                    ' Counted after the Update whether or not its retries gave up.
                                    nRecOut = nRecOut + 1
                                End Try
                            Else
                                ' Records whose code fails the check never touch the database, but
                                ' they are still counted in nRecIn.
                                nInvalid = nInvalid + 1
                            End If
                        End If
                        ' + binds tighter than &, so the three counts are summed before they are
                        ' appended. 10 added, 5 updated and 2 invalid show as record 17. Blank and
                        ' title lines leave the number unchanged.
                        Msg2Label.Text = "Processing Code " & strModeS & "  CSV Record # " & nRecOut + nChanged + nInvalid
                        ' The whole load runs on the UI thread; this lets the form repaint its
                        ' labels between records.
                        System.Windows.Forms.Application.DoEvents()
                    End While
                    ' nRecIn counts every non-blank, non-title line, including those with invalid
                    ' codes.
                    MsgLabel.Text = "Number of CSV Records successfully processed - " & nRecIn
                    ' This runs only when the loop ends by end of file or by a stop; on an error
                    ' these lines are skipped. In that case Added plus Updated plus Invalid equals
                    ' the processed count above, because each counted line ends in exactly one of
                    ' the three counters.
                    Msg2Label.Text = "Number of Database Records - Added " & nRecOut & " Updated " & nChanged & _
                                    " Invalid Codes " & nInvalid
                Else
                    ' Reached when the dialog was cancelled or returned no usable name, so no line
                    ' has been read.
                    MsgLabel.Text = "CSV Load cancelled"
                End If
            Catch e1 As System.Exception
                ' Records before the failing one are already saved, because each is written as it
                ' is read. strModeS holds the failing record's code, or the previous one if the
                ' failure came before the code was parsed.
                MsgLabel.Text = "Error Loading Code " & strModeS & ".  Check input data. CSV Load has terminated at previous record."
                ' Err.Description here is the message of the exception caught as e1.
                Msg2Label.Text = Err.Description
            End Try
            ' Placed after the Try, so the file is closed on both success and error.
            FileClose(6)
        Else
            ' Reached when the user answers No to the first prompt.
            MsgLabel.Text = "CSV Load cancelled"
        End If

        ' bStopped also ends the loop above before the next line.
        If bStopped Then
            ' Msg3Label is separate from the other two labels, so a stopped run shows both the
            ' summary and this notice.
            Msg3Label.Text = "CSV Load has been stopped"
        End If
        ' This also runs after a No at the first prompt, when DisableButtons was never called.
        EnableButtons()
    End Sub


End Class
