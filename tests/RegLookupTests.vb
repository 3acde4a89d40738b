Imports PeltaRix

Public Class RegLookupTests

    ''' <summary>Types a registration or a code into an empty Single Records tab and clicks Reg Lookup.</summary>
    Private Function Lookup(ByVal registration As String, ByVal code As String) As Form1
        ' Prepare reuses the one default-instance main window, so ClearFields drops whatever an
        ' earlier lookup left in the boxes.
        Dim main As Form1 = Prepare()
        main.ClearFields()
        main.RegistrationBox.Text = registration
        main.CodeBox.Text = code
        main.RegLookupButton.PerformClick()
        Return main
    End Function

    ''' <summary>
    ''' Checks the message line and the five boxes a successful lookup fills, compared as one array
    ''' so a failure shows every box at once.
    ''' </summary>
    Private Sub AssertShown(ByVal main As Form1, ByVal message As String, ByVal registration As String, ByVal code As String, ByVal type As String, ByVal serial As String, ByVal owner As String)
        Assert.Equal(message, main.MsgLabel.Text)
        Assert.Equal({registration, code, type, serial, owner}, {main.RegistrationBox.Text, main.CodeBox.Text, main.TypeBox.Text, main.SerialNoBox.Text, main.OperatorBox.Text})
    End Sub

    <Fact>
    Public Sub CanadianRegistrationIsLookedUpOnTransportCanada()
        ' Registrations are upper-cased before the lookup and shown that way; a well-formed
        ' registration with no record gives "not found", while one with too many letters after
        ' "C-" is refused without a lookup.
        AssertShown(Lookup("c-gabc", ""), "Transport Canada Registration details displayed", "C-GABC", "C00001", "BOEING 737-8AS", "30500", "AIR CANADA")
        Assert.Equal("Registration not found on Transport Canada site", Lookup("C-GZZZ", "").MsgLabel.Text)
        Assert.Equal("Invalid Canadian Registration - please correct and try again", Lookup("C-GABCD", "").MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub UKRegistrationIsLookedUpOnGINFO()
        ' A G- registration also fills the code box with the code the register gives.
        AssertShown(Lookup("g-abcd", ""), "CAA G-INFO Registration details displayed", "G-ABCD", "400A01", "AIRBUS A320-214", "1234", "BRITISH AIRWAYS PLC")
        Assert.Equal("Registration not found on G-INFO site", Lookup("G-ZZZZ", "").MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub UKCodeIsLookedUpOnGINFO()
        ' For a UK code alone the code is upper-cased and the registration comes back with the
        ' other details.
        AssertShown(Lookup("", "4008f1"), "CAA G-INFO Registration details displayed", "G-EZAA", "4008F1", "AIRBUS A319-111", "2345", "EASYJET AIRLINE COMPANY LTD")
        Assert.Equal("Code not found on G-INFO site", Lookup("", "405FFF").MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub SwissRegistrationIsLookedUpOnBAZL()
        AssertShown(Lookup("hb-jca", ""), "Swiss BAZL Registration details displayed", "HB-JCA", "4B1801", "AIRBUS A220-300", "55001", "SWISS INTERNATIONAL AIR LINES LTD")
        Assert.Equal("Registration not found on Swiss BAZL site", Lookup("HB-ZZZ", "").MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub DanishRegistrationIsLookedUpOnSLV()
        ' The "//" prefix stays on the registration, and this register gives no code, so the code
        ' box stays empty.
        AssertShown(Lookup("//oy-kba", ""), "SLV Registration details displayed", "//OY-KBA", "", "AIRBUS A340-313", "450", "SCANDINAVIAN AIRLINES")
        Assert.Equal("Registration not found on SLV site", Lookup("//OY-ZZZ", "").MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub DutchRegistrationIsLookedUpOnTheIVWRegister()
        AssertShown(Lookup("ph-bxa", ""), "IVW Luchtvaart Registration details displayed", "PH-BXA", "484161", "BOEING 737-8K2", "29131", "KLM ROYAL DUTCH AIRLINES")
        Assert.Equal("Registration not found on IVW Luchtvaart site", Lookup("PH-ZZZ", "").MsgLabel.Text)
    End Sub

    <Fact>
    Public Sub DutchCodeIsLookedUpOnTheIVWRegister()
        AssertShown(Lookup("", "4841a2"), "IVW Luchtvaart Registration details displayed", "PH-EZA", "4841A2", "EMBRAER ERJ 190-100 STD", "19000300", "KLM CITYHOPPER")
        ' Looked up again on the same window without ClearFields, so the empty TypeBox shows that
        ' a failed code lookup clears the type left by the successful one just before.
        Dim main As Form1 = PeltaRix.My.MyProject.Forms.Form1
        main.RegistrationBox.Text = ""
        main.CodeBox.Text = "484FFF"
        main.RegLookupButton.PerformClick()
        Assert.Equal("Code not found on IVW Luchtvaart site", main.MsgLabel.Text)
        Assert.Equal("", main.TypeBox.Text)
    End Sub

    <Fact>
    Public Sub AmericanRegistrationIsLookedUpOnTheFAARegistry()
        ' Two different N registrations return different details, so the fields come from each
        ' registration's own record.
        AssertShown(Lookup("n12345", ""), "FAA Registration details displayed", "N12345", "A061D9", "CESSNA 172S", "172S10001", "JOHN SMITH")
        Assert.Equal("Registration not found on FAA site", Lookup("N99999", "").MsgLabel.Text)
        AssertShown(Lookup("N54321", ""), "FAA Registration details displayed", "N54321", "A70D4B", "PIPER PA-28-181", "2843001", "JANE DOE")
    End Sub

    <Fact>
    Public Sub LookupNeedsJustOneOfCodeOrRegistrationOfACoveredCountry()
        ' Two OK answers are queued for the two boxes shown when both code and registration are
        ' given and when neither is; shown(1) holds the second box's title and text.
        Dim shown As List(Of String) = Answer("OK", "OK")
        Assert.Equal("Official Registration Lookup terminated", Lookup("G-ABCD", "400A01").MsgLabel.Text)
        Assert.Equal("Official Registration Lookup terminated", Lookup("", "").MsgLabel.Text)
        Assert.Contains("Please enter a either a code or Registration", shown(1))
        ' A code outside the UK and Dutch ranges gets its own message, while a registration of an
        ' uncovered prefix, or a bare "G", gets the general one.
        Assert.Equal("Register Lookup using Mode S Code not available for this Country", Lookup("", "3C6444").MsgLabel.Text)
        Assert.Equal("Official Register Lookup not available", Lookup("D-AIBA", "").MsgLabel.Text)
        Assert.Equal("Official Register Lookup not available", Lookup("G", "").MsgLabel.Text)
    End Sub

End Class
