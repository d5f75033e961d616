Imports AddinExpress.MSO

''' <summary>The rules and error paths the jobs rest on.</summary>
Public Class RulesTests

    <Fact>
    Public Sub ImprisonDecodesEscapesAndThePlaceholders()
        Assert.Equal("it's ""a"" & 5% ""b""", AddinModule.UnescapeTranslation("it\u0026#39;s &quot;a&quot; # # # # 5***** «b»"))
    End Sub

    <Fact>
    Public Sub LanguageCodesFollowTheDropDownsAndNothingChosenGivesNone()
        ' Index -1, meaning nothing is chosen, and index 0 both give an empty code.
        Assert.Equal({"", "", "af", "fr", "it", "yi"}, {-1, 0, 1, 21, 34, 64}.Select(AddressOf XLLModule1.XLLContainer.toLanguageCode))
        Assert.Equal("en", XLLModule1.XLLContainer.fromLanguageCode(16))
    End Sub

    <Fact>
    Public Sub SettingsAreOkOnlyWithAnEngineAndItsKey()
        Configure("Google")
        Dim addin = Load(NewExcel("hello"), ADXOfficeHostApp.ohaExcel)
        Dim results As New List(Of Boolean)
        ' Each pair is an engine and a key. Only the MyMemory case and the Google case with a key
        ' pass, so a missing engine fails even when a key is set, and Google or Bing without a key
        ' fails.
        For Each setting In {({"", "key"}), ({"Google", ""}), ({"Bing", ""}), ({"Google", "key"}), ({"MyMemory", ""})}
            Configure(setting(0), key:=setting(1))
            results.Add(addin.AreSettingsOK())
        Next
        Assert.Equal({False, False, False, True, True}, results)
    End Sub

    <Fact>
    Public Sub EditingACellIsSeenThroughInteractive()
        Configure("Google")
        Dim app = NewExcel("hello")
        Dim addin = Load(app, ADXOfficeHostApp.ohaExcel)
        Assert.False(addin.IsEditing())
        ' Only the stub Excel application's Editing flag is changed here. The add-in's answer must
        ' follow it.
        app.Editing = True
        Assert.True(addin.IsEditing())
    End Sub

    <Fact>
    Public Sub EngineErrorsThrowTheServicesReason()
        Configure("Google", key:="")
        Assert.Contains("API key not valid", Assert.ThrowsAny(Of Exception)(Function() XLLModule1.XLLContainer.Translate("hello", "fr")).Message)
        Assert.Contains("INVALID LANGUAGE", Assert.ThrowsAny(Of Exception)(Function() XLLModule1.XLLContainer.TranslateWithMyMemory("hello", "it", "")).Message)
        Assert.ThrowsAny(Of Exception)(Function() XLLModule1.XLLContainer.TranslateWithBing("hello", "fr", ""))
    End Sub

    <Fact>
    Public Sub CallWebServiceGoesThroughTheProxyOfTheSettings()
        Configure("Google")
        Settings.redirecthost = ""
        Settings.proxy = True
        Settings.proxydomain = "127.0.0.1"
        Settings.proxyport = Port.ToString()
        Dim page = AddinModule.callWebService("http://translator.stand-in.example/get?q=hello&langpair=en|fr")
        ' The proxy is switched off before the assert, so a failure does not leave it on for the
        ' tests that follow, which run one at a time.
        Settings.proxy = False
        Assert.Equal("{""responseData"":{""translatedText"":""Bonjour"",""match"":1},""responseDetails"":"""",""responseStatus"":200}", page)
    End Sub
End Class
