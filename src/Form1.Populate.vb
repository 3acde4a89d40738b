' Fills in missing aircraft details in the local SQLite Aircraft table by looking up each row's
' Mode S code on the GAS website. PopulateButton_Click chooses rows from a code range, a count of
' the newest unregistered rows, or all unregistered rows. It loads them into the BaseStation
' dataset, then for each incomplete row calls EncCode and GetGASData, copies any values found into
' empty columns, and writes the table back through SqLiteDataAdapter1. Results pass between these
' steps through form-level fields such as strCode, strRegistration, strType and bGASFail. FetchURL
' does the HTTP read and reports failure through bGASFail, and Button2_Click runs one lookup for
' the code in CodeBox and finds where each field sits in the returned page.
Imports System.Data.SQLite
Imports System.IO
Imports System.Text
Imports System.Net
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole populate pass: check the inputs, confirm with the user, build the SELECT,
    ''' fill the dataset, then look up and update rows one by one until the rows run out or a stop
    ''' condition is met. nStatus records how the pass ended, and the outer Finally block turns it
    ''' into the closing messages. An Exit Sub inside the outer Try still runs that Finally block
    ''' but skips the closing lines that re-enable buttons. For that reason, the exits that come
    ''' after DisableButtons call EnableButtons themselves.
    ''' </summary>
    Private Sub PopulateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PopulateButton.Click
        Dim i As Integer                            'Array reading counter
        Dim nLoopMax As Integer = 100               'Loop counter
        ' Values set in this method: 0 nothing found, 1 at least one lookup returned data, 3
        ' unexpected error, 4 or 5 lookup limit reached with or without found data, 6 website
        ' failure, 7 row failure, 99 consecutive-code limit.
        Dim nStatus As Integer = 0                  'Populate status
        ' Counts website lookups, not rows read. Rows skipped because they are already complete do
        ' not add to it, and it drives the 1000-lookup limit further down.
        Dim nRecord As Integer = 0                  'Running total of entries processed
        Dim nPopulate As Integer = 0                'Populate counter
        Dim strAnswer As String = ""                'Message box response
        Dim strStartCode As String = ""             'DB start code
        Dim strEndCode As String = ""               'DB end code
        Dim bUpdated As Boolean = False             'Record updated flag
        Dim nStartCode As Integer = 0               'DEC Start Code
        Dim nEndCode As Integer = 0                 'DEC End Code
        ' Counts how many lookups in a row were for a code exactly one above the code looked up
        ' just before; any gap sets it back to zero.
        Dim nMinCode As Long = 0                    'Count of consecutive codes
        Dim nPopulateRecords As Integer = 0         'Count of records to populate
        Dim nCheck As Long = 0                      'Decimal code value of last record
        Dim nTotalDBrecs As Integer = 0             'Count of total DALTETEC DB records
        Dim bDBBusy As Boolean = False              'DB busy
        ' Counts failed attempts inside a busy-database retry loop and is set back to zero each
        ' time a loop starts.
        Dim nDBCnt As Integer = 0                   'Database open counter
        ' Holds the numeric value of the code looked up last. Because it starts at 0, the first
        ' code looked up only extends a run if HexToDec returns 1 for it.
        Dim nDecMode As Long = 0                    'Decimal from hexadecimal

        'Initialise ProgressBar
        ProgressBar1.Value = 0                      'Initialise progress bar
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ' These form-level fields carry each lookup's results into the row-update steps, so they
        ' are emptied here together with their screen boxes before any lookup runs.
        strCode = ""                                'Clear code array
        CodeBox.Text = strCode                      'Clear screen code
        CodeBox.Focus()                             'send focus there
        strRegistration = ""                        'Clear registration
        RegistrationBox.Text = strRegistration      'Clear screen registration
        strICAOType = ""                            'Clear ICAO type code
        ICAOBox.Text = strICAOType                  'Clear screen ICAO Type code
        strType = ""                                'Clear type
        TypeBox.Text = strType                      'Clear screen type
        strSerialNo = ""                            'CLear serial no
        SerialNoBox.Text = strSerialNo              'Clear screen serialno
        strOperator = ""                            'Clear operator
        OperatorBox.Text = strOperator              'Clear screen operator
        strICAOOperator = ""                        'Clear ICAOOperator
        ICAOOperatorBox.Text = strICAOOperator      'Clear screen ICAOOperator
        strCountry = ""                             'Clear Country
        ProgressBar1.Value = 0                      'Clear progress bar
        ' bStopped is cleared here and read at the end; nothing in this method sets it.
        bStopped = False                            'Clear program stop flag
        ClearMessages()                             'Clear all messages
        ClearUserFields()                           'Clear screen fields

        'Set database path
        If bPathSet = False Then
            ' The INI value is joined directly to the file name, so it must end with a path
            ' separator; for example, C:\Data\ produces a data source of C:\Data\ followed by the
            ' file name, in quotes.
            SqLiteConnection1.ConnectionString = ("data source=""" & _
            ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb""")      'Check INI file for path
        End If

        ' Establish MODES code source
        nCodeError = False
        ' True when either code box has text, so entering a single code gives an open-ended range.
        ' The count and Unknowns options are used only when both boxes are empty.
        If (StartCodeBox.Text = "" And EndCodeBox.Text = "") = False Then   'MODES codes used
            Select Case StartCodeBox.Text
                Case Is <> ""                                               'MODES codes used present = start codes
                    ' Codes are upper-cased before they are validated and before they go into the
                    ' SQL comparison, which compares text.
                    strStartCode = UCase$(StartCodeBox.Text)
                    StartCodeBox.Text = strStartCode                        'Return to screen
                    ValidateCode(strStartCode, ("Start"))
            End Select
            Select Case EndCodeBox.Text
                Case Is <> ""                                               'MODES codes used present = end codes
                    strEndCode = UCase$(EndCodeBox.Text)
                    EndCodeBox.Text = strEndCode                            'Return to screen
                    ValidateCode(strEndCode, ("End"))
            End Select
            If StartCodeBox.Text <> "" And EndCodeBox.Text <> "" And nCodeError = False Then
                ' Both codes are turned into numbers only when both boxes are filled, so the order
                ' check applies only to a closed range. An end value lower than the start value
                ' stops the run before anything is read.
                nStartCode = HexToDec(strStartCode)                         'Find equivalent hexadecimal codes
                nEndCode = HexToDec(strEndCode)

                'Check values for DB usage
                If nEndCode < nStartCode Then
                    MsgLabel.Text = "End Code must be greater than Start Code"
                    Msg2Label.Text = "Populate Terminated"
                    Exit Sub
                End If
            End If
        Else
            ' Reached only when both code boxes are empty. A count in PopulateCountBox takes
            ' precedence over the Unknowns box.
            Select Case PopulateCountBox.Text                               'Check for records count
                Case Is <> ""
                    ' AndAlso stops at the first failed test, so CDbl never sees text that
                    ' IsNumeric rejected. Entries such as 0, 1001 or letters all end the run here.
                    If IsNumeric(PopulateCountBox.Text) = True AndAlso CDbl(PopulateCountBox.Text) >= 1 AndAlso CDbl(PopulateCountBox.Text) <= 1000 Then         'Check for valid number
                        nPopulateRecords = PopulateCountBox.Text            'Set maximum number of records to populate
                    Else
                        MsgLabel.Text = "The Count value must be within the range 1 through 1000"
                        Msg2Label.Text = "Populate Terminated"
                        Exit Sub
                    End If
                Case Else
                    ' With no count and Unknowns ticked, nothing is set here; the later ElseIf on
                    ' UnknownCheckBox selects that mode.
                    Select Case UnknownCheckBox.Checked                     'Check for unknown check box
                        Case Is = False
                            MsgLabel.Text = "Please specify either a Code Range, Record Count or tick the 'Unknowns' Box"
                            Msg2Label.Text = "Populate Terminated"
                            Exit Sub
                    End Select
            End Select
        End If
        ' If ValidateCode flagged an error, the whole populate is skipped and control goes
        ' straight to the closing lines.
        If nCodeError = False Then

            'Measure number of records and progress bar
            Try
                ' One of the confirmations is chosen by which codes were entered. Each Yes sets
                ' the SELECT and each No leaves the method.
                If (strStartCode = "" And strEndCode = "") = False Then
                    If strStartCode <> "" And strEndCode <> "" Then
                        strAnswer = MsgBox("You have chosen to Populate entries in your DALTETEC Database between codes " _
                             & strStartCode & " and " & strEndCode & ". This operation may take a long time depending " _
                             & "on the size of this range and your Internet connection speed. It will read EVERY record " _
                             & "in the range and then check the GAS website for each to see if it can fill in known data " _
                             & "where missing. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate")
                        ' ModeS is compared as text, so the range follows string order. For
                        ' upper-case hex codes of equal length this matches numeric order; for
                        ' example, 3C00FF sorts between 3C0000 and 400000. Single quotes in the
                        ' typed codes are doubled so they stay inside the SQL string literals.
                        If strAnswer = vbYes Then
                            'Select specific records between codes
                            sqliteSelectCommand1.CommandText() = "Select * From Aircraft Where ModeS Between '" _
                            & strStartCode.Replace("'", "''") & "' and '" & strEndCode.Replace("'", "''") & "'"
                        Else
                            MsgLabel.Text = "Populate terminated"
                            Exit Sub
                        End If
                    End If
                    ' Start code only: every row from that code to the end of the table in text
                    ' order.
                    If strStartCode <> "" And strEndCode = "" Then
                        strAnswer = MsgBox("You have chosen to Populate entries in your DALTETEC Database from code " _
                            & strStartCode & " to the end of your Database. This operation may take a long time depending " _
                            & "on the size of this range and your Internet connection speed. It will read EVERY record " _
                            & "in the range and then check the GAS website for each to see if it can fill in known data " _
                            & "where missing. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate")
                        If strAnswer = vbYes Then
                            'Select all after code
                            sqliteSelectCommand1.CommandText() = "Select * From Aircraft Where ModeS >= '" _
                            & strStartCode.Replace("'", "''") & "'"
                        Else
                            MsgLabel.Text = "Populate terminated"
                            Exit Sub
                        End If
                    End If
                    ' End code only: every row from the start of the table up to and including
                    ' that code.
                    If strStartCode = "" And strEndCode <> "" Then
                        strAnswer = MsgBox("You have chosen to Populate entries in your DALTETEC Database from the start " _
                            & "of your database to code " & strEndCode & ". This operation may take a long time depending " _
                            & "on the size of this range and your Internet connection speed. It will read EVERY record " _
                            & "in the range and then check the GAS website for each to see if it can fill in known data " _
                            & "where missing. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate")
                        If strAnswer = vbYes Then
                            'Select all before code
                            sqliteSelectCommand1.CommandText() = "Select * From Aircraft Where ModeS <= '" _
                           & strEndCode.Replace("'", "''") & "'"
                        Else
                            MsgLabel.Text = "Populate terminated"
                            Exit Sub
                        End If
                    End If
                    If strStartCode = "" And strEndCode = "" Then
                        strAnswer = MsgBox("You have chosen to Populate your entire DALTETEC Database. This operation may " _
                            & "take a long time depending on the size of your Database and your Internet connection speed. " _
                            & "It will read EVERY record and then check the GAS website for each to see if it can fill in " _
                            & "known data where missing. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate")
                        If strAnswer = vbYes Then
                            'Select all available records
                            sqliteSelectCommand1.CommandText() = "Select * From Aircraft"
                        Else
                            MsgLabel.Text = "Populate terminated"
                            Exit Sub
                        End If
                    End If

                ElseIf PopulateCountBox.Text <> "" Then                          'Populate latest selected records only
                    strAnswer = MsgBox("You have chosen to Populate the latest " & nPopulateRecords & " entries in your " _
                    & "DALTETEC Database. This operation may take a while depending on your Internet connection speed." _
                    & "It will read the latest records added to your DALTETEC Database then check the GAS website for each to see if it can fill in " _
                    & "known data where missing. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate Latest")
                    ' Takes the newest rows first by AircraftID, keeps only those with a null
                    ' Registration, and stops at nPopulateRecords. For example, a count of 50
                    ' reads the 50 highest-numbered unregistered rows.
                    If strAnswer = vbYes Then
                        sqliteSelectCommand1.CommandText() = "Select * From Aircraft Where Registration IS NULL" _
                         & " ORDER BY AircraftID DESC " & "LIMIT " & nPopulateRecords & ";"
                    Else
                        MsgLabel.Text = "Populate terminated"
                        Exit Sub
                    End If

                ElseIf UnknownCheckBox.Checked = True Then                        'Populate records with Nulls in the registration field
                    strAnswer = MsgBox("You have chosen to Populate all Unknown entries in your DALTETEC Database. " _
                    & "This operation may take a while depending on your Internet connection speed." _
                    & "It will read the latest records added to your DALTETEC Database then check the GAS website for each to see if it can fill in " _
                    & "known data where missing. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate Unknowns")
                    If strAnswer = vbYes Then
                        ' Reads every row with a null Registration; the only cap is the
                        ' 1000-lookup limit inside the loop.
                        sqliteSelectCommand1.CommandText() = "Select * From Aircraft Where Registration IS NULL;"
                    Else
                        MsgLabel.Text = "Populate terminated"
                        Exit Sub
                    End If
                End If

                ' Buttons stay disabled from here on, and every later path out of the method calls
                ' EnableButtons.
                DisableButtons()                                            'Disable update buttons
                'Fill DataSet with latest data
                Try
                    ' Clearing the dataset first means Fill loads only the rows of the current
                    ' SELECT, rather than merging them into rows left from an earlier load.
                    BaseStation.Clear()                                     'CLear all rows
                    Try
                        SqLiteDataAdapter1.Fill(BaseStation.Aircraft)       'Fill all rows
                    Catch ex As Exception When Err.Number = 5               'Database open error
                        bDBBusy = True
                        strMsgStore = Msg2Label.Text
                        Msg2Label.Text = "PO1 Database unavailable - Retrying"
                        ' Each pass clears bDBBusy before trying again, so the loop ends on
                        ' success, on a different error (after a PO3 message), or once nDBCnt
                        ' passes nRetryCount. With nRetryCount at 3, Fill runs once before the
                        ' loop and up to four more times inside it, with no pause between tries.
                        ' After giving up, the run goes on with whatever rows the dataset holds.
                        nDBCnt = 0
                        While bDBBusy = True                            'Retry while open error persists
                            Try
                                bDBBusy = False                         'Reset flag
                                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                            Catch exRetry As Exception
                                If Err.Number = 5 Then
                                    bDBBusy = True                       'Set flag
                                    nDBCnt = nDBCnt + 1
                                    If nDBCnt > nRetryCount Then        'Exit after retry period
                                        MsgLabel.Text = "PO2 DB Read failed - Database unavailable"
                                        Exit While
                                    End If
                                Else
                                    MsgLabel.Text = "PO3 Read Error " & Err.Number() & " " & Err.Description
                                End If
                            End Try
                        End While
                    End Try

                    ' The loop length is fixed here from the rows Fill loaded.
                    nTotalDBrecs = BaseStation.Aircraft.Rows.Count()        'Get number of records
                    AircraftRow = GetRow()                                  ' Get first row
                Catch ex As Exception
                    MsgLabel.Text = "The DALTETEC Database has no records to populate within the specified range"
                    EnableButtons()                                         'Enable update buttons
                    Exit Sub
                End Try

                'Read DataSet record and check DB
                bAutoControl = True                                         'Set button control flag
                ' Rows are walked in step with AircraftBindingSource. Each pass works on
                ' AircraftRow, then moves the binding source and calls GetRow to get the next row.
                For i = 1 To nTotalDBrecs
                    ' bAutoControl is set just before the loop and tested at the top of each pass,
                    ' so a handler that clears it during DoEvents ends the loop before the next
                    ' row.
                    If bAutoControl = False Then Exit For                   'Close DB as Extract has been clicked
                    Select Case i
                        Case Is > nLoopMax
                            nLoopMax = i + 100
                    End Select
                    Try
                        ' A row is skipped without a lookup only when Registration, Type,
                        ' SerialNo, RegisteredOwners and ICAOTypeCode all hold values;
                        ' OperatorFlagCode is not part of this test. The GoTo lands at the end of
                        ' the Try, so a skipped row still advances the binding source.
                        If NullTest(AircraftRow.Item("Registration").ToString) = False Then
                            If NullTest(AircraftRow.Item("Type").ToString) = False Then
                                If NullTest(AircraftRow.Item("SerialNo").ToString) = False Then
                                    If NullTest(AircraftRow.Item("RegisteredOwners").ToString) = False Then
                                        If NullTest(AircraftRow.Item("ICAOTypeCode").ToString) = False Then
                                            GoTo NextRecord                         'All details already known
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        ' strCode is the value EncCode works from and the code named in progress
                        ' and failure messages.
                        strCode = AircraftRow.Item("ModeS")                     'Get code arrray
                        ' The country already stored on the row is kept, so GetCountry is only
                        ' needed when the row has none.
                        If NullTest(AircraftRow.Item("ModeSCountry").ToString) = True Then
                            strCountry = ""
                        Else
                            strCountry = AircraftRow.Item("ModeSCountry").ToString
                        End If
                        ' Consecutive-code check. Suppose codes 400001, 400002 and 400003 are
                        ' looked up in turn: nMinCode goes 0, 1, 2. The 75th step in one unbroken
                        ' run, i.e. the 76th consecutive code, sets status 99 and stops. Rows
                        ' skipped as complete never reach this point, so they neither extend nor
                        ' break a run.
                        nCheck = nDecMode                                       'Last code
                        nDecMode = HexToDec(strCode)                            'Find equivalent hexadecimal code
                        If nCheck + 1 = nDecMode Then                           'Check for break in sequence
                            nMinCode = nMinCode + 1
                            If nMinCode > 74 Then                               'GAS limit is 75 searches
                                nStatus = 99                                    'Set exit flag
                                Exit For
                            End If
                        Else
                            nMinCode = 0                                        'Sequence broken reset count
                        End If
                        'Read GAS website for data
                        nRecord = nRecord + 1                                   'Increment counter
                        ' EncCode is called before GetGASData for every code looked up.
                        EncCode()                                               'Encrypt code
                        GetGASData()                                            'Read GAS website code analysis page
                        ' A website failure flagged through bGASFail is cleared here, so the next
                        ' run starts without it, and the loop ends with status 6.
                        If bGASFail = True Then
                            bGASFail = False                                    'Reset GAS fail flag
                            nStatus = 6
                            Exit For
                        End If

                        ' When strRegistration comes back as "Not Found", the row is left
                        ' untouched, nothing is saved and nStatus keeps its value.
                        If strRegistration <> "Not Found" Then
                            ' AircraftRow is fetched again from GetRow after the lookup, and all
                            ' the writes below go to that row.
                            AircraftRow = GetRow()
                            ' Compare GAS Registration data with DALTETEC DB and store if different
                            If NullTest(AircraftRow.Item("Registration").ToString) = True And strRegistration <> "" Then
                                bUpdated = True
                                AircraftRow.Item("Registration") = strRegistration
                            End If
                            ' ModeSCountry is written on every found lookup, from the row's stored
                            ' value or from GetCountry. It does not set bUpdated, so a
                            ' country-only change is saved but not counted as populated.
                            If NullTest(strCountry) = True Or strCountry = "" Then
                                GetCountry()
                            End If
                            AircraftRow.Item("ModeSCountry") = strCountry

                            'ICAO Type code
                            If NullTest(AircraftRow.Item("ICAOTypeCode").ToString) = True And strICAOType <> "" Then
                                bUpdated = True
                                AircraftRow.Item("ICAOTypeCode") = strICAOType
                            End If
                            'Type
                            If strType <> "" Then                               'Check for "Tie-up to" entry and ignore update
                                ' Type text containing "Tie-up" is never stored, even when the
                                ' Type column is empty.
                                If strType.IndexOf("Tie-up") < 0 Then
                                    If NullTest(AircraftRow.Item("Type").ToString) = True And strType <> "" Then
                                        bUpdated = True
                                        AircraftRow.Item("Type") = strType
                                    End If
                                End If
                            End If
                            'SerialNo
                            If NullTest(AircraftRow.Item("SerialNo").ToString) = True And strSerialNo <> "" Then
                                bUpdated = True
                                AircraftRow.Item("SerialNo") = strSerialNo
                            End If
                            'Operator
                            If NullTest(AircraftRow.Item("RegisteredOwners").ToString) = True And strOperator <> "" Then
                                bUpdated = True
                                AircraftRow.Item("RegisteredOwners") = strOperator
                            End If
                            'ICAOOperator
                            If NullTest(AircraftRow.Item("OperatorFlagCode").ToString) = True And strICAOOperator <> "" Then
                                bUpdated = True
                                AircraftRow.Item("OperatorFlagCode") = strICAOOperator
                            End If
                            ' Update writes every changed row of the Aircraft table back to the
                            ' database, so each found lookup is saved before the next one starts.
                            ' Any error other than number 5 skips the retry and goes to the row
                            ' Catch below.
                            Try
                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                            Catch ex As Exception When Err.Number = 5                 'Database open error
                                bDBBusy = True
                                strMsgStore = Msg2Label.Text
                                Msg2Label.Text = "PO4 Database unavailable - Retrying"
                                nDBCnt = 0
                                ' Same retry rule as the Fill above. After giving up, or on any
                                ' other error, the row fails and the run ends.
                                While bDBBusy = True                            'Retry while open error persists
                                    Try
                                        bDBBusy = False                         'Reset flag
                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                    Catch exRetry As Exception
                                        If Err.Number = 5 Then
                                            bDBBusy = True                       'Set flag
                                            nDBCnt = nDBCnt + 1
                                            If nDBCnt > nRetryCount Then        'Exit after retry period
                                                MsgLabel.Text = "PO5 DB Update failed - Database unavailable"
                                                Throw
                                            End If
                                        Else
                                            MsgLabel.Text = "PO6 Update Error " & Err.Number() & " " & Err.Description
                                            Throw
                                        End If
                                    End Try
                                End While
                            End Try
                            ' Lets queued UI events run between rows; this is how a click that
                            ' clears bAutoControl takes effect.
                            Application.DoEvents()
                            ' Status 1 means the website returned data, even if no column changed.
                            ' Only bUpdated decides whether nPopulate goes up.
                            nStatus = 1
                            If bUpdated = True Then
                                nPopulate = nPopulate + 1                        'Increment Records Populated counter
                                bUpdated = False                                'Reset record updated flag
                            End If
                            Msg2Label.Text = "Last Code updated " & strCode & "  Records populated so far " & nPopulate
                        End If
NextRecord:
                    Catch ex As Exception
                        MsgLabel.Text = "Populating Code " & strCode & " failed"
                        nStatus = 7                                             'Row error, keep message
                        EnableButtons()
                        Exit Sub
                    End Try
                    AircraftBindingSource.MoveNext()                              'Get next record
                    AircraftRow = GetRow()
                    ' The limit is checked after moving to the next row, so the 1001st lookup is
                    ' the last. The status becomes 4 if nStatus was 1 (some lookup found data),
                    ' otherwise 5.
                    If nRecord > 1000 Then                                        'Record limit reached
                        If nStatus = 1 Then
                            nStatus = 4
                        Else
                            nStatus = 5
                        End If
                        Exit For
                    End If                                                        'Return to db none exhausted
                    ' Shows progress by loop position, which counts skipped rows as well as rows
                    ' looked up.
                    MsgLabel.Text = "Records processed so far " & i
                    Application.DoEvents()
                Next
            Catch ex As Exception
                ' Catches exceptions outside the row Try, such as from Fill's retry path or the
                ' binding source. Err still holds the number and description that the status 3
                ' message reads.
                nStatus = 3
            Finally
                ' Runs on every way out of the outer Try, including the Exit Sub statements inside
                ' it, and turns nStatus into the closing messages.
                Msg2Label.Text = ""
                Select Case nStatus
                    Case Is = 0                                                   'No Updates made
                        ' After a For loop finishes normally, i is one past the last row, so i - 1
                        ' is the number read; with 40 rows, i ends at 41 and 40 is reported.
                        Select Case i
                            Case Is < 1
                                MsgLabel.Text = "No Records processed"
                            Case Is = 1
                                MsgLabel.Text = "Records processed 1"
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website added to the DALTETEC DB for " _
                               & nPopulate & " record"
                                BaseStation_Refresh()

                            Case Else
                                MsgLabel.Text = "Records processed " & i - 1                                        'Adjust for pre-read
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website added to the DALTETEC DB for " _
                                & nPopulate & " records"
                                BaseStation_Refresh()
                        End Select
                    Case Is = 1                                                   'Updates made
                        ' Same i - 1 adjustment as above; only the singular or plural wording
                        ' depends on nPopulate.
                        If nPopulate = 1 Then
                            MsgLabel.Text = "Records processed " & i - 1                                            'Adjust for pre-read
                            Msg2Label.Text = "Details from the Gatwick Aviation Society Website added to the DALTETEC DB for " _
                            & nPopulate & " record"
                            BaseStation_Refresh()
                        Else
                            MsgLabel.Text = "Records processed " & i - 1                                            'Adjust for pre-read
                            Msg2Label.Text = "Details from the Gatwick Aviation Society Website added to the DALTETEC DB for " _
                            & nPopulate & " records"
                            BaseStation_Refresh()
                        End If
                    ' No code in this method sets status 2.
                    Case Is = 2                                                   'DB access terminated
                        MsgLabel.Text = "Populate terminated"
                    Case Is = 3                                                   'General error
                        MsgLabel.Text = "Error " & Err.Number & " " & Err.Description & " - Populate terminated"
                    ' Here the loop was left with Exit For, so i is still the row being processed
                    ' and is reported unchanged.
                    Case Is = 4                                                   'Record limit reached
                        Select Case i
                            Case Is < 1
                                MsgLabel.Text = "No Records processed"
                            Case Is = 1
                                MsgLabel.Text = "Records processed 1"
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website added to the DALTETEC DB for " _
                                & nPopulate & " record"
                                BaseStation_Refresh()

                            Case Else
                                MsgLabel.Text = "Records processed " & i                                            'Loop exited at this row
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website added to the DALTETEC DB for " _
                               & nPopulate & " records"
                                BaseStation_Refresh()
                        End Select
                        If strCode = "" Then
                            Msg2Label.Text = "Maximum Populate limit reached."
                        Else
                            Msg2Label.Text = "Maximum Populate limit reached at code " & strCode
                        End If
                    ' Limit reached with no lookup returning data; the dataset is still refreshed
                    ' so the grid matches the table.
                    Case Is = 5                                                   'Record limit reached no updates
                        MsgLabel.Text = "No DALTETEC DB records have been updated"
                        If strCode = "" Then
                            Msg2Label.Text = "Maximum Populate limit reached."
                            BaseStation_Refresh()
                        Else
                            Msg2Label.Text = "Maximum Populate limit reached at code " & strCode
                            BaseStation_Refresh()
                        End If
                    ' Website failure: bGASFail was already cleared inside the loop, and the
                    ' message names the code that was being looked up.
                    Case Is = 6
                        MsgLabel.Text = "Populate has failed due to connection problem at Code " & strCode
                        Msg2Label.Text = ""
                    ' Set when 76 consecutive codes were looked up in one run.
                    Case Is = 99                                                  'Exit condition reached
                        MsgLabel.Text = "Populate has been terminated"
                        Msg2Label.Text = ""
                End Select

            End Try
        End If
        ' bStopped is set outside this method. The notice uses its own label, so it is not
        ' overwritten by the status messages above.
        If bStopped = True Then
            Msg3Label.Text = "Populate has been stopped"
        End If
        EnableButtons()
        ' Filling the bar marks the run as finished whatever the outcome, except on the early
        ' exits, which leave the bar at zero.
        ProgressBar1.Value = ProgressBar1.Maximum
    End Sub
    ''' <summary>
    ''' Downloads a page and returns its body decoded as ASCII. On any failure, including an HTTP
    ''' error status (which makes GetResponse throw), it saves the current MsgLabel text to
    ''' strMsgStore, shows an error, sets bGASFail and returns an empty string, because strString is
    ''' only assigned after ReadToEnd succeeds. A failure and an empty page both return empty text;
    ''' bGASFail is what tells them apart.
    ''' </summary>
    Public Function FetchURL(ByVal SomeURL As String) As String
        Dim sr As StreamReader = Nothing
        Dim webResponse As HttpWebResponse = Nothing
        Dim request As HttpWebRequest
        Dim strString As String = ""
        Try
            request = DirectCast(WebRequest.Create(SomeURL), HttpWebRequest)
            ' With KeepAlive off, the connection closes after each response, so every lookup opens
            ' a new one.
            request.KeepAlive = False
            webResponse = DirectCast(request.GetResponse(), HttpWebResponse)
            ' ASCII decoding turns any byte above 127 into a question mark, so accented characters
            ' in the page do not survive.
            sr = New StreamReader(webResponse.GetResponseStream(), System.Text.Encoding.ASCII)
            strString = sr.ReadToEnd()
            sr.Close()
            Return strString
        Catch ex As Exception
            strMsgStore = MsgLabel.Text
            MsgLabel.Text = "FU1 Website interrupt occurred. Check availability then try again"
            bGASFail = True
            Return strString
        Finally
            ' Closes the reader and response on both the success and failure paths, so the
            ' connection is released even when reading throws.
            If sr IsNot Nothing Then sr.Close()
            If webResponse IsNot Nothing Then webResponse.Close()
        End Try
    End Function
    ''' <summary>
    ''' Looks up the code typed in CodeBox once and finds where each field's value starts and ends
    ''' in the returned page. i is the position of a field marker in the page, strProcess is the
    ''' page from that marker to its end, and n is where the closing quote and size attribute fall
    ''' within that tail. For example, a marker at position 1200 in a 5000-character page gives a
    ''' 3800-character tail.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim n As Integer
        Dim y As Integer = 0
        Dim x As Integer = 0
        Dim a As Integer = 0
        Dim strProcess As String = ""
        Dim strPageSearch As String = ""
        Dim Count As Integer = 0
        strRegistration = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""
        ' The typed code is upper-cased before EncCode, matching how the populate pass upper-cases
        ' range codes.
        strCode = UCase$(CodeBox.Text)
        EncCode()
        ' The query is built after EncCode, from strGASCode and the nPk, nPf, nPa, nPm, nPv, nPz
        ' and nEncPos values.
        strPageSearch = FetchURL("http://www.gatwickaviationsociety.org.uk/modeslookup.asp?pCode=" & strGASCode & _
                "&pk=" & nPk & "&pf=" & nPf & "&pa=" & nPa & "&pm=" & nPm & "&pv=" & nPv & "&pz=" & nPz & "&py=" & nEncPos & "&pSrc=dt")
        ' Count is the page length, used to take the tail after each marker. A failed fetch
        ' returns an empty page, so every IndexOf gives -1 and none of the blocks run.
        Count = strPageSearch.Length
        i = strPageSearch.IndexOf("id=""Registration"" value=""")
        If i > -1 Then
            strProcess = strPageSearch.Substring(i, Count - i)
            ' The value starts right after the marker text and ends at n, the quote just before
            ' size="8".
            n = strProcess.IndexOf("""" & " size=""8"">")
        End If
        ' Each search starts again from the whole page, so the order in which the fields appear in
        ' the page does not matter.
        i = strPageSearch.IndexOf("id=""DType"" value=""")
        If i > -1 Then
            strProcess = strPageSearch.Substring(i, Count - i)
            n = strProcess.IndexOf("""" & " size=""60"">")

        End If
        ' The serial number's value ends at the quote before size="20", found within the tail that
        ' starts at this marker.
        i = strPageSearch.IndexOf("id=""DSerial"" value=""")
        If i > -1 Then
            strProcess = strPageSearch.Substring(i, Count - i)
            n = strProcess.IndexOf("""" & " size=""20"">")
        End If
        ' The operator field ends with the same size="60" attribute as the type field; searching
        ' inside this marker's tail means the first match after this marker is taken.
        i = strPageSearch.IndexOf("id=""DOperator"" value=""")
        If i > -1 Then
            strProcess = strPageSearch.Substring(i, Count - i)
            n = strProcess.IndexOf("""" & " size=""60"">")
        End If
    End Sub
End Class
