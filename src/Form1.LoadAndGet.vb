Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public WithEvents sqliteDeleteCommand1 As System.Data.SQLite.SQLiteCommand
    Public WithEvents sqliteSelectCommand1 As System.Data.SQLite.SQLiteCommand

    Public Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sBuff As String = ""
        Dim nLStatus As Integer = 0
        Dim nLCode As Integer = 0

        strFilePath = ReadIni("GAS", "Paths", "DataBase")
        ' The path is wrapped in double quotes so a folder with spaces stays one value.
        ' strFilePath is joined straight to the file name, so it must end with a backslash.
        SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & strFilePath & "BaseStation.sqb" & Chr(34)

        'Select Last DB update reference - Master or Slave
        Select Case ReadIni("GAS", "Refs", "Prime")
            Case "master"
                strPrimeAddress = "primary.example"
            Case "S1"
                strPrimeAddress = "mirror1.example"
            Case "S2"
                strPrimeAddress = "mirror2.example"
            Case "S3"
                strPrimeAddress = "mirror3.example"
            Case "S4"
                strPrimeAddress = "mirror4.example"
            Case "S5"
                strPrimeAddress = "mirror5.example"
            Case Else
                ' Any value other than the listed codes is used as the address itself. The match
                ' is case-sensitive, so "Master" lands here.
                strPrimeAddress = ReadIni("GAS", "Refs", "Prime")
        End Select

        'Set Default Radio Buttons
        If ReadIni("GAS", "Defaults", "AutoLoad") = "1" Then
            'Enter Messages in Real-Time Mode
            AutoButton.Checked = True
            NoAutoButton.Checked = False
        Else
            'Enter Messages in pre-recorded Mode
            AutoButton.Checked = False
            NoAutoButton.Checked = True
        End If

        'Set up Local Airfield Log property
        If ReadIni("GAS", "Functions", "LocalLog") = "1" Then
            'Implement Local Log Function
            strLocalName = ReadIni("GAS", "Functions", "LogName")
            ' These ini values must hold whole numbers, or the conversion throws and the rest of
            ' the load does not run.
            nUpperAltitude = CType(ReadIni("GAS", "Functions", "UpperAlt"), Integer)
            nAltDiff = CType(ReadIni("GAS", "Functions", "AltDiff"), Integer)
            ' With LogName "Field", the menu items read "Generate Field Log" and "Generate Field
            ' Arrivals Log".
            GatwickLogToolStripMenuItem.Text = "Generate " & strLocalName & " Log"
            GatwickLogToolStripMenuItem.Visible = True
            GenerateLocalArrivalsLogToolStripMenuItem.Text = "Generate " & strLocalName & " Arrivals Log"
            GenerateLocalArrivalsLogToolStripMenuItem.Visible = True
        Else
            'Do not implement Local Log Function
            GatwickLogToolStripMenuItem.Visible = False
            GenerateLocalArrivalsLogToolStripMenuItem.Visible = False
        End If

        'Set Anti-Lock Parameters for Directory entry
        nRetryCount = CType(ReadIni("GAS", "AntiLock", "Retry"), Long)

        'Sound Option
        If ReadIni("GAS", "Defaults", "Sound") = "1" Then
            ' Only the exact string "1" turns an option on. A missing or different value turns it
            ' off, and the same rule applies to AutoLoad and LocalLog.
            bSoundSelect = True
        Else
            bSoundSelect = False
        End If

        'BaseStation Map Auto Refresh Option
        If ReadIni("GAS", "Defaults", "BSRefresh") = "1" Then
            bRefresh = True
        Else
            bRefresh = False
        End If

        'Refresh Delay in seconds - APS Screen Refresh
        nSleepPeriod = CType(ReadIni("GAS", "Defaults", "APSTime"), Integer)

        'Display Data Path
        PathLabel2.Text = strFilePath

        'Load Country Hex Tables used in Data Validation Process
        LoadCountryHex()

        'Set up User Defined Table Descriptors
        UserFieldSetUp()

        'Set up tooltip times
        ToolTip1.InitialDelay = 500
        ToolTip1.ReshowDelay = 100
        ' Short.MaxValue (32,767 ms, about 33 seconds) is the longest delay a tip honours, so a
        ' tooltip stays up as long as it can while the pointer rests on the control.
        ToolTip1.AutoPopDelay = Short.MaxValue

        'Preparation for BaseStation Archive/History Function
        ArchiveToolStripMenuItem.Visible = False

    End Sub
    ''' <summary>
    ''' If the binding source has no current row, Current is Nothing and reading Row throws.
    ''' GetButton_Click relies on that to report an aircraft as not found.
    ''' </summary>
    Public Function GetRow() As PeltaRix.DataSet1.AircraftRow
        ' First, get the DataRowView from the binding source.

        AircraftRowView = CType(AircraftBindingSource.Current, DataRowView)

        ' After you have the DataRowView, you can cast its Row property
        ' as AircraftRow.
        GetRow = CType(AircraftRowView.Row, PeltaRix.DataSet1.AircraftRow)

    End Function
    ''' <summary>
    ''' If there is no current session row, Current is Nothing and reading Row throws.
    ''' </summary>
    Public Function GetSessionsRow() As PeltaRix.DataSet1.SessionsRow
        ' First, get the DataRowView from the binding source.

        SessionsRowView = CType(SessionsBindingSource.Current, DataRowView)

        ' After you have the DataRowView, you can cast its Row property
        ' as SessionsRow.
        GetSessionsRow = CType(SessionsRowView.Row, PeltaRix.DataSet1.SessionsRow)

    End Function
    ''' <summary>
    ''' This throws the same way when the binding source is empty.
    ''' </summary>
    Public Function GetFlightsRow() As PeltaRix.DataSet1.FlightsRow
        FlightsRowView = CType(FlightsBindingSource.Current, DataRowView)
        GetFlightsRow = CType(FlightsRowView.Row, PeltaRix.DataSet1.FlightsRow)
    End Function
    Private Sub GetButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetButton.Click
        Dim strCodeBuffer As String = ""
        Dim strRegBuffer As String = ""

        strCode = ""
        strRegistration = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""
        strICAOOperator = ""
        strCountry = ""

        ' With steps of 20 on a range of 0 to 100, the three steps reach 60 on success. Only empty
        ' input or a failed lookup forces the bar to 100.
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 20

        ClearMessages()
        ClearUserFields()

        ' Unless bPathSet is True, the connection string is rebuilt from the ini file on every
        ' lookup. The stored path must still end with a backslash.
        If bPathSet = False Then SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)

        ProgressBar1.PerformStep()

        'Check if Code or Registration contains data
        nCodeError = False
        If CodeBox.Text <> "" Then
            'Buffer Mode S Code then validate

            CodeBox.Text = UCase(CodeBox.Text)
            strCode = CodeBox.Text
            strCodeBuffer = CodeBox.Text

            ValidateCode(strCode, "")

        ElseIf RegistrationBox.Text <> "" Then
            'Buffer Registration

            RegistrationBox.Text = UCase(RegistrationBox.Text)
            strRegistration = RegistrationBox.Text
            strRegBuffer = RegistrationBox.Text
        Else
            MsgLabel.Text = "Please enter data into the Code or Registration Boxes"
            ProgressBar1.Value = ProgressBar1.Maximum
            Exit Sub
        End If

        Try
            If nCodeError = False Then
                ProgressBar1.PerformStep()
                ' Fill adds to rows already in the table. Clearing first means Current can only be
                ' a row from this lookup, not from an earlier one.
                BaseStation.Clear()
                ' strCode is set only when CodeBox had text, so a code always takes priority over
                ' a registration.
                If strCode <> "" Then
                    ' Single quotes are doubled so a quote typed in the box stays inside the SQL
                    ' string literal.
                    sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = '" & Replace(strCode, "'", "''") & "')"
                Else
                    sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (Registration = '" & Replace(strRegistration, "'", "''") & "')"
                End If
                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                ProgressBar1.PerformStep()
                AircraftRow = GetRow()

                'Complete Message Contents
                MsgLabel.Text = "Details retrieved from the DALTETEC Database"

                'Put contents of Database into fields
                If AircraftRow.Item("Registration").ToString() <> "" Then strRegistration = AircraftRow.Item("Registration").ToString()
                If AircraftRow.Item("ICAOTypeCode").ToString() <> "" Then strICAOType = CType(AircraftRow.Item("ICAOTypeCode"), String)
                If AircraftRow.Item("Type").ToString() <> "" Then strType = CType(AircraftRow.Item("Type"), String)
                If AircraftRow.Item("SerialNo").ToString() <> "" Then strSerialNo = CType(AircraftRow.Item("SerialNo"), String)
                If AircraftRow.Item("RegisteredOwners").ToString() <> "" Then strOperator = CType(AircraftRow.Item("RegisteredOwners"), String)
                If AircraftRow.Item("OperatorFlagCode").ToString() <> "" Then strICAOOperator = CType(AircraftRow.Item("OperatorFlagCode"), String)
                If AircraftRow.Item("ModeSCountry").ToString() <> "" Then strCountry = CType(AircraftRow.Item("ModeSCountry"), String)
                If AircraftRow.Item("PictureURL1").ToString() <> "" Then strPictureURL1 = CType(AircraftRow.Item("PictureURL1"), String)
                If AircraftRow.Item("PictureURL2").ToString() <> "" Then strPictureURL2 = CType(AircraftRow.Item("PictureURL2"), String)
                If AircraftRow.Item("PictureURL3").ToString() <> "" Then strPictureURL3 = CType(AircraftRow.Item("PictureURL3"), String)
                If AircraftRow.Item("UserTag").ToString() <> "" Then strUserTag = CType(AircraftRow.Item("UserTag"), String)
                If AircraftRow.Item("Interested").ToString() <> "" Then bInterested = CType(AircraftRow.Item("Interested"), Boolean)
                If AircraftRow.Item("UserString1").ToString() <> "" Then strUserString1 = CType(AircraftRow.Item("UserString1"), String)
                If AircraftRow.Item("UserString2").ToString() <> "" Then strUserString2 = CType(AircraftRow.Item("UserString2"), String)
                If AircraftRow.Item("UserString3").ToString() <> "" Then strUserString3 = CType(AircraftRow.Item("UserString3"), String)
                If AircraftRow.Item("UserInt1").ToString() <> "" Then nUserInt1 = CType(AircraftRow.Item("UserInt1"), Long)
                If AircraftRow.Item("UserInt2").ToString() <> "" Then nUserInt2 = CType(AircraftRow.Item("UserInt2"), Long)
                If AircraftRow.Item("UserInt3").ToString() <> "" Then nUserInt3 = CType(AircraftRow.Item("UserInt3"), Long)
                If AircraftRow.Item("UserBool1").ToString() <> "" Then bUserBool1 = CType(AircraftRow.Item("UserBool1"), Boolean)
                If AircraftRow.Item("UserBool2").ToString() <> "" Then bUserBool2 = CType(AircraftRow.Item("UserBool2"), Boolean)
                If AircraftRow.Item("UserBool3").ToString() <> "" Then bUserBool3 = CType(AircraftRow.Item("UserBool3"), Boolean)
            End If
        Catch ex As Exception
            ' Every exception in the lookup ends up here. An empty result makes GetRow throw
            ' and is reported as "not found"; any other failure shows its own message.
            If AircraftBindingSource.Current IsNot Nothing OrElse Not TypeOf ex Is NullReferenceException Then
                MsgLabel.Text = "Lookup failed: " & ex.Message
            ElseIf strCode <> "" Then
                MsgLabel.Text = "Code " & UCase(strCode) & " not found on DALTETEC Database"
                ' Puts the upper-cased text typed by the user back into the box with the failure
                ' message.
                CodeBox.Text = strCodeBuffer
            Else
                MsgLabel.Text = "Registration " & UCase(strRegistration) & " not found on DALTETEC Database"
                RegistrationBox.Text = strRegBuffer
            End If
            GoTo FinalLine
        End Try

        ' A successful lookup leaves here, so the progress bar is only filled on the error path.
        Exit Sub

FinalLine:
        ProgressBar1.Value = ProgressBar1.Maximum

    End Sub

    Private Sub ToolStripDropDownButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Left Blank

    End Sub

    Private Sub DataBaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataBaseToolStripMenuItem.Click
        Dim strBuffer As String = ""

        ClearMessages()

        ' Keeps the current path so it can be restored if no folder comes back from the dialog.
        strBuffer = strFilePath

        FolderBrowserDialog1.ShowDialog()

        strFilePath = FolderBrowserDialog1.SelectedPath

        ' The dialog result is not checked. Only an empty SelectedPath keeps the old path.
        If strFilePath <> "" Then
            ' File names are appended directly to this path, so it needs the trailing backslash.
            strFilePath = strFilePath & "\"
            WriteIni("Paths", "DataBase", strFilePath)
            MsgLabel.Text = "DataBase path changed to " & strFilePath
            strBSIniFile = strFilePath & "BaseStation.ini" 'Used to retain last window size
            PathLabel2.Text = strFilePath
        Else
            'Reset path as BaseStation Program installations all have their own directories

            strFilePath = strBuffer

            MsgLabel.Text = "DataBase path NOT CHANGED"
        End If

    End Sub

    Private Sub OfficialToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OfficialToolStripMenuItem1.Click
        'Short Cut Options intended to reduce time spent using browsers
        Try

            ' The status label is updated only if the page opened; any failure shows the generic
            ' message instead.
            GetFromGAS(2, 0)                                                                        'Go to official Register Page
            MsgLabel.Text = "GAS Official Register Website page accessed"

        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Private Sub UnofficialToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnofficialToolStripMenuItem1.Click
        Try

            GetFromGAS(3, 0)                                                                        'Go to unofficial Register Page
            MsgLabel.Text = "GAS Unofficial Register Website page accessed"

        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Private Sub LAASBizToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LAASBizToolStripMenuItem1.Click
        'Short Cut Options intended to reduce time spent using browsers
        Try

            GetFromGAS(4, 0)
            MsgLabel.Text = "LAAS BizJet Website Lookup page accessed"

        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Private Sub LAASBizPropsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LAASBizPropsToolStripMenuItem.Click
        Try
            ' The label is set only after GetFromGAS returns without an exception.
            GetFromGAS(14, 0)
            MsgLabel.Text = "LAAS BizTurbos Website Lookup page accessed"

        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Private Sub GASToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GASToolStripMenuItem1.Click
        'Short Cut Options intended to reduce time spent using browsers
        Try

            GetFromGAS(6, 0)
            MsgLabel.Text = "Zalritec Aviation Society Website accessed"

        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

End Class
