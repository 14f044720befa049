' At startup, fills the shared StyleConfig from user settings, using sample.png beside the
' executable as the background image when the BackgroundPicture setting is blank, and storing one
' StyleClass per ControlList name under the key "Style" plus that name.
Namespace My

Partial Friend Class MyApplication

    Public StyleConfig As New ConfigClass

    Public DEFAULT_FILE As String

    Public Sub LoadConfig()
        DEFAULT_FILE = IO.Path.Combine(IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location), "sample.png")
        If String.IsNullOrWhiteSpace(My.Settings.BackgroundPicture) Then
            StyleConfig.StyleImage = DEFAULT_FILE
        Else
            StyleConfig.StyleImage = My.Settings.BackgroundPicture
        End If

        StyleConfig.StyleTransparent = convertHTMLtoRGB(My.Settings.TranslatorColor)

        Dim controlName As String

        For Each controlName In My.Application.ControlList

            ' Setting names are joined from the control name, so "Year" reads YearIsShow, YearText
            ' and so on through YearPointY; a missing setting or a value the cast cannot convert
            ' makes LoadConfig throw.
            StyleConfig("Style" & controlName) = New StyleClass(
            CBool(Settings(controlName & "IsShow")),
            Settings(controlName & "Text").ToString,
            Settings(controlName & "Format").ToString,
            Settings(controlName & "FontName").ToString,
            CSng(Settings(controlName & "FontSize")),
            getFontStyle(Settings(controlName & "FontStyle").ToString),
            convertHTMLtoRGB(Settings(controlName & "Color").ToString),
            CInt(Settings(controlName & "PointX")),
            CInt(Settings(controlName & "PointY"))
            )
        Next

    End Sub

    ''' <summary>
    ''' Each name added here needs its nine matching settings.
    ''' </summary>
    Public ControlList() As String = {
    "Separate6",
            "Separate5",
            "Separate4",
            "Separate3",
            "Separate2",
            "Separate1",
            "Year",
            "Month",
            "Day",
            "Hour",
            "Minute",
            "Second"}

    Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup

        Call LoadConfig()

    End Sub

End Class

End Namespace
