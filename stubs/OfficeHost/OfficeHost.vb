' Stand-in for the Office host (Excel or Word), which can't be had here: it loads the add-in as the
' host does, shows its ribbon, and holds a workbook or a document kept as plain text files.
'   OfficeHost excel <folder> [--api <address>]   one tab-separated file a sheet (Name.tsv); in it,
'       the lines "#comment<TAB>text", "#textbox<TAB>name<TAB>text", "#button<TAB>name<TAB>caption",
'       "#commandbutton<TAB>name<TAB>caption" and "#hidden" give the sheet those things.
'   OfficeHost word <file> [--api <address>]      one paragraph a line.
' --api points the add-in's web addresses at the stand-in web services (setting redirecthost).
' After each ribbon command the workbook or document is written back to its files.
Imports System.Globalization
Imports System.IO
Imports AddinExpress.MSO
Imports Excel = Microsoft.Office.Interop.Excel
Imports Word = Microsoft.Office.Interop.Word

Public Class HostWindow
    Inherits Form

    Private ReadOnly addin As garridor.AddinModule
    Private ReadOnly path As String
    Private ReadOnly excelApp As Excel._Application
    Private ReadOnly wordApp As Word._Application
    Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersWidth = 60}
    Private ReadOnly tabs As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True}
    Private ReadOnly paragraphs As New ListBox With {.Dock = DockStyle.Fill, .SelectionMode = SelectionMode.MultiExtended}
    Private ReadOnly status As New Label With {.Dock = DockStyle.Bottom, .Height = 22, .BorderStyle = BorderStyle.Fixed3D}

    <STAThread>
    Shared Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        ' An error in a form the add-in opened is shown as a ribbon command's is, and the host goes on.
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        AddHandler Application.ThreadException, Sub(sender, e) MsgBox(e.Exception.Message, MsgBoxStyle.Critical, "Office host")
        Dim api = Array.IndexOf(args, "--api")
        If api >= 0 Then garridor.My.MySettings.Default.redirecthost = args(api + 1)
        Application.Run(New HostWindow(args(0), IO.Path.GetFullPath(args(1))))
    End Sub

    Public Sub New(ByVal mode As String, ByVal path As String)
        Me.path = path
        Size = New Size(1100, 700)
        If mode = "word" Then
            wordApp = New Word._Application
            For Each line In File.ReadAllLines(path)
                wordApp.Paragraphs.Add(New Word.Paragraph(wordApp, line))
            Next
            Text = IO.Path.GetFileName(path) & " - Word"
            Controls.Add(paragraphs)
            AddHandler paragraphs.SelectedIndexChanged, AddressOf SelectParagraphs
        Else
            excelApp = New Excel._Application With {.Functions = GetType(garridor.XLLModule1.XLLContainer)}
            For Each file In Directory.GetFiles(path, "*.tsv").OrderBy(Function(f) f)
                ReadSheet(file)
            Next
            excelApp.ActiveWorkbook.Sheets(1).Select()
            Text = IO.Path.GetFileName(path) & " - Excel"
            Controls.Add(grid)
            Controls.Add(tabs)
            AddHandler grid.SelectionChanged, AddressOf SelectCells
            AddHandler grid.CellBeginEdit, Sub() excelApp.Editing = True
            AddHandler grid.CellEndEdit, AddressOf EndEdit
        End If
        Controls.Add(status)
        addin = New garridor.AddinModule With {.HostApplication = If(wordApp, CObj(excelApp)),
                                               .HostType = If(wordApp Is Nothing, ADXOfficeHostApp.ohaExcel, ADXOfficeHostApp.ohaWord)}
        addin.RaiseRibbonBeforeCreate(If(wordApp Is Nothing, "Microsoft.Excel.Workbook", "Microsoft.Word.Document"))
        Controls.Add(Ribbon())
        ShowDocument()
        AddHandler Shown, Sub() addin.RaiseStartupComplete()
        AddHandler Activated, Sub() ShowDocument()
    End Sub

    ''' <summary>The add-in's tab: each group with its visible controls, in order.</summary>
    Private Function Ribbon() As Control
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        For Each ribbonTab In addin.GetContainer().Components.OfType(Of ADXRibbonTab)()
            bar.Controls.Add(New Label With {.Text = ribbonTab.Caption, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)})
            For Each group In ribbonTab.Controls.OfType(Of ADXRibbonGroup)()
                Dim box As New GroupBox With {.Text = group.Caption, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
                Dim row As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .Location = box.DisplayRectangle.Location}
                ' Only buttons and drop-downs are drawn, and only those marked Visible; other
                ' ribbon controls such as separators do not appear, while Office draws them.
                For Each control In group.Controls.Where(Function(c) c.Visible)
                    Dim button = TryCast(control, ADXRibbonButton)
                    Dim dropDown = TryCast(control, ADXRibbonDropDown)
                    If button IsNot Nothing Then
                        Dim shown As New Button With {.Text = button.Caption, .AutoSize = True}
                        AddHandler shown.Click, Sub() Run(AddressOf button.Click)
                        row.Controls.Add(shown)
                    ElseIf dropDown IsNot Nothing Then
                        Dim list As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 150}
                        list.Items.AddRange(dropDown.Items.Select(Function(i) i.Caption).ToArray())
                        AddHandler list.SelectedIndexChanged, Sub() dropDown.SelectedItemIndex = list.SelectedIndex
                        row.Controls.Add(New Label With {.Text = dropDown.Caption, .AutoSize = True})
                        row.Controls.Add(list)
                    End If
                Next
                box.Controls.Add(row)
                bar.Controls.Add(box)
            Next
        Next
        Return bar
    End Function

    Private Sub Run(ByVal command As Action)
        Try
            command()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Office host")
        End Try
        ShowDocument()
        Save()
    End Sub

    Private Sub ShowDocument()
        If wordApp IsNot Nothing Then
            paragraphs.Items.Clear()
            paragraphs.Items.AddRange(wordApp.Paragraphs.Select(Function(p) p.Range.Text).ToArray())
            status.Text = wordApp.StatusBar
            Return
        End If
        Dim sheet As Excel.Worksheet = excelApp.ActiveSheet
        RemoveHandler grid.SelectionChanged, AddressOf SelectCells
        Dim corner = LastUsedCell(sheet)
        grid.Columns.Clear()
        ' The grid covers the used range plus two spare columns and five spare rows, whereas Excel
        ' shows the sheet's full fixed size; a cell beyond that area can't be reached until the
        ' used range grows.
        For c = 1 To corner.Item2 + 2
            grid.Columns.Add(Excel.Worksheet.ColumnName(c), Excel.Worksheet.ColumnName(c))
        Next
        grid.Rows.Add(corner.Item1 + 5)
        For Each row As DataGridViewRow In grid.Rows
            row.HeaderCell.Value = (row.Index + 1).ToString()
            For Each cell As DataGridViewCell In row.Cells
                cell.Value = sheet.Range(Address(cell)).Text
            Next
        Next
        grid.ClearSelection()
        Dim selection = TryCast(excelApp.Selection, Excel.Range)
        If selection IsNot Nothing AndAlso selection.Parent Is sheet Then
            For Each cell As Excel.Range In selection
                Dim at = Excel.Worksheet.ParseCell(cell.Address().Replace("$", ""))
                If at.Item1 <= grid.RowCount AndAlso at.Item2 <= grid.ColumnCount Then grid(at.Item2 - 1, at.Item1 - 1).Selected = True
            Next
        End If
        AddHandler grid.SelectionChanged, AddressOf SelectCells
        tabs.Controls.Clear()
        For Each other As Excel.Worksheet In excelApp.ActiveWorkbook.Sheets
            If Not other.Visible Then Continue For
            Dim tab As New Button With {.Text = other.Name, .AutoSize = True, .Enabled = other IsNot sheet}
            AddHandler tab.Click, Sub()
                                      other.Select()
                                      ShowDocument()
                                  End Sub
            tabs.Controls.Add(tab)
        Next
        status.Text = excelApp.StatusBar
    End Sub

    ''' <summary>Row and column of the bottom right cell of the sheet's used range.</summary>
    Private Shared Function LastUsedCell(ByVal sheet As Excel.Worksheet) As Tuple(Of Integer, Integer)
        Return Excel.Worksheet.ParseCell(sheet.UsedRange.Address().Replace("$", "").Split(":"c).Last())
    End Function

    Private Function Address(ByVal cell As DataGridViewCell) As String
        Return Excel.Worksheet.ColumnName(cell.ColumnIndex + 1) & (cell.RowIndex + 1)
    End Function

    ''' <summary>The selected cells, as the block that holds them, are the application's Selection.</summary>
    Private Sub SelectCells(ByVal sender As Object, ByVal e As EventArgs)
        Dim cells = grid.SelectedCells.Cast(Of DataGridViewCell)().ToList()
        If cells.Count = 0 Then Return
        ' A scattered selection (Ctrl+click) becomes the single block from the smallest to the
        ' largest row and column, so B2 and D5 together select B2:D5, whereas Excel keeps each
        ' area separately.
        CType(excelApp.ActiveSheet, Excel.Worksheet).Range(
            Excel.Worksheet.ColumnName(cells.Min(Function(c) c.ColumnIndex) + 1) & (cells.Min(Function(c) c.RowIndex) + 1) & ":" &
            Excel.Worksheet.ColumnName(cells.Max(Function(c) c.ColumnIndex) + 1) & (cells.Max(Function(c) c.RowIndex) + 1)).Select()
    End Sub

    Private Sub EndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        excelApp.Editing = False
        Dim cell = grid(e.ColumnIndex, e.RowIndex)
        CType(excelApp.ActiveSheet, Excel.Worksheet).Range(Address(cell)).Formula = Parse(CStr(cell.Value))
        ' The grid is rebuilt once it has moved on to the next cell (Enter), not while it moves.
        BeginInvoke(New Action(Sub()
                                   ShowDocument()
                                   Save()
                               End Sub))
    End Sub

    Private Sub SelectParagraphs(ByVal sender As Object, ByVal e As EventArgs)
        If paragraphs.SelectedIndices.Count = 0 Then Return
        Dim chosen = paragraphs.SelectedIndices.Cast(Of Integer)()
        ' In the same way, a scattered choice of paragraphs becomes one run from the first chosen
        ' paragraph to the last.
        wordApp.Selection = New Word.Selection(wordApp, chosen.Min(), chosen.Max())
    End Sub

    ''' <summary>
    ''' Unlike Excel, which reads typed text by the user's locale and recognises dates, percentages
    ''' and currency, this turns only invariant-culture numbers such as 1.5 or 2e3 into Double;
    ''' empty text gives Nothing, and anything else is stored as the text given.
    ''' </summary>
    Private Shared Function Parse(ByVal text As String) As Object
        Dim number As Double
        If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return number
        Return If(text = "", Nothing, text)
    End Function

    Private Sub ReadSheet(ByVal sheetFile As String)
        Dim sheet As Excel.Worksheet = excelApp.ActiveWorkbook.Sheets.Add(After:=If(excelApp.ActiveWorkbook.Sheets.Count = 0, Nothing, excelApp.ActiveWorkbook.Sheets(excelApp.ActiveWorkbook.Sheets.Count)))
        sheet.Name = IO.Path.GetFileNameWithoutExtension(sheetFile)
        Dim row = 0
        For Each line In File.ReadAllLines(sheetFile)
            Dim fields = line.Split(ControlChars.Tab)
            Select Case fields(0)
                Case "#comment" : sheet.Comments.Add(New Excel.Comment(fields(1)))
                Case "#textbox"
                    sheet.Shapes.Add(New Excel.Shape With {.Name = fields(1), .Kind = Excel.ShapeKind.TextBox})
                    sheet.Shapes.Last().TextFrame2.TextRange.Text = fields(2)
                Case "#button" : sheet.Shapes.Add(New Excel.Shape With {.Name = fields(1), .Kind = Excel.ShapeKind.Button, .Caption = fields(2)})
                Case "#commandbutton" : sheet.Shapes.Add(New Excel.Shape With {.Name = fields(1), .Kind = Excel.ShapeKind.CommandButton, .Caption = fields(2)})
                Case "#hidden" : sheet.Visible = False
                Case Else
                    row += 1
                    For column = 1 To fields.Length
                        If fields(column - 1) <> "" Then sheet.Range(Excel.Worksheet.ColumnName(column) & row).Formula = Parse(fields(column - 1))
                    Next
            End Select
        Next
    End Sub

    ''' <summary>Writes the document, or each sheet to its file (a deleted sheet's file goes).</summary>
    Private Sub Save()
        If wordApp IsNot Nothing Then
            File.WriteAllLines(path, wordApp.Paragraphs.Select(Function(p) p.Range.Text))
            Return
        End If
        Dim sheets = excelApp.ActiveWorkbook.Sheets.Cast(Of Excel.Worksheet)().ToList()
        For Each file In Directory.GetFiles(path, "*.tsv").Where(Function(f) Not sheets.Any(Function(s) s.Name = IO.Path.GetFileNameWithoutExtension(f)))
            IO.File.Delete(file)
        Next
        For Each sheet In sheets
            Dim lines = sheet.Comments.Select(Function(c) "#comment" & vbTab & c.Text()).Concat(
                sheet.Shapes.Select(Function(s) "#" & s.Kind.ToString().ToLowerInvariant() & vbTab & s.Name & vbTab &
                                        If(s.Kind = Excel.ShapeKind.TextBox, s.TextFrame2.TextRange.Text, s.Caption))).ToList()
            If Not sheet.Visible Then lines.Add("#hidden")
            Dim corner = LastUsedCell(sheet)
            For r = 1 To corner.Item1
                lines.Add(String.Join(vbTab, Enumerable.Range(1, corner.Item2).Select(
                    Function(c) Convert.ToString(sheet.Range(Excel.Worksheet.ColumnName(c) & r).Formula, CultureInfo.InvariantCulture))))
            Next
            File.WriteAllLines(IO.Path.Combine(path, sheet.Name & ".tsv"), lines)
        Next
    End Sub
End Class
