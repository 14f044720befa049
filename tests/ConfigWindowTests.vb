''' <summary>
''' Checks the settings dialog. The tests cover opening it with a right-click on the clock with the
''' current settings, and how editing a tab or dragging a preview label changes the preview. They
''' also check that a chosen picture resizes the preview and the dialog, and that a chosen
''' transparency colour is shown. Further tests check that OK saves and applies the edits while
''' NgButton drops them, and that the version link shows the program's own information. Dialogs are
''' driven through Answer, and Dispose releases the ones it answered after each test.
''' </summary>
Public Class ConfigWindowTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        DisposeAnswered()
    End Sub

    <Fact>
    Public Sub RightClickOpensTheDialogWithTheCurrentSettings()
        ResetSettings()
        ' Each setting changed here has to appear in its own tab and in the preview once
        ' LoadConfig has applied them.
        Settings.MonthIsShow = False
        Settings.HourFormat = "HH"
        Settings.Separate1Text = "/"
        Settings.YearPointX = 40
        Settings.TranslatorColor = "#00FF00"
        App.LoadConfig()
        Using clock = ShowClock()
            Answer(Sub() RightClick(clock),
                   (Title, Sub(window)
                               Dim seen = CType(window, ConfigWindow)
                               Dim picture = Render(seen.previewPicture)
                               Assert.Equal(App.DEFAULT_FILE, seen.ImageFileName.Text)
                               Assert.Equal(Color.FromArgb(0, 255, 0).ToArgb(), seen.TransparentColor.BackColor.ToArgb())
                               Assert.Equal(12, seen.TabControls.TabPages.Count)
                               Assert.Equal("HH", seen.StyleControlHour.Format)
                               Assert.Equal("/", seen.StyleControlSeparate1.TextValue)
                               Assert.Equal(40, seen.StyleControlYear.PointX)
                               Assert.False(seen.StyleControlMonth.IsShow)
                               Assert.Equal(New Point(40, 9), seen.PreviewYear.Location)
                               ' The preview text is the current time written with the element's
                               ' format string.
                               Assert.Equal(Now.ToString("HH"), seen.PreviewHour.Text)
                               Assert.True(HasColor(picture, seen.PreviewYear.Bounds, Color.Black))
                               ' A hidden element paints no text, so no black shows in its place.
                               Assert.False(HasColor(picture, seen.PreviewMonth.Bounds, Color.Black))
                               Click(seen.NgButton)
                           End Sub))
        End Using
    End Sub

    <Fact>
    Public Sub EditingAnElementUpdatesThePreview()
        ResetSettings()
        Dim window As New ConfigWindow()
        ' The font and colour buttons open Mono's dialogs titled Font and Color; PickFont and
        ' PickColor answer them before the last step edits the rest.
        Answer(Sub() window.ShowDialog(),
               (Title, Sub() Click(window.StyleControlYear.customFontSelect)),
               ("Font", Sub(fonts) PickFont(fonts, "DejaVu Serif", "Bold", "20")),
               (Title, Sub() Click(window.StyleControlYear.customColorSelect)),
               ("Color", Sub(colors) PickColor(colors, Color.FromArgb(255, 0, 0))),
               (Title, Sub()
                           window.StyleControlYear.CustomPointX.Value = 50
                           window.StyleControlYear.CustomPointY.Value = 60
                           ' ModeValue1 on the year gives yy and ModeValue3 on the hour gives %H,
                           ' as checked below; the % makes .NET read the single H as a custom
                           ' format and not as a standard one.
                           window.StyleControlYear.ModeValue1.Checked = True
                           window.StyleControlHour.ModeValue3.Checked = True
                           window.StyleControlMonth.IsShowCheck.Checked = False
                           window.StyleControlSeparate1.SeparateText.Text = "/"
                           Click(window.NgButton)
                       End Sub))
        Dim year = window.PreviewYear
        Assert.Equal("DejaVu Serif", year.Font.Name)
        Assert.Equal(20.0F, year.Font.Size)
        Assert.True(year.Font.Bold)
        Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb(), year.ForeColor.ToArgb())
        Assert.Equal(New Point(50, 60), year.Location)
        Assert.Equal(Now.ToString("yy"), year.Text)
        Assert.Equal(Now.ToString("%H"), window.PreviewHour.Text)
        Assert.False(window.PreviewMonth.Visible)
        Assert.Equal("/", window.PreviewSeparate1.Text)
    End Sub

    <Fact>
    Public Sub DraggingAPreviewLabelMovesTheElement()
        ResetSettings()
        Dim window As New ConfigWindow()
        Dim dragging As Point
        Answer(Sub() window.ShowDialog(),
               (Title, Sub()
                           Dim year = window.PreviewYear
                           Assert.True(year.Visible)
                           ' The label is pressed at (5,5) and moved to (105,55), a move of 100
                           ' right and 50 down.
                           Raise(year, "MouseDown", Mouse(MouseButtons.Left, 5, 5))
                           Raise(year, "MouseMove", Mouse(MouseButtons.Left, 105, 55))
                           ' DragPanel is read during the drag, because the mouse-up hides it
                           ' again.
                           dragging = If(window.DragPanel.Visible, window.DragPanel.Location, Point.Empty)
                           Raise(year, "MouseUp", Mouse(MouseButtons.Left, 105, 55))
                           Click(window.NgButton)
                       End Sub))
        ' The year starts at its default place (12,9), so the move of (100,50) ends at (112,59).
        ' The panel, the label and the tab's X and Y all take that point.
        Assert.Equal(New Point(112, 59), dragging)
        Assert.False(window.DragPanel.Visible)
        Assert.Equal(New Point(112, 59), window.PreviewYear.Location)
        Assert.Equal(112, window.StyleControlYear.PointX)
        Assert.Equal(59, window.StyleControlYear.PointY)
    End Sub

    <Fact>
    Public Sub ChoosingAPictureResizesThePreviewAndTheDialog()
        ResetSettings()
        Dim file = NewPicture("VisualClockPicture.png")
        Dim window As New ConfigWindow()
        Dim before As Size
        Answer(Sub() window.ShowDialog(),
               (Title, Sub()
                           before = window.Size
                           ' SelectPicButton opens the picture file dialog, which is answered with
                           ' the 300x200 picture.
                           Click(window.SelectPicButton)
                       End Sub),
               ("画像ファイルを選択してください", Sub(files) PickFile(files, file)),
               (Title, Sub() Click(window.NgButton)))
        Assert.Equal(file, window.ImageFileName.Text)
        Assert.Equal(file, window.previewPicture.ImageLocation)
        ' The preview is resized to the picture plus two pixels each way.
        Assert.Equal(New Size(302, 202), window.previewPicture.Size)
        ' The dialog is resized along with the preview; here it ends up shorter than before the
        ' picture was chosen.
        Assert.True(window.Height < before.Height)
    End Sub

    <Fact>
    Public Sub ChoosingTheTransparencyColour()
        ResetSettings()
        Dim window As New ConfigWindow()
        Answer(Sub() window.ShowDialog(),
               (Title, Sub() Click(window.SelectTransparentColorButton)),
               ("Color", Sub(colors) PickColor(colors, Color.FromArgb(0, 0, 255))),
               (Title, Sub() Click(window.NgButton)))
        ' The chosen colour is shown as the back colour of TransparentColor.
        Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), window.TransparentColor.BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub OkSavesAndAppliesTheSettingsAndCancelDropsThem()
        ResetSettings()
        Using clock = ShowClock()
            Answer(Sub() RightClick(clock),
                   (Title, Sub(dialog)
                               Dim window = CType(dialog, ConfigWindow)
                               window.StyleControlYear.setLocation(100, 110)
                               window.StyleControlSecond.IsShowCheck.Checked = False
                               window.StyleControlSeparate1.SeparateText.Text = "/"
                               window.TransparentColor.BackColor = Color.FromArgb(0, 0, 255)
                               Click(window.OkButton)
                           End Sub))
            Assert.Equal(New Point(100, 110), clock.CurrentTimeYear.Location)
            ' The transparency colour becomes the window's TransparencyKey.
            Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), clock.TransparencyKey.ToArgb())
            Assert.True(clock.Visible)

            ' The second round moves the year again but cancels, so the clock must stay at
            ' (100,110).
            Answer(Sub() RightClick(clock),
                   (Title, Sub(dialog)
                               Dim window = CType(dialog, ConfigWindow)
                               window.StyleControlYear.setLocation(200, 210)
                               Click(window.NgButton)
                           End Sub))
            Assert.Equal(New Point(100, 110), clock.CurrentTimeYear.Location)
        End Using
        ' Reload and LoadConfig read what OK saved, as the next start does. The hidden second then
        ' leaves no black in its area, while the year still shows.
        Settings.Reload()
        App.LoadConfig()
        Using clock = ShowClock()
            Dim picture = Render(clock.ImageBox)
            Assert.Equal(New Point(100, 110), clock.CurrentTimeYear.Location)
            Assert.Equal("/", clock.CurrentTimeSeparate1.Text)
            Assert.True(HasColor(picture, clock.CurrentTimeYear.Bounds, Color.Black))
            Assert.False(HasColor(picture, clock.CurrentTimeSecond.Bounds, Color.Black))
        End Using
    End Sub

    <Fact>
    Public Sub VersionLinkShowsTheProgramsOwnInformation()
        ResetSettings()
        Dim window As New ConfigWindow()
        Dim version As VersionWindow = Nothing
        Answer(Sub() window.ShowDialog(),
               (Title, Sub() Click(window.VersionLabel)),
               ("Visual Clock バージョン情報", Sub(shown)
                                             version = CType(shown, VersionWindow)
                                             Click(version.CloseButton)
                                         End Sub),
               (Title, Sub() Click(window.NgButton)))
        ' CloseButton hides the version window, yet its labels can still be read afterwards.
        Assert.False(version.Visible)
        Assert.Equal("VisualClock", version.TItleLabel.Text)
        Assert.Equal("VisualClock", version.CompanyLabel.Text)
        Assert.StartsWith("Copyright", version.CopyrightLabel.Text)
        Assert.Equal("VisualClock.exe", version.ExeLabel.Text)
        Assert.Equal("1.0.0.0", version.VersionLabel.Text)
        Assert.Equal(IO.Path.GetDirectoryName(GetType(VersionWindow).Assembly.Location), version.InstallLabel.Text)
    End Sub

End Class
