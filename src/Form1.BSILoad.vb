' Imports a chosen text file of six-character codes and registrations into the Aircraft table of a
' SQLite database, one line at a time. BSILoad checks each line's layout and code, reads the
' matching Aircraft row by ModeS, and then either updates that row or, when the read path throws,
' inserts a new one, writing through SqLiteDataAdapter1 after every line. With bLookup set, each
' code is first looked up through EncCode and GetGASData, whose results arrive in shared form
' fields such as strRegistration and strType, and the load stops after 2000 lines. Every database
' read and write is retried while error 5 is raised, and counts of added, updated and invalid
' codes are shown in the form's labels.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports System.ComponentModel

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub BSILoad(ByVal bLookup As Object)

        ' Counts non-empty lines that passed the layout checks, whether or not their code was
        ' valid or their write succeeded; it is the figure reported as processed.
        Dim nCount As Integer = 0
        Dim AircraftDBRow As DataRow
        Dim nAdded As Integer = 0
        Dim nUpdated As Integer = 0
        Dim nBadCodes As Integer = 0
        Dim nPrevCode As Long
        Dim nRunLength As Long = 0
        Dim nCode As Long = 0
        Dim nCheck As Integer = 0
        ' bRetry and nTries are shared by every retry loop below, so each loop resets nTries to 0
        ' before it starts.
        Dim bRetry As Boolean = False
        Dim nTries As Integer = 0
        Dim msgResult As Object
        Dim dateNow As Date
        Dim FileLine As String
        ' nResult records why the line loop ended: 0 at end of file, 5 at the 2000-line cap, 6 on
        ' a failed lookup, 9 on a declined prompt or a bad line layout, and 99 on a long run of
        ' consecutive codes. The Select Case after each loop reports from it.
        Dim nResult As Integer = 0
        Dim strFileRegistration As String
        Dim bReadFail As Boolean = False

        ' The loop in the lookup branch runs only while bBSIControl stays True, so it is armed
        ' here. The shared lookup fields are blanked so that values from an earlier load cannot
        ' reach the first row written.
        bBSIControl = True
        strCode = ""
        strRegistration = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""
        strICAOOperator = ""

        ' The bar is set to its maximum only once a branch finishes, so it shows no progress per
        ' line.
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        bStopped = False

        ClearMessages()
        ClearUserFields()

        If bPathSet = False Then
            ' The database path is read from the GAS ini section, and the file name is appended
            ' and wrapped in double quotes (Chr(34)) so that a path containing spaces still
            ' parses.
            SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If

        ' A cancelled dialog leaves FileName blank, which routes the load to the "BSI Load
        ' Cancelled" message at the end.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then OpenFileDialog1.FileName = ""

        ' A cancelled dialog's FileName is blanked above, so both an empty name and the designer
        ' default name are treated as cancelled.
        If OpenFileDialog1.FileName <> "" And OpenFileDialog1.FileName <> "OpenFileDialog1" Then

            ' File number 3 is shared by the EOF, LineInput and FileClose calls below. The open
            ' sits outside the Try, so a failure here is not caught in this method and the Finally
            ' close is never reached.
            FileOpen(3, OpenFileDialog1.FileName, OpenMode.Input)

            Try
                ' bLookup is an Object, so it is converted to Boolean here at run time.
                If bLookup Then

                    msgResult = MsgBox("Depending on Internet performance, selecting the Lookup facility from the GAS DB may considerably lengthen the BSI load time. If the BSI updates are very recent, be aware that the GAS Database may not yet have been populated to the same level of tie-ups. Please note also that only the first 2000 records will be processed. Do you wish to continue?", MsgBoxStyle.YesNo, "BSI Load")
                    If msgResult = MsgBoxResult.Yes Then

                        ' Buttons stay disabled until EnableButtons at the end of the method,
                        ' which runs on every path.
                        DisableButtons()

                        While EOF(3) = False
                            ' Application.DoEvents at the foot of the loop lets other handlers run
                            ' between lines, so a change to bBSIControl made there is seen here
                            ' and ends the loop with nResult still 0.
                            If bBSIControl = False Then
                                Exit While
                            End If
                            ' This is tested before the next line is read, so the loop ends once
                            ' 2000 lines have been counted.
                            If nCount >= 2000 Then
                                nResult = 5
                                Exit While
                            End If
                            FileLine = LineInput(3)
                            If FileLine = "" Then
                                Continue While
                            End If
                            ' Each line must hold a six-character code, then one delimiter at
                            ' position 7, then the registration. A non-empty line shorter than
                            ' seven characters raises an exception here, which the outer Catch
                            ' reports before ending the whole load.
                            If FileLine.Substring(6, 1) = "|" Then
                                nCheck = FileLine.Length
                                ' The text after the pipe may not hold another pipe. For example
                                ' "ABC123|X-ABCD" passes, but "ABC123|X-ABCD|B738" ends the load
                                ' with result 9. The label then keeps "Input File Format Error",
                                ' because the progress text at the foot of the loop is skipped.
                                If FileLine.Substring(7, nCheck - 7).IndexOf("|") > -1 Then
                                    nResult = 9
                                    Msg2Label.Text = "Input File Format Error"
                                    Exit While
                                End If
                            End If
                            ' Only a space, a pipe or a comma may sit at the seventh position. A
                            ' line whose seventh character is anything else stops the load rather
                            ' than being skipped.
                            If FileLine.Substring(6, 1) <> " " And FileLine.Substring(6, 1) <> "|" And FileLine.Substring(6, 1) <> "," Then  'Not Space delimited, pipe delimited etc
                                nResult = 9
                                Msg2Label.Text = "Input File Format Error"
                                Exit While
                            End If
                            If FileLine <> "" Then
                                nCount = nCount + 1
                                ' The code is the first six characters exactly as written in the
                                ' file, and it is used unchanged as the ModeS query value and
                                ' column value.
                                strCode = FileLine.Substring(0, 6)
                                ' This counts runs of codes that each equal the previous code plus
                                ' one. A run of 102 such lines makes nRunLength reach 101 and stops
                                ' the load with result 99. Any gap resets nRunLength to 0. nCode
                                ' starts at 0, so a first code of 1 also counts.
                                ValidateCode(strCode, "")
                                ' When the code is invalid, nCode keeps its old value, so
                                ' nPrevCode + 1 cannot equal nCode and the run count resets to 0.
                                nPrevCode = nCode
                                If nCodeError = False Then nCode = HexToDec(strCode)
                                If nPrevCode + 1 = nCode Then
                                    nRunLength = nRunLength + 1
                                    If nRunLength > 100 Then
                                        nResult = 99    'BSI Problem - Exit
                                        Exit While
                                    End If
                                Else
                                    nRunLength = 0
                                End If
                                If nCodeError = False Then
                                    ' The registration is everything after the delimiter at
                                    ' position 7, trailing spaces included. A seven-character line
                                    ' gives an empty registration.
                                    strRegistration = FileLine.Substring(7, FileLine.Length - 7)
                                    ' A copy of the file's registration is kept because GetGASData
                                    ' may overwrite strRegistration, and the new-row path falls
                                    ' back to this copy when the lookup returns "Not Found".
                                    strFileRegistration = strRegistration
                                    EncCode()
                                    GetGASData()
                                    ' A failed lookup stops the whole load at this code rather
                                    ' than skipping it. bGASFail is cleared first so that the next
                                    ' load does not start in a failed state.
                                    If bGASFail = True Then
                                        bGASFail = False
                                        nResult = 6                  ' Lookup service problem
                                        Exit While
                                    End If
                                    ' One timestamp is taken per line, so a new row's FirstCreated
                                    ' and LastModified are equal.
                                    dateNow = Date.Now
                                    bReadFail = False

                                    Try
                                        ' The dataset is cleared for every line, so the table
                                        ' holds only this code's rows. The Update calls below
                                        ' therefore write just this line's change, and HasChanges
                                        ' reflects only this line.
                                        BaseStation.Clear()
                                        sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = @ModeS)"
                                        sqliteSelectCommand1.Parameters.Clear()
                                        sqliteSelectCommand1.Parameters.AddWithValue("@ModeS", strCode)

                                        Try
                                            ' Error 5 is treated as a locked database. The first
                                            ' failure is caught here, and the loop below retries.
                                            ' With nRetryCount = 3, attempts two to five each fail
                                            ' and raise nTries to 4, which exceeds 3, so the read
                                            ' gives up after five attempts in total.
                                            SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                                        Catch When Err.Number = 5
                                            bRetry = True                 ' Database is locked
                                            strMsgStore = Msg2Label.Text
                                            Msg2Label.Text = "BS1 Database unavailable - Retrying"
                                            nTries = 0
                                            Do While bRetry = True
                                                Try
                                                    ' bRetry is cleared before each attempt so that a
                                                    ' success ends the loop. Only a further error 5 sets
                                                    ' it again.
                                                    bRetry = False
                                                    SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                                                Catch When Err.Number = 5
                                                    bRetry = True
                                                    nTries = nTries + 1
                                                    If nTries > nRetryCount Then
                                                        MsgLabel.Text = "BS2 DB Read failed - Database unavailable"
                                                        bReadFail = True
                                                        Exit Do
                                                    End If
                                                Catch ex As Exception
                                                    MsgLabel.Text = "BS3 Read Error " & Err.Number & " " & Err.Description
                                                    bReadFail = True
                                                End Try
                                            Loop
                                        Catch ex As Exception
                                            Msg3Label.Text = "BS3A LOCKED"
                                            bReadFail = True
                                        End Try
                                        ' A failed read skips straight to the Finally block. No
                                        ' row is added or updated, neither counter rises, and
                                        ' MsgLabel keeps its error text.
                                        If bReadFail Then
                                            Exit Try
                                        End If
                                        AircraftRow = GetRow()
                                        ' "Not Found" is the lookup's marker for a code it does
                                        ' not know. An existing row is then left as it is, yet it
                                        ' is still counted as updated below because it has no
                                        ' pending changes.
                                        If strRegistration <> "Not Found" Then
                                            AircraftRow = GetRow()
                                            AircraftRow("LastModified") = dateNow
                                            AircraftRow("Registration") = strRegistration
                                            GetCountry()
                                            AircraftRow("ModeSCountry") = strCountry
                                            AircraftRow("ICAOTypeCode") = strICAOType
                                            AircraftRow("Type") = strType
                                            AircraftRow("SerialNo") = strSerialNo
                                            AircraftRow("RegisteredOwners") = strOperator
                                            AircraftRow("OperatorFlagCode") = strICAOOperator
                                            Try
                                                ' A successful Update accepts the dataset's changes,
                                                ' so HasChanges turns False. That is what both the
                                                ' counters and the Finally block test afterwards.
                                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                            Catch When Err.Number = 5
                                                bRetry = True                 ' Database is locked
                                                strMsgStore = Msg2Label.Text
                                                Msg2Label.Text = "BS4 Database unavailable for Update - Retrying"
                                                nTries = 0
                                                Do While bRetry = True
                                                    Try
                                                        bRetry = False
                                                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                                    Catch When Err.Number = 5
                                                        bRetry = True
                                                        nTries = nTries + 1
                                                        ' Giving up on an update does not set bReadFail. The
                                                        ' row's change stays pending, so HasChanges keeps
                                                        ' the count from rising and keeps MsgLabel from
                                                        ' being cleared.
                                                        If nTries > nRetryCount Then
                                                            MsgLabel.Text = "BS5 DB Update failed - Database unavailable for Update"
                                                            Exit Do
                                                        End If
                                                    Catch ex As Exception
                                                        MsgLabel.Text = "BS6 Update Error " & Err.Number & " " & Err.Description
                                                    End Try
                                                Loop
                                            Catch ex As Exception
                                                Msg3Label.Text = "BS6A LOCKED"
                                            End Try

                                        End If
                                        ' This counts every code handled through the existing-row
                                        ' path whose change, if any, was written.
                                        If Not BaseStation.HasChanges() Then
                                            nUpdated = nUpdated + 1
                                        End If
                                    Catch
                                        ' This bare Catch runs when anything in the Try above
                                        ' throws outside the inner handlers, for instance GetRow
                                        ' or a column assignment. The code is then stored as a new
                                        ' row. It cannot be reached by a failed read, because that
                                        ' path leaves through Exit Try.
                                        AircraftDBRow = BaseStation.Aircraft.NewRow
                                        AircraftDBRow("FirstCreated") = dateNow
                                        AircraftDBRow("LastModified") = dateNow
                                        AircraftDBRow("ModeS") = strCode
                                        AircraftDBRow("Interested") = False
                                        ' Without a lookup match, the new row takes the
                                        ' registration from the file and leaves the type, serial
                                        ' and operator columns unset.
                                        If strRegistration = "Not Found" Then                         'Not on GAS
                                            strRegistration = strFileRegistration
                                            AircraftDBRow("Registration") = strRegistration
                                        Else
                                            AircraftDBRow("Registration") = strRegistration
                                            AircraftDBRow("ICAOTypeCode") = strICAOType
                                            AircraftDBRow("Type") = strType
                                            AircraftDBRow("SerialNo") = strSerialNo
                                            AircraftDBRow("RegisteredOwners") = strOperator
                                            AircraftDBRow("OperatorFlagCode") = strICAOOperator
                                        End If
                                        GetCountry()
                                        AircraftDBRow("ModeSCountry") = strCountry
                                        AircraftDBRow("UserBool1") = False
                                        AircraftDBRow("UserBool2") = False
                                        AircraftDBRow("UserBool3") = False
                                        AircraftDBRow("UserBool4") = False
                                        AircraftDBRow("UserBool5") = False
                                        ' Adding the row marks it as an insert, so the Update
                                        ' below writes a new record rather than changing an
                                        ' existing one.
                                        BaseStation.Aircraft.Rows.Add(AircraftDBRow)
                                        Try
                                            SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                        Catch When Err.Number = 5
                                            bRetry = True                 ' Database is locked
                                            strMsgStore = Msg2Label.Text
                                            Msg2Label.Text = "BS7 Database unavailable - Retrying"
                                            nTries = 0
                                            Do While bRetry = True
                                                Try
                                                    bRetry = False
                                                    SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                                Catch When Err.Number = 5
                                                    bRetry = True
                                                    nTries = nTries + 1
                                                    If nTries > nRetryCount Then
                                                        MsgLabel.Text = "BS8 DB Update failed - Database unavailable"
                                                        Exit Do
                                                    End If
                                                Catch ex As Exception
                                                    MsgLabel.Text = "BS9 Update Error " & Err.Number & " " & Err.Description
                                                End Try
                                            Loop
                                        Catch ex As Exception
                                            Msg3Label.Text = "BS9A LOCKED"
                                        End Try
                                        ' A row is counted as added only when its insert was
                                        ' accepted, meaning no changes are left pending in the
                                        ' dataset.
                                        If Not BaseStation.HasChanges() Then
                                            nAdded = nAdded + 1
                                        End If
                                    Finally
                                        ' MsgLabel is cleared here before the next line is read,
                                        ' unless this line could not be read or written.
                                        If Not (bReadFail Or BaseStation.HasChanges()) Then
                                            MsgLabel.Text = ""
                                        End If
                                    End Try
                                Else
                                    nBadCodes = nBadCodes + 1
                                End If
                            End If
                            ' The record number is nAdded + nUpdated, so invalid codes and failed
                            ' writes do not advance it.
                            Msg2Label.Text = "Processing Code " & strCode & "  BSI Record # " & nAdded + nUpdated
                            Msg2Label.Refresh()
                            ' DoEvents runs queued UI events between lines. That repaints the
                            ' labels and lets handlers outside this method act during the load.
                            Application.DoEvents()
                        End While
                    Else
                        ' Declining the prompt reads no lines and reports the load as cancelled.
                        nResult = 9
                    End If

                    Select Case nResult

                        Case 0
                            ' nCount includes lines whose code was invalid or whose write failed,
                            ' so it can exceed Added + Updated.
                            MsgLabel.Text = "Number of BSI Records successfully processed - " & nCount
                            Msg2Label.Text = "Number of Database Records - Added " & nAdded & " Updated " & nUpdated & " Invalid Codes " & nBadCodes
                        Case 5
                            MsgLabel.Text = "Number of BSI Records exceeded maximum. First 2000 successfully processed"
                            Msg2Label.Text = "Number of Database Records - Added " & nAdded & " Updated " & nUpdated & " Invalid Codes " & nBadCodes
                        Case 6
                            ' strCode still holds the code whose lookup failed, so the user sees
                            ' where the load stopped. Rows written before it remain in the
                            ' database.
                            MsgLabel.Text = "BSI Load has failed due to connection problem at Code " & strCode
                            Msg2Label.Text = ""
                        Case 9
                            MsgLabel.Text = "BSI Load Cancelled"

                        Case 99
                            ' Rows written before the run of consecutive codes was detected remain
                            ' in the database.
                            MsgLabel.Text = "BSI Load has been terminated"
                            Msg2Label.Text = ""

                    End Select

                Else

                    ' This branch makes no lookup and sets no line cap or run check. It also does
                    ' not test bBSIControl, so it reads until end of file or a layout error.
                    msgResult = MsgBox("You are about to load the DALTETEC DB with your selected BSI records. Do you wish to continue?", MsgBoxStyle.YesNo, "BSI Load")
                    If msgResult = MsgBoxResult.Yes Then

                        DisableButtons()

                        ' The same layout rules apply as in the lookup branch, and a line shorter
                        ' than seven characters likewise raises an exception that ends the load
                        ' through the outer Catch.
                        While EOF(3) = False
                            FileLine = LineInput(3)
                            If FileLine = "" Then
                                Continue While
                            End If
                            If FileLine.Substring(6, 1) = "|" Then
                                nCheck = FileLine.Length
                                If FileLine.Substring(7, nCheck - 7).IndexOf("|") > -1 Then
                                    nResult = 9
                                    Msg2Label.Text = "Input File Format Error"
                                    Exit While
                                End If
                            End If
                            If FileLine.Substring(6, 1) <> " " And FileLine.Substring(6, 1) <> "|" And FileLine.Substring(6, 1) <> "," Then  'Not Space delimited, pipe delimited etc
                                nResult = 9
                                Msg2Label.Text = "Input File Format Error"
                                Exit While
                            End If
                            If FileLine <> "" Then
                                nCount = nCount + 1
                                strCode = FileLine.Substring(0, 6)
                                ValidateCode(strCode, "")
                                If nCodeError = False Then
                                    strRegistration = FileLine.Substring(7, FileLine.Length - 7)
                                    ' GetCountry fills strCountry ahead of the database work. In
                                    ' this branch only the new-row path uses it.
                                    GetCountry()
                                    bReadFail = False
                                    Try
                                        BaseStation.Clear()
                                        sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = @ModeS)"
                                        sqliteSelectCommand1.Parameters.Clear()
                                        sqliteSelectCommand1.Parameters.AddWithValue("@ModeS", strCode)

                                        Try
                                            SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                                        Catch When Err.Number = 5
                                            bRetry = True                 ' Database is locked
                                            strMsgStore = Msg2Label.Text
                                            Msg2Label.Text = "BS10 Database unavailable - Retrying"
                                            nTries = 0
                                            Do While bRetry = True
                                                ' Here bRetry is cleared outside the inner Try,
                                                ' which has the same effect as in the other loops:
                                                ' only another error 5 keeps the loop going.
                                                bRetry = False
                                                Try
                                                    SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                                                Catch When Err.Number = 5
                                                    bRetry = True
                                                    nTries = nTries + 1
                                                    If nTries > nRetryCount Then
                                                        MsgLabel.Text = "BS11 DB Read failed - Database unavailable"
                                                        bReadFail = True
                                                        Exit Do
                                                    End If
                                                Catch ex As Exception
                                                    MsgLabel.Text = "BS12 Read Error " & Err.Number & " " & Err.Description
                                                    bReadFail = True
                                                End Try
                                            Loop
                                        Catch ex As Exception
                                            Msg3Label.Text = "BS12A LOCKED"
                                            bReadFail = True
                                        End Try
                                        If bReadFail Then
                                            Exit Try
                                        End If
                                        ' An existing row only has its Registration replaced.
                                        ' Unlike the lookup branch, LastModified is not changed.
                                        AircraftRow = GetRow()
                                        AircraftRow("Registration") = strRegistration
                                        Try
                                            SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                        Catch When Err.Number = 5
                                            bRetry = True                 ' Database is locked
                                            strMsgStore = Msg2Label.Text
                                            Msg2Label.Text = "BS13 Database unavailable - Retrying"
                                            nTries = 0
                                            Do While bRetry = True
                                                Try
                                                    bRetry = False
                                                    SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                                Catch When Err.Number = 5
                                                    bRetry = True
                                                    nTries = nTries + 1
                                                    If nTries > nRetryCount Then
                                                        MsgLabel.Text = "BS14 DB Update failed - Database unavailable"
                                                        Exit Do
                                                    End If
                                                Catch ex As Exception
                                                    MsgLabel.Text = "BS15 Update Error " & Err.Number & " " & Err.Description
                                                End Try
                                            Loop
                                        Catch ex As Exception
                                            Msg3Label.Text = "BS15A LOCKED"
                                        End Try
                                        If Not BaseStation.HasChanges() Then
                                            nUpdated = nUpdated + 1
                                        End If
                                    Catch
                                        ' The timestamp is taken only when a new row is created,
                                        ' because the update path above writes no date.
                                        dateNow = Date.Now
                                        AircraftDBRow = BaseStation.Aircraft.NewRow
                                        AircraftDBRow("FirstCreated") = dateNow
                                        AircraftDBRow("LastModified") = dateNow
                                        AircraftDBRow("ModeSCountry") = strCountry
                                        AircraftDBRow("ModeS") = strCode
                                        AircraftDBRow("Registration") = strRegistration
                                        AircraftDBRow("Interested") = False
                                        AircraftDBRow("UserBool1") = False
                                        AircraftDBRow("UserBool2") = False
                                        AircraftDBRow("UserBool3") = False
                                        AircraftDBRow("UserBool4") = False
                                        AircraftDBRow("UserBool5") = False
                                        BaseStation.Aircraft.Rows.Add(AircraftDBRow)
                                        Try
                                            SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                        Catch When Err.Number = 5
                                            bRetry = True                 ' Database is locked
                                            strMsgStore = Msg2Label.Text
                                            Msg2Label.Text = "BS16 Database unavailable - Retrying"
                                            nTries = 0
                                            Do While bRetry = True
                                                Try
                                                    bRetry = False
                                                    SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                                                Catch When Err.Number = 5
                                                    bRetry = True
                                                    nTries = nTries + 1
                                                    If nTries > nRetryCount Then
                                                        MsgLabel.Text = "BS17 DB Update failed - Database unavailable"
                                                        Exit Do
                                                    End If
                                                Catch ex As Exception
                                                    MsgLabel.Text = "BS18 Update Error " & Err.Number & " " & Err.Description
                                                End Try
                                            Loop
                                        Catch ex As Exception
                                            Msg3Label.Text = "BS18A LOCKED"
                                        End Try
                                        ' As in the lookup branch, an insert counts only when
                                        ' Update leaves no pending changes.
                                        If Not BaseStation.HasChanges() Then
                                            nAdded = nAdded + 1
                                        End If
                                    Finally
                                        ' MsgLabel keeps any read or write error text for the line
                                        ' that caused it, until a later line succeeds.
                                        If Not (bReadFail Or BaseStation.HasChanges()) Then
                                            MsgLabel.Text = ""
                                        End If
                                    End Try
                                Else
                                    nBadCodes = nBadCodes + 1
                                End If
                            End If
                            Msg2Label.Text = "Processing Code " & strCode & "  BSI Record # " & nAdded + nUpdated
                            Msg2Label.Refresh()
                            Application.DoEvents()

                        End While

                    Else
                        nResult = 9
                    End If

                    ' This branch sets only results 0 and 9. A layout error shows "BSI Load
                    ' Cancelled", while Msg2Label keeps the format error text.
                    Select Case nResult

                        Case 0
                            MsgLabel.Text = "Number of BSI Records successfully processed - " & nCount
                            Msg2Label.Text = "Number of Database Records - Added " & nAdded & " Updated " & nUpdated & " Invalid Codes " & nBadCodes
                        Case 5
                            MsgLabel.Text = "Number of BSI Records exceeded maximum. First 2000 successfully processed"
                            Msg2Label.Text = "Number of Database Records - Added " & nAdded & " Updated " & nUpdated & " Invalid Codes " & nBadCodes
                        Case 9
                            MsgLabel.Text = "BSI Load Cancelled"

                    End Select

                End If

                ' This is reached after either branch ends, including a declined prompt, but not
                ' when the outer Catch runs.
                ProgressBar1.Value = ProgressBar1.Maximum

            Catch ex As Exception
                ' This handles exceptions not caught by the per-line handlers, such as a short
                ' line in the layout checks or a failure in EncCode or GetGASData. Lines already
                ' written are kept.
                MsgBox("Error " & Err.Number & " " & Err.Description & " - BSI Load terminated")

            Finally
                ' The input file is closed on every path once it has been opened, including after
                ' an exception.
                FileClose(3)
            End Try

        Else
            MsgLabel.Text = "BSI Load Cancelled"
        End If

        ' bStopped is cleared at the start, so this message appears only if it was set while this
        ' load ran.
        If bStopped Then
            Msg3Label.Text = "BSI Load has been stopped"
        End If

        ' This runs even when the dialog was cancelled and DisableButtons never ran.
        EnableButtons()

    End Sub

End Class
