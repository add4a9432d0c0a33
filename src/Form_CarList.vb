''' <summary>
''' Lists every vehicle from the Jet database in a grid, lets the user narrow the list by text,
''' status or date, opens a detail dialog for a vehicle and exports the shown rows as an Excel or
''' HTML report or ledger. DataGridView_CarList_Load runs one joined query into a DataTable, puts a
''' button column in front of it and sets widths, formats and visibility by position. Every later
''' handler reads cells by those same indexes, 1 for ID through 28. Each filter handler replaces the
''' RowFilter of that table's DefaultView and clears the other inputs, so only one filter is in
''' force at a time. Settings.ini is read at load for the status choices, and again before each
''' export to pick the HTML or Excel writer.
''' </summary>
Public Class Form_CarList
    ''' <summary>
    ''' Jet database file, opened from the Data folder under Application.StartupPath by
    ''' DataGridView_CarList_Load.
    ''' </summary>
    Private Const MdbFileName As String = "販売管理.mdb"
    ''' <summary>
    ''' Key:value text file read as Shift-JIS. Its path "Data\" plus this name is resolved against
    ''' the process's current directory, not against Application.StartupPath as the database path
    ''' is.
    ''' </summary>
    Private Const SettingFileName As String = "Settings.ini"
    ''' <summary>
    ''' Last HtmlOutput value read from the settings file. Only "1" selects the HTML writers. If the
    ''' key is missing, the value from the previous read stays in effect, which at first is "0" and
    ''' selects the Excel writers.
    ''' </summary>
    Private Str_HtmlOutput As String = "0"

    ''' <summary>
    ''' Builds the grid first and then fills ComboBox_状況 from the settings file. The status choices
    ''' appear in the order their CarState lines occur in the file, not in key-number order.
    ''' </summary>
    Private Sub Form_CarList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGridView_CarList_Load()

        '設定ファイルを読み込んで状況の部分にセット
        Dim buf As String
        Dim split_buf() As String
        ' Each line is expected as key:value. Lines whose key is not one of CarState01 to
        ' CarState20 fall through the Select without effect.
        Dim objr As New System.IO.StreamReader(
            "Data\" + SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

        buf = objr.ReadLine()
        Do Until IsNothing(buf)
            ' Only the text before the first colon is compared, exactly and with case. For
            ' "CarState03:A:B" the key is CarState03 and "A" is added, because anything after a
            ' second colon is dropped. A CarState key must be followed by a colon, since
            ' split_buf(1) is read without a length check.
            Select Case buf.Split(":")(0)

                ' All twenty cases do the same thing. An empty value such as "CarState05:" adds
                ' nothing, so unused slots leave no blank entry. A value that appears under two
                ' keys is added twice.
                Case "CarState01"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState02"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState03"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState04"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState05"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState06"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState07"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState08"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState09"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState10"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState11"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState12"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState13"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState14"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState15"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState16"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState17"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState18"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState19"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

                Case "CarState20"
                    split_buf = buf.Split(":")
                    If split_buf(1) <> "" Then
                        ComboBox_状況.Items.Add(split_buf(1))
                    End If

            End Select
            ' ReadLine returns Nothing at end of file, and that ends the loop.
            buf = objr.ReadLine()
        Loop

        'ファイルを閉じる
        objr.Close()
    End Sub

    ''' <summary>
    ''' Queries every vehicle together with its supplier and buyer, binds the result to the grid and
    ''' lays out the columns by position. The grid must have no columns when this is called. The
    ''' button column is added first, and the bound columns then follow at indexes 1 to 28 in the
    ''' SELECT order below.
    ''' </summary>
    Private Sub DataGridView_CarList_Load()
        '接続先のデータベース
        Dim oleCn As New System.Data.OleDb.OleDbConnection(
            "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Application.StartupPath + "\Data\" + MdbFileName)
        'データアダプタの作成
        Dim oleCmd As System.Data.OleDb.OleDbCommand = oleCn.CreateCommand
        ' The adapter wraps oleCmd, so the CommandText set later is what Fill runs. Fill opens the
        ' closed connection itself and closes it again afterwards.
        Dim oleDa As New System.Data.OleDb.OleDbDataAdapter(oleCmd)
        'コマンドの作成
        Dim buf As String = ""
        ' The SELECT order fixes the grid indexes used throughout this class: ID 1, 状況 2, 仕入日 3,
        ' 車名 4, 色 5, 型式 6, 年式 7, 売上日 8, 売先 9, 売先フリガナ 10, 車検期限 11, 仕入先 12, 仕入フリガナ 13, the three
        ' computed amounts 14 to 16, and the detail fields 17 to 28. Inserting or moving a column
        ' shifts every index in the layout code and in the export methods.
        Dim dt As New DataTable

        buf += "SELECT "
        buf = buf + "テーブル_自動車.ID, "
        buf = buf + "テーブル_自動車.状況, "
        buf = buf + "テーブル_自動車.仕入日, "
        buf = buf + "テーブル_自動車.車名, "
        buf = buf + "テーブル_自動車.色, "
        buf = buf + "テーブル_自動車.型式, "
        buf = buf + "テーブル_自動車.年式, "
        buf = buf + "テーブル_自動車.売上日, "
        ' Both customer roles come from the same テーブル_顧客 table through two aliases. The AS names
        ' keep the two sets of name, reading, address and phone columns distinct in the DataTable.
        buf = buf + "テーブル_顧客_売先.名称 AS 売先, "
        buf = buf + "テーブル_顧客_売先.フリガナ AS 売先フリガナ, "
        buf = buf + "テーブル_自動車.車検期限, "
        buf = buf + "テーブル_顧客_仕入先.名称 AS 仕入先, "
        buf = buf + "テーブル_顧客_仕入先.フリガナ AS 仕入フリガナ, "

        ' Tax-included purchase price, rounded to a whole number. For 仕入車体価格 500000 and 仕入消費税率 10,
        ' the result is 500000 * (110/100) = 550000. The sale price on the next line follows the
        ' same rule with 売上消費税率.
        buf = buf + "ROUND(テーブル_自動車.仕入車体価格" _
            + " * ((100 + テーブル_自動車.仕入消費税率)/100)) AS 仕入車体価格,"
        buf = buf + "ROUND(テーブル_自動車.売上車体価格" _
            + " * ((100 + テーブル_自動車.売上消費税率)/100)) AS 売上車体価格,"

        ' 粗利 adds the tax-included sale side (body, options, and 諸費用1 to 諸費用8 at the sales rate)
        ' and the untaxed sale charges. It subtracts 割引, the tax-included purchase side (body,
        ' 落札手数料 and 陸送費 at the purchase rate), the purchase taxes, 損失額 and the cost charges, and
        ' it adds プラス額. Example: a sale body of 1000000 at 10% gives 1100000, and a purchase of
        ' 800000 + 20000 + 30000 at 10% gives 935000. With everything else at 0, 粗利 is 165000. A
        ' Null in any field makes the whole sum Null.
        buf = buf + "ROUND("
        buf = buf + "テーブル_自動車.売上車体価格 * ((100 + テーブル_自動車.売上消費税率)/100)"
        buf = buf + " + テーブル_自動車.オプション価格 * ((100 + テーブル_自動車.売上消費税率)/100)"
        buf = buf + " + (テーブル_自動車.諸費用1"
        buf = buf + " + テーブル_自動車.諸費用2"
        buf = buf + " + テーブル_自動車.諸費用3"
        buf = buf + " + テーブル_自動車.諸費用4"
        buf = buf + " + テーブル_自動車.諸費用5"
        buf = buf + " + テーブル_自動車.諸費用6"
        buf = buf + " + テーブル_自動車.諸費用7"
        buf = buf + " + テーブル_自動車.諸費用8"
        buf = buf + ") * ((100 + テーブル_自動車.売上消費税率)/100)"
        buf = buf + " + テーブル_自動車.売上自動車税"
        buf = buf + " + テーブル_自動車.売上重量税"
        buf = buf + " + テーブル_自動車.売上自賠責保険料"
        buf = buf + " + テーブル_自動車.売上リサイクル税"
        buf = buf + " - テーブル_自動車.割引"
        buf = buf + " - (テーブル_自動車.仕入車体価格"
        buf = buf + "+ テーブル_自動車.落札手数料"
        buf = buf + "+ テーブル_自動車.陸送費"
        buf = buf + ") * ((100 + テーブル_自動車.仕入消費税率)/100)"
        buf = buf + " - テーブル_自動車.仕入自動車税"
        buf = buf + " - テーブル_自動車.仕入リサイクル税"
        buf = buf + " - テーブル_自動車.損失額"
        buf = buf + " + テーブル_自動車.プラス額"
        buf = buf + " - テーブル_自動車.原価車検費用"
        buf = buf + " - テーブル_自動車.原価自動車税"
        buf = buf + " - テーブル_自動車.原価重量税"
        buf = buf + " - テーブル_自動車.原価自賠責保険料"
        buf = buf + ") AS 粗利,"

        ' The columns from here to the end become grid indexes 17 to 28. They are hidden in the
        ' grid and read only by the report and ledger writers.
        buf = buf + "テーブル_自動車.仕入時走行距離, "
        buf = buf + "テーブル_自動車.仕入時評価点, "
        buf = buf + "テーブル_自動車.仕入時車検期限, "
        buf = buf + "テーブル_自動車.車体番号, "
        buf = buf + "テーブル_自動車.仕入時登録番号, "
        buf = buf + "テーブル_自動車.売上時登録番号, "
        buf = buf + "テーブル_顧客_仕入先.住所 AS 仕入先住所, "
        buf = buf + "テーブル_顧客_仕入先.電話番号 AS 仕入電話番号, "
        buf = buf + "テーブル_顧客_仕入先.携帯電話 AS 仕入携帯電話, "
        buf = buf + "テーブル_顧客_売先.住所 AS 売先住所, "
        buf = buf + "テーブル_顧客_売先.電話番号 AS 売先電話番号, "
        buf = buf + "テーブル_顧客_売先.携帯電話 AS 売先携帯電話"
        buf = buf + " FROM "
        ' Jet needs the first join in parentheses before a second JOIN can follow it. LEFT JOIN
        ' keeps vehicles that have no supplier or buyer; their name, address and phone columns
        ' come back Null.
        buf = buf + "(テーブル_自動車"
        buf = buf + " LEFT JOIN "
        buf = buf + "テーブル_顧客 AS テーブル_顧客_仕入先 ON テーブル_自動車.仕入先ID = テーブル_顧客_仕入先.ID)"
        buf = buf + " LEFT JOIN "
        buf = buf + "テーブル_顧客 AS テーブル_顧客_売先 ON テーブル_自動車.売先ID = テーブル_顧客_売先.ID"
        ' Newest purchase first. The grid and the exports show this order until a date filter sets
        ' its own Sort.
        buf = buf + " ORDER BY テーブル_自動車.仕入日 DESC;"

        'コマンドを設定
        oleCmd.CommandText = buf
        'データアダプタからデータセットを取得
        oleDa.Fill(dt)

        DataGridView_CarList.RowHeadersVisible = False

        ' The button column is added before DataSource is set, so it takes index 0 and the
        ' generated data columns come after it. The click handler finds it by the name "Button0"
        ' given below.
        Dim myCol1 As New DataGridViewButtonColumn()
        ' Every button shows the column's Text, because this unbound column has no cell values of
        ' its own.
        myCol1.UseColumnTextForButtonValue = True
        myCol1.Text = "詳細"
        DataGridView_CarList.Columns.Add(myCol1)

        'データグリッドへ設定
        DataGridView_CarList.DataSource = dt
        '幅
        DataGridView_CarList.Columns(0).Width = 40
        '背景
        DataGridView_CarList.Columns(0).DefaultCellStyle.BackColor = SystemColors.Control
        '名前
        DataGridView_CarList.Columns(0).Name = "Button0"
        'ヘッダーテキスト
        DataGridView_CarList.Columns(0).HeaderText = ""
        '選択時背景
        DataGridView_CarList.Columns(0).DefaultCellStyle.SelectionBackColor = SystemColors.Control
        '選択時テキスト
        DataGridView_CarList.Columns(0).DefaultCellStyle.SelectionForeColor = SystemColors.ControlText
        ' These widths apply to columns 1 to 13 by position, matching the SELECT order.
        DataGridView_CarList.Columns(1).Width = 30
        DataGridView_CarList.Columns(2).Width = 80
        ' CellFormatting finds the status column by this name; Mono's Name also sets the header, so it is set back.
        DataGridView_CarList.Columns(2).Name = "Column2"
        DataGridView_CarList.Columns(2).HeaderText = "状況"
        DataGridView_CarList.Columns(3).Width = 70
        DataGridView_CarList.Columns(4).Width = 120
        DataGridView_CarList.Columns(5).Width = 35
        DataGridView_CarList.Columns(6).Width = 70
        DataGridView_CarList.Columns(7).Width = 40
        DataGridView_CarList.Columns(8).Width = 70
        DataGridView_CarList.Columns(9).Width = 75
        DataGridView_CarList.Columns(10).Width = 75
        DataGridView_CarList.Columns(11).Width = 70
        DataGridView_CarList.Columns(12).Width = 75
        DataGridView_CarList.Columns(13).Width = 75

        ' Columns 14 to 16 hold the tax-included purchase price, the sale price and 粗利. Format "c"
        ' shows them as currency of the current culture, aligned right.
        Const NumberStyle = "c"
        For I = 14 To 16
            DataGridView_CarList.Columns(I).Width = 80
            DataGridView_CarList.Columns(I).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView_CarList.Columns(I).DefaultCellStyle.Format = NumberStyle
        Next

        ' Detail columns 17 to 28 stay in every row of the DataTable. The exports read them
        ' through DataGridView_CarList.Item even though they are not displayed.
        For I = 17 To 28
            DataGridView_CarList.Columns(I).Visible = False
        Next

        'Dispose
        dt.Dispose()
        ' Fill has already copied all rows into dt, so the adapter, command and connection can be
        ' released here. The grid keeps dt as its DataSource, and the filter handlers read it back
        ' from there.
        oleDa.Dispose()
        oleCmd.Dispose()
        'DBクローズ
        oleCn.Dispose()
    End Sub

    ''' <summary>
    ''' Paints status cells yellow when the text is enclosed in 【 and 】, for example 【A】; any other
    ''' status keeps the default background. The event fires for every cell, but only the column
    ''' named Column2 is checked.
    ''' </summary>
    Private Sub DataGridView_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridView_CarList.CellFormatting
        Dim dgv As DataGridView = CType(sender, DataGridView)
        '列名が"Column2"かどうかを調べる
        If dgv.Columns(e.ColumnIndex).Name = "Column2" Then
            '値が"【～】"の形の時、色を黄色に設定する
            If e.Value Like "【*】" Then
                e.CellStyle.BackColor = Color.Yellow
            End If
        End If
    End Sub

    Private Sub DataGridView_CarList_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_CarList.CellContentClick
        Dim dgv As DataGridView = CType(sender, DataGridView)
        ' And evaluates both sides. RowIndex >= 0 keeps clicks on the header, which report -1,
        ' from reading a cell.
        If dgv.Columns(e.ColumnIndex).Name = "Button0" And e.RowIndex >= 0 Then
            ' Cell 1 is the query's ID column, converted to Integer by implicit conversion.
            Dim id As Integer = DataGridView_CarList.Item(1, e.RowIndex).Value
            ' The row index is passed as text, for example "3" for the fourth row of the current,
            ' possibly filtered, view.
            Dim rowNo As String = e.RowIndex
            Dim carDetail As New Form_CarDetail
            '別ウィンドウを起動
            carDetail.ShowInTaskbar = False
            ' This ShowDialog overload that takes an ID and a row is Form_CarDetail's own. It runs
            ' modally with this form as owner.
            carDetail.ShowDialog(Me, id, rowNo)
        End If
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Clears every filter input and rebuilds the grid with fresh rows from the database.
    ''' </summary>
    Public Sub Button_更新_Click(sender As Object, e As EventArgs) Handles Button_更新.Click
        TextBox_Search.Text = ""
        ' Setting -1 raises SelectedIndexChanged, which returns at once for -1 and leaves the grid
        ' untouched.
        ComboBox_状況.SelectedIndex = -1
        TextBox_From.Text = ""
        TextBox_Till.Text = ""
        TextBox_Mesage.Text = "ここにメッセージが表示されます。"
        DataGridView_CarList.DataSource = Nothing
        ' The columns must be emptied, because DataGridView_CarList_Load adds the button column
        ' again. Leftover columns would push the data columns off the indexes the rest of the
        ' class uses.
        DataGridView_CarList.Columns.Clear()
        DataGridView_CarList_Load()
    End Sub

    ''' <summary>
    ''' Keeps only the rows whose 車名 contains the search text anywhere. The filter replaces any
    ''' earlier one, including a status or date filter, and the other inputs are cleared to match.
    ''' </summary>
    Private Sub Button_車名検索_Click(sender As Object, e As EventArgs) Handles Button_車名検索.Click
        Try
            ' DataSource is the DataTable bound in DataGridView_CarList_Load. Filtering its
            ' DefaultView changes which rows the grid shows, and so what Rows.Count and the
            ' exports see.
            Dim dt As DataTable = DataGridView_CarList.DataSource
            Dim dv As DataView = dt.DefaultView
            ' The text goes inside a quoted LIKE pattern, so abc becomes 車名 LIKE '%abc%'. An empty
            ' box gives '%%'. Text that breaks the expression, such as a lone single quote, throws
            ' and goes to the catch below.
            dv.RowFilter = "車名 LIKE '%" + TextBox_Search.Text + "%'"
            ' The reset comes after RowFilter is set, and the status handler's -1 guard then keeps
            ' the new filter from being overwritten.
            ComboBox_状況.SelectedIndex = -1
            TextBox_From.Text = ""
            TextBox_Till.Text = ""
            TextBox_Mesage.Text = "車名「" + TextBox_Search.Text + "」で絞り込み表示されています。"
        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub TextBox_Search_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Search.KeyPress
        ' Enter (vbCr) repeats the steps of Button_車名検索_Click inline, so a change to one needs the
        ' same change in the other.
        If e.KeyChar = vbCr Then
            '車名検索と同じ処理を行う
            Try
                Dim dt As DataTable = DataGridView_CarList.DataSource
                Dim dv As DataView = dt.DefaultView
                dv.RowFilter = "車名 LIKE '%" + TextBox_Search.Text + "%'"
                ComboBox_状況.SelectedIndex = -1
                TextBox_From.Text = ""
                TextBox_Till.Text = ""
                TextBox_Mesage.Text = "車名「" + TextBox_Search.Text + "」で絞り込み表示されています。"
            Catch ex As Exception
                MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same as the 車名 search, but matches the 型式 column.
    ''' </summary>
    Private Sub Button_型式検索_Click(sender As Object, e As EventArgs) Handles Button_型式検索.Click
        Try
            Dim dt As DataTable = DataGridView_CarList.DataSource
            Dim dv As DataView = dt.DefaultView
            dv.RowFilter = "型式 LIKE '%" + TextBox_Search.Text + "%'"
            ComboBox_状況.SelectedIndex = -1
            TextBox_From.Text = ""
            TextBox_Till.Text = ""
            TextBox_Mesage.Text = "型式「" + TextBox_Search.Text + "」で絞り込み表示されています。"
        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub Button_売先検索_Click(sender As Object, e As EventArgs) Handles Button_売先検索.Click
        Try
            Dim dt As DataTable = DataGridView_CarList.DataSource
            Dim dv As DataView = dt.DefaultView
            ' OR keeps a row when the text is found in either the 売先 column or the 売先フリガナ column.
            dv.RowFilter = "売先 LIKE '%" + TextBox_Search.Text + "%' or 売先フリガナ LIKE '%" + TextBox_Search.Text + "%'"
            ComboBox_状況.SelectedIndex = -1
            TextBox_From.Text = ""
            TextBox_Till.Text = ""
            TextBox_Mesage.Text = "売先「" + TextBox_Search.Text + "」で絞り込み表示されています。"
        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub Button_仕入先検索_Click(sender As Object, e As EventArgs) Handles Button_仕入先検索.Click
        Try
            Dim dt As DataTable = DataGridView_CarList.DataSource
            Dim dv As DataView = dt.DefaultView
            ' The same pair of checks for the supplier columns 仕入先 and 仕入フリガナ.
            dv.RowFilter = "仕入先 LIKE '%" + TextBox_Search.Text + "%' or 仕入フリガナ LIKE '%" + TextBox_Search.Text + "%'"
            ComboBox_状況.SelectedIndex = -1
            TextBox_From.Text = ""
            TextBox_Till.Text = ""
            TextBox_Mesage.Text = "仕入先「" + TextBox_Search.Text + "」で絞り込み表示されています。"
        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the rows whose 状況 equals the chosen item exactly; unlike the text searches, no
    ''' wildcards are used.
    ''' </summary>
    Private Sub ComboBox_状況_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_状況.SelectedIndexChanged
        '選択解除時は他の絞り込みを上書きしない
        If ComboBox_状況.SelectedIndex = -1 Then
            Exit Sub
        End If
        Try
            Dim dt As DataTable = DataGridView_CarList.DataSource
            Dim dv As DataView = dt.DefaultView
            ' The choices come from the settings file. A database status that differs from every
            ' choice in spelling or spacing matches nothing and leaves the grid empty.
            dv.RowFilter = "状況 = '" + ComboBox_状況.Text + "'"
            TextBox_Search.Text = ""
            TextBox_From.Text = ""
            TextBox_Till.Text = ""
            TextBox_Mesage.Text = "状況「" + ComboBox_状況.Text + "」で絞り込み表示されています。"
        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the rows whose 仕入日 lies between the From and Till dates, both ends included, and sorts
    ''' them newest first.
    ''' </summary>
    Private Sub Button_仕入日指定_Click(sender As Object, e As EventArgs) Handles Button_仕入日指定.Click
        Try
            Dim dt As DataTable = DataGridView_CarList.DataSource
            Dim dv As DataView = dt.DefaultView
            ' The #...# delimiters make the filter parse the text as a date literal. For From text
            ' A and Till text B the expression is 仕入日 >= #A# AND 仕入日 <= #B#. Empty or unparsable
            ' text throws, and the catch shows the format hint.
            dv.RowFilter = "仕入日 >= #" + TextBox_From.Text + "# AND 仕入日 <= #" + TextBox_Till.Text + "#"
            ' The text and status filters change only RowFilter, so this Sort stays on the
            ' DefaultView afterwards. Only a reload through Button_更新 brings back the query's
            ' order.
            dv.Sort = "仕入日 DESC"
            TextBox_Mesage.Text = "仕入日「" + TextBox_From.Text + " ～ " + TextBox_Till.Text + "」で絞り込み表示されています。"
            TextBox_Search.Text = ""
            ' The other inputs are cleared after the filter is set. From and Till keep what was
            ' entered, so the range can be adjusted and applied again.
            ComboBox_状況.SelectedIndex = -1
        Catch ex As Exception
            MsgBox("日付を 2000/01/01 のような形式で入力してください。", MsgBoxStyle.Information)
        End Try
    End Sub

    Private Sub Button_売上日指定_Click(sender As Object, e As EventArgs) Handles Button_売上日指定.Click
        Try
            Dim dt As DataTable = DataGridView_CarList.DataSource
            Dim dv As DataView = dt.DefaultView
            dv.RowFilter = "売上日 >= #" + TextBox_From.Text + "# AND 売上日 <= #" + TextBox_Till.Text + "#"
            ' Same filter and sort as the purchase-date button, but on 売上日.
            dv.Sort = "売上日 DESC"
            TextBox_Mesage.Text = "売上日「" + TextBox_From.Text + " ～ " + TextBox_Till.Text + "」で絞り込み表示されています。"
            TextBox_Search.Text = ""
            ComboBox_状況.SelectedIndex = -1
        Catch ex As Exception
            MsgBox("日付を 2000/01/01 のような形式で入力してください。", MsgBoxStyle.Information)
        End Try
    End Sub

    ''' <summary>
    ''' Exports the rows currently shown, in the order shown. The writer is chosen from HtmlOutput,
    ''' which is read fresh on each click, so an edited Settings.ini takes effect without a restart.
    ''' </summary>
    Private Sub Button_レポート_Click(sender As Object, e As EventArgs) Handles Button_レポート.Click
        If DataGridView_CarList.Rows.Count > 0 Then
            Dim buf As String
            Dim split_buf() As String
            Dim objr As New System.IO.StreamReader(
                "Data\" + SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

            ' Every line is scanned; if HtmlOutput appears more than once, the last one wins.
            buf = objr.ReadLine()
            Do Until IsNothing(buf)
                Select Case buf.Split(":")(0)

                    Case "HtmlOutput"
                        split_buf = buf.Split(":")
                        Str_HtmlOutput = split_buf(1)

                End Select
                buf = objr.ReadLine()
            Loop

            'ファイルを閉じる
            objr.Close()

            ' Any value other than "1", for example "0" or "yes", selects the Excel writer.
            If Str_HtmlOutput = "1" Then
                レポート出力_HTML()
            Else
                レポート出力_EXCEL()
            End If
        Else
            ' When no rows are visible, for instance after a filter that matches nothing, no file
            ' is written.
            MsgBox("リストに表示されている件数が0件です。")
        End If
    End Sub

    ''' <summary>
    ''' Same settings lookup as Button_レポート_Click, but it hands off to the ledger writers, which
    ''' leave out the prices, 粗利, 仕入時走行距離 and 仕入時評価点.
    ''' </summary>
    Private Sub Button_古物台帳_Click(sender As Object, e As EventArgs) Handles Button_古物台帳.Click
        If DataGridView_CarList.Rows.Count > 0 Then
            Dim buf As String
            Dim split_buf() As String
            Dim objr As New System.IO.StreamReader(
                "Data\" + SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

            buf = objr.ReadLine()
            Do Until IsNothing(buf)
                Select Case buf.Split(":")(0)

                    Case "HtmlOutput"
                        split_buf = buf.Split(":")
                        Str_HtmlOutput = split_buf(1)

                End Select
                buf = objr.ReadLine()
            Loop

            'ファイルを閉じる
            objr.Close()

            If Str_HtmlOutput = "1" Then
                古物台帳出力_HTML()
            Else
                古物台帳出力_EXCEL()
            End If
        Else
            MsgBox("リストに表示されている件数が0件です。")
        End If
    End Sub

    ''' <summary>
    ''' Writes the shown rows into a copy of the embedded Excel template, four rows per vehicle in
    ''' blocks of ten, puts the count and three totals in the page footer and asks where to save.
    ''' Sheet 1 receives the output. Sheets 2 and 3 hold the report and ledger layouts and are
    ''' deleted before saving.
    ''' </summary>
    Private Sub レポート出力_EXCEL()
        ' Excel is late-bound through CreateObject, so no interop reference is needed. If Excel is
        ' not registered, CreateObject throws and the outer catch reports it; an Excel that has
        ' started is closed there.
        Dim excelApp = Nothing
        ' Declared outside the Try so the final catch can close a workbook that was opened before
        ' the failure.
        Dim excelBook = Nothing
        Try
            Dim excelSheet = Nothing
            Dim reportSheet = Nothing
            Dim ledgerSheet = Nothing

            excelApp = CreateObject("Excel.Application")

            'For複数ワークシート用
            Dim idx As Integer
            Dim row As Integer
            ' The totals are Long, so a long list of cars cannot overflow them. A car with no
            ' amount (Null) adds 0.
            Dim sum_price1 As Long = 0
            Dim sum_price2 As Long = 0
            Dim sum_price3 As Long = 0

            TextBox_Mesage.Text = "ファイルを出力しています。"
            TextBox_Mesage.Refresh()
            ProgressBar.Visible = True
            ProgressBar.Value = 0
            ' With N rows the bar runs from 0 to N-1 and the loop sets Value to idx, so the last
            ' vehicle fills it. N is at least 1 here, because the button handler checks.
            ProgressBar.Maximum = DataGridView_CarList.Rows.Count - 1

            ' The template is stored as bytes in the resources, and Workbooks.Add needs a file
            ' path. The bytes are written to a temp file, which becomes the base of a new unsaved
            ' workbook and is deleted once Excel has loaded it.
            Dim newFilePath As String = System.IO.Path.GetTempFileName()
            System.IO.File.WriteAllBytes(newFilePath, My.Resources.雛形_レポートEXCEL)

            excelBook = excelApp.Workbooks.Add(newFilePath)
            System.IO.File.Delete(newFilePath)

            ' Excel's Worksheets collection is 1-based.
            excelSheet = excelBook.Worksheets(1)
            reportSheet = excelBook.Worksheets(2)
            ledgerSheet = excelBook.Worksheets(3)

            ' idx runs over the grid's visible rows, so the active filter and sort decide what is
            ' printed.
            For idx = 0 To DataGridView_CarList.Rows.Count - 1
                '10台ごとに雛形をコピー
                If idx Mod 10 = 0 Then
                    ' Copies the 44-row template block (4 header rows plus 10 vehicles of 4 rows)
                    ' to the next free block: idx 0 goes to row 1, idx 10 to row 45, idx 20 to row
                    ' 89. idx / 10 is a whole number here, because this runs only when idx Mod 10
                    ' is 0. Copying whole rows also carries the template's row heights.
                    reportSheet.Rows("1:44").Copy(excelSheet.Cells((idx / 10) * 44 + 1, 1))
                End If
                ' This is the row just above each vehicle's four-row slot. Each 10-vehicle
                ' block adds 4 header rows on top of 4 rows per vehicle. For example, idx 0 gives
                ' 4 (rows 5 to 8), idx 9 gives 40 (rows 41 to 44), and idx 10 gives 48 (rows 49 to
                ' 52), which is just past the second block's header rows 45 to 48.
                row = CInt((idx + 1) * 4 + Fix(idx / 10) * 4)

                ' First row of the slot: ID, 車名, 色, 仕入時走行距離, 仕入時評価点 and 仕入時車検期限, then 仕入日, 仕入先 and
                ' 仕入先住所 in columns 9 to 11.
                excelSheet.Cells(row + 1, 1).Value = DataGridView_CarList.Item(1, idx).Value
                excelSheet.Cells(row + 1, 2).Value = DataGridView_CarList.Item(4, idx).Value
                excelSheet.Cells(row + 1, 5).Value = DataGridView_CarList.Item(5, idx).Value
                excelSheet.Cells(row + 1, 6).Value = DataGridView_CarList.Item(17, idx).Value
                excelSheet.Cells(row + 1, 7).Value = DataGridView_CarList.Item(18, idx).Value
                excelSheet.Cells(row + 1, 8).Value = DataGridView_CarList.Item(19, idx).Value

                excelSheet.Cells(row + 1, 9).Value = DataGridView_CarList.Item(3, idx).Value
                excelSheet.Cells(row + 1, 10).Value = DataGridView_CarList.Item(12, idx).Value
                excelSheet.Cells(row + 1, 11).Value = DataGridView_CarList.Item(23, idx).Value

                ' Second row: 年式, 型式, 車体番号, 仕入時登録番号, and the supplier's phone and mobile joined by
                ' ／. When both are missing, only ／ remains.
                excelSheet.Cells(row + 2, 2).Value = DataGridView_CarList.Item(7, idx).Value
                excelSheet.Cells(row + 2, 3).Value = DataGridView_CarList.Item(6, idx).Value
                excelSheet.Cells(row + 2, 5).Value = DataGridView_CarList.Item(20, idx).Value
                excelSheet.Cells(row + 2, 10).Value = DataGridView_CarList.Item(21, idx).Value
                excelSheet.Cells(row + 2, 11).Value = DataGridView_CarList.Item(24, idx).Value & "／" & DataGridView_CarList.Item(25, idx).Value

                ' Third row: the tax-included purchase and sale prices, each also added to its
                ' running total, then 売上日, 売先 and 売先住所.
                excelSheet.Cells(row + 3, 2).Value = DataGridView_CarList.Item(14, idx).Value
                ' Val returns a Double, which is converted back to Long on each addition; the
                ' query has already rounded the amounts to whole numbers.
                sum_price1 += Val("" & DataGridView_CarList.Item(14, idx).Value)
                excelSheet.Cells(row + 3, 5).Value = DataGridView_CarList.Item(15, idx).Value
                sum_price2 += Val("" & DataGridView_CarList.Item(15, idx).Value)
                excelSheet.Cells(row + 3, 9).Value = DataGridView_CarList.Item(8, idx).Value
                excelSheet.Cells(row + 3, 10).Value = DataGridView_CarList.Item(9, idx).Value
                excelSheet.Cells(row + 3, 11).Value = DataGridView_CarList.Item(26, idx).Value

                ' Fourth row: 粗利 (also totalled), 売上時登録番号, and the buyer's phone and mobile.
                excelSheet.Cells(row + 4, 2).Value = DataGridView_CarList.Item(16, idx).Value
                sum_price3 += Val("" & DataGridView_CarList.Item(16, idx).Value)
                excelSheet.Cells(row + 4, 10).Value = DataGridView_CarList.Item(22, idx).Value
                excelSheet.Cells(row + 4, 11).Value = DataGridView_CarList.Item(27, idx).Value & "／" & DataGridView_CarList.Item(28, idx).Value

                ' Value never passes Maximum, because idx stops at Rows.Count - 1.
                ProgressBar.Value = idx
            Next

            'フッターに件数を表示
            excelSheet.PageSetup.LeftFooter = "合計台数：" & DataGridView_CarList.Rows.Count & _
                    ",　仕入車体価格計(消費税込)：" & sum_price1 & _
                    ",　売上車体価格計(消費税込)：" & sum_price2 & _
                    ",　粗利計：" & sum_price3

            ' The footer set above shows the count and the three totals; for example, 粗利 of
            ' 100000, 50000 and -20000 give 粗利計 130000. Alerts are turned off so deleting the
            ' template sheets does not stop for Excel's confirmation.
            excelApp.Application.DisplayAlerts = False
            ' With both template sheets deleted, only the filled sheet is saved.
            reportSheet.Delete()
            ledgerSheet.Delete()

            ' Save failures are caught here, so the workbook and Excel are closed before the outer
            ' catches are reached.
            Try
                ' ダイアログボックスの作成
                Dim newFile As New SaveFileDialog
                ' The default name carries a timestamp to the second, so repeated exports do not
                ' propose the same name.
                newFile.FileName = "レポート_" + Now.ToString("yyyy.MM.dd.HH.mm.ss") + ".xls"
                newFile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                newFile.Filter = "Microsoft Excel ブック (*.xls)|*.xls|すべてのファイル(*.*)|*.*"
                newFile.Title = "保存先のファイルを選択してください"
                newFile.RestoreDirectory = True
                newFile.OverwritePrompt = True
                newFile.CheckPathExists = True
                ' Each branch, and the catch below, closes the workbook without saving it again
                ' and quits Excel.
                If newFile.ShowDialog() = DialogResult.OK Then
                    ' OKボタンがクリックされたとき
                    excelBook.SaveAs(newFile.FileName)
                    ' SaveAs has already written the file, so Close(False) only discards the open
                    ' copy.
                    excelBook.Close(False)
                    excelApp.Quit()
                    TextBox_Mesage.Text = newFile.FileName & "としてファイルを保存しました。" & "計" & DataGridView_CarList.Rows.Count & "台"
                Else
                    'キャンセルされる
                    excelBook.Close(False)
                    excelApp.Quit()
                    TextBox_Mesage.Text = "ファイルの保存を中止しました。"
                End If
            Catch ex As Exception
                excelBook.Close(False)
                excelApp.Quit()
                MsgBox("ファイルを保存できませんでした。")
                TextBox_Mesage.Text = "ファイルを保存できませんでした。"
            End Try
        Catch ex As Exception When excelApp Is Nothing
            ' Reached only when CreateObject failed, because excelApp is still Nothing in that
            ' case.
            MsgBox("Microsoft Excelがインストールされていないため機能しません。")
            TextBox_Mesage.Text = "Microsoft Excelがインストールされていないため機能しません。"
        Catch ex As Exception
            ' The workbook may not exist yet if the failure came while preparing the template,
            ' hence the check. excelApp is set here, because the catch above takes the Nothing
            ' case.
            If excelBook IsNot Nothing Then excelBook.Close(False)
            excelApp.Quit()
            MsgBox("ファイルを保存できませんでした。")
            TextBox_Mesage.Text = "ファイルを保存できませんでした。"
        End Try
        ' Runs after each path through the Try, so the bar is hidden when the method ends.
        ProgressBar.Visible = False
        ProgressBar.Value = 0
    End Sub

    ''' <summary>
    ''' Ledger version of the Excel export. It uses the same template resource, block layout and
    ''' save flow as レポート出力_EXCEL, but copies the block from sheet 3 and puts only the vehicle count
    ''' in the footer.
    ''' </summary>
    Private Sub 古物台帳出力_EXCEL()
        Try
            ' These are scoped inside the Try; the catch at the end handles every exception
            ' outside the inner save block with one message.
            Dim excelApp = Nothing
            Dim excelBook = Nothing
            Dim excelSheet = Nothing
            Dim reportSheet = Nothing
            Dim ledgerSheet = Nothing

            excelApp = CreateObject("Excel.Application")

            TextBox_Mesage.Text = "ファイルを出力しています。"
            TextBox_Mesage.Refresh()
            ProgressBar.Visible = True
            ProgressBar.Value = 0
            ProgressBar.Maximum = DataGridView_CarList.Rows.Count - 1

            Dim newFilePath As String = System.IO.Path.GetTempFileName()
            System.IO.File.WriteAllBytes(newFilePath, My.Resources.雛形_レポートEXCEL)

            excelBook = excelApp.Workbooks.Add(newFilePath)
            System.IO.File.Delete(newFilePath)

            excelSheet = excelBook.Worksheets(1)
            reportSheet = excelBook.Worksheets(2)
            ledgerSheet = excelBook.Worksheets(3)

            'For複数ワークシート用
            Dim idx As Integer
            Dim row As Integer
            For idx = 0 To DataGridView_CarList.Rows.Count - 1
                '10台ごとに雛形をコピー
                If idx Mod 10 = 0 Then
                    ' A1:K44 is the ledger's 44-row block in columns 1 to 11, copied to rows 1,
                    ' 45, 89 and so on, as in the report.
                    ledgerSheet.Range("A1:K44").Copy(excelSheet.Cells((idx / 10) * 44 + 1, 1))
                End If
                ' Same slot formula as the report, so both layouts use the same cell positions.
                row = CInt((idx + 1) * 4 + Fix(idx / 10) * 4)

                ' The ledger writes the same cells as the report, except that mileage and grade
                ' (columns 6 and 7), the two prices and the profit are left empty.
                excelSheet.Cells(row + 1, 1).Value = DataGridView_CarList.Item(1, idx).Value
                excelSheet.Cells(row + 1, 2).Value = DataGridView_CarList.Item(4, idx).Value
                excelSheet.Cells(row + 1, 5).Value = DataGridView_CarList.Item(5, idx).Value

                excelSheet.Cells(row + 1, 8).Value = DataGridView_CarList.Item(19, idx).Value
                excelSheet.Cells(row + 1, 9).Value = DataGridView_CarList.Item(3, idx).Value
                excelSheet.Cells(row + 1, 10).Value = DataGridView_CarList.Item(12, idx).Value
                excelSheet.Cells(row + 1, 11).Value = DataGridView_CarList.Item(23, idx).Value

                excelSheet.Cells(row + 2, 2).Value = DataGridView_CarList.Item(7, idx).Value
                excelSheet.Cells(row + 2, 3).Value = DataGridView_CarList.Item(6, idx).Value
                excelSheet.Cells(row + 2, 5).Value = DataGridView_CarList.Item(20, idx).Value
                excelSheet.Cells(row + 2, 10).Value = DataGridView_CarList.Item(21, idx).Value
                excelSheet.Cells(row + 2, 11).Value = DataGridView_CarList.Item(24, idx).Value & "／" & DataGridView_CarList.Item(25, idx).Value

                excelSheet.Cells(row + 3, 9).Value = DataGridView_CarList.Item(8, idx).Value
                excelSheet.Cells(row + 3, 10).Value = DataGridView_CarList.Item(9, idx).Value
                excelSheet.Cells(row + 3, 11).Value = DataGridView_CarList.Item(26, idx).Value

                excelSheet.Cells(row + 4, 10).Value = DataGridView_CarList.Item(22, idx).Value
                excelSheet.Cells(row + 4, 11).Value = DataGridView_CarList.Item(27, idx).Value & "／" & DataGridView_CarList.Item(28, idx).Value

                ProgressBar.Value = idx
            Next

            'フッターに件数を表示
            excelSheet.PageSetup.LeftFooter = "合計台数：" & DataGridView_CarList.Rows.Count

            ' The footer holds only the count, for example 合計台数：12 for twelve shown rows. Alerts
            ' are off for the sheet deletions.
            excelApp.Application.DisplayAlerts = False
            reportSheet.Delete()
            ledgerSheet.Delete()

            ' The save dialog and cleanup match the report; only the default file name prefix
            ' differs.
            Try
                ' ダイアログボックスの作成
                Dim newFile As New SaveFileDialog
                newFile.FileName = "古物台帳_" + Now.ToString("yyyy.MM.dd.HH.mm.ss") + ".xls"
                newFile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                newFile.Filter = "Microsoft Excel ブック (*.xls)|*.xls|すべてのファイル(*.*)|*.*"
                newFile.Title = "保存先のファイルを選択してください"
                newFile.RestoreDirectory = True
                newFile.OverwritePrompt = True
                newFile.CheckPathExists = True
                If newFile.ShowDialog() = DialogResult.OK Then
                    ' OKボタンがクリックされたとき
                    excelBook.SaveAs(newFile.FileName)
                    excelBook.Close(False)
                    excelApp.Quit()
                    TextBox_Mesage.Text = newFile.FileName & "としてファイルを保存しました。" & "計" & DataGridView_CarList.Rows.Count & "台"
                Else
                    'キャンセルされる
                    excelBook.Close(False)
                    excelApp.Quit()
                    TextBox_Mesage.Text = "ファイルの保存を中止しました。"
                End If
            Catch ex As Exception
                excelBook.Close(False)
                excelApp.Quit()
                MsgBox("ファイルを保存できませんでした。")
                TextBox_Mesage.Text = "ファイルを保存できませんでした。"
            End Try
        Catch ex As Exception
            MsgBox("Microsoft Excelがインストールされていないため機能しません。")
            TextBox_Mesage.Text = "Microsoft Excelがインストールされていないため機能しません。"
        End Try
        ' Reset after either outcome.
        ProgressBar.Visible = False
        ProgressBar.Value = 0
    End Sub

    ''' <summary>
    ''' Builds the report as one HTML string from three resource templates: the header once, the
    ''' contents block once per shown row with its #name# placeholders filled, and the footer with
    ''' the totals. Nothing is written until the user picks a file.
    ''' </summary>
    Private Sub レポート出力_HTML()
        'レポート
        Dim sum_price1 As Long = 0
        Dim sum_price2 As Long = 0
        Dim sum_price3 As Long = 0

        TextBox_Mesage.Text = "ファイルを出力しています。"
        TextBox_Mesage.Refresh()
        ProgressBar.Visible = True
        ProgressBar.Value = 0
        ProgressBar.Maximum = DataGridView_CarList.Rows.Count - 1

        ' out_strings collects the whole page in memory; html_buf holds a fresh copy of the row
        ' template on each pass.
        Dim out_strings As String = ""
        Dim html_buf As String = ""
        Dim Footer_buf As String
        Dim Header As String = My.Resources.雛形_レポート_Header
        Dim Contents As String = My.Resources.雛形_レポート_Contents
        Dim Footer As String = My.Resources.雛形_レポート_Footer
        'ヘッダーを作成//////////////////////////////////////////////////////////////////////////
        out_strings += Header
        '/////////////////////////////////////////////////////////////////////////ヘッダーを作成
        'データリストを作成//////////////////////////////////////////////////////////////////////
        For I = 0 To DataGridView_CarList.Rows.Count - 1
            ' Starting from Contents on each pass lets the placeholders be filled again for the
            ' next row. Replace substitutes every occurrence, so a placeholder used twice in the
            ' template gets the same value twice.
            html_buf = Contents
            html_buf = html_buf.Replace("#ID#", DataGridView_CarList.Item(1, I).Value)
            ' "" & Value turns a Null cell into an empty string, so missing fields print as
            ' nothing.
            html_buf = html_buf.Replace("#車名#", "" & DataGridView_CarList.Item(4, I).Value)
            html_buf = html_buf.Replace("#色#", "" & DataGridView_CarList.Item(5, I).Value)

            ' Format "#,###" adds thousands separators, so 123456 becomes 123,456. A Null value
            ' becomes 0 through Val, and 0 formats as an empty string.
            html_buf = html_buf.Replace("#走行#", Format(Val("" & DataGridView_CarList.Item(17, I).Value), "#,###"))
            html_buf = html_buf.Replace("#点#", "" & DataGridView_CarList.Item(18, I).Value)
            html_buf = html_buf.Replace("#仕入時車検#", "" & DataGridView_CarList.Item(19, I).Value)

            html_buf = html_buf.Replace("#仕入日#", "" & DataGridView_CarList.Item(3, I).Value)
            html_buf = html_buf.Replace("#仕入先#", "" & DataGridView_CarList.Item(12, I).Value)
            html_buf = html_buf.Replace("#仕入先住所#", "" & DataGridView_CarList.Item(23, I).Value)

            html_buf = html_buf.Replace("#年式#", "" & DataGridView_CarList.Item(7, I).Value)
            html_buf = html_buf.Replace("#型式#", "" & DataGridView_CarList.Item(6, I).Value)
            html_buf = html_buf.Replace("#車体番号#", "" & DataGridView_CarList.Item(20, I).Value)
            html_buf = html_buf.Replace("#仕入時登録番号#", "" & DataGridView_CarList.Item(21, I).Value)
            ' Phone and mobile are joined with ／; when both are missing, the cell shows only ／.
            html_buf = html_buf.Replace("#仕入先電話番号#", DataGridView_CarList.Item(24, I).Value & "／" & DataGridView_CarList.Item(25, I).Value)

            ' Prices and 粗利 use the same format; a negative 粗利 keeps its sign, so -15000 becomes
            ' -15,000.
            html_buf = html_buf.Replace("#仕入車体税込#", Format(Val("" & DataGridView_CarList.Item(14, I).Value), "#,###"))

            html_buf = html_buf.Replace("#売上車体税込#", Format(Val("" & DataGridView_CarList.Item(15, I).Value), "#,###"))
            html_buf = html_buf.Replace("#売上日#", "" & DataGridView_CarList.Item(8, I).Value)
            html_buf = html_buf.Replace("#売先#", "" & DataGridView_CarList.Item(9, I).Value)
            html_buf = html_buf.Replace("#売先住所#", "" & DataGridView_CarList.Item(26, I).Value)

            html_buf = html_buf.Replace("#粗利#", Format(Val("" & DataGridView_CarList.Item(16, I).Value), "#,###"))
            html_buf = html_buf.Replace("#売上時登録番号#", "" & DataGridView_CarList.Item(22, I).Value)
            html_buf = html_buf.Replace("#売先電話番号#", DataGridView_CarList.Item(27, I).Value & "／" & DataGridView_CarList.Item(28, I).Value)

            ' The totals use the unformatted cell values. Val stops at the first comma, so it
            ' could not read the separated text built above.
            sum_price1 += Val("" & DataGridView_CarList.Item(14, I).Value)
            sum_price2 += Val("" & DataGridView_CarList.Item(15, I).Value)
            sum_price3 += Val("" & DataGridView_CarList.Item(16, I).Value)

            out_strings += html_buf
            ProgressBar.Value = I
        Next
        '/////////////////////////////////////////////////////////////////////////データリストを作成

        Footer_buf = "合計台数：" & DataGridView_CarList.Rows.Count & _
                    "／仕入車体価格計(消費税込)：\" & Format(Val(sum_price1), "#,###") & _
                    "／売上車体価格計(消費税込)：\" & Format(Val(sum_price2), "#,###") & _
                    "／粗利計：\" & Format(Val(sum_price3), "#,###")
        'フッターに件数を表示
        Footer = Footer.Replace("#フッター#", Footer_buf)
        ' The footer's #フッター# has been replaced with the count and the three totals, formatted
        ' like the row amounts; for example, 粗利計 1500000 prints as 1,500,000.
        out_strings += Footer

        ' Only the dialog and file writing are inside this Try; an exception while building the
        ' string above is not caught in this method.
        Try
            ' ダイアログボックスの作成
            Dim newFile As New SaveFileDialog
            ' Same timestamped naming as the Excel export, with .htm.
            newFile.FileName = "レポート_" + Now.ToString("yyyy.MM.dd.HH.mm.ss") + ".htm"
            newFile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            newFile.Filter = "Webページ (*.htm)|*.htm|すべてのファイル(*.*)|*.*"
            newFile.Title = "保存先のファイルを選択してください"
            newFile.RestoreDirectory = True
            newFile.OverwritePrompt = True
            newFile.CheckPathExists = True

            'ダイアログを表示する
            If newFile.ShowDialog() = DialogResult.OK Then
                ' OKボタンがクリックされたとき、指定したファイルに書き込む
                Dim writer As New System.IO.StreamWriter(newFile.FileName, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                ' Written as Shift_JIS; append is False, so an existing file is replaced.
                writer.Write(out_strings)
                writer.Close()
                TextBox_Mesage.Text = newFile.FileName & "としてファイルを保存しました。" & "計" & DataGridView_CarList.Rows.Count & "台"
            Else
                'キャンセルされる
                TextBox_Mesage.Text = "ファイルの保存を中止しました。"
            End If

        Catch ex As Exception
            MsgBox("ファイルを保存できませんでした。")
            TextBox_Mesage.Text = "ファイルを保存できませんでした。"
        End Try
        ' Reset after save, cancel or failure.
        ProgressBar.Visible = False
        ProgressBar.Value = 0
    End Sub

    ''' <summary>
    ''' Ledger version of the HTML export. It follows the same flow as レポート出力_HTML with the 古物台帳
    ''' templates, leaves out the mileage, grade, price and 粗利 placeholders and keeps no totals.
    ''' </summary>
    Private Sub 古物台帳出力_HTML()
        '古物台帳
        TextBox_Mesage.Text = "ファイルを出力しています。"
        TextBox_Mesage.Refresh()
        ProgressBar.Visible = True
        ProgressBar.Value = 0
        ProgressBar.Maximum = DataGridView_CarList.Rows.Count - 1

        Dim Footer_buf As String
        Dim out_strings As String = ""
        Dim html_buf As String = ""
        ' These templates are expected to use the #name# placeholders replaced below; any other
        ' placeholder they contain appears in the output unchanged.
        Dim Header As String = My.Resources.雛形_古物台帳_Header
        Dim Contents As String = My.Resources.雛形_古物台帳_Contents
        Dim Footer As String = My.Resources.雛形_古物台帳_Footer
        'ヘッダーを作成//////////////////////////////////////////////////////////////////////////
        out_strings += Header
        '/////////////////////////////////////////////////////////////////////////ヘッダーを作成
        'データリストを作成//////////////////////////////////////////////////////////////////////
        For I = 0 To DataGridView_CarList.Rows.Count - 1
            html_buf = Contents
            html_buf = html_buf.Replace("#ID#", DataGridView_CarList.Item(1, I).Value)
            html_buf = html_buf.Replace("#車名#", "" & DataGridView_CarList.Item(4, I).Value)
            html_buf = html_buf.Replace("#色#", "" & DataGridView_CarList.Item(5, I).Value)

            ' This is the only field kept from the report's first group; 走行 and 点 are not filled
            ' here.
            html_buf = html_buf.Replace("#仕入時車検#", "" & DataGridView_CarList.Item(19, I).Value)

            html_buf = html_buf.Replace("#仕入日#", "" & DataGridView_CarList.Item(3, I).Value)
            html_buf = html_buf.Replace("#仕入先#", "" & DataGridView_CarList.Item(12, I).Value)
            html_buf = html_buf.Replace("#仕入先住所#", "" & DataGridView_CarList.Item(23, I).Value)

            html_buf = html_buf.Replace("#年式#", "" & DataGridView_CarList.Item(7, I).Value)
            html_buf = html_buf.Replace("#型式#", "" & DataGridView_CarList.Item(6, I).Value)
            html_buf = html_buf.Replace("#車体番号#", "" & DataGridView_CarList.Item(20, I).Value)
            html_buf = html_buf.Replace("#仕入時登録番号#", "" & DataGridView_CarList.Item(21, I).Value)
            html_buf = html_buf.Replace("#仕入先電話番号#", DataGridView_CarList.Item(24, I).Value & "／" & DataGridView_CarList.Item(25, I).Value)

            html_buf = html_buf.Replace("#売上日#", "" & DataGridView_CarList.Item(8, I).Value)
            html_buf = html_buf.Replace("#売先#", "" & DataGridView_CarList.Item(9, I).Value)
            html_buf = html_buf.Replace("#売先住所#", "" & DataGridView_CarList.Item(26, I).Value)

            html_buf = html_buf.Replace("#売上時登録番号#", "" & DataGridView_CarList.Item(22, I).Value)
            html_buf = html_buf.Replace("#売先電話番号#", DataGridView_CarList.Item(27, I).Value & "／" & DataGridView_CarList.Item(28, I).Value)

            out_strings += html_buf
            ProgressBar.Value = I
        Next
        '/////////////////////////////////////////////////////////////////////////データリストを作成

        Footer_buf = "合計台数：" & DataGridView_CarList.Rows.Count
        'フッターに件数を表示
        Footer = Footer.Replace("#フッター#", Footer_buf)
        ' The footer carries only the vehicle count, for example 合計台数：7.
        out_strings += Footer

        ' Same save flow as the report: a timestamped .htm default name, Shift_JIS text, and
        ' overwrite on OK.
        Try
            ' ダイアログボックスの作成
            Dim newFile As New SaveFileDialog
            newFile.FileName = "古物台帳_" + Now.ToString("yyyy.MM.dd.HH.mm.ss") + ".htm"
            newFile.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            newFile.Filter = "Webページ (*.htm)|*.htm|すべてのファイル(*.*)|*.*"
            newFile.Title = "保存先のファイルを選択してください"
            newFile.RestoreDirectory = True
            newFile.OverwritePrompt = True
            newFile.CheckPathExists = True

            'ダイアログを表示する
            If newFile.ShowDialog() = DialogResult.OK Then
                ' OKボタンがクリックされたとき、指定したファイルに書き込む
                Dim writer As New System.IO.StreamWriter(newFile.FileName, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                writer.Write(out_strings)
                writer.Close()
                TextBox_Mesage.Text = newFile.FileName & "としてファイルを保存しました。" & "計" & DataGridView_CarList.Rows.Count & "台"
            Else
                'キャンセルされる
                TextBox_Mesage.Text = "ファイルの保存を中止しました。"
            End If

        Catch ex As Exception
            MsgBox("ファイルを保存できませんでした。")
            TextBox_Mesage.Text = "ファイルを保存できませんでした。"
        End Try
        ' The bar is hidden again whatever the save outcome.
        ProgressBar.Visible = False
        ProgressBar.Value = 0
    End Sub
End Class
