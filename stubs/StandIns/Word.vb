' Stand-in for Word's object model (Microsoft.Office.Interop.Word), which can't be had here: a
' document of paragraphs, with a selection of some of them, as the add-in reaches them.
Namespace Microsoft.Office.Interop.Word

    Public Class _Application
        Public Property StatusBar As String
        Public ReadOnly Property Paragraphs As New List(Of Paragraph)
        Public Property Selection As New Selection(Me, 0, 0)
    End Class

    Public Class Selection
        Public ReadOnly Property Paragraphs As Paragraphs

        ''' <summary>The paragraphs first to last (0-based) of the document.</summary>
        Public Sub New(ByVal app As _Application, ByVal first As Integer, ByVal last As Integer)
            Paragraphs = New Paragraphs(app, first, last)
        End Sub
    End Class

    Public Class Paragraphs
        Private ReadOnly app As _Application
        Private ReadOnly firstIndex, lastIndex As Integer

        Public Sub New(ByVal app As _Application, ByVal first As Integer, ByVal last As Integer)
            Me.app = app : firstIndex = first : lastIndex = last
        End Sub

        Public ReadOnly Property First As Paragraph
            Get
                Return If(firstIndex < app.Paragraphs.Count, app.Paragraphs(firstIndex), Nothing)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Math.Min(lastIndex, app.Paragraphs.Count - 1) - firstIndex + 1
            End Get
        End Property
    End Class

    Public Class Paragraph
        Private ReadOnly app As _Application
        Public ReadOnly Property Range As New Range

        Public Sub New(ByVal app As _Application, ByVal text As String)
            Me.app = app
            Range.Text = text
        End Sub

        ''' <summary>The paragraph after this one; Nothing after the last.</summary>
        Public Function [Next]() As Paragraph
            Dim at = app.Paragraphs.IndexOf(Me) + 1
            Return If(at < app.Paragraphs.Count, app.Paragraphs(at), Nothing)
        End Function
    End Class

    Public Class Range
        Public Property Text As String
    End Class

End Namespace
