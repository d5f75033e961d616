' Stand-in for the licence library LogicNP.CryptoLicensing, which can't be had here. It keeps a
' licence code per storage mode in the registry and derives a code from this machine, but it
' can't verify a signed licence: Status is never Valid and the evaluation dialog always refuses.
Imports Microsoft.Win32

Namespace LogicNP.CryptoLicensing

    Public Enum LicenseStorageMode
        [Default]
        ToRegistry
    End Enum

    Public Enum LicenseStatus
        Valid
        NotValidated
        SignatureInvalid
    End Enum

    Public Class CryptoLicense
        Private Const StoreKey As String = "Software\LogicNP\CryptoLicensing\"
        Private ReadOnly mode As LicenseStorageMode

        Public Property LicenseCode As String
        Public ReadOnly Property UserData As String = ""

        Public Sub New(ByVal mode As LicenseStorageMode, ByVal validationKey As String)
            Me.mode = mode
        End Sub

        Public ReadOnly Property Status As LicenseStatus
            Get
                Return If(String.IsNullOrEmpty(LicenseCode), LicenseStatus.NotValidated, LicenseStatus.SignatureInvalid)
            End Get
        End Property

        Public Function GetLocalMachineCodeAsString() As String
            Using sha = System.Security.Cryptography.SHA1.Create()
                Return Convert.ToBase64String(sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Environment.MachineName & "|" & Environment.ProcessorCount)), 0, 12)
            End Using
        End Function

        Public Function Load() As Boolean
            LicenseCode = CStr(Registry.GetValue("HKEY_CURRENT_USER\" & StoreKey & mode.ToString(), "LicenseCode", Nothing))
            Return LicenseCode IsNot Nothing
        End Function

        Public Function Save() As Boolean
            Registry.SetValue("HKEY_CURRENT_USER\" & StoreKey & mode.ToString(), "LicenseCode", If(LicenseCode, ""))
            Return True
        End Function

        Public Function ShowEvaluationInfoDialog(ByVal productName As String, ByVal purchaseUrl As String) As Boolean
            Return False
        End Function
    End Class

End Namespace
