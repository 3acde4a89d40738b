Imports PeltaRix

Public Class Module1Tests

    <Fact>
    Public Sub ReadIniAndWriteIniKeepTheSectionsOfBothFiles()
        Prepare()

        ' ReadIni returns the text "Failed" for a missing key and for a missing section alike, so
        ' callers compare against that value.
        Assert.Equal("Failed", ReadIni("GAS", "Defaults", "NoSuchKey"))
        Assert.Equal("Failed", ReadIni("GAS", "NoSuchSection", "AutoLoad"))
        ' The first argument picks the file: "BS" reads the BaseStation.ini that Prepare copies
        ' into the database folder, "GAS" reads GAS.ini.
        Assert.Equal("Tag,10", ReadIni("BS", "UserFields", "UserTag"))

        ' WriteIni takes no file argument and writes GAS.ini: an existing key is replaced in
        ' place, keeping a single "Sound=" line, a number is written as its text, a new section is
        ' created, and the other keys and sections stay.
        WriteIni("Defaults", "Sound", "1")
        WriteIni("Added", "Key", 42)
        Assert.Equal("1", ReadIni("GAS", "Defaults", "Sound"))
        Assert.Equal("1", ReadIni("GAS", "Defaults", "AutoLoad"))
        Assert.Equal("42", ReadIni("GAS", "Added", "Key"))
        Assert.Equal("3", ReadIni("GAS", "AntiLock", "Retry"))
        Dim lines() As String = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "GAS.ini"))
        Assert.Single(lines, Function(l) l.StartsWith("Sound="))
    End Sub

    <Fact>
    Public Sub ValidateCodeFlagsCodesThatAreNotSixHexDigits()
        Dim main As Form1 = Prepare()

        ' Lower-case hex passes; five digits or a non-hex letter such as G sets nCodeError and
        ' shows the code on Msg3Label.
        ValidateCode("4CA2bF", "")
        Assert.False(nCodeError)
        ValidateCode("4CA2B", "")
        Assert.True(nCodeError)
        Assert.Contains("4CA2B", main.Msg3Label.Text)
        ValidateCode("4CA2G1", "")
        Assert.True(nCodeError)
    End Sub

    <Fact>
    Public Sub ValidateCodeKeepsABadStartCodeThroughAGoodEndCode()
        Prepare()
        Dim shown As List(Of String) = Answer("OK")

        ' A bad Start code keeps nCodeError set through a valid End code, so the pair still counts
        ' as an error; two valid codes clear it.
        ValidateCode("XYZ", "Start")
        ValidateCode("4CA000", "End")
        Assert.True(nCodeError)
        Assert.Contains("Start Code XYZ", shown(0))

        ValidateCode("4CA000", "Start")
        ValidateCode("4CA0FF", "End")
        Assert.False(nCodeError)
    End Sub

    ''' <summary>
    ''' Both ends of the UK range are checked; a code outside every range leaves strCountry empty.
    ''' </summary>
    <Theory>
    <InlineData("400000", "United Kingdom")>
    <InlineData("43FFFF", "United Kingdom")>
    <InlineData("440000", "Austria")>
    <InlineData("4D43FF", "Monaco")>
    <InlineData("4D4400", "")>
    <InlineData("F00000", "")>
    Public Sub GetCountryFindsTheRangeHoldingTheCode(ByVal code As String, ByVal country As String)
        Prepare()

        strCode = code
        GetCountry()
        Assert.Equal(country, strCountry)
    End Sub

End Class
