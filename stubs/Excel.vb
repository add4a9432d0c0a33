' Stand-in for Microsoft Excel, which the program drives by late binding through
' CreateObject("Excel.Application"). Mono's Visual Basic runtime creates the class below for that
' ProgId. Only the members the program calls are here; workbooks are .xls files read and written
' with NPOI (HSSF).
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.Formula
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

<System.Runtime.InteropServices.ComVisible(True)>
<System.Runtime.InteropServices.ProgId("Excel.Application")>
Public Class ExcelApplication
    Public ReadOnly Property Workbooks As New ExcelWorkbooks

    Public ReadOnly Property Application As ExcelApplication
        Get
            Return Me
        End Get
    End Property

    ' There are no prompts to suppress; the value is only kept.
    Public Property DisplayAlerts As Boolean = True

    Public Sub Quit()
    End Sub
End Class

Public Class ExcelWorkbooks
    ' Like Excel, a new workbook based on the template; the file is read at once, so the caller
    ' may delete it right after.
    Public Function Add(ByVal template As Object) As ExcelWorkbook
        Using stream = System.IO.File.OpenRead(CStr(template))
            Return New ExcelWorkbook(New HSSFWorkbook(stream))
        End Using
    End Function
End Class

Public Class ExcelWorkbook
    Private ReadOnly Book As HSSFWorkbook

    Friend Sub New(ByVal book As HSSFWorkbook)
        Me.Book = book
    End Sub

    ' 1-based, as in Excel.
    Public ReadOnly Property Worksheets(ByVal index As Object) As ExcelWorksheet
        Get
            Return New ExcelWorksheet(Book.GetSheetAt(CInt(index) - 1))
        End Get
    End Property

    ' The formulas are evaluated so that the file shows their results, and Excel recalculates
    ' them again on opening.
    Public Sub SaveAs(ByVal fileName As Object)
        HSSFFormulaEvaluator.EvaluateAllFormulaCells(Book)
        For i As Integer = 0 To Book.NumberOfSheets - 1
            Book.GetSheetAt(i).ForceFormulaRecalculation = True
        Next
        Using stream = System.IO.File.Create(CStr(fileName))
            Book.Write(stream)
        End Using
    End Sub

    Public Sub Close(Optional ByVal saveChanges As Object = Nothing)
        Book.Close()
    End Sub
End Class

Public Class ExcelWorksheet
    Private ReadOnly Sheet As ISheet

    Friend Sub New(ByVal sheet As ISheet)
        Me.Sheet = sheet
    End Sub

    ' Sheet.Cells(r, c) = v sets the cell's value; Sheet.Cells(r, c) gives the one-cell range.
    ' Rows and columns are 1-based and may arrive as Double.
    Public Property Cells(ByVal row As Object, ByVal column As Object) As Object
        Get
            Dim r As Integer = CInt(row) - 1, c As Integer = CInt(column) - 1
            Return New ExcelRange(Sheet, New CellRangeAddress(r, r, c, c), False)
        End Get
        Set(ByVal value As Object)
            ExcelRange.Store(ExcelRange.GetCell(Sheet, CInt(row) - 1, CInt(column) - 1), value)
        End Set
    End Property

    ' Whole rows such as "1:44".
    Public ReadOnly Property Rows(ByVal address As Object) As ExcelRange
        Get
            Dim parts = CStr(address).Split(":"c)
            Dim area As New CellRangeAddress(CInt(parts(0)) - 1, CInt(parts(parts.Length - 1)) - 1, 0, 255)
            Return New ExcelRange(Sheet, area, True)
        End Get
    End Property

    ' A block such as "A1:K44".
    Public ReadOnly Property Range(ByVal address As Object) As ExcelRange
        Get
            Return New ExcelRange(Sheet, CellRangeAddress.ValueOf(CStr(address)), False)
        End Get
    End Property

    Public ReadOnly Property PageSetup As ExcelPageSetup
        Get
            Return New ExcelPageSetup(Sheet)
        End Get
    End Property

    Public Sub Delete()
        Dim book = Sheet.Workbook
        book.RemoveSheetAt(book.GetSheetIndex(Sheet))
    End Sub
End Class

Public Class ExcelPageSetup
    Private ReadOnly Sheet As ISheet

    Friend Sub New(ByVal sheet As ISheet)
        Me.Sheet = sheet
    End Sub

    Public WriteOnly Property LeftFooter As String
        Set(ByVal value As String)
            Sheet.Footer.Left = value
        End Set
    End Property
End Class

