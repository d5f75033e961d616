' Stand-in for Excel's object model (Microsoft.Office.Interop.Excel), which can't be had here: an
' in-memory workbook of sheets of cells, with comments and shapes, reached the way the add-in
' reaches Excel (mostly late-bound). A cell that starts with = is a formula: it calls a Public
' Shared function of the class in Functions, the add-in's worksheet functions, with cell addresses
' or quoted strings as arguments, and shows #VALUE! when the call throws.
Imports System.Text.RegularExpressions

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlDirection
        xlUp = -4162
    End Enum

    Public Class _Application
        Public Property ActiveWorkbook As New Workbook(Me)
        Public Property Selection As Object
        Public Property WorksheetFunction As New WorksheetFunction
        Public Property DisplayAlerts As Boolean = True
        Public Property ScreenUpdating As Boolean = True
        Public Property StatusBar As String
        Public Property DisplayStatusBar As Boolean = True
        ''' <summary>The class whose Public Shared functions formulas call.</summary>
        Public Property Functions As Type
        ''' <summary>True while the user is editing a cell: Interactive can't be set then.</summary>
        Public Property Editing As Boolean

        Private interactiveValue As Boolean = True
        Public Property Interactive As Boolean
            Get
                Return interactiveValue
            End Get
            Set(value As Boolean)
                If Editing Then Throw New System.Runtime.InteropServices.COMException("Exception from HRESULT: 0x800AC472")
                interactiveValue = value
            End Set
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return ActiveWorkbook.Sheets
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return ActiveWorkbook.ActiveSheet
            End Get
        End Property
    End Class

    Public Class Workbook
        Public ReadOnly Property Application As _Application
        Public ReadOnly Property Sheets As New Sheets(Me)
        Public Property ActiveSheet As Object

        Public Sub New(ByVal app As _Application)
            Application = app
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable

        Friend ReadOnly List As New List(Of Worksheet)
        Private ReadOnly book As Workbook

        Public Sub New(ByVal book As Workbook)
            Me.book = book
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        ''' <summary>A sheet by name or by 1-based index.</summary>
        Default Public ReadOnly Property Item(ByVal index As Object) As Object
            Get
                If TypeOf index Is String Then
                    Dim found = List.Find(Function(s) String.Equals(s.Name, index, StringComparison.OrdinalIgnoreCase))
                    If found Is Nothing Then Throw New IndexOutOfRangeException("No sheet " & index)
                    Return found
                End If
                Return List(CInt(index) - 1)
            End Get
        End Property

        ''' <summary>Adds a sheet before or after the given one (else before the active one); it becomes active.</summary>
        Public Function Add(Optional ByVal Before As Object = Nothing, Optional ByVal After As Object = Nothing,
                            Optional ByVal Count As Object = Nothing, Optional ByVal Type As Object = Nothing) As Object
            Dim sheet As New Worksheet(book, "Sheet" & (List.Count + 1))
            Dim at = If(After IsNot Nothing, List.IndexOf(After) + 1, If(Before IsNot Nothing, List.IndexOf(Before), Math.Max(0, List.IndexOf(book.ActiveSheet))))
            List.Insert(at, sheet)
            sheet.Select()
            Return sheet
        End Function

        ''' <summary>Goes over a copy, so a sheet added or deleted inside the loop doesn't break it.</summary>
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToArray().GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Public Property Name As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property Parent As Workbook
        Public ReadOnly Property Comments As New List(Of Comment)
        Public ReadOnly Property Shapes As New List(Of Shape)
        ''' <summary>Cell contents as entered, by row and column: values, or formulas starting with =.</summary>
        Public ReadOnly Cells As New Dictionary(Of Tuple(Of Integer, Integer), Object)

        Public Sub New(ByVal book As Workbook, ByVal name As String)
            Parent = book
            Me.Name = name
        End Sub

        Public Sub [Select]()
            Parent.ActiveSheet = Me
            Parent.Application.Selection = Range("A1")
        End Sub

        Public Sub Delete()
            Parent.Sheets.List.Remove(Me)
            If Parent.ActiveSheet Is Me Then Parent.ActiveSheet = If(Parent.Sheets.List.Count > 0, Parent.Sheets.List(0), Nothing)
        End Sub

        ''' <summary>A cell or block by address, such as "A1", "a65536" or "A1:C3".</summary>
        Public Function Range(ByVal address As String) As Range
            Dim corners = address.Replace("$", "").Split(":"c).Select(AddressOf ParseCell).ToArray()
            Return New Range(Me, corners(0).Item1, corners(0).Item2, corners.Last().Item1, corners.Last().Item2)
        End Function

        Public ReadOnly Property UsedRange As Range
            Get
                Dim filled = Cells.Where(Function(c) c.Value IsNot Nothing AndAlso CStr(c.Value) <> "").Select(Function(c) c.Key).ToList()
                If filled.Count = 0 Then Return Range("A1")
                Return New Range(Me, filled.Min(Function(k) k.Item1), filled.Min(Function(k) k.Item2), filled.Max(Function(k) k.Item1), filled.Max(Function(k) k.Item2))
            End Get
        End Property

        ''' <summary>A form button by name; other shapes are not buttons.</summary>
        Public Function Buttons(ByVal name As String) As Shape
            Return ShapeOfKind(name, ShapeKind.Button)
        End Function

        ''' <summary>An ActiveX command button by name.</summary>
        Public Function CommandButtons(ByVal name As String) As Shape
            Return ShapeOfKind(name, ShapeKind.CommandButton)
        End Function

        Private Function ShapeOfKind(ByVal name As String, ByVal kind As ShapeKind) As Shape
            Dim found = Shapes.Find(Function(s) s.Name = name AndAlso s.Kind = kind)
            If found Is Nothing Then Throw New ArgumentException("No such object: " & name)
            Return found
        End Function

        Public Shared Function ParseCell(ByVal address As String) As Tuple(Of Integer, Integer)
            Dim m = Regex.Match(address.Trim().ToUpperInvariant(), "^([A-Z]+)([0-9]+)$")
            If Not m.Success Then Throw New ArgumentException("Bad address " & address)
            Dim column = m.Groups(1).Value.Aggregate(0, Function(n, ch) n * 26 + AscW(ch) - 64)
            Return Tuple.Create(CInt(m.Groups(2).Value), column)
        End Function

        Public Shared Function ColumnName(ByVal column As Integer) As String
            Dim name = ""
            While column > 0
                name = ChrW(65 + (column - 1) Mod 26) & name
                column = (column - 1) \ 26
            End While
            Return name
        End Function
    End Class

    Public Class Range
        Implements IEnumerable

        Public ReadOnly Property Parent As Worksheet
        Private ReadOnly row1, col1, row2, col2 As Integer

        Public Sub New(ByVal sheet As Worksheet, ByVal row1 As Integer, ByVal col1 As Integer, ByVal row2 As Integer, ByVal col2 As Integer)
            Parent = sheet
            Me.row1 = row1 : Me.col1 = col1 : Me.row2 = row2 : Me.col2 = col2
        End Sub

        Private ReadOnly Property Key As Tuple(Of Integer, Integer)
            Get
                Return Tuple.Create(row1, col1)
            End Get
        End Property

        ''' <summary>What the cell was given: its value, or its formula.</summary>
        Public Property Formula As Object
            Get
                Dim content As Object = Nothing
                Parent.Cells.TryGetValue(Key, content)
                Return content
            End Get
            Set(value As Object)
                Parent.Cells(Key) = value
            End Set
        End Property

        Public ReadOnly Property HasFormula As Boolean
            Get
                Return TypeOf Formula Is String AndAlso CStr(Formula).StartsWith("=")
            End Get
        End Property

        ''' <summary>The cell's value; a formula's result. Setting it replaces a formula.</summary>
        Public Property Value As Object
            Get
                If Not HasFormula Then Return Formula
                Return Evaluate(CStr(Formula).Substring(1))
            End Get
            Set(value As Object)
                Formula = value
            End Set
        End Property

        ''' <summary>The value as displayed.</summary>
        Public ReadOnly Property Text As String
            Get
                Return If(Value Is Nothing, "", Value.ToString())
            End Get
        End Property

        Public Function Address(Optional ByVal RowAbsolute As Boolean = True, Optional ByVal ColumnAbsolute As Boolean = True,
                                Optional ByVal ReferenceStyle As Object = Nothing, Optional ByVal External As Boolean = False) As String
            Dim first = "$" & Worksheet.ColumnName(col1) & "$" & row1
            If row1 = row2 AndAlso col1 = col2 Then Return first
            Return first & ":$" & Worksheet.ColumnName(col2) & "$" & row2
        End Function

        Public Sub [Select]()
            Parent.Parent.ActiveSheet = Parent
            Parent.Parent.Application.Selection = Me
        End Sub

        Public Function Offset(ByVal rows As Integer, ByVal columns As Integer) As Range
            Return New Range(Parent, row1 + rows, col1 + columns, row2 + rows, col2 + columns)
        End Function

        ''' <summary>xlUp: the last filled cell above, or row 1 when there is none.</summary>
        Public Function [End](ByVal direction As XlDirection) As Range
            Dim row = row1 - 1
            While row > 1 AndAlso New Range(Parent, row, col1, row, col1).Text = ""
                row -= 1
            End While
            Return New Range(Parent, Math.Max(row, 1), col1, Math.Max(row, 1), col1)
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim cells As New List(Of Range)
            For r = row1 To row2
                For c = col1 To col2
                    cells.Add(New Range(Parent, r, c, r, c))
                Next
            Next
            Return cells.GetEnumerator()
        End Function

        ''' <summary>Calls Name(arguments) on the application's Functions class.</summary>
        Private Function Evaluate(ByVal expression As String) As Object
            Try
                Dim m = Regex.Match(expression.Trim(), "^(\w+)\((.*)\)$")
                Dim args = Regex.Matches(m.Groups(2).Value, """([^""]*)""|([A-Za-z]+[0-9]+)").Cast(Of Match)().
                    Select(Function(a) If(a.Groups(1).Success, a.Groups(1).Value, Parent.Range(a.Groups(2).Value).Value)).ToList()
                Dim method = Parent.Parent.Application.Functions.GetMethod(m.Groups(1).Value, System.Reflection.BindingFlags.Public Or System.Reflection.BindingFlags.Static Or System.Reflection.BindingFlags.IgnoreCase)
                For i = args.Count To method.GetParameters().Length - 1
                    args.Add(method.GetParameters()(i).DefaultValue)
                Next
                Return method.Invoke(Nothing, args.ToArray())
            Catch ex As Exception
                Return CVErr.Value
            End Try
        End Function
    End Class

    ''' <summary>An error value, such as #VALUE!.</summary>
    Public Class CVErr
        Public Shared ReadOnly Value As New CVErr
        Public Overrides Function ToString() As String
            Return "#VALUE!"
        End Function
    End Class

    Public Class WorksheetFunction
        Public Function IsText(ByVal cell As Range) As Boolean
            Return TypeOf cell.Value Is String
        End Function

        Public Function IsLogical(ByVal cell As Range) As Boolean
            Return TypeOf cell.Value Is Boolean
        End Function

        Public Function IsErr(ByVal cell As Range) As Boolean
            Return TypeOf cell.Value Is CVErr
        End Function

        Public Function IsNumber(ByVal cell As Range) As Boolean
            Return TypeOf cell.Value Is Double
        End Function
    End Class

    Public Class Comment
        Private textValue As String

        Public Sub New(ByVal text As String)
            textValue = text
        End Sub

        ''' <summary>Returns the text; a new text given replaces it, and Nothing leaves it as it is.</summary>
        Public Function Text(Optional ByVal newText As Object = Nothing) As String
            If newText IsNot Nothing Then textValue = CStr(newText)
            Return textValue
        End Function
    End Class

    Public Enum ShapeKind
        TextBox
        Button
        CommandButton
    End Enum

    Public Class Shape
        Public Property Name As String
        Public Property Kind As ShapeKind
        ''' <summary>A button's text.</summary>
        Public Property Caption As String
        Private ReadOnly frame As New TextFrame2

        ''' <summary>A text box's text frame; a button has none.</summary>
        Public ReadOnly Property TextFrame2 As TextFrame2
            Get
                If Kind <> ShapeKind.TextBox Then Throw New ArgumentException("This shape has no text frame")
                Return frame
            End Get
        End Property
    End Class

    Public Class TextFrame2
        Public ReadOnly Property TextRange As New TextRange2
    End Class

    Public Class TextRange2
        Public Property Text As String

        ''' <summary>All the characters of the range.</summary>
        Public ReadOnly Property Characters As TextRange2
            Get
                Return Me
            End Get
        End Property
    End Class

End Namespace

' What the add-in's import "Office = Microsoft.Office.Core" needs: the namespace of Office's shared
' types.
Namespace Microsoft.Office.Core
    Public Enum MsoTriState
        msoFalse = 0
        msoTrue = -1
    End Enum
End Namespace
