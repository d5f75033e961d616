''' <summary>
''' Holds a language and its code as two strings, set together by the constructor and changeable
''' later through properties.
''' </summary>
Public Class LanguageCode
    Public Sub New(ByVal _lang As String, ByVal _langCode As String)
        ' Assigns through the property setters, which store values unchecked, so null or empty
        ' strings are kept as given.
        lang = _lang
        langCode = _langCode
    End Sub

    Public Property langCode() As String
        Get
            Return langCodeValue
        End Get
        Set(value As String)
            langCodeValue = value
        End Set
    End Property

    Public Property lang() As String
        Get
            Return langValue
        End Get
        Set(valueNew As String)
            langValue = valueNew
        End Set
    End Property

    Private langCodeValue As String
    Private langValue As String
End Class
