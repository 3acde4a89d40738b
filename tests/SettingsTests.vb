Imports PeltaRix

Public Class SettingsTests

    <Fact>
    Public Sub DataBasePicksTheFolderThatLaterJobsUse()
        Dim main As Form1 = Prepare()
        ' The second folder gets a copy of the database before AddAircraft runs, and AddAircraft
        ' writes only to DbFolder, so the copy lacks the 4CA123 row.
        Dim other As String = DbFolder & "other"
        IO.Directory.CreateDirectory(other)
        IO.File.Copy(DbFolder & "BaseStation.sqb", other & "/BaseStation.sqb")
        AddAircraft("4CA123", "Registration", "EI-ABC")
        main.FolderBrowserDialog1.SelectedPath = other
        ' Answer("OK") clicks OK on the box that the menu item shows, accepting the path preset on
        ' FolderBrowserDialog1.
        Answer("OK")

        main.DataBaseToolStripMenuItem.PerformClick()

        ' The chosen folder is stored in GAS.ini's Paths section with a trailing backslash and
        ' shown on PathLabel2.
        Assert.Equal(other & "\", ReadIni("GAS", "Paths", "DataBase"))
        Assert.Equal(other & "\", main.PathLabel2.Text)
        main.CodeBox.Text = "4CA123"
        ' Get now reads the other folder's database, where the row was never added, so the
        ' not-found message proves that later jobs use the new path.
        main.GetButton.PerformClick()
        Assert.Equal("Code 4CA123 not found on DALTETEC Database", main.MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub UserFieldsWritesTheCaptionsThatTheMainWindowShows()
        Dim main As Form1 = Prepare()
        Dim shown As String = ""
        ' OnForm is armed before the menu click because the set-up form opens during that click;
        ' the body runs in the form once it appears, and the form is then closed unless it closed
        ' itself.
        OnForm(Of UserFieldSetUpForm)(
            Sub(form)
                ' The box is loaded from the stub BaseStation.ini when the form opens, which is
                ' where the "Airline" caption comes from.
                shown = form.UserString1Box.Text
                form.UserString2Box.Text = "Livery"
                form.InterestedBox.Text = "Seen"
                form.UserBool1Box.Text = "Spotted"
                form.UserFieldSetupButton.PerformClick()
            End Sub)

        main.UserFieldsToolStripMenuItem.PerformClick()

        Assert.Equal("Airline", shown)
        Dim ini As String = IO.File.ReadAllText(DbFolder & "BaseStation.ini")
        ' Each caption is written to BaseStation.ini as caption,number, and the [Display] section
        ' stays in the file.
        Assert.Contains("UserString2=Livery,30", ini)
        Assert.Contains("Interested=Seen,11", ini)
        Assert.Contains("[Display]", ini)
        ' The main window takes the new captions without a restart; a boolean field's caption goes
        ' onto its check box.
        Assert.True(main.UserString2Label.Visible)
        Assert.Equal("Livery", main.UserString2Label.Text)
        Assert.Equal("Spotted", main.UserBool1Box.Text)
        ' strSeenFieldName stays the column name "Interested" and does not take the caption
        ' "Seen".
        Assert.Equal("Interested", strSeenFieldName)
    End Sub

    <Fact>
    Public Sub UserFieldsReadsEachTitleByItsOwnKeyAndKeepsEveryOtherLineOfALongIni()
        Dim main As Form1 = Prepare()
        ' kept is the expected start of the rewritten file: [Settings] with 33 settings, then
        ' [Display], 36 lines in all, since [UserFields] is rewritten after the other sections.
        Dim kept As New List(Of String) From {"[Settings]"}
        For n As Integer = 1 To 33
            kept.Add("Setting" & n & "=" & n)
        Next
        Dim lines As New List(Of String)(kept)
        ' UserBool3's caption contains the text "UserTag", so the two boxes only match their own
        ' lines if each title is read by its exact key.
        lines.AddRange({"[UserFields]", "UserTag=Tag,10", "UserBool3=UserTag copy,41", "[Display]", "Units=Metric"})
        kept.AddRange({"[Display]", "Units=Metric"})
        IO.File.WriteAllLines(DbFolder & "BaseStation.ini", lines)
        Dim shown As New List(Of String)
        OnForm(Of UserFieldSetUpForm)(
            Sub(form)
                shown.Add(form.UserTagBox.Text)
                shown.Add(form.UserBool3Box.Text)
                For Each box As TextBox In {form.PictureURL1Box, form.PictureURL2Box, form.PictureURL3Box, form.UserTagBox, form.InterestedBox, form.UserString1Box, form.UserString2Box,
                                            form.UserString3Box, form.UserInt1Box, form.UserInt2Box, form.UserInt3Box, form.UserBool1Box, form.UserBool2Box, form.UserBool3Box}
                    ' Each box gets its own name without "Box" as caption, so every written line
                    ' reads key=key,number.
                    box.Text = box.Name.Replace("Box", "")
                Next
                form.UserFieldSetupButton.PerformClick()
            End Sub)

        main.UserFieldsToolStripMenuItem.PerformClick()

        Assert.Equal({"Tag", "UserTag copy"}, shown)
        Dim ini As New List(Of String)(IO.File.ReadAllLines(DbFolder & "BaseStation.ini"))
        ' The other sections must survive word for word, with the rewritten [UserFields] at index
        ' 36 and UserBool3 as the last line.
        Assert.Equal(kept, ini.GetRange(0, 36))
        Assert.Equal({"[UserFields]", "UserBool3=UserBool3,41"}, {ini(36), ini(ini.Count - 1)})
    End Sub

    <Fact>
    Public Sub UserFieldsRefusesACaptionWithAComma()
        Dim main As Form1 = Prepare()
        Dim message As String = ""
        OnForm(Of UserFieldSetUpForm)(
            Sub(form)
                ' A comma would break the caption,number form, so the form refuses it with a
                ' message and the file must not gain the text.
                form.UserString2Box.Text = "Livery, colour"
                form.UserFieldSetupButton.PerformClick()
                message = form.MsgLabel.Text
            End Sub)

        main.UserFieldsToolStripMenuItem.PerformClick()

        Assert.Equal("A User Field Title may not contain a comma", message)
        Assert.DoesNotContain("Livery", IO.File.ReadAllText(DbFolder & "BaseStation.ini"))
    End Sub

    <Fact>
    Public Sub OptionsStoreAutoLoadSoundAndRefreshAndDefaultsResetsThem()
        Dim main As Form1 = Prepare()
        Dim settings As New List(Of String)
        ' settings collects three snapshots: the three Defaults keys joined, the main window's
        ' state with the two flags, and the flags after DefaultsButton.
        OnForm(Of OptionsForm)(
            Sub(form)
                ' NoAutoButton2 stores AutoLoad=0, while sound and refresh on store 1, giving
                ' "011"; each setting also changes the main window and the global flags at once.
                form.NoAutoButton2.Checked = True
                form.SetButton.PerformClick()
                form.SoundOnButton.Checked = True
                form.SoundButton.PerformClick()
                form.RefreshOnButton.Checked = True
                form.RefreshButton.PerformClick()
                settings.Add(ReadIni("GAS", "Defaults", "AutoLoad") & ReadIni("GAS", "Defaults", "Sound") & ReadIni("GAS", "Defaults", "BSRefresh"))
                settings.Add(main.NoAutoButton.Checked & " " & bSoundSelect & " " & bRefresh)
                form.DefaultsButton.PerformClick()
                settings.Add(bSoundSelect & " " & bRefresh)
            End Sub)

        main.OptionsToolStripMenuItem.PerformClick()

        Assert.Equal({"011", "True True True", "False False"}, settings)
        ' DefaultsButton resets the three keys in GAS.ini to 0 as well as the flags.
        Assert.Equal("000", ReadIni("GAS", "Defaults", "AutoLoad") & ReadIni("GAS", "Defaults", "Sound") & ReadIni("GAS", "Defaults", "BSRefresh"))
    End Sub

    <Fact>
    Public Sub LogSetupStoresTheMailSettingsAndRefusesABadAddress()
        Dim main As Form1 = Prepare()
        ' One OK is queued for the box that refuses a From address with no "@"; asked(0) holds its
        ' title and text.
        Dim asked As List(Of String) = Answer("OK")
        OnForm(Of EMailSetUpForm)(
            Sub(form)
                form.FromAddrBox.Text = "me.example.org"
                form.ToAddrBox.Text = "you@example.org"
                ' The first click is refused; the second, with a valid From address and a mail
                ' server, stores From, To and SMTP, and SetHeadingsButton stores Location and
                ' Author separately.
                form.SetEMailButton.PerformClick()
                form.FromAddrBox.Text = "me@example.org"
                form.ISPAddrBox.Text = "localhost"
                form.SetEMailButton.PerformClick()
                form.DALTETECLocationBox.Text = "Crawley"
                form.LogAuthorBox.Text = "A Spotter"
                form.SetHeadingsButton.PerformClick()
            End Sub)

        main.EMailToolStripMenuItem.PerformClick()

        Assert.Contains("'From' EMail address is invalid", asked(0))
        Assert.Equal("me@example.org", ReadIni("GAS", "EMail", "FromAddr"))
        Assert.Equal("you@example.org", ReadIni("GAS", "EMail", "ToAddr"))
        Assert.Equal("localhost", ReadIni("GAS", "EMail", "SMTPAddr"))
        Assert.Equal("Crawley", ReadIni("GAS", "EMail", "Location"))
        Assert.Equal("A Spotter", ReadIni("GAS", "EMail", "Author"))
    End Sub

    <Fact>
    Public Sub LogSetupLocalLogShowsOrHidesTheLocalLogMenus()
        Dim main As Form1 = Prepare()
        Dim messages As New List(Of String)
        OnForm(Of EMailSetUpForm)(
            Sub(form)
                form.LocalNameBox.Text = "Field"
                ' An altitude too large for the field is reported as invalid, 20000 is above the
                ' 18000 limit, and 3000 is accepted, each giving its own message.
                form.MaxAltitudeBox.Text = "99999999999"
                form.SetLocalLogButton.PerformClick()
                messages.Add(form.EMailMsgLabel.Text)
                form.MaxAltitudeBox.Text = "20000"
                form.AltitudeDiffBox.Text = "500"
                form.SetLocalLogButton.PerformClick()
                messages.Add(form.EMailMsgLabel.Text)
                form.MaxAltitudeBox.Text = "3000"
                form.SetLocalLogButton.PerformClick()
                messages.Add(form.EMailMsgLabel.Text)
                messages.Add(ReadIni("GAS", "Functions", "LocalLog") & " " & ReadIni("GAS", "Functions", "LogName") & " " & ReadIni("GAS", "Functions", "UpperAlt") & " " & ReadIni("GAS", "Functions", "AltDiff"))
                ' Once set, the log menu item takes the local name ("Generate Field Log") and both
                ' log items become available.
                messages.Add(main.GatwickLogToolStripMenuItem.Text & " " & main.GatwickLogToolStripMenuItem.Available & " " & main.GenerateLocalArrivalsLogToolStripMenuItem.Available)
                ' A blank name turns the local log off: LocalLog becomes 0 and the menu item is
                ' hidden again.
                form.LocalNameBox.Text = ""
                form.SetLocalLogButton.PerformClick()
            End Sub)

        main.EMailToolStripMenuItem.PerformClick()

        Assert.Equal({"Invalid Maximium Altitude", "Upper Altitude cannot be greater than 18000", "Local Log parameters successfully set", "1 Field 3000 500", "Generate Field Log True True"}, messages)
        Assert.Equal("0", ReadIni("GAS", "Functions", "LocalLog"))
        Assert.False(main.GatwickLogToolStripMenuItem.Available)
    End Sub

End Class
