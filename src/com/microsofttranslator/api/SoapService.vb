Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.microsofttranslator.api
    
    ''' <summary>
    ''' SOAP client for the translation service's V2 LanguageService contract. Every operation has a
    ''' blocking method that throws on failure, plus two Async overloads that report the outcome
    ''' through a matching Completed event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1055.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="BasicHttpBinding_LanguageService", [Namespace]:="http://tempuri.org/")>  _
    Public Class SoapService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each completion callback is created on first use of its Async method and then reused for
        ''' every later call of that operation.
        ''' </summary>
        Private AddTranslationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BreakSentencesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DetectOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DetectArrayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAppIdTokenOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLanguageNamesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLanguagesForSpeakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetLanguagesForTranslateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTranslationsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TranslateOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AddTranslationArrayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetTranslationsArrayOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SpeakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TranslateArrayOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' TranslateArray2 keeps its own callback field, separate from TranslateArray's.
        ''' Completions of the two operations therefore reach separate handlers and events, even
        ''' though both take the same five arguments.
        ''' </summary>
        Private TranslateArray2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays False only while default credentials were switched on by the constructor for a
        ''' localhost address. Any explicit set of UseDefaultCredentials, or a non-local starting
        ''' address, makes it True, and from then on a change of Url never touches the credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Each instance reads the settings value once, here. A later change to that setting
        ''' affects only objects created afterwards. An existing client keeps its address until code
        ''' assigns Url.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the Url and credential properties already hold
            ' the base defaults when the lines below replace or test them.
            MyBase.New
            ' The endpoint comes from application settings, so a changed address in the
            ' configuration redirects every call without code changes. The local-host test below
            ' runs on that value.
            Me.Url = My.MySettings.Default.garridor_com_microsofttranslator_api_SoapService
            ' A localhost service gets the current Windows user's credentials by default. The flag
            ' is left False so that moving Url to a remote host later turns them off again.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowing UseDefaultCredentials setter, which
                ' sets the flag to True. The next line must follow it to put the flag back to
                ' False. Otherwise a later move to a remote address would leave the credentials
                ' switched on.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local starting address the base default is kept and treated as the
                ' caller's own choice, so no later Url change alters it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows hides the base property only when the object is used through a SoapService
        ''' reference. A caller holding a SoapHttpClientProtocol or WebClientProtocol reference
        ''' reaches the base property directly and skips the credential bookkeeping here.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold before default credentials are turned off: the
                ' current address is on localhost, the caller has never set UseDefaultCredentials,
                ' and the new address is not on localhost. Only the default that the constructor
                ' switched on for a local address is undone. A value the caller chose is kept
                ' across address changes. The check reads MyBase.Url, so it has to run before the
                ' assignment below replaces the old address.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property rather than Me.UseDefaultCredentials, so the flag
                    ' stays False. Example: a client built for localhost on port 8080 starts with
                    ' credentials on. Setting Url to a remote host turns them off. Setting it back
                    ' to the same localhost address leaves them off, because this setter only ever
                    ' switches them off and never on.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Like Url, this hides rather than overrides the base member. Setting it through a
        ''' base-type reference changes the credentials without marking them as explicitly chosen.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is written before the flag, so the flag is set even when the new
                ' value equals the old one.
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as explicit, even one that writes the current value or
                ' False. After it, Url changes leave the credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Completion events are raised through the synchronization context captured when the Async
        ''' method was called. A call started on a Windows Forms UI thread therefore delivers its
        ''' event back on that thread.
        ''' </summary>
        Public Event AddTranslationCompleted As AddTranslationCompletedEventHandler
        
        ''' <summary>
        ''' None of these events fires for the blocking methods. Each one is raised solely from its
        ''' own On...OperationCompleted callback after a call to the matching Async method, and only
        ''' if a handler is attached at that moment.
        ''' </summary>
        Public Event BreakSentencesCompleted As BreakSentencesCompletedEventHandler
        
        Public Event DetectCompleted As DetectCompletedEventHandler
        
        Public Event DetectArrayCompleted As DetectArrayCompletedEventHandler
        
        Public Event GetAppIdTokenCompleted As GetAppIdTokenCompletedEventHandler
        
        Public Event GetLanguageNamesCompleted As GetLanguageNamesCompletedEventHandler
        
        Public Event GetLanguagesForSpeakCompleted As GetLanguagesForSpeakCompletedEventHandler
        
        Public Event GetLanguagesForTranslateCompleted As GetLanguagesForTranslateCompletedEventHandler
        
        Public Event GetTranslationsCompleted As GetTranslationsCompletedEventHandler
        
        Public Event TranslateCompleted As TranslateCompletedEventHandler
        
        Public Event AddTranslationArrayCompleted As AddTranslationArrayCompletedEventHandler
        
        Public Event GetTranslationsArrayCompleted As GetTranslationsArrayCompletedEventHandler
        
        Public Event SpeakCompleted As SpeakCompletedEventHandler
        
        Public Event TranslateArrayCompleted As TranslateArrayCompletedEventHandler
        
        Public Event TranslateArray2Completed As TranslateArray2CompletedEventHandler
        
        ''' <summary>
        ''' The action URI and the request and response namespaces must match the service contract
        ''' exactly. Literal, wrapped style means the parameters are sent as child elements of one
        ''' element named after the operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/AddTranslation", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AddTranslation(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal originalText As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal translatedText As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal from As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal [to] As String, ByVal rating As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal ratingSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal contentType As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal category As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal user As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal uri As String)
            ' Invoke looks up this method's SOAP metadata by the name string, so "AddTranslation"
            ' must stay equal to the method's own name. Renaming one without the other makes every
            ' call fail. The array must list the arguments in the declared parameter order,
            ' including the Specified flag.
            Me.Invoke("AddTranslation", New Object() {appId, originalText, translatedText, from, [to], rating, ratingSpecified, contentType, category, user, uri})
        End Sub
        
        ''' <summary>
        ''' Shorthand for the overload below with Nothing as the state. A call started this way can
        ''' only be cancelled with CancelAsync(Nothing). Its Completed handler cannot tell it apart
        ''' from another stateless AddTranslation call by UserState.
        ''' </summary>
        Public Overloads Sub AddTranslationAsync(ByVal appId As String, ByVal originalText As String, ByVal translatedText As String, ByVal from As String, ByVal [to] As String, ByVal rating As Integer, ByVal ratingSpecified As Boolean, ByVal contentType As String, ByVal category As String, ByVal user As String, ByVal uri As String)
            Me.AddTranslationAsync(appId, originalText, translatedText, from, [to], rating, ratingSpecified, contentType, category, user, uri, Nothing)
        End Sub
        
        Public Overloads Sub AddTranslationAsync(ByVal appId As String, ByVal originalText As String, ByVal translatedText As String, ByVal from As String, ByVal [to] As String, ByVal rating As Integer, ByVal ratingSpecified As Boolean, ByVal contentType As String, ByVal category As String, ByVal user As String, ByVal uri As String, ByVal userState As Object)
            ' The delegate is built once and kept; every later AddTranslationAsync call passes the
            ' same instance.
            If (Me.AddTranslationOperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this instance. The completion therefore runs the
                ' handler of the client object that started the call, even when several clients
                ' exist side by side.
                Me.AddTranslationOperationCompleted = AddressOf Me.OnAddTranslationOperationCompleted
            End If
            ' The asynchronous call reuses the attributes of the blocking AddTranslation method,
            ' found by the same name string, and the argument array must match that method's
            ' parameter order. userState keys the pending call. Two calls in flight with the same
            ' state, or both with Nothing as the shorter overload passes, make InvokeAsync throw
            ' an ArgumentException.
            Me.InvokeAsync("AddTranslation", New Object() {appId, originalText, translatedText, from, [to], rating, ratingSpecified, contentType, category, user, uri}, Me.AddTranslationOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the argument object that InvokeAsync hands to the callback when the exchange
        ''' ends, whether it succeeded, failed or was cancelled. It turns that object into the
        ''' operation's own event.
        ''' </summary>
        Private Sub OnAddTranslationOperationCompleted(ByVal arg As Object)
            ' AddTranslationCompletedEvent is the backing field Visual Basic creates for the
            ' event. Checking it skips building the event arguments when no handler is attached,
            ' in which case a completed call, including a failed one, goes unnoticed.
            If (Not (Me.AddTranslationCompletedEvent) Is Nothing) Then
                ' The cast matches what InvokeAsync passes to its callback. Results is not read,
                ' because this operation has no return value to hand on.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' AddTranslation has no return value, so the plain AsyncCompletedEventArgs carries
                ' only the error, the cancel flag and the caller's state. A service fault shows up
                ' here in Error instead of being thrown.
                RaiseEvent AddTranslationCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one text and its language and returns Integers. The item attribute marks array
        ''' elements as not nillable, so a nil can only affect the array as a whole, never a single
        ''' element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/BreakSentences", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BreakSentences(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal text As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal language As String) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays", IsNullable:=false)> Integer()
            ' The first element of the Invoke result is the deserialized return value. A blocking
            ' call throws SoapException when the service returns a fault and WebException when the
            ' transport fails.
            Dim results() As Object = Me.Invoke("BreakSentences", New Object() {appId, text, language})
            ' The result is a list of integers rather than sentence strings. Because the array is
            ' nillable, a nil response comes back as Nothing, and callers must check for it before
            ' indexing.
            Return CType(results(0),Integer())
        End Function
        
        ''' <summary>
        ''' A caller needing several BreakSentences calls in flight must use the overload below with
        ''' a distinct state object per call, for example a new Object created for each request.
        ''' </summary>
        Public Overloads Sub BreakSentencesAsync(ByVal appId As String, ByVal text As String, ByVal language As String)
            Me.BreakSentencesAsync(appId, text, language, Nothing)
        End Sub
        
        ''' <summary>
        ''' This argument array and the one in BreakSentences must list the same three values in the
        ''' same order. InvokeAsync takes the parameter layout from the blocking method's
        ''' attributes, not from this method's signature.
        ''' </summary>
        Public Overloads Sub BreakSentencesAsync(ByVal appId As String, ByVal text As String, ByVal language As String, ByVal userState As Object)
            If (Me.BreakSentencesOperationCompleted Is Nothing) Then
                Me.BreakSentencesOperationCompleted = AddressOf Me.OnBreakSentencesOperationCompleted
            End If
            Me.InvokeAsync("BreakSentences", New Object() {appId, text, language}, Me.BreakSentencesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Unlike the AddTranslation callback, this one passes the whole Results array on. That
        ''' array's first element holds the Integer array that the blocking BreakSentences would
        ''' have returned.
        ''' </summary>
        Private Sub OnBreakSentencesOperationCompleted(ByVal arg As Object)
            If (Not (Me.BreakSentencesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BreakSentencesCompleted(Me, New BreakSentencesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends one text and returns a single String. Both arguments are nillable, so Nothing is
        ''' sent as an explicit nil element rather than being left out of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/Detect", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Detect(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal text As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
            Dim results() As Object = Me.Invoke("Detect", New Object() {appId, text})
            ' A nil language element in the response comes back as Nothing rather than as a
            ' string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub DetectAsync(ByVal appId As String, ByVal text As String)
            Me.DetectAsync(appId, text, Nothing)
        End Sub
        
        ''' <summary>
        ''' The two-element array below mirrors Detect(appId, text). Adding a parameter to Detect
        ''' means updating this array, both DetectAsync overloads and the blocking call together.
        ''' </summary>
        Public Overloads Sub DetectAsync(ByVal appId As String, ByVal text As String, ByVal userState As Object)
            If (Me.DetectOperationCompleted Is Nothing) Then
                Me.DetectOperationCompleted = AddressOf Me.OnDetectOperationCompleted
            End If
            Me.InvokeAsync("Detect", New Object() {appId, text}, Me.DetectOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards Results to DetectCompletedEventArgs. Its first element is the String the
        ''' blocking Detect would return, which is Nothing when the response element is nil.
        ''' </summary>
        Private Sub OnDetectOperationCompleted(ByVal arg As Object)
            If (Not (Me.DetectCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DetectCompleted(Me, New DetectCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Batch form of Detect. The texts array is sent as one nillable wrapper element whose
        ''' items carry their own namespace. An empty array is sent as an empty wrapper, while
        ''' Nothing is sent as a nil wrapper.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/DetectArray", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DetectArray(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal texts() As String) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> String()
            Dim results() As Object = Me.Invoke("DetectArray", New Object() {appId, texts})
            ' CType passes Nothing through unchanged, so a nil response array reaches the caller
            ' as Nothing rather than as an empty array.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub DetectArrayAsync(ByVal appId As String, ByVal texts() As String)
            Me.DetectArrayAsync(appId, texts, Nothing)
        End Sub
        
        ''' <summary>
        ''' The state given here reaches DetectArrayCompleted unchanged as UserState. One handler
        ''' can use it to match a result to the batch that produced it when several batches are
        ''' pending.
        ''' </summary>
        Public Overloads Sub DetectArrayAsync(ByVal appId As String, ByVal texts() As String, ByVal userState As Object)
            If (Me.DetectArrayOperationCompleted Is Nothing) Then
                Me.DetectArrayOperationCompleted = AddressOf Me.OnDetectArrayOperationCompleted
            End If
            Me.InvokeAsync("DetectArray", New Object() {appId, texts}, Me.DetectArrayOperationCompleted, userState)
        End Sub
        
        Private Sub OnDetectArrayOperationCompleted(ByVal arg As Object)
            If (Not (Me.DetectArrayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array goes on whole. Its first element is the String array the
                ' blocking DetectArray would have returned.
                RaiseEvent DetectArrayCompleted(Me, New DetectArrayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Each Integer has a Specified flag marked XmlIgnore, and the serializer writes the
        ''' Integer only when its flag is True. Example: minRatingRead 3 with True, maxRatingWrite 0
        ''' with False, expireSeconds 600 with True sends minRatingRead and expireSeconds and no
        ''' maxRatingWrite element at all.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/GetAppIdToken", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAppIdToken(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, ByVal minRatingRead As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal minRatingReadSpecified As Boolean, ByVal maxRatingWrite As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal maxRatingWriteSpecified As Boolean, ByVal expireSeconds As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal expireSecondsSpecified As Boolean) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
            ' Each value sits directly before its Specified flag, matching the declared parameter
            ' order. The array is matched to parameters by position alone, so a shifted entry
            ' sends a value under the wrong element or fails serialization.
            Dim results() As Object = Me.Invoke("GetAppIdToken", New Object() {appId, minRatingRead, minRatingReadSpecified, maxRatingWrite, maxRatingWriteSpecified, expireSeconds, expireSecondsSpecified})
            ' The token comes back as a String, or as Nothing when the response element is nil.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetAppIdTokenAsync(ByVal appId As String, ByVal minRatingRead As Integer, ByVal minRatingReadSpecified As Boolean, ByVal maxRatingWrite As Integer, ByVal maxRatingWriteSpecified As Boolean, ByVal expireSeconds As Integer, ByVal expireSecondsSpecified As Boolean)
            Me.GetAppIdTokenAsync(appId, minRatingRead, minRatingReadSpecified, maxRatingWrite, maxRatingWriteSpecified, expireSeconds, expireSecondsSpecified, Nothing)
        End Sub
        
        ''' <summary>
        ''' All seven values, flags included, must be in the array. The flags are parameters of the
        ''' SOAP method even though they are never written to the XML themselves.
        ''' </summary>
        Public Overloads Sub GetAppIdTokenAsync(ByVal appId As String, ByVal minRatingRead As Integer, ByVal minRatingReadSpecified As Boolean, ByVal maxRatingWrite As Integer, ByVal maxRatingWriteSpecified As Boolean, ByVal expireSeconds As Integer, ByVal expireSecondsSpecified As Boolean, ByVal userState As Object)
            If (Me.GetAppIdTokenOperationCompleted Is Nothing) Then
                Me.GetAppIdTokenOperationCompleted = AddressOf Me.OnGetAppIdTokenOperationCompleted
            End If
            Me.InvokeAsync("GetAppIdToken", New Object() {appId, minRatingRead, minRatingReadSpecified, maxRatingWrite, maxRatingWriteSpecified, expireSeconds, expireSecondsSpecified}, Me.GetAppIdTokenOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAppIdTokenOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAppIdTokenCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The token String is the first element of the forwarded Results. On failure,
                ' Error holds the exception instead.
                RaiseEvent GetAppIdTokenCompleted(Me, New GetAppIdTokenCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The locale and the languageCodes array travel as separate elements. languageCodes is a
        ''' nillable array, like texts in DetectArray. The result is a String array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/GetLanguageNames", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLanguageNames(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal locale As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal languageCodes() As String) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> String()
            Dim results() As Object = Me.Invoke("GetLanguageNames", New Object() {appId, locale, languageCodes})
            ' A nil result array comes back as Nothing and must be checked before indexing.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetLanguageNamesAsync(ByVal appId As String, ByVal locale As String, ByVal languageCodes() As String)
            Me.GetLanguageNamesAsync(appId, locale, languageCodes, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array keeps appId, locale and languageCodes in declaration order. Swapping
        ''' locale with the array argument fails serialization, since the types no longer match
        ''' their elements.
        ''' </summary>
        Public Overloads Sub GetLanguageNamesAsync(ByVal appId As String, ByVal locale As String, ByVal languageCodes() As String, ByVal userState As Object)
            If (Me.GetLanguageNamesOperationCompleted Is Nothing) Then
                Me.GetLanguageNamesOperationCompleted = AddressOf Me.OnGetLanguageNamesOperationCompleted
            End If
            Me.InvokeAsync("GetLanguageNames", New Object() {appId, locale, languageCodes}, Me.GetLanguageNamesOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLanguageNamesOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLanguageNamesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes Results on whole. Its first element is the String array the blocking
                ' GetLanguageNames would return.
                RaiseEvent GetLanguageNamesCompleted(Me, New GetLanguageNamesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs only appId and returns a String array. That array is Nothing when the response
        ''' element is nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/GetLanguagesForSpeak", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLanguagesForSpeak(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> String()
            ' Even with a single argument the call needs an Object array of length one. Invoke
            ' does not accept the bare value.
            Dim results() As Object = Me.Invoke("GetLanguagesForSpeak", New Object() {appId})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetLanguagesForSpeakAsync(ByVal appId As String)
            Me.GetLanguagesForSpeakAsync(appId, Nothing)
        End Sub
        
        ''' <summary>
        ''' Callback and state handling follow AddTranslationAsync. Only the operation name and the
        ''' one-element argument array differ.
        ''' </summary>
        Public Overloads Sub GetLanguagesForSpeakAsync(ByVal appId As String, ByVal userState As Object)
            If (Me.GetLanguagesForSpeakOperationCompleted Is Nothing) Then
                Me.GetLanguagesForSpeakOperationCompleted = AddressOf Me.OnGetLanguagesForSpeakOperationCompleted
            End If
            Me.InvokeAsync("GetLanguagesForSpeak", New Object() {appId}, Me.GetLanguagesForSpeakOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLanguagesForSpeakOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLanguagesForSpeakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLanguagesForSpeakCompleted(Me, New GetLanguagesForSpeakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same shape as GetLanguagesForSpeak, with its own action. The two methods differ only in
        ''' the name string and the attribute, so copying one to make the other means changing both,
        ''' or calls reach the wrong operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/GetLanguagesForTranslate", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLanguagesForTranslate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> String()
            Dim results() As Object = Me.Invoke("GetLanguagesForTranslate", New Object() {appId})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub GetLanguagesForTranslateAsync(ByVal appId As String)
            Me.GetLanguagesForTranslateAsync(appId, Nothing)
        End Sub
        
        ''' <summary>
        ''' The name string passed to InvokeAsync selects which method's attributes are used. A typo
        ''' here sends the request to another operation or makes InvokeAsync fail.
        ''' </summary>
        Public Overloads Sub GetLanguagesForTranslateAsync(ByVal appId As String, ByVal userState As Object)
            If (Me.GetLanguagesForTranslateOperationCompleted Is Nothing) Then
                Me.GetLanguagesForTranslateOperationCompleted = AddressOf Me.OnGetLanguagesForTranslateOperationCompleted
            End If
            Me.InvokeAsync("GetLanguagesForTranslate", New Object() {appId}, Me.GetLanguagesForTranslateOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLanguagesForTranslateOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLanguagesForTranslateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetLanguagesForTranslateCompleted(Me, New GetLanguagesForTranslateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' maxTranslations follows the same Specified rule as rating in AddTranslation. Example: 5
        ''' with maxTranslationsSpecified False sends no maxTranslations element. options is a
        ''' TranslateOptions object sent as a nillable element, so Nothing sends nil. The result is
        ''' one GetTranslationsResponse object, not an array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/GetTranslations", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTranslations(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal text As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal from As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal [to] As String, ByVal maxTranslations As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal maxTranslationsSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal options As TranslateOptions) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> GetTranslationsResponse
            Dim results() As Object = Me.Invoke("GetTranslations", New Object() {appId, text, from, [to], maxTranslations, maxTranslationsSpecified, options})
            ' The cast expects the single response object. A nil response element gives Nothing.
            Return CType(results(0),GetTranslationsResponse)
        End Function
        
        Public Overloads Sub GetTranslationsAsync(ByVal appId As String, ByVal text As String, ByVal from As String, ByVal [to] As String, ByVal maxTranslations As Integer, ByVal maxTranslationsSpecified As Boolean, ByVal options As TranslateOptions)
            Me.GetTranslationsAsync(appId, text, from, [to], maxTranslations, maxTranslationsSpecified, options, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array follows the declared order, with maxTranslationsSpecified directly
        ''' after maxTranslations and options last.
        ''' </summary>
        Public Overloads Sub GetTranslationsAsync(ByVal appId As String, ByVal text As String, ByVal from As String, ByVal [to] As String, ByVal maxTranslations As Integer, ByVal maxTranslationsSpecified As Boolean, ByVal options As TranslateOptions, ByVal userState As Object)
            If (Me.GetTranslationsOperationCompleted Is Nothing) Then
                Me.GetTranslationsOperationCompleted = AddressOf Me.OnGetTranslationsOperationCompleted
            End If
            Me.InvokeAsync("GetTranslations", New Object() {appId, text, from, [to], maxTranslations, maxTranslationsSpecified, options}, Me.GetTranslationsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTranslationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTranslationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The first element of the forwarded Results is the GetTranslationsResponse that
                ' the blocking call would return.
                RaiseEvent GetTranslationsCompleted(Me, New GetTranslationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Six nillable strings in fixed order: appId, text, from, to, contentType, category.
        ''' Passing Nothing for contentType or category still sends the element, marked nil, rather
        ''' than leaving it out. [to] is bracketed only because To is a Visual Basic keyword, and
        ''' the parameter is still named to.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/Translate", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Translate(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal text As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal from As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal [to] As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal contentType As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal category As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
            ' Position in this array decides which element a value goes under. Swapping from and
            ' [to] here would still serialize, since both are strings, but would request the
            ' opposite direction.
            Dim results() As Object = Me.Invoke("Translate", New Object() {appId, text, from, [to], contentType, category})
            ' Returns the translated String, or Nothing when the response element is nil.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub TranslateAsync(ByVal appId As String, ByVal text As String, ByVal from As String, ByVal [to] As String, ByVal contentType As String, ByVal category As String)
            Me.TranslateAsync(appId, text, from, [to], contentType, category, Nothing)
        End Sub
        
        ''' <summary>
        ''' The six arguments must keep the order of Translate. userState only tags the pending call
        ''' and is not sent to the service.
        ''' </summary>
        Public Overloads Sub TranslateAsync(ByVal appId As String, ByVal text As String, ByVal from As String, ByVal [to] As String, ByVal contentType As String, ByVal category As String, ByVal userState As Object)
            If (Me.TranslateOperationCompleted Is Nothing) Then
                Me.TranslateOperationCompleted = AddressOf Me.OnTranslateOperationCompleted
            End If
            Me.InvokeAsync("Translate", New Object() {appId, text, from, [to], contentType, category}, Me.TranslateOperationCompleted, userState)
        End Sub
        
        Private Sub OnTranslateOperationCompleted(ByVal arg As Object)
            If (Not (Me.TranslateCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The first element of the forwarded Results is the translated String.
                RaiseEvent TranslateCompleted(Me, New TranslateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Sub with no result, like AddTranslation. The items of the translations array use a
        ''' namespace different from the one used for the plain string arrays, so Translation
        ''' objects serialize under that other namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/AddTranslationArray", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub AddTranslationArray(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2")> ByVal translations() As Translation, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal from As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal [to] As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal options As TranslateOptions)
            ' Invoke's result array is discarded because the operation returns nothing. A fault or
            ' transport failure still arrives as an exception from Invoke.
            Me.Invoke("AddTranslationArray", New Object() {appId, translations, from, [to], options})
        End Sub
        
        Public Overloads Sub AddTranslationArrayAsync(ByVal appId As String, ByVal translations() As Translation, ByVal from As String, ByVal [to] As String, ByVal options As TranslateOptions)
            Me.AddTranslationArrayAsync(appId, translations, from, [to], options, Nothing)
        End Sub
        
        ''' <summary>
        ''' The five arguments are passed in the order of AddTranslationArray. The completion
        ''' carries no result, only error, cancel flag and state.
        ''' </summary>
        Public Overloads Sub AddTranslationArrayAsync(ByVal appId As String, ByVal translations() As Translation, ByVal from As String, ByVal [to] As String, ByVal options As TranslateOptions, ByVal userState As Object)
            If (Me.AddTranslationArrayOperationCompleted Is Nothing) Then
                Me.AddTranslationArrayOperationCompleted = AddressOf Me.OnAddTranslationArrayOperationCompleted
            End If
            Me.InvokeAsync("AddTranslationArray", New Object() {appId, translations, from, [to], options}, Me.AddTranslationArrayOperationCompleted, userState)
        End Sub
        
        Private Sub OnAddTranslationArrayOperationCompleted(ByVal arg As Object)
            If (Not (Me.AddTranslationArrayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Uses the plain AsyncCompletedEventArgs, as AddTranslation does, because there is
                ' no result value to forward.
                RaiseEvent AddTranslationArrayCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Batch counterpart of GetTranslations. It takes a texts array instead of one text and
        ''' returns an array of GetTranslationsResponse. maxTranslations and its flag behave as in
        ''' GetTranslations, so one flag governs the whole batch.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/GetTranslationsArray", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetTranslationsArray(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal texts() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal from As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal [to] As String, ByVal maxTranslations As Integer, <System.Xml.Serialization.XmlIgnoreAttribute()> ByVal maxTranslationsSpecified As Boolean, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal options As TranslateOptions) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2")> GetTranslationsResponse()
            Dim results() As Object = Me.Invoke("GetTranslationsArray", New Object() {appId, texts, from, [to], maxTranslations, maxTranslationsSpecified, options})
            ' A nil response array comes back as Nothing. The element type is
            ' GetTranslationsResponse, the same type the single-text call returns.
            Return CType(results(0),GetTranslationsResponse())
        End Function
        
        Public Overloads Sub GetTranslationsArrayAsync(ByVal appId As String, ByVal texts() As String, ByVal from As String, ByVal [to] As String, ByVal maxTranslations As Integer, ByVal maxTranslationsSpecified As Boolean, ByVal options As TranslateOptions)
            Me.GetTranslationsArrayAsync(appId, texts, from, [to], maxTranslations, maxTranslationsSpecified, options, Nothing)
        End Sub
        
        ''' <summary>
        ''' The seven arguments must follow the blocking method's order, with the Specified flag
        ''' directly after maxTranslations.
        ''' </summary>
        Public Overloads Sub GetTranslationsArrayAsync(ByVal appId As String, ByVal texts() As String, ByVal from As String, ByVal [to] As String, ByVal maxTranslations As Integer, ByVal maxTranslationsSpecified As Boolean, ByVal options As TranslateOptions, ByVal userState As Object)
            If (Me.GetTranslationsArrayOperationCompleted Is Nothing) Then
                Me.GetTranslationsArrayOperationCompleted = AddressOf Me.OnGetTranslationsArrayOperationCompleted
            End If
            Me.InvokeAsync("GetTranslationsArray", New Object() {appId, texts, from, [to], maxTranslations, maxTranslationsSpecified, options}, Me.GetTranslationsArrayOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetTranslationsArrayOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetTranslationsArrayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The first element of the forwarded Results is the GetTranslationsResponse array
                ' the blocking call would return.
                RaiseEvent GetTranslationsArrayCompleted(Me, New GetTranslationsArrayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Five nillable strings. Here format and options are plain strings rather than
        ''' TranslateOptions. The result is declared as a single nillable String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/Speak", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Speak(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal text As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal language As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal format As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal options As String) As <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> String
            Dim results() As Object = Me.Invoke("Speak", New Object() {appId, text, language, format, options})
            ' Returns the String result, or Nothing when the response element is nil.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub SpeakAsync(ByVal appId As String, ByVal text As String, ByVal language As String, ByVal format As String, ByVal options As String)
            Me.SpeakAsync(appId, text, language, format, options, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument order is appId, text, language, format, options, matching Speak. The state
        ''' is kept on the client side and never sent.
        ''' </summary>
        Public Overloads Sub SpeakAsync(ByVal appId As String, ByVal text As String, ByVal language As String, ByVal format As String, ByVal options As String, ByVal userState As Object)
            If (Me.SpeakOperationCompleted Is Nothing) Then
                Me.SpeakOperationCompleted = AddressOf Me.OnSpeakOperationCompleted
            End If
            Me.InvokeAsync("Speak", New Object() {appId, text, language, format, options}, Me.SpeakOperationCompleted, userState)
        End Sub
        
        Private Sub OnSpeakOperationCompleted(ByVal arg As Object)
            If (Not (Me.SpeakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The first element of the forwarded Results is the String that the blocking Speak
                ' would return.
                RaiseEvent SpeakCompleted(Me, New SpeakCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes the same five arguments as TranslateArray2. It differs only in action name and
        ''' response element type, and returns an array of TranslateArrayResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/TranslateArray", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TranslateArray(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal texts() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal from As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal [to] As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal options As TranslateOptions) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2")> TranslateArrayResponse()
            Dim results() As Object = Me.Invoke("TranslateArray", New Object() {appId, texts, from, [to], options})
            ' A nil response array comes back as Nothing rather than an empty array.
            Return CType(results(0),TranslateArrayResponse())
        End Function
        
        Public Overloads Sub TranslateArrayAsync(ByVal appId As String, ByVal texts() As String, ByVal from As String, ByVal [to] As String, ByVal options As TranslateOptions)
            Me.TranslateArrayAsync(appId, texts, from, [to], options, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion goes to TranslateArrayCompleted only. A TranslateArray2 call started at
        ''' the same time reports through its own callback and event.
        ''' </summary>
        Public Overloads Sub TranslateArrayAsync(ByVal appId As String, ByVal texts() As String, ByVal from As String, ByVal [to] As String, ByVal options As TranslateOptions, ByVal userState As Object)
            If (Me.TranslateArrayOperationCompleted Is Nothing) Then
                Me.TranslateArrayOperationCompleted = AddressOf Me.OnTranslateArrayOperationCompleted
            End If
            Me.InvokeAsync("TranslateArray", New Object() {appId, texts, from, [to], options}, Me.TranslateArrayOperationCompleted, userState)
        End Sub
        
        Private Sub OnTranslateArrayOperationCompleted(ByVal arg As Object)
            If (Not (Me.TranslateArrayCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The first element of the forwarded Results is the TranslateArrayResponse array.
                RaiseEvent TranslateArrayCompleted(Me, New TranslateArrayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same arguments as TranslateArray, but the response items are TranslateArray2Response.
        ''' The two operations are not interchangeable, even though the requests look alike.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://api.microsofttranslator.com/V2/LanguageService/TranslateArray2", RequestNamespace:="http://api.microsofttranslator.com/V2", ResponseNamespace:="http://api.microsofttranslator.com/V2", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TranslateArray2(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal appId As String, <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.microsoft.com/2003/10/Serialization/Arrays")> ByVal texts() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal from As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal [to] As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal options As TranslateOptions) As <System.Xml.Serialization.XmlArrayAttribute(IsNullable:=true), System.Xml.Serialization.XmlArrayItemAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/Microsoft.MT.Web.Service.V2")> TranslateArray2Response()
            Dim results() As Object = Me.Invoke("TranslateArray2", New Object() {appId, texts, from, [to], options})
            ' The cast must name TranslateArray2Response(). The deserializer builds the type
            ' declared on this method, so casting to TranslateArrayResponse() here would throw
            ' InvalidCastException.
            Return CType(results(0),TranslateArray2Response())
        End Function
        
        Public Overloads Sub TranslateArray2Async(ByVal appId As String, ByVal texts() As String, ByVal from As String, ByVal [to] As String, ByVal options As TranslateOptions)
            Me.TranslateArray2Async(appId, texts, from, [to], options, Nothing)
        End Sub
        
        ''' <summary>
        ''' As elsewhere, the name string must be TranslateArray2 exactly. With TranslateArray here,
        ''' the request would use the other method's attributes and response type.
        ''' </summary>
        Public Overloads Sub TranslateArray2Async(ByVal appId As String, ByVal texts() As String, ByVal from As String, ByVal [to] As String, ByVal options As TranslateOptions, ByVal userState As Object)
            If (Me.TranslateArray2OperationCompleted Is Nothing) Then
                Me.TranslateArray2OperationCompleted = AddressOf Me.OnTranslateArray2OperationCompleted
            End If
            Me.InvokeAsync("TranslateArray2", New Object() {appId, texts, from, [to], options}, Me.TranslateArray2OperationCompleted, userState)
        End Sub
        
        Private Sub OnTranslateArray2OperationCompleted(ByVal arg As Object)
            If (Not (Me.TranslateArray2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The first element of the forwarded Results is the TranslateArray2Response array.
                RaiseEvent TranslateArray2Completed(Me, New TranslateArray2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending call started with this exact userState object, compared by
        ''' reference. Passing Nothing targets the call started through an overload without a state.
        ''' A cancelled call still raises its Completed event, with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' The base class declares CancelAsync as Protected, so this public Shadows wrapper is
            ' what lets outside code cancel. It only forwards the state object.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only when the address parses, names the host localhost in any letter case,
        ''' and uses port 1024 or higher. Examples: localhost on port 8080 gives True. Localhost
        ''' with no port gives False, since an http address then uses port 80. A numeric loopback
        ''' address on port 8080 gives False, because only the host name is compared.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A missing address counts as non-local, so the constructor and setter never try to
            ' parse it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' A Nothing address returns False before parsing, so the constructor and the Url
                ' setter can test an unset address without an exception.
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw UriFormatException.
            ' That exception surfaces from the constructor or from the Url setter, which both call
            ' this function.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass. For example, localhost on port 1023 fails the port test, while
            ' a remote host on port 8080 fails the host test.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Only this branch yields True. It is the case in which the constructor switches
                ' on default credentials and the Url setter may later switch them off.
                Return true
            End If
            ' Every other parsed address ends here, whether it is remote, a numeric loopback
            ' address, or localhost on a low port.
            Return false
        End Function
    End Class
    
End Namespace
