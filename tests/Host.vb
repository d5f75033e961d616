Imports System.Reflection
Imports AddinExpress.MSO
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Loads the add-in as the Office host does, with its settings pointed at the stand-in web
''' services, and answers the message boxes it shows.
''' </summary>
Module Host
    Public ReadOnly Port As Integer = StartServer()

    Private Function StartServer() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim free = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        WebApis.Server.Start(free)
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\LogicNP", False)
        Return free
    End Function

    Public ReadOnly Property Settings As Global.garridor.My.MySettings
        Get
            Return Global.garridor.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The options of the Settings form, with the engine and its key, and the stand-in's address.</summary>
    Public Sub Configure(ByVal engine As String, Optional ByVal key As String = "key", Optional ByVal formulaCells As Boolean = False, Optional ByVal logErrors As Boolean = False)
        Settings.Engine = engine
        Settings.apikey = key
        Settings.BingClientID = key
        Settings.formulacells = formulaCells
        Settings.logtranslateerrors = logErrors
        Settings.comments = True
        Settings.shapes = True
        Settings.proxy = False
        Settings.redirecthost = "http://127.0.0.1:" & Port
    End Sub

    ''' <summary>The add-in loaded into the application, with the ribbon's languages chosen (-1: none).</summary>
    Public Function Load(ByVal app As Object, ByVal hostType As ADXOfficeHostApp, Optional ByVal target As Integer = 20, Optional ByVal source As Integer = 16) As AddinModule
        Dim addin As New AddinModule With {.HostApplication = app, .HostType = hostType}
        addin.RaiseRibbonBeforeCreate("ribbon")
        addin.RaiseStartupComplete()
        addin.AdxRibbonDropDown2.SelectedItemIndex = target
        addin.AdxRibbonDropDown1.SelectedItemIndex = source
        Return addin
    End Function

    ''' <summary>A workbook with the sheet Data, its column A holding the values given.</summary>
    Public Function NewExcel(ParamArray columnA As Object()) As Excel._Application
        Dim app As New Excel._Application With {.Functions = GetType(XLLModule1.XLLContainer)}
        Dim sheet = CType(app.ActiveWorkbook.Sheets.Add(), Excel.Worksheet)
        sheet.Name = "Data"
        For i = 0 To columnA.Length - 1
            sheet.Range("A" & (i + 1)).Formula = columnA(i)
        Next
        Return app
    End Function

    ''' <summary>A document of the paragraphs given, all of them selected.</summary>
    Public Function NewWord(ParamArray paragraphs As String()) As Word._Application
        Dim app As New Word._Application
        For Each paragraph In paragraphs
            app.Paragraphs.Add(New Word.Paragraph(app, paragraph))
        Next
        app.Selection = New Word.Selection(app, 0, paragraphs.Length - 1)
        Return app
    End Function

    ''' <summary>Runs action, answering each message box it shows; returns their texts.</summary>
    Public Function Answering(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.Yes) As List(Of String)
        Dim shown As New List(Of String)
        Dim boxType = GetType(MessageBox).GetNestedType("MessageBoxForm", BindingFlags.NonPublic)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) boxType.IsInstanceOfType(f)).ToList()
                        shown.Add(CStr(boxType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.DialogResult = answer
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function
End Module
