Imports System.IO

Module CommonModule

    ' Takes a value such as "Regular,Bold,Italic,Underline" and returns its FontStyle
    Public Function getFontStyle(ByVal value As String) As FontStyle
        ' drop any blanks it may hold
        value = Replace(value, " ", "")
        ' split it at the commas
        Dim arrayValue() As String = Split(value, ",")

        Dim sum As Integer = 0
        For Each field As Integer In [Enum].GetValues(GetType(FontStyle))
            Dim myenum As FontStyle = field
            ' A name counts only when it exactly matches an enum name, case included; unknown
            ' names are ignored and Regular adds 0, so "Bold, Italic" gives 1 + 2 = 3.
            If Array.IndexOf(arrayValue, myenum.ToString) >= 0 Then
                sum += field
            End If
        Next
        Return [Enum].ToObject(GetType(FontStyle), sum)
    End Function

    Public Function convertRGBtoHTML(ByVal value As Color) As String
        Return ColorTranslator.ToHtml(value)
    End Function

    Public Function convertHTMLtoRGB(ByVal value As String) As Color
        ' Bare hex without '#' is cut to its last six digits, so "FF00FF00" becomes "#00FF00";
        ' named colours pass through unchanged.
        If IsNumeric("&H" & value) Then value = "#" & Right(value, 6)
        Return ColorTranslator.FromHtml(value)
    End Function
    ' Returns the chosen picture file, or the default picture when the name is blank
    ' or the file does not exist.
    Public Function GetImageFile(ByVal fileName As String) As String
        ' return the default picture when there is no value
        If String.IsNullOrWhiteSpace(fileName) Then
            fileName = My.Application.DEFAULT_FILE
            ' if the path does not exist
        ElseIf Not File.Exists(fileName) Then
            fileName = My.Application.DEFAULT_FILE
        End If
        ' if it exists, return it as it is
        Return fileName
    End Function
End Module

<Serializable>
Public Class ConfigClass
    Private _styleImage As String
    Private _styletransparent As Color
    Private _styleValue As New Hashtable

    Public Property StyleImage As String
        Get
            Return _styleImage
        End Get
        Set(ByVal value As String)
            _styleImage = value
        End Set
    End Property

    Public Property StyleTransparent As Color
        Get
            Return _styletransparent
        End Get
        Set(ByVal value As Color)
            _styletransparent = value
        End Set
    End Property

    Default Public Property StyleValue(ByVal key As String) As StyleClass
        Get
            Return _styleValue(key)
        End Get
        Set(ByVal value As StyleClass)
            ' Replacing an existing key avoids Hashtable.Add throwing on a duplicate; reading an
            ' absent key returns Nothing.
            If _styleValue.ContainsKey(key) Then
                _styleValue(key) = value
            Else
                _styleValue.Add(key, value)
            End If
        End Set
    End Property

End Class
