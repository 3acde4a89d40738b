Imports System.IO
Imports System.Windows.Forms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ICAOTypeFieldLoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ICAOTypeFieldLoadToolStripMenuItem.Click
        ICAOTypeForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Assigns the ICAO type code in ICAOBox to every Aircraft row whose Type contains the text in
    ''' TypeBox, then writes the changes back through SqLiteDataAdapter1. It changes only
    ''' ICAOTypeCode and cannot be undone.
    ''' </summary>
    Public Sub ICAOLoad()
        ' 18 March 2010
        ' This populates the ICAOTypeCode of aircraft with a chosen ICAO Type, selected according to the user defined Type Field
        'This code is a modification of Supplementary Code 13 which populates the DALTETEC Registration from the Flightbox-3 Registration

        Dim icnt As Integer
        Dim iRowCount As Integer
        Dim strTarget As String
        Dim iUpdateCount As Integer
        Dim bError As Boolean
        Dim iErrorCount As Integer
        Dim sMsg As String
        Dim sChoice As String

        ' Declare and set variables
        strTarget = ""
        iRowCount = 0
        iUpdateCount = 0
        icnt = 0
        sMsg = ""
        bError = False
        iErrorCount = 0
        strCode = ""
        strRegistration = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""

        CodeBox.Text = ""
        RegistrationBox.Text = ""
        SerialNoBox.Text = ""
        OperatorBox.Text = ""

        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 20
        ' The flag is reset for each run and is only reported after the run finishes.
        bStopped = False

        'Clear all messages
        ClearMessages()

        ClearUserFields()

        ' Test if path set in ini file
        If bPathSet = False Then
            ' Define DB location
            SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If
        ProgressBar1.PerformStep()

        ICAOBox.Text = UCase(ICAOBox.Text)
        strICAOType = ICAOBox.Text
        strType = TypeBox.Text

        ' This length check runs after upper-casing, so only the number of characters matters
        ' here, not their case.
        If strICAOType.Length < 2 Then
            MsgLabel.Text = "The ICAO Type Field must be at least 2 characters long. Please Reenter"
            ProgressBar1.Value = ProgressBar1.Maximum
            Exit Sub
        End If

        ' Without this check an empty type would produce LIKE '%%', which matches every row and
        ' would stamp one ICAO code on the whole table.
        If strType = "" Then
            MsgLabel.Text = "Please enter a value for the Aircraft Type Field"
            ProgressBar1.Value = ProgressBar1.Maximum
            Exit Sub
        End If

        ' MsgBox result is compared with vbYes below. Any other answer skips the update, but the
        ' final EnableButtons and progress reset still run.
        sChoice = MsgBox("You have chosen to populate the ICAO Type Code as '" & strICAOType & _
                    "' in ALL records which CONTAIN '" & strType & _
                    "' in the Type Field. Ensure that '" & strType & _
                    "' is UNIQUE to the Aircraft Type you are targetting to prevent unintended Types being given the same ICAO Type Code. Please note that there is NO undo for this operation. Are you sure you wish to proceed?", _
                    MsgBoxStyle.YesNo, "ICAO Load")

        If sChoice = vbYes Then
            ' Disable buttons to prevent malfunction
            DisableButtons()

            Try

                ' Create Table
                BaseStation.Clear()

                ' Load the selected Records into the table
                sqliteSelectCommand1.CommandText = "Select * From Aircraft Where Type LIKE '%" & strType.Replace("'", "''") & "%'"

                Try
                    SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                Catch When Err.Number = 5
                    ' Database locked, try cycle
                    bError = True

                    ' The previous status text is kept in strMsgStore before it is overwritten
                    ' with the retry notice.
                    strMsgStore = Msg2Label.Text
                    Msg2Label.Text = "IC1 Database unavailable - Retrying"

                    ' The retry counter starts at zero for each locked episode. With nRetryCount =
                    ' 3, the loop gives up after the fourth failed retry, which is five attempts
                    ' in all counting the first.
                    iErrorCount = 0

                    Do While bError = True
                        Try

                            ' bError is cleared before each attempt. A success, or any error other
                            ' than number 5, therefore ends the loop, and only the locked case
                            ' repeats it.
                            bError = False
                            SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                        Catch When Err.Number = 5
                            ' Database locked, try cycle
                            bError = True

                            iErrorCount = iErrorCount + 1

                            If iErrorCount > nRetryCount Then
                                MsgLabel.Text = "IC2 DB Read failed - Database unavailable"
                                Exit Do
                            End If
                        Catch
                            MsgLabel.Text = "IC3 Read Error " & CStr(Err.Number) & " " & Err.Description
                        End Try
                    Loop

                End Try

                ' Count the number of rows in the Aircraft table
                iRowCount = BaseStation.Aircraft.Rows.Count

                ' Store the first row in the table 
                AircraftRow = GetRow()

            Catch

                MsgLabel.Text = "The DALTETEC Database has no records with " & strType & " in the Type field"
                Msg2Label.Text = "IC7 " & CStr(Err.Number) & " " & Err.Description
                EnableButtons()
                ProgressBar1.Value = ProgressBar1.Maximum
                Exit Sub
            End Try

            ' Populate filter

            Try

                For icnt = 1 To iRowCount

                    ' Step is 20 on a maximum of 100, and one step was already taken for the path.
                    ' The bar is full after four rows, because PerformStep never goes past
                    ' Maximum.
                    ProgressBar1.PerformStep()

                    ' Add the text field stuff - Populate with current Type
                    AircraftRow("ICAOTypeCode") = strICAOType

                    bError = False
                    Try
                        ' Update is given the whole table, but the adapter writes only rows whose
                        ' state has changed. Each pass therefore sends just the row that was
                        ' stamped since the last call.
                        SqLiteDataAdapter1.Update(BaseStation.Aircraft)

                    Catch When Err.Number = 5 ' Database locked, try cycle
                        bError = True

                        strMsgStore = Msg2Label.Text
                        Msg2Label.Text = "IC4 Database unavailable - Retrying"

                        iErrorCount = 0

                        Do While bError = True
                            Try

                                bError = False
                                SqLiteDataAdapter1.Update(BaseStation.Aircraft)

                            Catch When Err.Number = 5 ' Database locked, try cycle
                                bError = True

                                iErrorCount = iErrorCount + 1

                                If iErrorCount > nRetryCount Then
                                    MsgLabel.Text = "IC5 DB Update failed - Database unavailable"
                                    Exit Do
                                End If

                            Catch ' Some Other Error
                                MsgLabel.Text = "IC6 Update Error " & CStr(Err.Number) & " " & Err.Description
                                bError = True
                                Exit Do
                            End Try
                        Loop

                    End Try

                    ' Increment update count
                    If bError = False Then
                        iUpdateCount = iUpdateCount + 1
                    End If

                    ' Move to next record, which makes it the first record to be tackled - need to loop until count = number of records
                    AircraftBindingSource.MoveNext()

                    ' Store the first row in the table
                    AircraftRow = GetRow()

                    ' This lets the form repaint and handle input during a long update. The
                    ' controls that could re-enter this routine are blocked by DisableButtons.
                    System.Windows.Forms.Application.DoEvents()

                Next

                Msg2Label.Text = "ICAO Type Code changed for " & CStr(iUpdateCount) & " Records"
                ' Refresh repaints the label now rather than waiting for the next idle message.
                Msg2Label.Refresh()

            Catch ' Some Other Error

                MsgLabel.Text = "ICAO Load Error " & CStr(Err.Number) & " " & Err.Description
                CodeBox.Text = sMsg

            End Try

        End If

        If bStopped = True Then
            Msg3Label.Text = "ICAO Load has been stopped"
        End If

        EnableButtons()

        ProgressBar1.Value = ProgressBar1.Maximum

    End Sub

    Private Sub ICAOTypeCodesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ICAOTypeCodesToolStripMenuItem.Click
        ' Click to open web page for ICAO Type Code Lookup
        Try
            GetFromGAS(11, RegistrationBox.Text)

            MsgLabel.Text = "ICAO Type Code Lookup accessed"

        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    ''' <summary>
    ''' Reads strCtryFile line by line into the parallel arrays strFileCountry, strFileCodeStart and
    ''' strFileCodeEnd, all at the same index. The arrays must be large enough for every line in the
    ''' file. Example: the line "XX,4000,43FF" stores "XX", "400000" and "43FFFF".
    ''' </summary>
    Public Sub LoadCountryHex()
        ' Loads the HexCode from the country file

        Dim strMsg As String
        Dim icnt As Integer
        Dim iCommaPosition As Integer
        Dim iLineLength As Integer
        Dim iFirstComma As Integer
        Dim ilength As Integer
        Dim sChoice As String

        strMsg = ""
        icnt = 0
        iCommaPosition = 0
        iLineLength = 0
        iFirstComma = 0
        ilength = 0
        sChoice = ""

        ' File number 5 must not be open anywhere else while this runs.
        FileOpen(5, strCtryFile, OpenMode.Input) ' Open file.
        Try
            Do Until EOF(5) ' Loop until end of file.

                strMsg = LineInput(5)

                iLineLength = strMsg.Length

                iCommaPosition = strMsg.IndexOf(",")

                ' Test if file is Comma  Delimited style
                If iCommaPosition > -1 Then
                    'Strip out ID & store
                    strFileCountry(icnt) = strMsg.Substring(0, iCommaPosition)

                    strMsg = strMsg.Substring(iCommaPosition + 1, iLineLength - iCommaPosition - 1)
                End If

                iFirstComma = iCommaPosition

                iLineLength = strMsg.Length

                iCommaPosition = strMsg.IndexOf(",")

                If iCommaPosition > -1 Then
                    ' Two zeros are appended so that the stored start is the lowest six-digit value in
                    ' the range.
                    strFileCodeStart(icnt) = strMsg.Substring(0, iCommaPosition) & "00"

                    strMsg = strMsg.Substring(iCommaPosition + 1, iLineLength - iCommaPosition - 1)
                End If

                iLineLength = strMsg.Length

                ' Only the first four characters of the end field are used, and anything after them
                ' is dropped. A field shorter than four characters makes Substring throw.
                strFileCodeEnd(icnt) = strMsg.Substring(0, 4) & "FF"

                icnt = icnt + 1

            Loop
        Finally
            FileClose(5) ' Close file.
        End Try


    End Sub

    Private Sub ImportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripMenuItem.Click
        Call Import()
    End Sub

    ''' <summary>
    ''' Returns InString with every character outside 7-bit ASCII replaced by "?", which is the
    ''' default replacement of the ASCII encoding. Plain ASCII text comes back unchanged.
    ''' </summary>
    Public Function UnicodeConvert(ByVal InString) As Object
        ' Function to handle unicode charaters on some XML files
        Dim asciiEncoding As System.Text.Encoding = System.Text.Encoding.ASCII
        Dim unicdEncoding As System.Text.Encoding = System.Text.Encoding.Unicode

        ' Convert Unicode strings to ASCII First
        Dim unicodeByte As Byte() = unicdEncoding.GetBytes(InString)
        Dim asciiByte As Byte() = System.Text.Encoding.Convert(unicdEncoding, _
                                                        asciiEncoding, unicodeByte)

        ' Convert bytes to chars
        Dim strTextChars(asciiEncoding.GetCharCount(asciiByte, _
                            0, asciiByte.Length) - 1) As Char
        asciiEncoding.GetChars(asciiByte, 0, asciiByte.Length, _
                               strTextChars, 0)

        ' Convert char array to string
        Dim strConverted As String = New String(strTextChars)

        Return strConverted

    End Function

    Private Sub RegistrationICAOTypeCodeSplitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the form to aid in splitting out the ICAO Type Code from the Type field and populate it in an empty ICAO Type Code filed
        SplitForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads every Aircraft row, turns fields that NullTest flags into DBNull, sets flagged UserInt
    ''' fields to 0, and rewrites the flag columns as -1 or 0. There is no undo.
    ''' </summary>
    Private Sub EmptyFieldCorrectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmptyFieldCorrectionToolStripMenuItem.Click
        ' This code is specifically designed to correct empty string fields in the BaseStation files to null values. I.e. It takes empty string fields ("") and converts them to true null values
        ' This can be from imports and some BaseStation files. The new version does not permit new version of SQLite
        ' to create null fields resulting in updates providing an error.

        Dim strMsg As String
        Dim sChoice As String
        Dim iRowCount As Integer
        Dim icnt As Integer
        Dim iCounter As Integer
        Dim strTarget As String

        strMsg = ""
        iRowCount = 0
        iCounter = 0
        icnt = 0
        strTarget = ""

        ' Set/reset global variables
        strCode = ""
        strRegistration = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""

        CodeBox.Text = ""
        RegistrationBox.Text = ""
        SerialNoBox.Text = ""
        OperatorBox.Text = ""

        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100

        ' Clear all messages
        ClearMessages()

        ' Test if path set in ini file
        If bPathSet = False Then
            ' Define DB location
            SqLiteConnection1.ConnectionString = "data source=" & Chr(34) & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb" & Chr(34)
        End If

        sChoice = MsgBox("You have chosen to correct the empty fields in your BaseStation DB. These fields will ALL be set to the correct value according to their database definition. Fields containing data will not be affected. Please note that there is NO undo for this operation. Are you sure you wish to proceed?", MsgBoxStyle.YesNo, "Data Correction")

        If sChoice = vbYes Then

            ' Load the relevant file
            Try

                MsgLabel.Text = "Loading Database"
                System.Windows.Forms.Application.DoEvents()

                ' Create Table
                BaseStation.Clear()

                ' Load all Records into the table
                sqliteSelectCommand1.CommandText = "Select * From Aircraft"

                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                iRowCount = BaseStation.Aircraft.Rows.Count

                ' Set Progress Bar step
                ProgressBar1.Maximum = iRowCount
                ProgressBar1.Step = 1

                ' Store the first row in the table
                AircraftRow = GetRow()

            Catch
                MsgLabel.Text = "The DALTETEC Database cannot be accessed"
                ProgressBar1.Value = ProgressBar1.Maximum
                Exit Sub
            End Try

            ' Run through the dataset correcting the null errors from previous project versions that mask fields are not empty
            For icnt = 1 To iRowCount

                ' Pick up Hex Code & Test entry 
                strCode = AircraftRow("ModeS")

                ' Test for empty fields
                If NullTest(AircraftRow("Registration").ToString) Then
                    AircraftRow("Registration") = System.DBNull.Value
                End If

                If NullTest(AircraftRow("ICAOTypeCode").ToString) Then
                    AircraftRow("ICAOTypeCode") = System.DBNull.Value
                End If

                If NullTest(AircraftRow("Type").ToString) Then
                    AircraftRow("Type") = System.DBNull.Value
                End If

                ' Check if Serial No field is null
                If NullTest(AircraftRow("SerialNo").ToString) Then
                    AircraftRow("SerialNo") = System.DBNull.Value
                End If

                ' Check if Owner field is null
                If NullTest(AircraftRow("RegisteredOwners").ToString) Then
                    AircraftRow("RegisteredOwners") = System.DBNull.Value
                End If

                ' Check if Country field is null
                If NullTest(AircraftRow("Country").ToString) Then
                    AircraftRow("Country") = System.DBNull.Value
                End If

                If NullTest(AircraftRow("CurrentRegDate").ToString) Then
                    AircraftRow("CurrentRegDate") = System.DBNull.Value
                End If

                ' Check if Short Code field is null
                If NullTest(AircraftRow("PreviousID").ToString) Then
                    AircraftRow("PreviousID") = System.DBNull.Value
                End If

                ' Check if Initial Reg Date field is null
                If NullTest(AircraftRow("FirstRegDate").ToString) Then
                    AircraftRow("FirstRegDate") = System.DBNull.Value
                End If

                ' Check if Status field is null
                If NullTest(AircraftRow("Status").ToString) Then
                    AircraftRow("Status") = System.DBNull.Value
                End If

                ' Check if De-Reg Date field is null
                If NullTest(AircraftRow("DeRegDate").ToString) Then
                    AircraftRow("DeRegDate") = System.DBNull.Value
                End If

                ' Check if Blank field
                If NullTest(AircraftRow("Manufacturer").ToString) Then
                    AircraftRow("Manufacturer") = System.DBNull.Value
                End If

                ' Check if Aircraft Model field is null
                If NullTest(AircraftRow("PopularName").ToString) Then
                    AircraftRow("PopularName") = System.DBNull.Value
                End If

                ' Check if Generic Aircraft Type field is null
                If NullTest(AircraftRow("GenericName").ToString) Then
                    AircraftRow("GenericName") = System.DBNull.Value
                End If

                ' Check if Characteristics field is null
                If NullTest(AircraftRow("AircraftClass").ToString) Then
                    AircraftRow("AircraftClass") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("Engines").ToString) Then
                    AircraftRow("Engines") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("OwnershipStatus").ToString) Then
                    AircraftRow("OwnershipStatus") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("MTOW").ToString) Then
                    AircraftRow("MTOW") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("TotalHours").ToString) Then
                    AircraftRow("TotalHours") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("YearBuilt").ToString) Then
                    AircraftRow("YearBuilt") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("CofACategory").ToString) Then
                    AircraftRow("CofACategory") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("CofAExpiry").ToString) Then
                    AircraftRow("CofAExpiry") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserNotes").ToString) Then
                    AircraftRow("UserNotes") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserTag").ToString) Then
                    AircraftRow("UserTag") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("InfoURL").ToString) Then
                    AircraftRow("InfoURL") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("PictureURL1").ToString) Then
                    AircraftRow("PictureURL1") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("PictureURL2").ToString) Then
                    AircraftRow("PictureURL2") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("PictureURL3").ToString) Then
                    AircraftRow("PictureURL3") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserString1").ToString) Then
                    AircraftRow("UserString1") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserString2").ToString) Then
                    AircraftRow("UserString2") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserString3").ToString) Then
                    AircraftRow("UserString3") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserString4").ToString) Then
                    AircraftRow("UserString4") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserString5").ToString) Then
                    AircraftRow("UserString5") = System.DBNull.Value
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserInt1").ToString) Then
                    ' The integer user fields get 0 rather than DBNull, in line with the
                    ' confirmation text that says each field is set according to its database
                    ' definition.
                    AircraftRow("UserInt1") = 0
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserInt2").ToString) Then
                    AircraftRow("UserInt2") = 0
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserInt3").ToString) Then
                    AircraftRow("UserInt3") = 0
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserInt4").ToString) Then
                    AircraftRow("UserInt4") = 0
                End If

                ' Check if Blank field is null
                If NullTest(AircraftRow("UserInt5").ToString) Then
                    AircraftRow("UserInt5") = 0
                End If

                ProgressBar1.PerformStep()

                ' Check if Interested field is null & if so set to false
                If Not IsDBNull(AircraftRow("Interested")) AndAlso CBool(AircraftRow("Interested")) Then
                    AircraftRow("Interested") = -1
                Else
                    AircraftRow("Interested") = 0
                End If

                ' Check if UserBool1 field is null & if so set to false
                If Not IsDBNull(AircraftRow("UserBool1")) AndAlso CBool(AircraftRow("UserBool1")) Then
                    AircraftRow("UserBool1") = -1
                Else
                    AircraftRow("UserBool1") = 0
                End If

                ' Check if UserBool2 field is null & if so set to false
                If Not IsDBNull(AircraftRow("UserBool2")) AndAlso CBool(AircraftRow("UserBool2")) Then
                    AircraftRow("UserBool2") = -1
                Else
                    AircraftRow("UserBool2") = 0
                End If

                ' Check if UserBool3 field is null & if so set to false
                If Not IsDBNull(AircraftRow("UserBool3")) AndAlso CBool(AircraftRow("UserBool3")) Then
                    AircraftRow("UserBool3") = -1
                Else
                    AircraftRow("UserBool3") = 0
                End If

                ' Check if UserBool4 field is null & if so set to false
                If Not IsDBNull(AircraftRow("UserBool4")) AndAlso CBool(AircraftRow("UserBool4")) Then
                    AircraftRow("UserBool4") = -1
                Else
                    AircraftRow("UserBool4") = 0
                End If

                ' Check if UserBool5 field is null & if so set to false
                If Not IsDBNull(AircraftRow("UserBool5")) AndAlso CBool(AircraftRow("UserBool5")) Then
                    AircraftRow("UserBool5") = -1
                Else
                    AircraftRow("UserBool5") = 0
                End If

                ' Update cached data set with new record. A failed write ends the run with its
                ' error; rows already corrected stay written.
                Try
                    SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                Catch
                    MsgLabel.Text = "Code " & strCode & " Reset failed " & Err.Number & " " & Err.Description
                    ProgressBar1.Value = ProgressBar1.Maximum
                    Exit Sub
                End Try

                ' Increment Counter
                iCounter = iCounter + 1

                ' Move to next record, which makes it the first record to be tackled - need to loop until count = number of records
                AircraftBindingSource.MoveNext()

                ' Store the first row in the table
                AircraftRow = GetRow()

                ' The status is written after the move, but strCode still holds the code of the
                ' row just processed.
                MsgLabel.Text = "Code " & strCode & " Reset"
                Msg2Label.Text = "Record # " & CStr(iCounter) & " of " & CStr(iRowCount)

                ' Trap anything else in the UI that needs attention
                System.Windows.Forms.Application.DoEvents()

            Next

            Msg2Label.Text = "Field corrections made for " & CStr(iCounter) & " Records"
        End If

        ProgressBar1.Value = ProgressBar1.Maximum
    End Sub

    Private Sub BonesDALTETEC1UtilitiesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BonesDALTETEC1UtilitiesToolStripMenuItem.Click
        ' Access Bones' DALTETEC-1 Utilities Website
        Try
            GetFromGAS(12, 0)

            MsgLabel.Text = "Bones DALTETEC-1 Utilities Website accessed"

        Catch ex As Exception
            MessageBox.Show("Unable to open Bones DALTETEC-1 Utilities Website")
        End Try
    End Sub
 
End Class
