' Re-populates rows of the Aircraft table in the DALTETEC SQLite database with details looked up
' from the GAS source, over an optional range of ModeS codes taken from two text boxes. The click
' handler validates the range, asks for confirmation while building a matching select command,
' fills BaseStation.Aircraft, and then walks the rows. For each row it calls EncCode and
' GetGASData, copies every non-empty result field into the row, and saves it. Form-level fields
' such as strCode, strRegistration and bGASFail carry each lookup's input and output between these
' calls. nRetCode records how the run ended and picks the summary shown in the Finally block; a
' run stops after 1001 records, after 75 consecutive code steps, or on a GAS failure.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Database calls that fail with Err.Number 5 are retried until nRetryCounter passes
    ''' nRetryCount. A failed read leaves the table as it is. A failed save throws into the per-row
    ''' Catch, which ends the run.
    ''' </summary>
    Private Sub RePopulateButton_Click(sender As System.Object, e As System.EventArgs) Handles RePopulateButton.Click
        ' Routine to Re-Populate DALTETEC DB

        ' nCodeError  False = No Code range error
        ' True = Code range error

        ' bAutoControl - Run Re-Populate with no pauses for Warnings

        'nRetryCount - No of times to re-try a Database operation that fails because the Database is in Use by another operation

        ' bStopped - Manual intervention to stop the Re-populate

        ' Outline Operation
        ' 1. Take the Code range selected by the Client for refresh. If none, set the range to the start/end of the Database
        ' 2. Warn the Client of the operation being performed and possible time delay to completion
        'If GAS website is unavailable, inform Client.
        ' 3. Perform the Operation -  Read the Code in order from the Range supplied

        Dim strYesNo As String
        ' Either code stays Nothing when its box is empty, and VB treats Nothing as equal to "" in
        ' the comparisons below.
        Dim strEndCode, strStartCode As String
        ' Numeric value of the current row's code; at the start of each pass it is copied to
        ' lCodeStored so the next code can be compared with the one before it.
        Dim lCodeFromGAS As Long
        ' x is the loop index and is also read after the loop. nRPDB counts rows that had at least
        ' one field replaced, while nRecordsProcessed counts every row the loop reached.
        Dim nRPDB, x, nRecordsProcessed, nRetCode, nRPEndCode, nRPStartCode As Integer

        Dim lCodeStored As Long
        Dim nMaxCode As Integer
        ' Length of the current run of codes that each go up by exactly one from the previous
        ' code; it goes back to 0 on any gap.
        Dim lCodeCount As Long
        Dim bUpdate, bRetry As Boolean
        Dim nRetryCounter As Integer
        Dim nNotifyProgress As Integer = 100

        ' The shared lookup fields and their boxes are blanked so that no value from an earlier
        ' lookup can be written into the first row of this run.
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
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
        bStopped = False

        ClearMessages()
        ClearUserFields()

        If bPathSet = False Then
            ' When no path has been set, the connection string is built from the DataBase entry of
            ' the ini file plus the file name. The whole path is wrapped in double quotes
            ' (Chr(34)) so that spaces in it are kept.
            SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If

        ' Validate Code Entry 
        nCodeError = False
        If RPStartCodeBox.Text <> "" Or RPEndCodeBox.Text <> "" Then
            If RPStartCodeBox.Text <> "" Then
                strStartCode = UCase(RPStartCodeBox.Text)
                RPStartCodeBox.Text = strStartCode
                ValidateCode(strStartCode, "Start")
            End If
            If RPEndCodeBox.Text <> "" Then
                strEndCode = UCase(RPEndCodeBox.Text)
                RPEndCodeBox.Text = strEndCode
                ValidateCode(strEndCode, "End")
            End If

            If RPStartCodeBox.Text <> "" And RPEndCodeBox.Text <> "" And nCodeError = False Then
                ' Both codes are converted by HexToDec and compared as integers. This check runs
                ' only when both boxes are filled, so a single bound is never checked. The Exit
                ' Sub below is outside the Try, so DisableButtons has not yet run and no summary
                ' is shown.
                nRPStartCode = CInt(HexToDec(strStartCode))
                nRPEndCode = CInt(HexToDec(strEndCode))
                If nRPEndCode < nRPStartCode Then
                    MsgLabel.Text = "End Code must be greater than Start Code"
                    Msg2Label.Text = "Re-Populate Terminated"
                    Exit Sub
                End If
            End If
        End If

        If nCodeError = False Then

            Try
                ' Check for range setting
                    If strStartCode <> "" And strEndCode <> "" Then
                        strYesNo = MsgBox("You have chosen to Re-Populate entries in your DALTETEC Database between codes " & strStartCode & " and " & strEndCode & ". This operation may take a long time depending on the size of this range and your Internet connection speed. It will completely REPLACE all the major fields with input from the GAS Database. Are you sure you wish to proceed?", MsgBoxStyle.YesNo,
                     "Populate")
                        If strYesNo = vbYes Then
                            sqliteSelectCommand1.Parameters.Clear()
                            sqliteSelectCommand1.Parameters.AddWithValue("@StartCode", strStartCode)
                            sqliteSelectCommand1.Parameters.AddWithValue("@EndCode", strEndCode)
                            ' Between is evaluated on the ModeS column itself as the database
                            ' stores it, not on the integers compared above.
                            sqliteSelectCommand1.CommandText = "Select * From Aircraft Where ModeS Between @StartCode and @EndCode"
                        Else
                            nRetCode = 2
                            Exit Sub
                        End If
                    End If
                    If strStartCode <> "" And strEndCode = "" Then
                        strYesNo = MsgBox("You have chosen to Re-Populate entries in your DALTETEC Database from code " & strStartCode & " to the end of your Database. This operation may take a long time depending on the size of this range and your Internet connection speed. It will completely REPLACE all the major fields with input from the GAS Database. Are you sure you wish to proceed?", MsgBoxStyle.YesNo,
                     "Populate")
                        If strYesNo = vbYes Then
                            sqliteSelectCommand1.Parameters.Clear()
                            sqliteSelectCommand1.Parameters.AddWithValue("@StartCode", strStartCode)
                            sqliteSelectCommand1.CommandText = "Select * From Aircraft Where ModeS >= @StartCode"
                        Else
                            nRetCode = 2
                            Exit Sub
                        End If

                    End If
                    If strStartCode = "" And strEndCode <> "" Then
                        strYesNo = MsgBox("You have chosen to Re-Populate entries in your DALTETEC Database from the start of your database to code " & strEndCode & ". This operation may take a long time depending on the size of this range and your Internet connection speed. It will completely REPLACE all the major fields with input from the GAS Database. Are you sure you wish to proceed?", MsgBoxStyle.YesNo,
                     "Populate")
                        If strYesNo = vbYes Then
                            sqliteSelectCommand1.Parameters.Clear()
                            sqliteSelectCommand1.Parameters.AddWithValue("@EndCode", strEndCode)
                            sqliteSelectCommand1.CommandText = "Select * From Aircraft Where ModeS <= @EndCode"
                        Else
                            nRetCode = 2
                            Exit Sub
                        End If
                    End If
                    If strStartCode = "" And strEndCode = "" Then
                        strYesNo = MsgBox("You have chosen to Re-Populate your entire DALTETEC Database. This operation may take a long time depending on the size of your Database and your Internet connection speed. It will completely REPLACE all the major fields with input from the GAS Database. Are you sure you wish to proceed?", MsgBoxStyle.YesNo,
                     "Populate")
                        If strYesNo = vbYes Then
                            ' With no bounds the whole Aircraft table is selected.
                            sqliteSelectCommand1.CommandText = "Select * From Aircraft"
                        Else
                            nRetCode = 2
                            Exit Sub
                        End If
                    End If



                ' Fetch Base Station records in code order 
                ' Loop through each Code (EncCode)
                ' if record exists in Base Station, get Base Station record index


                DisableButtons()

                Try
                    ' The dataset is cleared before the fill so that rows from a previous run
                    ' cannot be walked or saved again.
                    BaseStation.Clear()
                    Try
                        SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                    Catch When Err.Number = 5
                        bRetry = True
                        strMsgStore = Msg2Label.Text
                        Msg2Label.Text = "RP1 Database unavailable - Retrying"
                        nRetryCounter = 0
                        While bRetry = True
                            Try
                                bRetry = False
                                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                            Catch When Err.Number = 5
                                bRetry = True
                                nRetryCounter += 1
                                If nRetryCounter > nRetryCount Then
                                    MsgLabel.Text = "RP2 DB Read failed - Database unavailable"
                                    Exit While
                                End If
                            Catch
                                MsgLabel.Text = "RP3 Read Error " & Err.Number & " " & Err.Description
                            End Try
                        End While
                    End Try
                    ' Any exception in this block, including one from GetRow, ends the run with
                    ' the "no records" message. nRetCode 7 keeps that message in place.
                    nMaxCode = BaseStation.Aircraft.Rows.Count
                    AircraftRow = GetRow()
                Catch
                    MsgLabel.Text = "The DALTETEC Database has no records to populate within the specified range"
                    nRetCode = 7 ' No records, keep message
                    EnableButtons()
                    Exit Sub
                End Try

                ' The flag is set just before the loop and checked at the top of each pass. The
                ' loop stops at the first pass that reads False, and Application.DoEvents lets
                ' other handlers run between passes.
                bAutoControl = True
                For x = 1 To nMaxCode
                    If bAutoControl = False Then
                        Exit For
                    End If
                    If x > nNotifyProgress Then
                        nNotifyProgress = x + 100
                    End If

                    Try
                        ' A country that NullTest flags is treated as empty, so that GetCountry
                        ' can fill it in further down.
                        strCode = AircraftRow.Item("ModeS")
                        If NullTest(AircraftRow.Item("ModeSCountry").ToString) Then
                            strCountry = ""
                        Else
                            strCountry = AircraftRow.Item("ModeSCountry").ToString
                        End If

                        ' A run of more than 74 one-step increases ends the loop with nRetCode 99.
                        ' For example, codes with values 100, 101 … 175 raise lCodeCount to 75 at
                        ' the 76th code. On the first row lCodeStored is 0, so the count grows
                        ' only if that code's value is 1.
                        lCodeStored = lCodeFromGAS
                        lCodeFromGAS = HexToDec(strCode)
                        If (lCodeStored + 1) = lCodeFromGAS Then
                            lCodeCount += 1
                            If lCodeCount > 74 Then
                                nRetCode = 99
                                Exit For
                            End If
                        Else
                            lCodeCount = 0
                        End If

                        ' Going through code sequentially
                        nRecordsProcessed += 1

                        ' Fetch relevant record from GAS Database
                        EncCode()

                        ' GetGASData leaves its result in the shared fields read below. bGASFail
                        ' is cleared here before the loop exits with code 6, so the next run
                        ' starts with the flag False.
                        GetGASData()
                        If bGASFail Then
                            bGASFail = False
                            nRetCode = 6
                            Exit For
                        End If
                        ' A "Not Found" result leaves the row unchanged and not counted. nRetCode
                        ' keeps whatever value the last updated row gave it.
                        If strRegistration <> "Not Found" Then

                            ' Get row index
                            AircraftRow = GetRow()
                            ' Issue with Unknown Registered Aircraft (red "N"). Result- NULL. vs. Not Found GAS code
                            If strRegistration <> "" Then
                                bUpdate = True
                                AircraftRow.Item("Registration") = strRegistration
                            End If

                            ' The country is written back on every matched row, but it does not
                            ' set bUpdate. A row where only the country changes is saved but not
                            ' counted in nRPDB.
                            If NullTest(strCountry) Or strCountry = "" Then
                                Call GetCountry()
                            End If
                            AircraftRow.Item("ModeSCountry") = strCountry

                            If strICAOType <> "" Then
                                bUpdate = True
                                AircraftRow.Item("ICAOTypeCode") = strICAOType
                            End If
                            If strType <> "" Then
                                ' A type containing "Tie-up" is never written, so the row keeps
                                ' its stored type.
                                If strType.IndexOf("Tie-up") < 0 Then
                                    If strType <> "" Then
                                        bUpdate = True
                                        AircraftRow.Item("Type") = strType
                                    End If
                                End If
                            End If
                            If strSerialNo <> "" Then
                                bUpdate = True
                                AircraftRow.Item("SerialNo") = strSerialNo
                            End If
                            If strOperator <> "" Then
                                bUpdate = True
                                AircraftRow.Item("RegisteredOwners") = strOperator
                            End If
                            If strICAOOperator <> "" Then
                                bUpdate = True
                                AircraftRow.Item("OperatorFlagCode") = strICAOOperator
                            End If

                            Try
                                ' The change is saved after every record so work already done
                                ' survives a later failure. A save that still fails after the
                                ' retries ends the run at RP7.
                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                            Catch When Err.Number = 5
                                bRetry = True
                                strMsgStore = Msg2Label.Text
                                Msg2Label.Text = "RP4 Database unavailable - Retrying"
                                nRetryCounter = 0
                                While bRetry = True
                                    Try
                                        bRetry = False
                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                    Catch When Err.Number = 5
                                        bRetry = True
                                        nRetryCounter += 1
                                        If nRetryCounter > nRetryCount Then
                                            MsgLabel.Text = "RP5 DB Update failed - Database unavailable"
                                            Throw
                                        End If
                                    Catch
                                        MsgLabel.Text = "RP6 Update Error " & Err.Number & " " & Err.Description
                                        Throw
                                    End Try
                                End While
                            End Try

                            Application.DoEvents()
                            ' nRetCode 1 marks that the most recent matched row was saved. The
                            ' 1001-record limit below uses it to choose between ending codes 4 and
                            ' 5.
                            nRetCode = 1
                            If bUpdate = True Then
                                nRPDB = nRPDB + 1
                                bUpdate = False
                            End If
                            Msg2Label.Text = "Last Code updated " & strCode & "  Records re-populated so far " & nRPDB

                        End If
                    Catch
                        MsgLabel.Text = "RP7 Re-Populating Code " & strCode & " failed"
                        nRetCode = 7 ' Row error, keep message
                        EnableButtons()
                        Exit Sub
                    End Try

                    ' The next row is taken after the binding source moves on. This only keeps
                    ' step with x as long as the binding source lists the same rows in the same
                    ' order as BaseStation.Aircraft.
                    AircraftBindingSource.MoveNext()
                    AircraftRow = GetRow()
                    ' The limit falls on the 1001st record. At that point x is 1001, so the
                    ' summary shows "Records processed 1000". GoTo jumps past the rest of the
                    ' loop, and the Finally block still runs.
                    If nRecordsProcessed > 1000 Then
                        If nRetCode = 1 Then
                            nRetCode = 4
                        Else
                            nRetCode = 5
                        End If
                        GoTo ExitProcedure
                    End If
                    MsgLabel.Text = "Records processed so far " & x
                    'Refresh screen to show current records
                    Application.DoEvents()
                Next

ExitProcedure:

            Catch
                ' Any other exception ends the run with code 3. The summary then reports
                ' Err.Number and Err.Description.
                nRetCode = 3
            Finally
                ' Results section
                Msg2Label.Text = ""

                ' Finally also runs on the Exit Sub paths inside the Try, so every exit from the
                ' range prompts and the loop passes through this Select. Code 7 has no case, so
                ' the message set at that exit stays.
                Select Case nRetCode

                    ' Code 0 means the loop ran without any matched row. A run where every code
                    ' came back "Not Found" ends here. x is 0 only if the loop was never reached;
                    ' after a loop that runs to its end, x is one past nMaxCode.
                    Case 0  ' No records processed
                        If x < 1 Then
                            MsgLabel.Text = "No Records processed"
                        Else
                            If x = 1 Then
                                MsgLabel.Text = "Records processed 1"
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nRPDB & " record"
                                Call BaseStation_Refresh()
                            Else
                                MsgLabel.Text = "Records processed " & x - 1
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nRPDB & " records"
                                Call BaseStation_Refresh()
                            End If
                        End If

                    ' After a full pass over 5 rows, x is 6 and the message shows 5. After an Exit
                    ' For, x is the row being handled, so x - 1 leaves that row out.
                    Case 1  ' Completed
                        ' Records processed at this point is 1 greater than the actual number of records processed
                        If nRPDB = 1 Then
                            MsgLabel.Text = "Records processed 1"
                            Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nRPDB & " record"
                            Call BaseStation_Refresh()
                        Else
                            MsgLabel.Text = "Records processed " & x - 1
                            Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nRPDB & " records"
                            Call BaseStation_Refresh()
                        End If

                    Case 2  ' Terminated: No to the range question
                        MsgLabel.Text = "Re-Populate Terminated"

                    Case 3  ' Error
                        MsgLabel.Text = "Error " & Err.Number & " " & Err.Description & " - Re-Populate terminated"

                    ' Code 4 means the limit was reached and the last matched row was saved. The
                    ' summary gives the count and then replaces the second label with the code
                    ' where the run stopped.
                    Case 4  ' Successful Pause at limit

                        ' Records processed at this point is 1 greater than the actual number of records processed
                        If x < 1 Then
                            MsgLabel.Text = "No Records processed"
                        Else
                            If x = 1 Then
                                MsgLabel.Text = "Records processed 1"
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nRPDB & " record"
                                Call BaseStation_Refresh()
                            Else
                                MsgLabel.Text = "Records processed " & x - 1
                                Msg2Label.Text = "Details from the Gatwick Aviation Society Website replaced previous DALTETEC DB data in " & nRPDB & " records"
                                Call BaseStation_Refresh()
                            End If
                        End If
                        If strCode = "" Then
                            Msg2Label.Text = "Maximum Re-Populate limit reached."
                            Call BaseStation_Refresh()
                        Else
                            Msg2Label.Text = "Maximum Re-Populate limit reached at code " & strCode
                            Call BaseStation_Refresh()
                        End If

                    ' Code 5 means the limit was reached and the last matched row was not saved.
                    ' Rows saved earlier in the run stay saved even though this text says none
                    ' were.
                    Case 5  ' Terminated at pause at limit
                        MsgLabel.Text = "No DALTETEC DB records have been updated"
                        If strCode = "" Then
                            Msg2Label.Text = "Maximum Re-Populate limit reached."
                        Else
                            Msg2Label.Text = "Maximum Re-Populate limit reached at code " & strCode
                        End If
                    ' Code 6 comes from bGASFail. strCode names the row whose lookup failed, and
                    ' no refresh is done.
                    Case 6  ' GAS DB Fetch failure to re-populate
                        MsgLabel.Text = "Re-Populate has failed due to connection problem at Code " & strCode
                        Msg2Label.Text = ""

                    Case 99  ' User selected termination of re-populate
                        MsgLabel.Text = "Re-Populate has been terminated"
                        Msg2Label.Text = ""

                End Select

            End Try
        End If

        ' bStopped is reset at the start of each run, so this message appears only when it was set
        ' during this run.
        If bStopped = True Then
            Msg3Label.Text = "Re-Populate has been stopped"
        End If
        EnableButtons()
        ' The bar is set to its maximum on every exit from the Sub except the early ones before
        ' the Try.
        ProgressBar1.Value = ProgressBar1.Maximum
    End Sub

End Class
