''' <summary>
''' Checks the clock window through the helpers in TestSupport. Most tests reset the settings and
''' reload them with App.LoadConfig before they show a window, so each one sees only the values it
''' assigns. The tests cover how a start shows the picture and elements, how a second process hands
''' over and exits, how a left drag moves the window and is kept for the next start, and how a
''' double-click ends the message loop.
''' </summary>
Public Class ClockWindowTests

    <Fact>
    Public Sub StartShowsThePictureAndEveryShownElement()
        ResetSettings()
        Settings.YearColor = "Red"
        Settings.SecondColor = "Red"
        Settings.SecondIsShow = False
        ' LoadConfig has to follow the assignments, because ShowClock builds the window from
        ' App.StyleConfig, not from Settings.
        App.LoadConfig()
        Using clock = ShowClock()
            Assert.Equal(FormBorderStyle.None, clock.FormBorderStyle)
            Assert.True(clock.TopMost)
            Assert.Equal(New Size(480, 480), clock.Size)
            Assert.Equal(App.DEFAULT_FILE, clock.ImageBox.ImageLocation)
            Dim picture = Render(clock.ImageBox)
            Assert.True(HasColor(picture, clock.CurrentTimeYear.Bounds, Color.Red))
            Assert.True(HasColor(picture, clock.CurrentTimeSeparate1.Bounds, Color.Black))
            ' SecondIsShow is False, so the second's area holds no red even though its colour is
            ' red.
            Assert.False(HasColor(picture, clock.CurrentTimeSecond.Bounds, Color.Red))
            Assert.Equal(New Point(12, 9), clock.CurrentTimeYear.Location)
            Dim second = clock.CurrentTimeSecond.Text
            ' Pumping for just over a second lets the clock's timer tick at least once, so the
            ' seconds text changes.
            Pump(1100)
            Assert.NotEqual(second, clock.CurrentTimeSecond.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SecondStartHandsOverToTheRunningOneAndExits()
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VisualClock.exe")
        Using first = Process.Start("mono", """" & exe & """")
            Try
                ' The wait gives the first process time to come up before the second one starts.
                Threading.Thread.Sleep(8000)
                Using second = Process.Start("mono", """" & exe & """")
                    Assert.True(second.WaitForExit(15000))
                    Assert.Equal(0, second.ExitCode)
                End Using
                Assert.False(first.HasExited)
            Finally
                first.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LeftDragMovesTheWindowAndTheNextStartOpensThere()
        ResetSettings()
        Dim moved As Point
        Using clock = ShowClock()
            ' Dragging from (10,5) to (40,25) inside the picture moves the window by the
            ' difference, 30 right and 20 down.
            moved = clock.Location + New Size(30, 20)
            Raise(clock.ImageBox, "MouseDown", Mouse(MouseButtons.Left, 10, 5))
            Raise(clock.ImageBox, "MouseMove", Mouse(MouseButtons.Left, 40, 25))
            Raise(clock.ImageBox, "MouseUp", Mouse(MouseButtons.Left, 40, 25))
            Assert.Equal(moved, clock.Location)
        End Using
        ' Reload reads what was saved, as the next start does; the settings not assigned in this
        ' run keep their values.
        Settings.Reload()
        App.LoadConfig()
        Assert.Equal("年", App.StyleConfig("StyleSeparate1").SeparateText)
        Using clock = ShowClock()
            Assert.Equal(moved, clock.Location)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickQuits()
        ResetSettings()
        Dim clock As New MainWindow()
        ' The timer raises the double-click from inside the loop that Application.Run starts, and
        ' Run returns only once the window closes; the window being disposed shows that the click
        ' closed it.
        Dim click As New Timer With {.Interval = 300}
        AddHandler click.Tick, Sub()
                                   click.Stop()
                                   Raise(clock.ImageBox, "DoubleClick", EventArgs.Empty)
                               End Sub
        click.Start()
        Application.Run(clock)
        Assert.True(clock.IsDisposed)
    End Sub

End Class
