' Stand-in for the MSXML object that the add-in makes with CreateObject, which can't be had here
' (no COM): ServerXMLHTTP does the real HTTP request with System.Net.
Imports System.Net

Namespace Msxml2

    <System.Runtime.InteropServices.ProgId("Msxml2.ServerXMLHTTP.6.0")>
    Public Class ServerXMLHTTP
        Private request As HttpWebRequest
        Private proxy As IWebProxy

        Public Property readyState As Integer
        Public Property ResponseText As String

        ''' <summary>Setting 2 sends the requests through the proxy server given as host:port.</summary>
        Public Sub setProxy(ByVal setting As Integer, ByVal server As String, ByVal bypassList As String)
            proxy = If(setting = 2, New WebProxy("http://" & server), Nothing)
        End Sub

        Public Sub Open(ByVal method As String, ByVal url As String, ByVal async As Boolean)
            request = CType(WebRequest.Create(url), HttpWebRequest)
            request.Method = method
            If proxy IsNot Nothing Then request.Proxy = proxy
            readyState = 1
        End Sub

        ''' <summary>Sends the request; the body of the answer is kept whatever its status.</summary>
        Public Sub Send()
            Dim response As WebResponse
            Try
                response = request.GetResponse()
            Catch ex As WebException When ex.Response IsNot Nothing
                response = ex.Response
            End Try
            Using reader As New IO.StreamReader(response.GetResponseStream())
                ResponseText = reader.ReadToEnd()
            End Using
            response.Close()
            readyState = 4
        End Sub
    End Class

End Namespace
