Imports AddinExpress.MSO
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>The translate jobs, from the add-in as the host loads it; the licence check stays in force, so they start behind it.</summary>
Public Class TranslateTests

    <Theory>
    <InlineData("Google", "Bonjour monde")>
    <InlineData("Bing", "Salut monde")>
    Public Sub TranslateSelectionTranslatesTextCellsOnlyUnlessFormulaCellsIsOn(ByVal engine As String, ByVal expected As String)
        Configure(engine)
        ' Column A holds a text cell, a number and a formula, so one selection covers all three
        ' kinds.
        Dim app = NewExcel("hello world", 42.0, "=Translate(A1,""fr"")")
        Dim addin = Load(app, ADXOfficeHostApp.ohaExcel)
        Dim sheet = app.Sheets("Data")
        sheet.Range("A1:A3").Select()
        addin.TranslateSelection()
        Assert.Equal(expected, sheet.Range("A1").Value)
        Assert.Equal(42.0, sheet.Range("A2").Value)
        Assert.True(sheet.Range("A3").HasFormula)

        ' With formulaCells on, the formula cell is translated as well and left holding a value
        ' instead of its formula.
        Configure(engine, formulaCells:=True)
        sheet.Range("A3").Select()
        addin.TranslateSelection()
        Assert.False(sheet.Range("A3").HasFormula)
    End Sub

    <Fact>
    Public Sub TranslateSelectionWithMyMemoryNeedsASourceLanguage()
        Configure("MyMemory")
        Dim app = NewExcel("hello", "=Translate(A1,""fr"")")
        Dim addin = Load(app, ADXOfficeHostApp.ohaExcel, target:=33, source:=16)
        app.Sheets("Data").Range("A1:A2").Select()
        addin.TranslateSelection()
        Assert.Equal("Ciao", app.Sheets("Data").Range("A1").Value)

        ' Choosing the source drop-down's item at index 0 makes MyMemory refuse to translate.
        addin.AdxRibbonDropDown1.SelectedItemIndex = 0
        Dim shown = Answering(Sub() addin.TranslateSelection())
        Assert.Equal({"MyMemory requires a valid From Language, please select one from the menu and try again."}, shown)
    End Sub

    <Fact>
    Public Sub TranslateSelectionWithoutTargetLanguageSaysSoAndChangesNothing()
        Configure("Google")
        Dim app = NewExcel("hello")
        ' A target of -1 means no target language is chosen.
        Dim addin = Load(app, ADXOfficeHostApp.ohaExcel, target:=-1)
        app.Sheets("Data").Range("A1").Select()
        Assert.Equal({"Target language must be selected"}, Answering(Sub() addin.TranslateSelection()))
        Assert.Equal("hello", app.Sheets("Data").Range("A1").Value)
    End Sub

    <Fact>
    Public Sub FailedCellIsLoggedOnTheLogSheet()
        ' The empty key makes every cell fail. With error logging on, each failure goes to
        ' garridor_log from row 2, with its sheet-qualified address in column A and the service's
        ' reason in column B.
        Configure("Google", key:="", logErrors:=True)
        Dim app = NewExcel("hello", "cat")
        Dim addin = Load(app, ADXOfficeHostApp.ohaExcel)
        app.Sheets("Data").Range("A1:A2").Select()
        addin.TranslateSelection()
        Dim log = app.Sheets("garridor_log")
        Assert.Equal("'Data'!$A$1", log.Range("A2").Value)
        Assert.Contains("API key not valid", CStr(log.Range("B2").Value))
        Assert.Equal("'Data'!$A$2", log.Range("A3").Value)
        ' Logging leaves Data as the active sheet, and the failed cell keeps its text.
        Assert.Same(app.Sheets("Data"), app.ActiveSheet)
        Assert.Equal("hello", app.Sheets("Data").Range("A1").Value)
    End Sub

    <Fact>
    Public Sub WordSelectionOfTwoParagraphsTranslatesBoth()
        Configure("Google")
        Dim app = NewWord("hello", "cat", "house")
        ' This replaces NewWord's selection of all three paragraphs with the first two, so the
        ' third stays untranslated.
        app.Selection = New Microsoft.Office.Interop.Word.Selection(app, 0, 1)
        Dim addin = Load(app, ADXOfficeHostApp.ohaWord)
        addin.TranslateSelectionWord()
        Assert.Equal({"Bonjour", "chat", "house"}, app.Paragraphs.Select(Function(p) p.Range.Text))
    End Sub

    <Fact>
    Public Sub ActiveSheetStepsTranslateCellsCommentTextBoxAndButton()
        Configure("Google")
        ' A2 is left empty, so UsedRange spans a blank cell between the two text cells.
        Dim app = NewExcel("hello", Nothing, "cat")
        Dim sheet As Excel.Worksheet = app.Sheets("Data")
        sheet.Comments.Add(New Excel.Comment("house"))
        sheet.Shapes.Add(New Excel.Shape With {.Name = "Box", .Kind = Excel.ShapeKind.TextBox})
        sheet.Shapes(0).TextFrame2.TextRange.Text = "hello world"
        sheet.Shapes.Add(New Excel.Shape With {.Name = "Go", .Kind = Excel.ShapeKind.Button, .Caption = "hello"})
        sheet.Shapes.Add(New Excel.Shape With {.Name = "Run", .Kind = Excel.ShapeKind.CommandButton, .Caption = "cat"})
        Dim addin = Load(app, ADXOfficeHostApp.ohaExcel, source:=0)

        ' Cells, comments and shapes each take a separate call. The text box is read through
        ' TextFrame2, and both button kinds through Caption.
        app.ActiveSheet.UsedRange.Select()
        addin.TranslateSelection()
        addin.TranslateComments(sheet.Name)
        addin.TranslateShapes(sheet.Name)
        Assert.Equal({"Bonjour", "chat"}, {sheet.Range("A1").Value, sheet.Range("A3").Value})
        Assert.Equal("maison", sheet.Comments(0).Text())
        Assert.Equal("Bonjour monde", sheet.Shapes(0).TextFrame2.TextRange.Text)
        Assert.Equal({"Bonjour", "chat"}, {sheet.Shapes(1).Caption, sheet.Shapes(2).Caption})
    End Sub

    <Theory>
    <InlineData("Google", "key", "chat & maison")>
    <InlineData("Bing", "key", "chat & maison")>
    <InlineData("MyMemory", "key", "chat & house")>
    <InlineData("Google", "", "cat & house")>
    Public Sub ShapeTextKeepsItsAmpersandWithEachEngineAndWhenTranslationFails(ByVal engine As String, ByVal key As String, ByVal expected As String)
        Configure(engine, key:=key)
        Dim app = NewExcel("hello")
        Dim sheet As Excel.Worksheet = app.Sheets("Data")
        sheet.Shapes.Add(New Excel.Shape With {.Name = "Box", .Kind = Excel.ShapeKind.TextBox})
        sheet.Shapes(0).TextFrame2.TextRange.Text = "cat & house"
        Load(app, ADXOfficeHostApp.ohaExcel).TranslateShapes(sheet.Name)
        Assert.Equal(expected, sheet.Shapes(0).TextFrame2.TextRange.Text)
    End Sub

    <Fact>
    Public Sub FullWorkbookStepsGoOverEverySheetAndDropTheOldLog()
        Configure("Bing")
        Dim app = NewExcel("hello")
        Dim other As Excel.Worksheet = app.ActiveWorkbook.Sheets.Add(After:=app.Sheets("Data"))
        other.Comments.Add(New Excel.Comment("cat"))
        other.Shapes.Add(New Excel.Shape With {.Name = "Go", .Kind = Excel.ShapeKind.Button, .Caption = "hello"})
        app.Sheets("Data").Comments.Add(New Excel.Comment("house"))
        ' A log sheet from an earlier run is already in the workbook when the add-in loads.
        app.ActiveWorkbook.Sheets.Add().Name = "garridor_log"
        Dim addin = Load(app, ADXOfficeHostApp.ohaExcel)

        ' The old log is deleted first. An empty sheet name for shapes and no argument for
        ' comments make both calls cover every sheet.
        Excel_helpers.IfSheetExistsThenDelete("garridor_log")
        addin.TranslateShapes("")
        addin.TranslateComments()
        Assert.False(Excel_helpers.SheetExists("garridor_log"))
        Assert.Equal({"maison", "chat"}, {app.Sheets("Data").Comments(0).Text(), other.Comments(0).Text()})
        Assert.Equal("Salut", other.Shapes(0).Caption)
    End Sub

    <Fact>
    Public Sub SheetFunctionTranslatesItsCell()
        Configure("Google")
        ' Translate is tested with a target only and with a source language too.
        Dim app = NewExcel("hello", "=Translate(A1,""fr"")", "=Translate(A1,""fr"",""en"")")
        Load(app, ADXOfficeHostApp.ohaExcel)
        Assert.Equal({"Bonjour", "Bonjour"}, {app.Sheets("Data").Range("A2").Text, app.Sheets("Data").Range("A3").Text})
        ' Only the settings change here, yet A2 reads #VALUE!. The test relies on the cell being
        ' worked out again when it is read.
        Configure("Google", key:="")
        Assert.Equal("#VALUE!", app.Sheets("Data").Range("A2").Text)
    End Sub

    <Fact>
    Public Sub WordRibbonHidesTheSheetButtons()
        Configure("Google")
        Dim addin = Load(NewWord("hello"), ADXOfficeHostApp.ohaWord)
        ' The sheet and workbook buttons are hidden in Word, while a fresh Excel load shows the
        ' sheet button.
        Assert.False(addin.TranslateFullWorkbook.Visible Or addin.TranslateActiveSheet.Visible)
        Assert.True(Load(NewExcel("hello"), ADXOfficeHostApp.ohaExcel).TranslateActiveSheet.Visible)
    End Sub
End Class
