Imports AddinExpress.MSO

''' <summary>The licence jobs: the stand-ins refuse every licence, so the add-in runs as a guest.</summary>
Public Class LicenceTests

    <Fact>
    Public Sub StartupWithNoLicenceTakesItsSettingsAndEndsAsGuest()
        Configure("Google")
        Settings.guser = True
        Settings.UserID = "7"
        Settings.UserName = "someone"
        Load(NewExcel("hello"), ADXOfficeHostApp.ohaExcel)
        Assert.Equal("http://127.0.0.1:" & Port & "/norriria/api/v2.1/", publicvars.mainurlforapisetting)
        Assert.Equal("Data Source=stand-in;Initial Catalog=norriria", publicvars.DatabaseConnectionString)
        Assert.Equal({"False", "0", ""}, {Settings.guser.ToString(), Settings.UserID, Settings.UserName})
    End Sub

    <Fact>
    Public Sub TranslateButtonsShowTheLicenceMessageAndChangeNothing()
        Configure("Google")
        Dim app = NewExcel("hello")
        Dim addin = Load(app, ADXOfficeHostApp.ohaExcel)
        app.Sheets("Data").Range("A1").Select()
        Dim shown = Answering(Sub()
                                  addin.btTranslateSelection.Click()
                                  addin.TranslateActiveSheet.Click()
                                  addin.TranslateFullWorkbook.Click()
                              End Sub)
        ' Each of the three buttons shows the message once. The cell still holding hello shows
        ' that no translation ran behind the message.
        Assert.Equal(Enumerable.Repeat("Limited or Invalid License, click on License Information in Settings Menu", 3), shown)
        Assert.Equal("hello", app.Sheets("Data").Range("A1").Value)
    End Sub

    <Theory>
    <InlineData("ABCD-1234/EFGH")>
    <InlineData("")>
    Public Sub ApplyLicenseRefusesTheKeyAndStoresNothing(ByVal key As String)
        Configure("Google")
        Dim addin = Load(NewExcel("hello"), ADXOfficeHostApp.ohaExcel)
        addin.AdxRibbonButton1.Click()
        Dim form = Application.OpenForms.OfType(Of apply_license)().Last()
        form.TextEdit1.Text = key
        Assert.Equal({"Invalid license. Please check your key."}, Answering(Sub() form.SimpleButton1.PerformClick()))
        Assert.False(Settings.guser)
        ' No licence code is left in the registry store that CryptoLicensing uses.
        Assert.Null(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\LogicNP\CryptoLicensing\ToRegistry", "LicenseCode", Nothing))
    End Sub

    <Fact>
    Public Sub LicenseInformationSaysTheLicenceIsNotValidAndShowsTheMachineCode()
        Configure("Google")
        Dim addin = Load(NewExcel("hello"), ADXOfficeHostApp.ohaExcel)
        addin.AdxRibbonButton6.Click()
        Dim form = Application.OpenForms.OfType(Of license_information)().Last()
        Assert.Contains("not valid", form.Label1.Text)
        ' The machine code is worked out separately through the licensing library, so the form's
        ' text is checked against it and not against itself.
        Dim machineCode = New LogicNP.CryptoLicensing.CryptoLicense(LogicNP.CryptoLicensing.LicenseStorageMode.ToRegistry, "").GetLocalMachineCodeAsString()
        Assert.Equal(machineCode, form.TextEdit1.Text)
        form.Close()
    End Sub
End Class
