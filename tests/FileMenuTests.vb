Imports PeltaRix

''' <summary>
''' Tests of the file menu items of Form1: backup, import and export of the pipe-separated and CSV
''' formats, and the BSI load. Each test clicks a menu item after queuing, through Answer, the
''' replies its dialogs take in order.
''' </summary>
Public Class FileMenuTests

    ''' <summary>
    ''' Each argument is one row given as {code, registration, type}. The fields are cleared after
    ''' the rows are added, so each test starts with empty boxes.
    ''' </summary>
    Private Function PrepareAircraft(ByVal ParamArray aircraft()() As String) As Form1
        Dim main As Form1 = Prepare()
        For Each entry As String() In aircraft
            AddAircraft(entry(0), "Registration", entry(1), "Type", entry(2))
        Next
        main.ClearFields()
        Return main
    End Function

    ''' <summary>
    ''' Writes the lines into the database folder and returns the full path, ready to be prefixed
    ''' with "file:" as a file dialog reply.
    ''' </summary>
    Private Function WriteFile(ByVal name As String, ByVal ParamArray lines() As String) As String
        IO.File.WriteAllLines(DbFolder & name, lines)
        Return DbFolder & name
    End Function

    ''' <summary>
    ''' A line of the 49-field quoted CSV export: the values given in order, where a number means
    ''' "go on at this field (0-based)", then empty fields up to the 49th.
    ''' </summary>
    Private Function Csv(ByVal ParamArray items() As Object) As String
        ' Worked example: Csv("2", "a", "b", "400A01", "", "", "G-ABCD", 13, "A320") holds 7
        ' fields when 13 arrives, so six empty fields fill positions 7 to 12 and "A320" lands at
        ' 13. A number at or below the current count adds nothing.
        Dim fields As New List(Of String)
        For Each item As Object In items
            If TypeOf item Is Integer Then
                Do While fields.Count < CInt(item) : fields.Add("") : Loop
            Else
                fields.Add(CStr(item))
            End If
        Next
        ' A call with three fields or fewer, such as the header of three column names, is left
        ' unpadded; any longer one is padded with empty fields to 49.
        If fields.Count > 3 Then
            Do While fields.Count < 49 : fields.Add("") : Loop
        End If
        ' Every field is wrapped in double quotes and joined by commas, so the fields {"1", "x"}
        ' become "1","x" with the quotes kept.
        Return """" & String.Join(""",""", fields) & """"
    End Function

    <Fact>
    Public Sub BackupCopiesTheDatabaseToTheChosenFile()
        Dim main As Form1 = PrepareAircraft({"4CA123", "EI-ABC", "Boeing 737-8AS"})
        Dim backup As String = DbFolder & "backup-basestation.sqb"
        ' Deleting the file first means the byte comparison can only pass on a copy written by
        ' this click.
        IO.File.Delete(backup)
        Answer("Yes", "file:" & backup)

        main.BackupDatabaseToolStripMenuItem.PerformClick()

        Assert.Equal("DALTETEC Database successfully backed up to", main.MsgLabel.Text)
        Assert.Equal(IO.File.ReadAllBytes(DbFolder & "BaseStation.sqb"), IO.File.ReadAllBytes(backup))
    End Sub

    <Fact>
    Public Sub CancelInAFileDialogAfterAnEarlierUseDoesNothing()
        Dim main As Form1 = PrepareAircraft({"4CA123", "EI-ABC", "Boeing 737-8AS"})
        Dim backup As String = DbFolder & "backup-basestation.sqb"
        Dim messages As New List(Of String)
        ' Each job is a menu item and the replies its click consumes. BSI load, import and backup
        ' each run once to completion before their cancelled run, so those cancels follow an
        ' earlier use of the dialog. The runs at positions 1, 3, 4 and 7 are the cancelled ones.
        For Each job In {Tuple.Create(main.BSILoadToolStripMenuItem, {"file:" & WriteFile("plain.bsi", "400A01 G-ABCD"), "Yes"}), Tuple.Create(main.BSILoadToolStripMenuItem, {"Cancel"}),
                         Tuple.Create(main.ImportToolStripMenuItem, {"Yes", "file:" & WriteFile("major.txt", "400A02|G-ABCE||Airbus A319|||"), "Yes"}),
                         Tuple.Create(main.ImportToolStripMenuItem, {"Yes", "Cancel"}), Tuple.Create(main.ImportCSVToolStripMenuItem, {"Yes", "Cancel"}),
                         Tuple.Create(main.BackupDatabaseToolStripMenuItem, {"Yes", "file:" & backup}), Tuple.Create(main.ExportToolStripMenuItem, {"Cancel"}),
                         Tuple.Create(main.BackupDatabaseToolStripMenuItem, {"Yes", "Cancel"})}
            Answer(job.Item2)
            job.Item1.PerformClick()
            messages.Add(main.MsgLabel.Text)
        Next

        Assert.Equal({"BSI Load Cancelled", "Import cancelled", "CSV Load cancelled", "Backup cancelled"}, {messages(1), messages(3), messages(4), messages(7)})
        ' No job after the backup at position 5 changes the database. The bytes can therefore
        ' match only if the cancelled backup at position 7 left that earlier copy as it was.
        Assert.Equal(IO.File.ReadAllBytes(DbFolder & "BaseStation.sqb"), IO.File.ReadAllBytes(backup))
    End Sub

    <Fact>
    Public Sub ExportAnsweredNoLeavesTheNextImportWorking()
        Dim main As Form1 = PrepareAircraft({"4CA123", "EI-ABC", "Boeing 737-8AS"})
        ' The export dialog gets a file and then "No". The import that follows must still add its
        ' row, which shows that the declined export does not block it.
        Answer("file:" & DbFolder & "export.txt", "No")
        main.ExportToolStripMenuItem.PerformClick()
        Answer("Yes", "file:" & WriteFile("major.txt", "400A01|G-ABCD||Airbus A320|||"), "Yes")

        main.ImportToolStripMenuItem.PerformClick()

        Assert.Equal("1 Imported Records added to Database and 0 updated and 0 skipped", main.MsgLabel.Text)
        Assert.Equal("G-ABCD", Row("400A01")("Registration"))
    End Sub

    <Fact>
    Public Sub ImportMajorFieldsAddsAndOverwritesRows()
        Dim main As Form1 = PrepareAircraft({"4CA123", "EI-OLD", "Old type"})
        ' There are four lines. The header's first field, "ModeS", is not a six-digit hex code and
        ' is the one invalid record. The others are an update of 4CA123, a new 400A01 with every
        ' field, and a new 400A02 with only a code and registration, giving 2 added and 1 updated.
        Dim file As String = WriteFile("major.txt", "ModeS|Registration|ICAOTypeCode|Type|SerialNo|RegisteredOwners|OperatorFlagCode",
                                       "4CA123|EI-ABC|B738|Boeing 737-8AS|30001|Ryanair|RYR", "400A01|G-ABCD|A320|Airbus A320|1234|British Airways|BAW", "400A02|G-ABCE")
        Answer("Yes", "file:" & file, "Yes")

        main.ImportToolStripMenuItem.PerformClick()

        Assert.Equal("2 Imported Records added to Database and 1 updated and 0 skipped", main.MsgLabel.Text)
        ' The fields missing from the two-field line read back as empty text, whether they are
        ' stored empty or null.
        Assert.Equal({"G-ABCE", "", ""}, {Row("400A02")("Registration"), Row("400A02")("Type").ToString(), Row("400A02")("OperatorFlagCode").ToString()})
        Assert.Equal("1 Records with invalid codes were not loaded.", main.Msg2Label.Text)
        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
        Assert.Equal("RYR", Row("4CA123")("OperatorFlagCode"))
        Assert.Equal("British Airways", Row("400A01")("RegisteredOwners"))
        ' ModeSCountry is not in the file; the import fills it for the new code.
        Assert.Equal("United Kingdom", Row("400A01")("ModeSCountry"))

        Answer("Yes", "file:" & file, "Yes")
        ' The second run of the same file is locked while Msg2Label shows the 400A01 step, so the
        ' import stops at that code and reports it on Msg3Label.
        WhileLocked(main.Msg2Label, "Processing Code 400A01", AddressOf main.ImportToolStripMenuItem.PerformClick)
        Assert.StartsWith("Import stopped at Code 400A01 5", main.Msg3Label.Text)
    End Sub

    <Fact>
    Public Sub ExportMajorFieldsWritesEveryRow()
        Dim main As Form1 = PrepareAircraft({"4CA123", "EI-ABC", "Boeing 737-8AS"}, {"400A01", "G-ABCD", "Airbus A320"})
        Dim file As String = DbFolder & "export.txt"
        Answer("file:" & DbFolder & "locked.txt", "Yes", "file:" & file, "Yes")
        ' The first click, given locked.txt and a Yes, runs inside WhileLocked and ends with a
        ' load error. The second click runs outside it and writes export.txt.
        WhileLocked(Nothing, Nothing, AddressOf main.ExportToolStripMenuItem.PerformClick)
        Assert.Equal("Error loading Database", main.MsgLabel.Text)

        main.ExportToolStripMenuItem.PerformClick()

        Assert.Equal("2 Records exported", main.MsgLabel.Text)
        ' Each line has seven pipe-separated fields in the order of the import header: code,
        ' registration, an empty ICAO type code, type, then three empty fields. A row without
        ' those values therefore ends in three pipes.
        Assert.Equal({"4CA123|EI-ABC||Boeing 737-8AS|||", "400A01|G-ABCD||Airbus A320|||"}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub ImportCSVAddsAndUpdatesRowsAndCountsBadCodes()
        Dim main As Form1 = PrepareAircraft({"4CA123", "EI-OLD", "Old type"})
        ' Field positions, 0-based: 0 is the id, 1 and 2 are timestamps, 3 the code, 6 the
        ' registration, 13 the ICAO type code, 14 the type and 15 the serial. The three data lines
        ' give 1 updated (4CA123), 1 added (400A01) and 1 invalid, the five-character code 4CA12.
        Dim file As String = WriteFile("aircraft.csv", Csv("AircraftID", "FirstCreated", "ModeS"),
                                       Csv("1", "2010-03-18 10:00:00", "2010-03-18 10:00:00", "4CA123", "", "", "EI-ABC", 13, "B738", "Boeing 737-8AS", "30001", 28, "True", 44, "42", 48, "7"),
                                       Csv("2", "2010-03-18 10:00:00", "2010-03-18 10:00:00", "400A01", "", "", "G-ABCD", 13, "A320", "Airbus A320"),
                                       Csv("3", "2010-03-18 10:00:00", "2010-03-18 10:00:00", "4CA12"))
        Answer("Yes", "file:" & file)

        main.ImportCSVToolStripMenuItem.PerformClick()

        Assert.Equal("Number of CSV Records successfully processed - 3", main.MsgLabel.Text)
        Assert.Equal("Number of Database Records - Added 1 Updated 1 Invalid Codes 1", main.Msg2Label.Text)
        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
        Assert.Equal("Boeing 737-8AS", Row("4CA123")("Type"))
        Assert.Equal("G-ABCD", Row("400A01")("Registration"))
        Assert.Equal("United Kingdom", Row("400A01")("ModeSCountry"))
    End Sub

    <Fact>
    Public Sub BSILoadAddsCodesAndChangesRegistrations()
        Dim main As Form1 = PrepareAircraft({"4CA123", "EI-OLD", "Boeing 737-8AS"})
        ' Space, pipe and comma all separate code from registration here, and the blank lines are
        ' not counted. That leaves four records: 4CA123 updated, 400A01 and 400A02 added, and
        ' 4CA12X, whose last character is not hex, invalid.
        Dim file As String = WriteFile("plain.bsi", "4CA123 EI-ABC", "400A01|G-ABCD", "", "400A02,G-ABCE", "4CA12X EI-BAD", "")
        Answer("file:" & file, "Yes")

        main.BSILoadToolStripMenuItem.PerformClick()

        Assert.Equal("Number of BSI Records successfully processed - 4", main.MsgLabel.Text)
        Assert.Equal("Number of Database Records - Added 2 Updated 1 Invalid Codes 1", main.Msg2Label.Text)
        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
        ' Only the registration comes from the file, so 4CA123 keeps its existing type.
        Assert.Equal("Boeing 737-8AS", Row("4CA123")("Type"))
        Assert.Equal("G-ABCE", Row("400A02")("Registration"))
        Assert.Equal("United Kingdom", Row("400A02")("ModeSCountry"))
    End Sub

    <Fact>
    Public Sub BSILoadEndsAtALineTooShortToHoldACodeAndDelimiter()
        Dim main As Form1 = PrepareAircraft()
        ' "400A0" has five characters, one short of a code, so the load ends there. The line
        ' before it is added and the line after it is never read.
        Dim file As String = WriteFile("short.bsi", "400A01 G-ABCD", "400A0", "400A02 G-ABCE")
        ' shown collects the dialog texts in order; the third, answered OK, reports the
        ' termination.
        Dim shown As List(Of String) = Answer("file:" & file, "Yes", "OK")

        main.BSILoadToolStripMenuItem.PerformClick()

        Assert.Contains("BSI Load terminated", shown(2))
        Assert.NotNull(Row("400A01"))
        Assert.Null(Row("400A02"))
    End Sub

End Class
