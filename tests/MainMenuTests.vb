Imports System.Text

''' <summary>The main menu's blank quote, order and invoice, as HTML and as Excel.</summary>
<Collection("UI")>
Public Class MainMenuTests
    ''' <summary>
    ''' Each call gives a fresh path in the temp folder. A GUID in N form is 32 hex digits without
    ''' hyphens, so outputs never collide, and ext carries its own dot.
    ''' </summary>
    Private Shared Function OutFile(ext As String) As String
        Return Path.Combine(Path.GetTempPath(), "out_" & Guid.NewGuid().ToString("N") & ext)
    End Function

    <Fact>
    Public Sub BlankFormsAsHtmlCarryTheShopAndSettings()
        Dim main = Ui.StartMain()
        ' Setting rewrites the HtmlOutput line of Data\Settings.ini to 1, while the Excel test
        ' leaves the file as it was copied from Default.
        Ui.Setting("HtmlOutput", "1")
        For Each b In {main.Button_見積書ファイル出力, main.Button_注文書ファイル出力, main.Button_請求書ファイル出力}
            Dim saved = OutFile(".htm")
            Ui.Act(Sub() Ui.Press(b), Ui.FileName(saved))
            Dim page = File.ReadAllText(saved, Encoding.GetEncoding("Shift_JIS"))
            ' No text of the form #word# may remain: a #, then one or more characters other than
            ' #, <, > or whitespace, then another #.
            Assert.DoesNotMatch("#[^#<>\s]+#", page)
            Assert.Contains("ObroDorオート（試用版）", page)
            Assert.Contains("10", page)
        Next
    End Sub

    <Fact>
    Public Sub BlankFormsAsExcelCarryTheShopAndSettings()
        Dim main = Ui.StartMain()
        Dim quote = OutFile(".xls"), order = OutFile(".xls"), invoice = OutFile(".xls")
        Ui.Act(Sub() Ui.Press(main.Button_見積書ファイル出力), Ui.FileName(quote))
        Ui.Act(Sub() Ui.Press(main.Button_注文書ファイル出力), Ui.FileName(order))
        Ui.Act(Sub() Ui.Press(main.Button_請求書ファイル出力), Ui.FileName(invoice))

        ' NPOI rows and cells are zero-based, so GetRow(2).GetCell(1) is the third row and second
        ' column, that is B3.
        Dim q = Ui.ReadSheet(quote)
        Assert.Equal(10.0, q.GetRow(2).GetCell(1).NumericCellValue)
        Assert.Equal("車庫証明代行", q.GetRow(6).GetCell(1).StringCellValue)
        Assert.Contains("ObroDorオート（試用版）", q.GetRow(33).GetCell(0).StringCellValue)
        Dim o = Ui.ReadSheet(order)
        Assert.Contains("ObroDorオート（試用版）", o.GetRow(5).GetCell(1).StringCellValue)
        Assert.Equal("希望番号代行", o.GetRow(21).GetCell(1).StringCellValue)
        Dim i = Ui.ReadSheet(invoice)
        Assert.Equal("ObroDorオート（試用版）", i.GetRow(1).GetCell(3).StringCellValue)
        Assert.Equal(10.0, i.GetRow(9).GetCell(0).NumericCellValue)
    End Sub
End Class
