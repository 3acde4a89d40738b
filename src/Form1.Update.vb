' Handles the update button: it reads the aircraft code and the edit boxes, loads the matching
' Aircraft row from the SQLite database into the BaseStation dataset, and then either overwrites
' that row or builds and adds a new one. Values move from the boxes into shared form fields and
' are written back to the boxes. They then go from the fields, or the boxes, into a row before the
' data adapter saves the Aircraft table. Exception handling decides between update and insert: the
' first Catch filter tests whether the fill returned any row. The connection string, the code
' validation flag and the row returned by GetRow are shared with the rest of the form.
Imports System.Data.SQLite
Imports System.Data
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the code and the three UserInt boxes, asks for confirmation, then writes the form
    ''' values into the Aircraft row whose ModeS matches. An exception after the Try below while no
    ''' row was loaded falls through to the catch that tries to insert a new row instead.
    ''' </summary>
    Private Sub UpdateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateButton.Click
        Dim inputRow As DataRow
        Dim nResult As Object
        Dim tNow As DateTime

        ' Only these seven fields are reset here. strCountry and the picture, user tag and user
        ' string fields keep their last values until the confirmed branch below overwrites them.
        strCode = ""
        strRegistration = ""
        strICAOType = ""
        strType = ""
        strSerialNo = ""
        strOperator = ""
        strICAOOperator = ""

        ClearMessages()
        ' The code is uppercased once, and that value is used for the query parameter, the new
        ' row's ModeS and every message, so typing "abc123" queries and stores "ABC123".
        strCode = UCase(CodeBox.Text)
        ' Only the nCodeError flag, tested after the UserInt checks, decides whether the method
        ' goes on; nothing returned by this call is kept here.
        ValidateCode(strCode, "")
        ' Captured once so that an update's LastModified, or an insert's FirstCreated and
        ' LastModified, all record the same instant.
        tNow = Date.Now
        ' ********** PICK UP CHANGES FROM VB BOXES AND SAVE IN PROGRAM VARIABLES
        If bPathSet = False Then
            ' No separator is added between the ini value and the file name, so the DataBase entry
            ' must end with one; for example C:\Data\ gives data source="C:\Data\BaseStation.sqb",
            ' with the path wrapped in double quotes.
            SqLiteConnection1.ConnectionString = "data source=""" & ReadIni("GAS", "Paths", "DataBase") & "BaseStation.sqb"""
        End If

        Try
            ' A blank box passes and later becomes 0, while text such as "12a" fails IsNumeric and
            ' leaves the method before the confirmation, so nothing is read or written. These
            ' checks run before the code check, so a bad number is reported even when the code is
            ' also invalid.
            If UserInt1Box.Text <> "" And Not IsNumeric(UserInt1Box.Text) Then
                MsgLabel.Text = "UserInt1 field must be numeric - Please Re-enter"
                Exit Sub
            End If
            If UserInt2Box.Text <> "" And Not IsNumeric(UserInt2Box.Text) Then
                MsgLabel.Text = "UserInt2 field must be numeric - Please Re-enter"
                Exit Sub
            End If
            If UserInt3Box.Text <> "" And Not IsNumeric(UserInt3Box.Text) Then
                MsgLabel.Text = "UserInt3 field must be numeric - Please Re-enter"
                Exit Sub
            End If
            If nCodeError = False Then
                ' Nothing below touches the database unless the user answers Yes.
                nResult = MsgBox("Are you sure you want to UPDATE DALTETEC Aircraft data for Code " & strCode & "?", MsgBoxStyle.YesNo, "DALTETEC DB Update")

                If nResult = MsgBoxResult.Yes Then
                    strRegistration = UCase(RegistrationBox.Text)
                    strICAOType = ICAOBox.Text
                    strType = TypeBox.Text
                    strSerialNo = SerialNoBox.Text
                    strOperator = OperatorBox.Text
                    strICAOOperator = ICAOOperatorBox.Text
                    strCountry = CountryBox.Text
                    strPictureURL1 = PictureURL1Box.Text
                    strPictureURL2 = PictureURL2Box.Text
                    strPictureURL3 = PictureURL3Box.Text
                    strUserTag = UserTagBox.Text
                    strUserString1 = UserString1Box.Text
                    strUserString2 = UserString2Box.Text
                    strUserString3 = UserString3Box.Text

                    ' A blank box gives 0, and numeric text such as "12" is converted implicitly,
                    ' giving 12.
                    If UserInt1Box.Text = "" Then
                        nUserInt1 = 0
                    ElseIf IsNumeric(UserInt1Box.Text) Then
                        nUserInt1 = UserInt1Box.Text
                    Else
                        nUserInt1 = 0
                    End If
                    If UserInt2Box.Text = "" Then
                        nUserInt2 = 0
                    ElseIf IsNumeric(UserInt2Box.Text) Then
                        nUserInt2 = UserInt2Box.Text
                    Else
                        nUserInt2 = 0
                    End If
                    If UserInt3Box.Text = "" Then
                        nUserInt3 = 0
                    ElseIf IsNumeric(UserInt3Box.Text) Then
                        nUserInt3 = UserInt3Box.Text
                    Else
                        nUserInt3 = 0
                    End If

                    If InterestedBox.Checked = True Then
                        bInterested = True
                    Else
                        bInterested = False
                    End If

                    If UserBool1Box.Checked = True Then
                        bUserBool1 = True
                    Else
                        bUserBool1 = False
                    End If
                    If UserBool2Box.Checked = True Then
                        bUserBool2 = True
                    Else
                        bUserBool2 = False
                    End If
                    If UserBool3Box.Checked = True Then
                        bUserBool3 = True
                    Else
                        bUserBool3 = False
                    End If

                    ' Clearing the whole dataset first means that after the fill the Aircraft
                    ' table holds only rows whose ModeS equals the code. That row count is what
                    ' the Catch filter below uses to tell a failed update from a code that is not
                    ' yet stored.
                    BaseStation.Clear()
                    sqliteSelectCommand1.CommandText = "Select * From Aircraft Where (ModeS = @ModeS)"
                    sqliteSelectCommand1.Parameters.Clear()
                    ' The code is passed as a parameter rather than spliced into the SQL text, and
                    ' the parameter list is cleared first so that a value from an earlier query on
                    ' this command is not reused.
                    sqliteSelectCommand1.Parameters.AddWithValue("@ModeS", strCode)
                    ' Fill adds to the Aircraft table the rows the select returns, which may be
                    ' none when the code is new.
                    SqLiteDataAdapter1.Fill(BaseStation.Aircraft)
                    ' ********* TEMPORARY ADDITION USE OF DIRECTION FIELD FOR COUNTRY
                    RegistrationBox.Text = strRegistration
                    ICAOBox.Text = strICAOType
                    TypeBox.Text = strType
                    SerialNoBox.Text = strSerialNo
                    OperatorBox.Text = strOperator
                    ICAOOperatorBox.Text = strICAOOperator
                    CountryBox.Text = strCountry
                    PictureURL1Box.Text = strPictureURL1
                    PictureURL2Box.Text = strPictureURL2
                    PictureURL3Box.Text = strPictureURL3
                    UserTagBox.Text = strUserTag
                    UserString1Box.Text = strUserString1
                    UserString2Box.Text = strUserString2
                    UserString3Box.Text = strUserString3
                    ' Writing the fields back normalises the boxes: the registration appears in
                    ' upper case and a blank UserInt box now shows 0.
                    UserInt1Box.Text = nUserInt1
                    UserInt2Box.Text = nUserInt2
                    UserInt3Box.Text = nUserInt3
                    If bInterested = True Then
                        InterestedBox.Checked = True
                    Else
                        InterestedBox.Checked = False
                    End If
                    If bUserBool1 = True Then
                        UserBool1Box.Checked = True
                    Else
                        UserBool1Box.Checked = False
                    End If
                    If bUserBool2 = True Then
                        UserBool2Box.Checked = True
                    Else
                        UserBool2Box.Checked = False
                    End If
                    If bUserBool3 = True Then
                        UserBool3Box.Checked = True
                    Else
                        UserBool3Box.Checked = False
                    End If

                    ' If no row was loaded for the code, this throws and the catch below treats the
                    ' code as new and tries to add it.
                    AircraftRow = GetRow()
                    ' From here on, each blank text field is stored as DBNull rather than an empty
                    ' string, so clearing a box in the form clears that column in the row.
                    AircraftRow("LastModified") = tNow
                    If strRegistration = "" Then
                        AircraftRow("Registration") = System.DBNull.Value
                    Else
                        AircraftRow("Registration") = strRegistration
                    End If
                    If strICAOType = "" Then
                        AircraftRow("ICAOTypeCode") = System.DBNull.Value
                    Else
                        AircraftRow("ICAOTypeCode") = strICAOType
                    End If
                    If strType = "" Then
                        AircraftRow("Type") = System.DBNull.Value
                    Else
                        AircraftRow("Type") = strType
                    End If
                    If strSerialNo = "" Then
                        AircraftRow("SerialNo") = System.DBNull.Value
                    Else
                        AircraftRow("SerialNo") = strSerialNo
                    End If
                    If strOperator = "" Then
                        AircraftRow("RegisteredOwners") = System.DBNull.Value
                    Else
                        AircraftRow("RegisteredOwners") = strOperator
                    End If
                    If strICAOOperator = "" Then
                        AircraftRow("OperatorFlagCode") = System.DBNull.Value
                    Else
                        AircraftRow("OperatorFlagCode") = strICAOOperator
                    End If
                    ' ***** TEMP DIRECTION USE FOR OTHERFLAGCODE AND STATUS
                    If strCountry = "" Then
                        AircraftRow("ModeSCountry") = System.DBNull.Value
                    Else
                        AircraftRow("ModeSCountry") = strCountry
                    End If
                    If strPictureURL1 = "" Then
                        AircraftRow("PictureURL1") = System.DBNull.Value
                    Else
                        AircraftRow("PictureURL1") = strPictureURL1
                    End If
                    If strPictureURL2 = "" Then
                        AircraftRow("PictureURL2") = System.DBNull.Value
                    Else
                        AircraftRow("PictureURL2") = strPictureURL2
                    End If
                    If strPictureURL3 = "" Then
                        AircraftRow("PictureURL3") = System.DBNull.Value
                    Else
                        AircraftRow("PictureURL3") = strPictureURL3
                    End If
                    If strUserTag = "" Then
                        AircraftRow("UserTag") = System.DBNull.Value
                    Else
                        AircraftRow("UserTag") = strUserTag
                    End If
                    If bInterested = True Then
                        AircraftRow("Interested") = True
                    Else
                        AircraftRow("Interested") = False
                    End If
                    If strUserString1 = "" Then
                        AircraftRow("UserString1") = System.DBNull.Value
                    Else
                        AircraftRow("UserString1") = strUserString1
                    End If
                    If strUserString2 = "" Then
                        AircraftRow("UserString2") = System.DBNull.Value
                    Else
                        AircraftRow("UserString2") = strUserString2
                    End If
                    If strUserString3 = "" Then
                        AircraftRow("UserString3") = System.DBNull.Value
                    Else
                        AircraftRow("UserString3") = strUserString3
                    End If
                    ' Both branches store the same value, so a blank UserInt box is saved as 0 on
                    ' update, whereas the insert path below can store DBNull.
                    If nUserInt1 = 0 Then
                        AircraftRow("UserInt1") = 0
                    Else
                        AircraftRow("UserInt1") = nUserInt1
                    End If
                    If nUserInt2 = 0 Then
                        AircraftRow("UserInt2") = 0
                    Else
                        AircraftRow("UserInt2") = nUserInt2
                    End If
                    If nUserInt3 = 0 Then
                        AircraftRow("UserInt3") = 0
                    Else
                        AircraftRow("UserInt3") = nUserInt3
                    End If
                    If bUserBool1 = True Then
                        AircraftRow("UserBool1") = True
                    Else
                        AircraftRow("UserBool1") = False
                    End If
                    If bUserBool2 = True Then
                        AircraftRow("UserBool2") = True
                    Else
                        AircraftRow("UserBool2") = False
                    End If
                    If bUserBool3 = True Then
                        AircraftRow("UserBool3") = True
                    Else
                        AircraftRow("UserBool3") = False
                    End If
                    ' EndEdit commits any edit still pending through the binding source before the
                    ' adapter sends the Aircraft table's changed rows to the database.
                    AircraftBindingSource.EndEdit()
                    SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                    ' The message and the refresh are reached only when Update returned without
                    ' throwing.
                    MsgLabel.Text = "Code " & UCase(strCode) & " updated in the DALTETEC Database"
                    BaseStation_Refresh()
                Else
                    MsgLabel.Text = "Update Cancelled"
                End If
            Else
                ' Reached only when validation flagged the code; the UserInt checks have already
                ' passed by this point.
                MsgLabel.Text = "Code is invalid - please reenter"
            End If

        Catch When BaseStation.Aircraft.Rows.Count > 0
            ' A row was loaded, so the update itself failed and no new record is added.
            MsgLabel.Text = "Code " & UCase(strCode) & " UPDATE failed " & Err.Number & " " & Err.Description
        Catch ex As Exception    ' ********** IF UPDATE FAILED TRY ADDING A NEW RECORD
            Try
                If RegistrationBox.Text <> "" Then
                    ' A new row is built only when a registration was entered; otherwise the user
                    ' is told that one is required, and nothing is added.
                    inputRow = BaseStation.Aircraft.NewRow()

                    inputRow("FirstCreated") = tNow
                    inputRow("LastModified") = tNow
                    ' The uppercased code becomes the key of the new row, so a later update for
                    ' the same code finds it through the ModeS query above.
                    inputRow("ModeS") = strCode
                    If RegistrationBox.Text = "" Then
                        inputRow("Registration") = System.DBNull.Value
                    Else
                        inputRow("Registration") = RegistrationBox.Text
                    End If
                    ' strRegistration is refreshed from the box just before GetCountry is called,
                    ' and strCountry is read just after it, so ModeSCountry holds whatever that
                    ' call leaves in strCountry.
                    strRegistration = RegistrationBox.Text
                    GetCountry()
                    inputRow("ModeSCountry") = strCountry
                    If ICAOBox.Text = "" Then
                        inputRow("ICAOTypeCode") = System.DBNull.Value
                    Else
                        inputRow("ICAOTypeCode") = ICAOBox.Text
                    End If
                    If TypeBox.Text = "" Then
                        inputRow("Type") = System.DBNull.Value
                    Else
                        inputRow("Type") = TypeBox.Text
                    End If
                    If SerialNoBox.Text = "" Then
                        inputRow("SerialNo") = System.DBNull.Value
                    Else
                        inputRow("SerialNo") = SerialNoBox.Text
                    End If
                    If OperatorBox.Text = "" Then
                        inputRow("RegisteredOwners") = System.DBNull.Value
                    Else
                        inputRow("RegisteredOwners") = OperatorBox.Text
                    End If
                    If ICAOOperatorBox.Text = "" Then
                        inputRow("OperatorFlagCode") = System.DBNull.Value
                    Else
                        inputRow("OperatorFlagCode") = ICAOOperatorBox.Text
                    End If
                    ' ********** USERBOOL4 & 5 DEFINED FOR STATED INTENT PURPOSES
                    '(AIRBORNE, LANDED, ETC)
                    If UserTagBox.Text = "" Then
                        inputRow("UserTag") = System.DBNull.Value
                    Else
                        ' The user tag, user string, UserInt and UserBool values come from the
                        ' shared fields that the confirmed branch filled from the boxes before
                        ' GetRow threw; the box text only decides between DBNull and that value.
                        inputRow("UserTag") = strUserTag
                    End If
                    If InterestedBox.Text = "" Then
                        inputRow("Interested") = System.DBNull.Value
                    Else
                        inputRow("Interested") = bInterested
                    End If
                    If UserString1Box.Text = "" Then
                        inputRow("UserString1") = System.DBNull.Value
                    Else
                        inputRow("UserString1") = strUserString1
                    End If
                    If UserString2Box.Text = "" Then
                        inputRow("UserString2") = System.DBNull.Value
                    Else
                        inputRow("UserString2") = strUserString2
                    End If
                    If UserString3Box.Text = "" Then
                        inputRow("UserString3") = System.DBNull.Value
                    Else
                        inputRow("UserString3") = strUserString3
                    End If
                    ' If the exception came from GetRow, the write-back above has already turned a
                    ' blank UserInt box into "0", so this test sees text and stores the field's
                    ' value of 0.
                    If UserInt1Box.Text = "" Then
                        inputRow("UserInt1") = System.DBNull.Value
                    Else
                        inputRow("UserInt1") = nUserInt1
                    End If
                    If UserInt2Box.Text = "" Then
                        inputRow("UserInt2") = System.DBNull.Value
                    Else
                        inputRow("UserInt2") = nUserInt2
                    End If
                    If UserInt3Box.Text = "" Then
                        inputRow("UserInt3") = System.DBNull.Value
                    Else
                        inputRow("UserInt3") = nUserInt3
                    End If
                    If UserBool1Box.Text = "" Then
                        inputRow("UserBool1") = System.DBNull.Value
                    Else
                        inputRow("UserBool1") = bUserBool1
                    End If
                    If UserBool2Box.Text = "" Then
                        inputRow("UserBool2") = System.DBNull.Value
                    Else
                        inputRow("UserBool2") = bUserBool2
                    End If
                    If UserBool3Box.Text = "" Then
                        inputRow("UserBool3") = System.DBNull.Value
                    Else
                        inputRow("UserBool3") = bUserBool3
                    End If
                    inputRow("UserBool4") = False ' has landed
                    inputRow("UserBool5") = False ' stated intent to land at KCMH

                    ' Adding the row marks it as new, so the adapter's Update inserts it. If
                    ' anything in this block throws, the inner Catch shows a plain add-failed
                    ' message with no error detail.
                    BaseStation.Aircraft.Rows.Add(inputRow)
                    SqLiteDataAdapter1.Update(BaseStation.Aircraft)
                    MsgLabel.Text = "Code " & UCase(strCode) & " added to the DALTETEC Database"
                    BaseStation_Refresh()
                Else
                    ' Puts the uppercased code back in the code box, so the user can add a
                    ' registration and click again.
                    CodeBox.Text = strCode
                    MsgLabel.Text = "Registration is required when adding a record to the DALTETEC Database"
                End If

            Catch
                MsgLabel.Text = "Code " & UCase(strCode) & " ADD failed"
            End Try
        End Try

    End Sub

End Class
