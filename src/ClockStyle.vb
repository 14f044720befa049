''' <summary>
''' Two serializable classes that only hold clock display style settings and contain no logic.
''' XmlConfigClass keeps an image string, a transparency string and twelve XmlStyleClass references:
''' year, month, day, hour, minute, second and six separator slots. Each XmlStyleClass stores the
''' font, color, position, visibility, separator text and value format for one element. Every
''' property reads or writes its backing field directly, so nothing is validated, converted or
''' copied.
''' </summary>
<Serializable>
Public Class XmlConfigClass

    Private _styleImage As String
    ''' <summary>
    ''' Transparency is kept as a String rather than a Boolean or number, so any parsing or
    ''' interpretation is left to whoever reads it.
    ''' </summary>
    Private _styletransparent As String
    ''' <summary>
    ''' All twelve style references start as Nothing until assigned, so readers of a freshly created
    ''' config must handle Nothing for each element.
    ''' </summary>
    Private _styleYear As XmlStyleClass
    Private _styleMonth As XmlStyleClass
    Private _styleDay As XmlStyleClass
    Private _styleHour As XmlStyleClass
    Private _styleMinute As XmlStyleClass
    Private _styleSecond As XmlStyleClass
    ''' <summary>
    ''' The separator slots are independent references. Assigning one XmlStyleClass instance to two
    ''' slots makes a change through either slot appear in both.
    ''' </summary>
    Private _styleSeparate1 As XmlStyleClass
    Private _styleSeparate2 As XmlStyleClass
    Private _styleSeparate3 As XmlStyleClass
    Private _styleSeparate4 As XmlStyleClass
    Private _styleSeparate5 As XmlStyleClass
    Private _styleSeparate6 As XmlStyleClass

    ''' <summary>
    ''' Any string, including Nothing, is accepted and stored as given. The same plain pass-through
    ''' pattern applies to every property below.
    ''' </summary>
    Public Property StyleImage As String
        Get
            Return _styleImage
        End Get
        Set(value As String)
            _styleImage = value
        End Set
    End Property

    Public Property StyleTransparent As String
        Get
            Return _styletransparent
        End Get
        Set(value As String)
            _styletransparent = value
        End Set
    End Property

    Public Property StyleYear As XmlStyleClass
        Get
            Return _styleYear
        End Get
        Set(value As XmlStyleClass)
            _styleYear = value
        End Set
    End Property

    Public Property StyleMonth As XmlStyleClass
        Get
            Return _styleMonth
        End Get
        Set(value As XmlStyleClass)
            _styleMonth = value
        End Set
    End Property

    Public Property StyleDay As XmlStyleClass
        Get
            Return _styleDay
        End Get
        Set(value As XmlStyleClass)
            _styleDay = value
        End Set
    End Property

    Public Property StyleHour As XmlStyleClass
        Get
            Return _styleHour
        End Get
        Set(value As XmlStyleClass)
            _styleHour = value
        End Set
    End Property

    Public Property StyleMinute As XmlStyleClass
        Get
            Return _styleMinute
        End Get
        Set(value As XmlStyleClass)
            _styleMinute = value
        End Set
    End Property

    Public Property StyleSecond As XmlStyleClass
        Get
            Return _styleSecond
        End Get
        Set(value As XmlStyleClass)
            _styleSecond = value
        End Set
    End Property

    Public Property StyleSeparate1 As XmlStyleClass
        Get
            Return _styleSeparate1
        End Get
        Set(value As XmlStyleClass)
            _styleSeparate1 = value
        End Set
    End Property

    Public Property StyleSeparate2 As XmlStyleClass
        Get
            Return _styleSeparate2
        End Get
        Set(value As XmlStyleClass)
            _styleSeparate2 = value
        End Set
    End Property

    Public Property StyleSeparate3 As XmlStyleClass
        Get
            Return _styleSeparate3
        End Get
        Set(value As XmlStyleClass)
            _styleSeparate3 = value
        End Set
    End Property

    Public Property StyleSeparate4 As XmlStyleClass
        Get
            Return _styleSeparate4
        End Get
        Set(value As XmlStyleClass)
            _styleSeparate4 = value
        End Set
    End Property

    Public Property StyleSeparate5 As XmlStyleClass
        Get
            Return _styleSeparate5
        End Get
        Set(value As XmlStyleClass)
            _styleSeparate5 = value
        End Set
    End Property

    Public Property StyleSeparate6 As XmlStyleClass
        Get
            Return _styleSeparate6
        End Get
        Set(value As XmlStyleClass)
            _styleSeparate6 = value
        End Set
    End Property
End Class

''' <summary>
''' This class must also be marked Serializable. XmlConfigClass holds instances of it in fields, and
''' runtime serialization fails on a field whose type is not serializable.
''' </summary>
<Serializable>
Public Class XmlStyleClass
    ''' <summary>
    ''' Font name, style and color have no initializer, so they start as Nothing, unlike
    ''' SeparateText and ValueFormat.
    ''' </summary>
    Private _fontName As String
    Private _fontStyle As String
    ''' <summary>
    ''' The size defaults to 0, and no range check exists, so zero or negative sizes are stored as
    ''' they are.
    ''' </summary>
    Private _fontSize As Integer
    Private _fontColor As String
    ''' <summary>
    ''' Position defaults to 0,0 when never set.
    ''' </summary>
    Private _locationX As Integer
    Private _locationY As Integer
    ''' <summary>
    ''' Visibility defaults to True, so a new style counts as shown until IsShow is set to False.
    ''' </summary>
    Private _isShow As Boolean = True
    ''' <summary>
    ''' These two start as empty strings so that an unset style yields "" rather than Nothing.
    ''' </summary>
    Private _SeparateText As String = ""
    Private _valueFormat As String = ""

    Public Property FontName As String
        Get
            Return _fontName
        End Get
        Set(value As String)
            _fontName = value
        End Set
    End Property

    Public Property FontStyle As String
        Get
            Return _fontStyle
        End Get
        Set(value As String)
            _fontStyle = value
        End Set
    End Property

    Public Property FontSize As Integer
        Get
            Return _fontSize
        End Get
        Set(value As Integer)
            _fontSize = value
        End Set
    End Property

    Public Property FontColor As String
        Get
            Return _fontColor
        End Get
        Set(value As String)
            _fontColor = value
        End Set
    End Property

    Public Property LocationX As Integer
        Get
            Return _locationX
        End Get
        Set(value As Integer)
            _locationX = value
        End Set
    End Property

    Public Property LocationY As Integer
        Get
            Return _locationY
        End Get
        Set(value As Integer)
            _locationY = value
        End Set
    End Property

    Public Property IsShow As Boolean
        Get
            Return _isShow
        End Get
        Set(value As Boolean)
            _isShow = value
        End Set
    End Property

    ''' <summary>
    ''' The setter still accepts Nothing, which replaces the empty-string default.
    ''' </summary>
    Public Property SeparateText As String
        Get
            Return _SeparateText
        End Get
        Set(value As String)
            _SeparateText = value
        End Set
    End Property

    ''' <summary>
    ''' The format is stored as raw text, and nothing here checks that it is a valid format string.
    ''' </summary>
    Public Property ValueFormat As String
        Get
            Return _valueFormat
        End Get
        Set(value As String)
            _valueFormat = value
        End Set
    End Property
End Class
