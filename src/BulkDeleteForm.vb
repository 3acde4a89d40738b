''' <summary>
''' Deletes every Aircraft record whose ICAO type code matches the text box from the BaseStation
''' SQLite database, after a Yes/No confirmation. It works through Form1's shared connection,
''' adapter, dataset and binding source. It fills Form1.BaseStation.Aircraft with the matching rows,
''' then marks each row deleted and pushes it with an adapter Update. A failure with error number 5
''' is retried up to nRetryCount times. Form1.StoreMessages saves the messages before a retry and
''' Form1.ReStoreMessages brings them back once the retry succeeds. It also shares module-level
''' state such as strICAOType, strCode, AircraftRow, bPathSet and nRetryCount.
''' </summary>
Public Class BulkDeleteForm

    Private Sub BulkDeleteForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ToolTip1.InitialDelay = 500
        ToolTip1.ReshowDelay = 100
        ' Short.MaxValue is 32767 ms, so a tooltip stays up for about 33 seconds.
        ToolTip1.AutoPopDelay = Short.MaxValue
    End Sub

    Private Sub BulkDeleteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BulkDeleteButton.Click
        Dim RecCount As Integer = 0
        Dim MaxRecCount As Integer = 0
        Dim DelCount As Integer = 0
        Dim bRetry As Boolean = False
        Dim nRetryCounter As Integer = 0
        Dim bUpdateFailed As Boolean = False
        ClearMessages()
        If bPathSet = False Then
            ' The DataBase path from the ini file is joined directly to the file name, so it must
            ' already end with a path separator.
            Form1.SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If
        Try
            ' Stays disabled while the loop runs, because DoEvents could otherwise start a second
            ' delete; Finally turns it back on.
            BulkDeleteButton.Enabled = False
            strICAOType = UCase(ICAOBox.Text)
            Dim msg As Object = MsgBox("This DELETE operation MUST NOT be run whilst BaseStation is running. Please take a backup first as there is no UNDO function for this function. Are you sure you want to DELETE ALL DALTETEC Aircraft data and Flights for ICAO Type " & strICAOType & "?", Buttons:=MsgBoxStyle.YesNo, Title:="DALTETEC DB ICAO Type Delete")
            If (msg = vbYes) Then
                ' An empty code is only caught after the user has already confirmed.
                If ICAOBox.Text <> "" Then
                    Form1.BaseStation.Clear()
                    ' Doubling single quotes keeps a code that contains one inside the SQL string
                    ' literal.
                    Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ICAOTypeCode = '" & strICAOType.Replace("'", "''") & "')"
                    Try
                        Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                    Catch When Err.Number = 5
                        bRetry = True
                        Form1.StoreMessages()
                        Msg2Label.Text = "BD1 Database unavailable - Retrying"
                        nRetryCounter = 0
                        ' bRetry is cleared before each attempt and set again only by error 5. Any
                        ' other error leaves it clear, so the loop ends. With nRetryCount = 3, the
                        ' fourth failed retry exits the loop.
                        While bRetry = True
                            Try
                                bRetry = False
                                Form1.BaseStation.Clear()
                                Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                            Catch When Err.Number = 5
                                bRetry = True
                                nRetryCounter = nRetryCounter + 1
                                If nRetryCounter > nRetryCount Then
                                    MsgLabel.Text = "BD2 DB Read failed - Database unavailable"
                                    Exit While
                                End If
                            Catch Ex As Exception
                                MsgLabel.Text = "BD3 Read Error " & Err.Number & " " & Err.Description
                            End Try
                        End While
                        ' Messages are restored only if a retry succeeded, so an exhaustion
                        ' message stays visible.
                        If bRetry = False Then
                            Form1.ReStoreMessages()
                        End If
                    Catch Ex As Exception
                        MsgLabel.Text = "BD4 Read Error " & Err.Number & " " & Err.Description
                    End Try
                    ' The count is taken once, so the loop runs once per row that was loaded, even
                    ' as rows are marked deleted.
                    MaxRecCount = Form1.BaseStation.Aircraft.Rows.Count
                    For RecCount = 1 To MaxRecCount
                        AircraftRow = Form1.GetRow()
                        strCode = AircraftRow("ModeS")
                        ' Delete only marks the row. The following Update sends the DELETE for
                        ' every pending change in the table.
                        AircraftRow.Delete()
                        bUpdateFailed = False
                        Try
                            Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                        Catch When Err.Number = 5
                            bRetry = True
                            Form1.StoreMessages()
                            Msg2Label.Text = "BD5 Database unavailable - Retrying"
                            nRetryCounter = 0
                            While bRetry = True
                                Try
                                    bRetry = False
                                    Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                                Catch When Err.Number = 5
                                    bRetry = True
                                    nRetryCounter = nRetryCounter + 1
                                    If nRetryCounter > nRetryCount Then
                                        MsgLabel.Text = "BD6 DB Update failed - Database unavailable"
                                        ' Marks this row as not removed, so it is not counted and
                                        ' gets no success message.
                                        bUpdateFailed = True
                                        Exit While
                                    End If
                                Catch Ex As Exception
                                    MsgLabel.Text = "BD7 Update Error " & Err.Number & " " & Err.Description
                                    ' Another error also ends the loop, because bRetry stays
                                    ' False.
                                    bUpdateFailed = True
                                End Try
                            End While
                            If bRetry = False Then
                                Form1.ReStoreMessages()
                            End If
                        Catch Ex As Exception
                            MsgLabel.Text = "BD8 Update Error " & Err.Number & " " & Err.Description
                            bUpdateFailed = True
                        End Try
                        If Not bUpdateFailed Then MsgLabel.Text = "Code " & UCase(strCode) & " deleted from the DALTETEC Database"
                        ' Lets the label repaint between rows.
                        Application.DoEvents()
                        If Not bUpdateFailed Then DelCount = DelCount + 1
                        ' Moves Form1's binding source forward before the next Form1.GetRow call.
                        Form1.AircraftBindingSource.MoveNext()
                    Next RecCount
                    ' Reports only rows whose Update did not fail.
                    MsgLabel.Text = DelCount & " Records deleted for ICAO Type " & strICAOType
                Else
                    MsgLabel.Text = "Please enter a value for the ICAO Type Code"
                End If
            Else
                MsgLabel.Text = "Delete Cancelled"
            End If
        Catch Ex As Exception
            ' strCode still holds the last code read, which names the row being handled when the
            ' failure happened.
            MsgLabel.Text = "Delete failed at Code " & UCase(strCode)
        Finally
            BulkDeleteButton.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Called at the start of each delete so messages from an earlier run do not linger.
    ''' </summary>
    Public Sub ClearMessages()
        'Sub to clear the Message Labels
        MsgLabel.Text = ""
        Msg2Label.Text = ""
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Close()
    End Sub
End Class
