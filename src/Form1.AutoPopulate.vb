' Watches the newest flight of the latest session in the BaseStation SQLite database and, for each
' new aircraft whose Registration or Type is empty, runs a lookup through EncCode and GetGASData
' and writes any found values back into the Aircraft table. StartButton_Click runs the whole
' monitor as one loop on the UI thread, calling Application.DoEvents and Thread.Sleep between
' passes. StopButton_Click only clears the shared bAutoControl flag that the loop tests. Every
' database read or write goes through SqLiteDataAdapter1 into the BaseStation dataset.
' BaseStation.Clear runs before each read, so each table holds only the rows just fetched.
Imports System.Data.SqlClient
Imports System.IO.Stream
Imports System.Console
Imports System.Data.SQLite
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs until bAutoControl turns False, or until a fatal read, lookup or restart condition
    ''' calls AutoPopReset or Exit Sub. Each early Exit Sub skips the summary at the end.
    ''' </summary>
    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click

        '' Purpose:
        '' Event Handler for Auto Update Button which manages continuous update function.
        '' Revision History
        '' 17 Apr 10 Version 1.0
        '' 06 May 10 Version 1.1
        '' 10 Jun 10 Version 1.2
        '' 10 Jun 10 Version 1.3
        '' 16 Feb 11 Version 1.4

        '' Local variables
        Dim nNextCall As Integer = 100
        ' nRecordsPopulated counts aircraft that had at least one column filled. nRecordsProcessed
        ' counts lookups attempted.
        Dim nRecordsPopulated As Integer = 0
        Dim nRecordsProcessed As Integer = 0
        Dim nRestarts As Integer = 0
        Dim strMessage As String
        Dim strDetails As String = ""
        Dim strMsg3 As String = ""
        Dim bPopulated As Boolean = False
        Dim nAircraftCount As Integer = 0
        Dim nAircraftRows As Integer = 0
        Dim nPopulate As Integer = 0
        Dim nFreezeMonitor As Integer = 0
        Dim gFreezeCounter As Long = 0
        Dim gFreezeRef As Long = 0
        Dim bFrozen As Boolean = False

        ' bRetry, nRetries and nLastAircraftID are shared by every retry loop and pass below.
        ' Their state carries from one use to the next.
        Dim bRetry As Boolean
        Dim nLastAircraftID As Long
        Dim nRetries As Integer
        Dim nAircraftSeen As Integer
        Dim bControl As Boolean = True
        Dim nSessionID As Long
        Dim nAircraftID As Long
        Dim bSeen As Boolean
        Dim nFileSize As Integer = 0

        ' With Step 10 and Maximum 100, ten passes fill the bar. The check before each aircraft
        ' query resets it to 0.
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 10

        ' Each lookup field is cleared in two places: the form-level string and its text box.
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

        '' Subroutine to clear messages
        ClearMessages()

        '' Subroutine to clear user fields
        ClearUserFields()

        ' The database path is only rebuilt when bPathSet is False. The ReadIni result gets
        ' BaseStation.sqb appended and is wrapped in double quotes (Chr(34)).
        If bPathSet = False Then
            SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If

        ' The Yes/No answer is kept in a String and compared with vbNo. Any answer other than No
        ' goes on to start monitoring.
        strMessage = MsgBox("Auto-Populate will monitor your live DALTETEC for new entries into your DALTETEC Database. It will check the GAS website for each and fill in known data. You may terminate the monitoring function at any time by clicking Stop. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Auto-Populate")

        If strMessage = vbNo Then
            MsgLabel.Text = "Populate terminated"
            Exit Sub
        End If

        ' StopButton_Click clears this flag. It is the only way the main While ends normally.
        bAutoControl = True '' Set Initial While test condition

        DisableButtons()

        StopButton.Enabled = True

        ' The Not Seen alert list is shown only when bSeenEnabled is set. The same flag later
        ' decides whether alerts are written at all.
        If bSeenEnabled = True Then
            AlertBox.Visible = True
            NotSeensLabel.Visible = True
        Else
            AlertBox.Visible = False
            NotSeensLabel.Visible = False
        End If


        ' DoEvents lets the label repaint before the blocking database work starts.
        Msg3Label.Text = "Auto-Populate is running"
        Application.DoEvents()

        '' Run a query to get the latest session from the Database

        sqliteSelectCommand1.CommandText = "Select * From Sessions ORDER BY SessionID DESC LIMIT 1;"

        ' Reads only the newest session. Its SessionID stays fixed for the whole run, so a session
        ' started later is not followed.
        Try
            BaseStation.Clear()
            SqLiteDataAdapter1.Fill(BaseStation.Sessions)

        Catch ex As Exception
            ' Error number 5 is treated as "database unavailable" and retried at once, with no
            ' delay. After nRetryCount is exceeded, the run stops. For example, with nRetryCount =
            ' 3, the fourth failed retry ends the run. Any other error ends the run straight away.
            If Err.Number = 5 Then
                '' Set up retry loop to get control to user eventually if Database cannot be opened
                bRetry = True
                StoreMessages()
                Msg2Label.Text = "AP21 Database unavailable - Retrying"
                nRetries = 0

                ' bRetry is cleared before each attempt. A success or a non-5 error leaves it
                ' False and ends the loop. Only a number 5 error sets it again.
                While bRetry = True
                    Try
                        bRetry = False
                        BaseStation.Clear()
                        SqLiteDataAdapter1.Fill(BaseStation.Sessions)
                    Catch
                        If Err.Number = 5 Then
                            bRetry = True
                            nRetries = nRetries + 1
                            If nRetries > nRetryCount Then
                                ' Critical failure - Warn and terminate
                                MsgLabel.Text = "AP22 DB Read failed - Database unavailable"
                                AutoPopReset()
                                Exit Sub
                            End If
                        Else
                            MsgLabel.Text = "AP23 Read Error " & Err.Number & " " & Err.Description
                        End If
                    End Try
                End While
                If bRetry = False Then
                    ReStoreMessages()
                End If
            Else
                MsgLabel.Text = "AP24 Read Error " & Err.Number & " " & Err.Description
                AutoPopReset()
                Exit Sub
            End If
        End Try

        ' Without a session there is nothing to watch, so the run resets and returns.
        If BaseStation.Sessions.Rows.Count = 0 Then
            MsgLabel.Text = "AP29 No Session found in the Database"
            AutoPopReset()
            Exit Sub
        End If
        SessionsRow = GetSessionsRow()

        nSessionID = SessionsRow("SessionID")


        '' Main Loop that runs Auto-Populate until terminated

        While bAutoControl

            '' Run a query to get the latest flight from the Database matching session ID
            sqliteSelectCommand1.CommandText = "Select * From Flights Where SessionID = " & nSessionID & " ORDER BY FlightID DESC LIMIT 1;"

            ' The flight read keeps going on a non-5 error. Clear already ran, so Flights is empty
            ' and the pass skips straight to NextPass.
            Try
                BaseStation.Clear()
                SqLiteDataAdapter1.Fill(BaseStation.Flights)
            Catch ex As Exception
                If Err.Number = 5 Then
                    '' Set up retry loop to get control to user eventually if Database cannot be opened
                    bRetry = True
                    StoreMessages()
                    Msg2Label.Text = "AP25 Database unavailable - Retrying"
                    nRetries = 0
                    While bRetry = True
                        Try
                            bRetry = False
                            BaseStation.Clear()
                            SqLiteDataAdapter1.Fill(BaseStation.Flights)
                        Catch
                            If Err.Number = 5 Then
                                bRetry = True
                                nRetries = nRetries + 1
                                If nRetries > nRetryCount Then
                                    ' Critical failure - Warn and terminate
                                    MsgLabel.Text = Err.Number & " " & Err.Description
                                    AutoPopReset()
                                    Exit Sub
                                End If
                            Else
                                MsgLabel.Text = "AP27 Read Error " & Err.Number & " " & Err.Description
                            End If
                        End Try
                    End While
                    ' ReStoreMessages puts back the labels saved by StoreMessages once the retry
                    ' succeeds.
                    If bRetry = False Then
                        ReStoreMessages()
                    End If
                Else
                    MsgLabel.Text = "AP28 Read Error " & Err.Number & " " & Err.Description
                End If
            End Try

            ' Only the newest flight of the session is examined on each pass. If several flights
            ' arrive within one sleep period, only the last is seen. A session with no flight yet
            ' has nothing new: the pass goes straight to its wait.
            If BaseStation.Flights.Rows.Count = 0 Then GoTo NextPass
            ' The flight's values are copied into form-level fields. The nullable numeric columns
            ' are only assigned when NullTest reports a value. A null LastAltitude, LastSquawk or
            ' LastVerticalRate therefore leaves the previous flight's value in place.
            FlightsRow = GetFlightsRow()

            '' Populate the FlightsRow fields with the last flights data
            nAircraftID = FlightsRow("AircraftID")
            strCallSign = FlightsRow("Callsign").ToString
            strLastLat = FlightsRow("LastLat").ToString
            strLastLong = FlightsRow("LastLon").ToString
            strLastTrack = FlightsRow("LastTrack").ToString
            If NullTest(FlightsRow("LastAltitude").ToString) = False Then
                nLastAltitude = FlightsRow("LastAltitude")
            End If
            strLastGroundSpeed = FlightsRow("LastGroundSpeed").ToString

            If NullTest(FlightsRow("LastSquawk").ToString) = False Then
                nLastSquawk = FlightsRow("LastSquawk")
            End If

            If NullTest(FlightsRow("LastVerticalRate").ToString) = False Then
                nVerticalRate = FlightsRow("LastVerticalRate")
            End If
            '' Now check the Aircraft table for record matching AircraftID from current flight

            sqliteSelectCommand1.CommandText = "Select * From Aircraft Where AircraftID = '" & nAircraftID & "';"


            ' Resets the bar once it is full, so PerformStep at the end of the pass starts a new
            ' cycle. For example, at 100 the bar goes to 0 here and then to 10 at the end of the
            ' pass.
            If ProgressBar1.Value >= 99 Then
                ProgressBar1.Value = 0
            End If

            ' On a non-5 error the Aircraft table stays empty after Clear. The pass then shows "No
            ' Unpopulated Records found" and keeps going.
            Try
                ''resync the dataset
                BaseStation.Clear()
                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

            Catch ex As Exception
                If Err.Number = 5 Then

                    '' Set up retry loop to get control to user eventually if Database cannot be opened
                    bRetry = True
                    StoreMessages()
                    Msg2Label.Text = "AP1 Database unavailable - Retrying"

                    nRetries = 0
                    While bRetry = True
                        Try
                            bRetry = False
                            BaseStation.Clear()
                            SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                        Catch
                            If Err.Number = 5 Then
                                bRetry = True
                                nRetries = nRetries + 1
                                If nRetries > nRetryCount Then
                                    ' Critical failure - Warn and terminate
                                    MsgLabel.Text = "AP2 DB Read failed - Database unavailable"
                                    AutoPopReset()
                                    Exit Sub
                                End If
                            Else
                                MsgLabel.Text = "AP3 Read Error " & Err.Number & " " & Err.Description
                            End If
                        End Try
                    End While
                    If bRetry = False Then
                        ReStoreMessages()
                    End If
                Else
                    MsgLabel.Text = "AP4 Read Error " & Err.Number & " " & Err.Description
                End If
            End Try

            nAircraftRows = BaseStation.Aircraft.Rows.Count

            ' The query matches one AircraftID, so GetRow works on the row just fetched.
            If nAircraftRows > 0 Then

                AircraftRow = GetRow()

                strRegistration = AircraftRow("Registration").ToString

                ' An empty ModeSCountry becomes "". That lets the later check call GetCountry.
                If NullTest(AircraftRow("ModeSCountry").ToString) Then
                    strCountry = ""
                Else
                    strCountry = AircraftRow("ModeSCountry").ToString
                End If

                ' Any exception from here through the lookup and the write-back is caught at AP20.
                ' It stops the monitor without the summary.
                Try

                    '' New Aircraft Record detected
                    If AircraftRow("AircraftID") <> nLastAircraftID Then

                        ' A new aircraft is counted only when its ID differs from the one handled
                        ' on the last pass. The same aircraft seen on pass after pass is processed
                        ' once. nLastAircraftID starts at 0.
                        nAircraftSeen = nAircraftSeen + 1
                        MsgLabel.Text = "Last Code received " & AircraftRow("ModeS")
                        Application.DoEvents()

                        ' The ID is recorded before the lookup. If the lookup fails, the same
                        ' aircraft is not looked up again while it stays the newest flight.
                        nLastAircraftID = AircraftRow("AircraftID")

                        ' Check if this is a Not Seen Aircraft
                        Select Case strSeenFieldName
                            ' strSeenFieldName picks which boolean Aircraft column counts as
                            ' "seen". Any other value leaves bSeen False, so with alerts enabled
                            ' every new aircraft is listed.
                            Case "Interested"
                                If AircraftRow("Interested") Then
                                    bSeen = True
                                Else
                                    bSeen = False
                                End If
                            Case "UserBool1"
                                If AircraftRow("UserBool1") Then
                                    bSeen = True
                                Else
                                    bSeen = False
                                End If
                            Case "UserBool2"
                                If AircraftRow("UserBool2") Then
                                    bSeen = True
                                Else
                                    bSeen = False
                                End If
                            Case "UserBool3"
                                If AircraftRow("UserBool3") Then
                                    bSeen = True
                                Else
                                    bSeen = False
                                End If
                            Case Else
                                bSeen = False
                        End Select

                        If bSeenEnabled = True AndAlso bSeen = False Then
                            If bSoundSelect = True Then
                                PlaySoundNotSeen()
                            End If

                            ' Each new entry is prepended, so the newest alert sits at the top.
                            AlertBox.Text = AircraftRow("ModeS") & "  " & AircraftRow("Registration") & vbTab & AircraftRow("ICAOTypeCode") & vbCrLf & AlertBox.Text

                            Application.DoEvents()
                        End If

                        ' A lookup is made only when Registration or Type is empty. Complete records
                        ' are still counted in nAircraftSeen and checked for the Not Seen alert.
                        If NullTest(AircraftRow("Registration").ToString) OrElse NullTest(AircraftRow("Type").ToString) Then
                            ' RestartTimer is enabled before each lookup.
                            RestartTimer.Enabled = True
                            ' EncCode and GetGASData take no arguments. They run in this order
                            ' after strCode is set. After them the code reads bGASFail and the
                            ' form-level strRegistration, strICAOType, strType, strSerialNo,
                            ' strOperator and strICAOOperator as the result.
                            strCode = AircraftRow("ModeS")

                            nRecordsProcessed = nRecordsProcessed + 1

                            EncCode()

                            GetGASData()


                            If bGASFail = False Then
                                ''new code to initiate the retry cycle unpopulated record found
                                nRestarts = 0

                                ' "Not Found" sends the aircraft to the Unknowns list instead, and
                                ' nothing is written to the database.
                                If strRegistration <> "Not Found" Then

                                    ' Each column is filled only when it is empty in the database
                                    ' and the lookup gave a non-empty value. Existing data is
                                    ' never overwritten.
                                    If NullTest(AircraftRow("Registration").ToString) And strRegistration <> "" Then
                                        bPopulated = True
                                        AircraftRow("Registration") = strRegistration
                                    End If

                                    ' ModeSCountry is always written back. It is either the value
                                    ' already read or what GetCountry leaves in strCountry when it
                                    ' was blank.
                                    If NullTest(strCountry) Or strCountry = "" Then
                                        GetCountry()
                                    End If

                                    AircraftRow("ModeSCountry") = strCountry

                                    If NullTest(AircraftRow("ICAOTypeCode").ToString) And strICAOType <> "" Then
                                        bPopulated = True
                                        AircraftRow("ICAOTypeCode") = strICAOType
                                    End If

                                    ' A Type value containing "Tie-up" is never stored.
                                    If strType <> "" AndAlso strType.IndexOf("Tie-up") < 0 Then
                                        If NullTest(AircraftRow("Type").ToString) And strType <> "" Then
                                            bPopulated = True
                                            AircraftRow("Type") = strType
                                        End If
                                    End If

                                    If NullTest(AircraftRow("SerialNo").ToString) And strSerialNo <> "" Then
                                        bPopulated = True
                                        AircraftRow("SerialNo") = strSerialNo
                                    End If

                                    If NullTest(AircraftRow("RegisteredOwners").ToString) And strOperator <> "" Then
                                        bPopulated = True
                                        AircraftRow("RegisteredOwners") = strOperator
                                    End If

                                    If NullTest(AircraftRow("OperatorFlagCode").ToString) And strICAOOperator <> "" Then
                                        bPopulated = True
                                        AircraftRow("OperatorFlagCode") = strICAOOperator
                                    End If

                                    ' LastModified changes only when at least one lookup column
                                    ' was filled. The ModeSCountry write alone does not set it.
                                    If bPopulated = True Then
                                        AircraftRow("LastModified") = Date.Now
                                    End If

                                    Try

                                        ' Update writes the changed row through the adapter's
                                        ' commands.
                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)

                                    Catch ex As Exception
                                        If Err.Number = 5 Then
                                            '' Set up retry loop to get control to user eventually if Database cannot be opened
                                            bRetry = True
                                            StoreMessages()
                                            Msg2Label.Text = "AP5 Database unavailable - Retrying"
                                            nRetries = 0

                                            While bRetry = True
                                                Try
                                                    bRetry = False
                                                    SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                                Catch
                                                    If Err.Number = 5 Then
                                                        bRetry = True
                                                        nRetries = nRetries + 1
                                                        If nRetries > nRetryCount Then
                                                            ' Critical failure - Warn and terminate
                                                            MsgLabel.Text = "AP6 DB Update failed - Database unavailable"

                                                            ' Once update retries are exhausted, the loop exits
                                                            ' with bRetry still True. The saved messages are not
                                                            ' restored, and the monitor keeps running instead of
                                                            ' stopping as read failures do.
                                                            Exit While
                                                        End If
                                                    Else
                                                        MsgLabel.Text = "AP7 Update Error " & Err.Number & " " & Err.Description
                                                    End If
                                                End Try
                                            End While
                                            If bRetry = False Then
                                                ReStoreMessages()
                                            End If
                                        Else
                                            MsgLabel.Text = "AP8 Update Error " & Err.Number & " " & Err.Description
                                        End If
                                    End Try
                                    ' nPopulate becomes 1 as soon as any aircraft reaches the
                                    ' write stage, even if nothing was changed. It chooses the
                                    ' summary wording after the loop.
                                    nPopulate = 1

                                    If bPopulated = True Then

                                        nRecordsPopulated = nRecordsPopulated + 1

                                        ' bPopulated is reset here so the next aircraft starts
                                        ' from False.
                                        bPopulated = False

                                        PopulatedLabel.Visible = True
                                        PopulatedBox.Visible = True
                                        ' Newest populated record first, with the Mode S code,
                                        ' registration and ICAO type separated by tabs.
                                        PopulatedBox.Text = strCode & vbTab & strRegistration & vbTab & strICAOType & vbCrLf & PopulatedBox.Text

                                        Application.DoEvents()

                                        BaseStation_Refresh()
                                    End If
                                    Msg2Label.Text = "Last Populate attempt " & strCode & "  Records populated so far " & nRecordsPopulated

                                    BaseStation_Refresh()

                                Else
                                    UnknownsLabel.Visible = True
                                    UnknownsBox.Visible = True

                                    UnknownsBox.Text = strCode & vbTab & strRegistration & vbTab & strICAOType & vbCrLf & UnknownsBox.Text

                                    Application.DoEvents()

                                End If

                                ' The sound plays after every successful lookup, both found and
                                ' "Not Found".
                                If bSoundSelect = True Then
                                    PlaySoundPopulated()
                                End If

                                Msg3Label.Text = ""
                            Else
                                ' bGASFail is cleared so the next lookup starts from a fresh
                                ' state.
                                bGASFail = False
                                MsgLabel.Text = "AP13 Website retrieval error - check connection " & Err.Description
                                Msg2Label.Text = "Last Record processed " & strCode
                                ' nRestarts counts consecutive failed lookups. It stops at the
                                ' twelfth, when nRestarts has reached 11. Stopping here skips the
                                ' summary.
                                If nRestarts > 10 Then
                                    bAutoControl = False
                                    bStopped = True
                                    EnableButtons()
                                    RestartTimer.Enabled = False
                                    Msg3Label.Text = "Auto-Populate stopped after 10 restart attempts"
                                    Exit Sub
                                Else
                                    Msg3Label.Text = "Auto-Populate restarting"
                                    nRestarts = nRestarts + 1
                                    RestartTimer.Start()

                                End If
                            End If

                        End If

                    End If


                Catch ex As Exception
                    ' Any unexpected error in the aircraft handling ends the monitor and restores
                    ' the buttons.
                    MsgLabel.Text = "AP20 Error in GAS Lookup Routine " & Err.Number
                    Msg2Label.Text = Err.Description
                    Msg3Label.Text = "Auto-Populate Stopped"
                    bAutoControl = False
                    bStopped = True
                    EnableButtons()
                    Exit Sub

                End Try
            Else
                ' Reached when no Aircraft row came back, including after a failed read.
                MsgLabel.Text = "No Unpopulated Records found"
                Msg2Label.Text = ""
                Msg3Label.Text = "Auto-Populate continuing"
            End If

