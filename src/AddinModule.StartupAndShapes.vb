Imports System.Web
Imports Microsoft.Office.Interop.Excel

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule


    ''' <summary>
    ''' Each shape is tried three ways in turn: its text frame, then a Buttons caption with the
    ''' shape's name, then a CommandButtons caption. The first one that works wins, and if all three
    ''' fail the shape is skipped.
    ''' </summary>
    Public Sub TranslateShapes(Optional ByVal SheetName As String = "")



        If SheetName <> "" Then

            For Each shape In ExcelApp.Sheets(SheetName).Shapes

                Try

                    ' A shape without a text frame raises an error here, which moves it on to the
                    ' Buttons fallback.
                    shape.TextFrame2.TextRange.Characters.Text = (TranslatedText(shape.TextFrame2.TextRange.Characters.Text))

                Catch ex As Exception

                    Try
                        ' The loop reads ExcelApp.Sheets, but the fallbacks go through
                        ' ActiveWorkbook.Sheets by the same name.
                        ExcelApp.ActiveWorkbook.Sheets(SheetName).Buttons(shape.Name).Caption =
                            TranslatedText(ExcelApp.ActiveWorkbook.Sheets(SheetName).Buttons(shape.Name).Caption)
                    Catch ex2 As Exception
                        Try
                            ExcelApp.ActiveWorkbook.Sheets(SheetName).CommandButtons(shape.Name).Caption =
                                TranslatedText(ExcelApp.ActiveWorkbook.Sheets(SheetName).CommandButtons(shape.Name).Caption)
                        Catch ex3 As Exception

                        End Try
                    End Try

                End Try

            Next

        Else
            Try
                ' This outer Try means an error outside the per-shape handlers stops every
                ' remaining sheet.
                For Each sheet In ExcelApp.ActiveWorkbook.Sheets

                    For Each shape In sheet.Shapes

                        Try

                            shape.TextFrame2.TextRange.Characters.Text = (TranslatedText(shape.TextFrame2.TextRange.Characters.Text))

                        Catch ex As Exception

                            Try
                                ExcelApp.ActiveWorkbook.Sheets(sheet.name).Buttons(shape.Name).Caption =
                                    TranslatedText(ExcelApp.ActiveWorkbook.Sheets(sheet.name).Buttons(shape.Name).Caption)
                            Catch ex2 As Exception
                                Try
                                    ExcelApp.ActiveWorkbook.Sheets(sheet.name).CommandButtons(shape.Name).Caption =
                                        TranslatedText(ExcelApp.ActiveWorkbook.Sheets(sheet.name).CommandButtons(shape.Name).Caption)
                                Catch ex3 As Exception

                                End Try
                            End Try

                        End Try

                    Next

                Next
            Catch ex As Exception

            End Try

        End If
        

    End Sub


    ''' <summary>
    ''' Only a missing engine, Google without apikey, or Bing without BingClientID fail. Any other
    ''' non-empty engine name passes, so "MyMemory" returns True with no keys set.
    ''' </summary>
    Public Function AreSettingsOK() As Boolean
        AreSettingsOK = False
        If My.Settings.Engine = "" Then

        Else
            If My.Settings.Engine = "Google" And My.Settings.apikey = "" Then

            Else

                If My.Settings.Engine = "Bing" And My.Settings.BingClientID = "" Then

                Else
                    AreSettingsOK = True
                End If
            End If

        End If

    End Function

    ''' <summary>
    ''' Startup first finds the API base URL and the connection string, which every server call
    ''' depends on, then checks the stored license with the server and sets guser, UserID and
    ''' UserName.
    ''' </summary>
    Private Sub AddinModule_AddinStartupComplete(sender As Object, e As EventArgs) Handles Me.AddinStartupComplete


        Try
            ' The timestamp parameter makes each request URL different.
            Dim returnstringslist =
                XLLModule1.XLLContainer.getURLString(
                    "https://norririaapi.example/norriria/api/v2.1/staticappsettings/?t=" &
                    DateTime.Now.ToLocalTime)

            ' The reply is split on "+": field 0 is the connection string and field 1 is the API
            ' URL, so "a+b" gives the URL "b".
            publicvars.mainurlforapisetting = returnstringslist.Split(New Char() {"+"})(1)


            publicvars.DatabaseConnectionString = returnstringslist.Split(New Char() {"+"})(0)

        Catch ex As Exception
            Try

                Dim returnstring =
                    "https://norririatempdatafiles.example/new+folder/donotdelete.txt?t=" &
                    DateTime.Now.ToLocalTime

                Dim req As New System.Net.WebClient
                ' The fallback file's whole body, untrimmed, becomes the API base URL, and the
                ' connection string is then asked from that API.
                Dim reader As New System.IO.StreamReader(req.OpenRead(Routed(returnstring)))


                Dim returnstringlist = reader.ReadToEnd()
                reader.Close()
                req.Dispose()


                publicvars.mainurlforapisetting = returnstringlist


                publicvars.DatabaseConnectionString =
                    XLLModule1.XLLContainer.getURLString(publicvars.mainurlforapisetting & "urlstringfordatabase")

            Catch rex As Exception
                ' When both sources fail, the license check below is skipped and the settings keep
                ' their last saved values.
                MsgBox("Please check if you are connected to the Internet. GARRIDOR may not work appropriately without the web.")
                Exit Sub
            End Try

        End Try

        Try

            Windows.Forms.Application.EnableVisualStyles()
            Dim keystring As String
            keystring = "AMAAMACtX48fYkFI2E7kgem8tzqYOFc2+K1yOPzp3QIka6kKlkXxqA+XZns8t2teku7DepMDAAEAAQ=="

            ' Create a new LogicNP.CryptoLicensing.License instance, 
            ' set public key (returned by PubKey utility) and license code string (returned by Wizard)
            Dim license As New LogicNP.CryptoLicensing.CryptoLicense(LogicNP.CryptoLicensing.LicenseStorageMode.Default, keystring)

            Dim licensed_machine_code As String = license.GetLocalMachineCodeAsString

            license.Load()

            Dim licensed_registered_user As String = license.LicenseCode

            ' With no stored license code, the settings are reset to the unlicensed defaults.
            If licensed_registered_user = Nothing Then

                My.Settings.guser = False
                My.Settings.UserID = "0"
                My.Settings.UserName = ""
                My.Settings.Save()

            Else

                ' Both values go into URL path segments, so slashes are swapped for the fixed
                ' token. The user name is not escaped.
                licensed_registered_user = Replace(licensed_registered_user, "/", "norriRia")
                licensed_machine_code = Replace(licensed_machine_code, "/", "norriRia")

                Dim username_against_license As String = Split(license.UserData.ToString(), "#")(0)

                Dim user_value =
                    XLLModule1.XLLContainer.getURLString(publicvars.mainurlforapisetting & "check_user/" &
                                                         licensed_machine_code & "/" & licensed_registered_user & "/" &
                                                         username_against_license)


                ' A reply starting with "True" marks the user as registered. The part after the
                ' first "+" becomes UserID in both cases, so "True+42" gives UserID "42". A reply
                ' without "+" raises an error, caught below.
                If Left(user_value, 4) = "True" Then
                    My.Settings.guser = True
                    My.Settings.UserID = user_value.Split(New Char() {"+"})(1)
                    My.Settings.UserName = username_against_license
                Else
                    My.Settings.guser = False
                    My.Settings.UserID = user_value.Split(New Char() {"+"})(1)
                    My.Settings.UserName = ""
                End If

                My.Settings.Save()

            End If

        Catch ex As Exception

            ' On any failure, the per-user config file is deleted, guser is set to False, and the
            ' same check runs once more. A second failure is swallowed.
            Try

                Windows.Forms.Application.EnableVisualStyles()

                Dim configuration =
                             System.Configuration.ConfigurationManager.OpenExeConfiguration(
                            System.Configuration.ConfigurationUserLevel.PerUserRoamingAndLocal)

                If System.IO.File.Exists(configuration.FilePath) Then

                    System.IO.File.Delete(configuration.FilePath)

                End If

                My.Settings.guser = False
                My.Settings.Save()

                Dim keystring As String
                keystring = "AMAAMACtX48fYkFI2E7kgem8tzqYOFc2+K1yOPzp3QIka6kKlkXxqA+XZns8t2teku7DepMDAAEAAQ=="

                ' Create a new LogicNP.CryptoLicensing.License instance, 
                ' set public key (returned by PubKey utility) and license code string (returned by Wizard)
                Dim license As New LogicNP.CryptoLicensing.CryptoLicense(LogicNP.CryptoLicensing.LicenseStorageMode.Default, keystring)

                Dim licensed_machine_code As String = license.GetLocalMachineCodeAsString

                license.Load()

                Dim licensed_registered_user As String = license.LicenseCode

                If licensed_registered_user = Nothing Then

                    My.Settings.guser = False
                    My.Settings.UserID = "0"
                    My.Settings.UserName = ""
                    My.Settings.Save()

                Else

                    licensed_registered_user = Replace(licensed_registered_user, "/", "norriRia")
                    licensed_machine_code = Replace(licensed_machine_code, "/", "norriRia")

                    Dim username_against_license As String = Split(license.UserData.ToString(), "#")(0)

                    Dim user_value =
                        XLLModule1.XLLContainer.getURLString(publicvars.mainurlforapisetting & "check_user/" &
                                                             licensed_machine_code & "/" & licensed_registered_user & "/" &
                                                             username_against_license)


                    If Left(user_value, 4) = "True" Then
                        My.Settings.guser = True
                        My.Settings.UserID = user_value.Split(New Char() {"+"})(1)
                        My.Settings.UserName = username_against_license
                    Else
                        My.Settings.guser = False
                        My.Settings.UserID = user_value.Split(New Char() {"+"})(1)
                        My.Settings.UserName = ""
                    End If

                    My.Settings.Save()

                End If

            Catch exx As Exception

            End Try

        End Try

    End Sub


    Public Function RunDBReturnValue(ByVal Query As String) As String

        Dim response_from_db As String = ""

        Dim main_url = publicvars.mainurlforapisetting

        Query = Replace(Query, "/", "norriRia")
        Query = Replace(Query, "#", "`")

        ' After the same substitutions as RunDB, the query is also escaped with EscapeDataString.
        ' The raw reply text is returned.
        response_from_db = XLLModule1.XLLContainer.WebClientAlternative_string(main_url & "RunDBReturnValue/" & Uri.EscapeDataString(Query), True)

        RunDBReturnValue = response_from_db

    End Function

    Private Sub AdxRibbonButton1_OnClick(sender As Object, control As AddinExpress.MSO.IRibbonControl, pressed As Boolean) _
        Handles AdxRibbonButton1.OnClick

        Dim frm As New apply_license
        ' The license entry form is shown modeless.
        frm.Show()


    End Sub

    Private Sub AddinModule_OnRibbonBeforeCreate(sender As Object, ribbonId As String) Handles Me.OnRibbonBeforeCreate

        Dim module1 = CurrentInstance

        ' The sheet buttons are hidden in Word and shown in Excel; any other host keeps the
        ' designer setting.
        If Me.HostType =
           AddinExpress.MSO.ADXOfficeHostApp.ohaWord Then
            module1.TranslateFullWorkbook.Visible = False
            module1.TranslateActiveSheet.Visible = False

        ElseIf Me.HostType =
               AddinExpress.MSO.ADXOfficeHostApp.ohaExcel Then
            module1.TranslateFullWorkbook.Visible = True
            module1.TranslateActiveSheet.Visible = True
        End If

    End Sub

End Class
