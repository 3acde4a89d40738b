Imports System.Data.SQLite
Imports PeltaRix

''' <summary>
''' Sets up what the program needs as the start command does (GAS.ini beside the program, a
''' database folder made from stubs/), opens the program's own main window through its default
''' instance, and answers the message boxes that a job shows.
''' </summary>
Friend Module TestSupport

    Friend ReadOnly DbFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "peltarix-tests") & "/"

    Friend Function RepoRoot() As String
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(folder, "stubs"))
            folder = IO.Path.GetDirectoryName(folder.TrimEnd("/"c))
        Loop
        Return folder
    End Function

    ''' <summary>
    ''' A new database folder with an empty database and the stub BaseStation.ini, a fresh GAS.ini,
    ''' and the main window shown and loaded from them.
    ''' </summary>
    Friend Function Prepare() As Form1
        If IO.Directory.Exists(DbFolder) Then IO.Directory.Delete(DbFolder, True)
        IO.Directory.CreateDirectory(DbFolder)
        Using conn As New SQLiteConnection("data source=" & DbFolder & "BaseStation.sqb")
            conn.Open()
            Using cmd As New SQLiteCommand(IO.File.ReadAllText(IO.Path.Combine(RepoRoot(), "stubs/BaseStation.sql")), conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        IO.File.Copy(IO.Path.Combine(RepoRoot(), "stubs/BaseStation.ini"), DbFolder & "BaseStation.ini", True)
        IO.File.Copy(IO.Path.Combine(RepoRoot(), "src/GAS.ini"), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GAS.ini"), True)
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BaseStation.exe"), DbFolder & "BaseStation.exe", True)
        WriteIni("Paths", "DataBase", DbFolder)
        StartStandIns()
        Dim main As Form1 = PeltaRix.My.MyProject.Forms.Form1
        If main.Visible Then main.Form1_Load(main, EventArgs.Empty) Else main.Show()
        main.TabControl1.SelectedTab = main.TabPage1
        Application.DoEvents()
        Return main
    End Function

    Private WebStandIn As Process
    Private SmtpStandIn As Process
    Friend ReadOnly MailFolder As String = IO.Path.Combine(IO.Path.GetTempPath(), "peltarix-mail")

    ''' <summary>Starts the web stand-in once, on the port of http_proxy, and the mail stand-in on port 25, as the start command does.</summary>
    Private Sub StartStandIns()
        If WebStandIn IsNot Nothing Then Exit Sub
        Dim port As String = New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port.ToString()
        WebStandIn = Process.Start(New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WebStandIn.exe") & " " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        WebStandIn.BeginOutputReadLine()
        SmtpStandIn = Process.Start(New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SmtpStandIn.exe") & " 25 " & MailFolder) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        SmtpStandIn.BeginOutputReadLine()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                             WebStandIn.Kill()
                                                             SmtpStandIn.Kill()
                                                             DisposeForms()
                                                         End Sub
        For Each listening As String In {port, "25"}
            For i As Integer = 1 To 100
                Try
                    Using probe As New Net.Sockets.TcpClient("127.0.0.1", CInt(listening))
                    End Using
                    Exit For
                Catch ex As Net.Sockets.SocketException
                    Threading.Thread.Sleep(100)
                End Try
            Next
        Next
    End Sub

    ''' <summary>
    ''' Disposes the program's forms while the runtime can still draw, main window last; left to
    ''' the finalizers at unload, a form that had an owner fails and the unload times out.
    ''' </summary>
    Private Sub DisposeForms()
        Dim forms As Object = PeltaRix.My.MyProject.Forms
        For Each field As Reflection.FieldInfo In forms.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
            Dim form As Form = TryCast(field.GetValue(forms), Form)
            If form IsNot Nothing AndAlso TypeOf form IsNot Form1 Then form.Dispose()
        Next
        PeltaRix.My.MyProject.Forms.Form1.Dispose()
    End Sub

    ''' <summary>
    ''' Adds an Aircraft row for a code, created on 1 January 2026 with its flags off, and with the
    ''' columns given as name, value pairs (a pair may also set a flag).
    ''' </summary>
    Friend Sub AddAircraft(ByVal code As String, ByVal ParamArray pairs() As String)
        Dim columns As New Dictionary(Of String, Object) From {{"FirstCreated", "2026-01-01 10:00:00"}, {"LastModified", "2026-01-01 10:00:00"}, {"ModeS", code},
            {"Interested", 0}, {"UserBool1", 0}, {"UserBool2", 0}, {"UserBool3", 0}, {"UserBool4", 0}, {"UserBool5", 0}}
        For i As Integer = 0 To pairs.Length - 1 Step 2
            columns(pairs(i)) = pairs(i + 1)
        Next
        Dim names As New List(Of String)(columns.Keys)
        Query("INSERT INTO Aircraft (" & String.Join(", ", names) & ") VALUES (" & String.Join(", ", names.Select(Function(n, i) "@p" & i)) & ")", columns.Values.ToArray())
    End Sub

    ''' <summary>The Aircraft row of a Mode S code in the test database, or Nothing.</summary>
    Friend Function Row(ByVal code As String) As DataRow
        Dim rows As DataTable = Query("SELECT * FROM Aircraft WHERE ModeS = @p0", code)
        Return If(rows.Rows.Count = 0, Nothing, rows.Rows(0))
    End Function

    ''' <summary>Runs SQL with @p0, @p1 ... parameters on the test database and returns the rows.</summary>
    Friend Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using conn As New SQLiteConnection("data source=" & DbFolder & "BaseStation.sqb")
            conn.Open()
            Using cmd As New SQLiteCommand(sql, conn)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                table.Load(cmd.ExecuteReader())
            End Using
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Answers the next message boxes and dialogs, in order: by clicking the button with the caption
    ''' given, in a file dialog by typing the path given after "file:" and clicking Open or Save, in
    ''' an InputBox by typing the text given after "input:" and clicking OK. Returns the title and message of each box answered. Gives up after
    ''' ten seconds.
    ''' </summary>
    Friend Function Answer(ByVal ParamArray answers() As String) As List(Of String)
        Dim seen As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        Dim ticks As Integer = 0
        AddHandler timer.Tick,
            Sub()
                ticks = ticks + 1
                If ticks > 100 Or seen.Count = answers.Length Then timer.Stop() : Exit Sub
                For Each f As Form In Application.OpenForms
                    Dim reply As String = answers(seen.Count)
                    If f.GetType().Name.Contains("MessageBox") Then
                        seen.Add(f.Text & " " & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                    ElseIf f.GetType() Is GetType(Form) AndAlso reply.StartsWith("input:") Then
                        seen.Add(f.Text)
                        For Each box As Control In f.Controls
                            If TypeOf box Is TextBox Then box.Text = reply.Substring(6)
                        Next
                        reply = "OK"
                    ElseIf f.GetType().Name = "DialogForm" Then
                        seen.Add(f.Text)
                        If reply.StartsWith("file:") Then
                            For Each box As Control In f.Controls
                                If TypeOf box Is ComboBox AndAlso CType(box, ComboBox).DropDownStyle = ComboBoxStyle.DropDown Then box.Text = reply.Substring(5)
                            Next
                            reply = "Open|Save"
                        End If
                    Else
                        Continue For
                    End If
                    For Each b As Button In FindButtons(f)
                        If reply.Split("|"c).Contains(b.Text.Replace("&", "")) Then b.PerformClick()
                    Next
                    Exit For
                Next
            End Sub
        timer.Start()
        Return seen
    End Function

    ''' <summary>Works in the next form of type T that opens (as a menu opens it), then closes it unless it closed itself.</summary>
    Friend Sub OnForm(Of T As Form)(ByVal action As Action(Of T))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If TypeOf f Is T Then
                        timer.Stop()
                        action(CType(f, T))
                        If f.Visible Then f.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    ''' <summary>Runs an action as soon as a control shows a text, as a user who watches it would.</summary>
    Friend Sub WhenShown(ByVal watched As Control, ByVal text As String, ByVal action As Action)
        Dim handler As EventHandler = Nothing
        handler = Sub()
                      If watched.Text.Contains(text) Then
                          RemoveHandler watched.TextChanged, handler
                          action()
                      End If
                  End Sub
        AddHandler watched.TextChanged, handler
    End Sub

    ''' <summary>
    ''' Locks the test database, as a receiver program writing to it does, as soon as a control
    ''' shows a text (Nothing: at once), and lets it go once a control shows another text
    ''' (Nothing: when the test calls Unlock).
    ''' </summary>
    Friend Sub LockBetween(ByVal lockOn As Control, ByVal lockText As String, ByVal releaseOn As Control, ByVal releaseText As String)
        Dim release As New Threading.ManualResetEvent(False)
        Dim locked As New Threading.ManualResetEvent(False)
        Dim holder As New Threading.Thread(
            Sub()
                Using conn As New SQLiteConnection("data source=" & DbFolder & "BaseStation.sqb")
                    conn.Open()
                    Using cmd As New SQLiteCommand("BEGIN EXCLUSIVE", conn)
                        cmd.ExecuteNonQuery()
                    End Using
                    locked.Set()
                    release.WaitOne()
                    Using cmd As New SQLiteCommand("COMMIT", conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            End Sub)
        Unlock = Sub()
                     release.Set()
                     If holder.IsAlive Then holder.Join()
                 End Sub
        Dim lockNow As Action = Sub()
                                    holder.Start()
                                    locked.WaitOne()
                                End Sub
        If lockOn Is Nothing Then lockNow() Else WhenShown(lockOn, lockText, lockNow)
        If releaseOn IsNot Nothing Then WhenShown(releaseOn, releaseText, Unlock)
    End Sub

    ''' <summary>Lets the lock of LockBetween go.</summary>
    Friend Unlock As Action

    ''' <summary>Runs a job with the test database locked from the moment a control shows a text (Nothing: at once) to the job's end.</summary>
    Friend Sub WhileLocked(ByVal lockOn As Control, ByVal lockText As String, ByVal job As Action)
        LockBetween(lockOn, lockText, Nothing, Nothing)
        Try
            job()
        Finally
            Unlock()
        End Try
    End Sub

    Private Function FindButtons(ByVal parent As Control) As List(Of Button)
        Dim found As New List(Of Button)
        For Each c As Control In parent.Controls
            If TypeOf c Is Button Then found.Add(CType(c, Button))
            found.AddRange(FindButtons(c))
        Next
        Return found
    End Function


End Module
