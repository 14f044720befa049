''' <summary>
''' Checks exporting and importing a settings file from the settings dialog. Each test drives the
''' modal dialogs through Answer, whose steps wait for a title and then act, and Dispose releases
''' the answered dialogs after each test. An export writes an XML document with StyleImage,
''' StyleTransparent and one Style entry per clock element. An import reads such a document back
''' into the tabs, and OK then saves the values and applies them to the running clock.
''' </summary>
Public Class ConfigFileTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeAnswered()
    End Sub

    Private Shared Sub ClickLink(link As LinkLabel)
        ' LinkClicked is raised from the message loop with the label's first link, so the file
        ' dialog it opens comes up only after this step has returned.
        Click(link, "LinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    <Fact>
    Public Sub ExportWritesTheValuesShownInTheTabs()
        ResetSettings()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "VisualClockExport.vcc")
        ' Deleting the file first makes sure the load below reads what this export wrote.
        IO.File.Delete(file)
        Dim window As New ConfigWindow()
        ' The steps follow what an export shows: the settings dialog, its file dialog, a dialog
        ' with an empty title and an OK button, and the settings dialog again to cancel; the
        ' export writes its file without OK being pressed.
        Answer(Sub() window.ShowDialog(),
               (Title, Sub()
                           window.StyleControlYear.setLocation(50, 60)
                           ' ModeValue1 selects the first format choice, which the export writes
                           ' for the year as yy.
                           window.StyleControlYear.ModeValue1.Checked = True
                           window.StyleControlHour.customColor.BackColor = Color.FromArgb(255, 0, 0)
                           window.StyleControlMonth.IsShowCheck.Checked = False
                           window.StyleControlSeparate1.SeparateText.Text = "/"
                           ClickLink(window.ConfigExport)
                       End Sub),
               ("保存するファイル名を選択してください", Sub(files) PickFile(files, file)),
               ("", Sub(message) ClickButton(message, "OK")),
               (Title, Sub() Click(window.NgButton)))
        Dim exported = XDocument.Load(file).Root
        Dim entry = Function(name As String, field As String) exported.Element("Style" & name).Element(field).Value
        Assert.Equal(App.DEFAULT_FILE, exported.Element("StyleImage").Value)
        Assert.Equal(Color.FromArgb(255, 0, 255).ToArgb(), convertHTMLtoRGB(exported.Element("StyleTransparent").Value).ToArgb())
        ' Fourteen elements: the picture and transparency entries plus twelve Style entries.
        Assert.Equal(14, exported.Elements().Count())
        Assert.Equal("50", entry("Year", "LocationX"))
        Assert.Equal("60", entry("Year", "LocationY"))
        Assert.Equal("yy", entry("Year", "ValueFormat"))
        Assert.Equal(window.StyleControlYear.StyleFont.Name, entry("Year", "FontName"))
        ' The year's font size and style stay at their defaults, because this test changed only
        ' its place and format.
        Assert.Equal("36", entry("Year", "FontSize"))
        Assert.Equal("Regular", entry("Year", "FontStyle"))
        Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), convertHTMLtoRGB(entry("Hour", "FontColor")).ToArgb())
        Assert.Equal("false", entry("Month", "IsShow"))
        Assert.Equal("/", entry("Separate1", "SeparateText"))
        ' Separate6 was not edited, so its default separator text is exported as well.
        Assert.Equal("秒", entry("Separate6", "SeparateText"))
    End Sub

    <Fact>
    Public Sub ImportFillsTheTabsAndOkSavesThemForTheClock()
        ResetSettings()
        Dim picture = NewPicture("VisualClockImported.png")
        Dim imported As New XmlConfigClass With {.StyleImage = picture, .StyleTransparent = "#0000FF"}
        ' Every element in App.ControlList gets the same font, colour and place. Month is hidden
        ' and Hour gets HH, while the other formats keep their current settings, so only those two
        ' differ.
        For Each name In App.ControlList
            Dim style As New XmlStyleClass With {
                .FontName = "DejaVu Serif", .FontStyle = "Bold", .FontSize = 20, .FontColor = "#FF0000",
                .LocationX = 30, .LocationY = 40, .IsShow = name <> "Month", .SeparateText = "-",
                .ValueFormat = If(name = "Hour", "HH", CStr(Settings(name & "Format")))}
            ' XmlConfigClass has one property per element, named Style plus the element name, and
            ' reflection fills each of them in turn.
            GetType(XmlConfigClass).GetProperty("Style" & name).SetValue(imported, style)
        Next
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "VisualClockImport.vcc")
        Using writer As New IO.StreamWriter(file)
            Call New Xml.Serialization.XmlSerializer(GetType(XmlConfigClass)).Serialize(writer, imported)
        End Using
        Dim broken = IO.Path.Combine(IO.Path.GetTempPath(), "VisualClockBroken.vcc")
        ' A cut-off document that the import has to reject.
        IO.File.WriteAllText(broken, "<XmlConfigClass><StyleImage>")
        Dim seen As ConfigWindow = Nothing
        Using clock = ShowClock()
            ' The first import picks the broken file and its error dialog is answered with OK; the
            ' tabs must still show the default picture afterwards.
            Answer(Sub() RightClick(clock),
                   (Title, Sub(window)
                               seen = CType(window, ConfigWindow)
                               ClickLink(seen.ConfigImport)
                           End Sub),
                   ("読み込む設定ファイルを選択してください", Sub(files) PickFile(files, broken)),
                   ("", Sub(message) ClickButton(message, "OK")),
                   (Title, Sub()
                               Assert.Equal(App.DEFAULT_FILE, seen.ImageFileName.Text)
                               ' Opening the file exclusively only succeeds if the failed import
                               ' did not leave it open.
                               IO.File.Open(broken, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None).Dispose()
                               ClickLink(seen.ConfigImport)
                           End Sub),
                   ("読み込む設定ファイルを選択してください", Sub(files) PickFile(files, file)),
                   (Title, Sub()
                               Assert.Equal(picture, seen.ImageFileName.Text)
                               ' The preview is two pixels wider and taller than the 300x200
                               ' picture.
                               Assert.Equal(New Size(302, 202), seen.previewPicture.Size)
                               Assert.Equal(New Point(30, 40), seen.PreviewYear.Location)
                               Assert.Equal("DejaVu Serif", seen.PreviewYear.Font.Name)
                               Assert.Equal("-", seen.PreviewSeparate1.Text)
                               Assert.False(seen.PreviewMonth.Visible)
                               Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), seen.TransparentColor.BackColor.ToArgb())
                               Click(seen.OkButton)
                           End Sub))
            ' After OK the clock window takes the picture's own size.
            Assert.Equal(New Size(300, 200), clock.Size)
            Assert.Equal(New Point(30, 40), clock.CurrentTimeYear.Location)
            Dim drawn = Render(clock.ImageBox)
            Assert.True(HasColor(drawn, clock.CurrentTimeYear.Bounds, Color.FromArgb(255, 0, 0)))
        End Using
        ' Reading these back from Settings shows that OK saved them, Second and Separate6
        ' included, even though their tabs were never opened.
        Assert.Equal(picture, Settings.BackgroundPicture)
        Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), convertHTMLtoRGB(Settings.TranslatorColor).ToArgb())
        Assert.Equal("HH", Settings.HourFormat)
        Assert.Equal("DejaVu Serif", Settings.SecondFontName)
        Assert.Equal("Bold", Settings.SecondFontStyle)
        Assert.Equal(20, Settings.SecondFontSize)
        Assert.False(Settings.MonthIsShow)
        Assert.Equal("-", Settings.Separate6Text)
    End Sub

End Class
