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

End Module
