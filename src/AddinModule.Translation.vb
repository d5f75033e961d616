' Translates text in the host Office application through the engine named in settings (Google,
' Bing or MyMemory) and writes the results back over Excel cells or Word paragraphs. The ribbon
' click handler checks the license, asks the user to confirm, checks settings, and then sends
' control to the Excel or Word routine depending on the host. Those routines and the shared
' TranslatedText read the target and source languages from two ribbon drop-downs and turn their
' indexes into codes through XLLModule1.XLLContainer. In Excel, failures can be written to a log
' sheet that is created on demand. UnescapeTranslation decodes numeric entities and placeholder
' text in Bing results, and callWebService performs a blocking GET that honours the proxy
' settings.
Imports AddinExpress.MSO
Imports System.Web
Imports System.ComponentModel
Imports Microsoft.Win32
Imports Microsoft.Office.Interop.Excel
Imports Office = Microsoft.Office.Core
Imports System.Xml.Serialization

Partial Public Class AddinModule
    Inherits AddinExpress.MSO.ADXAddinModule

#Region "Component Designer generated code"

    ''' <summary>
    ''' The container is created on first request, and every later call returns that same instance.
    ''' </summary>
    Public Overrides Function GetContainer() As System.ComponentModel.IContainer
        If components Is Nothing Then
            components = New System.ComponentModel.Container
        End If
        Return components
    End Function
    ''' <summary>
    ''' Runs when the assembly is registered for COM and passes the registered type to the Add-in
    ''' Express registration helper.
    ''' </summary>
    <ComRegisterFunction()> _
    Public Shared Sub AddinRegister(ByVal t As Type)
        ADXRegister(t)
    End Sub
    ''' <summary>
    ''' Runs when the assembly is unregistered for COM and passes the type to the matching Add-in
    ''' Express helper.
    ''' </summary>
    <ComUnregisterFunction()> _
    Public Shared Sub AddinUnregister(ByVal t As Type)
        ADXUnregister(t)
    End Sub
    Public Overrides Sub UninstallControls()
        MyBase.UninstallControls()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hides the base property so that shared code such as TranslatedText can reach this module's
    ''' ribbon drop-downs without casting each time.
    ''' </summary>
    Public Shared Shadows ReadOnly Property CurrentInstance() As AddinModule
        Get
            Return CType(AddinExpress.MSO.ADXAddinModule.CurrentInstance, AddinModule)
        End Get
    End Property

    ''' <summary>
    ''' The cast only works when Excel is the host, so the code paths that use it are reached only
    ''' after HostType has been checked.
    ''' </summary>
    Public ReadOnly Property ExcelApp() As Microsoft.Office.Interop.Excel._Application
        Get
            Return CType(HostApplication, Microsoft.Office.Interop.Excel._Application)
        End Get
    End Property

    Public ReadOnly Property WordApp() As Microsoft.Office.Interop.Word._Application
        Get
            Return CType(HostApplication, Microsoft.Office.Interop.Word._Application)
        End Get
    End Property

    ''' <summary>
    ''' Steps run in this order: license check (a LicenseType below 1 stops here), a host-specific
    ''' confirmation, the settings check, and in Excel a second confirmation plus an edit-mode test.
    ''' Any "No" answer ends the handler before any text is changed.
    ''' </summary>
    Private Sub btTranslateSelection_OnClick(ByVal sender As System.Object, ByVal control As AddinExpress.MSO.IRibbonControl, ByVal pressed As System.Boolean) Handles btTranslateSelection.OnClick
        If AddinModule.CurrentInstance.LicenseType < 1 Then
            MsgBox("Limited or Invalid License, click on License Information in Settings Menu", vbInformation, "Alnovia")
            Exit Sub
        End If
        If Me.HostType = AddinExpress.MSO.ADXOfficeHostApp.ohaExcel Then
            Dim response As Integer
            response = MsgBox("No Undo is possible for this action. To keep the original text you can use the function =Translate(cell,language code). Are you sure you want to continue?", vbYesNo)
            If response = vbNo Then Exit Sub
        End If

        If Me.HostType = AddinExpress.MSO.ADXOfficeHostApp.ohaWord Then
            Dim response As Integer
            response = MsgBox("To undo your translated text, just press CTRL +Z. This action will change the content of your document. Are you sure you want to continue?", vbYesNo)
            If response = vbNo Then Exit Sub
        End If
        If Not AreSettingsOK() Then
            MsgBox("Either you have not selected a translation engine in the Settings form or you have not configured appropriate APIs. Please do the same before you continue")
            Exit Sub
        End If
        If Me.HostType = AddinExpress.MSO.ADXOfficeHostApp.ohaExcel Then
            Dim response As Integer
            response = MsgBox("No Undo is possible for this action. To keep the original text you can use the function =Translate(cell,language code). Are you sure you want to continue?", vbYesNo)
            If response = vbNo Then Exit Sub
            ' Tested after the prompts because the translation writes cell values, which Excel
            ' rejects while a cell is being edited.
            If IsEditing() Then
                MsgBox("You are editing a cell. Please select a cell or a range and try again. ")
                Exit Sub
            End If
        End If

        If Me.HostType = AddinExpress.MSO.ADXOfficeHostApp.ohaExcel Then TranslateSelection()
        If Me.HostType = AddinExpress.MSO.ADXOfficeHostApp.ohaWord Then TranslateSelectionWord()
    End Sub

    ''' <summary>
    ''' Detects cell edit mode by switching Interactive off and on again, since Excel throws when
    ''' that property is set during editing. If Interactive is already False, the toggle is skipped
    ''' so the setting is not turned back on.
    ''' </summary>
    Public Function IsEditing() As Boolean
        If Not ExcelApp.Interactive Then Return False
        Try
            ExcelApp.Interactive = False
            ExcelApp.Interactive = True
        Catch
            Return True
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Starts at the first selected paragraph and follows Next, replacing each paragraph's range
    ''' text with its translation.
    ''' </summary>
    Public Sub TranslateSelectionWord()
        Dim fromLangCode As String
        Dim toLang, fromLang As String
        Dim selectionlangcode As Integer
        WordApp.StatusBar = "Now starting translating the selection."
        Dim ips As Object = WordApp.Selection.Paragraphs.First
        Dim counts = WordApp.Selection.Paragraphs.Count
        Dim temp As String
        Dim index As Integer = 1
        ' index limits the walk to the paragraph count read before any text changed, and ips
        ' becomes Nothing after the document's last paragraph.
        While Not ips Is Nothing And index <= counts
            temp = ips.Range.Text
            ' A paragraph whose text is a single space ends the whole run, not only that
            ' paragraph.
            Select Case temp
                Case Is = " "
                    WordApp.StatusBar = "Ready"
                    Exit Sub
                Case Else
                    ' The target index is shifted by one. An unselected drop-down (-1) gives 0,
                    ' which the check below rejects, while the first item (0) gives code 1.
                    selectionlangcode = AdxRibbonDropDown2.SelectedItemIndex + 1
                    fromLang = AdxRibbonDropDown1.SelectedItemIndex
                    toLang = XLLModule1.XLLContainer.toLanguageCode(selectionlangcode)
                    fromLangCode = XLLModule1.XLLContainer.fromLanguageCode(CInt(fromLang))
                    If selectionlangcode = 0 Then
                        MsgBox("Target language must be selected")
                        WordApp.StatusBar = "Ready"
                        Exit Sub
                    End If
                    Try

                        If My.Settings.Engine = "Google" Then
                            ' A source index of 0 or -1 passes an empty source code to the engine
                            ' instead of a looked-up one.
                            If fromLang = "0" Or fromLang = "-1" Then
                                ips.Range.Text = (XLLModule1.XLLContainer.Translate(temp, toLang, ""))
                            Else
                                ips.Range.Text = (XLLModule1.XLLContainer.Translate(temp, toLang, fromLangCode))
                            End If
                        ElseIf My.Settings.Engine = "Bing" Then
                            If fromLang = "-1" Or fromLang = "0" Then
                                ips.range.text = (XLLModule1.XLLContainer.TranslateWithBing(temp, toLang, ""))
                            Else
                                ips.Range.Text = (XLLModule1.XLLContainer.TranslateWithBing(temp, toLang, fromLangCode))
                            End If
                        ElseIf My.Settings.Engine = "MyMemory" Then
                            ' MyMemory needs an explicit source language, so the run stops here,
                            ' and any paragraphs already translated stay changed.
                            If fromLang = "-1" Or fromLang = "0" Then
                                MsgBox("MyMemory requires a valid From Language, please select one from the menu and try again.")
                                WordApp.StatusBar = "Ready"
                                Exit Sub
                            Else
                                Try
                                    ips.Range.Text = XLLModule1.XLLContainer.TranslateWithMyMemory(temp, toLang, fromLangCode)
                                Catch ex As Exception
                                    ' A failed MyMemory call writes the original text back, which
                                    ' leaves the paragraph as it was and lets the loop continue.
                                    ips.Range.Text = temp
                                End Try
                            End If
                        End If
                    Catch ex As Exception
                        ' Any other failure stops the loop, so earlier paragraphs keep their
                        ' translations and later ones are left untouched.
                        Exit While
                    End Try
            End Select
            ips = ips.Next
            index = index + 1
        End While
        WordApp.StatusBar = "Ready"
    End Sub
    ''' <summary>
    ''' The Excel counterpart walks every cell of the selection, skips cells that
    ''' ValidTranslateCandidate rejects, and counts the accepted ones against the pre-computed total
    ''' for the status bar.
    ''' </summary>
    Public Sub TranslateSelection()


        Dim total As Integer
        Dim n As Integer
        n = 0
        total = XLLModule1.XLLContainer.NumberOfValidCandidates(ExcelApp.Selection)
        Try
            ' If setting DisplayStatusBar throws, the error is swallowed and translation goes
            ' ahead, because the status text is only informational.
            ExcelApp.DisplayStatusBar = True
        Catch ex As Exception

        End Try
        ExcelApp.StatusBar = "Now starting translating the selection."

        For Each cellTarget In ExcelApp.Selection
            If Not XLLModule1.XLLContainer.ValidTranslateCandidate(cellTarget) Then Continue For
            n = n + 1

            ExcelApp.StatusBar = "Translating " & n & " of total " & total


            Dim fromLangCode As String
            Dim toLang As String
            Dim selectionlangcode As Integer
            Dim temp As String
            Dim fromlang As String
            ' The cell's value is read once and used both as the text sent for translation and as
            ' the fallback value.
            temp = cellTarget.Value

            Select Case temp
                Case Is = " "
                    ExcelApp.StatusBar = "Ready"
                    Exit Sub
                Case Else
                    selectionlangcode = AdxRibbonDropDown2.SelectedItemIndex + 1
                    fromlang = AdxRibbonDropDown1.SelectedItemIndex

                    toLang = XLLModule1.XLLContainer.toLanguageCode(selectionlangcode)
                    fromLangCode = XLLModule1.XLLContainer.fromLanguageCode(CInt(fromlang))

                    If selectionlangcode = 0 Then
                        MsgBox("Target language must be selected")
                        ExcelApp.StatusBar = "Ready"
                        Exit Sub
                    End If
                    Try

                        If My.Settings.Engine = "Google" Then
                            If fromlang = "0" Or fromlang = "-1" Then
                                cellTarget.Value = (XLLModule1.XLLContainer.Translate(temp, toLang, ""))
                            Else
                                cellTarget.Value = (XLLModule1.XLLContainer.Translate(temp, toLang, fromLangCode))
                            End If
                        ElseIf My.Settings.Engine = "Bing" Then
                            If fromlang = "-1" Or fromlang = "0" Then
                                cellTarget.Value = (XLLModule1.XLLContainer.TranslateWithBing(temp, toLang, ""))
                            Else
                                cellTarget.Value = (XLLModule1.XLLContainer.TranslateWithBing(temp, toLang, fromLangCode))
                            End If
                        ElseIf My.Settings.Engine = "MyMemory" Then
                            If fromlang = "-1" Or fromlang = "0" Then
                                MsgBox("MyMemory requires a valid From Language, please select one from the menu and try again.")
                                ExcelApp.StatusBar = "Ready"
                                Exit Sub
                            Else
                                Try
                                    cellTarget.Value = XLLModule1.XLLContainer.TranslateWithMyMemory(temp, toLang, fromLangCode)
                                Catch ex As Exception
                                    cellTarget.Value = temp
                                End Try
                            End If
                        End If
                    Catch ex As Exception
                        If My.Settings.logtranslateerrors Then
                            ' With logging on, the address is sheet-qualified: cell B2 on a sheet
                            ' named Data is logged as 'Data'!$B$2. Whether or not logging is on,
                            ' the loop then moves on to the next cell.
                            LogError("'" & cellTarget.Parent.Name & "'!" & cellTarget.Address(External:=False), ex.Message)
                            Continue For
                        End If
                    End Try

            End Select

        Next
        ExcelApp.StatusBar = "Ready"
    End Sub

    ''' <summary>
    ''' A shared entry point that translates one string using the same drop-down and engine settings
    ''' as the ribbon routines. Only Bing results pass through UnescapeTranslation, and with a
    ''' chosen source the Google path calls TranslateWithSource, which takes the source code before
    ''' the target.
    ''' </summary>
    Public Shared Function TranslatedText(ByVal texttotranslate As String) As String
        Dim original As String = texttotranslate
        Try
            Dim strTarget As String

            Dim toLang As String
            Dim selectionlangcode As Integer
            Dim fromlang As String
            Dim fromLangCode As String

            ' A vertical tab becomes a space.
            texttotranslate = Replace(texttotranslate, vbVerticalTab, " ")
            ' "&" and "%" are swapped for placeholders before the text is sent; UnescapeTranslation
            ' turns "# # # #" back into "&" and "*****" into "%".
            texttotranslate = Replace(texttotranslate, "&", "# # # #")
            texttotranslate = Replace(texttotranslate, "%", "*"&"*"&"*"&"*"&"*")
            ' Reached through CurrentInstance because a Shared method has no instance of its own.
            selectionlangcode = CurrentInstance.AdxRibbonDropDown2.SelectedItemIndex + 1


            fromlang = CurrentInstance.AdxRibbonDropDown1.SelectedItemIndex
            toLang = XLLModule1.XLLContainer.toLanguageCode(selectionlangcode)
            fromLangCode = XLLModule1.XLLContainer.fromLanguageCode(CInt(fromlang))
            If My.Settings.Engine = "Google" Then
                If fromlang = "0" Or fromlang = "-1" Then
                    strTarget = XLLModule1.XLLContainer.Translate(texttotranslate, toLang, "")
                Else
                    strTarget = XLLModule1.XLLContainer.TranslateWithSource(texttotranslate, fromLangCode, toLang)
                End If
            ElseIf My.Settings.Engine = "Bing" Then
                If fromlang = "-1" Or fromlang = "0" Then
                    strTarget = UnescapeTranslation(XLLModule1.XLLContainer.TranslateWithBing(texttotranslate, toLang, ""))
                Else
                    strTarget = UnescapeTranslation(XLLModule1.XLLContainer.TranslateWithBing(texttotranslate, toLang, fromLangCode))
                End If
            ElseIf My.Settings.Engine = "MyMemory" Then
                ' This path passes fromLangCode whatever the source index is, including 0 or -1.
                strTarget = XLLModule1.XLLContainer.TranslateWithMyMemory(texttotranslate, toLang, fromLangCode)
            End If
            ' If Engine matches none of the three names, strTarget is never assigned and Nothing
            ' is returned.
            Return strTarget


        Catch ex As Exception

            ' On failure the text comes back as the caller passed it.
            Return original
        End Try
    End Function

    ''' <summary>
    ''' Adds the log sheet after the last sheet only when it is missing, then selects the previously
    ''' active sheet again, because Sheets.Add activates the new sheet.
    ''' </summary>
    Public Sub createLogSheet()
        Try
            If Not Excel_helpers.SheetExists("garridor_log") Then
                Dim tempname As String
                tempname = ExcelApp.ActiveWorkbook.ActiveSheet.Name
                With ExcelApp.ActiveWorkbook
                    CType(.Sheets.Add(After:=.Sheets(.Sheets.Count)), Worksheet).Name = "garridor_log"
                End With
                ExcelApp.ActiveWorkbook.Sheets(tempname).Select()
            End If
        Catch ex As Exception
            ' If creation fails, logging is switched off in the saved settings, so later errors do
            ' not attempt it again.
            MsgBox("Could not create the log sheet. May be the workbook is structure protected. Please unprotect the workbook to create logs if you need.")
            My.Settings.logtranslateerrors = False
            My.Settings.Save()
        End Try
    End Sub

    ''' <summary>
    ''' If the log sheet still does not exist after createLogSheet, nothing is written.
    ''' </summary>
    Public Sub LogError(ByVal CellAddress As String, ByVal message As String)
        createLogSheet()
        If Not Excel_helpers.SheetExists("garridor_log") Then Exit Sub
        ' Moves up from A65536 to the last filled cell in column A and writes one row below it.
        ' With A1:A3 filled the address goes to A4, and on an empty sheet the jump stops at A1, so
        ' the entry goes to A2.
        ExcelApp.Sheets("garridor_log").range("a65536").end(XlDirection.xlUp).offset(1, 0).Value = CellAddress
        ' The same search now stops on the row just written, so the message lands beside the
        ' address in column B.
        ExcelApp.Sheets("garridor_log").range("a65536").end(XlDirection.xlUp).offset(0, 1).Value = message
    End Sub

    ''' <summary>
    ''' ServerXMLHTTP is opened with async False, so Send blocks until the reply arrives. The loop
    ''' then processes Windows messages until readyState reaches 4 (complete).
    ''' </summary>
    Public Shared Function callWebService(ByVal url As String) As String
        Dim http As Object

        http = CreateObject("Msxml2.ServerXMLHTTP.6.0")
        If My.Settings.proxy = True Then
            ' Proxy setting 2 sends the request through the configured host:port.
            http.setProxy(2, My.Settings.proxydomain & ":" & My.Settings.proxyport, "")
        End If


        ' The URL passes through Routed before the request is opened.
        http.Open("GET", Routed(url), False)

        http.Send()

        Do Until http.readyState = 4 : System.Windows.Forms.Application.DoEvents() : Loop
        Return http.ResponseText
    End Function

    ''' <summary>
    ''' Finds each occurrence of MARK_SUBSTITUTE, takes the text up to the next ";" and turns the
    ''' number inside into a character.
    ''' </summary>
    Public Shared Function UnescapeTranslation(ByVal jsonText As String) As String
        Dim workingText As String
        Dim entityStart As Integer
        Dim entityEnd As Integer
        Dim entity As String
        Dim entityNum As String
        Dim entityVal As Long

        workingText = jsonText
        ' seek the next escaped sequence
        entityStart = InStr(workingText, MARK_SUBSTITUTE)

        While entityStart > 0
            ' .. seek closing ";"
            entityEnd = InStr(entityStart, workingText, ";") + 1 - entityStart
            ' .. grab numeric data
            entity = Mid(workingText, entityStart, entityEnd)
            On Error Resume Next
            ' Skips the marker plus one more character and leaves out the ";". For an entity made
            ' of the marker, one extra character, the digits 65 and ";", this reads "65", and
            ' Chr(65) = "A".
            entityNum = Mid(entity, Len(MARK_SUBSTITUTE) + 2, entityEnd - Len(MARK_SUBSTITUTE) - 2)
            entityVal = entityNum
            ' If the digits are not numeric, the conversion fails, entity is cleared, and the
            ' error state is reset before normal error handling resumes.
            If Err.Number <> 0 Then
                entity = ""
                Err.Clear()
            End If
            On Error GoTo 0

            If Len(entity) = 0 Then
                ' Diagnostic error
                ' .. obliterate this ampersand and jump thru to next instance
                workingText = Left(workingText, entityStart - 1) & "/" & Mid(workingText, entityStart + 1)
            Else
                ' .. replace this entity w/numeric equivalent
                workingText = Replace(workingText, entity, Chr(entityVal))
            End If

            entityStart = InStr(workingText, MARK_SUBSTITUTE)
        End While

        ' Once numeric entities are decoded, named quote entities and guillemets become plain
        ' quotes. The "&" and "%" placeholders are reversed last, so any five asterisks in the
        ' source text also come back as "%".
        UnescapeTranslation = Replace(workingText, "&#39;", "'")
        UnescapeTranslation = Replace(UnescapeTranslation, "&quot;", """")
        UnescapeTranslation = Replace(UnescapeTranslation, "«", """")
        UnescapeTranslation = Replace(UnescapeTranslation, "»", """")
        UnescapeTranslation = Replace(UnescapeTranslation, "# # # #", "&")
        UnescapeTranslation = Replace(UnescapeTranslation, "*****", "%")

    End Function

End Class
