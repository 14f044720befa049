''' <summary>
''' Checks the shared helpers for font styles, colour strings and picture files, and how
''' App.LoadConfig turns the settings into App.StyleConfig. The last test reads StyleConfig once,
''' before loading, and still sees the new values afterwards, so a load updates that same object.
''' </summary>
Public Class CommonModuleTests

    <Fact>
    Public Sub GetFontStyleAddsOnlyExactNames()
        Assert.Equal(FontStyle.Bold Or FontStyle.Italic, getFontStyle("Bold, Italic"))
        ' Names must match whole and with the same case: "bold" and "Heavy" add nothing and
        ' Regular is zero, so only Underline is left.
        Assert.Equal(FontStyle.Underline, getFontStyle("Regular,Underline,bold,Heavy"))
    End Sub

    <Fact>
    Public Sub ConvertHtmlToRgbReadsBareHexHashesAndNames()
        ' Eight bare hex digits are read with the first pair as alpha, so FF00FF00 gives opaque
        ' pure green.
        Assert.Equal(Color.FromArgb(0, 255, 0).ToArgb(), convertHTMLtoRGB("FF00FF00").ToArgb())
        Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), convertHTMLtoRGB("#0000FF").ToArgb())
        Assert.Equal(Color.Red, convertHTMLtoRGB("Red"))
    End Sub

    <Fact>
    Public Sub GetImageFileFallsBackToTheDefaultPicture()
        ResetSettings()
        Dim defaultFile = App.DEFAULT_FILE
        Dim existing = IO.Path.GetTempFileName()
        ' A blank name, or a path to a file that does not exist, gives the default picture.
        Assert.Equal(defaultFile, GetImageFile(" "))
        Assert.Equal(defaultFile, GetImageFile(existing & ".missing"))
        Assert.Equal(existing, GetImageFile(existing))
    End Sub

    <Fact>
    Public Sub LoadConfigReadsEverySettingAndFallsBackToSamplePng()
        ResetSettings()
        Dim config = App.StyleConfig
        Assert.True(IO.File.Exists(config.StyleImage))
        Assert.Equal("sample.png", IO.Path.GetFileName(config.StyleImage))

        Settings.BackgroundPicture = "/pictures/clock.png"
        Settings.TranslatorColor = "00FF00"
        Settings.HourFontSize = 20
        Settings.HourFontStyle = "Bold"
        Settings.HourFormat = "HH"
        Settings.HourPointX = 100
        Settings.HourIsShow = False
        App.LoadConfig()
        Assert.Equal("/pictures/clock.png", config.StyleImage)
        Assert.Equal(Color.FromArgb(0, 255, 0).ToArgb(), config.StyleTransparent.ToArgb())
        Dim hour = config("StyleHour")
        Assert.Equal(20.0F, hour.FontValue.Size)
        Assert.Equal(FontStyle.Bold, hour.FontValue.Style)
        Assert.Equal("HH", hour.FormatString)
        ' Only X was set, so Y keeps its default of 9.
        Assert.Equal(New Point(100, 9), hour.Location)
        Assert.False(hour.IsShow)

        ' A font size of zero makes the load throw ArgumentException.
        Settings.HourFontSize = 0
        Assert.Throws(Of ArgumentException)(Sub() App.LoadConfig())
    End Sub

End Class
