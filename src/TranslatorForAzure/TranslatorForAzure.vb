Namespace TranslatorForAzure

''' <summary>
''' Shared class holding the client credentials; NotInheritable and a private constructor leave the
''' two shared fields as its only use.
''' </summary>
Public NotInheritable Class UserData

    ''' <summary>
    ''' Public Shared and mutable, so one assignment changes the value seen by every caller in the
    ''' process.
    ''' </summary>
    Public Shared clientID As String = "YOUR_CLIENT_ID"
    Public Shared clientSecret As String = "YOUR_CLIENT_SECRET"

    Private Sub New()

    End Sub

End Class


' Example of OAuth response Json:  {"access_token":"the long access token", "token_type":"bearer","expires_in":"600","scope":"http://api.microsofttranslator.com"}
' Deserialize the oauth response to this class using DataContractJsonSerializer
<System.Runtime.Serialization.DataContract()>
Public Class AdmAccessToken
    Public Sub New()

    End Sub
    ''' <summary>
    ''' With no Name given, DataMember uses the property name, so each property name must match its
    ''' JSON key exactly, underscores included.
    ''' </summary>
    <System.Runtime.Serialization.DataMember()>
    Public Property access_token() As String
        Get
            Return m_access_token
        End Get
        Set(ByVal value As String)
            m_access_token = value
        End Set
    End Property
    Private m_access_token As String
    <System.Runtime.Serialization.DataMember()>
    Public Property token_type() As String
        Get
            Return m_token_type
        End Get
        Set(ByVal value As String)
            m_token_type = value
        End Set
    End Property
    Private m_token_type As String
    ''' <summary>
    ''' Kept as String because the example response quotes the value ("600"); callers must parse it
    ''' themselves to get a number of seconds.
    ''' </summary>
    <System.Runtime.Serialization.DataMember()>
    Public Property expires_in() As String
        Get
            Return m_expires_in
        End Get
        Set(ByVal value As String)
            m_expires_in = value
        End Set
    End Property
    Private m_expires_in As String
    <System.Runtime.Serialization.DataMember()>
    Public Property scope() As String
        Get
            Return m_scope
        End Get
        Set(ByVal value As String)
            m_scope = value
        End Set
    End Property
    Private m_scope As String
End Class
End Namespace
