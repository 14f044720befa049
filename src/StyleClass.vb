''' <summary>
''' Holds one fixed set of text-drawing settings (visibility, separator text, format string, font,
''' color and position), built once by the constructor and exposed only through read-only
''' properties, so an instance cannot change after creation.
''' </summary>
<Serializable>
Public Class StyleClass

    Private _fontValue As Font
    Private _colorCode As Color
    Private _location As Point

    ''' <summary>
    ''' These initial values never survive, because the only constructor assigns every field from
    ''' its arguments.
    ''' </summary>
    Private _isShow As Boolean = True
    Private _SeparateText As String = ""
    Private _formatString As String = ""

    Public Sub New(is_show As Boolean, separate_text As String, value_format As String, font_name As String, font_size As Single, font_style As FontStyle, font_color As Color, point_x As Integer, point_y As Integer)
        _isShow = is_show
        _SeparateText = separate_text
        _formatString = value_format

        ' The Font is built here from plain name, size and style values; for example "Arial", 12
        ' and FontStyle.Bold give a 12-point bold Arial font.
        _fontValue = New Font(font_name, font_size, font_style)
        _colorCode = font_color
        _location = New Point(point_x, point_y)
    End Sub

    ReadOnly Property FontValue As Font
        Get
            ' Returns the stored Font object itself, so every caller shares the single instance
            ' created in the constructor.
            Return _fontValue
        End Get
    End Property

    ReadOnly Property ColorCode As Color
        Get
            Return _colorCode
        End Get
    End Property

    ReadOnly Property Location As Point
        Get
            Return _location
        End Get
    End Property

    ReadOnly Property IsShow As Boolean
        Get
            Return _isShow
        End Get
    End Property

    ReadOnly Property SeparateText As String
        Get
            Return _SeparateText
        End Get
    End Property

    ReadOnly Property FormatString As String
        Get
            Return _formatString
        End Get
    End Property

End Class
