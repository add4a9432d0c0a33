' Fills a quote or order document from the car detail form's text boxes and the company details
' held on Form_Main, then saves it wherever the user chooses. One path replaces #name#
' placeholders in an HTML template resource and writes the result as Shift_JIS text. The other
' drives Excel through late-bound COM, putting the same values into fixed cells of a workbook
' built from a template resource. The caller supplies the trade-in price: the HTML path subtracts
' it from the payment total, and the Excel path writes it into its own cell.
Imports System.IO


Partial Public Class Form_CarDetail
    Inherits Form

#Region "HTML雛形から見積書や注文書を書き出す"
    ''' <summary>
    ''' Mode "見積書" selects the quote template and any other value, including an empty string,
    ''' selects the order template; Mode is also the prefix of the default file name.
    ''' </summary>
    Private Sub 出力_HTML(ByVal Mode As String, ByVal TradeInPrice As Integer)
        Dim BodyTemp As String = ""

        If Mode = "見積書" Then
            BodyTemp = My.Resources.雛形_見積書
        Else
            BodyTemp = My.Resources.雛形_注文書
        End If

        ' Replace swaps every occurrence of a placeholder. A placeholder the template lacks is
        ' ignored, and any placeholder not replaced here is left as literal text in the output.
        BodyTemp = BodyTemp.Replace("#車名#", TextBox_車名.Text)
        BodyTemp = BodyTemp.Replace("#色#", TextBox_色.Text)
        BodyTemp = BodyTemp.Replace("#年式#", TextBox_年式.Text)
        BodyTemp = BodyTemp.Replace("#型式#", TextBox_型式.Text)
        BodyTemp = BodyTemp.Replace("#車体番号#", TextBox_車体番号.Text)
        BodyTemp = BodyTemp.Replace("#走行距離#", TextBox_売上時走行距離.Text)
        BodyTemp = BodyTemp.Replace("#車検有効期限#", TextBox_売上時車検期限.Text)
        BodyTemp = BodyTemp.Replace("#消費税率#", TextBox_売上消費税率.Text)
        ' Val reads the leading numeric part and gives 0 for empty or non-numeric text. With
        ' "#,###", 1234567 becomes "1,234,567", a zero amount becomes an empty string, and
        ' fractions are rounded away.
        BodyTemp = BodyTemp.Replace("#車体価格#", Format(Val(TextBox_売上車体価格.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#付属価格#", Format(Val(TextBox_オプション価格.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用1#", TextBox_諸費用1項目名.Text)
        BodyTemp = BodyTemp.Replace("#諸金額1#", Format(Val(TextBox_諸費用1.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用2#", TextBox_諸費用2項目名.Text)
        BodyTemp = BodyTemp.Replace("#諸金額2#", Format(Val(TextBox_諸費用2.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用3#", TextBox_諸費用3項目名.Text)
        BodyTemp = BodyTemp.Replace("#諸金額3#", Format(Val(TextBox_諸費用3.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用4#", TextBox_諸費用4項目名.Text)
        BodyTemp = BodyTemp.Replace("#諸金額4#", Format(Val(TextBox_諸費用4.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用5#", TextBox_諸費用5項目名.Text)
        BodyTemp = BodyTemp.Replace("#諸金額5#", Format(Val(TextBox_諸費用5.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用6#", TextBox_諸費用6項目名.Text)
        BodyTemp = BodyTemp.Replace("#諸金額6#", Format(Val(TextBox_諸費用6.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用7#", TextBox_諸費用7項目名.Text)
        BodyTemp = BodyTemp.Replace("#諸金額7#", Format(Val(TextBox_諸費用7.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用8#", TextBox_諸費用8項目名.Text)
        BodyTemp = BodyTemp.Replace("#諸金額8#", Format(Val(TextBox_諸費用8.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#自動車税#", Format(Val(TextBox_売上自動車税.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#重量税#", Format(Val(TextBox_売上重量税.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#自賠責保険料#", Format(Val(TextBox_売上自賠責保険料.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#取得税#", Format(Val(TextBox_売上取得税.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#リサイクル料#", Format(Val(TextBox_売上リサイクル税.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#検査登録代#", Format(Val(TextBox_売上検査登録代.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#車庫証紙代#", Format(Val(TextBox_売上車庫証紙代.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#ナンバー代#", Format(Val(TextBox_売上ナンバー代.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#他法定費用#", Format(Val(TextBox_売上他法定費用.Text), "#,###"))
        ' This placeholder always gets the literal "0", whereas the formatted zero amounts
        ' elsewhere come out blank.
        BodyTemp = BodyTemp.Replace("#予備法定費用#", "0")
        BodyTemp = BodyTemp.Replace("#割引#", Format(Val(TextBox_割引.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#郵便番号#", Form_Main.CorpZipCode)
        BodyTemp = BodyTemp.Replace("#住所#", Form_Main.CorpAddress)
        BodyTemp = BodyTemp.Replace("#社名#", Form_Main.CorpName)
        BodyTemp = BodyTemp.Replace("#TEL#", Form_Main.CorpTEL)
        BodyTemp = BodyTemp.Replace("#FAX#", Form_Main.CorpFAX)
        BodyTemp = BodyTemp.Replace("#車体消費税#", Format(Val(TextBox_売上車体消費税.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#付属消費税#", Format(Val(TextBox_オプション消費税.Text), "#,###"))
        ' These sums use CInt instead of Val, so each text box involved must hold a number. Empty
        ' or non-numeric text raises an exception here, outside the Try below, and it reaches the
        ' caller. Example: 1000000 + 50000 gives "1,050,000".
        BodyTemp = BodyTemp.Replace("#車両付属小計#", Format(Val(CInt(TextBox_売上車体価格.Text) + CInt(TextBox_オプション価格.Text)), "#,###"))
        BodyTemp = BodyTemp.Replace("#車付属消費税#", Format(Val(CInt(TextBox_売上車体消費税.Text) + CInt(TextBox_オプション消費税.Text)), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用小計#", Format(Val(TextBox_諸費用小計.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#諸費用消費税#", Format(Val(TextBox_諸費用消費税.Text), "#,###"))
        BodyTemp = BodyTemp.Replace("#法定費用小計#", Format(Val(TextBox_法定費用小計.Text), "#,###"))
        ' The pre-tax total is body price + option price + miscellaneous subtotal + legal-fee
        ' subtotal. The tax total on the next line leaves out legal fees.
        BodyTemp = BodyTemp.Replace("#税抜合計#", Format(Val(CInt(TextBox_売上車体価格.Text) + CInt(TextBox_オプション価格.Text) + CInt(TextBox_諸費用小計.Text) + CInt(TextBox_法定費用小計.Text)), "#,###"))
        BodyTemp = BodyTemp.Replace("#消費税合計#", Format(Val(CInt(TextBox_売上車体消費税.Text) + CInt(TextBox_オプション消費税.Text) + CInt(TextBox_諸費用消費税.Text)), "#,###"))
        ' The discount is treated as tax-inclusive and reduced to its pre-tax part, with Fix
        ' truncating toward zero. Example: 11000 at rate 10 gives 11000 / 1.1 = 10000, and at rate
        ' 8 gives 10185.18…, shown as "10,185".
        BodyTemp = BodyTemp.Replace("#割引税引#", Format(Val(Fix(CInt(TextBox_割引.Text) / (1 + CInt(TextBox_売上消費税率.Text) / 100))), "#,###"))
        BodyTemp = BodyTemp.Replace("#下取車価格#", Format(Val(TradeInPrice), "#,###"))
        ' Example: a payment total of 2000000 with a trade-in of 300000 gives "1,700,000".
        BodyTemp = BodyTemp.Replace("#支払総額#", Format(Val(CInt(TextBox_支払総額.Text) - TradeInPrice), "#,###"))

        Try
            Dim sfd As New SaveFileDialog
            ' The default name is the mode, then the car name cut to 30 characters and the colour
            ' cut to 10, then a timestamp to the second, so repeated saves suggest different
            ' names.
            sfd.FileName = Mode & " - " & Microsoft.VisualBasic.Left(TextBox_車名.Text, 30) & Microsoft.VisualBasic.Left(TextBox_色.Text, 10) & "_" & Now.ToString("yyyy.MM.dd.HH.mm.ss") & ".htm"              'デフォルトでつける名前
            sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            sfd.Filter = "Webページ (*.htm)|*.htm|すべてのファイル(*.*)|*.*"
            sfd.Title = "保存先のファイルを選択してください"
            sfd.RestoreDirectory = True
            sfd.OverwritePrompt = True
            sfd.CheckPathExists = True

            If sfd.ShowDialog() = DialogResult.OK Then
                ' False means any existing file is replaced rather than appended to; the text is
                ' encoded as Shift_JIS.
                Dim sw As New StreamWriter(sfd.FileName, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                sw.Write(BodyTemp)
                sw.Close()
            End If
        Catch ex As Exception
            ' Any failure from the dialog or the write ends up at this generic message. Cancelling
            ' the dialog writes nothing and shows nothing.
            MsgBox("ファイルを保存できませんでした。")
        End Try
    End Sub
#End Region

#Region "Excelファイルから見積書を作成"
    ''' <summary>
    ''' Unlike the HTML path, no subtotals, taxes or totals are computed here; only the raw entries,
    ''' trade-in and discount are written.
    ''' </summary>
    Private Sub 見積書出力_EXCEL(ByVal TradeInPrice As Integer)
        Try
            'Excel起動
            Dim oApp As Object = Nothing
            ' The Object variables make every Excel call late-bound, resolved at run time, which
            ' needs Option Strict Off and no compile-time Excel reference.
            Dim objWorkBook As Object = Nothing
            Dim objSheet As Object = Nothing

            'アプリケーション生成
            oApp = CreateObject("Excel.Application")

            'ファイルを開く（テンプレートファイル名を指定して開く）
            Dim tmpTempPath As String = System.IO.Path.GetTempFileName()
            ' Workbooks.Add needs a file path, so the embedded template bytes go into a temp file
            ' first. Add creates a new workbook based on that file, which is why the temp file can
            ' be deleted straight after.
            System.IO.File.WriteAllBytes(tmpTempPath, My.Resources.雛形_見積書EXCEL)
            objWorkBook = oApp.Workbooks.Add(tmpTempPath)
            System.IO.File.Delete(tmpTempPath)

            'シートを選択
            objSheet = objWorkBook.Worksheets(1)

            'テキストを入力
            objSheet.Cells(1, 11) = "見積作成月：" & Now.ToString("yyyy年MM月")
            ' Cells(row, column) positions must match the layout of the template resource, so
            ' moving a field in the template means changing these indices too.
            objSheet.Cells(4, 8) = TextBox_車名.Text
            objSheet.Cells(4, 9) = TextBox_色.Text
            objSheet.Cells(4, 10) = TextBox_年式.Text
            objSheet.Cells(4, 11) = TextBox_型式.Text
            objSheet.Cells(7, 8) = TextBox_車体番号.Text
            objSheet.Cells(10, 8) = TextBox_売上時走行距離.Text
            objSheet.Cells(10, 9) = TextBox_売上時車検期限.Text
            objSheet.Cells(3, 2) = TextBox_売上消費税率.Text
            objSheet.Cells(4, 4) = TextBox_売上車体価格.Text
            objSheet.Cells(5, 4) = TextBox_オプション価格.Text
            objSheet.Cells(7, 2) = TextBox_諸費用1項目名.Text
            objSheet.Cells(7, 4) = TextBox_諸費用1.Text
            objSheet.Cells(8, 2) = TextBox_諸費用2項目名.Text
            objSheet.Cells(8, 4) = TextBox_諸費用2.Text
            objSheet.Cells(9, 2) = TextBox_諸費用3項目名.Text
            objSheet.Cells(9, 4) = TextBox_諸費用3.Text
            objSheet.Cells(10, 2) = TextBox_諸費用4項目名.Text
            objSheet.Cells(10, 4) = TextBox_諸費用4.Text
            objSheet.Cells(11, 2) = TextBox_諸費用5項目名.Text
            objSheet.Cells(11, 4) = TextBox_諸費用5.Text
            objSheet.Cells(12, 2) = TextBox_諸費用6項目名.Text
            objSheet.Cells(12, 4) = TextBox_諸費用6.Text
            objSheet.Cells(13, 2) = TextBox_諸費用7項目名.Text
            objSheet.Cells(13, 4) = TextBox_諸費用7.Text
            objSheet.Cells(14, 2) = TextBox_諸費用8項目名.Text
            objSheet.Cells(14, 4) = TextBox_諸費用8.Text
            objSheet.Cells(16, 4) = TextBox_売上自動車税.Text
            objSheet.Cells(17, 4) = TextBox_売上重量税.Text
            objSheet.Cells(18, 4) = TextBox_売上自賠責保険料.Text
            objSheet.Cells(19, 4) = TextBox_売上取得税.Text
            objSheet.Cells(20, 4) = TextBox_売上リサイクル税.Text
            objSheet.Cells(21, 4) = TextBox_売上検査登録代.Text
            objSheet.Cells(22, 4) = TextBox_売上車庫証紙代.Text
            objSheet.Cells(23, 4) = TextBox_売上ナンバー代.Text
            objSheet.Cells(24, 4) = TextBox_売上他法定費用.Text
            ' The trade-in is assigned as an Integer, while the other amounts are assigned as the
            ' text-box strings.
            objSheet.Cells(28, 4) = TradeInPrice
            objSheet.Cells(29, 4) = TextBox_割引.Text
            objSheet.Cells(34, 1) = "〒" & Form_Main.CorpZipCode & " " & Form_Main.CorpAddress & " TEL：" & Form_Main.CorpTEL & "／FAX：" & Form_Main.CorpFAX & " " & Form_Main.CorpName

            '保存先を指定して保存
            Try
                Dim sfd As New SaveFileDialog
                sfd.FileName = "見積書 - " & Microsoft.VisualBasic.Left(TextBox_車名.Text, 30) & Microsoft.VisualBasic.Left(TextBox_色.Text, 10) & "_" & Now.ToString("yyyy.MM.dd.HH.mm.ss") & ".xls"              'デフォルトでつける名前
                sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                sfd.Filter = "Microsoft Excel ブック (*.xls)|*.xls|すべてのファイル(*.*)|*.*"
                sfd.Title = "保存先のファイルを選択してください"
                sfd.RestoreDirectory = True
                sfd.OverwritePrompt = True
                sfd.CheckPathExists = True

                ' Both branches close the workbook without saving further changes and quit Excel,
                ' so no hidden Excel process is left running; cancelling discards the workbook.
                If (sfd.ShowDialog() = DialogResult.OK) Then
                    objWorkBook.SaveAs(sfd.FileName)
                    objWorkBook.Close(False)
                    oApp.Quit()
                Else
                    objWorkBook.Close(False)
                    oApp.Quit()
                End If
            Catch ex As Exception
                ' A failed SaveAs still closes the workbook and quits Excel before the message is
                ' shown.
                objWorkBook.Close(False)
                oApp.Quit()

                MsgBox("ファイルを保存できませんでした。")
            End Try
        Catch
            ' This catches any exception the inner Try does not, from CreateObject when Excel
            ' cannot be started through every cell assignment. All of them show this same message.
            MsgBox("Microsoft Excelがインストールされていないため機能しません。")
        End Try

    End Sub
#End Region

End Class
