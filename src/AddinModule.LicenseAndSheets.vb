Imports System.Net
Imports AddinExpress.MSO
Imports LogicNP.CryptoLicensing

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

    Public Shared Function ValidateLicenseEval(ByVal license As CryptoLicense) As Boolean
        If Not license.ShowEvaluationInfoDialog("Google Translate for Excel", "http://www.alnovia.com/node/3") Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function ZeroAdded(ByVal val As String) As String
        Dim result As String = val
        If Len(val) = 1 Then result = "0" + val
        Return result
    End Function

    ''' <summary>
    ''' Only a code that passes both server checks goes further, and then one of three branches is
    ''' chosen by the machine code the server has recorded for it. "Or" is not short-circuiting, so
    ''' both checks always run.
    ''' </summary>
    Public Sub ApplyLicense(ByVal licensecode As String)
        Dim todaysdate As String
        Dim dd As String = ZeroAdded(DateTime.Today.Day.ToString)
        Dim mm As String = ZeroAdded(DateTime.Today.Month.ToString)
        Dim yyyy As String = DateTime.Today.Year.ToString
        todaysdate = yyyy + mm + dd
        Dim freeUpgrade As Boolean = False
        Dim validationKey As String = "YOUR_CRYPTOLICENSING_VALIDATION_KEY"
        ' The license lives in the registry. The machine code read here is what binds the license
        ' to this computer on the server.
        Dim license As New CryptoLicense(LicenseStorageMode.ToRegistry, validationKey)
        Dim machineCode As String = license.GetLocalMachineCodeAsString()

        If Not XLLModule1.XLLContainer.lic_exists_in_db(licensecode) Or Not CurrentInstance.FSSubscriptionIDActive(licensecode) Then
            ' A rejected code stops here, so nothing is saved locally.
            MsgBox("Invalid license. Please check your key.")
        Else
            ' An empty association, or "xyz" in any case, counts as not yet bound to a machine.
            ' Each comparison here and in the ElseIf lines asks the server again.
            If XLLModule1.XLLContainer.lic_associated_m_code(licensecode) = "" Or XLLModule1.XLLContainer.lic_associated_m_code(licensecode).ToLower = "xyz" Then
                ' A "/" inside the code would split the URL path, so each one is swapped for a
                ' fixed token first.
                Dim urlLicenseCode As String = Replace(licensecode, "/", "norriRia")
                publicvars.subinfo = XLLModule1.XLLContainer.getURLString(publicvars.mainurlforapisetting + "SubscriptionInfo/" + urlLicenseCode)
                ' The reply is split on "+" into four parts, for example "a+b+c+d" gives a coupon
                ' of "d". A reply with fewer than four parts raises an IndexOutOfRangeException
                ' before anything is stored.
                Dim subUser As String = publicvars.subinfo.Split(New Char() {"+"c})(0)
                Dim subPlan As String = publicvars.subinfo.Split(New Char() {"+"c})(1)
                Dim subExpiry As String = publicvars.subinfo.Split(New Char() {"+"c})(2)
                Dim subCoupon As String = publicvars.subinfo.Split(New Char() {"+"c})(3)
                ' Only the coupon is lowercased; the server's coupon string is compared exactly as
                ' returned.
                If subCoupon.ToLower = XLLModule1.XLLContainer.getURLString(publicvars.mainurlforapisetting + "freeupgradetosubscriptioncoupon") Then
                    ' The free upgrade needs at least one existing row for this machine with the
                    ' fixed expiry value. With none, the sub leaves before the license is bound or
                    ' saved.
                    Dim countQuery As String = "SELECT count(*) from [norriria].[dbo].[licLicenseManagement] where [LS_MachineCode]='" + machineCode + "' and [LS_SubscriptionExpiry] = '2022-01-01';"
                    Dim registeredCount As Integer = 0
                    registeredCount = RunDBScalarInt(countQuery)
                    If registeredCount = 0 Then
                        MsgBox("The free upgrades can only be applied to registered computers. Please contact support@alnovia.com in case you face issues.", MsgBoxStyle.Information, "NorriRia")
                        Exit Sub
                    End If
                    ' This marks the old rows for deletion, which happens only after the new
                    ' binding has been stored.
                    freeUpgrade = True
                End If
                ' The machine is bound on the server before the license is written locally.
                XLLModule1.XLLContainer.lic_add_m_code_to_lic(machineCode, licensecode)
                My.Settings.guser = True
                My.Settings.Save()
                ' The code is saved to the registry and then loaded again, so UserData reflects
                ' the new code before it is split.
                license.LicenseCode = licensecode
                license.Save()
                license.Load()
                ' UserData is split on "#": field 0 is the user name and field 2 is the
                ' subscription ID. Fewer than three fields raises an error, and guser has already
                ' been saved as True by then.
                My.Settings.UserName = Split(license.UserData.ToString, "#")(0)
                My.Settings.SubscriptionID = Split(license.UserData.ToString, "#")(2)
                My.Settings.Save()
                ' This must follow license.Save, because SaveorcreateUserID loads the license back
                ' from the registry to get the user name.
                SaveorcreateUserID()
                If freeUpgrade Then
                    ' This deletes the same rows counted above. It runs last, so a failure earlier
                    ' in activation leaves them in place.
                    Dim deleteQuery As String = "DELETE FROM [norriria].[dbo].[licLicenseManagement] WHERE [LS_MachineCode]='" + machineCode + "' and [LS_SubscriptionExpiry] = '2022-01-01'"
                    CurrentInstance.RunDB(deleteQuery)
                End If
                MsgBox("License successfully activated.")
            ElseIf XLLModule1.XLLContainer.lic_associated_m_code(licensecode) = machineCode Then
                My.Settings.guser = True
                My.Settings.Save()
                license.LicenseCode = licensecode
                license.Save()
                license.Load()
                My.Settings.UserName = Split(license.UserData.ToString, "#")(0)
                SaveorcreateUserID()
                My.Settings.Save()
                MsgBox("Active license.")
            ElseIf XLLModule1.XLLContainer.lic_associated_m_code(licensecode) <> machineCode Then
                Dim updateQuery As String = "update [norriria].[dbo].[licLicenseManagement] set [LS_MachineCode]='" + machineCode + "' where [LS_LicenseCode]='" + Replace(licensecode, "'", "''") + "';"
                RunDB(updateQuery)
                My.Settings.guser = True
                My.Settings.Save()
                license.LicenseCode = licensecode
                license.Save()
                license.Load()
                My.Settings.UserName = Split(license.UserData.ToString, "#")(0)
                SaveorcreateUserID()
                My.Settings.Save()
                MsgBox("License is valid but it was associated with a different machine, we have now attached your license with this machine. When you restart the application should work fine.", MsgBoxStyle.Information, "NorriRia")
            End If
        End If
    End Sub

    ''' <summary>
    ''' This stores the code and user data locally with no server check at all. The same "#" field
    ''' layout as ApplyLicense applies.
    ''' </summary>
    Public Sub ApplyLicenseBad(ByVal licensecode As String)
        Dim validationKey As String = "YOUR_CRYPTOLICENSING_VALIDATION_KEY"
        Dim license As New CryptoLicense(LicenseStorageMode.ToRegistry, validationKey)
        Dim machineCode As String = license.GetLocalMachineCodeAsString()
        My.Settings.guser = True
        My.Settings.Save()
        license.LicenseCode = licensecode
        license.Save()
        license.Load()
        My.Settings.UserName = Split(license.UserData.ToString, "#")(0)
        My.Settings.SubscriptionID = Split(license.UserData.ToString, "#")(2)
        My.Settings.Save()
        MsgBox("Active license.")
    End Sub

    ''' <summary>
    ''' The user ID is found by user name on the server, a user row is created when there is none,
    ''' and the ID and name are kept in My.Settings. The license must already be saved, because it
    ''' is read back from the registry.
    ''' </summary>
    Public Sub SaveorcreateUserID()
        Dim validationKey As String = "YOUR_CRYPTOLICENSING_VALIDATION_KEY"
        Dim license As New CryptoLicense(LicenseStorageMode.ToRegistry, validationKey)
        license.Load()
        Dim licenseCode As String = license.LicenseCode
        Dim userName As String = Split(license.UserData.ToString, "#")(0)
        ' Doubling quotes keeps the name inside the SQL literal, for example O'Neil becomes
        ' O''Neil.
        Dim safeUserName As String = Replace(userName, "'", "''")
        Dim todaysdate As String
        Dim dd As String = ZeroAdded(DateTime.Today.Day.ToString)
        Dim mm As String = ZeroAdded(DateTime.Today.Month.ToString)
        Dim yyyy As String = DateTime.Today.Year.ToString
        ' The date is eight digits: year, then month and day, each padded by ZeroAdded. It is
        ' passed to convert with style 103 in the insert below.
        todaysdate = yyyy + mm + dd
        Dim userId As Integer
        Try
            ' A failed lookup is swallowed and userId stays 0, exactly as when no row exists, so a
            ' failure leads to the insert path.
            userId = CurrentInstance.RunDBScalarInt("select top 1 user_id from norriria.dbo.user_detail where user_name = '" + safeUserName + "';")
        Catch ex As Exception
        End Try
        If userId <> 0 Then
            My.Settings.UserID = CurrentInstance.RunDBScalarInt("select top 1 user_id from norriria.dbo.user_detail where user_name = '" + safeUserName + "';")
            My.Settings.UserName = userName
        Else
            ' A new row gets today's date and a fixed password, and its ID is then read back by
            ' name.
            CurrentInstance.RunDB("insert into [norriria].[dbo].[user_detail] (user_name, created_date, password) values ('" + safeUserName + "',convert(date,'" + todaysdate + "',103), 'test');")
            My.Settings.UserID = CurrentInstance.RunDBScalarInt("select top 1 user_id from norriria.dbo.user_detail where user_name = '" + safeUserName + "';")
            My.Settings.UserName = userName
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The query travels as part of the URL path. "/" becomes a fixed token and "#" a backtick, and
    ''' unlike RunDBReturnValue the text is not URL-escaped.
    ''' </summary>
    Public Sub RunDB(ByVal Query As String)
        Query = Replace(Query, "/", "norriRia")
        Query = Replace(Query, "#", "`")
        Dim apiUrl As String = publicvars.mainurlforapisetting
        XLLModule1.XLLContainer.WebClientAlternative_string(apiUrl + "RunDB/" + Query, True)
    End Sub

    Public Function RunDBScalarInt(ByVal Query As String) As Integer
        Dim apiUrl As String = publicvars.mainurlforapisetting
        Query = Replace(Query, "/", "norriRia")
        Query = Replace(Query, "#", "`")
        ' Int turns the reply into a whole number before CInt, for example "3.7" gives 3. A
        ' non-numeric reply raises an error.
        Return CInt(Int(XLLModule1.XLLContainer.WebClientAlternative_string(apiUrl + "RunDBScalarInt/" + Query, True)))
    End Function

    ''' <summary>
    ''' Both the library status and the locally saved guser flag must hold; either one alone returns
    ''' False.
    ''' </summary>
    Public Function LicenseValid() As Boolean
        Dim validationKey As String = "YOUR_CRYPTOLICENSING_VALIDATION_KEY"
        Dim license As New CryptoLicense(LicenseStorageMode.ToRegistry, validationKey)
        license.Load()
        If license.Status <> LicenseStatus.Valid Or Not My.Settings.guser Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function FSSubscriptionIDActive(ByVal LicenseKey As String) As Boolean
        Dim response As String
        ' The request goes out directly, since Proxy = Nothing ignores any configured proxy.
        Dim client As New WebClient
        client.Proxy = Nothing
        Dim url As String = publicvars.mainurlforapisetting + "FSSubscriptionActive/" + LicenseKey
        ' The slash substitution happens before the request below, so the request carries the
        ' escaped key.
        LicenseKey = Replace(LicenseKey, "/", "norriRia")
        Try
            response = client.DownloadString(publicvars.mainurlforapisetting + "FSSubscriptionActive/" + LicenseKey)
            ' Only the exact text "True" counts; "true" or any error gives False.
            If response = "True" Then
                Return True
            End If
            Return False
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The tier comes from the last two characters of UserData field 1, for example "planm3" gives
    ''' 3. Any other suffix, or an invalid license, gives 0.
    ''' </summary>
    Public Function LicenseType() As Integer
        Dim licType As Integer
        Dim validationKey As String = "YOUR_CRYPTOLICENSING_VALIDATION_KEY"
        Dim license As New CryptoLicense(LicenseStorageMode.ToRegistry, validationKey)
        license.Load()
        ' LicenseValid loads its own license instance; the one loaded here is used only for
        ' UserData.
        If LicenseValid() Then
            Dim userData As String = license.UserData.ToString
            If Right(userData.Split("#"c)(1), 2) = "m1" Then licType = 1
            If Right(userData.Split("#"c)(1), 2) = "m2" Then licType = 2
            If Right(userData.Split("#"c)(1), 2) = "m3" Then licType = 3
            If Right(userData.Split("#"c)(1), 2) = "m4" Then licType = 4
            If Not licType = 1 And Not licType = 2 And Not licType = 3 And Not licType = 4 Then licType = 0
        Else
            licType = 0
        End If
        Return licType
    End Function

    Private Sub AdxRibbonButton3_OnClick(sender As Object, control As IRibbonControl, pressed As Boolean) Handles AdxRibbonButton3.OnClick

        ' This opens the page in the default browser.
        Process.Start("http://www.alnovia.com/node/3")

    End Sub


    Private Sub AdxRibbonButton4_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton4.OnClick

        ' The settings form is shown modeless, so the ribbon handler returns at once.
        Dim f1 As New SettingsForm
        f1.Show()
    End Sub

    Private Sub AdxRibbonButton5_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton5.OnClick

        MsgBox("Always check your translations and get them validated. This software implements a way to use Google Translate and Microsoft Translator API more effectively in Microsoft Excel. We do not provide any translations. The software vendor will not be responsible for any loss that you may incur due to incorrect translations. By using this software you are bound by the license agreement here " + "http://alnovia.com/license-agreement/", vbExclamation)


    End Sub

    Private Sub AdxRibbonButton2_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton2.OnClick
        ' The version comes from the add-in assembly, not from Excel.
        MsgBox("The installed version is " + Me.GetType.Assembly.GetName.Version.ToString)
        Dim url As String = "http://alnovia.com/google-translate-for-excel/google-translate%E2%84%A2-excel%C2%AE-release-notes/"
        Process.Start(url)
    End Sub

    Private Sub AdxRibbonButton6_OnClick(ByVal sender As Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As Boolean) Handles AdxRibbonButton6.OnClick

        Dim f1 As New license_information
        f1.Show()
    End Sub


    Private Sub TranslateActiveSheet_OnClick(sender As Object, control As IRibbonControl, pressed As Boolean) Handles TranslateActiveSheet.OnClick
        ' First check for valid license

        If CurrentInstance.LicenseType < 1 Then
            MsgBox("Limited or Invalid License, click on License Information in Settings Menu", MsgBoxStyle.Information, "Alnovia")
        Else


            Dim response As Integer

            response = MsgBox("No Undo is possible for this action. To keep the original text you can use the function =Translate(cell,language code). Are you sure you want to continue?", vbYesNo)

            If response = vbNo Then
                Exit Sub
            End If
            If AreSettingsOK() = False Then
                MsgBox("Either you have not selected a translation engine in the Settings form or you have not configured appropriate APIs. Please do the same before you continue")
                Exit Sub
            End If


            If IsEditing() = True Then
                MsgBox("You are editing a cell. Please select a cell or a range and try again. ")
                Exit Sub

            End If

            ' TranslateSelection works on ExcelApp.Selection, so selecting the used range is what
            ' makes it cover the whole sheet.
            ExcelApp.ActiveSheet.UsedRange.Select()
            ' Now let us translate the selection
            TranslateSelection()
            If My.Settings.comments = True Then
                ' The name only switches TranslateComments to its single-sheet branch, which reads
                ' ActiveSheet whatever name is passed.
                TranslateComments(ExcelApp.ActiveWorkbook.ActiveSheet.name)
            End If
            If My.Settings.shapes = True Then
                TranslateShapes(ExcelApp.ActiveWorkbook.ActiveSheet.Name)
            End If

        End If ' license check
    End Sub

    Private Sub TranslateFullWorkbook_OnClick(sender As Object, control As IRibbonControl, pressed As Boolean) Handles TranslateFullWorkbook.OnClick
        ' refresh the error log


        ' First check for valid license


        If CurrentInstance.LicenseType < 1 Then
            MsgBox("Limited or Invalid License, click on License Information in Settings Menu", MsgBoxStyle.Information, "Alnovia")
        Else


            Dim response As Integer

            response = MsgBox("No Undo is possible for this action. To keep the original text you can use the function =Translate(cell,language code). Are you sure you want to continue?", vbYesNo)

            If response = vbNo Then
                Exit Sub
            End If
            If AreSettingsOK() = False Then
                MsgBox("Either you have not selected a translation engine in the Settings form or you have not configured appropriate APIs. Please do the same before you continue")
                Exit Sub
            End If

            If IsEditing() = True Then
                MsgBox("You are editing a cell. Please select a cell or a range and try again. ")
                Exit Sub

            End If
            ' The log sheet is deleted up front, so the log holds only this run; LogError
            ' recreates it on the first error.
            Excel_helpers.IfSheetExistsThenDelete("garridor_log")
            For Each sheet In ExcelApp.ActiveWorkbook.Sheets
                ' Hidden sheets are skipped for cells, but the TranslateShapes("") and
                ' TranslateComments() calls below visit every sheet, hidden or not.
                If sheet.Visible = True Then
                    ExcelApp.ActiveWorkbook.Sheets(sheet.name).select()
                    ' Screen updating is switched off and straight back on between the two
                    ' selections of the sheet.
                    ExcelApp.ScreenUpdating = False
                    ExcelApp.ScreenUpdating = True
                    ExcelApp.ActiveWorkbook.Sheets(sheet.name).select()
                    ExcelApp.ActiveWorkbook.ActiveSheet.Range("A1").select()

                    ExcelApp.ActiveSheet.UsedRange.Select()
                    ' Now let us translate the selection
                    TranslateSelection()
                End If

            Next sheet


            If My.Settings.shapes = True Then
                ' An empty name makes TranslateShapes loop over every sheet in the active
                ' workbook.
                TranslateShapes("")
            End If

            If My.Settings.comments = True Then
                TranslateComments()
            End If

        End If  ' license check
    End Sub


    ''' <summary>
    ''' Any non-empty name selects the active sheet's comments, and an empty name covers every sheet
    ''' in the active workbook.
    ''' </summary>
    Public Sub TranslateComments(Optional ByVal sheetname As String = "")

        If sheetname <> "" Then
            For Each CommentObj As Object In ExcelApp.ActiveSheet.comments
                Try
                    ' Calling text with an argument replaces the comment's text. TranslatedText
                    ' returns its input on failure, so a failed comment is rewritten unchanged.
                    CommentObj.text(TranslatedText(CommentObj.text))
                Catch ex As Exception
                End Try
            Next CommentObj

        Else
            For Each sheet In ExcelApp.activeworkbook.sheets
                For Each CommentObj As Object In ExcelApp.Sheets(sheet.name).comments
                    Try
                        ' Each comment's failure is swallowed on its own, so one bad comment
                        ' doesn't stop the rest.
                        CommentObj.text(TranslatedText(CommentObj.text))
                    Catch ex As Exception

                    End Try

                Next CommentObj
            Next
        End If


    End Sub


End Class
