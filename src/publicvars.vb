''' <summary>
''' Values the add-in learns from its settings API at start-up (AddinStartupComplete) and shares
''' with the licence code.
''' </summary>
Module publicvars
    ''' <summary>Base address of the licence and settings API, ending in "/".</summary>
    Public mainurlforapisetting As String = ""
    Public DatabaseConnectionString As String = ""
    ''' <summary>The API's SubscriptionInfo answer: user+plan+expiry+coupon.</summary>
    Public subinfo As String = ""

    ''' <summary>
    ''' The address as given, or, when the setting redirecthost (such as http://127.0.0.1:8080) is
    ''' not empty, with its scheme and host swapped for it, so that runs and tests reach a local
    ''' server.
    ''' </summary>
    Public Function Routed(ByVal url As String) As String
        If My.Settings.redirecthost = "" Then Return url
        Return System.Text.RegularExpressions.Regex.Replace(url, "^\w+://[^/]+", My.Settings.redirecthost)
    End Function
End Module
