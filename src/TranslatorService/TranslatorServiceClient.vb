Namespace TranslatorService
    ''' <summary>
    ''' Microsoft Translator through the V2 SOAP client, as the Settings form tests it.
    ''' </summary>
    Public Class TranslatorServiceClient
        Public Property SubscriptionKey As String = ConsoleApp.ServiceKeys.TranslatorSubscriptionKey

        ''' <summary>The text in the language [to]; a failure surfaces as the task's exception.</summary>
        Public Function TranslateAsync(ByVal text As String, ByVal [to] As String) As Task(Of String)
            Dim key As String = SubscriptionKey
            Return Task.Run(Function() XLLModule1.XLLContainer.SoapClient().Translate(key, text, "", [to], "text/plain", "general"))
        End Function
    End Class
End Namespace
