''' <summary>
''' Edits one element of a date/time display as a WinForms user control: whether it is shown, its
''' font, colour, position, and either a date/time part format or fixed separator text. `Mode` picks
''' which radio options or text box are visible, and the `_format` string and the checked
''' `ModeValue1`–`ModeValue4` radios are kept in step through `setFormat` (string to radios) and
''' `getFormat` (radios to string). `setValue` loads a `StyleClass` into the controls, and the
''' read-only properties read them back. Nearly every edit raises `StyleChange` so a listener can
''' redraw using `Value`, `StyleFont`, `StyleColor` and the point properties.
''' </summary>
Public Class StyleControl

    ''' <summary>
    ''' Each date/time member picks one part of the current time; `SEPARATE` shows the user's
    ''' literal text instead.
    ''' </summary>
    Public Enum ModeType
        YEAR
        MONTH
        DAY
        HOUR
        MINUTE
        SECOND
        SEPARATE
    End Enum

    ''' <summary>
    ''' Passes this control as sender; listeners are expected to read the new style from its
    ''' properties.
    ''' </summary>
    Public Event StyleChange(sender As Object)
    Private _mode As ModeType = ModeType.YEAR
    ''' <summary>
    ''' Holds the last .NET custom format chosen; it is only refreshed from the radios by
    ''' `getFormat`, so it can be stale until `Format` is read or a radio changes.
    ''' </summary>
    Private _format As String
    ''' <summary>
    ''' True while `setValue` fills the controls, so the show checkbox handler does not raise
    ''' `StyleChange` for that programmatic change.
    ''' </summary>
    Private _setValueing As Boolean

    Public Property Mode As ModeType
        Get
            Return _mode
        End Get
        Set
            ' Order matters: `changeMode` relabels the radios first, then `setFormat` checks the
            ' radio matching the stored `_format`; if that string belongs to another mode, no
            ' radio ends up checked.
            _mode = Value
            changeMode()
            setFormat()
        End Set
    End Property

    Public ReadOnly Property IsShow As Boolean
        Get
            Return IsShowCheck.Checked
        End Get
    End Property

    Public ReadOnly Property StyleFont As Font
        Get
            ' The size text goes through `CInt`, so a fractional size is rounded, e.g. "10.5"
            ' becomes 10 by banker's rounding; the caller owns the returned `Font` and should
            ' dispose it.
            Return New Font(customFontName.Text, CInt(customFontSize.Text), getFontStyle(customFontStyle.Text))
        End Get
    End Property

    Public ReadOnly Property StyleColor As Color
        Get
            Return customColor.BackColor
        End Get
    End Property

    Public ReadOnly Property PointX As Integer
        Get
            Return Convert.ToInt32(CustomPointX.Value)
        End Get
    End Property

    Public ReadOnly Property PointY As Integer
        Get
            Return Convert.ToInt32(CustomPointY.Value)
        End Get
    End Property

    Public ReadOnly Property Format As String
        Get
            ' Rebuilds `_format` from the checked radio; when none is checked the earlier string
            ' is returned unchanged.
            getFormat()
            Return _format
        End Get
    End Property

    Public ReadOnly Property TextValue As String
        Get
            Return SeparateText.Text
        End Get
    End Property

    Public ReadOnly Property Value As String
        Get
            Select Case Mode
                Case ModeType.YEAR,
                     ModeType.MONTH,
                     ModeType.DAY,
                     ModeType.HOUR,
                     ModeType.MINUTE,
                     ModeType.SECOND
                    ' Example: in HOUR mode with `ModeValue3` checked the format is "%H", so at
                    ' 14:05 this returns "14".
                    Return Now.ToString(Format)
                Case ModeType.SEPARATE
                    Return TextValue
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Setting either value raises `ValueChanged`, so this can fire `StyleChange` up to twice.
    ''' </summary>
    Public Sub setLocation(x As Integer, y As Integer)
        CustomPointX.Value = x
        CustomPointY.Value = y
    End Sub

    Public Sub setValue(value As StyleClass)
        ' Only `IsShowCheck_CheckedChanged` checks this flag; the point and text handlers still
        ' raise events while loading.
        _setValueing = True
        IsShowCheck.Checked = value.IsShow

        customFontName.Text = value.FontValue.FontFamily.Name
        customFontStyle.Text = value.FontValue.Style.ToString()
        customFontSize.Text = value.FontValue.Size.ToString()
        customColor.BackColor = value.ColorCode
        CustomPointY.Value = value.Location.Y
        CustomPointX.Value = value.Location.X
        ' `_format` must be set before `setFormat` so the matching radio is checked. Unchecking in
        ' `setFormat` fires `getFormat` with nothing checked, which keeps `_format` intact.
        _format = value.FormatString
        setFormat()
        SeparateText.Text = value.SeparateText
        _setValueing = False
        ' Called again here because the checkbox handler only runs when the checked state actually
        ' changed.
        SetControlEnabled()
        RaiseEvent StyleChange(Me)
    End Sub

    ''' <summary>
    ''' Shared by the position spinners and the separator text, so every keystroke or spin produces
    ''' a `StyleChange`.
    ''' </summary>
    Private Sub StyleValue_Changed(sender As Object, e As EventArgs) Handles CustomPointY.ValueChanged, CustomPointX.ValueChanged, SeparateText.TextChanged
        RaiseEvent StyleChange(Me)
    End Sub

    Private Sub customFontSelect_Click(sender As Object, e As EventArgs) Handles customFontSelect.Click
        ' `Using` disposes both the dialog and the temporary `Font` built by `StyleFont`.
        Using fontDialog = New FontDialog(), shownFont = StyleFont
            fontDialog.Font = shownFont
            fontDialog.MaxSize = 256
            fontDialog.MinSize = 6
            fontDialog.FontMustExist = True
            fontDialog.AllowVerticalFonts = False
            fontDialog.ShowColor = False
            fontDialog.ShowEffects = False
            fontDialog.FixedPitchOnly = False
            fontDialog.AllowVectorFonts = True
            Dim result = fontDialog.ShowDialog()
            ' A cancelled dialog leaves the fields untouched and raises no event.
            If result = DialogResult.Cancel Then
                Return
            End If
            customFontName.Text = fontDialog.Font.Name
            customFontSize.Text = fontDialog.Font.Size.ToString()
            customFontStyle.Text = fontDialog.Font.Style.ToString()
        End Using
        RaiseEvent StyleChange(Me)
    End Sub

    Private Sub customColorSelect_Click(sender As Object, e As EventArgs) Handles customColorSelect.Click
        Dim colorDialog = New ColorDialog()
        colorDialog.Color = customColor.BackColor
        colorDialog.AllowFullOpen = True
        colorDialog.SolidColorOnly = False
        Dim ret = colorDialog.ShowDialog()
        ' Only OK updates the colour swatch, but the event below is raised either way.
        If ret = DialogResult.OK Then
            customColor.BackColor = colorDialog.Color
        End If
        colorDialog.Dispose()
        RaiseEvent StyleChange(Me)
    End Sub

    Private Sub changeMode()
        ' Everything is hidden first so controls from the previous mode never stay visible. Only
        ' HOUR uses all four radios, giving 12- and 24-hour choices.
        ModeGroup.Visible = False
        ModeValue1.Visible = False
        ModeValue2.Visible = False
        ModeValue3.Visible = False
        ModeValue4.Visible = False
        SeparateGroup.Visible = False
        SeparateText.Visible = False
        Select Case Mode
            Case ModeType.YEAR
                ModeGroup.Visible = True
                ModeValue1.Visible = True
                ModeValue2.Visible = True
                ModeValue1.Text = "年2桁"
                ModeValue2.Text = "年4桁"
            Case ModeType.MONTH
                ModeGroup.Visible = True
                ModeValue1.Visible = True
                ModeValue2.Visible = True
                ModeValue1.Text = "月1桁"
                ModeValue2.Text = "月2桁"
            Case ModeType.DAY
                ModeGroup.Visible = True
                ModeValue1.Visible = True
                ModeValue2.Visible = True
                ModeValue1.Text = "日1桁"
                ModeValue2.Text = "日2桁"
            Case ModeType.HOUR
                ModeGroup.Visible = True
                ModeValue1.Visible = True
                ModeValue2.Visible = True
                ModeValue3.Visible = True
                ModeValue4.Visible = True
                ModeValue1.Text = "12時間1桁"
                ModeValue2.Text = "12時間2桁"
                ModeValue3.Text = "24時間1桁"
                ModeValue4.Text = "24時間2桁"
            Case ModeType.MINUTE
                ModeGroup.Visible = True
                ModeValue1.Visible = True
                ModeValue2.Visible = True
                ModeValue1.Text = "分1桁"
                ModeValue2.Text = "分2桁"
            Case ModeType.SECOND
                ModeGroup.Visible = True
                ModeValue1.Visible = True
                ModeValue2.Visible = True
                ModeValue1.Text = "秒1桁"
                ModeValue2.Text = "秒2桁"
            Case ModeType.SEPARATE
                SeparateGroup.Visible = True
                SeparateText.Visible = True
        End Select
    End Sub

    Private Sub setFormat()
        ' All radios are cleared first, so an unknown or empty format leaves none checked rather
        ' than keeping an old choice.
        ModeValue1.Checked = False
        ModeValue2.Checked = False
        ModeValue3.Checked = False
        ModeValue4.Checked = False

        Select Case Mode
            Case ModeType.YEAR
                Select Case _format
                    Case "yy"
                        ModeValue1.Checked = True
                    Case "yyyy"
                        ModeValue2.Checked = True
                End Select
            Case ModeType.MONTH
                Select Case _format
                    Case "%M"
                        ModeValue1.Checked = True
                    Case "MM"
                        ModeValue2.Checked = True
                End Select
            Case ModeType.DAY
                Select Case _format
                    Case "%d"
                        ModeValue1.Checked = True
                    Case "dd"
                        ModeValue2.Checked = True
                End Select
            Case ModeType.HOUR
                Select Case _format
                    ' The leading "%" makes a single-letter pattern a custom format instead of a
                    ' standard one; e.g. 9 a.m. gives "9" with "%h" and "09" with "hh".
                    Case "%h"
                        ModeValue1.Checked = True
                    Case "hh"
                        ModeValue2.Checked = True
                    Case "%H"
                        ModeValue3.Checked = True
                    Case "HH"
                        ModeValue4.Checked = True
                End Select
            Case ModeType.MINUTE
                Select Case _format
                    Case "%m"
                        ModeValue1.Checked = True
                    Case "mm"
                        ModeValue2.Checked = True
                End Select
            Case ModeType.SECOND
                Select Case _format
                    Case "%s"
                        ModeValue1.Checked = True
                    Case "ss"
                        ModeValue2.Checked = True
                End Select
        End Select
    End Sub

    Private Sub getFormat()
        Select Case Mode
            Case ModeType.YEAR
                ' `Select Case True` takes the first checked radio in order. With radio grouping
                ' only one is normally checked, and if none is, `_format` stays as it was.
                Select Case True
                    Case ModeValue1.Checked
                        _format = "yy"
                    Case ModeValue2.Checked
                        _format = "yyyy"
                End Select
            Case ModeType.MONTH
                Select Case True
                    Case ModeValue1.Checked
                        _format = "%M"
                    Case ModeValue2.Checked
                        _format = "MM"
                End Select
            Case ModeType.DAY
                Select Case True
                    Case ModeValue1.Checked
                        _format = "%d"
                    Case ModeValue2.Checked
                        _format = "dd"
                End Select
            Case ModeType.HOUR
                Select Case True
                    Case ModeValue1.Checked
                        _format = "%h"
                    Case ModeValue2.Checked
                        _format = "hh"
                    Case ModeValue3.Checked
                        _format = "%H"
                    Case ModeValue4.Checked
                        _format = "HH"
                End Select
            Case ModeType.MINUTE
                Select Case True
                    Case ModeValue1.Checked
                        _format = "%m"
                    Case ModeValue2.Checked
                        _format = "mm"
                End Select
            Case ModeType.SECOND
                Select Case True
                    Case ModeValue1.Checked
                        _format = "%s"
                    Case ModeValue2.Checked
                        _format = "ss"
                End Select
            Case ModeType.SEPARATE
                ' SEPARATE uses no date format; `Value` returns the text box contents instead.
                _format = ""
        End Select
    End Sub


    Private Sub ModeValue_CheckedChanged(sender As Object, e As EventArgs) Handles ModeValue1.CheckedChanged, ModeValue2.CheckedChanged, ModeValue3.CheckedChanged, ModeValue4.CheckedChanged
        ' Fires twice per radio switch, once for the unchecked radio and once for the checked one.
        ' The first call may briefly keep the old string.
        getFormat()
        RaiseEvent StyleChange(Me)
    End Sub

    Private Sub IsShowCheck_CheckedChanged(sender As Object, e As EventArgs) Handles IsShowCheck.CheckedChanged
        ' Runs before the flag test so enabling tracks the checkbox during `setValue` too.
        SetControlEnabled()
        If _setValueing Then
            Return
        End If
        RaiseEvent StyleChange(Me)
    End Sub

    ''' <summary>
    ''' `IsShowCheck` itself is left enabled so the user can turn the element back on.
    ''' </summary>
    Private Sub SetControlEnabled()
        customFontSelect.Enabled = IsShow
        customColorSelect.Enabled = IsShow
        CustomPointY.Enabled = IsShow
        CustomPointX.Enabled = IsShow
        SeparateText.Enabled = IsShow
        ModeValue1.Enabled = IsShow
        ModeValue2.Enabled = IsShow
        ModeValue3.Enabled = IsShow
        ModeValue4.Enabled = IsShow
    End Sub


End Class
