''' <summary>
''' Drives the program's forms the way the message loop and the mouse would.
''' </summary>
Friend Module TestSupport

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
    ''' dialog lets the next step answer that one.
    ''' </summary>
    Sub Answer(trigger As Action, ParamArray steps() As (Title As String, Act As Action(Of Form)))
        Dim done = 0
        Dim waiter As New Timer With {.Interval = 100}
        AddHandler waiter.Tick, Sub()
                                    Dim top = Application.OpenForms.Cast(Of Form)().LastOrDefault()
                                    If done = steps.Length OrElse top Is Nothing OrElse top.Text <> steps(done).Title Then Return
                                    done += 1
                                    steps(done - 1).Act(top)
                                End Sub
        waiter.Start()
        Try
            trigger()
        Finally
            waiter.Dispose()
        End Try
        Assert.Equal(steps.Length, done)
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
        Beside(Of ComboBox)(dialog, "File name:").Text = path
        Click(CType(dialog.AcceptButton, Button))
    End Sub

    Friend Const Title = "VisualClock設定"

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
