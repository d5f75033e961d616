''' <summary>
''' Fills the form's labels when it loads. Validity and licence type come from the running add-in
''' module's LicenseValid and LicenseType, and the user name and subscription come from the saved
''' settings. The text box gets this machine's code from a registry-backed licence object that is
''' built only for that value.
''' </summary>
Public Class license_information

    ''' <summary>Shows the licence state as the add-in knows it; changes nothing.</summary>
    Private Sub license_information_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim license As New LogicNP.CryptoLicensing.CryptoLicense(LogicNP.CryptoLicensing.LicenseStorageMode.ToRegistry, "YOUR_CRYPTOLICENSING_VALIDATION_KEY")
        If AddinModule.CurrentInstance.LicenseValid() Then
            Label1.Text = "The license is valid (type " & AddinModule.CurrentInstance.LicenseType() & ")."
        Else
            Label1.Text = "The license is not valid: translation is limited. Use Apply License with your key."
        End If
        Label2.Text = "Licensed user: " & My.Settings.UserName
        Label3.Text = "Subscription: " & My.Settings.SubscriptionID
        TextEdit1.Text = license.GetLocalMachineCodeAsString()
    End Sub
End Class
