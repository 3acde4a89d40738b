' Handlers on the main form for backing up the SQLite aircraft database, opening the other
' dialogs, starting the external receiver program's refresh, and running a Flag-Populate pass. In
' that pass, each Aircraft row in the chosen ModeS range is looked up through GetGASData, and
' OperatorFlagCode is overwritten whenever the lookup returns an ICAO operator. The form's
' handlers share state through class-level fields: bAutoControl and bStopped carry a Stop click
' into the running loop, strCode and the lookup result fields pass data to and from the lookup
' helpers, and nExitCode picks the closing message. The loop calls Application.DoEvents so that
' Stop clicks are handled while it runs.
Option Strict Off
Option Explicit On
Imports System.Data
Imports System.Data.SQLite
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Threading
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
#End Region
    ''' <summary>
    ''' Shares ClearFields with FlagClearButton, so both clear buttons reset the same input fields.
    ''' </summary>
    Private Sub ClearRePopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearRePopButton.Click
        'Clear Re-Populate Fields
        ClearFields()
    End Sub

    ''' <summary>
    ''' Uses the same bAutoControl and bStopped fields as FlagStopButton, so either button halts
    ''' whichever auto loop is running.
    ''' </summary>
    Private Sub StopRePopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopRePopButton.Click
        'Stop Re-Populate
        bAutoControl = False
        ' bStopped is read once the populate run ends, to add the stopped notice in Msg3Label.
        bStopped = True
        EnableButtons()
    End Sub

    ''' <summary>
    ''' The same sessions dialog is opened with "R" from the archive item, so strSessionType is the
    ''' only thing that separates the two menu entries. It must be set before ShowDialog.
    ''' </summary>
    Private Sub GenerateLocalArrivalsLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateLocalArrivalsLogToolStripMenuItem.Click
        'Generate Session Aircraft Log from Listener
        strSessionType = "A"
        SessionsManagementForm.ShowDialog()
    End Sub

    Private Sub PositionFinderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PositionFinderToolStripMenuItem.Click
        'Display position of a specific Aircraft
        PositionFinderForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only a thrown exception reaches the message box. If GetFromGAS returns normally, the status
    ''' label is updated.
    ''' </summary>
    Private Sub BonesUserGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonesUserGuideToolStripMenuItem.Click
        'Access Bones webpage
        Try
            GetFromGAS(16, 0)
            MsgLabel.Text = "Bones DALTETEC-1 User Guide accessed"
        Catch ex As Exception
            MessageBox.Show("Unable to open Bones User Guide Website")
        End Try
    End Sub

    ''' <summary>
    ''' strSessionType is set to "S" before the history dialog opens, the same way the session
    ''' entries set their mode.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        'Display History for a specific aircraft
        strSessionType = "S"
        HistoryForm.ShowDialog()
    End Sub

    Private Sub ArchiveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchiveToolStripMenuItem.Click
        'View saved Session files
        strSessionType = "R"
        SessionsManagementForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the database file while the user is warned to close the receiver program first, so
    ''' the copy is not taken of a file that is being written to.
    ''' </summary>
    Private Sub BackupDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupDatabaseToolStripMenuItem.Click
        'Backup DB file
        Dim strBackupfile As String
        Dim strBackupname As String

        ' Stays empty unless the save dialog returns OK with a file name, and an empty value is
        ' what leads to the cancelled branch.
        strBackupname = ""
        'Get Basestation DB path
        If bPathSet = False Then
            ' The ini path is loaded only if no path was set earlier. It is joined directly to the
            ' file name below, so it has to end with a path separator.
            strFilePath = ReadIni("GAS", "Paths", "DataBase")
        End If
        Dim X = MsgBox("Close Basestation before taking a backup of the Database. Do you wish to continue?", MsgBoxStyle.YesNo, "DALTETEC DB Update")
        If X = vbYes Then
            ' The filter lists only files whose names end in basestation.sqb. Other names can
            ' still be typed in.
            SaveFileDialog1.Filter = "SQLite DB files (*.sqb)|*basestation.sqb"
            ' A cancelled dialog clears FileName, so a name left over from an earlier backup
            ' cannot be reused by mistake.
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then SaveFileDialog1.FileName = ""
            If SaveFileDialog1.FileName <> "" Then
                strBackupname = SaveFileDialog1.FileName
            End If
            If strBackupname <> "" Then
                MsgLabel.Text = "Database being backed up to"
                Msg2Label.Text = strBackupname
                Msg3Label.Text = "Please Wait"
                ' Lets the labels repaint before File.Copy blocks the UI thread.
                Application.DoEvents()
                strBackupfile = strFilePath & "Basestation.sqb"
                ' Overwrite is True, so picking an existing backup file replaces it without a
                ' further prompt.
                File.Copy(strBackupfile, strBackupname, True)
                MsgLabel.Text = "DALTETEC Database successfully backed up to"
                Msg2Label.Text = strBackupname
                Msg3Label.Text = ""
            Else
                MsgLabel.Text = "Backup cancelled"
            End If
        Else
            MsgLabel.Text = "Backup cancelled"
        End If
    End Sub

    ''' <summary>
    ''' Does nothing unless bRefresh is set. Otherwise it starts the receiver executable from
    ''' strFilePath, waits half a second, and sends it F5 so its aircraft list reloads from the
    ''' updated database.
    ''' </summary>
    Public Sub BaseStation_Refresh()
        Dim receiverProcess As New System.Diagnostics.Process()
        Dim strMsgStore As String = ""
        'Basestation Refresh required
        If bRefresh Then
            ' strFilePath is joined to the file name as it stands, so the value read from the ini
            ' must include the trailing separator.
            receiverProcess.StartInfo.FileName = strFilePath & "BaseStation.exe"
            ' Saves the current status text so it can be restored once the refresh message is no
            ' longer needed.
            strMsgStore = MsgLabel.Text
            MsgLabel.Text = "Basestation refreshing Aircraft List - Please wait"
            receiverProcess.Start()
            Application.DoEvents()
            ' Gives the started program 500 ms to come to the foreground. SendKeys goes to
            ' whichever window is active, so if the program is slower than this, F5 goes somewhere
            ' else.
            Thread.Sleep(500)
            SendKeys.SendWait("{F5}")
            ' Close releases this Process component's handle only. The started program keeps
            ' running.
            receiverProcess.Close()
            ' Brings this form back to the front after the key press was sent to the other
            ' program.
            Me.Activate()
            MsgLabel.Text = strMsgStore
            Application.DoEvents()
        End If
    End Sub

    'Perform Flag code Populate
    Private Sub FlagPopulateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlagPopulateButton.Click

        ' nExitCode decides which message the Finally block shows: 0 means no looked-up record was
        ' found, 1 means at least one was saved, 2 means the user declined, 3 is an unexpected
        ' error, 4 and 5 mean the 1000-record cap was hit with or without saves, 6 is a lookup
        ' failure, and 7 keeps the message already set.
        Dim nComplete As Integer = 100
        Dim nEndCtr As Integer = 0
        Dim nExitCode As Integer = 0
        ' Counts records sent to the lookup in this run. It is checked against the cap of 1000
        ' after each record.
        Dim nCtr As Integer = 0

        Dim strChoice As String = ""
        Dim strStartCode As String = ""
        Dim strEndCode As String = ""
        Dim bWarnFlag As Boolean = False
        Dim nStartCode As Integer = 0
        Dim nEndCode As Integer = 0
        Dim nLoaded As Integer = 0
        Dim nWork As Integer = 0
        Dim cWork As Long = 0
        Dim nWork3 As Integer = 0
        Dim bRetry As Boolean = False
        Dim nRetryNum As Integer = 0

        'Reset Progress bar
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100

        ' Clears the shared lookup fields and their boxes so no value from an earlier record or
        ' run is shown or written.
        strCode = ""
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
        ProgressBar1.Value = 0
        ' Reset before the loop so that a Stop click from an earlier run does not add the stopped
        ' notice to this run.
        bStopped = False

        ClearMessages()
        ClearUserFields()


        'Get Basestation DB path
        If bPathSet = False Then
            ' Used only when no path has been set. The path is wrapped in double quotes (Chr(34))
            ' so a folder with spaces still parses as a single data source value.
            SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If

        ' Reset here so that an error left by an earlier run does not block this one. Only the
        ' ValidateCode calls below run before it is read again.
        nCodeError = False
        If FPStartCodeBox.Text <> "" Or FPEndCodeBox.Text <> "" Then
            'Standard start/stop codes found
            If FPStartCodeBox.Text <> "" Then
                ' Codes are upper-cased and written back to their boxes, so the SQL text
                ' comparison and the display both use the same form.
                strStartCode = UCase(FPStartCodeBox.Text)
                FPStartCodeBox.Text = strStartCode
                Call ValidateCode(strStartCode, "Start")
            End If
            If FPEndCodeBox.Text <> "" Then
                strEndCode = UCase(FPEndCodeBox.Text)
                FPEndCodeBox.Text = strEndCode
                Call ValidateCode(strEndCode, "End")
            End If
            If FPStartCodeBox.Text <> "" And FPEndCodeBox.Text <> "" And nCodeError = False Then
                'Range indicated 
                nStartCode = HexToDec(strStartCode)
                nEndCode = HexToDec(strEndCode)
                ' Equal codes pass this check, which allows a one-code range. This exit happens
                ' before DisableButtons, so the buttons are never left disabled.
                If nEndCode < nStartCode Then
                    'Stop Replace Populate
                    MsgLabel.Text = "End Code must be greater than Start Code"
                    Msg2Label.Text = "Flag-Populate Terminated"
                    Exit Sub
                End If
            End If
        End If

        'If codes are valid continue
        If nCodeError = False Then
            Try
                If strStartCode <> "" Or strEndCode <> "" Then
                    ' *****************************************************************
                    'Set up Command Text for select
                    ' *****************************************************************
                    If strStartCode <> "" And strEndCode <> "" Then
                        'Range indicated - Ask User to confirm
                        strChoice = CStr(MsgBox("You have chosen to Flag-Populate entries in your DALTETEC Database between codes " + strStartCode + " and " + strEndCode + ". This operation may take a long time depending on the size of this range and your Internet connection speed. It will completely REPLACE JUST THE OPERATORFLAGFIELD with input from the GAS Database. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate"))
                        ' MsgBox returns a MsgBoxResult, and CStr turns it into its numeric text.
                        ' Because Option Strict is Off, comparing that text with vbYes converts it
                        ' back, so a Yes click matches.
                        If strChoice = vbYes Then
                            ' The codes are bound as text parameters, so SQLite compares ModeS as
                            ' strings. BETWEEN includes both end codes.
                            sqliteSelectCommand1.CommandText = "Select * From Aircraft Where ModeS Between @StartCode and @EndCode"
                            sqliteSelectCommand1.Parameters.Clear()
                            sqliteSelectCommand1.Parameters.AddWithValue("@StartCode", strStartCode)
                            sqliteSelectCommand1.Parameters.AddWithValue("@EndCode", strEndCode)
                        Else
                            'Stop Replace Populate
                            MsgLabel.Text = "Flag-Populate Terminated"
                            ' Exit Sub inside the Try still runs the Finally block, where case 2
                            ' shows the terminated message and clears Msg2Label.
                            nExitCode = 2
                            Exit Sub
                        End If
                    End If
                    If strStartCode <> "" And strEndCode = "" Then
                        'Open Start code - Ask User to confirm
                        strChoice = CStr(MsgBox("You have chosen to Flag-Populate entries in your DALTETEC Database from code " + strStartCode + " to the end of your Database. This operation may take a long time depending on the size of this range and your Internet connection speed. It will completely REPLACE JUST THE OPERATORFLAGFIELD with input from the GAS Database. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate"))
                        If strChoice = vbYes Then
                            sqliteSelectCommand1.CommandText = "Select * From Aircraft Where ModeS >= @StartCode"
                            sqliteSelectCommand1.Parameters.Clear()
                            sqliteSelectCommand1.Parameters.AddWithValue("@StartCode", strStartCode)
                        Else
                            'Stop Replace Populate
                            MsgLabel.Text = "Flag-Populate Terminated"
                            nExitCode = 2
                            Exit Sub
                        End If
                    End If
                    If strStartCode = "" And strEndCode <> "" Then
                        'Open End code - Ask User to confirm
                        strChoice = CStr(MsgBox("You have chosen to Flag-Populate entries in your DALTETEC Database from the start of your database to code " + strEndCode + ". This operation may take a long time depending on the size of this range and your Internet connection speed. It will completely REPLACE JUST THE OPERATORFLAGFIELD with input from the GAS Database. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate"))
                        If strChoice = vbYes Then
                            sqliteSelectCommand1.CommandText = "Select * From Aircraft Where ModeS <= @EndCode"
                            sqliteSelectCommand1.Parameters.Clear()
                            sqliteSelectCommand1.Parameters.AddWithValue("@EndCode", strEndCode)
                        Else
                            'Stop Replace Populate
                            MsgLabel.Text = "Flag-Populate Terminated"
                            nExitCode = 2
                            Exit Sub
                        End If
                    End If
                Else
                    'No start or end codes used
                    strChoice = CStr(MsgBox("You have chosen to Flag-Populate your entire DALTETEC Database. This operation may take a long time depending on the size of your Database and your Internet connection speed. It will completely REPLACE JUST THE OPERATORFLAGFIELD with input from the GAS Database. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Populate"))
                    If strChoice = vbYes Then
                        ' Clearing the parameters removes any left over from an earlier ranged
                        ' run. Without that, the unfiltered query would carry unused bindings.
                        sqliteSelectCommand1.CommandText = "Select * From Aircraft"
                        sqliteSelectCommand1.Parameters.Clear()
                    Else
                        'Stop Replace Populate
                        MsgLabel.Text = "Flag-Populate Terminated"
                        nExitCode = 2
                        Exit Sub
                    End If
                End If

                'Disable input buttons
                DisableButtons()

                ' *****************************************************************
                'Populate Database using selected Code Range 
                ' *****************************************************************

                Try
                    'Re-set DB
                    BaseStation.Clear()
                    ' Clearing BaseStation first means Fill loads only this run's selection,
                    ' instead of adding rows to a table left from a previous run.
                    Try
                        'Load DB according to command selected by User
                        SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                    Catch ex As Exception When Err.Number = 5
                        'Retry loop if RP1 DB unavailable
                        bRetry = True
                        strMsgStore = Msg2Label.Text
                        Msg2Label.Text = "RP1 Database unavailable - Retrying"
                        'Give up if failed after range of retries
                        nRetryNum = 0
                        ' Error 5 is retried with no pause between attempts. With nRetryCount = 3
                        ' there is the first failed Fill plus four more in the loop, and the
                        ' fourth loop failure (nRetryNum 4 > 3) gives up with RP2.
                        Do While bRetry = True
                            Try
                                ' Cleared before each attempt, so both a successful Fill and a
                                ' non-5 error (reported as RP3) end the loop. Only error 5 sets it
                                ' again.
                                bRetry = False
                                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                            Catch exRetry As System.Exception When Err.Number = 5
                                bRetry = True
                                nRetryNum = nRetryNum + 1
                                ' Giving up does not end the handler. The row count below then
                                ' reflects whatever Fill managed to load, which may be none.
                                If nRetryNum > nRetryCount Then
                                    MsgLabel.Text = "RP2 DB Read failed - Database unavailable"
                                    Exit Do
                                End If
                            Catch exRetry As System.Exception
                                'Unexpected error, display
                                MsgLabel.Text = "RP3 Read Error " & CStr(Err.Number) & " " & Err.Description
                            End Try
                        Loop
                    End Try
                    'Get number of rows in Aircraft table
                    nLoaded = BaseStation.Aircraft.Rows.Count
                    'Get first row from DB
                    AircraftRow = GetRow()
                Catch
                    ' Reached when anything in the load steps throws, including GetRow. Exit code
                    ' 7 has no case in the Finally block, so this message stays, and the Exit Sub
                    ' skips the progress bar and stopped notice at the end.
                    MsgLabel.Text = "The DALTETEC Database has no records to populate within the specified range"
                    nExitCode = 7
                    EnableButtons()
                    Exit Sub
                End Try

                ' Set just before the loop so that a Stop click, which clears it, is seen at the
                ' top of the next iteration. DoEvents at the end of each pass lets that click be
                ' handled.
                bAutoControl = True
                ' If the table is empty the body never runs and nWork stays at 1. After a full
                ' pass it is nLoaded + 1, which is why the closing messages show nWork - 1. For
                ' example, 250 rows leave 251, and "Records processed 250" is shown.
                For nWork = 1 To nLoaded
                    'End if Stop button pressed
                    If bAutoControl = False Then
                        Exit For
                    End If
                    ' nComplete only grows in steps of 100 ahead of nWork. Neither it nor anything
                    ' else here moves the progress bar during the loop.
                    If nWork > nComplete Then
                        nComplete = nWork + 100
                    End If
                    Try
                        ' strCode is the shared input for EncCode and GetGASData. The code after
                        ' them reads bGASFail, strRegistration and strICAOOperator, so those
                        ' fields carry the lookup result back.
                        strCode = CStr(AircraftRow.Item("ModeS"))
                        nCtr = nCtr + 1
                        EncCode()
                        GetGASData()
                        ' The flag is cleared before leaving so that the next run does not stop at
                        ' once. Case 6 then reports the code that failed.
                        If bGASFail = True Then
                            bGASFail = False
                            nExitCode = 6
                            Exit For
                        End If
                        'Only update if aircraft is found on the GAS Database
                        If strRegistration <> "Not Found" Then
                            ' The row is fetched again before editing so the change goes to the
                            ' row the binding source is on now.
                            AircraftRow = GetRow()
                            ' An empty operator leaves the existing flag code as it is. bWarnFlag
                            ' notes that something was written, so that only real writes are
                            ' counted in nEndCtr.
                            If strICAOOperator <> "" Then
                                bWarnFlag = True
                                AircraftRow.Item("OperatorFlagCode") = strICAOOperator
                            End If
                            'Do Database Update
                            Try
                                ' Update saves every pending change in the table, which here is
                                ' the row just edited. It runs even when no flag was written, in
                                ' which case nothing is pending.
                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                            Catch ex As Exception When Err.Number = 5
                                'Retry loop if Database unavailable
                                bRetry = True
                                strMsgStore = Msg2Label.Text
                                Msg2Label.Text = "RP4 Database unavailable - Retrying"
                                'Give up if failed after range of retries
                                nRetryNum = 0
                                ' Error 5 repeats the update until nRetryNum passes nRetryCount.
                                ' A save that still fails, or any other error, ends the run at
                                ' RP7.
                                Do While bRetry = True
                                    Try
                                        bRetry = False
                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                    Catch exRetry As System.Exception When Err.Number = 5
                                        bRetry = True
                                        nRetryNum = nRetryNum + 1
                                        If nRetryNum > nRetryCount Then
                                            MsgLabel.Text = "RP5 DB Update failed - Database unavailable"
                                            Throw
                                        End If
                                    Catch exRetry As System.Exception
                                        'Unexpected error, display
                                        MsgLabel.Text = "RP6 Update Error " & CStr(Err.Number) & " " & Err.Description
                                        Throw
                                    End Try
                                Loop

                            End Try
                            Application.DoEvents()

                            ' Set after any record is found in the lookup, whether or not a flag
                            ' was written. It is what separates outcome 4 from 5 at the cap and 1
                            ' from 0 at the end.
                            nExitCode = 1
                            'Increment Flag-Populated count if a flag code was written
                            If bWarnFlag = True Then
                                nEndCtr = nEndCtr + 1
                                bWarnFlag = False
                            End If
                            'Display current row being updated
                            Msg2Label.Text = "Last Code updated " & strCode & "  Records Flag-Populated so far " & nEndCtr
                        End If
                    Catch
                        ' Exiting here still runs the outer Finally, which keeps this message
                        ' for exit code 7.
                        MsgLabel.Text = "RP7 Re-Populating Code " & strCode & " failed"
                        nExitCode = 7
                        EnableButtons()
                        Exit Sub
                    End Try
                    'Get next row from Aircraft table
                    AircraftBindingSource.MoveNext()
                    ' GetRow is called after MoveNext so the next iteration's strCode comes from
                    ' the next position in the binding source.
                    AircraftRow = GetRow()
                    ' nCtr goes up before each lookup, so the cap triggers after the 1001st
                    ' record. Exit code 4 is used if any record was found, 5 if none was.
                    If nCtr > 1000 Then
                        If nExitCode = 1 Then
                            nExitCode = 4
                            Exit For
                        Else
                            nExitCode = 5
                            Exit For
                        End If
                    End If
                    'Display current row being updated
                    MsgLabel.Text = "Records processed so far " & nWork
                    ' Processes waiting UI events, including Stop clicks and label repaints, once
                    ' per record. Without this, the form would freeze and the stop flag would
                    ' never change mid-run.
                    Application.DoEvents()
                Next
            Catch
                ' Catches errors outside the inner Try blocks, such as in MoveNext or GetRow
                ' between records. Case 3 then shows Err.Number and Err.Description.
                nExitCode = 3
            Finally
                'Display warning or error if Flag-Populate completed/terminated early
                Msg2Label.Text = ""
                ' The Finally always runs, so the labels shown at the end come from nExitCode. Exit
                ' code 7 has no case, so the message set just before that exit stays.
                Select Case nExitCode
                    ' Outcome 0 means the loop ran without any record being found by the lookup,
                    ' so nEndCtr is still 0.
                    Case 0
                        'End of DB reached
                        Select Case nWork
                            Case Is < 1
                                'Aircraft table is empty - can not auto re-populate
                                MsgLabel.Text = "No Records processed"
                            Case 1
                                'End of DB reached - one record updated
                                MsgLabel.Text = "Records processed 1"
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nEndCtr & " record"
                                'Basestation Refresh
                                BaseStation_Refresh()
                            ' Reached after a full pass or a Stop. nWork - 1 is the number of
                            ' records handled before the loop left. For example, a Stop seen at
                            ' nWork 40 reports 39.
                            Case Else
                                'End of DB reached
                                MsgLabel.Text = "Records processed " & nWork - 1
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nEndCtr & " records"
                                'Basestation Refresh
                                BaseStation_Refresh()
                        End Select
                    ' After a Stop, nWork points at the record that was not handled, so nWork - 1
                    ' is the processed count. This branch is chosen by the number of flags written
                    ' (nEndCtr), not by nWork.
                    Case 1
                        'Normal successful End of population
                        'Basestation Refresh available
                        If nEndCtr = 1 Then
                            'One record updated
                            MsgLabel.Text = "Records processed 1"
                            Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nEndCtr & " record"
                            'Basestation Refresh
                            BaseStation_Refresh()
                        Else
                            MsgLabel.Text = "Records processed " & nWork - 1
                            Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nEndCtr & " records"
                            'Basestation Refresh
                            BaseStation_Refresh()
                        End If
                    Case 2
                        'Stop Replace Populate
                        MsgLabel.Text = "Flag-Populate Terminated"
                    Case 3
                        'Data / Nonsensical field error
                        MsgLabel.Text = "Error " & CStr(Err.Number) & " " & Err.Description & " - Flag-Populate terminated"
                    ' The record-count lines set in the inner Select are shown first, and then the
                    ' limit notice below replaces Msg2Label.
                    Case 4
                        'Maximum replace populate count reached
                        Select Case nWork
                            Case Is < 1
                                'Aircraft table is empty - can not auto re-populate
                                MsgLabel.Text = "No Records processed"
                            Case 1
                                'One record updated
                                MsgLabel.Text = "Records processed 1"
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nEndCtr & " record"
                                'Basestation Refresh
                                BaseStation_Refresh()
                            Case Else
                                'End of DB reached
                                MsgLabel.Text = "Records processed " & nWork - 1
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nEndCtr & " records"
                                'Basestation Refresh
                                BaseStation_Refresh()
                        End Select

                        ' strCode holds the last ModeS read, so the limit message names the code
                        ' where the run stopped. The shorter text covers the case where no code
                        ' was read.
                        If strCode = "" Then
                            Msg2Label.Text = "Maximum Flag-Populate limit reached."
                            'Basestation Refresh
                            BaseStation_Refresh()
                        Else
                            Msg2Label.Text = "Maximum Flag-Populate limit reached at code " & strCode
                            'Basestation Refresh
                            BaseStation_Refresh()
                        End If
                    ' No refresh is started here, because no lookup found a record to save.
                    Case 5
                        'No updates occurred - DB is unavailable
                        MsgLabel.Text = "No DALTETEC DB records have been updated"
                        If strCode = "" Then
                            Msg2Label.Text = "Maximum Flag-Populate limit reached."
                        Else
                            Msg2Label.Text = "Maximum Flag-Populate limit reached at code " & strCode
                        End If

                    ' Rows saved before the failed lookup stay saved. Only the record at strCode
                    ' and the ones after it are left unchanged.
                    Case 6
                        'Connection failure - DB may be partiallly updated
                        MsgLabel.Text = "Flag-Populate has failed due to connection problem at Code " & strCode
                        Msg2Label.Text = ""

                    Case 99
                        'Print Warning message if Stop button clicked.
                        MsgLabel.Text = "Flag-Populate has been terminated"
                        Msg2Label.Text = ""

                End Select
            End Try
        End If

        ' Set only by the Stop buttons. It is shown next to the outcome message rather than
        ' replacing it.
        If bStopped = True Then
            Msg3Label.Text = "Flag-Populate has been stopped"
        End If
        'Enable input buttons
        EnableButtons()
        'Complete progress bar
        ProgressBar1.Value = ProgressBar1.Maximum

    End Sub
    ''' <summary>
    ''' Clears the same fields as the Re-Populate clear button.
    ''' </summary>
    Private Sub FlagClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlagClearButton.Click
        ClearFields()
    End Sub
    ''' <summary>
    ''' Clearing bAutoControl ends the populate loop at its next check. Re-enabling the buttons
    ''' straight away lets the user start again without waiting for the closing messages.
    ''' </summary>
    Private Sub FlagStopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlagStopButton.Click
        bAutoControl = False
        bStopped = True
        EnableButtons()
    End Sub

