<System.Runtime.InteropServices.Guid("8E5CA653-AF73-44E7-847F-151E0FBC8385")>
<System.Runtime.InteropServices.ProgId("GoogleTranslateForExcel.AddinModule")>
Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    ''' <summary>
    ''' Base address only, with no query string. Key, text and language parameters have to be
    ''' appended by the caller. A trailing slash added here would change the request path.
    ''' </summary>
    Friend Const GOOGLE_TRANSLATE_URL As String = "https://www.googleapis.com/language/translate/v2"
    ''' <summary>
    ''' The value is {"translatedText":" with the opening quote of the JSON string value included.
    ''' The first character after a match is therefore the first character of the translated text.
    ''' It also includes the opening brace, so it only matches where translatedText is the first key
    ''' of an object. Reordered or spaced-out JSON will not match.
    ''' </summary>
    Friend Const MARK_TRANSLATED_TEXT As String = "{""translatedText"":"""
    ''' <summary>
    ''' Unlike MARK_TRANSLATED_TEXT, this marker ends at the colon with no opening quote. Text after
    ''' a match starts at the raw JSON value, whatever its type. Any space the response puts after
    ''' the colon makes the match fail.
    ''' </summary>
    Friend Const MARK_RESPONSE_DETAILS As String = """responseDetails"":"
    ''' <summary>
    ''' Same form as MARK_RESPONSE_DETAILS: the key in quotes followed by a colon with no space. The
    ''' value that follows is not assumed to be a quoted string.
    ''' </summary>
    Friend Const MARK_RESPONSE_STATUS As String = """responseStatus"":"
    ''' <summary>
    ''' Each character here is one character to match. The doubled quote near the end is a single
    ''' double quote in the value, so the set holds 26 characters. Space and letters are not in it.
    ''' The backslash is literal, not an escape. Adding or removing a character changes which text
    ''' counts as invalid for a URL wherever this set is checked.
    ''' </summary>
    Friend Const INVALID_URL_CHARS As String = "<>%=&!@#$^()+{[}]|\;:'"",/?"
    Private Const MARK_SUBSTITUTE As String = "\u0026"
    ''' <summary>
    ''' Designer container for components that need disposal. Components added to it are disposed
    ''' together with it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
End Class
