Option Strict Off
Option Explicit On

' The types that SoapService.vb names beside it, in the form the web-service proxy generator gives
' them: the data contracts of the V2 LanguageService (members only as far as the calls need) and
' the Completed delegates and event arguments of the Async operations.

Namespace com.microsofttranslator.api

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2")>  _
    Partial Public Class TranslateOptions
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2")>  _
    Partial Public Class Translation
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2")>  _
    Partial Public Class GetTranslationsResponse
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2")>  _
    Partial Public Class TranslateArrayResponse
    End Class

    <System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2")>  _
    Partial Public Class TranslateArray2Response
    End Class

    ''' <summary>
    ''' AddTranslation returns no value, so its handler gets the base AsyncCompletedEventArgs and
    ''' learns the outcome only from Error and Cancelled; there is no Result to read.
    ''' </summary>
    Public Delegate Sub AddTranslationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' Each typed Completed delegate in this file is paired with its own EventArgs class below; a
    ''' handler should test e.Error and e.Cancelled before it reads e.Result, because the getter
    ''' throws in either case.
    ''' </summary>
    Public Delegate Sub BreakSentencesCompletedEventHandler(ByVal sender As Object, ByVal e As BreakSentencesCompletedEventArgs)

    Partial Public Class BreakSentencesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Outputs of the finished call; only element 0 is ever read, and the array given to the
        ''' constructor is kept as it is rather than copied.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly can create one; exception, cancelled and userState
        ''' go to the base class, which exposes them as Error, Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As Integer()
            Get
                ' From AsyncCompletedEventArgs: when Error is set it throws a
                ' TargetInvocationException with the call's exception as InnerException, when the
                ' call was cancelled it throws InvalidOperationException, and otherwise it returns
                ' so the cast below runs.
                Me.RaiseExceptionIfNecessary
                ' CType to an array type is a reference cast: element 0 must be an Integer array
                ' or Nothing, any other object raises InvalidCastException, and an empty results
                ' array raises IndexOutOfRangeException.
                Return CType(Me.results(0),Integer())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Worked case: a Detect call that failed gives e.Error set to the exception and e.Cancelled
    ''' False, so reading e.Result throws a TargetInvocationException instead of returning Nothing.
    ''' </summary>
    Public Delegate Sub DetectCompletedEventHandler(ByVal sender As Object, ByVal e As DetectCompletedEventArgs)

    Partial Public Class DetectCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' With Option Strict Off, CType to String uses VB's conversion rules: a Nothing
                ' element gives Nothing, a boxed number or other primitive becomes its text, and
                ' any other object raises InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    Public Delegate Sub DetectArrayCompletedEventHandler(ByVal sender As Object, ByVal e As DetectArrayCompletedEventArgs)

    Partial Public Class DetectArrayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Returns the stored array itself, so when several handlers are attached to the
                ' same event, a change one of them makes to its elements is seen by the handlers
                ' that run after it.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' GetAppIdToken's result comes back as a String, read through the same checks and the same
    ''' cast as Detect's.
    ''' </summary>
    Public Delegate Sub GetAppIdTokenCompletedEventHandler(ByVal sender As Object, ByVal e As GetAppIdTokenCompletedEventArgs)

    Partial Public Class GetAppIdTokenCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    Public Delegate Sub GetLanguageNamesCompletedEventHandler(ByVal sender As Object, ByVal e As GetLanguageNamesCompletedEventArgs)

    Partial Public Class GetLanguageNamesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Nothing in element 0 gives a Nothing array, not an empty one, so a caller that
                ' loops over Result has to test for Nothing first.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class

    Public Delegate Sub GetLanguagesForSpeakCompletedEventHandler(ByVal sender As Object, ByVal e As GetLanguagesForSpeakCompletedEventArgs)

    Partial Public Class GetLanguagesForSpeakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' Each read repeats the Error and Cancelled check, so reading Result twice either
                ' returns the same array both times or throws both times.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class

    Public Delegate Sub GetLanguagesForTranslateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLanguagesForTranslateCompletedEventArgs)

    Partial Public Class GetLanguagesForTranslateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class

    Public Delegate Sub GetTranslationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetTranslationsCompletedEventArgs)

    Partial Public Class GetTranslationsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As GetTranslationsResponse
            Get
                Me.RaiseExceptionIfNecessary
                ' The response object is handed out exactly as stored, with no copy and no check
                ' of its members beyond the type test of the cast.
                Return CType(Me.results(0),GetTranslationsResponse)
            End Get
        End Property
    End Class

    Public Delegate Sub TranslateCompletedEventHandler(ByVal sender As Object, ByVal e As TranslateCompletedEventArgs)

    Partial Public Class TranslateCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Translate's answer is read the same way as Detect's: the error check runs before
                ' element 0 is converted to String, so a failed call yields an exception, not a
                ' partial result.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Like AddTranslation, AddTranslationArray has no result, so its handler also takes plain
    ''' AsyncCompletedEventArgs.
    ''' </summary>
    Public Delegate Sub AddTranslationArrayCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    Public Delegate Sub GetTranslationsArrayCompletedEventHandler(ByVal sender As Object, ByVal e As GetTranslationsArrayCompletedEventArgs)

    Partial Public Class GetTranslationsArrayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' userState is whatever object the caller passed when starting the Async call; it comes
        ''' back as UserState so one handler can tell apart several calls that are still running at
        ''' once.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As GetTranslationsResponse()
            Get
                Me.RaiseExceptionIfNecessary
                ' The stored object must be an array of responses; a result of another type, such
                ' as a single GetTranslationsResponse, fails the cast with InvalidCastException.
                Return CType(Me.results(0),GetTranslationsResponse())
            End Get
        End Property
    End Class

    Public Delegate Sub SpeakCompletedEventHandler(ByVal sender As Object, ByVal e As SpeakCompletedEventArgs)

    Partial Public Class SpeakCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' Speak's answer is a String like Translate's and goes through the same conversion
                ' in CType.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    Public Delegate Sub TranslateArrayCompletedEventHandler(ByVal sender As Object, ByVal e As TranslateArrayCompletedEventArgs)

    Partial Public Class TranslateArrayCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As TranslateArrayResponse()
            Get
                Me.RaiseExceptionIfNecessary
                ' Arrays are not converted element by element: the stored object must already be
                ' an array of TranslateArrayResponse, or of a type derived from it, or Nothing.
                Return CType(Me.results(0),TranslateArrayResponse())
            End Get
        End Property
    End Class

    ''' <summary>
    ''' TranslateArray2 has its own delegate and EventArgs type, so a handler written for
    ''' TranslateArray can't be attached to its Completed event.
    ''' </summary>
    Public Delegate Sub TranslateArray2CompletedEventHandler(ByVal sender As Object, ByVal e As TranslateArray2CompletedEventArgs)

    Partial Public Class TranslateArray2CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>The operation's answer; throws the call's error, if any, when read.</summary>
        Public ReadOnly Property Result() As TranslateArray2Response()
            Get
                Me.RaiseExceptionIfNecessary
                ' Element 0 must already be a TranslateArray2Response array or Nothing; an empty
                ' results array fails on the index before the cast, and a Nothing results array
                ' fails with NullReferenceException.
                Return CType(Me.results(0),TranslateArray2Response())
            End Get
        End Property
    End Class

End Namespace
