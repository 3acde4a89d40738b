''' <summary>
''' Writes one ICAO type code into every aircraft record whose Type field contains a typed piece of
''' text. The populate handler checks the two inputs and asks for confirmation. It then loads the
''' matching rows through Form1's adapter into Form1's dataset, walks them through Form1's binding
''' source, and sends each change back to the database. Reads and updates that fail with error
''' number 5 are retried until the shared nRetryCount limit is passed. Shared module-level variables
''' such as strICAOType, strType, bStopped and AircraftRow carry state between this form and the
''' rest of the program.
''' </summary>
Public Class ICAOTypeForm
    Private Sub ICAOPopulateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ICAOPopulateButton.Click
        Dim bMatchError As Boolean
        Dim nIndex As Integer
        Dim nReply As String
        Dim nSelections As Integer = 0
        Dim nFound As Integer = 0
        Dim nRows As Integer = 0
        Dim CodeMatch As String = ""
        Dim bConflict As Boolean = False
        Dim nRetry As Integer = 0

        strCode = ""
        strRegistration = ""
        strICAOType = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""

        ' Cleared at the start so the final check reports only a stop flagged during this run.
        bStopped = False

        Call ClearMessages()

        ' With no path set yet, the connection string is built from the INI DataBase folder, with
        ' the file name appended and the whole path quoted.
        If bPathSet = False Then
            Form1.SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If

        ' Upper-cased before storing, so "b738" is saved as "B738". A single-character entry is
        ' rejected just below.
        ICAOBox.Text = UCase(ICAOBox.Text)
        strICAOType = ICAOBox.Text

        strType = TypeBox.Text

        If strICAOType.Length < 2 Then
            MsgLabel.Text = "The ICAO Type Field must be at least 2 characters long. Please Reenter"
            Exit Sub
        End If

        If strType = "" Then
            MsgLabel.Text = "Please enter a value for the Aircraft Type Field"
            Exit Sub
        End If

        Dim strMessage As String = ""

        strMessage = "You have chosen to populate the ICAO Type Code as '" _
        & strICAOType _
        & "' in ALL records which CONTAIN '" _
        & strType _
        & "' in the Type Field. Ensure that '" _
        & strType _
        & "' is UNIQUE to the Aircraft Type you are targetting to prevent unintended Types being given the same ICAO Type Code. Please note that there is NO undo for this operation. Are you sure you wish to proceed?"

        nReply = MsgBox(strMessage, vbYesNo, "ICAO Load")

        If nReply = vbYes Then
            Try
                ' Emptying the dataset first makes the Aircraft table hold only rows returned by
                ' this query.
                Form1.BaseStation.Clear()
                ' The '%' on both sides matches the text anywhere in Type. Single quotes are
                ' doubled so a value like O'Neil stays a literal, but any % or _ the user types
                ' still acts as a wildcard.
                Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft Where Type LIKE '%" & strType.Replace("'", "''") & "%'"
                Try
                    Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                Catch When Err.Number = 5
                    bMatchError = True
                    strMsgStore = Msg2Label.Text
                    Msg2Label.Text = "IC1 Database unavailable - Retrying"
                    ' Each failed retry adds one, and the handler gives up once the count passes
                    ' nRetryCount. With nRetryCount = 3, the fourth failed retry exits.
                    nRetry = 0
                    Do While bMatchError
                        Try
                            bMatchError = False
                            Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                        Catch When Err.Number = 5
                            bMatchError = True
                            nRetry = nRetry + 1
                            If nRetry > nRetryCount Then
                                MsgLabel.Text = "IC2 DB Read failed - Database unavailable"
                                Exit Sub
                            End If
                        Catch ex As Exception
                            MsgLabel.Text = "IC3 Read Error " & Err.Number
                            Msg2Label.Text = Err.Description
                            Exit Sub
                        End Try
                    Loop
                Catch ex As Exception
                    MsgLabel.Text = "IC3 Read Error " & Err.Number
                    Msg2Label.Text = Err.Description
                    Exit Sub
                End Try
                ' The row count sets how many passes the update loop makes. With no matches the
                ' loop is skipped and the summary reports 0 records.
                nSelections = Form1.BaseStation.Aircraft.Rows.Count
                AircraftRow = Form1.GetRow()
            Catch
                MsgLabel.Text = "The DALTETEC Database has no records with " _
                & strType & " in the Type field"
                Exit Sub
            End Try
            Try
                ' Disabled for the run because DoEvents below lets other clicks be processed while
                ' rows are updated.
                ICAOPopulateButton.Enabled = False
                For nIndex = 1 To nSelections
                    AircraftRow("ICAOTypeCode") = strICAOType
                    Try
                        ' Each pass sends the whole Aircraft table back through the adapter, not
                        ' just the current row.
                        Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                    Catch When Err.Number = 5
                        bMatchError = True
                        strMsgStore = Msg2Label.Text
                        Msg2Label.Text = "IC4 Database unavailable - Retrying"
                        nRetry = 0
                        Do While bMatchError
                            Try
                                bMatchError = False
                                Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                            Catch When Err.Number = 5
                                bMatchError = True
                                nRetry = nRetry + 1
                                If nRetry > nRetryCount Then
                                    MsgLabel.Text = "IC5 DB Update failed - Database unavailable"
                                    ' Leaves the row loop, so the summary below counts only the
                                    ' rows processed before the failure.
                                    Exit For
                                End If
                            Catch ex As Exception
                                MsgLabel.Text = "IC6 Update Error " & Err.Number
                                Msg2Label.Text = Err.Description
                            End Try
                        Loop
                    End Try

                    nRows = nRows + 1
                    ' Moves the binding source forward and fetches the next row for the next pass.
                    Form1.AircraftBindingSource.MoveNext()
                    AircraftRow = Form1.GetRow()
                    ' Lets the form repaint its labels and handle input between rows.
                    Application.DoEvents()
                Next
                Msg2Label.Text = "ICAO Type Code changed for " & nRows & " Records"
            Catch
                MsgLabel.Text = "ICAO Update failed at Code " _
                & UCase(strCode)
            End Try
            ' Re-enabled whether the loop finished or failed. The early exits above all happen
            ' before the button is disabled.
            ICAOPopulateButton.Enabled = True
        End If

        If bStopped = True Then
            Msg2Label.Text = "ICAO Load has been stopped"
        End If
    End Sub

    ''' <summary>
    ''' Shared by the populate and clear handlers to blank both message labels.
    ''' </summary>
    Public Sub ClearMessages()
        MsgLabel.Text = ""
        Msg2Label.Text = ""
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub

    Private Sub ICAOTypeForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ICAOBox.Text = ""
        TypeBox.Text = ""
        ToolTip1.InitialDelay = 500
        ToolTip1.ReshowDelay = 100
        ' Short.MaxValue is 32767 ms, so a tooltip stays visible for about 32 seconds.
        ToolTip1.AutoPopDelay = Short.MaxValue
    End Sub

    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearButton.Click
        ICAOBox.Text = ""
        TypeBox.Text = ""
        ClearMessages()
    End Sub
End Class
