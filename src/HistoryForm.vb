Imports System.Data.SQLite

''' <summary>
''' This window searches recorded flights session by session. strSessionType chooses between the
''' search layout and the archive layout.
''' </summary>
Public Class HistoryForm

    Private Sub History_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pos As Integer = 0
        Dim strStatus As String = ""

        If bPathSet = False Then
            ' Chr(34) wraps the path in double quotes so spaces survive in the connection string.
            ' The INI value is joined directly to "BaseStation.sqb", so it must end with a path
            ' separator.
            Form1.SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If

        ' Any other strSessionType leaves the controls as the designer set them.
        If strSessionType = "R" Then    'Check whether operating in History or Archive Mode
            FlightSearchButton.Visible = True
            SelectGroupBox.Visible = True
            FlightSearchFieldBox1.Visible = True
            WindowHeadingLabel.Text = "Historical Search"
            Me.Height = 640
            ResultsBox.Visible = True
        ElseIf strSessionType = "Z" Then
            FlightSearchButton.Visible = True
            SelectGroupBox.Visible = False
            FlightSearchButton.Visible = False
            FlightSearchFieldBox1.Visible = False
            WindowHeadingLabel.Text = "Session Archive"
        End If

        Form1.ClearMessages()
        ClearHistoryMessages()

        ' This default stands only when the Sessions table is empty. Otherwise the list load
        ' replaces it with the first SessionID.
        nSelectedSession = 1

        LoadHistorySessionSelection()             'Load the Sessions list

    End Sub

    ''' <summary>
    ''' This fills SessionsListBox newest first with "ID&lt;tab&gt;start&lt;tab&gt;end" lines and
    ''' keeps the IDs in nTrackSessionID for the All search.
    ''' </summary>
    Public Sub LoadHistorySessionSelection()
        Dim bError As Boolean = False
        Dim iRetryCount As Integer = 0
        Dim nSessionsRead As Integer = 0
        Dim strEndTime As String
        Dim strStartTime As String
        '
        'Get the data from the Sessions table into the DS
        '
        Try
            Form1.sqliteSelectCommand1.CommandText = "Select * From Sessions ORDER BY SessionID DESC"
            ' Clearing the whole dataset first stops Fill from merging into rows left by an
            ' earlier query.
            Form1.BaseStation.Clear()
            Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Sessions)
        Catch ex As Exception
            ' Only error number 5 is retried. Any other number is reported and the session list
            ' stays unloaded.
            If Err.Number = 5 Then
                'Sessions table may be locked - allow this to clear
                bError = True            'Retry Flag
                ' The current messages are saved before the retry notice overwrites them, so they
                ' can be put back once a retry succeeds.
                StoreHistoryMessages()   'Save the existing message
                SessionMsg2Label.Text = "SS1 Database unavailable - Retrying"
                iRetryCount = 0
                ' There is no pause between attempts. With nRetryCount = 3 there are 4 retries
                ' after the first failure, so 5 reads in all before giving up.
                While bError = True
                    Try
                        bError = False
                        Form1.BaseStation.Clear()
                        Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Sessions)
                    Catch
                        If Err.Number = 5 Then  'Retry again?
                            bError = True
                            iRetryCount = iRetryCount + 1
                            If iRetryCount > nRetryCount Then
                                SessionMsgLabel.Text = "SS2 DB Read failed - Database unavailable"  'Still busy - exit
                                Exit Sub
                            End If
                        Else
                            SessionMsgLabel.Text = "SS3 Read Error " & CStr(Err.Number)
                            SessionMsg2Label.Text = Err.Description
                            Exit Sub
                        End If
                    End Try
                End While
                ' This line is reached only after a successful retry, because every failing path
                ' leaves with Exit Sub.
                If bError = False Then ReStoreHistoryMessages()   'Restore the message
            Else
                SessionMsgLabel.Text = "SS4 Read Error " & CStr(Err.Number)
                SessionMsg2Label.Text = Err.Description
                Exit Sub
            End If
        End Try
        '
        'Extract the data for the SessionID and StartTime from Sessions
        '
        Try
            ' Rows are walked through Form1.SessionsBindingSource. Each MoveNext is followed by a
            ' fresh GetSessionsRow, and the two must stay in step.
            SessionsRow = Form1.GetSessionsRow()   'Load the sessions table
            '
            'Fill the table with Session Data and add the sessions to the Sessions listbox
            '
            ReDim nTrackSessionID(Form1.BaseStation.Sessions.Rows.Count)
            nSessionsRowCount = Form1.BaseStation.Sessions.Rows.Count
            SessionsListBox.Items.Clear()
            For nSessionsRead = 0 To nSessionsRowCount - 1
                ' Sessions are read newest first, so the default selected session is the highest
                ' SessionID.
                If nSessionsRead = 0 Then nSelectedSession = SessionsRow.Item("SessionID")
                nTrackSessionID(nSessionsRead) = SessionsRow.Item("SessionID")
                strStartTime = SessionsRow.Item("StartTime")
                ' CDate parses with the current culture. A value it cannot read throws and ends
                ' the loop in the SS5 handler, leaving the list only partly filled.
                strStartTime = CDate(strStartTime).ToString("dd/MM/yyyy HH:mm:ss")
                ' A null EndTime shows as an empty third column.
                If NullTest(SessionsRow.Item("EndTime").ToString) Then
                    strEndTime = ""
                Else
                    strEndTime = SessionsRow.Item("EndTime")
                    strEndTime = CDate(strEndTime).ToString("dd/MM/yyyy HH:mm:ss")
                End If
                ' FlightSearchButton_Click takes the session ID as the text before the first tab,
                ' so the ID must stay first and be followed by vbTab.
                SessionsListBox.Items.Add(SessionsRow.Item("SessionID") & vbTab & strStartTime & vbTab & strEndTime)
                Form1.SessionsBindingSource.MoveNext()   'Move to next sessions record
                SessionsRow = Form1.GetSessionsRow()      'Load next sessions record
            Next
        Catch ex As Exception
            SessionMsgLabel.Text = "SS5 Session List Error " & CStr(Err.Number)
            SessionMsg2Label.Text = Err.Description
        End Try
    End Sub

    ''' <summary>
    ''' This checks the search criteria, queries each chosen session in turn, builds keyed result
    ''' lines, sorts them, shows them and optionally writes them to a text file.
    ''' </summary>
    Private Sub FlightSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlightSearchButton.Click
        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim iPoint As Integer = 0
        Dim endSW As Boolean = True
        Dim bError As Boolean = False
        Dim iRetryCount As Integer = 0
        Dim nFoundRowCount As Integer = 0
        Dim nFoundRows As Integer = 0
        Dim strStartTime As String = ""
        Dim strSearchVal1 As String = ""
        Dim strSearchVal2 As String = ""
        Dim nSelectedSessions As Long = 0
        Dim strSelectedSession As String = ""
        Dim strArchiveFileName As String = ""
        Dim strCallsign As String = ""
        Dim nFound As Integer = 0
        Dim strOperator1 As String = "="
        Dim strOperator2 As String = "="
        Dim strSearchCol1 As String = ""
        Dim strSearchCol2 As String = ""
        Dim strAndOr As String = "AND"
        Dim strSearchHeader As String = ""
        Dim strSortTime As String = ""
        Dim strSearchCriteria As String = ""
        Dim bMsgBoxFlag As Boolean = False
        Dim strFlightSearchFieldBox1 As String = ""
        Dim strFlightSearchFieldBox2 As String = ""
        Dim strTemp As String = ""
        Dim areply As Object
        Dim strSelectedSessions() As String
        Dim strResultLines() As String

        Try
            ClearHistoryMessages()
            ' This lets the cleared labels repaint before the long search begins.
            Application.DoEvents()
            areply = ""
            ' Example: O'NEIL becomes O''NEIL, so the value can sit inside a single-quoted SQL
            ' literal.
            strFlightSearchFieldBox1 = Replace(UCase(FlightSearchFieldBox1.Text), "'", "''")      'Set both fields to uppercase, quotes doubled for SQL
            strFlightSearchFieldBox2 = Replace(UCase(FlightSearchFieldBox2.Text), "'", "''")
            ' The boxes show the uppercased values too, so the report header matches what was
            ' searched.
            FlightSearchFieldBox1.Text = UCase(FlightSearchFieldBox1.Text)
            FlightSearchFieldBox2.Text = UCase(FlightSearchFieldBox2.Text)
            '
            ' THIS BIT TO SET UP WHICH SEARCH TYPES ARE REQUIRED
            '
            ResultsBox.Text = ""         'Clear the results box
            Select Case SearchTypeComboBox1.SelectedItem             'Extract the search type select criteria
                Case ""
                    SessionMsgLabel.Text = "No Search Specified"
                    Exit Sub
                Case "Mode S"
                    strSearchCol1 = "ModeS"
                Case "ICAO Type"
                    strSearchCol1 = "ICAOTypeCode"
                Case "Registration"
                    strSearchCol1 = "Registration"
                Case "Callsign"
                    strSearchCol1 = "Callsign"
                Case Else
                    SessionMsgLabel.Text = "Invalid First Field Selection"
                    Exit Sub
            End Select
            '
            ' TEST AND GET THE SECOND SEARCH FIELD
            '
            Select Case SearchTypeComboBox2.SelectedItem             'Extract the search type select criteria
                ' With no second type chosen, strSearchCol2 stays empty and only the first field
                ' is searched.
                Case ""
                Case "Mode S"
                    strSearchCol2 = "ModeS"
                Case "ICAO Type"
                    strSearchCol2 = "ICAOTypeCode"
                Case "Registration"
                    strSearchCol2 = "Registration"
                Case "Callsign"
                    strSearchCol2 = "Callsign"
                Case Else
                    SessionMsgLabel.Text = "Invalid Second Field Selection"
                    Exit Sub
            End Select
            '
            ' THIS BIT TO SET UP VALUE TESTS - i.e. >, < ,=
            '
            If FlightSearchFieldBox1.Text = "" Then          'Was something specified as the first field?
                SessionMsgLabel.Text = "No Search Value for " & SearchTypeComboBox1.SelectedItem & " specified"
                Exit Sub
            End If
            '
            '          Test if searching using illogic code
            '
            If strSearchCol1 = strSearchCol2 And AndOrComboBox.SelectedItem = "AND" And OperatorComboBox1.SelectedItem = "=" And OperatorComboBox2.SelectedItem = "=" Then
                SessionMsgLabel.Text = "Invalid search criteria using AND Operator"
                Exit Sub
            End If
            strOperator1 = OperatorComboBox1.SelectedItem
            strOperator2 = OperatorComboBox2.SelectedItem
            strAndOr = AndOrComboBox.SelectedItem
            ' Text, not SelectedItem, is checked because Text is what gets placed into the SQL
            ' below. The second operator only matters when a second column is in use.
            If Array.IndexOf(New String() {"=", ">", "<"}, OperatorComboBox1.Text) < 0 Or (strSearchCol2 <> "" And Array.IndexOf(New String() {"=", ">", "<"}, OperatorComboBox2.Text) < 0) Then
                SessionMsgLabel.Text = "Invalid Operator"
                Exit Sub
            End If
            Application.DoEvents()
            '*************************************************************************************************************
            '
            ' BUILD A LIST OF SESSIONS TO SEARCH A SESSION ARCHIVE DB MANY TIMES
            '
            '*************************************************************************************************************
            If SessionSelectManualRadioButton.Checked = True Then            'Sessions already selected?
                If SessionsListBox.SelectedItems.Count < 1 Then
                    SessionMsgLabel.Text = "No Session(s) selected"      'No, but you must warn user
                    Exit Sub
                End If
                ReDim strSelectedSessions(SessionsListBox.SelectedItems.Count - 1)
                For k = 0 To SessionsListBox.SelectedItems.Count - 1 'Pick up selected sessions from the Sessions List Box
                    strTemp = SessionsListBox.SelectedItems(k)       'and place into strSelectedSessions array for iteration searching
                    strSelectedSessions(k) = strTemp.Substring(0, strTemp.IndexOf(vbTab)) 'Extract the session part of the line
                Next
                Array.Sort(strSelectedSessions)                      'Ensure Searches are done in the correct order!
                '
                'Reset the DB path to local drives in case operating in Archive mode 
                '
                If bPathSet = False Then                   'Is it operating from a single directory?
                    Form1.SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
                End If
                ' nSelectedSessions holds the last index, not a count, because the loops run 0 To
                ' nSelectedSessions inclusive. Example: 3 selected sessions gives 2.
                nSelectedSessions = SessionsListBox.SelectedItems.Count - 1    'Get the number of sessions selected for iteration purposes
            Else
                Array.Sort(nTrackSessionID)                          'Ensure Searches are done in the correct order!
                ' Here the value is the loop's upper bound, matching the upper index
                ' nTrackSessionID was given when the list was loaded.
                nSelectedSessions = nSessionsRowCount      'Get the number of sessions available for iteration purposes
            End If

            If SessionSelectAllRadioButton.Checked = True Then     'All sessions selected?
                strSelectedSession = " in ALL Sessions"
            Else
                For k = 0 To nSelectedSessions        'Loop through the table of selected sessions
                    strSelectedSession = strSelectedSession & " " & strSelectedSessions(k)
                Next
                strSelectedSession = vbCrLf & "in Session(s) " & strSelectedSession
            End If
            '
            'Build the text of what is being searched for for output reporting purposes
            '
            If strSearchCol2 = "" Then    'No Search Criteria for second field?
                ' strSearchCriteria is both the report header and the text that result lines are
                ' appended to.
                strSearchCriteria = "Matches found for " & SearchTypeComboBox1.SelectedItem & " " & OperatorComboBox1.Text & " '" & FlightSearchFieldBox1.Text & "'" & strSelectedSession & vbCrLf & vbCrLf
            Else
                strSearchCriteria = "Matches found for " & SearchTypeComboBox1.SelectedItem & " " & OperatorComboBox1.Text & " '" & FlightSearchFieldBox1.Text & "' " & AndOrComboBox.Text & " " & SearchTypeComboBox2.SelectedItem & " " & OperatorComboBox2.Text & " '" & FlightSearchFieldBox2.Text & "'" & strSelectedSession & vbCrLf & vbCrLf
            End If

            ' A copy is kept because strSearchCriteria grows with the result lines, while the file
            ' writes the header and the lines separately.
            strSearchHeader = strSearchCriteria  'Stash the search string for the results file

            For k = 0 To nSelectedSessions        'Loop through the sessions
                If SessionSelectManualRadioButton.Checked = True Then         'Manually selected multiple sessions to search in?
                    nSelectedSession = strSelectedSessions(k)
                Else
                    nSelectedSession = nTrackSessionID(k)                     'No, All sessions to search in
                End If
                '
                'Now get the selection details for Field 1
                '
                If OperatorComboBox1.Text = "=" Then
                    ' "=" becomes a prefix match, so "BAW" finds "BAW123". SQLite's LIKE ignores
                    ' case for ASCII letters, and any "%" or "_" the user types acts as a
                    ' wildcard.
                    strSearchVal1 = " LIKE '" & strFlightSearchFieldBox1 & "%' "
                Else
                    ' For ">" and "<" the typed value is compared as it stands, with no wildcard
                    ' added.
                    strSearchVal1 = " " & OperatorComboBox1.Text & " '" & strFlightSearchFieldBox1 & "' "
                End If
                '
                'Now get the selection details for Field 2
                '
                If OperatorComboBox2.Text = "=" Then
                    ' This is built even when there is no second column. It is only used when
                    ' strSearchCol2 is set.
                    strSearchVal2 = " LIKE '" & strFlightSearchFieldBox2 & "%' "
                Else
                    strSearchVal2 = " " & OperatorComboBox2.Text & " '" & strFlightSearchFieldBox2 & "' "
                End If
                '
                '*****************************************************************
                'This is the instruction to acquire the required data
                '*****************************************************************
                '
                If strSearchCol2 = "" Then            'Single field to search?
                    ' Listing both tables in the FROM clause with an AircraftID equality is an
                    ' inner join. Flights with no matching Aircraft row are never returned.
                    If strSearchCol1 = "Callsign" Then    'Callsign is held in Flights, the other fields in Aircraft
                        Form1.sqliteSelectCommand1.CommandText = "Select * From Flights,Aircraft Where Flights.SessionID = " & nSelectedSession & " AND Flights.AircraftID = Aircraft.AircraftID AND Flights." & strSearchCol1 & strSearchVal1 & " ORDER BY StartTime;"
                    Else
                        Form1.sqliteSelectCommand1.CommandText = "Select * From Flights,Aircraft Where Flights.SessionID = " & nSelectedSession & " AND Flights.AircraftID = Aircraft.AircraftID AND Aircraft." & strSearchCol1 & strSearchVal1 & " ORDER BY StartTime;"
                    End If
                ElseIf strSearchCol1 = "Callsign" And strSearchCol2 = "Callsign" Then
                    ' The parentheses keep the AND/OR pair together. Without them, an OR would let
                    ' rows match outside the chosen session and outside the Flights/Aircraft join.
                    Form1.sqliteSelectCommand1.CommandText = "Select * From Flights,Aircraft Where (Flights.SessionID = " & nSelectedSession & ") AND (Flights.AircraftID = Aircraft.AircraftID) AND (Flights." & strSearchCol1 & strSearchVal1 & strAndOr & " Flights." & strSearchCol2 & strSearchVal2 & ") ORDER BY StartTime;"
                ElseIf strSearchCol1 = "Callsign" And strSearchCol2 <> "Callsign" Then
                    Form1.sqliteSelectCommand1.CommandText = "Select * From Flights,Aircraft Where (Flights.SessionID = " & nSelectedSession & ") AND (Flights.AircraftID = Aircraft.AircraftID) AND (Flights." & strSearchCol1 & strSearchVal1 & strAndOr & " Aircraft." & strSearchCol2 & strSearchVal2 & ") ORDER BY StartTime;"
                ElseIf strSearchCol1 <> "Callsign" And strSearchCol2 = "Callsign" Then
                    Form1.sqliteSelectCommand1.CommandText = "Select * From Flights,Aircraft Where (Flights.SessionID = " & nSelectedSession & ") AND (Flights.AircraftID = Aircraft.AircraftID) AND (Aircraft." & strSearchCol1 & strSearchVal1 & strAndOr & " Flights." & strSearchCol2 & strSearchVal2 & ") ORDER BY StartTime;"
                Else
                    Form1.sqliteSelectCommand1.CommandText = "Select * From Flights,Aircraft Where (Flights.SessionID = " & nSelectedSession & ") AND (Flights.AircraftID = Aircraft.AircraftID) AND (Aircraft." & strSearchCol1 & strSearchVal1 & strAndOr & " Aircraft." & strSearchCol2 & strSearchVal2 & ") ORDER BY StartTime;"
                End If
                '
                '*****************************************************************
                'End of instruction to acquire the required data
                '*****************************************************************
                '
                SessionMsgLabel.Text = "Reading Records for Session " & nSelectedSession & " - Please wait"
                Application.DoEvents()
                Try
                    Form1.BaseStation.Clear()
                    Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Flights)
                Catch ex As Exception
                    ' This uses the same retry scheme as the Sessions read. When the retry limit
                    ' is reached, Exit While leaves bError True, and the check after the Try stops
                    ' the whole search.
                    If Err.Number = 5 Then
                        'Flights table may be locked - allow this to clear
                        bError = True             'Retry Flag
                        StoreHistoryMessages()   'Save the existing message
                        SessionMsg2Label.Text = "CL5 Database unavailable - Retrying"
                        ' The retry count restarts for every session searched.
                        iRetryCount = 0
                        While bError = True
                            Try
                                bError = False
                                Form1.BaseStation.Clear()
                                Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Flights)
                            Catch
                                If Err.Number = 5 Then  'Retry again?
                                    bError = True
                                    iRetryCount = iRetryCount + 1
                                    If iRetryCount > nRetryCount Then
                                        SessionMsgLabel.Text = "CL6 DB Read failed - Database unavailable" 'Still busy - exit
                                        Exit While
                                    End If
                                Else
                                    SessionMsgLabel.Text = "CL7 Read Error " & CStr(Err.Number) & " " & Err.Description
                                    Exit Sub
                                End If
                            End Try
                        End While
                        If bError = False Then ReStoreHistoryMessages()   'Restore the message
                    Else
                        SessionMsgLabel.Text = "CL8 Read Error " & CStr(Err.Number) & " " & Err.Description
                        Exit Sub
                    End If
                End Try
                ' A True bError ends the search for all remaining sessions, and results gathered
                ' so far are not shown.
                If bError = False Then
                    SessionMsgLabel.Text = "Generating Results"
                Else
                    SessionMsgLabel.Text = "Error reading Flights Table"
                    Exit Sub
                End If
                '
                nFoundRowCount = Form1.BaseStation.Flights.Rows.Count    'Set the number of found rows for this iteration
                ' nFoundRows is a running total across all sessions searched and sets the size of
                ' strResultLines.
                nFoundRows = nFoundRows + nFoundRowCount                 'Increment the total number of found rows
                Application.DoEvents()
                ' The question is asked at most once per search, because bMsgBoxFlag is set after
                ' a Yes.
                If nFoundRows > 5000 And bMsgBoxFlag = False Then
                    bMsgBoxFlag = False
                    areply = MsgBox("The result of your search will exceed 5000 flights. Completing this operation may take a long time. Do you wish to continue?", MsgBoxStyle.YesNo, "Historical Search Results")
                    If areply = MsgBoxResult.No Then
                        SessionMsgLabel.Text = "Search Cancelled"
                        Exit Sub
                    Else
                        bMsgBoxFlag = True
                    End If
                End If
                ' ReDim Preserve to nFoundRows leaves one slot above the last filled index, which
                ' stays Nothing. Example: 12 rows found fills slots 0 to 11 and leaves slot 12
                ' empty. The empty-string test when building the output skips that slot.
                ReDim Preserve strResultLines(nFoundRows)                   'Resize the array
                '
                '*****************************************************************
                'Process the flights found in this session
                '*****************************************************************
                '
                For i = 1 To nFoundRowCount            'Get each search result in turn
                    SessionMsgLabel.Text = "Processing record " & i & " of " & nFoundRowCount
                    Application.DoEvents()
                    ' nFound counts across sessions and also gives the next free index in
                    ' strResultLines (nFound - 1).
                    nFound = nFound + 1          'set found rows count
                    ' Flight rows are walked through Form1.FlightsBindingSource. The MoveNext at
                    ' the end of the loop keeps it in step with GetFlightsRow.
                    FlightsRow = Form1.GetFlightsRow()   'Load the flights rows
                    strStartTime = FlightsRow.Item("StartTime")
                    strStartTime = CDate(strStartTime).ToString("dd/MM/yyyy HH:mm:ss")
                    ' The year-first format makes text order match time order, so entries with an
                    ' equal sort field fall into chronological order after Array.Sort.
                    strSortTime = CDate(FlightsRow.Item("StartTime")).ToString("yyyy/MM/dd HH:mm:ss")
                    ' A callsign of eight "@" characters is shown blank. The Callsign sort key
                    ' still uses the raw value.
                    If FlightsRow.Item("Callsign") = "@@@@@@@@" Then
                        strCallsign = ""
                    Else
                        strCallsign = FlightsRow.Item("Callsign")
                    End If
                    ' Only the checked Sort By button writes an entry. For Session, the display
                    ' line is stored with no key and relies on ORDER BY StartTime within each
                    ' session and on the order sessions are searched.
                    If SessionButton.Checked = True Then  'Sort by session?
                        strResultLines(nFound - 1) = strStartTime & vbTab & FlightsRow.Item("ModeS") & vbTab & FlightsRow.Item("Registration") & vbTab & FlightsRow.Item("ICAOTypeCode") & vbTab & strCallsign
                    End If
                    If RegistrationButton.Checked = True Then  'Sort by Registration?
                        ' Each sort entry is the sort field, then the year-first time, then "|",
                        ' then the display line. The display part is recovered after the first
                        ' "|", so the sort field and time must not contain one.
                        strResultLines(nFound - 1) = FlightsRow.Item("Registration") & strSortTime & "|" & strStartTime & vbTab & FlightsRow.Item("ModeS") & vbTab & FlightsRow.Item("Registration") & vbTab & FlightsRow.Item("ICAOTypeCode") & vbTab & strCallsign
                    End If
                    If ModeSButton.Checked = True Then  'Sort by Mode S?
                        strResultLines(nFound - 1) = FlightsRow.Item("ModeS") & strSortTime & "|" & strStartTime & vbTab & FlightsRow.Item("ModeS") & vbTab & FlightsRow.Item("Registration") & vbTab & FlightsRow.Item("ICAOTypeCode") & vbTab & strCallsign
                    End If
                    If ICAOTypeButton.Checked = True Then  'Sort by ICAO Type?
                        strResultLines(nFound - 1) = FlightsRow.Item("ICAOTypeCode") & strSortTime & "|" & strStartTime & vbTab & FlightsRow.Item("ModeS") & vbTab & FlightsRow.Item("Registration") & vbTab & FlightsRow.Item("ICAOTypeCode") & vbTab & strCallsign
                    End If
                    If CallsignButton.Checked = True Then  'Sort by Callsign?
                        strResultLines(nFound - 1) = FlightsRow.Item("Callsign") & strSortTime & "|" & strStartTime & vbTab & FlightsRow.Item("ModeS") & vbTab & FlightsRow.Item("Registration") & vbTab & FlightsRow.Item("ICAOTypeCode") & vbTab & strCallsign
                    End If
                    Form1.FlightsBindingSource.MoveNext()    'Move to next Flights record
                Next
            Next
            '
            '*****************************************************************
            'END OF LOOP
            '*****************************************************************
            '
            SessionMsgLabel.Text = "Sorting Results"
            Application.DoEvents()
            ' With Session order the entries are left as inserted.
            If SessionButton.Checked = False Then
                Array.Sort(strResultLines)         'Results by session are already in order
            End If
            '
            'Loop to extract the details back from the sort
            '
            For i = 0 To UBound(strResultLines)
                SessionMsgLabel.Text = "Creating Result Line " & i & " of " & nFound
                Application.DoEvents()
                ' This skips the Nothing slot left by the resize.
                If strResultLines(i) <> "" Then
                    If RegistrationButton.Checked = True Then   'Remove concat info if sorting by Registration
                        iPoint = strResultLines(i).IndexOf("|")
                        strResultLines(i) = strResultLines(i).Substring(iPoint + 1, strResultLines(i).Length - (iPoint + 1))
                    End If
                    If ModeSButton.Checked = True Then          'Remove concat info if sorting by Mode S
                        iPoint = strResultLines(i).IndexOf("|")
                        strResultLines(i) = strResultLines(i).Substring(iPoint + 1, strResultLines(i).Length - (iPoint + 1))
                    End If
                    If ICAOTypeButton.Checked = True Then       'Remove concat info if sorting by ICAO Type
                        iPoint = strResultLines(i).IndexOf("|")
                        strResultLines(i) = strResultLines(i).Substring(iPoint + 1, strResultLines(i).Length - (iPoint + 1))
                    End If
                    If CallsignButton.Checked = True Then       'Remove concat info if sorting by Callsign
                        iPoint = strResultLines(i).IndexOf("|")
                        strResultLines(i) = strResultLines(i).Substring(iPoint + 1, strResultLines(i).Length - (iPoint + 1))
                    End If
                    strSearchCriteria = strSearchCriteria & strResultLines(i) & vbCrLf
                End If
            Next

            ResultsBox.Text = strSearchCriteria
            ResultsBox.Text = ResultsBox.Text & "Total matches found " & nFound
            If nFound = 0 Then SessionMsgLabel.Text = "No Flights found matching your Request"
            SessionMsgLabel.Text = "Total matches found " & nFound

            ' The save prompt appears even when nothing was found.
            areply = MsgBox("Do you wish to save the search results to a file?", MsgBoxStyle.YesNo, "Historical Search Results")

            If areply = MsgBoxResult.Yes Then

                Form1.SaveFileDialog1.Filter = "Text files (*.txt)|*.TXT"
                If Form1.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Form1.SaveFileDialog1.FileName = ""    'Ask the user for the filename etc.
                If Form1.SaveFileDialog1.FileName = "" Then
                    Exit Sub 'And exit if he/she just cancels
                End If

                strArchiveFileName = Form1.SaveFileDialog1.FileName    'Get the selected filename for archiving
                '
                'Set the file up for writing
                '
                FileOpen(6, Form1.SaveFileDialog1.FileName, OpenMode.Output)      'Open the file for writing
                PrintLine(6, Now() & vbTab & "SEARCH RESULTS")
                PrintLine(6, "")
                PrintLine(6, strSearchHeader)
                ' These lines already have the sort prefix stripped, because the output loop
                ' rewrote the array in place.
                For i = 0 To UBound(strResultLines)
                    PrintLine(6, strResultLines(i))
                Next
                PrintLine(6, "Total matches found " & nFound)
                FileClose(6)      'Close the file
                SessionMsgLabel.Text = nFound & " Search Results written to file...." & vbCrLf & strArchiveFileName
            End If

        Catch ex As Exception
            SessionMsgLabel.Text = Err.Description
        End Try

    End Sub

    Public Sub ClearHistoryMessages()          'Clear messages on status window
        SessionMsgLabel.Text = ""
        SessionMsg2Label.Text = ""
    End Sub

    Public Sub StoreHistoryMessages()          'Save messages re db locked status
        ' There is a single saved pair, so a second Store before a Restore replaces the first.
        strMsgLabelStore = SessionMsgLabel.Text
        strMsg2LabelStore = SessionMsg2Label.Text
    End Sub

    Public Sub ReStoreHistoryMessages()          'Restore messages re db locked status
        SessionMsgLabel.Text = strMsgLabelStore
        SessionMsg2Label.Text = strMsg2LabelStore
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub
End Class