' Both the empty-session case and the normal pass end here. Sleep blocks the UI thread for
' nSleepPeriod milliseconds, so a Stop click is only handled by the DoEvents call that follows.
NextPass:
            If bAutoControl = True Then
                System.Threading.Thread.Sleep(nSleepPeriod)
            End If

            ' PerformStep does not pass Maximum. The reset before the aircraft query restarts the
            ' bar.
            ProgressBar1.PerformStep()

            Application.DoEvents()

        End While

        Msg2Label.Text = ""

        ' The summary is built only when the loop ended through Stop. "Records processed" uses
        ' nAircraftSeen, the count of new aircraft IDs, not the count of lookups.
        Select Case nPopulate
            Case 0
                If nAircraftSeen < 1 Then
                    MsgLabel.Text = "Records processed 0"
                Else
                    MsgLabel.Text = "Records processed " & nAircraftSeen
                End If
                Msg2Label.Text = "No DALTETEC DB records have been updated"
            Case 1
                If nRecordsPopulated = 1 Then
                    MsgLabel.Text = "Records processed " & nAircraftSeen
                    Msg2Label.Text = "Details from the Gatwick Aviation Society Website added to the DALTETEC DB for " & nRecordsPopulated & " record"
                Else
                    MsgLabel.Text = "Records processed " & nAircraftSeen
                    Msg2Label.Text = "Details from the Gatwick Aviation Society Website added to the DALTETEC DB for " & nRecordsPopulated & " records"
                End If
        End Select

        ' bAutoControl is set back to True once the summary is shown.
        bAutoControl = True

        Msg3Label.Text = ""
        ' The bar is shown full to mark that the run has ended.
        ProgressBar1.Value = ProgressBar1.Maximum

    End Sub


    ''' <summary>
    ''' Only sets the flag. The loop in StartButton_Click sees it at the next While test, after
    ''' its current pass completes, because both run on the UI thread.
    ''' </summary>
    Private Sub StopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopButton.Click

        '' End the Auto-Populate loop
        bAutoControl = False

        ' bStopped is set together with the flag. It is the same pair set when the loop stops
        ' itself on repeated lookup failures or on an AP20 error.
        bStopped = True
        ' Fields are cleared and buttons re-enabled at once, while the loop may still be finishing
        ' its current pass.
        ClearFields()
        EnableButtons()

    End Sub

    ''' <summary>
    ''' Opens UserFieldSetUpForm modally, which blocks this form until the dialog closes.
    ''' </summary>
    Private Sub SetUpUserFieldsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        UserFieldSetUpForm.ShowDialog()

    End Sub

End Class
