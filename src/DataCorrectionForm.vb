' Bulk-edits the Aircraft table of the BaseStation.sqb SQLite database. Three handlers replace
' every exact match of a Type, RegisteredOwners or ICAOTypeCode value. A fourth blanks the
' descriptive fields of rows in a ModeS code range, and another writes each loaded row to a
' pipe-separated text file. The editing handlers share one path: set Form1's connection string
' from the ini file when bPathSet is False, put the select text on Form1.sqliteSelectCommand1,
' clear Form1.BaseStation and fill its Aircraft table through Form1.SqLiteDataAdapter1, then walk
' the rows with Form1.AircraftBindingSource.MoveNext and Form1.GetRow, saving with the adapter's
' Update after each row. Fill and Update calls that fail with Err.Number 5 are repeated until
' nRetryCount is exceeded, with coded messages in MsgLabel and Msg2Label. Names such as strCode,
' strType, AircraftRow, strCountry and nRetryCount are not declared in these methods, so each
' handler overwrites values that persist between runs.
Imports System.Data.SQLite
Imports System.Runtime.InteropServices
Imports System

''' <summary>
''' Declares no fields of its own; counters are local to each handler, and the database is reached
''' only through Form1's connection, command, adapter, dataset and binding source.
''' </summary>
Public Class DataCorrectionForm

    ''' <summary>
    ''' Replaces the Type value in every Aircraft row whose Type equals the Current Type box, after
    ''' a Yes in the confirmation box. Rows are saved one at a time, so if a save gives up, the rows
    ''' before it keep the new value and the rest keep the old one.
    ''' </summary>
    Private Sub ChangeTypeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeTypeButton.Click
        '' Command to change Type in ALL relevant records of the database
        Dim bRetry As Boolean
        Dim nTypeCount As Integer
        Dim nRowCount As Integer
        ' Counts only the passes whose save went through, so the final message reports rows
        ' actually written.
        Dim nChangeCount As Integer
        Dim nCount As Integer
        Dim nRetry As Integer
        Dim ErrorDescription As String = ""
        ' Stays 0 unless an Update gives up; a value of 1 both stops the row loop and suppresses
        ' the final count message.
        Dim nErrorFlag As Integer
        nTypeCount = 0
        nChangeCount = 0
        nCount = 0
        Dim strPrompt As String
        Dim strResponse As String = ""
        Dim strStoreType As String = ""
        strPrompt = ""
        bRetry = False
        nRowCount = 0
        strType = ""

        MsgLabel.Text = ""      '' Clear Message Box
        Msg2Label.Text = ""     '' Clear second Message Box

        ' The ini path is joined straight to BaseStation.sqb, so it must end with a separator: a
        ' DataBase value of C:\DALTETEC\ gives C:\DALTETEC\BaseStation.sqb. The doubled quotes wrap the path
        ' in quotes inside the connection string.
        If bPathSet = False Then   '' Load paths from .ini file if not loaded already
            Form1.SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If

        ' Both boxes are taken as typed, with no trimming or change of case, and the query
        ' compares against that exact text.
        strStoreType = OldTypeBox.Text  '' Save current value in box
        strType = NewTypeBox.Text       '' Save new value in box
        ' Neither value may be blank; each check returns before the confirmation prompt, so
        ' nothing is read or written.
        If strStoreType = "" Then
            MsgLabel.Text = "Please enter a value for the Current Type Field"
            Exit Sub
        End If
        If strType = "" Then
            MsgLabel.Text = "Please enter a value for the New Type Field"
            Exit Sub
        End If

        strPrompt = "You have chosen to change all occurrences of '" & strStoreType & "' in the Type Field to '" & strType & "' in ALL records. Please note that there is NO undo for this operation. Are you sure you wish to proceed?"
        ' Only a Yes answer continues; a No leaves the method without setting any message.
        strResponse = MsgBox(strPrompt, vbYesNo, "Change Type")
        If strResponse = vbYes Then
            Try
                ' Fill adds rows to what the table already holds, so clearing the dataset first
                ' keeps rows from an earlier run out of the count and out of the later Update
                ' calls.
                Form1.BaseStation.Clear()

                ' Doubling each apostrophe keeps it inside the SQL literal: a current value of A'B
                ' becomes Where Type = 'A''B'. The rows the following Fill loads are the ones the
                ' loop edits, so nothing outside this match is touched.
                Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft " & _
                "Where Type = '" & Replace(strStoreType, "'", "''") & "'"
                Try
                    ' A failure with Err.Number 5 starts the retry loop; any other failure skips
                    ' it and reaches the outer Catch with its no-records message.
                    Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                Catch When Err.Number = 5    ''Database is unavailable
                    bRetry = True
                    strMsgStore = Msg2Label.Text
                    Msg2Label.Text = "CT1 Database unavailable - Retrying"
                    ' The counter starts at 0 for each retry sequence, and Msg2Label's previous
                    ' text is kept in strMsgStore before being replaced.
                    nRetry = 0
                    While bRetry = True
                        Try
                            ' bRetry is cleared before each attempt. An error other than
                            ' number 5 therefore shows its message and still ends the loop instead
                            ' of repeating.
                            bRetry = False
                            Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                        Catch When Err.Number = 5    ''Database is unavailable
                            bRetry = True
                            nRetry += 1
                            ' With nRetryCount = 3, the loop fails at nRetry 1, 2, 3 and 4 and
                            ' gives up on the fourth. Counting the first call, Fill runs
                            ' nRetryCount + 2 times, five in this case, before this message.
                            If nRetry > nRetryCount Then
                                MsgLabel.Text = "CT2 DB Read failed - Database unavailable"
                                ' Giving up raises no error; control carries on to the row count
                                ' with whatever the table then holds.
                                Exit While
                            End If
                            Continue While
                        Catch
                            MsgLabel.Text = "CT3 Read Error " & Err.Number & " " & Err.Description
                        End Try
                    End While
                End Try

                ' The pass count is fixed here, before any edit. AircraftRow becomes the first row
                ' to edit; an exception from GetRow, like one from Fill, is reported as no
                ' matching records.
                nRowCount = Form1.BaseStation.Aircraft.Rows.Count
                AircraftRow = Form1.GetRow()
            Catch
                ''Database has no entries for this type
                MsgLabel.Text = "The DALTETEC Database has no records with '" & strStoreType & "' in the Type field"
                Exit Sub
            End Try

            ' DoEvents inside the loop lets further clicks be processed, so the button is disabled
            ' until the loop ends, which stops a second run of this handler starting over the same
            ' rows.
            ChangeTypeButton.Enabled = False
            Try
                ' Each pass edits the current AircraftRow, saves the table, then moves on. With
                ' three matching rows and no failures, there are three passes and the message
                ' reads "Type changed for 3 Records".
                For nCount = 1 To nRowCount
                    ' strCode is used only for the progress message shown after this row is saved.
                    strCode = AircraftRow.Item("ModeS")

                    AircraftRow.Item("Type") = strType  ' Change Type in record

                    Try
                        ' Update writes every changed row of the table. Rows saved in earlier
                        ' passes were accepted by their own Update, so each call sends only the
                        ' row just edited.
                        Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                    Catch When Err.Number = 5    ''Database is unavailable
                        bRetry = True
                        strMsgStore = Msg2Label.Text
                        Msg2Label.Text = "CT4 Database unavailable - Retrying"
                        ' The save retry mirrors the read retry above, with the counter reset to 0
                        ' for this row.
                        nRetry = 0
                        While bRetry = True
                            Try
                                bRetry = False
                                Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                            Catch When Err.Number = 5    ''Database is unavailable
                                bRetry = True
                                nRetry += 1
                                If nRetry > nRetryCount Then
                                    MsgLabel.Text = "CT5 DB Updated failed - Database unavailable"
                                    ' Setting nErrorFlag, here and in the Catch below, is what
                                    ' stops the row loop after this pass.
                                    nErrorFlag = 1
                                    Exit While
                                End If
                                Continue While
                            Catch
                                ' Because bRetry was cleared before the attempt, any other save
                                ' error is shown once and ends the retry loop.
                                MsgLabel.Text = "CT6 Update Error " & Err.Number & " " & Err.Description
                                nErrorFlag = 1
                            End Try
                        End While
                    End Try

                    ' A pass whose Update ended in one of the error messages above stops the loop
                    ' and is not counted.
                    If nErrorFlag <> 0 Then Exit For
                    nChangeCount = nChangeCount + 1
                    ' MoveNext followed by GetRow makes AircraftRow the following row. On the last
                    ' pass the row returned is never edited, because the For has already made
                    ' nRowCount passes.
                    Form1.AircraftBindingSource.MoveNext()      '' Move to next record in database
                    AircraftRow = Form1.GetRow()
                    MsgLabel.Text = "Changing Type for " & strCode
                    ' DoEvents lets the progress label repaint between rows; without it the form
                    ' shows nothing new until the loop finishes.
                    System.Windows.Forms.Application.DoEvents()

                Next

                ' When a save gave up, its error message stays in MsgLabel instead of this count.
                If nErrorFlag = 0 Then
                    MsgLabel.Text = "Type changed for " & nChangeCount & " Records"
                End If

            Catch
                ' Any exception raised inside the row loop ends the run here. Rows saved before it
                ' keep their new Type.
                MsgLabel.Text = "Current Type " & strStoreType & " not found on DALTETEC Database"

            End Try
            ' Reached on every path after the confirmation, including after the Catch above, so
            ' the button never stays disabled.
            ChangeTypeButton.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Follows the same steps as the Type handler, with the CO message prefixes. The boxes and
    ''' messages say Operator, but the column matched and written is RegisteredOwners.
    ''' </summary>
    Private Sub ChangeOperatorButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeOperatorButton.Click
        '' Command to change Operator in ALL relevant records of the database
        Dim bRetry As Boolean
        Dim nOperatorCount As Integer
        Dim nRowCount As Integer
        Dim nChangeCount As Integer
        Dim nCount As Integer
        Dim nRetry As Integer
        Dim ErrorDescription As String = ""
        Dim nErrorFlag As Integer
        nOperatorCount = 0
        nChangeCount = 0
        nCount = 0
        Dim strPrompt As String
        Dim strResponse As String = ""
        Dim strStoreOperator As String = ""
        strPrompt = ""
        bRetry = False
        nRowCount = 0
        strOperator = ""
        MsgLabel.Text = ""      '' Clear Message Box
        Msg2Label.Text = ""     '' Clear second Message Box

        If bPathSet = False Then   '' Load paths from .ini file if not loaded already
            Form1.SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If

        ' The values are taken as typed, with no change of case.
        strStoreOperator = OldOperatorBox.Text  '' Save current value in box
        strOperator = NewOperatorBox.Text       '' Save new value in box
        If strStoreOperator = "" Then
            MsgLabel.Text = "Please enter a value for the Current Operator Field"
            Exit Sub
        End If
        If strOperator = "" Then
            MsgLabel.Text = "Please enter a value for the New Operator Field"
            Exit Sub
        End If

        strPrompt = "You have chosen to change all occurrences of '" & strStoreOperator & "' in the Operator Field to '" & strOperator & _
        "' in ALL records. Please note that there is NO undo for this operation. Are you sure you wish to proceed?"
        strResponse = MsgBox(strPrompt, vbYesNo, "Change Operator")
        If strResponse = vbYes Then
            Try
                Form1.BaseStation.Clear()

                ' The match is on the whole RegisteredOwners field, so a partial owner name
                ' selects no row.
                Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft " & _
                "Where RegisteredOwners = '" & Replace(strStoreOperator, "'", "''") & "'"
                Try
                    Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                Catch When Err.Number = 5    ''Database is unavailable
                    bRetry = True
                    strMsgStore = Msg2Label.Text
                    Msg2Label.Text = "CO1 Database unavailable - Retrying"
                    nRetry = 0
                    While bRetry = True
                        Try
                            bRetry = False
                            Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                        Catch When Err.Number = 5    ''Database is unavailable
                            bRetry = True
                            nRetry += 1
                            ' As in the Type read, Fill is attempted at most nRetryCount + 2 times
                            ' before this message.
                            If nRetry > nRetryCount Then
                                MsgLabel.Text = "CO2 DB Read failed - Database unavailable"
                                Exit While
                            End If
                            Continue While
                        Catch
                            MsgLabel.Text = "CO3 Read Error " & Err.Number & " " & Err.Description
                        End Try
                    End While
                End Try
                nRowCount = Form1.BaseStation.Aircraft.Rows.Count
                AircraftRow = Form1.GetRow()
            Catch
                ''Database has no entries for this operator
                MsgLabel.Text = "The DALTETEC Database has no records with '" & strStoreOperator & "' in the Operator field"
                Exit Sub
            End Try

            ChangeOperatorButton.Enabled = False
            Try
                For nCount = 1 To nRowCount
                    strCode = AircraftRow.Item("ModeS")

                    ' Every matched row gets the same new owner text; its other columns stay as
                    ' loaded.
                    AircraftRow.Item("RegisteredOwners") = strOperator  ' Change Operator in record

                    Try
                        Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                    Catch When Err.Number = 5    ''Database is unavailable
                        bRetry = True
                        strMsgStore = Msg2Label.Text
                        Msg2Label.Text = "CO4 Database unavailable - Retrying"
                        nRetry = 0
                        While bRetry = True
                            Try
                                bRetry = False
                                Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                            Catch When Err.Number = 5    ''Database is unavailable
                                bRetry = True
                                nRetry += 1
                                If nRetry > nRetryCount Then
                                    MsgLabel.Text = "CO5 DB Update failed - Database unavailable"
                                    nErrorFlag = 1
                                    Exit While
                                End If
                                Continue While
                            Catch
                                MsgLabel.Text = "CO6 Update Error " & Err.Number & " " & Err.Description
                                nErrorFlag = 1
                            End Try
                        End While
                    End Try

                    ' The run stops at the first save that gives up, so later rows keep their old
                    ' RegisteredOwners.
                    If nErrorFlag <> 0 Then Exit For
                    nChangeCount = nChangeCount + 1
                    Form1.AircraftBindingSource.MoveNext()      '' Move to next record in database
                    AircraftRow = Form1.GetRow()
                    MsgLabel.Text = "Changing Operator for " & strCode
                    System.Windows.Forms.Application.DoEvents()
                Next

                If nErrorFlag = 0 Then
                    MsgLabel.Text = "Operator changed for " & nChangeCount & " Records"
                End If

            Catch
                MsgLabel.Text = "Current Operator " & strStoreOperator & " not found on DALTETEC Database"

            End Try
            ChangeOperatorButton.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Works like the Type handler on the ICAOTypeCode column, with the CI message prefixes, except
    ''' that both inputs are uppercased first.
    ''' </summary>
    Private Sub ChangeICAOTypeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeICAOTypeButton.Click
        '' Command to change ICAO Type in ALL relevant records of the database
        Dim bRetry As Boolean
        Dim nICAOTypeCount As Integer
        Dim nRowCount As Integer
        Dim nChangeCount As Integer
        Dim nCount As Integer
        Dim nRetry As Integer
        Dim ErrorDescription As String = ""
        Dim nErrorFlag As Integer
        nICAOTypeCount = 0
        nChangeCount = 0
        nCount = 0
        Dim strPrompt As String
        Dim strResponse As String = ""
        Dim strStoreICAOType As String = ""
        strPrompt = ""
        bRetry = False
        nRowCount = 0
        strICAOType = ""
        MsgLabel.Text = ""      '' Clear Message Box
        Msg2Label.Text = ""     '' Clear second Message Box

        If bPathSet = False Then   '' Load paths from .ini file if not loaded already
            Form1.SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If

        ' The uppercased value is written back into its box, so the box, the prompt and the query
        ' all show the same text: a current value typed as ab12 is searched as AB12.
        strStoreICAOType = UCase(OldICAOTypeBox.Text)   '' Save current value in box
        OldICAOTypeBox.Text = strStoreICAOType
        strICAOType = UCase(NewICAOTypeBox.Text)        '' Save new value in box
        NewICAOTypeBox.Text = strICAOType
        If strStoreICAOType = "" Then
            MsgLabel.Text = "Please enter a value for the Current ICAO Type Field"
            Exit Sub
        End If
        If strICAOType = "" Then
            MsgLabel.Text = "Please enter a value for the New ICAO Type Field"
            Exit Sub
        End If

        strPrompt = "You have chosen to change all occurrences of '" & strStoreICAOType & "' in the ICAO Type Field to '" & strICAOType & _
        "' in ALL records. Please note that there is NO undo for this operation. Are you sure you wish to proceed?"
        strResponse = MsgBox(strPrompt, vbYesNo, "Change ICAO Type")
        If strResponse = vbYes Then
            Try
                Form1.BaseStation.Clear()

                Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft " & _
                "Where ICAOTypeCode = '" & Replace(strStoreICAOType, "'", "''") & "'"
                Try
                    Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                Catch When Err.Number = 5    ''Database is unavailable
                    bRetry = True
                    strMsgStore = Msg2Label.Text
                    Msg2Label.Text = "CI1 Database unavailable - Retrying"
                    nRetry = 0
                    While bRetry = True
                        Try
                            bRetry = False
                            Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                        Catch When Err.Number = 5    ''Database is unavailable
                            bRetry = True
                            nRetry += 1
                            If nRetry > nRetryCount Then
                                MsgLabel.Text = "CI2 DB Read failed - Database unavailable"
                                Exit While
                            End If
                            Continue While
                        Catch
                            MsgLabel.Text = "CI3 Read Error " & Err.Number & " " & Err.Description
                        End Try
                    End While
                End Try
                nRowCount = Form1.BaseStation.Aircraft.Rows.Count
                AircraftRow = Form1.GetRow()
            Catch
                ''Database has no entries for this type
                MsgLabel.Text = "The DALTETEC Database has no records with ' " & strStoreICAOType & "' in the ICAO Type field"
                Exit Sub
            End Try

            ChangeICAOTypeButton.Enabled = False
            Try
                For nCount = 1 To nRowCount
                    strCode = AircraftRow.Item("ModeS")

                    AircraftRow.Item("ICAOTypeCode") = strICAOType  ' Change ICAO Type in record

                    Try
                        ' The save failures here reuse the CI1, CI2 and CI3 prefixes of the read
                        ' path; only the words Update and Read tell the two apart.
                        Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                    Catch When Err.Number = 5    ''Database is unavailable
                        bRetry = True
                        strMsgStore = Msg2Label.Text
                        Msg2Label.Text = "CI1 Database unavailable - Retrying"
                        nRetry = 0
                        While bRetry = True
                            Try
                                bRetry = False
                                Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                            Catch When Err.Number = 5    ''Database is unavailable
                                bRetry = True
                                nRetry += 1
                                If nRetry > nRetryCount Then
                                    MsgLabel.Text = "CI2 DB Update failed - Database unavailable"
                                    nErrorFlag = 1
                                    Exit While
                                End If
                                Continue While
                            Catch
                                MsgLabel.Text = "CI3 Update Error " & Err.Number & " " & Err.Description
                                nErrorFlag = 1
                            End Try
                        End While
                    End Try


                    ' As in the other handlers, the first save that gives up ends the run, leaving
                    ' later rows with their old code.
                    If nErrorFlag <> 0 Then Exit For
                    nChangeCount = nChangeCount + 1
                    Form1.AircraftBindingSource.MoveNext()      '' Move to next record in database
                    AircraftRow = Form1.GetRow()
                    MsgLabel.Text = "Changing ICAO Type Code for " & strCode
                    System.Windows.Forms.Application.DoEvents()

                Next

                If nErrorFlag = 0 Then
                    MsgLabel.Text = "ICAO Type changed for " & nChangeCount & " Records"
                End If

            Catch
                MsgLabel.Text = "Current ICAO Type " & strStoreICAOType & " not found on DALTETEC Database"

            End Try
            ChangeICAOTypeButton.Enabled = True

        End If
    End Sub

    ''' <summary>
    ''' Empties all eight input boxes, including the two code range boxes used by De-Populate. The
    ''' message labels and the database are left as they are.
    ''' </summary>
    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        '' Clears all input boxes
        OldICAOTypeBox.Text = ""
        NewICAOTypeBox.Text = ""
        OldTypeBox.Text = ""
        NewTypeBox.Text = ""
        OldOperatorBox.Text = ""
        NewOperatorBox.Text = ""
        StartCodeBox.Text = ""
        EndCodeBox.Text = ""
    End Sub

    ''' <summary>
    ''' Writes each row that Fill loads to a text file the user picks, one pipe-separated line per
    ''' row, after a Yes in the confirmation box. No query text is set here, so Fill reads with
    ''' whatever select is in place at the time; after a Change or De-Populate run, that is the last
    ''' filter used.
    ''' </summary>
    Private Sub DBRecoveryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nRowCount As Integer
        Dim nCount As Integer
        Dim nPopCount As Integer
        Dim nCSVCount As Integer
        Dim ErrorDescription As String = ""
        nRowCount = 0
        nPopCount = 0
        nCSVCount = 0
        nCount = 0
        Dim strPrompt As String
        Dim strResponse As String = ""
        strPrompt = ""
        Dim strTemp As String = ""
        Dim strDelim As String = ""
        strCountry = ""
        MsgLabel.Text = ""      '' Clear Message Box
        Msg2Label.Text = ""     '' Clear second Message Box

        If bPathSet = False Then   '' Load paths from .ini file if not loaded already
            Form1.SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If

        strResponse = MsgBox("You have chosen to recover DB. Please note that there is NO undo for this operation. Are you sure you wish to proceed?", vbYesNo, "ICAO Load")
        If strResponse = vbYes Then
            Try
                MsgLabel.Text = "Please wait while the Database is loaded"
                System.Windows.Forms.Application.DoEvents()

                ' Clearing before Fill keeps rows from earlier runs out of the export. This Fill
                ' has no retry, so any failure, Err.Number 5 included, ends the method with the
                ' loading message.
                Form1.BaseStation.Clear()
                Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                nRowCount = Form1.BaseStation.Aircraft.Rows.Count
                AircraftRow = Form1.GetRow()
            Catch
                ''Error loading database
                MsgLabel.Text = "Error loading Database"
                Exit Sub
            End Try

            ' strDelim is the field separator. Each line reads
            ' ModeS|Registration|ICAOTypeCode|Type|SerialNo|RegisteredOwners, with empty text for
            ' null fields. A value that itself contains '|' shifts the later fields for anything
            ' that splits on it.
            strDelim = "|"

            ' Only .txt files are offered. File number 6 is the handle that PrintLine and
            ' FileClose use below.
            SaveFileDialog1.Filter = "Text files (*.txt)|*.TXT"
            SaveFileDialog1.ShowDialog()
            If SaveFileDialog1.FileName <> "" Then
                ' OpenMode.Output creates the file, or empties an existing one, before writing.
                FileOpen(6, SaveFileDialog1.FileName, OpenMode.Output)
            End If

            ' One line is written per loaded row, in the order the binding source visits them.
            For nCount = 1 To nRowCount
                strCode = AircraftRow.Item("ModeS")
                strTemp = strCode & strDelim
                ' NullTest receives the field's text form; where it returns True, the field is
                ' written as empty text between the separators.
                If NullTest(AircraftRow.Item("Registration").ToString) Then
                    strRegistration = ""
                Else
                    strRegistration = AircraftRow.Item("Registration")
                End If
                strTemp = strTemp & strRegistration & strDelim
                ' strICAOType, strType and strOperator are the same shared names the change
                ' handlers fill from their boxes, and here they are overwritten with each row's
                ' values.
                If NullTest(AircraftRow.Item("ICAOTypeCode").ToString) Then
                    strICAOType = ""
                Else
                    strICAOType = AircraftRow.Item("ICAOTypeCode")
                End If
                strTemp = strTemp & strICAOType & strDelim
                If NullTest(AircraftRow.Item("Type").ToString) Then
                    strType = ""
                Else
                    strType = AircraftRow.Item("Type")
                End If
                strTemp = strTemp & strType & strDelim
                If NullTest(AircraftRow.Item("SerialNo").ToString) Then
                    strSerialNo = ""
                Else
                    strSerialNo = AircraftRow.Item("SerialNo")
                End If
                strTemp = strTemp & strSerialNo & strDelim
                If NullTest(AircraftRow.Item("RegisteredOwners").ToString) Then
                    strOperator = ""
                Else
                    strOperator = AircraftRow.Item("RegisteredOwners")
                End If
                ' No separator follows the last field, so each line has six fields and five
                ' separators.
                strTemp = strTemp & strOperator
                ' This count feeds the progress label, for example "Record # 3 of 10".
                nCSVCount = nCSVCount + 1

                MsgLabel.Text = "Code " & strCode & " exported"
                Msg2Label.Text = "Record # " & nCSVCount & " of " & nRowCount
                ' The pointer moves before PrintLine, but strTemp was fully built from the row
                ' read above, so the line written still belongs to that row.
                Form1.AircraftBindingSource.MoveNext()      '' Move to next record in database
                AircraftRow = Form1.GetRow()
                System.Windows.Forms.Application.DoEvents()
                ' PrintLine adds a line break after strTemp.
                PrintLine(6, strTemp)
            Next
        End If
        MsgLabel.Text = "Export Complete"
        ' Closing file number 6 flushes the written lines to disk and frees the number for another
        ' run.
        FileClose(6)
    End Sub

    ''' <summary>
    ''' For every row whose ModeS falls in the range given by the two code boxes, blanks
    ''' Registration, ICAOTypeCode, Type, SerialNo and RegisteredOwners, sets LastModified to now
    ''' and rewrites ModeSCountry. A blank box leaves that end of the range open; both blank selects
    ''' every row.
    ''' </summary>
    Private Sub DePopulateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DePopulateButton.Click
        '' Command to DePopulate select codes in DB
        Dim nProgress As Integer = 100
        Dim bRetry As Boolean
        Dim nCount As Integer
        Dim nRetry As Integer
        Dim nRowCount As Integer
        Dim nHexStart As Long
        Dim nHexEnd As Integer
        Dim nCountUpdates As Integer
        Dim nCountRows As Integer
        Dim strPrompt As String
        Dim strResponse As String = ""
        Dim strStartCode As String = ""
        Dim strEndCode As String = ""
        strPrompt = ""
        bRetry = False
        ' Counts the rows whose save went through; this is the number reported at the end.
        Dim nReadCounter As Integer
        nReadCounter = 0
        nCountUpdates = 0
        nCountRows = 0
        nHexStart = 0
        nHexEnd = 0
        strCode = ""
        strRegistration = ""
        strICAOType = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""
        MsgLabel.Text = ""      '' Clear Message Box
        Msg2Label.Text = ""     '' Clear second Message Box
        If bPathSet = False Then   '' Load paths from .ini file if not loaded already
            Form1.SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If

        ''Check start and end Hex codes where entered
        nCodeError = False
        ' nCodeError is cleared first. Each non-empty box is uppercased, written back and passed
        ' to ValidateCode, and all later steps depend on nCodeError still being False.
        If StartCodeBox.Text <> "" Then
            strStartCode = UCase(StartCodeBox.Text)
            StartCodeBox.Text = strStartCode
            ValidateCode(strStartCode, "Start")
        End If
        If EndCodeBox.Text <> "" Then
            strEndCode = UCase(EndCodeBox.Text)
            EndCodeBox.Text = strEndCode
            ValidateCode(strEndCode, "End")
        End If
        ' The order check runs only when both codes are given and valid: if HexToDec of the end
        ' code is below that of the start code, the method ends before any prompt.
        If StartCodeBox.Text <> "" And EndCodeBox.Text <> "" And nCodeError = False Then
            nHexStart = CInt(Form1.HexToDec(strStartCode))
            nHexEnd = CInt(Form1.HexToDec(strEndCode))
            ' Equal codes pass this check and give a range of a single code.
            If nHexEnd < nHexStart Then
                MsgLabel.Text = "End Code must be greater than Start Code"
                Msg2Label.Text = "De-Populate Terminated"
                Exit Sub
            End If
        End If
            ' When a code failed validation, nothing below runs and no message is set here.
            If nCodeError = False Then
                Try
                    ' Only one of the four blocks below applies, chosen by which boxes are blank.
                    ' Each sets the select text only after a Yes; a No leaves the method.
                    If strStartCode <> "" And strEndCode <> "" Then
                        strPrompt = "You have chosen to De-Populate entries in your DALTETEC Database between codes " & strStartCode & " and " & strEndCode & _
                                  ".  This operation may take a long time depending on the size of your Database. It will read EVERY record in the range and then blank the primary data fields. " & _
                                 "Are you sure you wish to proceed?"
                        strResponse = MsgBox(strPrompt, vbYesNo, "De-Populate")
                        If strResponse = vbYes Then
                            ' Between includes both ends and compares text. For codes of equal
                            ' length written in uppercase hex, text order matches numeric order,
                            ' so A00000 to A000FF covers the same codes as their numeric range.
                            Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft Where ModeS Between '" & Replace(strStartCode, "'", "''") & "' and '" & Replace(strEndCode, "'", "''") & "'"
                        Else
                            MsgLabel.Text = "Populate terminated"
                            Exit Sub
                        End If
                    End If
                    If strStartCode <> "" And strEndCode = "" Then
                        strPrompt = "Please ensure BaseStation is NOT running before proceeding. You have chosen to De-Populate entries in your DALTETEC Database from code " & _
                                  strStartCode & " to the end of your Database. This operation may take a long time depending on the size of your Database. It will read EVERY record in the range and then blank the primary data fields. " & _
                                 "Are you sure you wish to proceed?"
                        strResponse = MsgBox(strPrompt, vbYesNo, "De-Populate")
                        If strResponse = vbYes Then
                            ' With only a start code, the range runs to the highest stored code.
                            Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft Where ModeS >= '" & Replace(strStartCode, "'", "''") & "'"
                        Else
                            MsgLabel.Text = "De-Populate terminated"
                            Exit Sub
                        End If
                    End If
                    If strStartCode = "" And strEndCode <> "" Then
                        strPrompt = "Please ensure BaseStation is NOT running before proceeding. You have chosen to De-Populate entries in your DALTETEC Database from the start of your database to code " & _
                                 strEndCode & ". This operation may take a long time depending on the size of your Database. It will read EVERY record in the range and then blank the primary data fields. " & _
                                "Are you sure you wish to proceed?"
                        strResponse = MsgBox(strPrompt, vbYesNo, "De-Populate")
                        If strResponse = vbYes Then
                            ' With only an end code, the range starts from the lowest stored code.
                            Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft Where ModeS <= '" & Replace(strEndCode, "'", "''") & "'"
                        Else
                            MsgLabel.Text = "De-Populate terminated"
                            Exit Sub
                        End If
                    End If
                    If strStartCode = "" And strEndCode = "" Then
                        strPrompt = "Please ensure BaseStation is NOT running before proceeding. You have chosen to De-Populate your entire DALTETEC Database. This operation may take a long time depending on the size of your Database. It will read EVERY record and then blank the primary data fields. " & _
                                 "Are you sure you wish to proceed?"
                        strResponse = MsgBox(strPrompt, vbYesNo, "De-Populate")
                        If strResponse = vbYes Then
                            ' With neither box filled, the select has no Where clause and every
                            ' Aircraft row is processed.
                            Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft"
                        Else
                            MsgLabel.Text = "De-Populate terminated"
                            Exit Sub
                        End If
                    End If
                    Try
                        ' Clearing first keeps rows from an earlier run out of this count and out
                        ' of the saves.
                        Form1.BaseStation.Clear()
                        Try
                            ' Reads use the same retry as the change handlers, with the DP message
                            ' prefixes.
                            Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                        Catch When Err.Number = 5    ''Database is unavailable
                            bRetry = True
                            strMsgStore = Msg2Label.Text
                            Msg2Label.Text = "DP1 Database unavailable - Retrying"
                            nRetry = 0
                            While bRetry = True
                                Try
                                    bRetry = False
                                    Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                                Catch When Err.Number = 5    ''Database is unavailable
                                    bRetry = True
                                    nRetry += 1
                                    If nRetry > nRetryCount Then
                                        MsgLabel.Text = "DP2 DB Read failed - Database unavailable"
                                        ' Giving up raises no error; the loop then runs over
                                        ' whatever the table holds.
                                        Exit While
                                    End If
                                    Continue While
                                Catch
                                    MsgLabel.Text = "DP3 Read Error " & Err.Number & " " & Err.Description
                                End Try
                            End While
                        End Try
                        ' If this step or GetRow throws, the Exit Sub below still passes through
                        ' the outer Finally.
                        nRowCount = Form1.BaseStation.Aircraft.Rows.Count
                        AircraftRow = Form1.GetRow()
                    Catch
                        ''Database has no entries to De-Populate
                        MsgLabel.Text = "The DALTETEC Database has no records to De-Populate within the specified range"
                        Exit Sub
                    End Try

                    ' Each pass edits and saves one row inside its own Try, so a failure can
                    ' report the code it stopped on.
                    For nCount = 1 To nRowCount
                        Try
                            strCode = AircraftRow.Item("ModeS")
                            ' LastModified gets the current local time on every processed row,
                            ' whether or not its fields held values.
                            Dim newModify As DateTime = DateTime.Now
                            AircraftRow.Item("LastModified") = newModify            'Update changed records' timestamp
                            AircraftRow.Item("Registration") = DBNull.Value
                            ' ModeSCountry is written from strCountry right after GetCountry runs,
                            ' with strCode already holding this row's code.
                            GetCountry()
                            AircraftRow.Item("ModeSCountry") = strCountry
                            AircraftRow.Item("ICAOTypeCode") = DBNull.Value
                            AircraftRow.Item("Type") = DBNull.Value
                            AircraftRow.Item("SerialNo") = DBNull.Value
                            AircraftRow.Item("RegisteredOwners") = DBNull.Value

                            Try
                                ' Rows saved in earlier passes were accepted by their own Update,
                                ' so only this row's changes are sent.
                                Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                            Catch When Err.Number = 5    ''Database is unavailable
                                bRetry = True
                                strMsgStore = Msg2Label.Text
                                Msg2Label.Text = "DP4 Database unavailable - Retrying"
                                nRetry = 0
                                While bRetry = True
                                    Try
                                        bRetry = False
                                        Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                                    Catch When Err.Number = 5    ''Database is unavailable
                                        bRetry = True
                                        nRetry += 1
                                        If nRetry > nRetryCount Then
                                            MsgLabel.Text = "DP5 DB Update failed - Database unavailable"
                                            ' Unlike the change handlers, which set a flag and
                                            ' leave the loop, giving up here rethrows to the
                                            ' per-row Catch.
                                            Throw
                                        End If
                                        Continue While
                                    Catch
                                        MsgLabel.Text = "DP6 Update Error " & Err.Number & " " & Err.Description
                                        ' Other save errors also leave through the per-row Catch,
                                        ' which replaces this DP6 text with its own message.
                                        Throw
                                    End Try
                                End While
                            End Try

                            System.Windows.Forms.Application.DoEvents()
                            nCountUpdates = 1
                            nReadCounter = nReadCounter + 1
                            ' This count appears in Msg2Label, which the Finally empties, so it is
                            ' visible only while the loop runs.
                            Msg2Label.Text = "Processing Code " & strCode & "  Records De-Populated " & nReadCounter
                        Catch
                            ' A failure on any row, a save that still fails after the retries
                            ' included, stops the whole run; code 7 keeps this message.
                            MsgLabel.Text = "De-Populating Code " & strCode & " failed"
                            nCountUpdates = 7
                            Exit Sub
                        End Try
                        ' Moving to the next row happens outside the per-row Try, so an exception
                        ' here reaches the outer Catch and code 3.
                        Form1.AircraftBindingSource.MoveNext()  ' Move to next record in database
                        AircraftRow = Form1.GetRow()
                        System.Windows.Forms.Application.DoEvents()
                    Next
                Catch
                    ' Code 3 makes the Finally show the caught error's number and description.
                    nCountUpdates = 3
                Finally
                    ' Finally also runs when Exit Sub leaves the Try above, so the message chosen
                    ' here replaces the ones set at the cancel and no-records exits. After such an
                    ' exit with no row processed, the user sees "No DALTETEC DB records have been
                    ' updated". The failed-code exit sets 7, which has no case and keeps its message.
                    Msg2Label.Text = ""
                    ' nCountUpdates is 0 until a row has been processed, 1 once any row has, 3
                    ' when an exception reaches the outer Catch, and 7 when a row failed.
                    Select Case nCountUpdates
                        Case 0  ''No amendments
                            MsgLabel.Text = "No DALTETEC DB records have been updated"
                        Case 1  ''Amendments made
                            If nReadCounter = 1 Then
                                MsgLabel.Text = nReadCounter & " records De-Populated"
                            Else
                                MsgLabel.Text = nReadCounter & " records De-Populated"
                            End If
                        Case 2
                            MsgLabel.Text = "De-Populate terminated"
                        Case 3
                            ' Err still holds the exception caught by the outer Catch when the
                            ' Finally reads it here.
                            MsgLabel.Text = "Error " & Err.Number & " " & Err.Description & " - De-Populate terminated"
                        Case 99             ''User abort
                            MsgLabel.Text = "De-Populate has been terminated"
                            Msg2Label.Text = ""
                    End Select
                End Try
        End If
    End Sub

    ''' <summary>
    ''' Closing discards nothing: every change was already saved row by row.
    ''' </summary>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        '' Closes the general data fix window
        Me.Close()
    End Sub


    ''' <summary>
    ''' Delays are in milliseconds: tooltips appear after 500 ms, switch between controls after 100
    ''' ms, and stay up for Short.MaxValue, 32767 ms or about 32.8 seconds.
    ''' </summary>
    Private Sub DataCorrectionForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '' Set tooltip delays
        ToolTip1.InitialDelay = 500
        ToolTip1.ReshowDelay = 100
        ToolTip1.AutoPopDelay = Short.MaxValue
    End Sub
End Class
