Imports PeltaRix

Public Class StartTests

    <Fact>
    Public Sub StartShowsDatabasePathUserFieldsAndCountry()
        ' Prepare's load sets the title, the database path, the captions from BaseStation.ini and
        ' a hidden PictureURL1Box, and the country lookup then works for a 4CA code.
        Dim main As Form1 = Prepare()

        Assert.Equal("DALTETEC-1 Populate", main.Text)
        Assert.Equal(DbFolder, main.PathLabel2.Text)
        Assert.True(main.UserString1Label.Visible)
        Assert.Equal("Airline", main.UserString1Label.Text)
        Assert.False(main.PictureURL1Box.Visible)
        strCode = "4CA123"
        GetCountry()
        Assert.Equal("Ireland", strCountry)
    End Sub

End Class
