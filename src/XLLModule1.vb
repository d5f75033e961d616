Imports System.Text.RegularExpressions

Public Class XLLModule1
    ''' <summary>
    ''' The translation engines and the licence API calls. Its Public Shared functions are also
    ''' Excel worksheet functions, such as =Translate(cell, language code).
    ''' </summary>
    Public Class XLLContainer
        Private Const MYMEMORY_URL As String = "http://api.mymemory.translated.net/get"

        ''' <summary>
        ''' The languages of the ribbon's drop-downs, in their order: index 1 is Afrikaans, 64 Yiddish.
        ''' </summary>
        Private Shared ReadOnly Languages As LanguageCode() = {
            New LanguageCode("Afrikaans", "af"), New LanguageCode("Albanian", "sq"), New LanguageCode("Arabic", "ar"),
            New LanguageCode("Azerbaijani", "az"), New LanguageCode("Basque", "eu"), New LanguageCode("Bengali", "bn"),
            New LanguageCode("Belarusian", "be"), New LanguageCode("Bulgarian", "bg"), New LanguageCode("Catalan", "ca"),
            New LanguageCode("Chinese Simplified", "zh-CN"), New LanguageCode("Chinese Traditional", "zh-TW"),
            New LanguageCode("Croatian", "hr"), New LanguageCode("Czech", "cs"), New LanguageCode("Danish", "da"),
            New LanguageCode("Dutch", "nl"), New LanguageCode("English", "en"), New LanguageCode("Esperanto", "eo"),
            New LanguageCode("Estonian", "et"), New LanguageCode("Filipino", "tl"), New LanguageCode("Finnish", "fi"),
            New LanguageCode("French", "fr"), New LanguageCode("Galician", "gl"), New LanguageCode("Georgian", "ka"),
            New LanguageCode("German", "de"), New LanguageCode("Greek", "el"), New LanguageCode("Gujarati", "gu"),
            New LanguageCode("Haitian Creole", "ht"), New LanguageCode("Hebrew", "iw"), New LanguageCode("Hindi", "hi"),
            New LanguageCode("Hungarian", "hu"), New LanguageCode("Icelandic", "is"), New LanguageCode("Indonesian", "id"),
            New LanguageCode("Irish", "ga"), New LanguageCode("Italian", "it"), New LanguageCode("Japanese", "ja"),
            New LanguageCode("Kannada", "kn"), New LanguageCode("Korean", "ko"), New LanguageCode("Latin", "la"),
            New LanguageCode("Latvian", "lv"), New LanguageCode("Lithuanian", "lt"), New LanguageCode("Macedonian", "mk"),
            New LanguageCode("Malay", "ms"), New LanguageCode("Maltese", "mt"), New LanguageCode("Norwegian", "no"),
            New LanguageCode("Persian", "fa"), New LanguageCode("Polish", "pl"), New LanguageCode("Portuguese", "pt"),
            New LanguageCode("Romanian", "ro"), New LanguageCode("Russian", "ru"), New LanguageCode("Serbian", "sr"),
            New LanguageCode("Slovak", "sk"), New LanguageCode("Slovenian", "sl"), New LanguageCode("Spanish", "es"),
            New LanguageCode("Swahili", "sw"), New LanguageCode("Swedish", "sv"), New LanguageCode("Tamil", "ta"),
            New LanguageCode("Telugu", "te"), New LanguageCode("Thai", "th"), New LanguageCode("Turkish", "tr"),
            New LanguageCode("Ukrainian", "uk"), New LanguageCode("Urdu", "ur"), New LanguageCode("Vietnamese", "vi"),
            New LanguageCode("Welsh", "cy"), New LanguageCode("Yiddish", "yi")}

        ''' <summary>The code of the language at index (1 to 64); "" for 0 or -1, nothing chosen.</summary>
        Public Shared Function toLanguageCode(ByVal index As Integer) As String
            If index < 1 Then Return ""
            Return Languages(index - 1).langCode
        End Function

        Public Shared Function fromLanguageCode(ByVal index As Integer) As String
            Return toLanguageCode(index)
        End Function

        ''' <summary>
        ''' Google Translate: the text in toLang, from fromLang, or from the language the service
        ''' detects when fromLang is empty.
        ''' </summary>
        Public Shared Function Translate(ByVal text As String, ByVal toLang As String, Optional ByVal fromLang As String = "") As String
            Dim url As String = AddinModule.GOOGLE_TRANSLATE_URL & "?key=" & My.Settings.apikey & "&q=" & UrlText(text) & "&target=" & toLang
            If fromLang <> "" Then url = url & "&source=" & fromLang
            Dim reply As String = AddinModule.callWebService(url)
            Dim found As Match = Regex.Match(reply, """translatedText"":\s*""((?:[^""\\]|\\.)*)""")
            If Not found.Success Then Throw New Exception("Google Translate gave no translation: " & reply)
            Return AddinModule.UnescapeTranslation(found.Groups(1).Value)
        End Function

        Public Shared Function TranslateWithSource(ByVal text As String, ByVal fromLang As String, ByVal toLang As String) As String
            Return Translate(text, toLang, fromLang)
        End Function

        ''' <summary>MyMemory, which needs a source language; a status other than 200 throws its details.</summary>
        Public Shared Function TranslateWithMyMemory(ByVal text As String, ByVal toLang As String, ByVal fromLang As String) As String
            Dim reply As String = AddinModule.callWebService(MYMEMORY_URL & "?q=" & UrlText(text) & "&langpair=" & fromLang & "|" & toLang)
            If JsonValueAfter(reply, AddinModule.MARK_RESPONSE_STATUS) <> "200" Then
                Throw New Exception(JsonValueAfter(reply, AddinModule.MARK_RESPONSE_DETAILS))
            End If
            Return AddinModule.UnescapeTranslation(JsonValueAfter(reply, AddinModule.MARK_TRANSLATED_TEXT))
        End Function

        ''' <summary>Microsoft Translator, authenticated with the BingClientID setting.</summary>
        Public Shared Function TranslateWithBing(ByVal text As String, ByVal toLang As String, ByVal fromLang As String) As String
            Return SoapClient().Translate(My.Settings.BingClientID, text, fromLang, toLang, "text/plain", "general")
        End Function

        Friend Shared Function SoapClient() As com.microsofttranslator.api.SoapService
            Dim client As New com.microsofttranslator.api.SoapService()
            client.Url = Routed(client.Url)
            Return client
        End Function

        ''' <summary>
        ''' A cell is translated when it holds text, and no formula unless the setting formulacells
        ''' is on.
        ''' </summary>
        Public Shared Function ValidTranslateCandidate(ByVal cell As Object) As Boolean
            If cell.Value Is Nothing OrElse cell.Text = "" Then Return False
            If Excel_helpers.CellType(cell) <> "Text" Then Return False
            Return Not cell.HasFormula OrElse My.Settings.formulacells
        End Function

        Public Shared Function NumberOfValidCandidates(ByVal cells As Object) As Integer
            Dim count As Integer = 0
            For Each cell In cells
                If ValidTranslateCandidate(cell) Then count = count + 1
            Next
            Return count
        End Function

        ''' <summary>The body of an HTTP GET of url.</summary>
        Public Shared Function getURLString(ByVal url As String) As String
            Return AddinModule.callWebService(url)
        End Function

        Public Shared Function WebClientAlternative_string(ByVal url As String, ByVal noProxy As Boolean) As String
            Return AddinModule.callWebService(url)
        End Function

        Public Shared Function lic_exists_in_db(ByVal licenseCode As String) As Boolean
            Return getURLString(mainurlforapisetting & "lic_exists_in_db/" & Replace(licenseCode, "/", "norriRia")) = "True"
        End Function

        ''' <summary>The machine code the licence is registered to; "" or "xyz" while none is.</summary>
        Public Shared Function lic_associated_m_code(ByVal licenseCode As String) As String
            Return getURLString(mainurlforapisetting & "lic_associated_m_code/" & Replace(licenseCode, "/", "norriRia"))
        End Function

        Public Shared Function lic_add_m_code_to_lic(ByVal machineCode As String, ByVal licenseCode As String) As String
            Return getURLString(mainurlforapisetting & "lic_add_m_code_to_lic/" & Replace(machineCode, "/", "norriRia") & "/" & Replace(licenseCode, "/", "norriRia"))
        End Function

        ''' <summary>The text with each character of INVALID_URL_CHARS %-encoded.</summary>
        Private Shared Function UrlText(ByVal text As String) As String
            Return String.Concat(text.Select(Function(c) If(AddinModule.INVALID_URL_CHARS.Contains(c), Uri.HexEscape(c), c.ToString())))
        End Function

        ''' <summary>
        ''' The raw JSON value after mark: a string's contents up to its closing quote (also when
        ''' mark ends in the opening quote), else the text up to the next , or }.
        ''' </summary>
        Private Shared Function JsonValueAfter(ByVal reply As String, ByVal mark As String) As String
            Dim at As Integer = reply.IndexOf(mark)
            If at < 0 Then Return ""
            Dim rest As String = reply.Substring(at + mark.Length)
            If Not mark.EndsWith("""") Then
                If Not rest.StartsWith("""") Then Return Regex.Match(rest, "^[^,}]*").Value
                rest = rest.Substring(1)
            End If
            Return Regex.Match(rest, "^(?:[^""\\]|\\.)*").Value
        End Function
    End Class
End Class
