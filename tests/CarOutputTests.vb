Imports System.Text.RegularExpressions
Imports NPOI.HSSF.UserModel

''' <summary>
''' A car's quote and order, and the car list's report and 古物台帳, as HTML (HtmlOutput:1) and
''' as Excel (the default), each read back from the file the user saved.
''' </summary>
<Collection("UI")>
Public Class CarOutputTests
    ''' <summary>A car with sale amounts: 支払総額 1,827,400 on the screen.</summary>
    Private Shared Function SoldCar() As Long
        ' AddCar takes column and value pairs whose values are SQL text, so strings carry their
        ' own quotes and numbers are bare. The screen's 1,827,400 adds up as the taxable 1,500,000
        ' + 100,000 + 20,000 + 10,000 = 1,630,000 with 10% tax = 1,793,000, plus the sale legal
        ' fees 30,500 + 24,600 + 19,000 + 9,800 + 500 = 84,400, less the 50,000 discount.
        Return AddCar("車名", "'プリウス'", "色", "'白'", "年式", "'H22'", "型式", "'ZVW30'", "車体番号", "'ZVW30-123'",
                      "売上時走行距離", "'45000'", "売上時車検期限", "'R7/5'", "仕入日", "'2024/01/10'",
                      "売上車体価格", "1500000", "オプション価格", "100000", "諸費用1項目名", "'車庫証明代行'", "諸費用1", "20000",
                      "諸費用2", "10000", "売上自動車税", "30500", "売上重量税", "24600", "売上自賠責保険料", "19000",
                      "売上リサイクル税", "9800", "売上検査登録代", "500", "割引", "50000")
    End Function

    Private Shared Function NewFile(ext As String) As String
        ' A new GUID in "N" form (32 hex digits, no hyphens) gives each export its own temp file,
        ' so a test never reads a file written by another run.
        Return Path.Combine(Path.GetTempPath(), "car-" & Guid.NewGuid().ToString("N") & ext)
    End Function

    ''' <summary>Opens the car from the list, presses a quote or order button and answers 下取車価格 100000.</summary>
    Private Shared Function Export(html As Boolean, button As Func(Of Form_CarDetail, Button)) As String
        Dim main = Ui.StartMain()
        ' Set after StartMain and before any button is pressed; without it the export takes the
        ' Excel default.
        If html Then Ui.Setting("HtmlOutput", "1")
        Dim id = SoldCar()
        Dim saved = NewFile(If(html, ".htm", ".xls"))
        ' The handlers answer the windows in the order they appear. The list opens the only car
        ' through cell (0,0), and the car screen presses the export button and then キャンセル. The
        ' prompt is answered with 100000 as the trade-in, and the save dialog with the temp path.
        Ui.Act(Sub() main.Button_Open_CarList.PerformClick(),
               Ui.Dialog(Of Form_CarList)(Sub(l)
                                              Ui.ClickCell(l.DataGridView_CarList, 0, 0)
                                              l.Close()
                                          End Sub),
               Ui.Dialog(Of Form_CarDetail)(Sub(f)
                                                Click(button(f))
                                                Click(f.Button_キャンセル)
                                            End Sub),
               Ui.Input("100000"), Ui.FileName(saved))
        ' The third recorded text must be the prompt for 下取車価格, so the export asks for the
        ' trade-in before it saves.
        Assert.Contains("下取車価格", Ui.Seen(2))
        Return saved
    End Function

    ''' <summary>The page as saved: Shift_JIS, with no #token# left.</summary>
    Private Shared Function Page(saved As String) As String
        Dim text = File.ReadAllText(saved, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Assert.Contains("charset=Shift_JIS", text)
        ' The pattern excludes #, angle brackets and whitespace, so it catches a leftover #name#
        ' without spanning tags or text. Passing the page as the message prints it when the check
        ' fails.
        Assert.False(Regex.IsMatch(text, "#[^#<>\s]+#"), text)
        Return text
    End Function

    Private Shared Function Sheet(saved As String) As NPOI.SS.UserModel.ISheet
        Using s = File.OpenRead(saved)
            ' HSSFWorkbook reads the whole stream in its constructor, so the returned sheet stays
            ' usable after Using closes the file.
            Dim book As New HSSFWorkbook(s)
            Assert.Equal(1, book.NumberOfSheets)
            Return book.GetSheetAt(0)
        End Using
    End Function

    ''' <summary>The cell (row, column) as Excel numbers them.</summary>
    Private Shared Function Cell(sheet As NPOI.SS.UserModel.ISheet, row As Integer, column As Integer) As NPOI.SS.UserModel.ICell
        ' Excel counts rows and columns from 1 and NPOI from 0, so Cell(s, 4, 8) reads
        ' GetRow(3).GetCell(7).
        Return sheet.GetRow(row - 1).GetCell(column - 1)
    End Function

    <Fact>
    Public Sub QuoteAsHtml()
        Dim text = Page(Export(True, Function(f) f.Button_見積書作成))
        ' 1,727,400 is the screen's 1,827,400 less the 100,000 trade-in given at the prompt.
        For Each shown In {"<title>見積書</title>", "プリウス", "ZVW30-123", "車庫証明代行", "1,500,000", "100,000", "1,727,400", "ObroDorオート（試用版）"}
            Assert.Contains(shown, text)
        Next
    End Sub

    <Fact>
    Public Sub OrderAsHtml()
        Dim text = Page(Export(True, Function(f) f.Button_注文書作成))
        ' 84,400 is the sum of SoldCar's five sale legal fees. 45000 and R7/5 are the mileage and
        ' inspection date, printed as stored without digit grouping.
        For Each shown In {"<title>注文書</title>", "プリウス", "45000", "R7/5", "84,400", "1,727,400"}
            Assert.Contains(shown, text)
        Next
    End Sub

    <Fact>
    Public Sub QuoteAsExcel()
        Dim s = Sheet(Export(False, Function(f) f.Button_見積書作成))
        Assert.Equal("プリウス", Cell(s, 4, 8).StringCellValue)
        Assert.Equal("車庫証明代行", Cell(s, 7, 2).StringCellValue)
        ' Row 28 holds the trade-in and row 30 the total after it: 1,827,400 − 100,000.
        Assert.Equal(100000.0, Cell(s, 28, 4).NumericCellValue)
        Assert.Equal(1727400.0, Cell(s, 30, 4).NumericCellValue)
        Assert.Contains("ObroDorオート（試用版）", Cell(s, 34, 1).StringCellValue)
    End Sub

    <Fact>
    Public Sub OrderAsExcel()
        Dim s = Sheet(Export(False, Function(f) f.Button_注文書作成))
        Assert.Equal("プリウス", Cell(s, 3, 8).StringCellValue)
        Assert.Equal("ObroDorオート（試用版）", Cell(s, 6, 2).StringCellValue)
        ' The order uses another layout for the same figures: the legal fees at row 34 and the
        ' total after trade-in at row 40.
        Assert.Equal(84400.0, Cell(s, 34, 4).NumericCellValue)
        Assert.Equal(1727400.0, Cell(s, 40, 4).NumericCellValue)
    End Sub

    ''' <summary>
    ''' Presses レポート or 古物台帳 on the list of the cars given and saves the file. The cars are unsold,
    ''' with no sale price, grade, model year or sale registration in the database (Null).
    ''' </summary>
    Private Shared Function ListExport(html As Boolean, ledger As Boolean, cars As Integer) As String
        Dim main = Ui.StartMain()
        If html Then Ui.Setting("HtmlOutput", "1")
        For i = 1 To cars
            ' Car i is bought on 2024/01/ with the day padded to two digits (car 12 on 2024/01/12)
            ' for i × 100,000. The NULL columns make each export handle empty values.
            AddCar("車名", "'車" & i & "'", "仕入日", "'2024/01/" & i.ToString("00") & "'", "仕入車体価格", (i * 100000).ToString(),
                   "売上車体価格", "NULL", "仕入時評価点", "NULL", "年式", "NULL", "売上時登録番号", "NULL")
        Next
        Dim saved = NewFile(If(html, ".htm", ".xls"))
        ' Read inside the handler, before Close, while the list's message box still exists.
        Dim message As String = Nothing
        Ui.Act(Sub() main.Button_Open_CarList.PerformClick(),
               Ui.Dialog(Of Form_CarList)(Sub(l)
                                              If ledger Then l.Button_古物台帳.PerformClick() Else l.Button_レポート.PerformClick()
                                              message = l.TextBox_Mesage.Text
                                              l.Close()
                                          End Sub),
               Ui.FileName(saved))
        ' The message names the saved path and the car count, which must match the number added.
        Assert.Equal(saved & "としてファイルを保存しました。計" & cars & "台", message)
        Return saved
    End Function

    <Fact>
    Public Sub ReportAsHtml()
        Dim text = Page(ListExport(True, False, 3))
        ' Each car line opens with "<tr><td>", so three matches mean three cars and no heading row
        ' written that way.
        Assert.Equal(3, Regex.Matches(text, "<tr><td>").Count)
        Assert.Contains("<td>3</td><td>車3</td>", text)
        ' Car 3's 300,000 with 10% tax.
        Assert.Contains("330,000", text)
        Assert.Contains("合計台数：3", text)
    End Sub

    <Fact>
    Public Sub LedgerAsHtml()
        Dim text = Page(ListExport(True, True, 3))
        Assert.Equal(3, Regex.Matches(text, "<tr><td>").Count)
        Assert.Contains("<td>1</td><td>車1</td>", text)
        ' Car 1's 100,000 with tax, 110,000, is on the report but must not be on the ledger.
        Assert.DoesNotContain("110,000", text)
        Assert.Contains("合計台数：3", text)
    End Sub

    ''' <summary>Twelve cars: the first block holds ten, the second the other two, under its own heading.</summary>
    <Fact>
    Public Sub ReportAsExcelWithMoreThanTenCars()
        Dim s = Sheet(ListExport(False, False, 12))
        ' The newest car comes first: car 12 is at row 5, and its 1,200,000 with 10% tax,
        ' 1,320,000, is two rows below.
        Assert.Equal("車12", Cell(s, 5, 2).StringCellValue)
        Assert.Equal(1320000.0, Cell(s, 7, 2).NumericCellValue)
        ' Row 45 repeats the heading for the second block, and cars 2 and 1 follow four rows apart
        ' at 49 and 53.
        Assert.Equal("ID", Cell(s, 45, 1).StringCellValue)
        Assert.Equal("車2", Cell(s, 49, 2).StringCellValue)
        Assert.Equal("車1", Cell(s, 53, 2).StringCellValue)
        ' The footer total is 100,000 + 200,000 + … + 1,200,000 = 7,800,000, which with 10% tax is
        ' 8,580,000.
        Assert.StartsWith("合計台数：12,　仕入車体価格計(消費税込)：8580000", s.Footer.Left)
    End Sub

    <Fact>
    Public Sub LedgerAsExcel()
        Dim s = Sheet(ListExport(False, True, 3))
        ' At four rows per car, car 3 is at row 5 and car 1 at row 13, whose column 9 holds its
        ' 仕入日 2024/01/01.
        Assert.Equal("車3", Cell(s, 5, 2).StringCellValue)
        Assert.Equal(New Date(2024, 1, 1), Date.Parse(Cell(s, 13, 9).ToString()))
        Assert.Equal("合計台数：3", s.Footer.Left)
    End Sub
End Class
