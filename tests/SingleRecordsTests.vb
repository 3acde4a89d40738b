Imports PeltaRix

Public Class SingleRecordsTests

    ''' <summary>
    ''' Two rows with different codes, registrations and types but the same other columns;
    ''' ClearFields afterwards leaves the Single Records boxes empty.
    ''' </summary>
    Private Function PrepareTwoAircraft() As Form1
        Dim main As Form1 = Prepare()
        For Each aircraft In {({"4CA123", "EI-ABC", "Boeing 737-8AS"}), ({"400A01", "G-ABCD", "Airbus A320"})}
            ' Pairs are column name then value; UserBool1 "1" is what makes the check box ticked
            ' after Get.
            AddAircraft(aircraft(0), "Registration", aircraft(1), "Type", aircraft(2), "ICAOTypeCode", "B738", "ModeSCountry", "Ireland", "UserString1", "Ryanair", "UserBool1", "1")
        Next
        main.ClearFields()
        Return main
    End Function

    <Fact>
    Public Sub GetShowsTheAircraftFoundByCodeOrByRegistration()
        Dim main As Form1 = PrepareTwoAircraft()

        ' A lower-case code still finds the row, and Get fills the boxes including user fields and
        ' flags.
        main.CodeBox.Text = "4ca123"
        main.GetButton.PerformClick()
        Assert.Equal("Details retrieved from the DALTETEC Database", main.MsgLabel.Text)
        Assert.Equal("EI-ABC", main.RegistrationBox.Text)
        Assert.Equal("Boeing 737-8AS", main.TypeBox.Text)
        Assert.Equal("Ryanair", main.UserString1Box.Text)
        Assert.True(main.UserBool1Box.Checked)

        main.ClearFields()
        ' A registration alone finds the row and fills in the code.
        main.RegistrationBox.Text = "g-abcd"
        main.GetButton.PerformClick()
        Assert.Equal("400A01", main.CodeBox.Text)
        Assert.Equal("Airbus A320", main.TypeBox.Text)
    End Sub

    <Fact>
    Public Sub GetSaysWhatItCannotFind()
        Dim main As Form1 = PrepareTwoAircraft()

        main.CodeBox.Text = "4CA999"
        main.GetButton.PerformClick()
        Assert.Equal("Code 4CA999 not found on DALTETEC Database", main.MsgLabel.Text)

        main.ClearFields()
        main.RegistrationBox.Text = "EI-ZZZ"
        main.GetButton.PerformClick()
        Assert.Equal("Registration EI-ZZZ not found on DALTETEC Database", main.MsgLabel.Text)

        main.ClearFields()
        ' With both boxes empty Get asks for data; a five-digit code goes through the code check
        ' and is reported on Msg3Label.
        main.GetButton.PerformClick()
        Assert.Equal("Please enter data into the Code or Registration Boxes", main.MsgLabel.Text)

        main.CodeBox.Text = "4CA12"
        main.GetButton.PerformClick()
        Assert.Contains("4CA12 is invalid", main.Msg3Label.Text)

        ' A registration-only Get right after that invalid code succeeds, so the earlier error
        ' does not block later jobs.
        main.CodeBox.Text = ""
        main.RegistrationBox.Text = "G-ABCD"
        main.GetButton.PerformClick()
        Assert.Equal("Details retrieved from the DALTETEC Database", main.MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub UpdateWritesTheBoxesIntoTheAircraftRow()
        Dim main As Form1 = PrepareTwoAircraft()
        main.CodeBox.Text = "4CA123"
        main.GetButton.PerformClick()
        main.TypeBox.Text = "Boeing 737-800"
        ' An empty UserInt1 passes the numeric check.
        main.UserInt1Box.Text = ""
        ' One Yes answers the confirmation, whose title and text land in asked(0).
        Dim asked As List(Of String) = Answer("Yes")

        main.UpdateButton.PerformClick()

        Assert.Contains("UPDATE DALTETEC Aircraft data for Code 4CA123", asked(0))
        Assert.Equal("Code 4CA123 updated in the DALTETEC Database", main.MsgLabel.Text)
        ' Only the fetched row changes: Type is updated, Registration kept, LastModified moves
        ' past the time AddAircraft stamps, and the other row is untouched.
        Assert.Equal("Boeing 737-800", Row("4CA123")("Type"))
        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
        Assert.True(CDate(Row("4CA123")("LastModified")) > #1/1/2026 10:00:00 AM#)
        Assert.Equal("Airbus A320", Row("400A01")("Type"))

        ' A 20-digit number is not refused by the numeric check, yet the write fails as "UPDATE
        ' failed", and the table still holds two rows.
        main.UserInt1Box.Text = "99999999999999999999"
        Answer("Yes")
        main.UpdateButton.PerformClick()
        Assert.StartsWith("Code 4CA123 UPDATE failed", main.MsgLabel.Text)
        Assert.Equal(2, Query("SELECT * FROM Aircraft").Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdateAddsARowForANewCode()
        Dim main As Form1 = PrepareTwoAircraft()
        ' An unknown code makes Update add a row; code and registration are upper-cased, and
        ' ModeSCountry is filled from the code, here a code in the UK range.
        main.CodeBox.Text = "400b02"
        main.RegistrationBox.Text = "g-efgh"
        main.TypeBox.Text = "ATR 72"
        Answer("Yes")

        main.UpdateButton.PerformClick()

        Assert.Equal("Code 400B02 added to the DALTETEC Database", main.MsgLabel.Text)
        Dim added As DataRow = Row("400B02")
        Assert.Equal("G-EFGH", added("Registration"))
        Assert.Equal("ATR 72", added("Type"))
        Assert.Equal("United Kingdom", added("ModeSCountry"))
        Assert.False(IsDBNull(added("FirstCreated")))
        Assert.Equal(3, Query("SELECT * FROM Aircraft").Rows.Count)
    End Sub

    <Fact>
    Public Sub UpdateRefusesWhatItChecksAndWritesNothing()
        Dim main As Form1 = PrepareTwoAircraft()

        ' Each refusal below leaves the table as it was: no registration for a new code, a
        ' five-digit code, and a non-numeric UserInt1.
        main.CodeBox.Text = "400B02"
        Answer("Yes")
        main.UpdateButton.PerformClick()
        Assert.Equal("Registration is required when adding a record to the DALTETEC Database", main.MsgLabel.Text)

        main.CodeBox.Text = "400B0"
        main.UpdateButton.PerformClick()
        Assert.Equal("Code is invalid - please reenter", main.MsgLabel.Text)

        main.CodeBox.Text = "4CA123"
        main.UserInt1Box.Text = "many"
        main.UpdateButton.PerformClick()
        Assert.Equal("UserInt1 field must be numeric - Please Re-enter", main.MsgLabel.Text)

        main.UserInt1Box.Text = ""
        main.TypeBox.Text = "Changed"
        ' Answering No to the confirmation gives "Update Cancelled", and Type keeps its stored
        ' value.
        Answer("No")
        main.UpdateButton.PerformClick()
        Assert.Equal("Update Cancelled", main.MsgLabel.Text)
        Assert.Equal("Boeing 737-8AS", Row("4CA123")("Type"))
        Assert.Equal(2, Query("SELECT * FROM Aircraft").Rows.Count)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheRowOfTheCodeOnceAsked()
        Dim main As Form1 = PrepareTwoAircraft()
        main.CodeBox.Text = "4ca123"
        ' Two Yes answers are queued for the confirmations; asked(0) is the first, naming the
        ' aircraft data and flights of the upper-cased code.
        Dim asked As List(Of String) = Answer("Yes", "Yes")

        main.DeleteButton.PerformClick()

        Assert.Contains("DELETE DALTETEC Aircraft data and Flights for Code 4CA123", asked(0))
        Assert.Equal("Code 4CA123 deleted from the DALTETEC Database", main.MsgLabel.Text)
        Assert.Null(Row("4CA123"))
        Assert.NotNull(Row("400A01"))

        ' Deleting a code no longer in the table reports "cannot be deleted".
        main.CodeBox.Text = "4CA123"
        main.DeleteButton.PerformClick()
        Assert.StartsWith("Code 4CA123 cannot be deleted", main.MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxesAndMessages()
        Dim main As Form1 = PrepareTwoAircraft()
        main.CodeBox.Text = "4CA123"
        main.GetButton.PerformClick()

        ' Clear empties the text boxes, unticks the flags and blanks the message line after a Get
        ' filled them.
        main.ClearButton.PerformClick()

        Assert.Equal("", main.CodeBox.Text)
        Assert.Equal("", main.RegistrationBox.Text)
        Assert.Equal("", main.TypeBox.Text)
        Assert.Equal("", main.UserString1Box.Text)
        Assert.False(main.UserBool1Box.Checked)
        Assert.Equal("", main.MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub AutoUpdateStartsFromTheAutoLoadSetting()
        Dim main As Form1 = Prepare()

        ' Form1_Load rereads AutoLoad on each call: 0 selects NoAutoButton, 1 selects AutoButton.
        WriteIni("Defaults", "AutoLoad", "0")
        main.Form1_Load(main, EventArgs.Empty)
        Assert.True(main.NoAutoButton.Checked)
        WriteIni("Defaults", "AutoLoad", "1")
        main.Form1_Load(main, EventArgs.Empty)
        Assert.True(main.AutoButton.Checked)
    End Sub

End Class
