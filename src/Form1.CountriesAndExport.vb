' Handlers for a Windows form that work on the Aircraft table of an SQLite database: rewriting the
' ModeSCountry column for every row, deleting every aircraft with a given ICAO type code, and
' exporting every aircraft to a pipe-delimited text file. The rest open dialogs, set session
' flags, stop a populate run or play system sounds. The three database routines use the same
' form-level connection, command, adapter, dataset and AircraftRow, and follow the same order: set
' the connection string unless bPathSet is True, set the select text, fill with retries, then walk
' the rows with GetRow and AircraftBindingSource.MoveNext. Values pass to and from helpers through
' shared fields such as strCode, strRegistration and strCountry, not through arguments.
Imports System.IO
Imports System.Data.SQLite

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens SplitForm modally, so this handler returns only after that dialog closes.
    ''' </summary>
    Private Sub RegistrationICAOTypeCodeSplitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrationICAOTypeCodeSplitToolStripMenuItem.Click
        SplitForm.ShowDialog()
    End Sub

    Private Sub EmptyFieldCorrectionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmptyFieldCorrectionToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Recomputes ModeSCountry for every aircraft row and saves each row as soon as it has been
    ''' changed. Progress is shown in MsgLabel and Msg2Label after each row, and
    ''' Application.DoEvents lets the window repaint during the loop.
    ''' </summary>
    Private Sub ResetCountriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetCountriesToolStripMenuItem.Click
        '
        ' resets the Modes Country field based on CAA/CAO registration and generic hex codes
        '
        Dim nAircraftCount As Integer
        Dim nAircraftIndex As Integer

        Dim nTotalReported As Integer
        Dim strInput As String
        Dim bFailed As Boolean
        Dim nRetries As Integer

        nAircraftCount = 0
        nTotalReported = 0
        nAircraftIndex = 0

        strInput = ""
        bFailed = False
        nRetries = 0
        strCountry = ""
        MsgLabel.Text = ""
        Msg2Label.Text = ""

        ' The connection string is built only when no path has been set elsewhere. The INI
        ' DataBase value is joined straight to BaseStation.sqb, so it must end with a path
        ' separator. For example, C:\DALTETEC\ gives data source="C:\DALTETEC\BaseStation.sqb". The doubled
        ' quotes keep a path containing spaces as one value.
        If bPathSet = False Then
            SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If

        strInput = MsgBox("You have chosen to reset the ModeS Country field for ALL records. This function assumes you are using standard Registration data ONLY in the Registration field. " & _
                        "DO NOT USE THIS FUNCTION IF YOU HAVE DATA OTHER THAN THE REGISTRATION IN THIS FIELD OR ARE NOT USING A '-' SEPARATOR. Please note that there is NO undo for this operation so please ensure a backup has been taken. " & _
                        "Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Reset Countries")

        ' Answering No skips everything below, so the database is neither read nor written.
        If strInput = vbYes Then

            Try
                MsgLabel.Text = "Please wait while the Database is loaded"
                Application.DoEvents()
                ' Clearing the dataset first keeps rows from an earlier fill from being merged
                ' with this load.
                BaseStation.Clear()
                ' Any parameters left on the shared command are not cleared here; this select text
                ' uses none.
                sqliteSelectCommand1.CommandText = "Select * From Aircraft"

                Try
                    SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                Catch When Err.Number = 5
                    ' Errors with Err.Number 5 are treated as a busy database, as the messages
                    ' show. The first failure is followed by up to nRetryCount + 1 more fills.
                    ' With nRetryCount = 3, nRetries reaches 4 on the fifth failed fill, and the
                    ' loop exits with bFailed still True.
                    bFailed = True
                    StoreMessages()
                    Msg2Label.Text = "RC1 Database unavailable - Retrying"
                    nRetries = 0
                    While bFailed
                        Try
                            ' Reset before each attempt, so a fill that succeeds leaves the loop
                            ' with bFailed False.
                            bFailed = False
                            BaseStation.Clear()
                            SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                        Catch When Err.Number = 5
                            bFailed = True
                            nRetries = nRetries + 1
                            If nRetries > nRetryCount Then
                                MsgLabel.Text = "RC2 DB Read failed - Database unavailable"
                                Exit While
                            End If

                        Catch
                            ' A different error leaves bFailed False, so the loop ends after this
                            ' message, and the ReStoreMessages call below then runs.
                            MsgLabel.Text = "RC3 Read Error " & Err.Number & " " & Err.Description
                        End Try
                    End While

                    If bFailed = False Then
                        ReStoreMessages()

                    End If

                Catch
                    MsgLabel.Text = "RC4 Read Error " & Err.Number & " " & Err.Description
                End Try

                ' If every read failed, the count is whatever the table holds at this point, and
                ' the loop below runs that many times.
                nAircraftCount = BaseStation.Aircraft.Rows.Count
                ' The first row is fetched before the loop and each later one after MoveNext. The
                ' loop only counts to nAircraftCount, and the row it handles on each pass is
                ' whatever GetRow returns.
                AircraftRow = GetRow()

            Catch
                MsgLabel.Text = "Error loading Database"
                Exit Sub

            End Try

            Try


                For nAircraftIndex = 1 To nAircraftCount

                    strCode = AircraftRow.Item("ModeS")
                    ' ToString turns a DBNull value into an empty string before NullTest checks
                    ' it. When the test is True, the blank string is stored instead of the raw
                    ' item.
                    If NullTest(AircraftRow.Item("Registration").ToString) Then
                        strRegistration = ""
                    Else
                        strRegistration = AircraftRow.Item("Registration")
                    End If
                    ' GetCountry takes no arguments. It works from the shared strCode and
                    ' strRegistration, and the line below stores strCountry after the call.
                    GetCountry()
                    AircraftRow.Item("ModeSCountry") = strCountry
                    Try
                        ' Each Update sends the table's pending changes. A row saved successfully
                        ' has its changes accepted, so the next call sends only the row edited on
                        ' the next pass.
                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)

                    Catch When Err.Number = 5

                        bFailed = True
                        StoreMessages()
                        Msg2Label.Text = "RC5 Database unavailable - Retrying"
                        nRetries = 0
                        While bFailed
                            Try
                                bFailed = False
                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)

                            Catch When Err.Number = 5
                                bFailed = True
                                nRetries = nRetries + 1
                                If nRetries > nRetryCount Then
                                    MsgLabel.Text = "RC6 DB Update failed - Database unavailable"
                                    ' Throw leaves this Catch block without reaching the RC8
                                    ' handler of the same Try, so it ends at the outer "Error at
                                    ' Code" handler.
                                    Throw
                                End If

                            Catch
                                MsgLabel.Text = "RC7 Update Error " & Err.Number & " " & Err.Description
                                Throw
                            End Try
                        End While

                        If bFailed = False Then
                            ReStoreMessages()
                        End If

                    Catch
                        MsgLabel.Text = "RC8 Update Error " & Err.Number & " " & Err.Description

                    End Try

                    ' Counted even when the update above reported RC8, so the total is rows visited,
                    ' not rows saved. A busy database that does not clear ends the run at RC6.
                    nTotalReported = nTotalReported + 1
                    MsgLabel.Text = "Country field for " & strCode & " changed"
                    Msg2Label.Text = "Record # " & nTotalReported & " of " & nAircraftCount
                    AircraftBindingSource.MoveNext()
                    AircraftRow = GetRow()
                    Application.DoEvents()
                Next

                ' Runs only after every row has been visited; a Throw inside the loop skips it.
                Call LoadCountryHex()
                MsgLabel.Text = "Country code changed for " & nTotalReported & " Records"

            Catch
                ' strCode still holds the ModeS of the row being handled when the failure was
                ' thrown.
                MsgLabel.Text = "Error at Code " & strCode
            End Try


        End If

    End Sub

    Private Sub DeleteAircraftTypesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteAircraftTypesToolStripMenuItem.Click
        BulkDeleteForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Removes every Aircraft row whose ICAOTypeCode equals the upper-cased ICAOBox text, one row
    ''' and one Update at a time. The retry scheme matches the country reset: reads retry on error 5
    ''' and continue if they give up, while failed writes end the run.
    ''' </summary>
    Public Sub DeleteAircraft()
        '
        ' Deletes an ICAO Aircraft Type from DALTETEC Database
        ' Deletes all aircraft of a specific ICAO Type Code and all related Flights
        '
        Dim nAircraftIndex As Integer
        Dim nAircraftCount As Integer
        Dim nTotalReported As Integer = 0
        Dim bWriteFailed As Boolean
        Dim nRetries As Integer
        nAircraftCount = 0
        nTotalReported = 0
        bWriteFailed = False
        nRetries = 0

        ClearMessages()

        If bPathSet = False Then
            SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If

        ' An empty box gives only the prompt at the bottom; no database work is done.
        If Not ICAOBox.Text = "" Then
            Dim strInput As Object

            Try
                ' SQLite compares text case-sensitively by default, so upper-casing lets "a320"
                ' match codes stored as "A320".
                strICAOType = UCase(ICAOBox.Text)

                strInput = MsgBox("This DELETE operation MUST NOT be run whilst BaseStation is running. " & _
                                  "Are you sure you want to DELETE ALL DALTETEC Aircraft data and Flights for ICAO Type " & strICAOType & "?", MsgBoxStyle.YesNo, "DALTETEC DB ICAO Type Delete")

                If strInput = vbYes Then

                    BaseStation.Clear()
                    ' The command object is shared with other routines. Clearing it keeps a value
                    ' left from an earlier call from staying beside the new @ICAOType parameter.
                    sqliteSelectCommand1.Parameters.Clear()
                    ' The parameter keeps the typed code out of the SQL text itself.
                    sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ICAOTypeCode = @ICAOType)"
                    sqliteSelectCommand1.Parameters.AddWithValue("@ICAOType", strICAOType)

                    Try
                        SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                    Catch When Err.Number = 5
                        bWriteFailed = True
                        StoreMessages()
                        Msg2Label.Text = "DI1 Database unavailable - Retrying"
                        nRetries = 0
                        While bWriteFailed
                            Try
                                bWriteFailed = False
                                BaseStation.Clear()
                                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                            Catch When Err.Number = 5
                                bWriteFailed = True
                                nRetries = nRetries + 1
                                If nRetries > nRetryCount Then
                                    MsgLabel.Text = "DI2 DB Read failed - Database unavailable"
                                    ' Unlike the write path, a read that never succeeds just exits
                                    ' the loop, and the delete continues with whatever rows the
                                    ' table holds.
                                    Exit While
                                End If

                            Catch
                                MsgLabel.Text = "DI3 Read Error " & Err.Number & " " & Err.Description
                            End Try
                        End While
                        If bWriteFailed = False Then
                            ReStoreMessages()
                        End If

                    Catch
                        MsgLabel.Text = "DI4 Read Error " & Err.Number & " " & Err.Description

                    End Try

                    ' The count is taken once, before any deletion, so the loop runs exactly that
                    ' many times even as deleted rows leave the table.
                    nAircraftCount = BaseStation.Aircraft.Rows.Count

                    For nAircraftIndex = 1 To nAircraftCount
                        AircraftRow = GetRow()
                        strCode = AircraftRow.Item("ModeS")
                        ' Delete only marks the row; the Update below turns it into a database
                        ' delete. After that succeeds, the row is dropped from the in-memory
                        ' table.
                        AircraftRow.Delete()
                        Try
                            SqLiteDataAdapter1.Update(BaseStation.Aircraft)

                        Catch When Err.Number = 5
                            bWriteFailed = True
                            StoreMessages()
                            Msg2Label.Text = "DI5 Database unavailable - Retrying"
                            nRetries = 0
                            While bWriteFailed
                                Try
                                    bWriteFailed = False
                                    SqLiteDataAdapter1.Update(BaseStation.Aircraft)

                                Catch When Err.Number = 5
                                    bWriteFailed = True
                                    nRetries = nRetries + 1
                                    If nRetries > nRetryCount Then
                                        MsgLabel.Text = "DI6 DB Update failed - Database unavailable"
                                        Throw
                                    End If

                                Catch
                                    MsgLabel.Text = "DI7 Update Error " & Err.Number & " " & Err.Description
                                    Throw
                                End Try
                            End While
                            If bWriteFailed = False Then
                                ReStoreMessages()
                            End If

                        Catch
                            MsgLabel.Text = "DI8 Update Error " & Err.Number & " " & Err.Description

                        End Try

                        ' Reported after the update attempt, also after DI8, so the running count
                        ' covers rows visited. A busy database that does not clear ends the run at DI6.
                        MsgLabel.Text = "Code " & UCase(strCode) & " deleted from the DALTETEC Database"
                        Application.DoEvents()
                        nTotalReported = nTotalReported + 1
                        AircraftBindingSource.MoveNext()
                    Next
                    ' The total counts rows visited, including any reported as DI8.
                    MsgLabel.Text = nTotalReported & " Records " & "deleted for ICAO Type " & strICAOType

                Else
                    MsgLabel.Text = "Delete Cancelled"


                End If

            Catch ex As Exception
                ' Covers DI6 and DI7, which rethrow, and any error before the loop; the code shown
                ' is the last one read.
                MsgLabel.Text = "Delete failed at Code " & UCase(strCode)

            End Try

        Else
            MsgLabel.Text = "Please enter a value for the ICAO Type Code"
        End If
    End Sub

    ''' <summary>
    ''' Writes every aircraft row to a user-chosen text file as one line of seven pipe-separated
    ''' fields. The file is opened as VB file number 6, and each exit path after that closes number
    ''' 6.
    ''' </summary>
    Private Sub ExportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem.Click
        '
        ' https://support.microsoft.com/en-us/kb/83656
        '
        Dim bWriteFailed As Boolean
        Dim nAircraftIndex As Integer
        Dim nAircraftCount As Integer
        Dim strOutput As String = ""
        Dim nTotalReported As Integer = 0
        Dim nCount As Integer
        Dim strDelim As String
        Dim nRetries As Integer
        nAircraftCount = 0
        strDelim = ""
        bWriteFailed = False
        nRetries = 0
        nCount = 0
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ' The maximum is fixed at 20000 while the bar moves one step per row. With 25000 rows the
        ' bar stops at full after row 20000, because Increment does not go past Maximum.
        ProgressBar1.Maximum = 20000

        ClearMessages()
        strDelim = "|"

        Try

            If bPathSet = False Then
                SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
            End If
            SaveFileDialog1.Filter = "Text files (*.txt)|*.TXT"
            ' Cancelling the save dialog leaves before any file is opened.
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            If Not SaveFileDialog1.FileName = "" Then
                ' Output mode creates the file, or empties it if it exists, before the
                ' confirmation below is asked.
                FileOpen(6, SaveFileDialog1.FileName, OpenMode.Output)
            End If
            Dim X As Object
            ' X holds the MsgBox result and is compared with vbYes.
            X = MsgBox("You have chosen to export ALL records. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Export Aircraft")
            If X = vbYes Then

                Try
                    MsgLabel.Text = "Please wait while the Database is loaded"
                    Application.DoEvents()
                    BaseStation.Clear()
                    sqliteSelectCommand1.CommandText = "Select * From Aircraft"

                    Try
                        SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                    Catch When Err.Number = 5
                        bWriteFailed = True
                        StoreMessages()
                        Msg2Label.Text = "EX1 Database unavailable - Retrying"
                        nRetries = 0
                        While bWriteFailed
                            Try
                                bWriteFailed = False
                                BaseStation.Clear()
                                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                            Catch When Err.Number = 5
                                bWriteFailed = True
                                nRetries = nRetries + 1
                                If nRetries > nRetryCount Then
                                    MsgLabel.Text = "EX2 DB Read failed - Database unavailable"
                                    ' This Throw and the ones below go to the "Error loading
                                    ' Database" handler, which closes file 6 and leaves, so no
                                    ' lines are written.
                                    Throw
                                End If

                            Catch
                                MsgLabel.Text = "EX3 Read Error " & Err.Number & " " & Err.Description
                                Throw
                            End Try
                        End While
                        If bWriteFailed = False Then
                            ReStoreMessages()
                        End If

                    Catch
                        MsgLabel.Text = "EX4 Read Error " & Err.Number & " " & Err.Description
                        Throw

                    End Try

                    nAircraftCount = BaseStation.Aircraft.Rows.Count

                Catch
                    MsgLabel.Text = "Error loading Database"
                    FileClose(6)
                    Exit Sub

                End Try

                Try


                    For nAircraftIndex = 1 To nAircraftCount

                        AircraftRow = GetRow()
                        ' ToString turns DBNull columns into empty strings, which the blank checks
                        ' below rely on.
                        strCode = AircraftRow.Item("ModeS").ToString
                        strRegistration = AircraftRow.Item("Registration").ToString
                        strICAOType = AircraftRow.Item("ICAOTypeCode").ToString
                        strType = AircraftRow.Item("Type").ToString
                        strSerialNo = AircraftRow.Item("SerialNo").ToString
                        strOperator = AircraftRow.Item("RegisteredOwners").ToString
                        strICAOOperator = AircraftRow.Item("OperatorFlagCode").ToString

                        MsgLabel.Text = "Writing Record " & nAircraftIndex & " of " & nAircraftCount
                        Application.DoEvents()

                        ProgressBar1.Increment(1)

                        ' Each empty field still gets its delimiter, so every line has six
                        ' separators. A row with ModeS A, Registration B, Type C, RegisteredOwners
                        ' D and OperatorFlagCode E, but no ICAO type or serial number, is written
                        ' as A|B||C||D|E.
                        strOutput = strCode & strDelim

                        If strRegistration = "" Then 'Don't send registration if blank
                            strOutput = strOutput & strDelim
                        Else
                            strOutput = strOutput & strRegistration & strDelim
                        End If

                        If strICAOType = "" Then 'Don't send ICAOTypeCode if blank
                            strOutput = strOutput & strDelim
                        Else
                            strOutput = strOutput & strICAOType & strDelim
                        End If

                        If strType = "" Then 'Don't send Aircraft type if blank
                            strOutput = strOutput & strDelim
                        Else
                            strOutput = strOutput & strType & strDelim
                        End If

                        If strSerialNo = "" Then 'Don't send Serial no. if blank
                            strOutput = strOutput & strDelim
                        Else
                            strOutput = strOutput & strSerialNo & strDelim
                        End If

                        If strOperator = "" Then 'Don't send Registered Owners if blank
                            strOutput = strOutput & strDelim
                        Else
                            strOutput = strOutput & strOperator & strDelim
                        End If

                        ' The last field takes no trailing delimiter, so a blank operator code
                        ' ends the line with the separator after the owners.
                        If strICAOOperator = "" Then 'Don't send ICAO Operator Code if blank
                            strOutput = strOutput
                        Else
                            strOutput = strOutput & strICAOOperator
                        End If

                        ' PrintLine appends a line break after the text, giving one record per
                        ' line.
                        PrintLine(6, strOutput)
                        AircraftBindingSource.MoveNext()
                    Next

                Catch
                    MsgLabel.Text = "Output Text File error " & Err.Number
                    Msg2Label.Text = Err.Description

                Finally
                    ' The Finally block runs after the error handler above, so its count message
                    ' replaces the error text in MsgLabel. It reports nAircraftCount even when the
                    ' loop stopped early, while Msg2Label keeps the error description.
                    ProgressBar1.Value = ProgressBar1.Maximum
                    MsgLabel.Text = nAircraftCount & " Records exported"
                    FileClose(6)
                End Try
            Else
                ' Answering No closes the file that FileOpen already created, and it is left
                ' empty.
                FileClose(6)
            End If

        Catch
            ' Reached for errors not handled inside, such as a failure in FileOpen or the dialogs.
            MsgLabel.Text = "Export failed " & Err.Number
            Msg2Label.Text = Err.Description

        End Try
    End Sub

    ''' <summary>
    ''' The two BSI menu items differ only in the Boolean passed to BSILoad, True here and False
    ''' below.
    ''' </summary>
    Private Sub BSILoadWithGASLookupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSILoadWithGASLookupToolStripMenuItem.Click
        BSILoad(True)
    End Sub

    Private Sub BSILoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSILoadToolStripMenuItem.Click
        BSILoad(False)
    End Sub

    ''' <summary>
    ''' Plays the Hand system sound; PlaySoundPopulated below plays Asterisk instead.
    ''' </summary>
    Public Sub PlaySoundNotSeen()
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
    End Sub

    Public Sub PlaySoundPopulated()
        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
    End Sub

    ''' <summary>
    ''' strSessionType is set before ShowDialog so the value is already there when the modal form
    ''' opens. This file sets "L", "D" or "M" before showing that form.
    ''' </summary>
    Private Sub GenerateLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        strSessionType = "L"
        SessionsManagementForm.ShowDialog()
    End Sub

    Sub Whatsin()
        '
        ' Displays flights populated in current session
        '
        Dim strSessionID As String = ""
        Dim nSessionNo As Double
        Dim strMessage As String = ""
        nSessionNo = 0

        ' And binds tighter than Or, so the test reads as (first altitude from 1 to 4999) Or (last
        ' altitude from 1 to 4999). A first altitude of 0 with a last of 3000 exits.
        If nFirstAltitude > 0 And nFirstAltitude < 5000 Or nLastAltitude > 0 And nLastAltitude < 5000 Then
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Sets the same two flags as StopPopulateButton_Click, then also clears the two lower message
    ''' labels, fills the progress bar and hides the alert and populated controls before buttons are
    ''' enabled again.
    ''' </summary>
    Sub AutoPopReset()
        '
        ' Sets parameters - used by auto populate and periodic populate
        '
        Msg2Label.Text = ""
        Msg3Label.Text = ""
        ProgressBar1.Value = ProgressBar1.Maximum
        bAutoControl = False
        bStopped = True
        AlertBox.Visible = False
        NotSeensLabel.Visible = False
        PopulatedLabel.Visible = False
        PopulatedBox.Visible = False
        EnableButtons()
    End Sub

    ''' <summary>
    ''' Passes "EMail" with two empty strings to EMailLog.
    ''' </summary>
    Private Sub EMailModeSGroupLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMailModeSGroupLogToolStripMenuItem.Click
        EMailLog("EMail", "", "")
    End Sub

    Private Sub DeleteSessionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteSessionsToolStripMenuItem.Click
        ' "D" is the value set before the sessions dialog is opened from the delete item.
        strSessionType = "D"
        SessionsManagementForm.ShowDialog()
    End Sub

    Private Sub EMailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMailToolStripMenuItem.Click
        EMailSetUpForm.ShowDialog()
    End Sub

    Private Sub GenerateModeSGroupLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerateModeSGroupLogToolStripMenuItem.Click
        strSessionType = "M"
        SessionsManagementForm.ShowDialog()
    End Sub

    Sub whatsout()

    End Sub

    Private Sub GatwickLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GatwickLogToolStripMenuItem.Click
        strSessionType = "L"
        SessionsManagementForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clears bAutoControl and sets bStopped without hiding any display controls, unlike
    ''' AutoPopReset.
    ''' </summary>
    Private Sub StopPopulateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopPopulateButton.Click
        bAutoControl = False
        bStopped = True
        EnableButtons()
    End Sub

    ''' <summary>
    ''' Delegates to ClearFields.
    ''' </summary>
    Private Sub ClearPopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearPopButton.Click
        ClearFields()
    End Sub

End Class
