Imports PeltaRix

''' <summary>
''' Tests of the log menus: the group log over chosen sessions and its mail, the local field and
''' arrivals logs, and flight search. All of them use the sessions and flights that PrepareSessions
''' inserts.
''' </summary>
Public Class LogsTests

    ''' <summary>
    ''' Four aircraft; session 1 with an arrival (4CA123, 3000 to 500 ft), the same flight again ten
    ''' minutes later, a departure (400A01, 400 to 4000 ft) and a high overflight (4CA124); session 2
    ''' with an arrival of 400A02; each flight lasts 20 minutes. The local log is "Field", below 5000 ft,
    ''' changes of 1000 ft or more, its menus enabled as at a new start.
    ''' </summary>
    Private Function PrepareSessions() As Form1
        Dim main As Form1 = Prepare()
        ' The AircraftID values in the flights below follow this insert order: 1 is 4CA123, 2 is
        ' 4CA124, 3 is 400A01 and 4 is 400A02. Every type is "Airliner", the text the local logs
        ' print.
        For Each entry In {({"4CA123", "EI-ABC", "B738"}), ({"4CA124", "EI-ABD", "B738"}), ({"400A01", "G-ABCD", "A320"}), ({"400A02", "G-ABCE", "A319"})}
            AddAircraft(entry(0), "Registration", entry(1), "ICAOTypeCode", entry(2), "Type", "Airliner")
        Next
        ' Two sessions, ids 1 and 2 in insert order, each spanning twelve hours on consecutive
        ' days.
        Query("INSERT INTO Sessions (LocationID, StartTime, EndTime) VALUES (1, '2026-12-01 08:00:00', '2026-12-01 20:00:00'), (1, '2026-12-02 08:00:00', '2026-12-02 20:00:00')")
        ' Each entry is session id, aircraft id, start hour and minute, callsign, first altitude
        ' and last altitude.
        For Each flight In {({"1", "1", "09:00", "RYR1AB", "3000", "500"}), ({"1", "1", "09:10", "RYR1AB", "3000", "500"}), ({"1", "3", "09:30", "BAW123", "400", "4000"}),
                            ({"1", "2", "10:00", "RYR2CD", "35000", "36000"}), ({"2", "4", "09:00", "EZY1", "2000", "300"})}
            ' The session id also becomes the last digit of the day, so each flight falls inside
            ' its session's span. The end time is the start with its seconds set to 20, so "09:00"
            ' gives 09:00:00 to 09:00:20.
            Query("INSERT INTO Flights (SessionID, AircraftID, StartTime, EndTime, Callsign, FirstAltitude, LastAltitude, FirstIsOnGround, LastIsOnGround) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 0, 0)",
                  flight(0), flight(1), "2026-12-0" & flight(0) & " " & flight(2) & ":00", "2026-12-0" & flight(0) & " " & flight(2) & ":20", flight(3), flight(4), flight(5))
        Next
        ' These INI values feed the logs and the mail. The location appears upper-cased in log
        ' headers and as written in the mail subject, and LogName gives the local log its "Field"
        ' caption.
        WriteIni("EMail", "Location", "Crawley")
        WriteIni("EMail", "FromAddr", "spotter@example.org")
        WriteIni("EMail", "ToAddr", "group@example.org")
        WriteIni("EMail", "SMTPAddr", "localhost")
        WriteIni("Functions", "LocalLog", "1")
        WriteIni("Functions", "LogName", "Field")
        WriteIni("Functions", "UpperAlt", "5000")
        WriteIni("Functions", "AltDiff", "1000")
        ' Form1_Load runs again after the INI is written so the form reads these values, as the
        ' "Generate Field Log" caption checked in a later test shows.
        main.Form1_Load(main, EventArgs.Empty)
        main.GatwickLogToolStripMenuItem.Enabled = True
        main.GenerateLocalArrivalsLogToolStripMenuItem.Enabled = True
        Return main
    End Function

    ''' <summary>Opens a log form from its menu, chooses the sessions (list rows) and clicks its log button.</summary>
    Private Sub CreateLog(ByVal menu As ToolStripMenuItem, ByVal ParamArray rows() As Integer)
        ' The form action is registered before the menu click that opens the form, and rows are
        ' list indices, not session ids. The same form serves both kinds of log, so whichever log
        ' button is visible is pressed.
        OnForm(Of SessionsManagementForm)(
            Sub(form)
                For Each index As Integer In rows
                    form.SessionsListBox.SetSelected(index, True)
                Next
                If form.CreateLogButton.Visible Then form.CreateLogButton.PerformClick() Else form.GatwickLogButton.PerformClick()
            End Sub)
        menu.PerformClick()
    End Sub

    <Fact>
    Public Sub ModeSGroupLogWritesTheChosenSessionsFlightsAndMailsTheLog()
        Dim main As Form1 = PrepareSessions()
        Dim log As String = DbFolder & "group.txt"
        ' MailFolder is emptied first, so the only file in it afterwards is the mail this click
        ' sends.
        If IO.Directory.Exists(MailFolder) Then IO.Directory.Delete(MailFolder, True)
        IO.Directory.CreateDirectory(MailFolder)
        ' The replies, in order, are the log file, two Yes answers, and OK for the final notice,
        ' whose text asked(3) holds.
        Dim asked As List(Of String) = Answer("file:" & log, "Yes", "Yes", "OK")

        ' List rows 0 and 1 take both sessions, which hold five flights. RYR1AB at 09:00 and again
        ' at 09:10 on the same aircraft counts as one duplicate, leaving the four flight lines and
        ' the totals asserted below.
        CreateLog(main.GenerateModeSGroupLogToolStripMenuItem, 0, 1)

        Dim lines() As String = IO.File.ReadAllLines(log)
        Assert.StartsWith("DALTETEC-1 Log from CRAWLEY beginning 01/12/2026 08:00:00. Times are GMT/UTC.", lines(0))
        Assert.Equal("Code   CallSign Reg      ICAO FAlt  LAlt  Date/Time (dd/mm/yyyy)", lines(4))
        ' The columns follow the header widths: the code is padded to 7, callsign and registration
        ' to 9 each, ICAO to 5, and each altitude to 6.
        Assert.Equal("4CA123 RYR1AB   EI-ABC   B738 3000  500   01/12/2026 09:00:00", lines(5))
        Assert.Equal(4, lines.Count(Function(l) l.Contains("/12/2026 ") And Not l.StartsWith("DALTETEC")))
        Assert.Contains("Records Written to Log 4  Duplicates removed 1", lines.Last())
        Assert.Contains("Log group.txt EMailed", asked(3))
        Dim mail As String = IO.File.ReadAllText(IO.Directory.GetFiles(MailFolder)(0))
        Assert.Contains("MAIL FROM:<spotter@example.org>", mail)
        Assert.Contains("RCPT TO:<group@example.org>", mail)
        Assert.Contains("Subject: DALTETEC-1 Log from Crawley", mail)
        Assert.Contains("group.txt", mail)
    End Sub

    <Fact>
    Public Sub LogsRefuseNoSessionAndABadDate()
        Dim main As Form1 = PrepareSessions()
        Dim messages As New List(Of String)
        ' The single input reply is a day of the month that does not exist. It goes to the second
        ' click, which has a session selected and the day option ticked; the first click, with no
        ' session, is refused before any input is asked.
        Answer("input:31/02/2026")
        OnForm(Of SessionsManagementForm)(
            Sub(form)
                form.CreateLogButton.PerformClick()
                messages.Add(form.SessionMsgLabel.Text)
                form.SessionsListBox.SetSelected(0, True)
                form.ChopCheckBox.Checked = True
                form.CreateLogButton.PerformClick()
                messages.Add(form.SessionMsgLabel.Text)
            End Sub)

        main.GenerateModeSGroupLogToolStripMenuItem.PerformClick()

        Assert.Equal({"No Session(s) selected", "Reselect 'Create Log' and enter a valid Date (dd/mm/yyyy)"}, messages)
    End Sub

    <Fact>
    Public Sub EMailModeSGroupLogMailsTheChosenFile()
        Dim main As Form1 = PrepareSessions()
        Dim log As String = DbFolder & "old-log.txt"
        ' The file holds only a header line. The menu mails whichever file is chosen without
        ' writing a new log.
        IO.File.WriteAllText(log, "DALTETEC-1 Log from CRAWLEY")
        If IO.Directory.Exists(MailFolder) Then IO.Directory.Delete(MailFolder, True)
        IO.Directory.CreateDirectory(MailFolder)
        Answer("file:" & log, "OK")

        main.EMailModeSGroupLogToolStripMenuItem.PerformClick()

        Dim mail As String = IO.File.ReadAllText(IO.Directory.GetFiles(MailFolder)(0))
        Assert.Contains("RCPT TO:<group@example.org>", mail)
        Assert.Contains("old-log.txt", mail)
    End Sub

    <Fact>
    Public Sub LocalLogsListTheLowArrivalsAndDeparturesOfTheChosenSession()
        Dim main As Form1 = PrepareSessions()
        ' EZY9 in session 1 has no EndTime. Its line in the local log carries neither time column,
        ' unlike the 09:00 arrival and the 09:30 departure.
        Query("INSERT INTO Flights (SessionID, AircraftID, StartTime, Callsign, FirstAltitude, LastAltitude, FirstIsOnGround, LastIsOnGround) VALUES (1, 4, '2026-12-01 11:00:00', 'EZY9', 2500, 600, 0, 0)")
        Dim local As String = DbFolder & "local.txt"
        Dim arrivals As String = DbFolder & "arrivals.txt"
        Assert.Equal("Generate Field Log", main.GatwickLogToolStripMenuItem.Text)
        Answer("file:" & local, "Yes")
        ' List row 1 holds the first session here, as the flights in the log show. RYR2CD, flying
        ' far higher, is left out, and the arrivals log also leaves out the BAW123 departure.
        CreateLog(main.GatwickLogToolStripMenuItem, 1)
        Answer("file:" & arrivals, "Yes")
        CreateLog(main.GenerateLocalArrivalsLogToolStripMenuItem, 1)

        Dim lines() As String = IO.File.ReadAllLines(local)
        Assert.StartsWith("Field DALTETEC-1 Log from CRAWLEY", lines(0))
        Assert.Contains(lines, Function(l) l.StartsWith("09:00       RYR1AB   EI-ABC   Airliner"))
        Assert.Contains(lines, Function(l) l.StartsWith("      09:30 BAW123   G-ABCD   Airliner"))
        Assert.Contains(lines, Function(l) l.StartsWith("            EZY9     G-ABCE   Airliner"))
        Assert.DoesNotContain(lines, Function(l) l.Contains("RYR2CD"))
        lines = IO.File.ReadAllLines(arrivals)
        Assert.StartsWith("Field DALTETEC-1 Arrivals Log", lines(0))
        Assert.Contains(lines, Function(l) l.StartsWith("09:00 RYR1AB   EI-ABC   Airliner"))
        Assert.DoesNotContain(lines, Function(l) l.Contains("BAW123"))
    End Sub

    <Fact>
    Public Sub ADayOfTheLocalLogDropsDuplicatesAndShowsEachFlightsTime()
        Dim main As Form1 = PrepareSessions()
        ' EZY2 is on the ground at both ends and has no altitudes. The input reply picks the day,
        ' and the log must list RYR1AB only once although it flew twice in that session.
        Query("INSERT INTO Flights (SessionID, AircraftID, StartTime, EndTime, Callsign, FirstIsOnGround, LastIsOnGround) VALUES (1, 4, '2026-12-01 09:20:00', '2026-12-01 09:25:00', 'EZY2', 1, 1)")
        Dim local As String = DbFolder & "local-day.txt"
        Answer("input:2026-12-01", "file:" & local, "Yes")
        OnForm(Of SessionsManagementForm)(
            Sub(form)
                form.SessionsListBox.SetSelected(1, True)
                form.ChopCheckBox.Checked = True
                form.GatwickLogButton.PerformClick()
            End Sub)

        main.GatwickLogToolStripMenuItem.PerformClick()

        Dim lines() As String = IO.File.ReadAllLines(local)
        Assert.Single(lines, Function(l) l.Contains("RYR1AB"))
        Assert.Contains(lines, Function(l) l.StartsWith("      09:30 BAW123"))
    End Sub

    <Fact>
    Public Sub ALogStopsAtASessionReadThatFailsAndTheNextLogIsWritten()
        Dim main As Form1 = PrepareSessions()
        Dim messages As New List(Of String)
        ' The first click gets locked.txt and the second gets unlocked.txt and a Yes. A click that
        ' threw would be recorded by its exception type name instead of the label text.
        Answer("file:" & DbFolder & "locked.txt", "file:" & DbFolder & "unlocked.txt", "Yes")
        OnForm(Of SessionsManagementForm)(
            Sub(form)
                form.SessionsListBox.SetSelected(1, True)
                ' The expected messages show the first click failing at its CL2 read and the
                ' second writing its log.
                LockBetween(Nothing, Nothing, form.SessionMsgLabel, "CL2")
                For Each attempt As Integer In {1, 2}
                    Try
                        form.GatwickLogButton.PerformClick()
                        messages.Add(form.SessionMsgLabel.Text)
                    Catch ex As Exception
                        messages.Add(ex.GetType().Name)
                    End Try
                Next
            End Sub)

        main.GatwickLogToolStripMenuItem.PerformClick()

        Assert.Equal({"CL2 DB Read failed - Database unavailable", "2 Flights exported to Log File"}, messages)
    End Sub

    <Fact>
    Public Sub SearchFlightsFindsTheFlightsOfACodeAndSavesThem()
        Dim main As Form1 = PrepareSessions()
        Query("INSERT INTO Sessions (LocationID, StartTime, EndTime) VALUES (1, '2026-12-13 08:00:00', '2026-12-13 20:00:00')")
        ' A third session holds one more flight of aircraft 1 (4CA123). A search over all sessions
        ' therefore finds three flights: two in session 1 and this one.
        Query("INSERT INTO Flights (SessionID, AircraftID, StartTime, Callsign) VALUES (3, 1, '2026-12-13 08:00:00', 'RYR3EF')")
        ' The culture is switched to en-US for the search and restored in Finally even if the
        ' click throws. The saved results still show dates day first.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Dim results As String = DbFolder & "search.txt"
        Dim messages As New List(Of String)
        Answer("Yes", "file:" & results)
        OnForm(Of HistoryForm)(
            Sub(form)
                form.SearchTypeComboBox1.SelectedItem = "Registration"
                form.OperatorComboBox1.SelectedItem = "="
                ' The registration is typed in lower case. The first search, with manual session
                ' choice and none chosen, is refused; the second, over all sessions, finds the
                ' flights.
                form.FlightSearchFieldBox1.Text = "ei-abc"
                form.SessionSelectManualRadioButton.Checked = True
                form.FlightSearchButton.PerformClick()
                messages.Add(form.SessionMsgLabel.Text)
                form.SessionSelectAllRadioButton.Checked = True
                form.RegistrationButton.Checked = True
                form.FlightSearchButton.PerformClick()
                messages.Add(form.ResultsBox.Text)
            End Sub)

        Try
            main.SearchToolStripMenuItem.PerformClick()
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try

        Assert.Equal("No Session(s) selected", messages(0))
        Assert.Contains("RYR1AB", messages(1))
        Dim lines() As String = IO.File.ReadAllLines(results)
        Assert.Contains("SEARCH RESULTS", lines(0))
        ' The flight of the third session is the last result line before the total.
        Assert.StartsWith("13/12/2026 08:00:00", lines(lines.Length - 2))
        Assert.Equal("Total matches found 3", lines.Last())
    End Sub

End Class
