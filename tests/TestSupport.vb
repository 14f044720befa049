''' <summary>
''' Drives the program's forms the way the message loop and the mouse would.
''' </summary>
Friend Module TestSupport

    ''' <summary>
    ''' The settings dialog's title.
    ''' </summary>
    Friend Const Title = "VisualClock設定"

    Private ReadOnly Answered As New List(Of Form)

    Function Settings() As VisualClock.My.MySettings
        Return VisualClock.My.MySettings.Default
    End Function

    Function App() As VisualClock.My.MyApplication
        Return VisualClock.My.MyProject.Application
    End Function

    ''' <summary>
    ''' Runs the message loop for a while, so that timers, paints and moves take effect.
    ''' </summary>
    Sub Pump(milliseconds As Integer)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While Date.Now < until
    End Sub

    ''' <summary>
    ''' Calls the control's protected On(eventName), which raises the event to the handlers that
    ''' the program attached.
    ''' </summary>
    Sub Raise(target As Control, eventName As String, args As EventArgs)
        target.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    Function Mouse(button As MouseButtons, x As Integer, y As Integer) As MouseEventArgs
        Return New MouseEventArgs(button, 1, x, y, 0)
    End Function

    ''' <summary>
    ''' Starts from the default settings, as a first start of the program does.
    ''' </summary>
    Sub ResetSettings()
        Settings.Reset()
        App.LoadConfig()
    End Sub

    ''' <summary>
    ''' What the control paints, its own Paint handlers included.
    ''' </summary>
    Function Render(target As Control) As Bitmap
        Dim picture As New Bitmap(target.Width, target.Height)
        target.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
        Return picture
    End Function

    ''' <summary>
    ''' Whether any pixel inside area is close to the colour.
    ''' </summary>
    Function HasColor(picture As Bitmap, area As Rectangle, wanted As Color) As Boolean
        For x = Math.Max(area.Left, 0) To Math.Min(area.Right, picture.Width) - 1
            For y = Math.Max(area.Top, 0) To Math.Min(area.Bottom, picture.Height) - 1
                Dim pixel = picture.GetPixel(x, y)
                If Math.Abs(CInt(pixel.R) - wanted.R) + Math.Abs(CInt(pixel.G) - wanted.G) + Math.Abs(CInt(pixel.B) - wanted.B) < 40 Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Runs trigger, which shows a modal dialog, and answers it: each step waits until the topmost
    ''' open form has its title, then acts on it. A step that clicks something that shows another
    ''' dialog lets the next step answer that one. What a step throws fails the test once the
    ''' dialogs are closed, as does a dialog that does not come up within 30 seconds.
    ''' </summary>
    Sub Answer(trigger As Action, ParamArray steps() As (Title As String, Act As Action(Of Form)))
        Dim done = 0
        Dim failure As Exception = Nothing
        Dim giveUp = Date.Now.AddSeconds(30)
        ' A step for a dialog that was answered before waits until the dialogs answered since then
        ' have left their modal loops, so that it runs once the code that showed them has gone on.
        Dim inItsOwnLoop = Function(top As Form)
                               Dim last = Answered.LastIndexOf(top)
                               Return last < 0 OrElse Answered.Skip(last + 1).All(Function(shown) Not shown.Modal)
                           End Function
        Dim waiter As New Timer With {.Interval = 100}
        AddHandler waiter.Tick, Sub()
                                    Dim open = Application.OpenForms.Cast(Of Form)().ToList()
                                    If failure Is Nothing AndAlso done < steps.Length AndAlso Date.Now > giveUp Then
                                        failure = New TimeoutException("No dialog titled " & steps(done).Title & " came up.")
                                    End If
                                    If failure IsNot Nothing Then
                                        For Each form In Enumerable.Reverse(open)
                                            If form.Modal Then form.Close()
                                        Next
                                        Return
                                    End If
                                    Dim top = open.LastOrDefault()
                                    If done = steps.Length OrElse top Is Nothing OrElse top.Text <> steps(done).Title OrElse Not inItsOwnLoop(top) Then Return
                                    done += 1
                                    Answered.Add(top)
                                    Try
                                        steps(done - 1).Act(top)
                                    Catch ex As Exception
                                        failure = ex
                                    End Try
                                End Sub
        waiter.Start()
        Try
            trigger()
        Finally
            waiter.Dispose()
        End Try
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.Equal(steps.Length, done)
    End Sub

    ''' <summary>
    ''' Disposes the dialogs that Answer answered: under Mono a form left to its finalizer can throw
    ''' while the test domain unloads.
    ''' </summary>
    Sub DisposeAnswered()
        For Each dialog In Enumerable.Reverse(Answered)
            dialog.Dispose()
        Next
        Answered.Clear()
    End Sub

    ''' <summary>
    ''' Clicks the control from the message loop, so that a dialog it shows does not run inside the
    ''' step that clicked.
    ''' </summary>
    Sub Click(target As Control, Optional eventName As String = "Click", Optional args As EventArgs = Nothing)
        target.BeginInvoke(New Action(Sub() Raise(target, eventName, If(args, EventArgs.Empty))))
    End Sub

    Function AllControls(root As Control) As IEnumerable(Of Control)
        Return root.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    ''' <summary>
    ''' The control of type T nearest to the label with this text, such as the box a label names.
    ''' </summary>
    Function Beside(Of T As Control)(dialog As Form, labelText As String) As T
        Dim label = AllControls(dialog).First(Function(c) TypeOf c Is Label AndAlso c.Text = labelText)
        Return AllControls(dialog).OfType(Of T)().OrderBy(Function(c) Math.Abs(c.Left - label.Left) + Math.Abs(c.Top - label.Top)).First()
    End Function

    Sub ClickButton(dialog As Form, text As String)
        Click(AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text = text))
    End Sub

    ''' <summary>
    ''' Answers Mono's colour dialog: clicks the base colour and OK.
    ''' </summary>
    Sub PickColor(dialog As Form, wanted As Color)
        Dim swatch = AllControls(dialog).First(Function(c) c.GetType().Name = "SmallColorControl" AndAlso
            CType(c.GetType().GetProperty("InternalColor").GetValue(c), Color).ToArgb() = wanted.ToArgb())
        Raise(swatch, "Click", EventArgs.Empty)
        ClickButton(dialog, "OK")
    End Sub

    ''' <summary>
    ''' Answers Mono's font dialog: picks the font, style and size in its lists and clicks OK.
    ''' </summary>
    Sub PickFont(dialog As Form, name As String, style As String, size As String)
        For Each choice In {("Font:", name), ("Font Style:", style), ("Size:", size)}
            Dim list = Beside(Of ListBox)(dialog, choice.Item1)
            list.SelectedIndex = list.FindStringExact(choice.Item2)
        Next
        ClickButton(dialog, "OK")
    End Sub

    ''' <summary>
    ''' Answers a file dialog: types the path into the file name box and accepts it.
    ''' </summary>
    Sub PickFile(dialog As Form, path As String)
        ' Mono's file dialog makes thumbnails of the folder's pictures on a thread of its own, and
        ' accepting while it is at work can deadlock the dialog.
        Pump(1000)
        Beside(Of ComboBox)(dialog, "File name:").Text = path
        Click(CType(dialog.AcceptButton, Button))
    End Sub

    ''' <summary>
    ''' The clock window as a start shows it, from My.Application.StyleConfig.
    ''' </summary>
    Function ShowClock() As MainWindow
        Dim clock As New MainWindow()
        clock.Show()
        Pump(200)
        Return clock
    End Function

    ''' <summary>
    ''' Opens the settings dialog from the clock, as a right-click does.
    ''' </summary>
    Sub RightClick(clock As MainWindow)
        Raise(clock.ImageBox, "MouseUp", Mouse(MouseButtons.Right, 10, 10))
    End Sub

    ''' <summary>
    ''' A 300x200 picture in the temporary folder, in a format that Mono draws.
    ''' </summary>
    Function NewPicture(fileName As String) As String
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), fileName)
        Using picture As New Bitmap(300, 200)
            picture.Save(file)
        End Using
        Return file
    End Function

End Module
