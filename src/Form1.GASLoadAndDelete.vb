' Loads aircraft details for a Mode S code from a lookup website into the local Aircraft table,
' deletes aircraft by code, and bulk-loads rows from a comma-separated file. The lookup handler
' fills the Aircraft table through SqLiteDataAdapter1 with a select keyed on ModeS, then calls
' EncCode and GetGASData. GetGASData scrapes the returned page into the shared str* fields, and
' the handler copies those fields onto an existing row or, after an exception, onto a new row. The
' lookup, delete and file-load handlers share the same select command, the form-level AircraftRow
' and the str* fields, so each one resets or overwrites those fields before using them. Changes
' reach the database only when SqLiteDataAdapter1.Update runs, which the lookup does only with
' AutoButton checked.
Imports System.IO
Imports System.Data.SQLite

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the code typed in CodeBox and merges the scraped details into the Aircraft table.
    ''' The outer Try edits the fetched row. If anything in it throws, the Catch fetches again and
    ''' builds a brand-new row, so which path runs depends on whether the first block completed, not
    ''' on an explicit existence check. The progress bar moves in steps of 20 and is forced to full
    ''' at the end.
    ''' </summary>
    Private Sub GASLoadButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GASLoadButton.Click
        'retrieve a row
        Dim tStart As Date
        Dim nCounter As Integer = 0
        Dim nCodeCount As Integer = 0
        Dim newrowStart As DataRow
        Dim sDummy As String = ""
        Dim nWorkLoad As Integer = 0
        Dim nPages As Integer = 0
        Dim nRecord As Integer = 0
        Dim sWork As String = ""

        ClearMessages()
        ClearUserFields()

        ' The shared fields are emptied first so a value scraped for an earlier code cannot carry
        ' into this one, since GetGASData assigns only the fields whose marker it finds in the
        ' page.
        strCode = ""
        strRegistration = ""
        strICAOType = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""
        strICAOOperator = ""
        strCountry = ""

        ' Codes are stored and queried in upper case, so lowercase input still matches an existing
        ' ModeS value.
        strCode = UCase(CodeBox.Text)

        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 20

        ' nCodeError, tested below, decides whether any lookup happens; when it is True the Try
        ' block does nothing and only the progress bar moves.
        ValidateCode(strCode, "")

        ' One timestamp is taken before the fetch and reused for LastModified and, on a new row,
        ' FirstCreated, so both values match.
        tStart = Date.Now
        ProgressBar1.PerformStep()

        ' Unless a path has already been set, the connection string is rebuilt from the DataBase
        ' entry of the ini file's Paths section. BaseStation.sqb is appended and the whole path is
        ' wrapped in double quotes, so the ini value must end with its separator.
        If bPathSet = False Then SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""

        Try

            If nCodeError = False Then
                ' Clearing the dataset before Fill leaves the Aircraft table holding only rows for
                ' this code, which GetRow then reads.
                BaseStation.Clear()
                sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = @ModeS)"
                sqliteSelectCommand1.Parameters.Clear()
                ' The code is passed as a parameter rather than concatenated, so quotes in the
                ' typed text cannot change the SQL.
                sqliteSelectCommand1.Parameters.AddWithValue("@ModeS", strCode)
                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                ProgressBar1.PerformStep()

                AircraftRow = GetRow()

                ' EncCode runs before each GetGASData call, and GetGASData builds its query string
                ' from strGASCode and the numeric n* fields.
                EncCode()
                GetGASData()

                ' GetGASData sets bGASFail when the fetch or parsing throws. In that case no row
                ' is touched and an error message is shown instead.
                If bGASFail = False Then

                    ' The literal Not Found in the registration is the only signal that the site
                    ' has no record, and the table is then left as it is.
                    If strRegistration = "Not Found" Then
                        MsgLabel.Text = "Details for code " & strCode & " cannot be found on the GAS DB"
                        Msg2Label.Text = "DALTETEC Database has NOT been updated"
                    Else

                        ' Each column below is overwritten only when the scraped value is
                        ' non-empty, so blanks on the site do not erase stored data.
                        AircraftRow = GetRow()
                        AircraftRow.Item("LastModified") = tStart

                        If strRegistration <> "" Then AircraftRow.Item("Registration") = strRegistration
                        If strICAOType <> "" Then AircraftRow.Item("ICAOTypeCode") = strICAOType
                        If strType <> "" Then
                            ' Types containing Tie-up are not copied, so the stored Type stays as
                            ' it was.
                            If strType.IndexOf("Tie-up") < 0 Then AircraftRow.Item("Type") = strType
                        End If
                        If strSerialNo <> "" Then AircraftRow.Item("SerialNo") = strSerialNo
                        If strOperator <> "" Then AircraftRow.Item("RegisteredOwners") = strOperator
                        If strICAOOperator <> "" Then AircraftRow.Item("OperatorFlagCode") = strICAOOperator
                        ' GetCountry is called when no country is held. Or evaluates both tests,
                        ' so NullTest runs even when the string is empty.
                        If NullTest(strCountry) Or strCountry = "" Then GetCountry()
                        AircraftRow.Item("ModeSCountry") = strCountry

                        ' Without AutoButton checked, the edits stay only in the in-memory row,
                        ' and the next BaseStation.Clear discards them.
                        If AutoButton.Checked = True Then
                            SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                            MsgLabel.Text = "Details from the Gatwick Aviation Society Website successfully entered on the DALTETEC DB"
                            BaseStation_Refresh()
                        Else
                            MsgLabel.Text = "Details from the Gatwick Aviation Society Website retrieved but not entered on the DALTETEC DB"
                        End If

                    End If
                Else
                    ' The flag is cleared after the error is reported so the next lookup starts
                    ' from False.
                    bGASFail = False
                    MsgLabel.Text = "GL13 Website retrieval error - check connection " & Err.Number & " " & Err.Description

                End If
            End If

        Catch
            'try again
            Try
                ' The retry repeats EncCode and GetGASData because the first block may have thrown
                ' before or during the fetch. Where the page lacks a marker, the str* fields may
                ' still hold values from the first attempt.
                ProgressBar1.PerformStep()
                EncCode()
                GetGASData()
                If bGASFail = False Then
                    ProgressBar1.PerformStep()

                    If strRegistration = "Not Found" Then
                        MsgLabel.Text = "Details for code " & strCode & " cannot be found on the GAS DB"
                        Msg2Label.Text = "DALTETEC Database has NOT been updated"
                        CodeBox.Text = strCode

                    Else
                        ' A new row is built here, and ModeS and FirstCreated are set only on this
                        ' path. Interested and the five UserBool flags get explicit False values.
                        newrowStart = BaseStation.Aircraft.NewRow
                        newrowStart.Item("FirstCreated") = tStart
                        newrowStart.Item("ModeS") = strCode

                        newrowStart.Item("LastModified") = tStart
                        If strRegistration <> "" Then newrowStart.Item("Registration") = strRegistration
                        ' Unlike the edit path, GetCountry is called here whatever strCountry
                        ' already holds.
                        GetCountry()
                        newrowStart.Item("ModeSCountry") = strCountry
                        ' This is the same Tie-up exclusion as the edit path; the two tests are in
                        ' the other order, but the outcome is the same.
                        If strType.IndexOf("Tie-up") < 0 Then
                            If strType <> "" Then newrowStart.Item("Type") = strType
                        End If
                        If strICAOType <> "" Then newrowStart.Item("ICAOTypeCode") = strICAOType
                        If strSerialNo <> "" Then newrowStart.Item("SerialNo") = strSerialNo
                        If strOperator <> "" Then newrowStart.Item("RegisteredOwners") = strOperator
                        If strICAOOperator <> "" Then newrowStart.Item("OperatorFlagCode") = strICAOOperator
                        newrowStart.Item("Interested") = False

                        newrowStart.Item("UserBool1") = False
                        newrowStart.Item("UserBool2") = False
                        newrowStart.Item("UserBool3") = False
                        newrowStart.Item("UserBool4") = False
                        newrowStart.Item("UserBool5") = False

                        ' The row is added to the table and saved only with AutoButton checked.
                        ' Otherwise it is never added, and the scraped values are copied into the
                        ' form's text boxes instead.
                        If AutoButton.Checked = True Then
                            BaseStation.Aircraft.Rows.Add(newrowStart)
                            SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                            MsgLabel.Text = "Details from the Gatwick Aviation Society Website successfully added to the DALTETEC DB"
                            BaseStation_Refresh()
                        Else
                            CodeBox.Text = strCode
                            RegistrationBox.Text = strRegistration
                            ICAOBox.Text = strICAOType
                            TypeBox.Text = strType
                            SerialNoBox.Text = strSerialNo
                            OperatorBox.Text = strOperator
                            ICAOOperatorBox.Text = strICAOOperator
                            MsgLabel.Text = "Details from the Gatwick Aviation Society Website retrieved but not added to the DALTETEC DB"

                        End If
                    End If
                Else
                    bGASFail = False
                    MsgLabel.Text = "GL14 Website retrieval error - check connection " & Err.Number & " " & Err.Description
                End If


            Catch

                ' This runs when the retry itself throws, for example during the insert or the
                ' Update. The message includes the code that was being processed.
                MsgLabel.Text = "GL1 Website retrieval error - check connection " & Err.Number & ". " & Err.Description & _
                ". Last Record processed " & strCode

            End Try

        End Try

        ' The bar is set to full on every exit path, errors included.
        ProgressBar1.Value = ProgressBar1.Maximum

    End Sub

    ''' <summary>
    ''' Fetches the lookup page and copies six fields out of its HTML into the shared str* fields.
    ''' Each field is located by its input marker and runs up to the closing quote before a size
    ''' attribute. A field whose marker is absent keeps its previous value. Any exception sets
    ''' bGASFail and writes the error to the labels instead of propagating.
    ''' </summary>
    Sub GetGASData()
        'retrieve the aircraft details from the website
        Dim sRegistration As String = ""
        Dim sICAOType As String = ""
        Dim sType As String = ""
        Dim sSerialNo As String = ""
        Dim sOperator As String = ""
        Dim sICAOOperator As String = ""

        Dim sBuffer As String = ""
        Dim nStart As Integer = 0
        Dim nEnd As Integer = 0
        Dim nLen As Integer = 0
        Dim sTemp As String = ""
        Dim nTemp As Integer = 0


        ' The flag is reset on entry so a failure from an earlier call is not reported again.
        bGASFail = False
        Try

            ' The query string is assembled from strPrimeAddress, strGASCode and the numeric
            ' fields nPk through nEncPos. None of them is URL-encoded here.
            sBuffer = FetchURL("http://www." & strPrimeAddress & "/modeslookup.asp?pSrc=px&pCode=" & _
                    strGASCode & "&pk=" & nPk & "&pf=" & nPf & "&pa=" & nPa & "&pm=" & nPm & "&pv=" & nPv & "&pz=" & nPz & "&py=" & nEncPos)

            'registration
            nLen = sBuffer.Length
            ' The offset added to nStart equals the marker's length, 25 here, so extraction starts
            ' right after value=". nEnd is found in sTemp, which begins at nStart, so nStart +
            ' nEnd is the absolute index of the closing quote. For example, a marker at 100 with
            ' the quote 31 characters later gives Substring(125, 6).
            nStart = sBuffer.IndexOf("id=""Registration"" value=""")
            If nStart > -1 Then
                sTemp = sBuffer.Substring(nStart, nLen - nStart)
                ' If the closing text is missing, nEnd is -1, the length turns negative and
                ' Substring throws, which leads to the Catch.
                nEnd = sTemp.IndexOf("""" & " size=""8"">")
                strRegistration = sBuffer.Substring((nStart + 25), (nStart + nEnd) - (nStart + 25))

            End If
            'ICAO Type 
            nStart = sBuffer.IndexOf("id=""DICAOType"" value=""")
            If nStart > -1 Then
                sTemp = sBuffer.Substring(nStart, nLen - nStart)
                nEnd = sTemp.IndexOf("""" & " size=""8"">")
                ' The offset 22 is the length of the DICAOType marker. The other fields follow the
                ' same pattern, with 18, 20, 22 and 26 matching their markers.
                strICAOType = sBuffer.Substring((nStart + 22), (nStart + nEnd) - (nStart + 22))

            End If
            'type 
            nStart = sBuffer.IndexOf("id=""DType"" value=""")
            If nStart > -1 Then
                sTemp = sBuffer.Substring(nStart, nLen - nStart)
                ' Type and operator end at a size 60 attribute, serial at size 20 and the rest at
                ' size 8. A page whose size attribute differs for a field stops that field from
                ' matching.
                nEnd = sTemp.IndexOf("""" & " size=""60"">")
                strType = sBuffer.Substring((nStart + 18), (nStart + nEnd) - (nStart + 18))

            End If
            'serial no
            nStart = sBuffer.IndexOf("id=""DSerial"" value=""")
            If nStart > -1 Then
                sTemp = sBuffer.Substring(nStart, nLen - nStart)
                nEnd = sTemp.IndexOf("""" & " size=""20"">")
                strSerialNo = sBuffer.Substring((nStart + 20), (nStart + nEnd) - (nStart + 20))

            End If
            'operator
            nStart = sBuffer.IndexOf("id=""DOperator"" value=""")
            If nStart > -1 Then
                sTemp = sBuffer.Substring(nStart, nLen - nStart)
                nEnd = sTemp.IndexOf("""" & " size=""60"">")
                strOperator = sBuffer.Substring((nStart + 22), (nStart + nEnd) - (nStart + 22))
            End If
            'oper codeICAO
            nStart = sBuffer.IndexOf("id=""DICAOOperator"" value=""")
            If nStart > -1 Then
                sTemp = sBuffer.Substring(nStart, nLen - nStart)
                nEnd = sTemp.IndexOf("""" & " size=""8"">")
                strICAOOperator = sBuffer.Substring((nStart + 26), (nStart + nEnd) - (nStart + 26))

            End If

        Catch
            ' The label's previous text is saved in strMsgStore before being overwritten.
            strMsgStore = MsgLabel.Text
            MsgLabel.Text = "GD1 Website retrieval error - check connection " & Err.Number & " " & Err.Description
            Msg2Label.Text = "Last Record processed " & strCode
            bGASFail = True

        End Try

    End Sub

    ''' <summary>
    ''' Converts a string of 0 and 1 digits by walking from the rightmost character and adding each
    ''' digit times 2 to the power of its position. For "101" that is 1 + 0 + 4 = 5. An empty string
    ''' returns 0.
    ''' </summary>
    Function BinaryToDecimal(ByVal Binary As String) As Long
        Dim mPosition As Integer
        Dim RVal As Long


        For mPosition = 1 To Len(Binary)
            RVal = RVal + CDbl(Mid(Binary, Len(Binary) - mPosition + 1, 1)) * 2 ^ (mPosition - 1)
        Next
        BinaryToDecimal = RVal
    End Function

    ''' <summary>
    ''' Builds the binary text by repeated division by 2, putting each remainder in front. For
    ''' example, 6 gives remainders 0, 1, 1 and the string "110". The first remainder is taken
    ''' before the loop, so 0 returns "0" rather than an empty string.
    ''' </summary>
    Function DecimalToBinary(ByVal DecimalNum As Long) As String
        Dim RVal As String
        Dim lVal As Long

        lVal = DecimalNum


        RVal = Trim(Str(lVal Mod 2))
        lVal = lVal \ 2

        Do While lVal <> 0
            RVal = Trim(Str(lVal Mod 2)) & RVal
            lVal = lVal \ 2
        Loop

        DecimalToBinary = RVal

    End Function

    ''' <summary>
    ''' Treats each character as a base-8 digit, weighted by 8 to the power of its distance from the
    ''' right end. For example, "17" gives 7 + 8 = 15 and returns "15".
    ''' </summary>
    Function ConvertOctalToDecimal(ByVal BinVal As String) As String
        Dim lLen As Integer
        Dim i As Integer
        Dim MyVal As Double
        Dim fValue As Double

        lLen = Len(BinVal)

        For i = 0 To lLen - 1
            fValue = CInt(Mid(BinVal, lLen - i, 1))
            MyVal = MyVal + fValue * 8 ^ i
        Next i

        Return CStr(MyVal)

    End Function

    ''' <summary>
    ''' Parses hexadecimal text, so "1F" gives 31; characters outside the hex digits make
    ''' Convert.ToInt64 throw a FormatException.
    ''' </summary>
    Function HexToDec(ByVal value As String) As Long
        Return Convert.ToInt64(value, 16)

    End Function

    ''' <summary>
    ''' Shows a fixed message and returns its argument unchanged.
    ''' </summary>
    Function EnterKey(ByVal nKey As Object) As Object
        MsgLabel.Text = "Enter Key Pressed"
        Return nKey
    End Function

    ''' <summary>
    ''' Deletes the Aircraft row for the code in CodeBox after a Yes/No confirmation. Any exception
    ''' is reported with its number and description.
    ''' </summary>
    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteButton.Click
        Dim nCodeCount As Integer = 0
        Dim nCounter As Integer = 0

        ClearMessages()

        If bPathSet = False Then SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        Try

            ' The code is upper-cased to match how the lookup stores codes.
            strCode = UCase(CodeBox.Text)

            Dim result As Object = MsgBox("Do NOT attempt to delete Aircraft which are being tracked in the current Basestation session. It is strongly recommended that Delete is not attempted with BaseStation running. Are you sure you want to DELETE DALTETEC Aircraft data and Flights for Code " & strCode & "?", MsgBoxStyle.YesNo, "DALTETEC DB Delete")
            ' Any answer other than Yes cancels without touching the database.
            If result = MsgBoxResult.Yes Then

                BaseStation.Clear()
                ' Fill loads the row to delete, and Update runs the form's delete command, which
                ' deletes it by its AircraftID.
                sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = @ModeS)"
                sqliteSelectCommand1.Parameters.Clear()
                sqliteSelectCommand1.Parameters.AddWithValue("@ModeS", strCode)

                SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                AircraftRow = GetRow()
                ' Delete only marks the row; the database changes when Update runs next.
                AircraftRow.Delete()
                SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                MsgLabel.Text = "Code " & UCase(strCode) & " deleted from the DALTETEC Database"

            Else
                MsgLabel.Text = "Delete Cancelled"
            End If
        Catch ex As Exception
            MsgLabel.Text = "Code " & UCase(strCode) & " cannot be deleted" & Err.Number
            Msg2Label.Text = Err.Description
        End Try

    End Sub

    Private Sub DisplayDBPathToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Shows the same ini setting the connection string is built from, without the file name.
        MsgLabel.Text = "Current Database Path is " & ReadIni("GAS", "Paths", "DataBase")
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The options form opens modally, so this form waits until it closes.
        My.Forms.OptionsForm.ShowDialog()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        My.Forms.HelpForm.ShowDialog()
    End Sub

    Private Sub AircraftBindingSource1_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AircraftBindingSource.CurrentChanged

    End Sub


    ''' <summary>
    ''' Bulk-loads aircraft from a text file of comma-separated lines in the order registration,
    ''' code, type, serial number and operator. For each line it selects the row by code and updates
    ''' it. If that throws, it inserts a new row instead, counting updates in nRowCount and inserts
    ''' in nInsCount. Every column is overwritten whether empty or not, and each line is saved at
    ''' once.
    ''' </summary>
    Private Sub RegLoadButton_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim newrowStart As DataRow
        Dim nStart As Integer
        Dim nStop As Integer
        Dim nLen As Integer
        Dim nWorkLoad As Integer = 0
        Dim nPages As Integer = 0
        Dim nRecord As Integer = 0
        Dim sBuff As String
        Dim tStart As Date
        Dim result As Object
        Dim sWork As String = ""

        Dim nCodeCount As Integer = 0
        Dim nCounter As Integer = 0
        Dim nRowCount As Integer = 0
        Dim nInsCount As Integer = 0
        Dim nIntManual As Integer = 0
        Dim nIntAuto As Integer = 0

        strCode = ""
        strRegistration = ""
        strICAOType = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""

        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 0
        ProgressBar1.Maximum = 100
        ProgressBar1.Step = 1

        ClearMessages()

        OpenFileDialog3.ShowDialog()

        If OpenFileDialog3.FileName <> "" Then
            ' File number 6 is used for every read and is closed in the Finally even when a line
            ' fails.
            FileOpen(6, OpenFileDialog3.FileName, OpenMode.Input)
            Try


                'populate DB

                result = MsgBox("Loading a Database may take a long time depending on how many CSV records are being processed. Do you wish to continue?", MsgBoxStyle.YesNo, "CSV Load")
                If result = MsgBoxResult.Yes Then

                    Do While Not EOF(6)

                        'this loop loads input from the text file into the DB
                        sBuff = LineInput(6)
                        ' A line needs at least five comma-separated fields, so shorter lines are
                        ' skipped before any field is assigned.
                        If sBuff.Split(","c).Length < 5 Then Continue Do

                        nLen = sBuff.Length
                        nStart = sBuff.IndexOf(",")
                        ' Lines with fewer than four commas are skipped above, so every field below
                        ' is taken from the current line.
                        If nStart > -1 Then
                            ' Each step takes the text before the first comma and then drops it
                            ' and the comma from sBuff. For example, "R,C,T,S,O" gives
                            ' registration "R" and leaves "C,T,S,O".
                            strRegistration = sBuff.Substring(0, nStart)
                            sBuff = sBuff.Substring(nStart + 1, nLen - nStart - 1)
                        End If
                        nStop = nStart

                        nLen = sBuff.Length
                        nStart = sBuff.IndexOf(",")
                        If nStart > -1 Then
                            strCode = sBuff.Substring(0, nStart)
                            sBuff = sBuff.Substring(nStart + 1, nLen - nStart - 1)
                        End If
                        nStop = nStart

                        nLen = sBuff.Length
                        nStart = sBuff.IndexOf(",")
                        If nStart > -1 Then
                            strType = sBuff.Substring(0, nStart)
                            sBuff = sBuff.Substring(nStart + 1, nLen - nStart - 1)
                        End If
                        nStop = nStart

                        nLen = sBuff.Length
                        nStart = sBuff.IndexOf(",")
                        If nStart > -1 Then
                            strSerialNo = sBuff.Substring(0, nStart)
                            sBuff = sBuff.Substring(nStart + 1, nLen - nStart - 1)
                        End If
                        nStop = nStart
                        nLen = sBuff.Length
                        ' Everything left becomes the operator, commas included, so "R,C,T,S,O,X"
                        ' yields operator "O,X".
                        strOperator = sBuff.Substring(0, nLen)

                        Try
                            tStart = Date.Now 'sets timestamp for another row
                            BaseStation.Clear()
                            sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = @ModeS)"
                            sqliteSelectCommand1.Parameters.Clear()
                            sqliteSelectCommand1.Parameters.AddWithValue("@ModeS", strCode)
                            SqLiteDataAdapter1.Fill(BaseStation.Aircraft)

                            ' Each line repeats the lookup's select-by-code and GetRow sequence,
                            ' then overwrites the whole row.
                            AircraftRow = GetRow()
                            AircraftRow = GetRow()
                            AircraftRow.Item("LastModified") = tStart
                            GetCountry()
                            AircraftRow.Item("ModeSCountry") = strCountry
                            AircraftRow.Item("Registration") = strRegistration
                            ' strICAOType is emptied before the loop and never read from the file,
                            ' so ICAOTypeCode gets that value.
                            AircraftRow.Item("ICAOTypeCode") = strICAOType
                            AircraftRow.Item("Type") = strType
                            AircraftRow.Item("SerialNo") = strSerialNo
                            AircraftRow.Item("RegisteredOwners") = strOperator

                            SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                            nRowCount += 1
                        Catch

                            ' This runs when the update path throws, and adds a new row with the
                            ' same values plus ModeS, FirstCreated and the False flags. An
                            ' exception here is not caught inside the loop, so it ends the load,
                            ' and the outer Finally closes the file.
                            newrowStart = BaseStation.Aircraft.NewRow
                            newrowStart.Item("FirstCreated") = tStart

                            newrowStart.Item("LastModified") = tStart
                            GetCountry()
                            newrowStart.Item("ModeSCountry") = strCountry
                            newrowStart.Item("ModeS") = strCode
                            newrowStart.Item("Interested") = False

                            newrowStart.Item("Registration") = strRegistration
                            newrowStart.Item("ICAOTypeCode") = strICAOType
                            newrowStart.Item("Type") = strType
                            newrowStart.Item("SerialNo") = strSerialNo
                            newrowStart.Item("RegisteredOwners") = strOperator

                            newrowStart.Item("UserBool1") = False
                            newrowStart.Item("UserBool2") = False
                            newrowStart.Item("UserBool3") = False
                            newrowStart.Item("UserBool4") = False
                            newrowStart.Item("UserBool5") = False

                            BaseStation.Aircraft.Rows.Add(newrowStart)
                            SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                            nInsCount += 1
                        Finally
                            ' The message label is emptied after every line, whichever path ran.
                            MsgLabel.Text = ""

                        End Try
                        ' DoEvents lets the form repaint and respond between lines during a long
                        ' load.
                        Application.DoEvents()
                    Loop

                End If
            Finally
                FileClose(6)
            End Try
        End If

        FileClose(6)
    End Sub

End Class
