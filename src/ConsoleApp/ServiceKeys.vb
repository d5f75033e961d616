' Exposes a translator subscription key as a compile-time constant for the console app.
Namespace ConsoleApp
Public NotInheritable Class ServiceKeys
    Public Const TranslatorSubscriptionKey As String = ""
    ''' <summary>
    ''' A private constructor with NotInheritable means the class is never instantiated or
    ''' subclassed.
    ''' </summary>
    Private Sub New()
    End Sub
End Class
End Namespace