#Region "Detritus from below here"
    ''' <summary>
    ''' Sends a POST to a registry page and searches the reply for the __VIEWSTATE marker to get a
    ''' value. It then sends a second POST to a per-registration address built from RegistrationBox.
    ''' </summary>
    Public Sub a()
        Dim WebPage As String
        Dim responseString As String = ""
        Dim reader As StreamReader
        Dim Regname As String
        Dim ValEv As String
        Dim myWebRequest As HttpWebRequest
        Dim myWebResponse As HttpWebResponse
        Dim ResponseStream As Stream = Nothing
        Dim PostData As String = ""
        Dim data() As Byte
        Dim strData As String = ""
        Dim myWebException As WebException
        Dim myException As Exception

        ' Declared as a local here, not taken from any setting.
        WebPage = "http://www.caa.co.uk/application.aspx?catid=60&pagetype=65&appid=1"

        Regname = UCase(RegistrationBox.Text)
        ValEv = ""

        Try

            'Get response to POST method
            myWebRequest = CType(WebRequest.Create(WebPage), HttpWebRequest)
            myWebRequest.KeepAlive = False
            myWebRequest.Method = "POST"
            myWebRequest.ContentType = "application/x-www-form-urlencoded"
            ' The request body is the encoded page address itself, and its byte count sets
            ' ContentLength.
            data = Encoding.UTF8.GetBytes(WebPage)
            myWebRequest.ContentLength = data.Length
            Try
                ResponseStream = myWebRequest.GetRequestStream
                ResponseStream.Write(data, 0, data.Length)
            Finally
                If Not ResponseStream Is Nothing Then
                    ResponseStream.Close()
                End If
            End Try
            myWebResponse = CType(myWebRequest.GetResponse, HttpWebResponse)
            ' The reply is read as ASCII, so any non-ASCII characters in it are not decoded as
            ' sent.
            reader = New StreamReader(myWebResponse.GetResponseStream, Encoding.ASCII)
            responseString = reader.ReadToEnd
            reader.Close()

        Catch myWebException
            MsgLabel.Text = "Lookup Service interrupt occurred"
            Exit Sub
        Catch myException
            Exit Sub
        End Try

        ' A reply containing an "<Error>" tag ends the method before any parsing is done.
        If responseString.Contains("<Error>") Then
            Exit Sub
        End If
        Dim nLen As Integer = 0
        Dim nLoc As Integer = 0
        Dim strPage As String = ""

        nLen = Len(responseString)

        nLoc = responseString.IndexOf("__VIEWSTATE")
        If nLoc > -1 Then
            ' strPage starts at the marker, so nLen below becomes the distance from the marker to
            ' the first quote followed by " />".
            strPage = responseString.Substring(nLoc, nLen - nLoc)
            nLen = strPage.IndexOf("" & Chr(34) & " />")
            ' The slice starts 20 characters past the marker and is nLen - 20 long. For example,
            ' with the marker at 500 and the terminator 60 characters later, it takes
            ' Substring(520, 40).
            ValEv = responseString.Substring(nLoc + 20, nLoc + nLen - (nLoc + 20))


        End If

        ' The upper-cased registration is appended to the address without any escaping.
        WebPage = "http://www.caa.co.uk/application.aspx?catid=60&pagetype=65&appid=1&amp;mode=detailnosummary&amp;fullregmark=" & Regname

        Try

            'Get response to POST method
            myWebRequest = CType(WebRequest.Create(WebPage), HttpWebRequest)
            myWebRequest.KeepAlive = False
            myWebRequest.Method = "POST"
            myWebRequest.ContentType = "application/x-www-form-urlencoded"
            data = Encoding.UTF8.GetBytes(WebPage)
            myWebRequest.ContentLength = data.Length
            Try
                ResponseStream = myWebRequest.GetRequestStream
                ResponseStream.Write(data, 0, data.Length)
            Finally
                If Not ResponseStream Is Nothing Then
                    ResponseStream.Close()
                End If
            End Try
            myWebResponse = CType(myWebRequest.GetResponse, HttpWebResponse)
            reader = New StreamReader(myWebResponse.GetResponseStream, Encoding.ASCII)
            responseString = reader.ReadToEnd
            reader.Close()

        Catch webEx As WebException
            MsgLabel.Text = "Lookup Service interrupt occurred"
        Catch otherEx As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Posts PostString as form data to LookupUrl and returns the reply text. Any exception gives
    ''' the text "Error" instead, and a WebException also sets the status label.
    ''' </summary>
    Private Function PostUrl(ByVal LookupUrl As String, ByVal PostString As String)
        Dim myWebRequest As HttpWebRequest
        Dim myWebResponse As HttpWebResponse
        Dim reader As StreamReader
        Dim strReturn As String = ""
        Dim ResponseStream As Stream = Nothing
        Dim data() As Byte
        Try

            'Get response to POST method
            myWebRequest = CType(WebRequest.Create(LookupUrl), HttpWebRequest)
            myWebRequest.KeepAlive = False
            myWebRequest.Method = "POST"
            myWebRequest.ContentType = "application/x-www-form-urlencoded"
            ' The body is sent as UTF-8 bytes, and ContentLength is the byte count rather than the
            ' character count.
            data = Encoding.UTF8.GetBytes(PostString)
            myWebRequest.ContentLength = data.Length
            Try
                ResponseStream = myWebRequest.GetRequestStream
                ResponseStream.Write(data, 0, data.Length)
            Finally
                If Not ResponseStream Is Nothing Then
                    ResponseStream.Close()
                End If
            End Try
            myWebResponse = CType(myWebRequest.GetResponse, HttpWebResponse)
            reader = New StreamReader(myWebResponse.GetResponseStream, Encoding.ASCII)
            strReturn = reader.ReadToEnd
            reader.Close()
            ' A successful reply whose text is exactly "Error" cannot be told apart from the
            ' failure value returned below.
            Return (strReturn)

        Catch myWebException As WebException
            MsgLabel.Text = "Lookup Service interrupt occurred"
            ' Callers have to check for this text to detect failure, since no exception leaves the
            ' function.
            Return ("Error")
        Catch myException As Exception
            Return ("Error")
        End Try

    End Function
    ''' <summary>
    ''' Posts the registration in a single form field to a registry inquiry page. It returns "Error"
    ''' if the reply has an "&lt;Error&gt;" tag and otherwise shows the raw reply in a message box.
    ''' </summary>
    Function RegLookup(ByVal registration As String)
        Dim responseString As String = ""
        Dim reader As StreamReader
        Dim myWebRequest As HttpWebRequest
        Dim myWebResponse As HttpWebResponse
        Dim ResponseStream As Stream = Nothing
        Dim PostData As String = ""
        Dim data() As Byte
        Dim strData As String = ""
        Dim strCurrPage As String = ""

        ' The form field name is fixed, and registration is appended as it is, without URL
        ' encoding.
        PostData = "_ctl0:_ctl0:MainContent:SideMenuContent:txtbxNNumber=" + registration
        myWebRequest = CType(WebRequest.Create("http://registry.faa.gov/aircraftinquiry/NNum_Inquiry.aspx"), HttpWebRequest)
        myWebRequest.KeepAlive = False
        myWebRequest.Method = "POST"
        myWebRequest.ContentType = "application/x-www-form-urlencoded"
        data = Encoding.UTF8.GetBytes(PostData)
        myWebRequest.ContentLength = data.Length
        Try
            ResponseStream = myWebRequest.GetRequestStream
            ResponseStream.Write(data, 0, data.Length)
        Finally
            If Not ResponseStream Is Nothing Then
                ResponseStream.Close()
            End If
        End Try
        ' No Try surrounds GetResponse, so a network failure raises an exception to the caller
        ' instead of returning "Error".
        myWebResponse = CType(myWebRequest.GetResponse, HttpWebResponse)
        reader = New StreamReader(myWebResponse.GetResponseStream, Encoding.ASCII)
        responseString = reader.ReadToEnd
        reader.Close()

        If responseString.Contains("<Error>") Then
            Return ("Error")
        End If

        ' After showing the reply, the function returns without a Return statement, so the caller
        ' gets Nothing.
        MessageBox.Show(responseString)

    End Function
#End Region

End Class
