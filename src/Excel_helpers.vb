Imports Microsoft.Office.Interop
Module Excel_helpers
    Function SheetExists(ByVal SheetName As String) As Boolean
        Dim wks As Object
        SheetExists = False
        For Each wks In AddinModule.CurrentInstance.ExcelApp.Sheets
            If wks.name = SheetName Then SheetExists = True : Exit Function
        Next
    End Function
    ''' <summary>
    ''' Checks run in order and the first match wins; a cell matching none returns Nothing.
    ''' </summary>
    Function CellType(ByVal pRange)
        ' Determines Cell Type: "Text", "Logical", "Error", "Date", "Time" or "Value"
        ' Usage: CellType(range)
        '        Returns the type of the given Excel cell.
        If Left(Trim(pRange.value), 6) = "<html>" Or Left(Trim(pRange.value), 1) = "<" Then
            CellType = "Text"
        Else


            Select Case True
                Case AddinModule.CurrentInstance.ExcelApp.WorksheetFunction.IsText(pRange) : CellType = "Text"

                Case AddinModule.CurrentInstance.ExcelApp.WorksheetFunction.IsLogical(pRange) : CellType = "Logical"

                Case AddinModule.CurrentInstance.ExcelApp.WorksheetFunction.IsErr(pRange) : CellType = "Error"

                ' Only the displayed Text is searched, so a number formatted with "/" or ":" is
                ' reported as Date or Time.
                Case InStr(pRange.Text, "/") <> 0 : CellType = "Date"

                Case InStr(1, pRange.Text, ":") <> 0 : CellType = "Time"

                Case AddinModule.CurrentInstance.ExcelApp.WorksheetFunction.IsNumber(pRange) : CellType = "Value"

            End Select
        End If

    End Function
    'Function Check if sheet name exist: if yes delete the sheet, if not do nothing.
    Sub IfSheetExistsThenDelete(ByVal sheetname As String)

        For Each sh In (AddinModule.CurrentInstance.ExcelApp.ActiveWorkbook).Sheets
            If sh.Name = sheetname Then
                ' Alerts are off only around the delete so Excel's confirmation prompt does not
                ' stop it.
                AddinModule.CurrentInstance.ExcelApp.DisplayAlerts = False
                AddinModule.CurrentInstance.ExcelApp.Sheets(sheetname).delete
                AddinModule.CurrentInstance.ExcelApp.DisplayAlerts = True
            End If
        Next
    End Sub
End Module
