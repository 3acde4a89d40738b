Imports PeltaRix

''' <summary>
''' Tests of the buttons that fill aircraft rows by lookup: the single-code load, populate,
''' re-populate and flag-populate over a code range, auto populate, and BSI load with lookup. The
''' expected values are what the lookup returns for each code.
''' </summary>
Public Class LookupTests

    ''' <summary>
    ''' The rows carry only their codes, so every other column starts null until a lookup fills it.
    ''' </summary>
    Private Function PrepareAircraft(ByVal ParamArray codes() As String) As Form1
        Dim main As Form1 = Prepare()
        For Each code As String In codes
            AddAircraft(code)
        Next
        main.ClearFields()
        Return main
    End Function

    ''' <summary>Sets a column of the rows of the codes given.</summary>
    Private Sub SetColumn(ByVal column As String, ByVal value As String, ByVal ParamArray codes() As String)
        For Each code As String In codes
            ' The column name is placed into the SQL text as given, while the value and code go in
            ' as parameters, so only real column names may be passed.
            Query("UPDATE Aircraft SET " & column & " = @p0 WHERE ModeS = @p1", value, code)
        Next
    End Sub

    <Fact>
    Public Sub GASLoadWritesTheSitesDetailsWithAutoUpdateYes()
        Dim main As Form1 = PrepareAircraft("4CA123")
        main.AutoButton.Checked = True

        ' A lower-case code is accepted and the row is stored under the upper-case code. With
        ' AutoButton checked the found details are written at once: 4CA123 exists and is filled,
        ' while 400A01 has no row and gets one.
        main.CodeBox.Text = "4ca123"
        main.GASLoadButton.PerformClick()
        Assert.Equal("Details from the Gatwick Aviation Society Website successfully entered on the DALTETEC DB", main.MsgLabel.Text)
        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
        Assert.Equal("Boeing 737-8AS", Row("4CA123")("Type"))
        Assert.Equal("RYR", Row("4CA123")("OperatorFlagCode"))
        Assert.Equal("Ireland", Row("4CA123")("ModeSCountry"))

        main.CodeBox.Text = "400A01"
        main.GASLoadButton.PerformClick()
        Assert.Equal("G-ABCD", Row("400A01")("Registration"))
        Assert.Equal("Airbus A320-214", Row("400A01")("Type"))

        ' A code the lookup cannot find leaves no row behind.
        main.CodeBox.Text = "4CA999"
        main.GASLoadButton.PerformClick()
        Assert.Equal("Details for code 4CA999 cannot be found on the GAS DB", main.MsgLabel.Text)
        Assert.Null(Row("4CA999"))
    End Sub

    ''' <summary>Clicks a populate button and answers Yes, with the database locked from the first row written on.</summary>
    Private Sub RunLockedFromTheFirstWrite(ByVal main As Form1, ByVal button As Button)
        Answer("Yes")
        ' The lock starts once Msg2Label shows "Last Code updated". The row written first
        ' therefore goes through and the write after it fails, as the callers assert.
        WhileLocked(main.Msg2Label, "Last Code updated", AddressOf button.PerformClick)
    End Sub

    <Fact>
    Public Sub PopulateFillsOnlyTheEmptyFieldsOfTheRange()
        Dim main As Form1 = PrepareAircraft("4CA120", "4CA123", "4CA124", "400A01")
        SetColumn("Registration", "EI-OLD", "4CA123")
        main.TabControl1.SelectedTab = main.TabPage2
        Dim asked As List(Of String) = Answer("Yes")
        ' A count of -1 is refused before any range is read; the range boxes are filled only after
        ' this.
        main.PopulateCountBox.Text = "-1"
        main.PopulateButton.PerformClick()
        Assert.Equal("The Count value must be within the range 1 through 1000", main.MsgLabel.Text)
        main.StartCodeBox.Text = "4CA120"
        ' The lower-case end code is accepted and shown upper-case in the prompt. The range 4CA120
        ' to 4CA124 holds three rows, so three are processed and 400A01, outside it, is untouched.
        ' 4CA123 keeps EI-OLD but gains a type, since only empty fields are filled, and 4CA120
        ' gains no registration.
        main.EndCodeBox.Text = "4ca124"

        main.PopulateButton.PerformClick()

        Assert.Contains("Populate entries in your DALTETEC Database between codes 4CA120 and 4CA124", asked(0))
        Assert.Equal("Records processed 3", main.MsgLabel.Text)
        Assert.Equal("EI-OLD", Row("4CA123")("Registration"))
        Assert.Equal("Boeing 737-8AS", Row("4CA123")("Type"))
        Assert.Equal("EI-ABD", Row("4CA124")("Registration"))
        Assert.True(IsDBNull(Row("4CA120")("Registration")))
        Assert.True(IsDBNull(Row("400A01")("Registration")))

        ' With every Type null again, each row in the range has work to do. 4CA123 is written
        ' before the lock, and 4CA124 fails and keeps its null type.
        Query("UPDATE Aircraft SET Type = NULL")
        RunLockedFromTheFirstWrite(main, main.PopulateButton)
        Assert.Equal("Populating Code 4CA124 failed", main.MsgLabel.Text)
        Assert.True(IsDBNull(Row("4CA124")("Type")))
    End Sub

    <Fact>
    Public Sub RePopulateOverwritesTheFieldsOfTheRange()
        Dim main As Form1 = PrepareAircraft("4CA123", "4CA124", "400A01")
        ' 400A01 lies outside the range and must keep its stored registration while the two rows
        ' inside are overwritten.
        SetColumn("Registration", "EI-OLD", "4CA123", "400A01")
        main.TabControl1.SelectedTab = main.TabPage4
        main.RPStartCodeBox.Text = "4CA123"
        main.RPEndCodeBox.Text = "4CA124"
        Answer("Yes")

        main.RePopulateButton.PerformClick()

        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
        Assert.Equal("Boeing 737-8AS", Row("4CA123")("Type"))
        Assert.Equal("EI-ABD", Row("4CA124")("Registration"))
        Assert.Equal("EI-OLD", Row("400A01")("Registration"))

        SetColumn("Registration", "EI-OLD", "4CA123", "4CA124")
        ' This is the same locked run as for populate, reported with an RP7 prefix; 4CA124 keeps
        ' the EI-OLD set just before.
        RunLockedFromTheFirstWrite(main, main.RePopulateButton)
        Assert.Equal("RP7 Re-Populating Code 4CA124 failed", main.MsgLabel.Text)
        Assert.Equal("EI-OLD", Row("4CA124")("Registration"))

        ' None of the prepared codes falls between 7C0000 and 7C0010.
        main.RPStartCodeBox.Text = "7C0000"
        main.RPEndCodeBox.Text = "7C0010"
        Answer("Yes")
        main.RePopulateButton.PerformClick()
        Assert.Equal("The DALTETEC Database has no records to populate within the specified range", main.MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub RePopulateWithNoRangeAsksForTheWholeDatabase()
        Dim main As Form1 = PrepareAircraft("4CA123", "4CA124", "400A01")
        main.TabControl1.SelectedTab = main.TabPage4
        main.RPStartCodeBox.Text = "4CA123"
        main.RPEndCodeBox.Text = "4CA123"
        Answer("Yes")
        main.RePopulateButton.PerformClick()
        ' Empty start and end boxes mean the whole database. The first click is answered Yes and
        ' fills 4CA124 and 400A01; the second is answered No and ends terminated.
        main.RPStartCodeBox.Text = ""
        main.RPEndCodeBox.Text = ""
        Dim asked As List(Of String) = Answer("Yes", "No")

        main.RePopulateButton.PerformClick()
        main.RePopulateButton.PerformClick()

        Assert.Contains("Re-Populate your entire DALTETEC Database", asked(0))
        Assert.Equal("Re-Populate Terminated", main.MsgLabel.Text)
        Assert.Equal("EI-ABD", Row("4CA124")("Registration"))
        Assert.Equal("G-ABCD", Row("400A01")("Registration"))
    End Sub

    <Fact>
    Public Sub RangeJobsRefuseANonHexCodeAndForgetItAtTheNextClick()
        Dim main As Form1 = PrepareAircraft("4CA123")
        SetColumn("Registration", "EI-OLD", "4CA123")
        Dim asked As New List(Of String)
        ' Each tuple is a tab, start box, end box and button. The start code 4CA12G ends in G, not
        ' a hex digit, so every button shows one message, answered OK, and changes nothing.
        For Each job In {Tuple.Create(main.TabPage2, main.StartCodeBox, main.EndCodeBox, main.PopulateButton),
                         Tuple.Create(main.TabPage4, main.RPStartCodeBox, main.RPEndCodeBox, main.RePopulateButton),
                         Tuple.Create(main.TabPage5, main.FPStartCodeBox, main.FPEndCodeBox, main.FlagPopulateButton)}
            main.TabControl1.SelectedTab = job.Item1
            job.Item2.Text = "4CA12G"
            job.Item3.Text = "4CA130"
            Dim shown As List(Of String) = Answer("OK")
            job.Item4.PerformClick()
            asked.AddRange(shown)
        Next
        OnForm(Of DataCorrectionForm)(
            Sub(form)
                form.StartCodeBox.Text = "4CA12G"
                form.EndCodeBox.Text = "4CA130"
                form.DePopulateButton.PerformClick()
                ' After the invalid start, an empty start with end 4CA123 no longer names 4CA12G.
                ' The prompt asks about the range from the database start, and the No reply leaves
                ' 4CA123 unchanged.
                form.StartCodeBox.Text = ""
                form.EndCodeBox.Text = "4CA123"
                form.DePopulateButton.PerformClick()
            End Sub)
        Dim corrections As List(Of String) = Answer("OK", "No")

        main.DataCorrectionToolStripMenuItem.PerformClick()

        asked.AddRange(corrections)
        ' Three tab messages and two from the correction form make five, and the first four are
        ' the invalid-start messages.
        Assert.Equal(5, asked.Count)
        Assert.All(asked.Take(4), Sub(message) Assert.Contains("Start Code 4CA12G is invalid", message))
        Assert.Contains("from the start of your database to code 4CA123", asked(4))
        Assert.Equal("EI-OLD", Row("4CA123")("Registration"))
    End Sub

    <Fact>
    Public Sub PopulateFlagReplacesTheOperatorFlagCodeOfTheRange()
        Dim main As Form1 = PrepareAircraft("4CA120", "4CA123", "4CA124", "400A01")
        ' 4CA124 starts with a null flag. 4CA120 keeps XXX although it is inside the range, and
        ' 400A01 keeps it as it lies outside. Flag populate touches no other column, so the
        ' registration stays null.
        SetColumn("OperatorFlagCode", "XXX", "4CA120", "4CA123", "400A01")
        main.TabControl1.SelectedTab = main.TabPage5
        main.FPStartCodeBox.Text = "4CA120"
        main.FPEndCodeBox.Text = "4CA124"
        Answer("Yes")

        main.FlagPopulateButton.PerformClick()

        Assert.Equal("RYR", Row("4CA123")("OperatorFlagCode"))
        Assert.Equal("RYR", Row("4CA124")("OperatorFlagCode"))
        Assert.Equal("XXX", Row("4CA120")("OperatorFlagCode"))
        Assert.Equal("XXX", Row("400A01")("OperatorFlagCode"))
        Assert.True(IsDBNull(Row("4CA123")("Registration")))

        SetColumn("OperatorFlagCode", "XXX", "4CA123", "4CA124")
        ' The locked run reports with the same RP7 text as re-populate.
        RunLockedFromTheFirstWrite(main, main.FlagPopulateButton)
        Assert.Equal("RP7 Re-Populating Code 4CA124 failed", main.MsgLabel.Text)
        Assert.Equal("XXX", Row("4CA124")("OperatorFlagCode"))

        ' Answering No to the prompt ends the run before any row is touched.
        Answer("No")
        main.FlagPopulateButton.PerformClick()
        Assert.Equal("Flag-Populate Terminated", main.MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub AutoPopulateAlertsNotSeenAircraftAndFillsUnknownOnesUntilStopped()
        Dim main As Form1 = PrepareAircraft("4CA123")
        ' One session and one flight of aircraft 1 give the auto populate a seen code to process.
        ' Stop is clicked once PopulatedBox shows that code, and the Start click returns after it.
        Query("INSERT INTO Sessions (LocationID, StartTime) VALUES (1, '2026-12-01 08:00:00')")
        Query("INSERT INTO Flights (SessionID, AircraftID, StartTime, Callsign) VALUES (1, 1, '2026-12-01 09:00:00', 'RYR1AB')")
        nSleepPeriod = 50
        main.TabControl1.SelectedTab = main.TabPage3
        Answer("Yes")
        WhenShown(main.PopulatedBox, "4CA123", Sub() main.StopButton.PerformClick())

        main.StartButton.PerformClick()

        Assert.Contains("4CA123", main.AlertBox.Text)
        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
        Assert.Equal("Boeing 737-8AS", Row("4CA123")("Type"))
        Assert.Equal("Records processed 1", main.MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub AutoPopulateStopsWithoutASessionAndWaitsForTheFirstFlightOfOne()
        Dim main As Form1 = PrepareAircraft("4CA123")
        nSleepPeriod = 50
        main.TabControl1.SelectedTab = main.TabPage3
        Answer("Yes")
        ' With no session rows, the start ends at once with a message beginning AP29.
        main.StartButton.PerformClick()
        Assert.StartsWith("AP29", main.MsgLabel.Text)

        Query("INSERT INTO Sessions (LocationID, StartTime) VALUES (1, '2026-12-01 08:00:00')")
        Dim ticks As Integer = 0
        ' The timer ticks every 500 ms. The first tick adds the session's first flight while the
        ' auto populate waits, and the twentieth, about ten seconds in, clicks Stop so the click
        ' returns even if the code never shows.
        Dim watch As New Timer With {.Interval = 500}
        AddHandler watch.Tick, Sub()
                                   ticks += 1
                                   If ticks = 1 Then Query("INSERT INTO Flights (SessionID, AircraftID, StartTime, Callsign) VALUES (1, 1, '2026-12-01 09:00:00', 'RYR1AB')")
                                   If ticks = 20 Then main.StopButton.PerformClick()
                               End Sub
        watch.Start()
        Answer("Yes")
        WhenShown(main.PopulatedBox, "4CA123", Sub() main.StopButton.PerformClick())

        main.StartButton.PerformClick()
        ' Stopping the timer ends its ticks, which would otherwise go on running queries.
        watch.Stop()

        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
    End Sub

    <Fact>
    Public Sub BSILoadWithGASLookupAddsAndUpdatesEachCodeOfTheFile()
        Dim main As Form1 = PrepareAircraft("4CA123")
        Dim file As String = DbFolder & "bsi.txt"
        ' The file has four lines with space, pipe and comma separators and one non-hex code:
        ' 4CA123 is updated, 400A01 and 4CA999 are added, and 4CA12X is invalid. For 4CA123 the
        ' looked-up EI-ABC replaces the file's EI-XXX, while 4CA999, which the lookup cannot find,
        ' keeps the file's EI-NEW.
        IO.File.WriteAllLines(file, {"4CA123 EI-XXX", "400A01|G-ABCD", "4CA999,EI-NEW", "4CA12X EI-BAD"})
        Answer("file:" & file, "Yes")

        main.BSILoadWithGASLookupToolStripMenuItem.PerformClick()

        Assert.Equal("Number of BSI Records successfully processed - 4", main.MsgLabel.Text)
        Assert.Equal("Number of Database Records - Added 2 Updated 1 Invalid Codes 1", main.Msg2Label.Text)
        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
        Assert.Equal("Airbus A320-214", Row("400A01")("Type"))
        Assert.Equal("EI-NEW", Row("4CA999")("Registration"))
    End Sub

    <Fact>
    Public Sub GASLoadWithAutoUpdateNoOnlyFillsTheBoxes()
        Dim main As Form1 = PrepareAircraft("4CA123")
        ' With NoAutoButton checked, the found details only go into the boxes and no row is added
        ' for 4CA124.
        main.NoAutoButton.Checked = True

        main.CodeBox.Text = "4CA124"
        main.GASLoadButton.PerformClick()

        Assert.Equal("EI-ABD", main.RegistrationBox.Text)
        Assert.Equal("Boeing 737-8AS", main.TypeBox.Text)
        Assert.Null(Row("4CA124"))
    End Sub

    <Fact>
    Public Sub StopEndsAPopulateAfterTheRowInHand()
        Dim main As Form1 = PrepareAircraft("4CA123", "4CA124")
        main.TabControl1.SelectedTab = main.TabPage2
        main.StartCodeBox.Text = "4CA123"
        main.EndCodeBox.Text = "4CA124"
        Answer("Yes")
        ' Stop is clicked once the first row has been populated. The loop ends after that row,
        ' leaving 4CA124 empty.
        WhenShown(main.Msg2Label, "Records populated so far 1", Sub() main.StopPopulateButton.PerformClick())

        main.PopulateButton.PerformClick()

        Assert.Equal("Populate has been stopped", main.Msg3Label.Text)
        Assert.Equal("EI-ABC", Row("4CA123")("Registration"))
        Assert.True(IsDBNull(Row("4CA124")("Registration")))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheRangesOfThePopulateTabs()
        Dim main As Form1 = Prepare()
        ' The three checked boxes, one from each tab, are refilled before each click and must all
        ' be empty after it. Each clear button therefore empties all three, not only the boxes of
        ' its own tab.
        For Each pair In {Tuple.Create(main.TabPage2, main.ClearPopButton), Tuple.Create(main.TabPage4, main.ClearRePopButton), Tuple.Create(main.TabPage5, main.FlagClearButton)}
            main.StartCodeBox.Text = "4CA123"
            main.RPStartCodeBox.Text = "4CA123"
            main.FPEndCodeBox.Text = "4CA124"
            main.TabControl1.SelectedTab = pair.Item1
            pair.Item2.PerformClick()
            Assert.Equal("", main.StartCodeBox.Text & main.RPStartCodeBox.Text & main.FPEndCodeBox.Text)
        Next
    End Sub

    <Fact>
    Public Sub AWriteWithBSRefreshStartsTheReceiverProgram()
        Dim main As Form1 = PrepareAircraft("4CA123")
        ' The log is deleted first, so its presence proves the program was started by this click.
        IO.File.Delete(DbFolder & "BaseStation.log")
        WriteIni("Defaults", "BSRefresh", "1")
        ' Form1_Load runs again to read the BSRefresh setting just written.
        main.Form1_Load(main, EventArgs.Empty)
        main.AutoButton.Checked = True

        main.CodeBox.Text = "4CA123"
        main.GASLoadButton.PerformClick()
        ' bRefresh is put back to False as soon as the click returns, before the log is polled.
        bRefresh = False

        Assert.Equal("Details from the Gatwick Aviation Society Website successfully entered on the DALTETEC DB", main.MsgLabel.Text)
        ' This waits for up to 50 polls of 100 ms, five seconds in all, for the started program to
        ' write its log.
        For i As Integer = 1 To 50
            If IO.File.Exists(DbFolder & "BaseStation.log") Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Contains("Started", IO.File.ReadAllText(DbFolder & "BaseStation.log"))
    End Sub

End Class
