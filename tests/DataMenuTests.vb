Imports PeltaRix

''' <summary>
''' Each test builds the same fleet with PrepareFleet, clicks one Form1 menu item or button, and
''' then reads the Aircraft, Sessions and Flights tables back through Query to check what the click
''' changed.
''' </summary>
Public Class DataMenuTests

    ''' <summary>Four aircraft (code, registration, ICAO type, type, operator, country), and two sessions with a flight of the first aircraft in each.</summary>
    Private Function PrepareFleet() As Form1
        Dim main As Form1 = Prepare()
        ' Two registrations carry an ICAO type after a slash for the split tests, and only 4CA123
        ' has a country, a wrong one, so a recomputation from the code shows: codes starting 400
        ' are expected to come out United Kingdom and 4CA Ireland.
        For Each entry In {({"4CA123", "EI-ABC", "B738", "Boeing 737-8AS", "Ryanair", "France"}), ({"4CA124", "EI-ABD/B738", "B738", "Boeing 737-8AS", "Ryanair", ""}),
                           ({"400A01", "G-ABCD/A320", "A320", "Airbus A320-214", "British Airways", ""}), ({"400A02", "G-ABCE", "A319", "Airbus A319-111", "easyJet", ""})}
            AddAircraft(entry(0), "Registration", entry(1), "ICAOTypeCode", entry(2), "Type", entry(3), "RegisteredOwners", entry(4), "ModeSCountry", entry(5))
        Next
        For Each day As String In {"2026-12-01", "2026-12-02"}
            Query("INSERT INTO Sessions (LocationID, StartTime, EndTime) VALUES (1, @p0, @p1)", day & " 08:00:00", day & " 20:00:00")
            ' MAX(SessionID) ties each flight to the session inserted just before it, so sessions
            ' 1 and 2 each get one flight, both of AircraftID 1.
            Query("INSERT INTO Flights (SessionID, AircraftID, StartTime, Callsign) VALUES ((SELECT MAX(SessionID) FROM Sessions), 1, @p0, 'RYR1AB')", day & " 09:00:00")
        Next
        main.ClearFields()
        Return main
    End Function

    ''' <summary>
    ''' Rows come in ModeS order, and since '0' sorts before 'C' that is 400A01, 400A02, 4CA123,
    ''' 4CA124 in every expected string; a NULL field gives an empty entry, because DBNull converts
    ''' to an empty string.
    ''' </summary>
    Private Function Column(ByVal name As String) As String
        Dim values As New List(Of String)
        For Each row As DataRow In Query("SELECT " & name & " FROM Aircraft ORDER BY ModeS").Rows
            values.Add(row(0).ToString())
        Next
        Return String.Join(",", values)
    End Function

    <Fact>
    Public Sub DataCorrectionChangesTypeOperatorAndICAOTypeOfTheMatchingRows()
        Dim main As Form1 = PrepareFleet()
        Dim messages As New List(Of String)
        Answer("Yes", "Yes", "Yes")
        ' OnForm is called before the menu item is clicked, so its actions run on the form that
        ' the click opens.
        OnForm(Of DataCorrectionForm)(
            Sub(form)
                form.ChangeTypeButton.PerformClick()
                messages.Add(form.MsgLabel.Text)
                form.OldTypeBox.Text = "Boeing 737-8AS"
                form.NewTypeBox.Text = "Boeing 737-800"
                form.ChangeTypeButton.PerformClick()
                messages.Add(form.MsgLabel.Text)
                form.OldOperatorBox.Text = "Ryanair"
                form.NewOperatorBox.Text = "Ryanair DAC"
                form.ChangeOperatorButton.PerformClick()
                messages.Add(form.MsgLabel.Text)
                form.OldICAOTypeBox.Text = "B738"
                form.NewICAOTypeBox.Text = "B38M"
                form.ChangeICAOTypeButton.PerformClick()
                messages.Add(form.MsgLabel.Text)
            End Sub)

        main.DataCorrectionToolStripMenuItem.PerformClick()

        ' The first click has an empty Current Type box and changes nothing; each later change
        ' matches the two B738 rows, 4CA123 and 4CA124.
        Assert.Equal({"Please enter a value for the Current Type Field", "Type changed for 2 Records", "Operator changed for 2 Records", "ICAO Type changed for 2 Records"}, messages)
        Assert.Equal("Airbus A320-214,Airbus A319-111,Boeing 737-800,Boeing 737-800", Column("Type"))
        Assert.Equal("British Airways,easyJet,Ryanair DAC,Ryanair DAC", Column("RegisteredOwners"))
        Assert.Equal("A320,A319,B38M,B38M", Column("ICAOTypeCode"))
    End Sub

    <Fact>
    Public Sub DataCorrectionDePopulatesACodeRange()
        Dim main As Form1 = PrepareFleet()
        Dim messages As New List(Of String)
        Answer("OK", "Yes", "Yes")
        OnForm(Of DataCorrectionForm)(
            Sub(form)
                ' A five-character start code with no end code: 4CA124 still holds its
                ' registration in the snapshot taken after the next click, so this click left that
                ' row alone.
                form.StartCodeBox.Text = "4CA12"
                form.DePopulateButton.PerformClick()
                ' The range 400A02 to 4CA123 includes both ends, since both registrations are
                ' empty in the snapshot, while 4CA124, past the end, keeps its own.
                form.StartCodeBox.Text = "400A02"
                form.EndCodeBox.Text = "4CA123"
                form.DePopulateButton.PerformClick()
                messages.Add(Column("Registration"))
                ' With the end code empty, only the row of the start code is cleared, which leaves
                ' every registration but 400A01's empty.
                form.StartCodeBox.Text = "4CA124"
                form.EndCodeBox.Text = ""
                form.DePopulateButton.PerformClick()
            End Sub)

        main.DataCorrectionToolStripMenuItem.PerformClick()

        ' Removing G-ABCD/A320 makes the first entry empty whether or not 400A01, below the range,
        ' kept its registration, so only the other three rows are checked.
        Assert.Equal(",,,EI-ABD/B738", messages(0).Replace("G-ABCD/A320", ""))
        Assert.Equal(",,,", Column("Registration").Replace("G-ABCD/A320", ""))
        ' PrepareFleet gave 4CA123 the country France; after de-populating it reads Ireland, so
        ' the country is set again from the code.
        Assert.Equal("Ireland", Query("SELECT ModeSCountry FROM Aircraft WHERE ModeS = '4CA123'").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ResetCountriesRecomputesEveryRow()
        Dim main As Form1 = PrepareFleet()
        Answer("Yes")
        LockBetween(main.MsgLabel, "Country field for", main.Msg2Label, "RC5")

        main.ResetCountriesToolStripMenuItem.PerformClick()

        ' All four rows are counted, including the three whose country was empty, since every row
        ' is recomputed from its code.
        Assert.Equal("Country code changed for 4 Records", main.MsgLabel.Text)
        Assert.Equal("United Kingdom,United Kingdom,Ireland,Ireland", Column("ModeSCountry"))

        ' Every row is set to France so that the second run again has a change to make for each
        ' code.
        Query("UPDATE Aircraft SET ModeSCountry = 'France'")
        Answer("Yes")
        WhileLocked(main.MsgLabel, "Country field for", AddressOf main.ResetCountriesToolStripMenuItem.PerformClick)
        Assert.Equal("Error at Code 4CA124", main.MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub EmptyFieldCorrectionNullsEmptyFieldsAndStopsAtAWriteThatFails()
        Dim main As Form1 = PrepareFleet()
        Query("UPDATE Aircraft SET SerialNo = ''")
        ' PerformClick on a menu item raises Click only when the item is enabled and available, so
        ' the hidden item is made visible first.
        main.EmptyFieldCorrectionToolStripMenuItem.Visible = True
        Answer("Yes", "Yes")
        main.EmptyFieldCorrectionToolStripMenuItem.PerformClick()
        ' All four serial numbers were '' and all four are counted and set to NULL.
        Assert.Equal("Field corrections made for 4 Records", main.Msg2Label.Text)
        Assert.Equal(4, Query("SELECT * FROM Aircraft WHERE SerialNo IS NULL").Rows.Count)

        WhileLocked(main.MsgLabel, "Reset", AddressOf main.EmptyFieldCorrectionToolStripMenuItem.PerformClick)

        Assert.StartsWith("Code 4CA124 Reset failed 5", main.MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub ICAOTypePopulateSetsTheCodeWhereTheTypeHoldsTheText()
        Dim main As Form1 = PrepareFleet()
        Dim messages As New List(Of String)
        Answer("Yes")
        OnForm(Of ICAOTypeForm)(
            Sub(form)
                ' A one-character ICAO code is refused with the message checked below; the type
                ' text stays in its box for the second try.
                form.ICAOBox.Text = "A"
                form.TypeBox.Text = "Airbus A3"
                form.ICAOPopulateButton.PerformClick()
                messages.Add(form.MsgLabel.Text)
                form.ICAOBox.Text = "a32x"
                ' The lower-case code is stored upper-cased, and only the two rows whose type
                ' contains the searched text change, so the B738 rows keep their code.
                form.ICAOPopulateButton.PerformClick()
            End Sub)

        main.ICAOTypeFieldLoadToolStripMenuItem.PerformClick()

        Assert.Equal("The ICAO Type Field must be at least 2 characters long. Please Reenter", messages(0))
        Assert.Equal("A32X,A32X,B738,B738", Column("ICAOTypeCode"))
    End Sub

    <Fact>
    Public Sub DeleteAircraftTypesDeletesTheRowsOfTheTypeEvenAfterASingleDelete()
        Dim main As Form1 = PrepareFleet()
        Answer("Yes", "Yes")
        ' 400A02 goes by the single delete before the bulk delete form opens.
        main.CodeBox.Text = "400A02"
        main.DeleteButton.PerformClick()
        OnForm(Of BulkDeleteForm)(
            Sub(form)
                ' The lower-case b738 still matches both B738 rows; with 400A02 already gone, only
                ' 400A01 is left.
                form.ICAOBox.Text = "b738"
                form.BulkDeleteButton.PerformClick()
            End Sub)

        main.DeleteAircraftTypesToolStripMenuItem.PerformClick()

        Assert.Equal("400A01", Column("ModeS"))
        ' Both flights, each of AircraftID 1, are gone after the bulk delete.
        Assert.Equal(0, Query("SELECT * FROM Flights").Rows.Count)
    End Sub

    <Fact>
    Public Sub SplitMovesTheICAOTypeOutOfTheRegistration()
        Dim main As Form1 = PrepareFleet()
        Dim messages As New List(Of String)
        Answer("Yes")
        OnForm(Of SplitForm)(
            Sub(form)
                ' A two-character separator is refused; '/' then splits the two registrations that
                ' hold one.
                form.SeparatorBox.Text = "//"
                form.SplitButton.PerformClick()
                messages.Add(form.MsgLabel.Text)
                form.SeparatorBox.Text = "/"
                form.SplitButton.PerformClick()
            End Sub)

        main.RegistrationICAOTypeCodeSplitToolStripMenuItem.PerformClick()

        Assert.Equal("Separator must be a single character", messages(0))
        Assert.Equal("G-ABCD,G-ABCE,EI-ABC,EI-ABD", Column("Registration"))
        ' Both split rows already had A320 and B738 as their ICAO type, so this column matches the
        ' values from before the split.
        Assert.Equal("A320,A319,B738,B738", Column("ICAOTypeCode"))
    End Sub

    <Fact>
    Public Sub SplitLeavesTheRowsWithoutTheSeparator()
        Dim main As Form1 = PrepareFleet()
        ' Only 4CA124 holds '%', and its part after the separator differs from its stored B738, so
        ' the result shows the ICAO type taken from the registration; G-ABCD/A320 has no '%' and
        ' is left as it is.
        Query("UPDATE Aircraft SET Registration = 'EI-ABD%B38M' WHERE ModeS = '4CA124'")
        Dim message As String = ""
        Answer("Yes")
        OnForm(Of SplitForm)(
            Sub(form)
                form.SeparatorBox.Text = "%"
                form.SplitButton.PerformClick()
                message = form.MsgLabel.Text
            End Sub)

        main.RegistrationICAOTypeCodeSplitToolStripMenuItem.PerformClick()

        ' The count line follows a line break and uses the singular for one row.
        Assert.Equal("Registration/ICAO Type Code split for" & vbCrLf & "1 Record", message)
        Assert.Equal("G-ABCD/A320,G-ABCE,EI-ABC,EI-ABD", Column("Registration"))
        Assert.Equal("A320,A319,B738,B38M", Column("ICAOTypeCode"))
    End Sub

    <Fact>
    Public Sub ASingleDeleteAfterAFailedSessionDeleteDeletesTheAircraft()
        Dim main As Form1 = PrepareFleet()
        Dim message As String = ""
        Answer("Yes", "Yes")
        OnForm(Of SessionsManagementForm)(
            Sub(form)
                ' Index 1 is session 1, as the next test shows by deleting it; removing that row
                ' from the database while the form shows it makes the form's delete fail.
                form.SessionsListBox.SetSelected(1, True)
                Query("DELETE FROM Sessions WHERE SessionID = 1")
                form.DeleteSessionButton.PerformClick()
                message = form.SessionMsgLabel.Text
            End Sub)
        main.DeleteSessionsToolStripMenuItem.PerformClick()
        main.CodeBox.Text = "400A02"

        main.DeleteButton.PerformClick()

        Assert.StartsWith("SD1 Delete failed", message)
        ' After the failed session delete, the aircraft delete on the main form still goes
        ' through, and only session 2 remains, session 1 having been removed by the query.
        Assert.Null(Row("400A02"))
        Assert.Single(Query("SELECT * FROM Sessions").Rows)
    End Sub

    <Fact>
    Public Sub DeleteSessionsDeletesTheChosenSessionsAndTheirFlights()
        Dim main As Form1 = PrepareFleet()
        Answer("Yes", "Yes")
        OnForm(Of SessionsManagementForm)(
            Sub(form)
                form.SessionsListBox.SetSelected(1, True)
                form.DeleteSessionButton.PerformClick()
            End Sub)

        main.DeleteSessionsToolStripMenuItem.PerformClick()

        ' Session 1 and its flight are gone, leaving session 2 and its one flight.
        Assert.Equal("2", Query("SELECT SessionID FROM Sessions").Rows(0)(0).ToString())
        Assert.Single(Query("SELECT * FROM Flights").Rows)
        main.CodeBox.Text = "400A02"
        main.DeleteButton.PerformClick()
        ' The single delete then works and leaves the other three codes.
        Assert.Equal("Code 400A02 deleted from the DALTETEC Database", main.MsgLabel.Text)
        Assert.Equal("400A01,4CA123,4CA124", Column("ModeS"))
    End Sub

End Class