Public Class ExcelRange
    Private ReadOnly Sheet As ISheet
    Private ReadOnly Area As CellRangeAddress
    Private ReadOnly WholeRows As Boolean

    Friend Sub New(ByVal sheet As ISheet, ByVal area As CellRangeAddress, ByVal wholeRows As Boolean)
        Me.Sheet = sheet
        Me.Area = area
        Me.WholeRows = wholeRows
    End Sub

    ' Used on one cell only.
    Public WriteOnly Property Value As Object
        Set(ByVal value As Object)
            Store(GetCell(Sheet, Area.FirstRow, Area.FirstColumn), value)
        End Set
    End Property

    ' Copies values, formulas (relative row references moved with the block, as Excel does; the
    ' program always pastes into column A from column A, so columns never move), cell styles and
    ' merged cells so that the block's top-left cell lands on the destination cell. A copy of
    ' whole rows also takes the row heights; a copy of a block does not, as in Excel.
    Public Sub Copy(ByVal destination As Object)
        Dim dest As ExcelRange = destination
        Dim rowStep As Integer = dest.Area.FirstRow - Area.FirstRow
        Dim colStep As Integer = dest.Area.FirstColumn - Area.FirstColumn
        Dim book As HSSFWorkbook = Sheet.Workbook
        Dim sheetIndex As Integer = book.GetSheetIndex(Sheet)
        For r As Integer = Area.FirstRow To Area.LastRow
            Dim source = Sheet.GetRow(r)
            If source Is Nothing Then Continue For
            Dim target = dest.Sheet.GetRow(r + rowStep)
            If target Is Nothing Then target = dest.Sheet.CreateRow(r + rowStep)
            If WholeRows Then target.Height = source.Height
            For Each cell As ICell In source
                If cell.ColumnIndex < Area.FirstColumn OrElse cell.ColumnIndex > Area.LastColumn Then Continue For
                Dim copy = GetCell(dest.Sheet, r + rowStep, cell.ColumnIndex + colStep)
                copy.CellStyle = cell.CellStyle
                Select Case cell.CellType
                    Case CellType.Formula
                        Dim ptgs = NPOI.HSSF.Model.HSSFFormulaParser.Parse(cell.CellFormula, book, FormulaType.Cell, sheetIndex)
                        FormulaShifter.CreateForRowCopy(sheetIndex, Sheet.SheetName, Area.FirstRow, Area.LastRow, rowStep, NPOI.SS.SpreadsheetVersion.EXCEL97).AdjustFormula(ptgs, sheetIndex)
                        copy.SetCellFormula(NPOI.HSSF.Model.HSSFFormulaParser.ToFormulaString(book, ptgs))
                    Case CellType.Numeric
                        copy.SetCellValue(cell.NumericCellValue)
                    Case CellType.String
                        copy.SetCellValue(cell.RichStringCellValue)
                    Case CellType.Boolean
                        copy.SetCellValue(cell.BooleanCellValue)
                    Case Else
                        copy.SetBlank()
                End Select
            Next
        Next
        For i As Integer = 0 To Sheet.NumMergedRegions - 1
            Dim m = Sheet.GetMergedRegion(i)
            If m.FirstRow >= Area.FirstRow AndAlso m.LastRow <= Area.LastRow AndAlso m.FirstColumn >= Area.FirstColumn AndAlso m.LastColumn <= Area.LastColumn Then
                dest.Sheet.AddMergedRegion(New CellRangeAddress(m.FirstRow + rowStep, m.LastRow + rowStep, m.FirstColumn + colStep, m.LastColumn + colStep))
            End If
        Next
    End Sub

    Friend Shared Function GetCell(ByVal sheet As ISheet, ByVal r As Integer, ByVal c As Integer) As ICell
        Dim row = sheet.GetRow(r)
        If row Is Nothing Then row = sheet.CreateRow(r)
        Dim cell = row.GetCell(c)
        If cell Is Nothing Then cell = row.CreateCell(c)
        Return cell
    End Function

    ' Numbers stay numbers. Text that reads as a number (the amounts, rates and quantities come
    ' from text boxes) becomes a number, as Excel does, so that the templates' formulas can use
    ' it; text with a leading zero (postcodes, telephone numbers) stays text. A date becomes a
    ' date where the template formats the cell as one, else text. DBNull and "" leave the cell
    ' blank.
    Friend Shared Sub Store(ByVal cell As ICell, ByVal value As Object)
        If value Is Nothing OrElse TypeOf value Is DBNull Then
            cell.SetBlank()
        ElseIf TypeOf value Is String Then
            Dim text As String = value, number As Double
            If text = "" Then
                cell.SetBlank()
            ElseIf Double.TryParse(text, Globalization.NumberStyles.Number, Globalization.CultureInfo.InvariantCulture, number) AndAlso
                    Not (text.Length > 1 AndAlso text(0) = "0"c AndAlso Char.IsDigit(text(1))) Then
                cell.SetCellValue(number)
            Else
                cell.SetCellValue(text)
            End If
        ElseIf TypeOf value Is DateTime Then
            If DateUtil.IsADateFormat(cell.CellStyle.DataFormat, cell.CellStyle.GetDataFormatString()) Then
                cell.SetCellValue(CDate(value))
            Else
                cell.SetCellValue(CDate(value).ToString("yyyy/MM/dd"))
            End If
        ElseIf TypeOf value Is Boolean Then
            cell.SetCellValue(CBool(value))
        ElseIf IsNumeric(value) Then
            cell.SetCellValue(CDbl(value))
        Else
            cell.SetCellValue(value.ToString())
        End If
    End Sub
End Class
