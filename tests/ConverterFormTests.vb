''' <summary>
''' Drives the real ConverterForm as a user does: focus a box, type, click convert.
''' </summary>
Public Class ConverterFormTests

    ''' <summary>
    ''' Shows the form and pumps the message queue once, so the form's startup work has run before
    ''' any test reads a box; each test disposes the form through Using.
    ''' </summary>
    Private Shared Function Shown() As ConverterForm
        Dim f As New ConverterForm()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Function Box(f As ConverterForm, name As String) As Control
        ' The string indexer searches only the form's direct child controls by Name and returns
        ' Nothing when no control matches, so every name used here must be a top-level control.
        Return f.Controls(name)
    End Function

    Private Shared Function Texts(f As ConverterForm, ParamArray names As String()) As String()
        Return names.Select(Function(n) Box(f, n).Text).ToArray()
    End Function

    ''' <summary>Focuses focusName, then fills the named boxes in pairs and clicks convert.</summary>
    Private Shared Sub Convert(f As ConverterForm, focusName As String, ParamArray namesAndValues As String())
        ' Pumping messages after Focus lets any focus handlers finish before the boxes are filled,
        ' so convert sees the values typed afterwards.
        Box(f, focusName).Focus()
        Application.DoEvents()
        ' Arguments come as name/value pairs, so their count must be even; an odd count makes
        ' namesAndValues(i + 1) run past the end of the array.
        For i = 0 To namesAndValues.Length - 1 Step 2
            Box(f, namesAndValues(i)).Text = namesAndValues(i + 1)
        Next
        CType(Box(f, "converta"), Button).PerformClick()
    End Sub

    Private Shared Sub AssertNear(expected As Double, actual As String, tolerance As Double)
        ' Val reads the leading number and skips spaces, so " 11" gives 11, but empty or
        ' non-numeric text gives 0.
        Assert.InRange(Val(actual), expected - tolerance, expected + tolerance)
    End Sub

    <Fact>
    Public Sub StartShowsDateVersionAndTime()
        Using f = Shown()
            ' CDate parses the box using the current culture's date format.
            Assert.Equal(Today, CDate(Box(f, "dia").Text))
            Assert.Equal("3", Box(f, "version").Text)
            ' Polls for up to five seconds, in 50 ms steps, until the clock box no longer shows
            ' the placeholder "time".
            Dim until = Now.AddSeconds(5)
            While Box(f, "hora").Text = "time" And Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            End While
            Assert.Matches("^\d\d:\d\d:\d\d$", Box(f, "hora").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DecimalGivesDmsSectorMinutesRadiusAndCode()
        Using f = Shown()
            Convert(f, "lat", "lat", "3.800044", "lon", "11.500003")
            ' Str gives non-negative numbers a leading space. For 3.800044, 0.800044 × 60 =
            ' 48.00264 minutes and 0.00264 × 60 = 0.1584 seconds, which is shown cut to " .15".
            Assert.Equal({" 3", " 48", " .15", " 11", " 30", " .01"}, Texts(f, "LatD", "LatM", "LatS", "LonD", "LonM", "LonS"))
            Assert.Equal({" 6", " 2.303", " 7.19", "CM  m6:2  r7"}, Texts(f, "sector", "minutes", "radius", "shortcode"))

            Convert(f, "lat", "lat", "4.800042", "lon", "11.5")
            Assert.Equal({" 11", " 51.833", " 104.382", "CM  m11:52  r104"}, Texts(f, "sector", "minutes", "radius", "shortcode"))
        End Using
    End Sub

    <Fact>
    Public Sub DmsGivesDecimal()
        Using f = Shown()
            ' 4 + 48/60 + 0.15/3600 = 4.8000417, which is the expected latitude.
            Convert(f, "LatD", "LatD", "4", "LatM", "48", "LatS", ".15", "LonD", "11", "LonM", "30", "LonS", "0")
            AssertNear(4.8000417, Box(f, "lat").Text, 0.0000001)
            AssertNear(11.5, Box(f, "lon").Text, 0.0000001)
            Assert.Equal(" 11", Box(f, "sector").Text)
        End Using
    End Sub

    <Fact>
    Public Sub OutOfCountryAndEmptyLatitudeKeepEarlierResults()
        Using f = Shown()
            Convert(f, "lat", "lat", "3.800044", "lon", "11.500003")
            ' A latitude out of range and an empty latitude must both show the message and leave
            ' the earlier sector, minutes and radius unchanged.
            For Each wrong In {"20", ""}
                ' lat keeps the focus, so typing there again clears nothing.
                Box(f, "lat").Text = wrong
                CType(Box(f, "converta"), Button).PerformClick()
                Assert.Equal("out of country", Box(f, "comentario").Text)
                Assert.Equal({" 6", " 2.303", " 7.19"}, Texts(f, "sector", "minutes", "radius"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ShortCodeRules()
        Using f = Shown()
            Convert(f, "lat", "lat", "3.86", "lon", "11.52")
            Assert.Equal("CM  r0", Box(f, "shortcode").Text)
            Convert(f, "lat", "lat", "4.8614", "lon", "11.5118")
            Assert.Equal("CM ", Box(f, "shortcode").Text)
            Convert(f, "lat", "lat", "3.8614", "lon", "11.5205")
            Assert.Equal("pole: Yaounde r0", Box(f, "shortcode").Text)
        End Using
    End Sub

    <Theory>
    <InlineData(4.800042, 11.5)>
    <InlineData(5.5, 13.2)>
    Public Sub ReconvertRebuildsThePoint(latitude As Double, longitude As Double)
        Using f = Shown()
            ' Str always writes "." as the decimal point, so the text matches what Val parses
            ' back, whatever the culture.
            Convert(f, "lat", "lat", Str(latitude), "lon", Str(longitude))
            f.reconvert()
            AssertNear(latitude, Box(f, "lat").Text, 0.0001)
            AssertNear(longitude, Box(f, "lon").Text, 0.0001)
            ' Rebuilds the angle as D + M/60 + S/3600, then passes it through Str so AssertNear
            ' can read it with Val.
            AssertNear(latitude, Str(Val(Box(f, "LatD").Text) + Val(Box(f, "LatM").Text) / 60 + Val(Box(f, "LatS").Text) / 3600), 0.0001)
            AssertNear(longitude, Str(Val(Box(f, "LonD").Text) + Val(Box(f, "LonM").Text) / 60 + Val(Box(f, "LonS").Text) / 3600), 0.0001)
        End Using
    End Sub

    <Fact>
    Public Sub ReconvertOfSectorZeroGivesThePole()
        Using f = Shown()
            Convert(f, "lat", "lat", "4.800042", "lon", "11.5")
            ' A sector of 0 makes reconvert return the pole coordinates used in ShortCodeRules and
            ' clear the minutes and radius boxes.
            Box(f, "sector").Text = "0"
            f.reconvert()
            Assert.Equal({" 3.8614", " 11.5205", "", ""}, Texts(f, "lat", "lon", "minutes", "radius"))
        End Using
    End Sub
End Class
