' Lists the recording sessions held in the SQLite database file, highest SessionID first, and,
' depending on the mode letter in strSessionType, either deletes the selected sessions or writes a
' text log of their flights. Load sets which controls show, then LoadSessionSelection fills the
' list box and the parallel nTrackSessionID array that selection changes read from. GenerateLog
' takes the selected sessions in ascending order and drops repeat flights of one aircraft that
' start within 20 minutes. For local and arrivals logs it also filters by altitude and ground
' flags, then gathers the lines in strList, sorts them by the chosen key and prints them to file
' number 6. Every database fill that fails with Err.Number 5 is retried up to nRetryCount more
' times, with the status labels saved before the retry message and restored after success.
Imports System.Threading
Imports System.Globalization

''' <summary>
''' Every database step borrows Form1's connection, adapter, dataset and commands, so each one
''' rewrites sqliteSelectCommand1.CommandText before filling and must not assume an earlier query's
''' rows are still loaded.
''' </summary>
Public Class SessionsManagementForm
    'Form for selection of sessions for deletion or for log file generation
    Private Sub SessionsManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        Dim strTemp As String = ""

        ' When no path has been set yet, the connection string comes from the DataBase entry in
        ' the Paths section with the file name appended, and the whole path is wrapped in double
        ' quotes (Chr(34)) so a folder name with spaces still parses.
        If bPathSet = False Then
            Form1.SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If

        Select Case strSessionType
            ' Delete mode hides every log control, including the sort choices, because deletion
            ' ignores them.
            Case "D"
                DeleteSessionButton.Visible = True
                CreateLogButton.Visible = False
                ChopCheckBox.Visible = False
                GatwickLogButton.Visible = False
                SortByGroupBox.Visible = False
                WindowHeadingLabel.Text = "Session Deletion"
                Me.Height = 500
            ' Arrivals and local modes show the same controls and differ only in the heading;
            ' GenerateLog tells them apart by strSessionType.
            Case "A"
                DeleteSessionButton.Visible = False
                CreateLogButton.Visible = False
                GatwickLogButton.Text = strLocalName & " Log"
                GatwickLogButton.Visible = True
                ChopCheckBox.Visible = True
                SortByGroupBox.Visible = True
                WindowHeadingLabel.Text = strLocalName & " Arrivals Log"
                Me.Height = 500
            Case "L"
                DeleteSessionButton.Visible = False
                CreateLogButton.Visible = False
                GatwickLogButton.Text = strLocalName & " Log"
                GatwickLogButton.Visible = True
                ChopCheckBox.Visible = True
                SortByGroupBox.Visible = True
                WindowHeadingLabel.Text = strLocalName & " Log"
                Me.Height = 500
            ' Mode S mode uses CreateLogButton rather than the local log button, but both buttons
            ' end in GenerateLog.
            Case "M"
                CreateLogButton.Visible = True
                ChopCheckBox.Visible = True
                DeleteSessionButton.Visible = False
                GatwickLogButton.Visible = False
                SortByGroupBox.Visible = True
                WindowHeadingLabel.Text = "Mode S Group Log"
                Me.Height = 500
        End Select

        Form1.ClearMessages()
        ClearSessionMessages()
        ' Resets the single-date filter and gives nSelectedSession a default that
        ' LoadSessionSelection replaces with the first listed ID whenever any session exists.
        ChopCheckBox.Checked = False
        nSelectedSession = 1

        LoadSessionSelection()

    End Sub
    ''' <summary>
    ''' Reloads the Sessions table and rebuilds the list box; it runs on load and again after a
    ''' deletion so removed sessions disappear from the list.
    ''' </summary>
    Sub LoadSessionSelection()
        Dim i As Integer
        Dim bLoadErr As Boolean = False
        Dim nRetries As Integer = 0

        i = 0

        Try
            ' Descending order puts the highest SessionID at list index 0, which becomes the
            ' default selection below.
            Form1.sqliteSelectCommand1.CommandText = "Select * From Sessions ORDER BY SessionID DESC"
            ' Clearing the dataset empties every table in it, not just Sessions, so any Flights
            ' rows from an earlier log run are discarded here.
            Form1.BaseStation.Clear()
            Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Sessions)
        Catch When Err.Number = 5
            bLoadErr = True
            StoreMessages()
            SessionMsg2Label.Text = "SS1 Database unavailable - Retrying"
            nRetries = 0
            ' Each pass clears the flag before trying, so one clean fill ends the loop. With
            ' nRetryCount = 3, the first failure plus four failing retries (nRetries reaching 4)
            ' give five attempts before the give-up message.
            While bLoadErr = True
                Try
                    bLoadErr = False
                    Form1.BaseStation.Clear()
                    Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Sessions)
                Catch When Err.Number = 5
                    bLoadErr = True
                    nRetries += 1
                    If nRetries > nRetryCount Then
                        SessionMsgLabel.Text = "SS2 DB Read failed - Database unavailable"
                        Exit Sub
                    End If
                Catch
                    SessionMsgLabel.Text = "SS3 Read Error " & Err.Number
                    SessionMsg2Label.Text = Err.Description
                    Exit Sub
                End Try
            End While
            If bLoadErr = False Then
                ReStoreMessages()
            End If
        Catch
            SessionMsgLabel.Text = "SS4 Read Error " & Err.Number
            SessionMsg2Label.Text = Err.Description
            Exit Sub
        End Try

        Try
            SessionsRow = Form1.GetSessionsRow()

            'Re-sets the Tracksession Array size
            ReDim nTrackSessionID(Form1.BaseStation.Sessions.Rows.Count)
            ' ReDim to Rows.Count makes Count + 1 slots because VB arrays take an upper bound, so
            ' nTrackSessionID(i) can match list index i for every row.
            nSessionsRowCount = Form1.BaseStation.Sessions.Rows.Count

            SessionsListBox.Items.Clear()

            ' Build the Session listbox
            For i = 0 To nSessionsRowCount - 1
                ' The first row is the highest SessionID because of the descending query, so that
                ' session is selected by default.
                If i = 0 Then
                    nSelectedSession = CInt(SessionsRow("SessionID"))
                End If
                ' nTrackSessionID(i) must stay in step with list item i, because
                ' SessionsListBox_SelectedIndexChanged maps the selected index back to a session
                ' through it.
                nTrackSessionID(i) = CLng(SessionsRow("SessionID"))
                Dim StartTemp As String = SessionsRow("StartTime")
                ' StartTime is read as text and parsed with CDate under the current culture, then
                ' written back in a fixed day/month/year 24-hour layout.
                StartTemp = CDate(StartTemp).ToString("dd/MM/yyyy HH:mm:ss")
                Dim EndTemp As String
                ' When NullTest reports the EndTime text as null, the third column is left blank
                ' instead of parsing it.
                If NullTest(SessionsRow("EndTime").ToString) = False Then
                    EndTemp = SessionsRow("EndTime")
                    EndTemp = CDate(EndTemp).ToString("dd/MM/yyyy HH:mm:ss")
                Else
                    EndTemp = ""
                End If

                ' Item text is ID, tab, start, tab, end; the delete and log routines recover the
                ' session by taking the text before the first tab, so the ID must stay in front.
                SessionsListBox.Items.Add((SessionsRow("SessionID")) & vbTab & StartTemp & vbTab & EndTemp)
                ' The loop advances the binding source and then fetches the row again, so each
                ' pass reads the next session row.
                Form1.SessionsBindingSource.MoveNext()
                SessionsRow = Form1.GetSessionsRow()
            Next
        Catch
            ' Any error here stops the build with the list holding only the rows added so far.
            SessionMsgLabel.Text = "SS5 Session List Error " & Err.Number
            SessionMsg2Label.Text = Err.Description
        End Try

    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub SessionsListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SessionsListBox.SelectedIndexChanged
        'Changes the tracking session when another Session is selected in the ListBox
        ClearSessionMessages()
        ' DoEvents lets the cleared labels repaint before the selection is processed.
        Application.DoEvents()
        ' In delete mode the selection is not tracked, because DeleteSessionButton_Click reads the
        ' IDs straight from the selected item texts.
        If strSessionType = "D" Then
            'ignores if the program mode is delete session
        ElseIf SessionsListBox.SelectedIndex >= 0 Then
            ' In a multi-select list SelectedIndex is the lowest selected index, so
            ' nSelectedSession follows the first selected session; the log routine reads every
            ' selected item itself.
            nSelectedSession = CInt(nTrackSessionID(SessionsListBox.SelectedIndex))
        End If
    End Sub
    Private Sub DeleteSessionButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSessionButton.Click
        'Deletes the selected Session from the Sessions table
        Dim i As Integer
        Dim strSaveTemp As String = ""
        Dim strYMDMS(50) As String

        Dim rstemp As Object

        ' At most 50 sessions can be deleted at once; a larger selection is refused before
        ' anything is asked or changed.
        If SessionsListBox.SelectedItems.Count > 50 Then
            SessionMsgLabel.Text = "Maximum number of Selections (50) exceeded"
            Exit Sub
        End If
        ' Sets the database path the same way as on load, in case it has not been set yet.
        If bPathSet = False Then
            Form1.SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If

        ' The two prompts differ only in singular or plural wording.
        If SessionsListBox.SelectedItems.Count > 1 Then
            rstemp = MsgBox("Do NOT attempt to delete Sessions whilst Basestation is running. Are you sure you want to DELETE DALTETEC Aircraft data and Flights for the selected Sessions?", MsgBoxStyle.YesNo, "Delete Sessions")
        Else
            rstemp = MsgBox("Do NOT attempt to delete Sessions whilst Basestation is running. Are you sure you want to DELETE DALTETEC Aircraft data and Flights for the selected Session?", MsgBoxStyle.YesNo, "Delete Sessions")
        End If
        ' Any answer other than Yes falls to the cancel branch and nothing is deleted.
        If rstemp = MsgBoxResult.Yes Then
            Try
                For i = 0 To SessionsListBox.SelectedItems.Count - 1
                    Dim strtemp As String = SessionsListBox.SelectedItems(i)
                    ' Takes the digits before the first tab of the list text; for an item starting
                    ' "42" followed by a tab, nSelectedSession becomes 42.
                    nSelectedSession = CInt(strtemp.Substring(0, strtemp.IndexOf(vbTab)))
                    Form1.BaseStation.Clear()
                    ' Only the target session is loaded, so the row fetched next is that session's
                    ' row.
                    Form1.sqliteSelectCommand1.CommandText = "Select * From Sessions Where SessionID = " & nSelectedSession
                    ' Delete each Session sequentially - total delete of records so ordering is not an issue
                    Form1.sqliteDeleteCommand1.CommandText = "DELETE FROM [Sessions] WHERE (SessionID = '" & nSelectedSession & "')"
                    SessionMsgLabel.Text = "Deleting - Please wait"
                    Application.DoEvents()
                    Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Sessions)
                    SessionsRow = Form1.GetSessionsRow()
                    ' The start time is kept before Delete, because a row marked deleted no longer
                    ' gives its current values for the success message.
                    strSaveTemp = SessionsRow("StartTime")
                    SessionsRow.Delete()

                    ' Update sends the row marked deleted to the database; sessions are removed
                    ' one at a time, so an earlier one stays deleted if a later one fails.
                    Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Sessions)
                    SessionMsg2Label.Text = "Session beginning " & strSaveTemp & " successfully deleted"
                    Application.DoEvents()
                Next
                ' A multi-session delete ends with a count message that replaces the last
                ' per-session message.
                SessionMsgLabel.Text = ""
                If SessionsListBox.SelectedItems.Count > 1 Then
                    SessionMsg2Label.Text = SessionsListBox.SelectedItems.Count & " Sessions successfully deleted"
                End If
            Catch
                ' A failure stops the loop, leaves sessions already processed deleted and skips
                ' the list reload at the end.
                SessionMsgLabel.Text = "SD1 Delete failed - Error " & Err.Number
                SessionMsg2Label.Text = Err.Description
                Exit Sub
            Finally
                ' Runs on success and failure alike, putting the shared delete command back to its
                ' parameterised Aircraft form for the rest of the program.
                Form1.sqliteDeleteCommand1.CommandText = "DELETE FROM [Aircraft] WHERE (([AircraftID] = @Original_AircraftID))"
            End Try
        Else
            SessionMsgLabel.Text = "Delete cancelled"
            Exit Sub
        End If
        ' Reloads the list so deleted sessions vanish; nSelectedSession then becomes the highest
        ' remaining ID, or stays 1 if none remain.
        nSelectedSession = 1
        LoadSessionSelection()
    End Sub

    Private Sub CreateLogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateLogButton.Click
        ' Same routine as the local log button; strSessionType picks the log layout.
        GenerateLog()
    End Sub

    Public Sub ClearSessionMessages()
        SessionMsgLabel.Text = ""
        SessionMsg2Label.Text = ""
    End Sub

    ''' <summary>
    ''' Saves both label texts into the shared store so a temporary retry message can be undone by
    ''' ReStoreMessages.
    ''' </summary>
    Public Sub StoreMessages()

        strMsgLabelStore = SessionMsgLabel.Text
        strMsg2LabelStore = SessionMsg2Label.Text
    End Sub

    ''' <summary>
    ''' Puts back whatever StoreMessages last saved; the Sessions retry in GenerateLog uses Form1's
    ''' pair of these routines instead.
    ''' </summary>
    Public Sub ReStoreMessages()

        SessionMsgLabel.Text = strMsgLabelStore
        SessionMsg2Label.Text = strMsg2LabelStore

    End Sub
    Private Sub GatwickLogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GatwickLogButton.Click
        'Generates the Local log
        GenerateLog()
    End Sub

    ''' <summary>
    ''' Builds one log file from every selected session. The file is opened once on the first pass
    ''' as file number 6, and the error and cancel exits after that close it. Lines from all
    ''' sessions collect in strList, which is sorted and printed only after the last session.
    ''' </summary>
    Sub GenerateLog()
        Dim rstemp As Object
        Dim i As Integer
        Dim m As Integer
        Dim p As Integer = 0
        Dim x As Integer
        Dim CatchError As Integer = 0
        Dim bError As Boolean = False
        Dim strOutput As String = ""
        Dim OutputFile As String = ""
        Dim FirstLoop As Boolean = True
        Dim bArrival As Boolean = False
        Dim AircraftID As Long = 0
        Dim CallSign As String = ""
        Dim FirstAltitude As String = ""
        Dim LastAltitude As String = ""
        Dim FilterOut As Boolean = False
        Dim boolFiltered As Boolean = False
        Dim SortTimeString As String = ""
        Dim DisplayTimeString As String = ""
        Dim qsort As String = "Create"
        Dim bDupFound As Boolean = False
        Dim Duplicate As Boolean = False
        Dim nFlightsSelected As Integer = 0
        Dim counter As Integer = 0
        Dim nBaseCounter As Integer = 0
        Dim nQualCounter As Integer = 0
        Dim nTotalReadCount As Integer = 0
        Dim nCacheCounter As Integer = 0
        Dim nPipePos As Integer = 0
        Dim FlightStartTime As DateTime
        Dim FlightEndTime As DateTime
        Dim DispFlightStartTime As String = ""
        Dim CacheDate As String = ""
        Dim desiredCal As String = ""
        Dim desiredMonth As String = ""
        Dim desiredCalString As String = ""
        Dim desiredYear As String = ""
        Dim strPrompt As String = "Enter the Date (dd/mm/yyyy) within this Session(s) for which you wish to create your Log"
        ' KeptFlightIDs holds the FlightIDs that the first pass judges duplicates, and the second
        ' pass skips them. TimeCache and AircraftIDCache form a 200-slot ring of recent aircraft
        ' and start times used for that check.
        Dim KeptFlightIDs(200) As Integer
        Dim TimeCache(200) As String
        Dim AircraftIDCache(200) As Long
        Dim nFirstFound As Long = 0
        Dim nDupCount As Integer = 0
        Dim nTotalDupCount As Integer = 0
        Dim strLogLine As String = ""
        Dim dtTimeSelected As DateTime
        Dim strSpace As String = ""
        Dim strList() As String = Nothing
        'Set thread culture to en-gb for any potential date conversion
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-GB", False)
        ClearSessionMessages()
        Application.DoEvents()

        strSpace = " "

        ' rstemp keeps the first session's answer for later passes, because the confirmation is
        ' asked only once.
        rstemp = ""
        'Check that a Session has been selected
        If SessionsListBox.SelectedItems.Count < 1 Then
            SessionMsgLabel.Text = "No Session(s) selected"
            Exit Sub
        End If
        If SessionsListBox.SelectedItems.Count > 50 Then
            SessionMsgLabel.Text = "Maximum number of Selections (50) exceeded"
            Exit Sub
        End If

        ' Sort the Sessions into ID order
        Dim strSelectedItems(SessionsListBox.SelectedItems.Count - 1) As String
        For i = 0 To SessionsListBox.SelectedItems.Count - 1
            Dim strtemp As String = SessionsListBox.SelectedItems(i)
            strSelectedItems(i) = strtemp.Substring(0, strtemp.IndexOf(vbTab))
        Next

        ' Sorting the ID texts fixes the session order in which lines are added, which is the
        ' final order for the date/time sort.
        Array.Sort(strSelectedItems)

        'Sets the required Database if not open already. Required when delete button has been selected first.

        If bPathSet = False Then
            Form1.SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If

        ' Loads aircraft altitudes depending on log type
        If strSessionType = "L" Or strSessionType = "A" Then
            nUpperAltitude = CInt(ReadIni("GAS", "Functions", "UpperAlt"))
            nAltDiff = CInt(ReadIni("GAS", "Functions", "AltDiff"))
        End If

        ' Loop for selected multiple sessions

        For x = 0 To SessionsListBox.SelectedItems.Count - 1

            ' Load in selected session number
            Try
                ' Each pass works on one session ID taken from the sorted array.
                nSelectedSession = CInt(strSelectedItems(x))
                'Open the log file only once

                If FirstLoop = True Then
                    ' With the single-date option on, one date is asked for once; an unparseable
                    ' entry ends the run before any file is opened.
                    If ChopCheckBox.Checked = True Then
                        desiredCal = InputBox(strPrompt, "")
                        Try
                            desiredCal = CStr(DateTime.Parse(desiredCal, Thread.CurrentThread.CurrentCulture.DateTimeFormat))
                            ' The parsed date is turned into en-GB short-date text, which is later
                            ' compared as text with each flight's start date.
                            desiredCalString = FormatDateTime(CDate(desiredCal), DateFormat.ShortDate)
                        Catch
                            SessionMsgLabel.Text = "Reselect 'Create Log' and enter a valid Date (dd/mm/yyyy)"
                            Exit Sub
                        End Try
                    End If
                    Form1.SaveFileDialog1.Filter = "Text files (*.txt)|*.TXT"
                    ' Anything but OK blanks the file name, so the next check treats the dialog as
                    ' cancelled.
                    If Form1.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Form1.SaveFileDialog1.FileName = ""
                    If Form1.SaveFileDialog1.FileName <> "" Then
                        OutputFile = Form1.SaveFileDialog1.FileName
                        ' Output mode creates the file or empties an existing one; the number 6 is
                        ' used by every later PrintLine and FileClose.
                        FileOpen(6, Form1.SaveFileDialog1.FileName, OpenMode.Output)
                    Else
                        SessionMsgLabel.Text = "Create Log cancelled"
                        Exit Sub
                    End If
                End If

            Catch
                ' An error while asking for the date or opening the file closes file 6 and ends
                ' the run.
                SessionMsgLabel.Text = "Unable to Open Output File" & Err.Number
                SessionMsg2Label.Text = Err.Description
                FileClose(6)
                Exit Sub
            End Try

            ' Loads only this session's row so its start time can fill the prompt and header.
            Form1.sqliteSelectCommand1.CommandText = "Select * From Sessions WHERE SessionID = " & nSelectedSession
            ' Open appropriate Session
            Try
                Form1.BaseStation.Clear()
                Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Sessions)
            Catch When Err.Number = 5
                ' This is the same retry scheme. Giving up, or any other error, closes the
                ' output file and ends the log with the error shown.
                bError = True
                ' Same retry scheme as in LoadSessionSelection, except that giving up with Exit
                ' While leaves bError set, which closes the file and ends the run below.
                Form1.StoreMessages()
                SessionMsg2Label.Text = "CL1 Database unavailable - Retrying"
                CatchError = 0
                While bError = True
                    Try
                        bError = False
                        Form1.BaseStation.Clear()
                        Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Sessions)
                    Catch When Err.Number = 5
                        bError = True
                        CatchError += 1
                        If CatchError > nRetryCount Then
                            SessionMsgLabel.Text = "CL2 DB Read failed - Database unavailable"
                            Exit While
                        End If
                    Catch
                        SessionMsgLabel.Text = "CL3 Read Error " & Err.Number & " " & Err.Description
                        bError = True
                        Exit While
                    End Try
                End While
                If bError = False Then
                    Form1.ReStoreMessages()
                Else
                    FileClose(6)
                    Exit Sub
                End If
            Catch
                SessionMsgLabel.Text = "CL4 Read Error " & Err.Number & " " & Err.Description
                FileClose(6)
                Exit Sub
            End Try
            ' The Sessions table holds only the selected session here, so this row is that
            ' session.
            SessionsRow = Form1.GetSessionsRow()
            ' Parse date only
            dtTimeSelected = CDate(SessionsRow("StartTime"))
            desiredMonth = DatePart("m", FormatDateTime(dtTimeSelected, DateFormat.ShortDate))
            If desiredMonth.Length < 2 Then
                desiredMonth = "0" & desiredMonth
            End If
            desiredYear = DatePart("yyyy", FormatDateTime(dtTimeSelected, DateFormat.ShortDate))
            ' Day, month and year are joined without leading zeros; this text is used only in the
            ' confirmation prompts.
            DispFlightStartTime = dtTimeSelected.Day & "/" & dtTimeSelected.Month & "/" & dtTimeSelected.Year
            ' The prompt appears on the first session only, worded by the single-date option, the
            ' number of sessions and whether the log is local or Mode S.
            If FirstLoop = True Then
                If ChopCheckBox.Checked Then
                    If strSessionType = "L" Or strSessionType = "A" Then
                        rstemp = MsgBox("You have chosen to create a Local Log of flights for " & desiredCalString & ". Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Log Creation")
                    Else
                        rstemp = MsgBox("You have chosen to create a Log of ALL flights for " & desiredCalString & ". Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Log Creation")
                    End If
                Else
                    If SessionsListBox.SelectedItems.Count < 2 Then
                        If strSessionType = "L" Or strSessionType = "A" Then
                            rstemp = MsgBox("You have chosen to create a Local Log of flights for the Session starting at " & DispFlightStartTime & ". Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Log Creation")
                        Else
                            rstemp = MsgBox("You have chosen to create a Log of ALL flights for the Session starting at " & DispFlightStartTime & ". Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Log Creation")
                        End If
                    Else
                        If strSessionType = "L" Or strSessionType = "A" Then
                            rstemp = MsgBox("You have chosen to create a Local Log of flights for multiple Sessions starting at " & DispFlightStartTime & ". Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Log Creation")
                        Else
                            rstemp = MsgBox("You have chosen to create a Log of ALL flights for multiple Sessions starting at " & DispFlightStartTime & ". Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Log Creation")
                        End If
                    End If
                End If
            End If

            ' A No on the first prompt closes the empty log file and stops.
            If rstemp = MsgBoxResult.No Then
                SessionMsgLabel.Text = "Log generation cancelled"
                Application.DoEvents()
                FileClose(6)
                Exit Sub
            End If
            ' Later sessions pass on FirstLoop = False without being asked again.
            If rstemp = MsgBoxResult.Yes Or FirstLoop = False Then
                ' Joins each flight to its aircraft and orders by start time, so the duplicate
                ' check below meets each aircraft's flights in time order.
                Form1.sqliteSelectCommand1.CommandText = "Select * From Flights,Aircraft Where Flights.SessionID = " & nSelectedSession & " AND Flights.AircraftID = Aircraft.AircraftID" & " ORDER BY StartTime;"
                SessionMsgLabel.Text = "Reading Records - Please wait"
                Application.DoEvents()
                ' Open query of Flights Table appropriate to selected sessions sorted by start time
                Try
                    ' Clearing the dataset also drops the Sessions row, which is why the session's
                    ' start time was read earlier.
                    Form1.BaseStation.Clear()
                    Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Flights)
                Catch When Err.Number = 5
                    bError = True
                    StoreMessages()
                    SessionMsg2Label.Text = "CL5 Database unavailable - Retrying"
                    CatchError = 0
                    While bError = True
                        Try
                            bError = False
                            Form1.BaseStation.Clear()
                            Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Flights)
                        Catch When Err.Number = 5
                            bError = True
                            CatchError += 1
                            If CatchError > nRetryCount Then
                                SessionMsgLabel.Text = "CL6 DB Read failed - Database unavailable"
                                Exit While
                            End If
                        Catch
                            SessionMsgLabel.Text = "CL7 Read Error " & Err.Number & " " & Err.Description
                            bError = True
                            Exit While
                        End Try
                    End While
                    If bError = False Then
                        ReStoreMessages()
                    Else
                        FileClose(6)
                        Exit Sub
                    End If
                Catch
                    SessionMsgLabel.Text = "CL8 Read Error " & Err.Number & " " & Err.Description
                    FileClose(6)
                    Exit Sub
                End Try

                ' Each of the two passes below walks exactly this many rows through the flights
                ' binding source.
                nFlightsSelected = Form1.BaseStation.Flights.Rows.Count
                ' Resized per session, dropping the last session's duplicate IDs; Count + 1 slots
                ' is enough because each flight can be flagged at most once.
                ReDim KeptFlightIDs(nFlightsSelected)
                nQualCounter = 0
                ' strList grows by each session's row count, with Preserve keeping earlier
                ' sessions' lines; slots never filled stay Nothing and are skipped when printing.
                nTotalReadCount += nFlightsSelected
                ReDim Preserve strList(nTotalReadCount)

                ' Cache is a table of entries to allow duplicates to be identified. It is emptied for each new session
                For nCacheCounter = 0 To 199
                    ' Zeroed slots cannot match a real AircraftID, so the cache starts empty for
                    ' each session.
                    AircraftIDCache(nCacheCounter) = 0
                Next
                ' Starting at -1 makes the first increment below store the first flight in slot 0.
                nFirstFound = -1

                ' Main flights loop. For each record in the Flights table

                SessionMsgLabel.Text = "Checking for duplicates - Please wait"

                ' First pass: it only marks duplicates and fills the cache, and writes nothing.
                For nBaseCounter = 1 To nFlightsSelected
                    Duplicate = False
                    FlightsRow = Form1.GetFlightsRow()
                    FlightStartTime = CDate(FlightsRow("StartTime"))
                    For nCacheCounter = 0 To 199
                        ' A cached slot that matches is overwritten with 9999999999 whether or not
                        ' it falls in the time window, so later flights compare only with the
                        ' newest entry for that aircraft.
                        If FlightsRow("AircraftID") = AircraftIDCache(nCacheCounter) Then
                            AircraftIDCache(nCacheCounter) = 9999999999
                            ' Aircraft flight is a candidate for duplication. Check if within 20 minutes of a cached record
                            If DateDiff("n", TimeCache(nCacheCounter), FlightStartTime) < 20 Then
                                KeptFlightIDs(nQualCounter) = CInt(FlightsRow("FlightID"))
                                nQualCounter += 1
                                Duplicate = True
                                Exit For
                            End If
                        End If
                    Next nCacheCounter

                    ' Load up the cache

                    If nFirstFound < 199 Then
                        ' The ring index runs 0 to 199 and then wraps to 0, overwriting the oldest
                        ' entry once more than 200 flights have been seen.
                        nFirstFound += 1
                    Else
                        nFirstFound = 0
                    End If

                    ' Every flight, duplicate or not, enters the cache, so a chain of close
                    ' repeats is caught one link at a time.
                    AircraftIDCache(nFirstFound) = CLng(FlightsRow("AircraftID"))
                    TimeCache(nFirstFound) = FlightsRow("StartTime")

                    ' Advances to the next flight row; the second pass rewinds with MoveFirst
                    ' before reading again.
                    Form1.FlightsBindingSource.MoveNext()
                Next

                ' Open output print file only once            
                If FirstLoop = True Then
                    ' Header details come from the EMail section of the settings; blank entries
                    ' are shown as dots.
                    strDALTETECLocation = ReadIni("GAS", "EMail", "Location")
                    strAuthor = ReadIni("GAS", "EMail", "Author")
                    strTimeType = ReadIni("GAS", "EMail", "TimeZone")
                    If strDALTETECLocation = "" Then
                        strDALTETECLocation = "......"
                    End If
                    If strAuthor = "" Then
                        strAuthor = "......"
                    End If
                    ' The header's "beginning" text is the typed date when the single-date option
                    ' is on, or else the first session's start time.
                    If ChopCheckBox.Checked = True Then
                        strOutput = desiredCalString
                        Select Case strSessionType
                            Case "L"
                                strLogLine = strLocalName & " DALTETEC-1 Log from " & UCase(strDALTETECLocation) & " beginning " & strOutput & ". Times are " & UCase(strTimeType) & "."
                            Case "A"
                                strLogLine = strLocalName & " DALTETEC-1 Arrivals Log from " & UCase(strDALTETECLocation) & " beginning " & strOutput & ". Times are " & UCase(strTimeType) & "."
                            Case "M"
                                strLogLine = "DALTETEC-1 Log from " & UCase(strDALTETECLocation) & " beginning " & strOutput & ". Times are " & UCase(strTimeType) & "."
                        End Select
                    Else
                        Select Case strSessionType
                            Case "L"
                                strLogLine = strLocalName & " DALTETEC-1 Log from " & UCase(strDALTETECLocation) & " beginning " & dtTimeSelected & ". Times are " & UCase(strTimeType) & "."
                            Case "A"
                                strLogLine = strLocalName & " DALTETEC-1 Arrivals Log from " & UCase(strDALTETECLocation) & " beginning " & dtTimeSelected & ". Times are " & UCase(strTimeType) & "."
                            Case "M"
                                strLogLine = "DALTETEC-1 Log from " & UCase(strDALTETECLocation) & " beginning " & dtTimeSelected & ". Times are " & UCase(strTimeType) & "."
                        End Select
                    End If
                    ' Writes the header once: title, author, program version, a blank line and the
                    ' column headings for the mode.
                    PrintLine(6, strLogLine)
                    strLogLine = "Author " & strAuthor
                    PrintLine(6, strLogLine)
                    strLogLine = "Created by DALTETECPopulate " & strProgVersion
                    PrintLine(6, strLogLine)
                    strLogLine = ""
                    PrintLine(6, strLogLine)
                    Select Case strSessionType
                        Case "A"
                            strLogLine = "Arr  " & strSpace & "CallSign" & strSpace & "Reg     " & strSpace & "Type" & vbTab & vbTab & vbTab & "Serial " & vbTab & " Operator"
                        Case "L"
                            strLogLine = "Arr  " & strSpace & "Dep  " & strSpace & "CallSign" & strSpace & "Reg     " & strSpace & "Type" & vbTab & vbTab & "Serial " & vbTab & " Operator"
                        Case "M"
                            strLogLine = "Code  " & strSpace & "CallSign" & strSpace & "Reg     " & strSpace & "ICAO" & strSpace & "FAlt " & strSpace & "LAlt " & strSpace & "Date/Time (dd/mm/yyyy)"
                    End Select
                    PrintLine(6, strLogLine)
                End If

                ' Reset counters
                nFirstFound = 0
                ' p counts lines kept from this session; counter + p gives the next free strList
                ' slot, so lines from all sessions stay packed together.
                p = 0
                Form1.FlightsBindingSource.MoveFirst()

                ' Loop for each record in the Flights table

                For nBaseCounter = 1 To nFlightsSelected
                    ' Load up the record into main variables. User objects used for most
                    FlightsRow = Form1.GetFlightsRow()
                    ' Second pass: it builds the output line for each flight that is not a
                    ' duplicate.
                    FlightStartTime = CDate(FlightsRow("StartTime"))

                    ' CacheDate is the flight's en-GB short date, compared as text with the typed
                    ' date when the single-date option is on.
                    CacheDate = FormatDateTime(FlightStartTime, DateFormat.ShortDate)
                    If Not NullTest(FlightsRow("EndTime").ToString) = True Then
                        FlightEndTime = CDate(FlightsRow("EndTime"))
                    Else
                        ' Nothing gives DateTime its default value, which stands for a missing end
                        ' time in the later checks.
                        FlightEndTime = Nothing
                    End If
                    ' Determines whether the flight is duplicated
                    bDupFound = False
                    ' A linear search of the flagged IDs; a match skips the flight entirely.
                    For m = 0 To nQualCounter - 1
                        If FlightsRow("FlightID") = KeptFlightIDs(m) Then
                            bDupFound = True
                            nDupCount += 1
                            Exit For
                        End If
                    Next

                    ' Next line determines if the selected flight passes through duplicate and 24 hr filter
                    If bDupFound = False AndAlso (ChopCheckBox.Checked = False Or (ChopCheckBox.Checked = True And CacheDate = desiredCalString)) Then

                        ' Reached only by flights that are not duplicates and, with the
                        ' single-date option on, whose start date text equals the typed date.
                        AircraftID = CLng(FlightsRow("AircraftID"))
                        CallSign = FlightsRow("Callsign").ToString

                        ' A null altitude gives empty text, shown later as dashes, and the number
                        ' 0, which keeps it out of the altitude checks.
                        If NullTest(FlightsRow("FirstAltitude").ToString) = False Then
                            FirstAltitude = (FlightsRow("FirstAltitude").ToString)
                            nFirstAltitude = CInt(FlightsRow("FirstAltitude"))
                        Else
                            FirstAltitude = ""
                            nFirstAltitude = 0
                        End If

                        If NullTest(FlightsRow("LastAltitude").ToString) = False Then
                            LastAltitude = (FlightsRow("LastAltitude").ToString)
                            nLastAltitude = CInt(FlightsRow("LastAltitude"))
                        Else
                            LastAltitude = ""
                            nLastAltitude = 0
                        End If

                        strLastLong = FlightsRow("LastLat").ToString
                        strLastLat = FlightsRow("LastLon").ToString

                        ' For local and arrivals logs, boolFiltered = True means the flight is
                        ' kept; Mode S logs keep every flight that reaches here.
                        boolFiltered = False
                        DisplayTimeString = ""
                        ' Filter by altitude and ground status
                        If strSessionType = "L" Or strSessionType = "A" Then
                            ' Flights with no altitudes but a ground flag are kept, and the
                            ' 19-space display time marks them so no start time is printed for
                            ' them.
                            If NullTest(FlightsRow("FirstAltitude").ToString) = True And NullTest(FlightsRow("LastAltitude").ToString) = True Then
                                If FlightsRow("FirstIsOnGround") Or FlightsRow("LastIsOnGround") Then
                                    DisplayTimeString = "                   "
                                    boolFiltered = True
                                End If
                            End If
                            ' Kept when either altitude is above 0 and below UpperAlt; with
                            ' UpperAlt 5000, a first altitude of 3000 qualifies, while 0 climbing
                            ' to 8000 qualifies only through a ground flag.
                            If (nFirstAltitude > 0 And nFirstAltitude < nUpperAltitude) Or (nLastAltitude > 0 And nLastAltitude < nUpperAltitude) Then
                                boolFiltered = True
                            End If
                            If FlightsRow("FirstIsOnGround") = True Then
                                boolFiltered = True
                            End If
                            If FlightsRow("LastIsOnGround") = True Then
                                boolFiltered = True
                            End If
                        Else
                            boolFiltered = True
                        End If

                        ' Processes if valid flight after checking
                        If boolFiltered = True Then
                            If Not DisplayTimeString = "                   " Then
                                ' Only flights without the blank marker get a full start time.
                                DisplayTimeString = FlightStartTime.ToString("dd/MM/yyyy HH:mm:ss")
                            End If

                            ' SortTimeString holds the end time; local and arrivals logs replace
                            ' it with a short time or blanks below.
                            SortTimeString = FlightEndTime.ToString("dd/MM/yyyy HH:mm:ss")

                            strRegistration = FlightsRow("Registration").ToString
                            strCode = FlightsRow("ModeS").ToString
                            strType = FlightsRow("Type").ToString
                            strICAOType = FlightsRow("ICAOTypeCode").ToString
                            strSerialNo = FlightsRow("SerialNo").ToString
                            strOperator = FlightsRow("RegisteredOwners").ToString
                            ' Progress text counts every row read, including skipped ones, in the
                            ' denominator.
                            SessionMsgLabel.Text = "Session " & nSelectedSession & " Processing Record " & nBaseCounter & " of " & nFlightsSelected
                            Application.DoEvents()

                            ' Mode S columns: code, then callsign and registration padded to 8,
                            ' ICAO type to 4 and altitudes to 5; longer values are left as they
                            ' are.
                            strLogLine = strCode & strSpace
                            Select Len(CallSign) ' Tidy up output padding
                                Case 1
                                    ' A five-letter callsign, for example, gets three spaces to
                                    ' reach eight characters.
                                    CallSign = CallSign & "       "
                                Case 2
                                    CallSign = CallSign & "      "
                                Case 3
                                    CallSign = CallSign & "     "
                                Case 4
                                    CallSign = CallSign & "    "
                                Case 5
                                    CallSign = CallSign & "   "
                                Case 6
                                    CallSign = CallSign & "  "
                                Case 7
                                    CallSign = CallSign & " "
                            End Select
                            Select Case CallSign
                                ' An empty callsign misses every padding case and becomes dashes
                                ' here, as does the all-@ value.
                                Case ""
                                    CallSign = "--------"
                                Case "@@@@@@@@"
                                    CallSign = "--------"
                            End Select
                            strLogLine = strLogLine & CallSign & strSpace
                            Select Len(strRegistration) ' Tidy up output padding
                                Case 0
                                    ' An empty registration becomes eight dashes, which the
                                    ' registration sort below turns into zeros.
                                    strRegistration = strRegistration & "--------"
                                Case 1
                                    strRegistration = strRegistration & "       "
                                Case 2
                                    strRegistration = strRegistration & "      "
                                Case 3
                                    strRegistration = strRegistration & "     "
                                Case 4
                                    strRegistration = strRegistration & "    "
                                Case 5
                                    strRegistration = strRegistration & "   "
                                Case 6
                                    strRegistration = strRegistration & "  "
                                Case 7
                                    strRegistration = strRegistration & " "
                            End Select
                            strLogLine = strLogLine & strRegistration & strSpace
                            Select Len(strICAOType)
                                Case 0
                                    strICAOType = strICAOType & "----"
                                Case 1
                                    strICAOType = strICAOType & "   "
                                Case 2
                                    strICAOType = strICAOType & "  "
                                Case 3
                                    strICAOType = strICAOType & " "
                            End Select
                            strLogLine = strLogLine & strICAOType & strSpace
                            Select Len(FirstAltitude)
                                Case 0
                                    FirstAltitude = FirstAltitude & "-----"
                                Case 1
                                    FirstAltitude = FirstAltitude & "    "
                                Case 2
                                    FirstAltitude = FirstAltitude & "   "
                                Case 3
                                    FirstAltitude = FirstAltitude & "  "
                                Case 4
                                    FirstAltitude = FirstAltitude & " "
                            End Select
                            strLogLine = strLogLine & FirstAltitude & strSpace
                            Select Len(LastAltitude)
                                Case 0
                                    LastAltitude = LastAltitude & "-----"
                                Case 1
                                    LastAltitude = LastAltitude & "    "
                                Case 2
                                    LastAltitude = LastAltitude & "   "
                                Case 3
                                    LastAltitude = LastAltitude & "  "
                                Case 4
                                    LastAltitude = LastAltitude & " "
                            End Select
                            strLogLine = strLogLine & LastAltitude & strSpace
                            ' For Mode S logs this line is the output. Local and Arrivals logs
                            ' rebuild strLogLine below.
                            If DisplayTimeString = "" Then
                                ' Without a display time, an extra space ends the line.
                                strLogLine = strLogLine & strSpace
                            Else
                                strLogLine = strLogLine & DisplayTimeString
                            End If

                            ' Local and arrivals logs discard the Mode S line and rebuild it with
                            ' five-character en-GB short times (HH:mm) or matching blanks.
                            If strSessionType = "L" Or strSessionType = "A" Then
                                If Not DisplayTimeString = "                   " And Not DisplayTimeString = "" Then
                                    DisplayTimeString = FormatDateTime(FlightStartTime, DateFormat.ShortTime).ToString
                                End If
                                SortTimeString = FormatDateTime(FlightEndTime, DateFormat.ShortTime).ToString
                                ' A flight with no end time has no arrival time to show.
                                If FlightEndTime = Nothing Then SortTimeString = "     "
                                ' A descending flight is an arrival, so its departure column is
                                ' blanked; with AltDiff 1000, a change from 4000 to 3500 (500) is
                                ' dropped and 4000 to 2000 is kept.
                                If nFirstAltitude > nLastAltitude Then
                                    If (nFirstAltitude - nLastAltitude) < nAltDiff Then
                                        FilterOut = True
                                    End If
                                    DisplayTimeString = "     "
                                    bArrival = True
                                End If
                                ' A climbing flight is a departure and loses its arrival column;
                                ' too small a climb is dropped the same way.
                                If nLastAltitude > nFirstAltitude Then
                                    If (nLastAltitude - nFirstAltitude) < nAltDiff Then
                                        FilterOut = True
                                    End If
                                    SortTimeString = "     "
                                End If
                                ' A ground flag with equal altitudes, including both missing as 0,
                                ' removes the flight.
                                If (FlightsRow("FirstIsOnGround") = True Or FlightsRow("LastIsOnGround") = True) And nLastAltitude = nFirstAltitude Then
                                    FilterOut = True
                                End If
                                strLogLine = ""
                                ' The arrivals log keeps only descending flights; the type is cut
                                ' to 23 characters and fewer tabs follow longer types (under 8
                                ' gets three, 8 to 15 two, 16 or more one) to keep the columns
                                ' close.
                                If strSessionType = "A" Then
                                    If bArrival = True Then
                                        If strType.Length > 23 Then
                                            strType = strType.Substring(0, 23)
                                        End If
                                        If strType.Length < 8 Then
                                            strLogLine = SortTimeString & strSpace & CallSign & strSpace & strRegistration & strSpace & strType & vbTab & vbTab & vbTab & strSerialNo & vbTab & " " & strOperator
                                        End If
                                        If strType.Length > 7 And strType.Length < 16 Then
                                            strLogLine = SortTimeString & strSpace & CallSign & strSpace & strRegistration & strSpace & strType & vbTab & vbTab & strSerialNo & vbTab & " " & strOperator
                                        End If
                                        If strType.Length > 15 Then
                                            strLogLine = SortTimeString & strSpace & CallSign & strSpace & strRegistration & strSpace & strType & vbTab & strSerialNo & vbTab & " " & strOperator
                                        End If
                                        ' bArrival is cleared after use so the next flight must
                                        ' show its own descent.
                                        bArrival = False
                                    Else
                                        FilterOut = True
                                    End If

                                End If

                                ' The local log shows arrival then departure times; types are cut
                                ' to 30 characters with three, two or one tabs for lengths under
                                ' 10, 10 to 18, and 19 or more.
                                If strSessionType = "L" Then
                                    If strType.Length > 30 Then
                                        strType = strType.Substring(0, 30)
                                    End If
                                    If strType.Length < 10 Then
                                        strLogLine = SortTimeString & strSpace & DisplayTimeString & strSpace & CallSign & strSpace & strRegistration & strSpace & strType & vbTab & vbTab & vbTab & strSerialNo & vbTab & " " & strOperator
                                    End If
                                    If strType.Length > 9 And strType.Length < 19 Then
                                        strLogLine = SortTimeString & strSpace & DisplayTimeString & strSpace & CallSign & strSpace & strRegistration & strSpace & strType & vbTab & vbTab & strSerialNo & vbTab & " " & strOperator
                                    End If
                                    If strType.Length > 18 Then
                                        strLogLine = SortTimeString & strSpace & DisplayTimeString & strSpace & CallSign & strSpace & strRegistration & strSpace & strType & vbTab & strSerialNo & vbTab & " " & strOperator
                                    End If
                                End If
                            End If

                            ' FilterOut is cleared here so a dropped flight does not also drop the
                            ' next one.
                            If FilterOut = True Then
                                FilterOut = False
                            Else

                                ' The date/time choice stores the bare line, keeping session order
                                ' and start-time order within each session.
                                If DateTimeButton.Checked = True Then
                                    strList(counter + p) = strLogLine
                                End If

                                ' Other sort choices prefix the line with key, display time and
                                ' "|", so the later sort orders by key and then time; a missing
                                ' registration becomes zeros so those lines group together.
                                If RegistrationButton.Checked = True Then
                                    If strRegistration = "--------" Then
                                        strList(counter + p) = "000000" & DisplayTimeString & "|" & strLogLine
                                    Else
                                        strList(counter + p) = strRegistration & DisplayTimeString & "|" & strLogLine
                                    End If
                                End If

                                If ModeSButton.Checked = True Then
                                    ' Mode S sorting keys on the code column exactly as read.
                                    strList(counter + p) = strCode & DisplayTimeString & "|" & strLogLine
                                End If

                                If CallsignButton.Checked = True Then
                                    If CallSign = "--------" Then
                                        ' A missing callsign becomes zeros plus a space, grouping
                                        ' those lines together when sorted.
                                        strList(counter + p) = "000000 " & DisplayTimeString & "|" & strLogLine
                                    Else
                                        strList(counter + p) = CallSign & DisplayTimeString & "|" & strLogLine
                                    End If
                                End If

                                p = p + 1
                            End If

                        End If
                    End If

                    Form1.FlightsBindingSource.MoveNext()

                Next

            End If
            ' counter carries the total lines kept into the next session, and nQualCounter adds
            ' this session's duplicates to the total reported.
            counter = counter + p
            nTotalDupCount += nQualCounter
            ' After the first session, no prompt, file dialog or header is shown again.
            FirstLoop = False
        Next
        SessionMsgLabel.Text = "Sorting Output - Please wait"

        ' sorts output by user dependent keys
        If DateTimeButton.Checked = False Then
            ' Array.Sort places Nothing slots first; the print loop skips them.
            Array.Sort(strList)
        End If

        ' Writes final output to print file

        For m = 0 To UBound(strList)
            ' Unused slots are Nothing, which VB compares equal to "", so they are not printed.
            If Not strList(m) = "" Then
                If RegistrationButton.Checked = True Then
                    ' Removes the sort key up to and including the first "|"; "KEY 10:15|line"
                    ' prints as "line".
                    nPipePos = strList(m).IndexOf("|")
                    strList(m) = strList(m).Substring(nPipePos + 1, strList(m).Length - (nPipePos + 1))
                End If

                If ModeSButton.Checked = True Then
                    nPipePos = strList(m).IndexOf("|")
                    strList(m) = strList(m).Substring(nPipePos + 1, strList(m).Length - (nPipePos + 1))
                End If

                If CallsignButton.Checked = True Then
                    nPipePos = strList(m).IndexOf("|")
                    strList(m) = strList(m).Substring(nPipePos + 1, strList(m).Length - (nPipePos + 1))
                End If

                PrintLine(6, strList(m))
            End If
        Next m
        strLogLine = ""
        ' The footer gives rows read across all sessions, lines written and duplicates dropped.
        strLogLine = "Records Read from DB " & nTotalReadCount & "  Records Written to Log " & counter & "  Duplicates removed " & nTotalDupCount
        PrintLine(6, strLogLine)
        SessionMsgLabel.Text = CStr(counter) & " Flights exported to Log File"
        ' Only Mode S logs offer email; the file is closed first so EMailLog receives the complete
        ' file, and the form then closes.
        If strSessionType = "M" Then
            rstemp = MsgBox("Do you wish to EMail your log at this time?", MsgBoxStyle.YesNo, "ModeS Log")
            If rstemp = MsgBoxResult.Yes Then
                FileClose(6)
                SessionMsgLabel.Text = "Please wait while EMail is generated"
                EMailLog(qsort, dtTimeSelected, OutputFile)
                Me.Close()
            End If
        End If
        ' Closes the log file after printing.
        FileClose(6)

    End Sub

End Class
