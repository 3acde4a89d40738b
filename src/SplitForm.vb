Imports System.Data.OleDb
Imports System.Data.SQLite


Public Class SplitForm

    Private Sub Split_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.CodeBox.Text = ""
        Form1.RegistrationBox.Text = ""
        Form1.SerialNoBox.Text = ""
        Form1.OperatorBox.Text = ""
        Form1.MsgLabel.Text = ""
        Form1.Msg2Label.Text = ""
        'Setting the ToolTip
        ToolTip1.InitialDelay = 500 ' time in milliseconds before tooltip shows up
        ToolTip1.ReshowDelay = 100 ' time it will take for tooltip to move to next control
        ToolTip1.AutoPopDelay = Short.MaxValue ' time toolltip displayed, don't time out

    End Sub

    Private Sub SplitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitButton.Click

        Dim i, iDelPoint, iLen, iCnt, iFound As Integer
        Dim strNewReg As String = ""
        Dim strReply, strDelim As String
        Dim strTemp As String = ""
        iFound = 0
        iCnt = 0
        i = 0
        strReply = ""
        iDelPoint = 0
        iLen = 0
        strDelim = ""
        Dim AllowedChar As Boolean = False
        Dim strAllowed As String = " !£$%^&*(+{[:@:'~#<?/|\"
        strCode = ""
        strRegistration = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""
        MsgLabel.Text = ""

        'Get desired separation character
        strDelim = SeparatorBox.Text

        ' Check for allowed separator
        If strDelim.Length > 1 Then
            MsgLabel.Text = "Separator must be a single character"
            Exit Sub
        End If

        ' Empty text passes the length check above but matches nothing here, so it is reported as
        ' unsupported.
        For i = 0 To strAllowed.Length - 1 Step 1
            If strDelim = strAllowed.Substring(i, 1) Then
                AllowedChar = True
                Exit For
            End If
        Next
        If AllowedChar = False Then
            MsgLabel.Text = "Unsupported Separator"
            Exit Sub
        End If

        If bPathSet = False Then
            ' Quotes the path so that spaces in it do not break the connection string.
            Form1.SqLiteConnection1.ConnectionString = "data source=" & """" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & """"
        End If

        Form1.RegistrationBox.Text = UCase(Form1.RegistrationBox.Text)
        strRegistration = Form1.RegistrationBox.Text

        strReply = MsgBox("You have chosen to split the Registration field when it contains an ICAO Type Code. Please note that there is NO undo for this operation. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "ICAO Load")

        If strReply = vbYes Then 'User wishes to proceed

            Try
                ' Extract records containing an ICAO Type Code in Registration
                Form1.BaseStation.Clear()
                ' Single quotes are doubled because ' is an allowed separator and would otherwise
                ' end the SQL literal.
                Form1.sqliteSelectCommand1.CommandText = "Select * From Aircraft Where Registration LIKE " & "'%" & strDelim.Replace("'", "''") & "%'"
                iFound = -1
                Form1.SqLiteDataAdapter1.Fill(Form1.BaseStation.Aircraft)
                iFound = Form1.BaseStation.Aircraft.Rows.Count
                AircraftRow = Form1.GetRow()
            Catch
                If iFound = 0 Then
                    MsgLabel.Text = "The DALTETEC Database has no records with " & vbCrLf & "an ICAO Type Code in the Registration field"
                Else
                    MsgLabel.Text = Err.Description
                End If
                Exit Sub
            End Try

            ' Split the records
            Try
                For i = 1 To iFound Step 1
                    strRegistration = AircraftRow("Registration")
                    iDelPoint = strRegistration.IndexOf(strDelim)
                    iLen = strRegistration.Length
                    If iDelPoint > -1 Then
                        strICAOType = strRegistration.Substring(iDelPoint + 1, iLen - 1 - iDelPoint)
                        strRegistration = strRegistration.Substring(0, iDelPoint)
                        strRegistration = Trim(strRegistration)

                        ' A space has no partner character, so the type code is just the trimmed
                        ' remainder.
                        If strDelim = " " Then
                            strICAOType = Trim(strICAOType)
                        ElseIf "({[<".Contains(strDelim) Then
                            iLen = strICAOType.Length
                            ' An opening bracket has a right-hand partner, so the last character
                            ' is dropped. For example, "G-ABCD (A320)" with "(" gives "A320)", then
                            ' "A320", and the registration becomes "G-ABCD". If nothing follows
                            ' the separator, Substring(0, -1) throws and the loop stops in the
                            ' Catch. Other separators have no partner: "G-ABCD/A320" gives "A320".
                            strICAOType = strICAOType.Substring(0, iLen - 1)
                        End If
                        MsgLabel.Text = "Splitting Registration " & strRegistration
                        ' Lets the progress label repaint during a long run.
                        Application.DoEvents()
                        AircraftRow("Registration") = strRegistration
                        AircraftRow("ICAOTypeCode") = strICAOType
                        ' Each row is written back as it is split, so rows saved before an error
                        ' stay changed. A row without the separator is left as it is.
                        Form1.SqLiteDataAdapter1.Update(Form1.BaseStation.Aircraft)
                        iCnt = iCnt + 1
                    End If
                    Form1.AircraftBindingSource.MoveNext()
                    AircraftRow = Form1.GetRow()
                Next
                If iCnt = 1 Then
                    MsgLabel.Text = "Registration/ICAO Type Code split for" & vbCrLf & iCnt & " Record"
                Else
                    MsgLabel.Text = "Registration/ICAO Type Code split for" & vbCrLf & iCnt & " Records"
                End If
            Catch
                Form1.MsgLabel.Text = "Data Error at " & UCase(strRegistration)
                Form1.Msg2Label.Text = Err.Description
            End Try
        Else 'User has cancelled
            MsgLabel.Text = "Split cancelled"
        End If
    End Sub

    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        Me.Close()
    End Sub


End Class
