' Fills a bundled Excel order-form template from this car detail form and saves it where the user
' chooses, and adds a ShowDialog overload that takes a car ID and row number. The export drives
' Excel through late-bound COM. It writes the embedded template bytes to a temp file and opens a
' new workbook based on that file. It then writes company, vehicle, cost and trade-in values into
' fixed cells and offers a save dialog. On every path that reaches the save step, the workbook is
' closed without saving further changes and Excel is quit.
Imports System.IO

Partial Public Class Form_CarDetail
    Inherits System.Windows.Forms.Form

    '*===============================================
    '   Name  : ShowDialog
    '   Input : Owner   AS IWin32Window ｵｰﾅｰｳｨﾝﾄﾞｳ
    '   Output: RtnVal  AS DialogResult モーダル結果
    '   Desc  : CarIDと行番号を受け取りダイアログを表示する
    '*===============================================
    Public Overloads Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window, ByVal Str_CarID As String, ByVal Str_RowNo As String) As DialogResult
        'IDと行番号の取得
        CarID = Str_CarID
        ' CarID and RowNo are assigned before the base ShowDialog runs, so both are already set
        ' while the dialog is open. The instance is disposed on return, so it cannot be shown a
        ' second time.
        RowNo = Str_RowNo

        'ダイアログを表示する
        ShowDialog = MyBase.ShowDialog(Owner)
        ' Disposed here, on the UI thread, once closed: under Mono the finalizer of an undisposed
        ' dialog lays out its owner from the finalizer thread, which can throw and end the program.
        Me.Dispose()

    End Function

    '============================================
    '   Name  : 注文書出力_EXCEL
    '   Input : 
    '   Output: 
    '   Desc  : 車両データをMicrosoft Excel形式に出力する
    '============================================

    Private Sub 注文書出力_EXCEL(ByVal TradeInPrice As Integer)

        ' These are declared As Object, so every Excel call below is late-bound and resolved at
        ' run time.
        Dim objWorkbook As Object           ' Book
        Dim objExcel As Object              ' アプリケーション
        Dim objWorksheet As Object       ' Sheet
        Dim SourcePath As String
        Dim Dsp_GetPath As SaveFileDialog   '   名前を付けて保存ダイアログ

        ' Any exception raised before the inner Try ends in the same not-installed message. That
        ' includes a failed CreateObject, the temp file write or a cell assignment.
        Try
            objExcel = Nothing
            objWorkbook = Nothing
            objWorksheet = Nothing

            'ExcelOBJの生成
            objExcel = CreateObject("Excel.Application")

            ' EXCELの雛形を引っ張る
            SourcePath = System.IO.Path.GetTempFileName
            ' Workbooks.Add needs a file path, so the resource bytes are first written to a temp
            ' file. Add creates a new workbook from that file rather than opening the file itself,
            ' which is why the file can be deleted straight afterwards.
            System.IO.File.WriteAllBytes(SourcePath, My.Resources.雛形_注文書EXCEL)

            ' EXCELファイルを開く
            objWorkbook = objExcel.Workbooks.Add(SourcePath)

            ' テンプレートを削除
            System.IO.File.Delete(SourcePath)

            ' シートを定義
            objWorksheet = objWorkbook.Worksheets(1)

            ' 宛先欄
            objWorksheet.Cells(5, 2) = "〒" & Form_Main.CorpZipCode & " " & Form_Main.CorpAddress
            ' The addressee block in column 2 (rows 5, 6 and 8) comes from Form_Main's company
            ' fields, not from this form.
            objWorksheet.Cells(6, 2) = Form_Main.CorpName
            objWorksheet.Cells(8, 2) = "TEL：" & Form_Main.CorpTEL & "／FAX：" & Form_Main.CorpFAX

            ' 車両ヘッダー
            objWorksheet.Cells(3, 8) = TextBox_車名.Text
            ' The vehicle header fills row 3, columns 8 to 11, with name, colour, year and model.
            objWorksheet.Cells(3, 9) = TextBox_色.Text
            objWorksheet.Cells(3, 10) = TextBox_年式.Text
            objWorksheet.Cells(3, 11) = TextBox_型式.Text
            objWorksheet.Cells(6, 8) = TextBox_車体番号.Text
            objWorksheet.Cells(9, 8) = TextBox_売上時走行距離.Text
            objWorksheet.Cells(9, 9) = TextBox_売上時車検期限.Text

            ' 消費税率・車両価格
            objWorksheet.Cells(10, 2) = TextBox_売上消費税率.Text
            objWorksheet.Cells(11, 4) = TextBox_売上車体価格.Text
            objWorksheet.Cells(12, 4) = TextBox_オプション価格.Text

            ' 諸費用項目
            objWorksheet.Cells(15, 2) = TextBox_諸費用1項目名.Text
            ' Rows 15 to 22 hold eight miscellaneous cost lines, each with its item name in column
            ' 2 and its amount in column 4.
            objWorksheet.Cells(15, 4) = TextBox_諸費用1.Text
            objWorksheet.Cells(16, 2) = TextBox_諸費用2項目名.Text
            objWorksheet.Cells(16, 4) = TextBox_諸費用2.Text
            objWorksheet.Cells(17, 2) = TextBox_諸費用3項目名.Text
            objWorksheet.Cells(17, 4) = TextBox_諸費用3.Text
            objWorksheet.Cells(18, 2) = TextBox_諸費用4項目名.Text
            objWorksheet.Cells(18, 4) = TextBox_諸費用4.Text
            objWorksheet.Cells(19, 2) = TextBox_諸費用5項目名.Text
            objWorksheet.Cells(19, 4) = TextBox_諸費用5.Text
            objWorksheet.Cells(20, 2) = TextBox_諸費用6項目名.Text
            objWorksheet.Cells(20, 4) = TextBox_諸費用6.Text
            objWorksheet.Cells(21, 2) = TextBox_諸費用7項目名.Text
            objWorksheet.Cells(21, 4) = TextBox_諸費用7.Text
            objWorksheet.Cells(22, 2) = TextBox_諸費用8項目名.Text
            objWorksheet.Cells(22, 4) = TextBox_諸費用8.Text

            ' 法定費用
            objWorksheet.Cells(25, 4) = TextBox_売上自動車税.Text
            ' Legal fees fill column 4 from row 25 down to row 33, one row per fee.
            objWorksheet.Cells(26, 4) = TextBox_売上重量税.Text
            objWorksheet.Cells(27, 4) = TextBox_売上自賠責保険料.Text
            objWorksheet.Cells(28, 4) = TextBox_売上取得税.Text
            objWorksheet.Cells(29, 4) = TextBox_売上リサイクル税.Text
            objWorksheet.Cells(30, 4) = TextBox_売上検査登録代.Text
            objWorksheet.Cells(31, 4) = TextBox_売上車庫証紙代.Text
            objWorksheet.Cells(32, 4) = TextBox_売上ナンバー代.Text
            objWorksheet.Cells(33, 4) = TextBox_売上他法定費用.Text

            ' 下取り・値引き
            objWorksheet.Cells(38, 4) = TradeInPrice     ' プロシージャの入力を使用する
            ' Row 38 takes the trade-in price from the method argument, and the discount beside it
            ' in row 39 comes from a text box.
            objWorksheet.Cells(39, 4) = TextBox_割引.Text

            ' Save failures are caught here: Excel is closed and quit before the message appears.
            ' The suggested file name keeps the first 30 characters of the car name and the first
            ' 10 of the colour. It then appends a timestamp down to the second, so repeated
            ' exports do not collide unless made within the same second.
            Try
                ' SaveFileDialogクラスのインスタンスを作成
                Dsp_GetPath = New SaveFileDialog()

                ' ファイル名を設定する
                Dsp_GetPath.FileName = "注文書 - " & Microsoft.VisualBasic.Strings.Left(TextBox_車名.Text, 30) & Microsoft.VisualBasic.Strings.Left(TextBox_色.Text, 10) & "_" & Now.ToString("yyyy.MM.dd.HH.mm.ss") & ".xls"
                ' 初期表示するディレクトリを設定する(デスクトップを設定)
                Dsp_GetPath.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                ' 表示するファイルの種類を設定する
                Dsp_GetPath.Filter = "Microsoft Excel ブック (*.xls)|*.xls|すべてのファイル(*.*)|*.*"
                ' ダイアログボックスのタイトルを設定する
                Dsp_GetPath.Title = "保存先のファイルを選択してください"
                ' ダイアログボックスを閉じる前に現在のディレクトリを復元するようにする
                Dsp_GetPath.RestoreDirectory = True
                ' 既に存在するファイル名を指定したとき警告する
                Dsp_GetPath.OverwritePrompt = True
                ' 存在しないパスが指定されたとき警告を表示する
                Dsp_GetPath.CheckPathExists = True

                ' ダイアログを表示する
                If Dsp_GetPath.ShowDialog() = DialogResult.OK Then
                    ' OKボタンがクリックされたとき、選択されたファイル名で保存する
                    objWorkbook.SaveAs(Dsp_GetPath.FileName)
                    ' ファイルを閉じる
                    objWorkbook.Close(False)
                    ' アプリケーションを終了する
                    objExcel.Quit()
                Else
                    ' ファイルを閉じる
                    objWorkbook.Close(False)
                    ' アプリケーションを終了する
                    objExcel.Quit()
                    ' A cancelled save discards the filled workbook and returns silently, whereas
                    ' the OK branch falls through to the end of the method.
                    Exit Sub
                End If

            Catch ex As Exception
                ' ファイルを閉じる
                objWorkbook.Close(False)
                ' アプリケーションを終了する
                objExcel.Quit()
                ' Close(False) throws away the unsaved workbook, so nothing reaches disk on this
                ' path.
                MsgBox("ファイルを保存できませんでした。")
            End Try

        Catch ex As Exception
            ' This message is shown for any exception outside the inner Try, whatever its actual
            ' cause.
            MsgBox("Microsoft Excelがインストールされていないため機能しません。")
            Exit Sub
        End Try

    End Sub

End Class
