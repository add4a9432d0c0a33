' Saves the car detail form back to the Jet database and wires up the form's helper buttons. A new
' record is saved by building one INSERT from every entry box. An existing record is saved only
' after the binding edit is ended and the bound row reports a change: an UPDATE keyed on the ID
' box runs, and the shown values are then copied into the owner list form's grid row at RowNo.
' Both save paths open their own connection, run one statement, show a message, set CloseSource to
' "Save" and close the form; on an exception they only show a message and the form stays open. The
' other handlers open customer and maintenance dialogs owned by this form, clear a supplier or
' buyer reference by setting its ID box to "0" (which the save paths write as NULL), or copy an
' amount between a cost box and a sales box and then call ReCalc_All.
Imports System.Data.OleDb
Imports JRO
Partial Public Class Form_CarDetail
    Inherits Form

    ''' <summary>
    ''' Builds a single INSERT statement as text from the current box contents and runs it. The
    ''' record is not read back afterwards, so the new row's ID is not known to this form.
    ''' </summary>
    Private Sub Save_NewRecord()

        Try
            ' The connection is made fresh for this one statement and is never shared with the
            ' bound DataTable that Save_ExistRecord uses.
            Dim mCon As OleDbConnection
            Dim sqlSTR As String = ""
            ' The database path is fixed relative to the executable, Data\販売管理.mdb under
            ' Application.StartupPath.
            mCon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
            ' The command is created from the connection before the SQL exists; CommandText is
            ' filled in only once the whole string is built.
            Dim cmd As OleDbCommand = mCon.CreateCommand()

            'INSERT文を作成
            sqlSTR = "INSERT INTO テーブル_自動車 "
            ' The column list holds 73 names, and the VALUES part below must supply exactly 73
            ' values in the same order. Adding, removing or moving a column here without the
            ' matching value shifts every later value into the wrong column, or makes the
            ' statement fail.
            sqlSTR += "("
            sqlSTR += "仕入先ID,"
            sqlSTR += "売先ID,"
            sqlSTR += "状況,"
            sqlSTR += "仕入日,"
            sqlSTR += "売上日,"
            sqlSTR += "車名,"
            sqlSTR += "色,"
            sqlSTR += "型式,"
            sqlSTR += "年式,"
            sqlSTR += "車検期限,"
            sqlSTR += "売上時車検期限,"
            sqlSTR += "納車日,"
            sqlSTR += "原動機の型式,"
            sqlSTR += "排気量,"
            sqlSTR += "長さ,"
            sqlSTR += "幅,"
            sqlSTR += "高さ,"
            sqlSTR += "車輌重量,"
            sqlSTR += "型式指定,"
            sqlSTR += "類別区分,"
            sqlSTR += "仕入時走行距離,"
            sqlSTR += "仕入時評価点,"
            sqlSTR += "仕入時車検期限,"
            sqlSTR += "仕入時登録番号,"
            sqlSTR += "車体番号,"
            sqlSTR += "仕入車体価格,"
            sqlSTR += "落札手数料,"
            sqlSTR += "陸送費,"
            sqlSTR += "仕入消費税率,"
            sqlSTR += "仕入自動車税,"
            sqlSTR += "仕入リサイクル税,"
            sqlSTR += "原価自動車税,"
            sqlSTR += "原価重量税,"
            sqlSTR += "原価自賠責保険料,"
            sqlSTR += "損失内容,"
            sqlSTR += "損失額,"
            sqlSTR += "プラス内容,"
            sqlSTR += "プラス額,"
            sqlSTR += "車検内容,"
            sqlSTR += "原価車検費用,"
            sqlSTR += "車体備考,"
            sqlSTR += "売上車体価格,"
            sqlSTR += "売上消費税率,"
            sqlSTR += "オプション,"
            sqlSTR += "オプション価格,"
            sqlSTR += "諸費用1項目名,"
            sqlSTR += "諸費用1,"
            sqlSTR += "諸費用2項目名,"
            sqlSTR += "諸費用2,"
            sqlSTR += "諸費用3項目名,"
            sqlSTR += "諸費用3,"
            sqlSTR += "諸費用4項目名,"
            sqlSTR += "諸費用4,"
            sqlSTR += "諸費用5項目名,"
            sqlSTR += "諸費用5,"
            sqlSTR += "諸費用6項目名,"
            sqlSTR += "諸費用6,"
            sqlSTR += "諸費用7項目名,"
            sqlSTR += "諸費用7,"
            sqlSTR += "諸費用8項目名,"
            sqlSTR += "諸費用8,"
            sqlSTR += "売上自動車税,"
            sqlSTR += "売上重量税,"
            sqlSTR += "売上自賠責保険料,"
            sqlSTR += "売上リサイクル税,"
            sqlSTR += "売上検査登録代,"
            sqlSTR += "売上車庫証紙代,"
            sqlSTR += "売上ナンバー代,"
            sqlSTR += "売上取得税,"
            sqlSTR += "売上他法定費用,"
            sqlSTR += "割引,"
            sqlSTR += "売上時走行距離,"
            sqlSTR += "売上時登録番号"

            sqlSTR += ") VALUES ("

            ' A supplier ID of "" or "0" is written as NULL and anything else is written as a
            ' quoted string. For example, the "0" left by the clear button gives NULL, and "12"
            ' gives '12'.
            If TextBox_仕入先ID.Text = "" Or TextBox_仕入先ID.Text = "0" Then
                sqlSTR += "NULL ,"
            Else
                sqlSTR += "'" & TextBox_仕入先ID.Text.Replace("'", "''") & "',"
            End If

            ' The buyer ID follows the same rule, so an unassigned buyer is stored as NULL rather
            ' than as the text 0.
            If TextBox_売先ID.Text = "" Or TextBox_売先ID.Text = "0" Then
                sqlSTR += "NULL ,"
            Else
                sqlSTR += "'" & TextBox_売先ID.Text.Replace("'", "''") & "',"
            End If

            ' The status is quoted even when it is empty, so an empty combo box is stored as an
            ' empty string, not NULL.
            sqlSTR += "'" & ComboBox_状況.Text.Replace("'", "''") & "',"

            ' Only the two dates 仕入日 and 売上日 turn an empty box into NULL. The other date-like
            ' boxes below, such as 車検期限 or 納車日, are always sent as quoted text, even when they are
            ' empty.
            If TextBox_仕入日.Text = "" Then
                sqlSTR += "NULL ,"
            Else
                sqlSTR += "'" & TextBox_仕入日.Text.Replace("'", "''") & "',"
            End If

            If TextBox_売上日.Text = "" Then
                sqlSTR += "NULL ,"
            Else
                sqlSTR += "'" & TextBox_売上日.Text.Replace("'", "''") & "',"
            End If

            ' From here on, every value is wrapped in single quotes. Doubling any quote inside the
            ' text keeps the literal closed, so the input a'b is sent as 'a''b'.
            sqlSTR += "'" & TextBox_車名.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_色.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_型式.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_年式.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_車検期限.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上時車検期限.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_納車日.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_原動機の型式.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_排気量.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_長さ.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_幅.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_高さ.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_車輌重量.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_型式指定.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_類別区分.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_仕入時走行距離.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_仕入時評価点.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_仕入時車検期限.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_仕入時登録番号.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_車体番号.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_仕入車体価格.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_落札手数料.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_陸送費.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_仕入消費税率.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_仕入自動車税.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_仕入リサイクル税.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_原価自動車税.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_原価重量税.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_原価自賠責保険料.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_損失内容.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_損失額.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_プラス内容.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_プラス額.Text.Replace("'", "''") & "',"
            ' The column 車検内容 takes its value from TextBox_原価車検内容; the box name and the column
            ' name differ here and in the UPDATE.
            sqlSTR += "'" & TextBox_原価車検内容.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_原価車検費用.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_車体備考.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上車体価格.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上消費税率.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_オプション.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_オプション価格.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用1項目名.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用1.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用2項目名.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用2.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用3項目名.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用3.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用4項目名.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用4.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用5項目名.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用5.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用6項目名.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用6.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用7項目名.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用7.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用8項目名.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_諸費用8.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上自動車税.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上重量税.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上自賠責保険料.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上リサイクル税.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上検査登録代.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上車庫証紙代.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上ナンバー代.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上取得税.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上他法定費用.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_割引.Text.Replace("'", "''") & "',"
            sqlSTR += "'" & TextBox_売上時走行距離.Text.Replace("'", "''") & "',"
            ' The last value has no trailing comma, so that the closing parenthesis added next
            ' forms a valid list.
            sqlSTR += "'" & TextBox_売上時登録番号.Text.Replace("'", "''") & "'"
            sqlSTR += ")"

            'SQL作成終了
            cmd.CommandText = sqlSTR

            'DB書き込み開始
            mCon.Open()

            'SQL実行
            cmd.ExecuteNonQuery()

            'DB書き込み終了
            mCon.Close()
            'DB接続設定開放
            cmd.Dispose()
            ' The command and the connection are disposed only on this success path, after the
            ' statement has run and the connection has been closed.
            mCon.Dispose()

            ' The success message appears before the form closes, so it is shown while the detail
            ' form is still open.
            MsgBox("新規作成された車両データを保存しました。")

            ' CloseSource is set before Close, so it already holds "Save" when the form begins to
            ' close.
            CloseSource = "Save"
            Me.Close()

        Catch ex As Exception
            ' Any exception raised in the Try lands here, whether from opening the database file
            ' or from running the statement. Only a fixed message is shown, CloseSource is left
            ' unchanged and the form stays open with the user's entries intact.
            MsgBox("新規車両データ保存SQLでエラー発生。")
        End Try
    End Sub
    ''' <summary>
    ''' Writes an edited existing record. EndEdit first commits pending edits into the bound
    ''' DataRow, and its RowState then decides the path. If the row is Modified, an UPDATE built
    ''' from the boxes runs, and the list form's grid row is refreshed. If it is Unchanged, only the
    ''' supplier and buyer columns of the grid are refreshed. In both cases the form then closes.
    ''' </summary>
    Private Sub Save_ExistRecord()
        'DataTableのデータがデータベースと連動
        Dim tbl As DataTable
        Dim drv As DataRow
        Dim bm As BindingManagerBase
        '修正完了する
        tbl = TextBox_ID.DataBindings("Text").DataSource
        bm = Me.BindingContext(tbl)
        ' Row 0 is taken as the record being edited. An empty table throws at this point, and
        ' because this is outside any Try, the exception is not caught in this method.
        drv = tbl.Rows(0)
        ' EndEdit pushes a value still being edited in a bound control into the DataTable.
        ' Without it the last change may be missing from the row, and RowState could still read
        ' Unchanged.
        EndEdit(bm, drv)

        ' Only Modified and Unchanged are handled. Any other RowState, such as Added or Detached,
        ' matches no Case: nothing is saved, no message appears and the form stays open.
        Select Case drv.RowState
            Case DataRowState.Modified

                Try
                    Dim mCon As OleDbConnection
                    Dim sqlSTR As String = ""
                    ' This uses the same fixed database path as Save_NewRecord, and a new
                    ' connection is opened just for the UPDATE.
                    mCon = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
                    Dim cmd As OleDbCommand = mCon.CreateCommand()

                    'UPDATE文作成
                    sqlSTR = "UPDATE テーブル_自動車 SET "

                    ' The NULL rules match the INSERT: an ID of "" or "0" and an empty date become
                    ' NULL, and every other value is a quoted string with its quotes doubled.
                    If TextBox_仕入先ID.Text = "" Or TextBox_仕入先ID.Text = "0" Then
                        sqlSTR += " 仕入先ID = NULL ,"
                    Else
                        sqlSTR += " 仕入先ID = '" & TextBox_仕入先ID.Text.Replace("'", "''") & "',"
                    End If

                    If TextBox_売先ID.Text = "" Or TextBox_売先ID.Text = "0" Then
                        sqlSTR += " 売先ID = NULL ,"
                    Else
                        sqlSTR += " 売先ID = '" & TextBox_売先ID.Text.Replace("'", "''") & "',"
                    End If

                    sqlSTR += " 状況 = '" & ComboBox_状況.Text.Replace("'", "''") & "',"

                    If TextBox_仕入日.Text = "" Then
                        sqlSTR += " 仕入日 = NULL ,"
                    Else
                        sqlSTR += " 仕入日 = '" & TextBox_仕入日.Text.Replace("'", "''") & "',"
                    End If

                    ' The SET list puts 売上日 after 年式 rather than right after 仕入日 as the INSERT
                    ' does. Order does not matter in SET, but each column name must still be
                    ' paired with the right box.
                    sqlSTR += " 車名 = '" & TextBox_車名.Text.Replace("'", "''") & "',"
                    sqlSTR += " 色 = '" & TextBox_色.Text.Replace("'", "''") & "',"
                    sqlSTR += " 型式 = '" & TextBox_型式.Text.Replace("'", "''") & "',"
                    sqlSTR += " 年式 = '" & TextBox_年式.Text.Replace("'", "''") & "',"

                    If TextBox_売上日.Text = "" Then
                        sqlSTR += " 売上日 = NULL ,"
                    Else
                        sqlSTR += " 売上日 = '" & TextBox_売上日.Text.Replace("'", "''") & "',"
                    End If

                    sqlSTR += " 車検期限 = '" & TextBox_車検期限.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上時車検期限 = '" & TextBox_売上時車検期限.Text.Replace("'", "''") & "',"
                    sqlSTR += " 納車日 = '" & TextBox_納車日.Text.Replace("'", "''") & "',"
                    sqlSTR += " 原動機の型式 = '" & TextBox_原動機の型式.Text.Replace("'", "''") & "',"
                    sqlSTR += " 排気量 = '" & TextBox_排気量.Text.Replace("'", "''") & "',"
                    sqlSTR += " 長さ = '" & TextBox_長さ.Text.Replace("'", "''") & "',"
                    sqlSTR += " 幅 = '" & TextBox_幅.Text.Replace("'", "''") & "',"
                    sqlSTR += " 高さ = '" & TextBox_高さ.Text.Replace("'", "''") & "',"
                    sqlSTR += " 車輌重量 = '" & TextBox_車輌重量.Text.Replace("'", "''") & "',"
                    sqlSTR += " 型式指定 = '" & TextBox_型式指定.Text.Replace("'", "''") & "',"
                    sqlSTR += " 類別区分 = '" & TextBox_類別区分.Text.Replace("'", "''") & "',"
                    sqlSTR += " 仕入時走行距離 = '" & TextBox_仕入時走行距離.Text.Replace("'", "''") & "',"
                    sqlSTR += " 仕入時評価点 = '" & TextBox_仕入時評価点.Text.Replace("'", "''") & "',"
                    sqlSTR += " 仕入時車検期限 = '" & TextBox_仕入時車検期限.Text.Replace("'", "''") & "',"
                    sqlSTR += " 仕入時登録番号 = '" & TextBox_仕入時登録番号.Text.Replace("'", "''") & "',"
                    sqlSTR += " 車体番号 = '" & TextBox_車体番号.Text.Replace("'", "''") & "',"
                    sqlSTR += " 仕入車体価格 = '" & TextBox_仕入車体価格.Text.Replace("'", "''") & "',"
                    sqlSTR += " 落札手数料 = '" & TextBox_落札手数料.Text.Replace("'", "''") & "',"
                    sqlSTR += " 陸送費 = '" & TextBox_陸送費.Text.Replace("'", "''") & "',"
                    sqlSTR += " 仕入消費税率 = '" & TextBox_仕入消費税率.Text.Replace("'", "''") & "',"
                    sqlSTR += " 仕入自動車税 = '" & TextBox_仕入自動車税.Text.Replace("'", "''") & "',"
                    sqlSTR += " 仕入リサイクル税 = '" & TextBox_仕入リサイクル税.Text.Replace("'", "''") & "',"
                    sqlSTR += " 原価自動車税 = '" & TextBox_原価自動車税.Text.Replace("'", "''") & "',"
                    sqlSTR += " 原価重量税 = '" & TextBox_原価重量税.Text.Replace("'", "''") & "',"
                    sqlSTR += " 原価自賠責保険料 = '" & TextBox_原価自賠責保険料.Text.Replace("'", "''") & "',"
                    sqlSTR += " 損失内容 = '" & TextBox_損失内容.Text.Replace("'", "''") & "',"
                    sqlSTR += " 損失額 = '" & TextBox_損失額.Text.Replace("'", "''") & "',"
                    sqlSTR += " プラス内容 = '" & TextBox_プラス内容.Text.Replace("'", "''") & "',"
                    sqlSTR += " プラス額 = '" & TextBox_プラス額.Text.Replace("'", "''") & "',"
                    ' As in the INSERT, the column 車検内容 is filled from TextBox_原価車検内容.
                    sqlSTR += " 車検内容 = '" & TextBox_原価車検内容.Text.Replace("'", "''") & "',"
                    sqlSTR += " 原価車検費用 = '" & TextBox_原価車検費用.Text.Replace("'", "''") & "',"
                    sqlSTR += " 車体備考 = '" & TextBox_車体備考.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上車体価格 = '" & TextBox_売上車体価格.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上消費税率 = '" & TextBox_売上消費税率.Text.Replace("'", "''") & "',"
                    sqlSTR += " オプション = '" & TextBox_オプション.Text.Replace("'", "''") & "',"
                    sqlSTR += " オプション価格 = '" & TextBox_オプション価格.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用1項目名 = '" & TextBox_諸費用1項目名.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用1 = '" & TextBox_諸費用1.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用2項目名 = '" & TextBox_諸費用2項目名.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用2 = '" & TextBox_諸費用2.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用3項目名 = '" & TextBox_諸費用3項目名.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用3 = '" & TextBox_諸費用3.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用4項目名 = '" & TextBox_諸費用4項目名.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用4 = '" & TextBox_諸費用4.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用5項目名 = '" & TextBox_諸費用5項目名.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用5 = '" & TextBox_諸費用5.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用6項目名 = '" & TextBox_諸費用6項目名.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用6 = '" & TextBox_諸費用6.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用7項目名 = '" & TextBox_諸費用7項目名.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用7 = '" & TextBox_諸費用7.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用8項目名 = '" & TextBox_諸費用8項目名.Text.Replace("'", "''") & "',"
                    sqlSTR += " 諸費用8 = '" & TextBox_諸費用8.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上自動車税 = '" & TextBox_売上自動車税.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上重量税 = '" & TextBox_売上重量税.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上自賠責保険料 = '" & TextBox_売上自賠責保険料.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上リサイクル税 = '" & TextBox_売上リサイクル税.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上検査登録代 = '" & TextBox_売上検査登録代.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上車庫証紙代 = '" & TextBox_売上車庫証紙代.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上ナンバー代 = '" & TextBox_売上ナンバー代.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上取得税 = '" & TextBox_売上取得税.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上他法定費用 = '" & TextBox_売上他法定費用.Text.Replace("'", "''") & "',"
                    sqlSTR += " 割引 = '" & TextBox_割引.Text.Replace("'", "''") & "',"
                    sqlSTR += " 売上時走行距離 = '" & TextBox_売上時走行距離.Text.Replace("'", "''") & "',"
                    ' The last assignment has no trailing comma, because WHERE follows directly.
                    sqlSTR += " 売上時登録番号 = '" & TextBox_売上時登録番号.Text.Replace("'", "''") & "'"

                    sqlSTR += " WHERE "
                    ' The ID is placed into the SQL without quotes, so the statement relies on the
                    ' ID box holding plain digits. The condition matches the single record this
                    ' form shows.
                    sqlSTR += " ID = " & TextBox_ID.Text

                    'SQL作成終了
                    cmd.CommandText = sqlSTR

                    'DB書き込み開始
                    mCon.Open()

                    'SQL実行
                    cmd.ExecuteNonQuery()

                    'DB書き込み終了
                    mCon.Close()
                    'DB接続設定開放
                    cmd.Dispose()
                    ' The command and the connection are disposed only when everything above has
                    ' succeeded.
                    mCon.Dispose()

                    MsgBox("車両データを更新しました。")

                    ' Me.Owner is assumed to be a Form_CarList, and RowNo is assumed to be the
                    ' index of this car's row in its grid. From here on, fixed column indexes 2 to
                    ' 28 are filled from the boxes; the two price columns are computed as body
                    ' price times (rate + 100) / 100, so 1000000 at 10 gives 1100000. Any
                    ' exception here, for example CInt on an empty price box, reaches the Catch
                    ' below after the UPDATE has already run, so the error message then appears
                    ' although the row was written.
                    Dim mf As Form_CarList = Me.Owner

                    '状況
                    mf.DataGridView_CarList.Item(2, CInt(RowNo)).Value = ComboBox_状況.Text
                    '仕入日 (the column holds dates: an empty box is written as no date)
                    mf.DataGridView_CarList.Item(3, CInt(RowNo)).Value = If(TextBox_仕入日.Text = "", CObj(DBNull.Value), TextBox_仕入日.Text)
                    '車両
                    mf.DataGridView_CarList.Item(4, CInt(RowNo)).Value = TextBox_車名.Text
                    '色
                    mf.DataGridView_CarList.Item(5, CInt(RowNo)).Value = TextBox_色.Text
                    '型式
                    mf.DataGridView_CarList.Item(6, CInt(RowNo)).Value = TextBox_型式.Text
                    '年式
                    mf.DataGridView_CarList.Item(7, CInt(RowNo)).Value = TextBox_年式.Text
                    '売上日
                    mf.DataGridView_CarList.Item(8, CInt(RowNo)).Value = If(TextBox_売上日.Text = "", CObj(DBNull.Value), TextBox_売上日.Text)
                    '売先
                    mf.DataGridView_CarList.Item(9, CInt(RowNo)).Value = TextBox_売先.Text
                    ' Column 10 receives the Tag of the buyer name box alongside the name in
                    ' column 9. After the buyer clear button, that Tag is the empty string.
                    mf.DataGridView_CarList.Item(10, CInt(RowNo)).Value = TextBox_売先.Tag
                    '車検期限
                    mf.DataGridView_CarList.Item(11, CInt(RowNo)).Value = TextBox_車検期限.Text
                    '仕入先
                    mf.DataGridView_CarList.Item(12, CInt(RowNo)).Value = TextBox_仕入先.Text
                    ' Column 13 pairs the supplier box's Tag with the name in column 12, in the
                    ' same way as columns 9 and 10 for the buyer.
                    mf.DataGridView_CarList.Item(13, CInt(RowNo)).Value = TextBox_仕入先.Tag
                    '仕入価格 車体*(1+消費税)
                    mf.DataGridView_CarList.Item(14, CInt(RowNo)).Value = CInt(TextBox_仕入車体価格.Text) * ((CInt(TextBox_仕入消費税率.Text) + 100) / 100)
                    '売上価格
                    mf.DataGridView_CarList.Item(15, CInt(RowNo)).Value = CInt(TextBox_売上車体価格.Text) * ((CInt(TextBox_売上消費税率.Text) + 100) / 100)
                    '粗利概算
                    mf.DataGridView_CarList.Item(16, CInt(RowNo)).Value = TextBox_粗利概算.Text
                    '仕入時走行距離
                    mf.DataGridView_CarList.Item(17, CInt(RowNo)).Value = TextBox_仕入時走行距離.Text
                    '仕入時評価点
                    mf.DataGridView_CarList.Item(18, CInt(RowNo)).Value = TextBox_仕入時評価点.Text
                    '仕入時車検期限
                    mf.DataGridView_CarList.Item(19, CInt(RowNo)).Value = TextBox_仕入時車検期限.Text
                    '車体番号
                    mf.DataGridView_CarList.Item(20, CInt(RowNo)).Value = TextBox_車体番号.Text
                    '仕入時登録番号
                    mf.DataGridView_CarList.Item(21, CInt(RowNo)).Value = TextBox_仕入時登録番号.Text
                    '売上時登録番号
                    mf.DataGridView_CarList.Item(22, CInt(RowNo)).Value = TextBox_売上時登録番号.Text
                    '仕入先住所
                    mf.DataGridView_CarList.Item(23, CInt(RowNo)).Value = TextBox_仕入住所.Text
                    '仕入先電話番号
                    mf.DataGridView_CarList.Item(24, CInt(RowNo)).Value = TextBox_仕入電話番号.Text
                    '仕入先携帯電話
                    mf.DataGridView_CarList.Item(25, CInt(RowNo)).Value = TextBox_仕入携帯電話.Text
                    '売先住所
                    mf.DataGridView_CarList.Item(26, CInt(RowNo)).Value = TextBox_売先住所.Text
                    '売先電話番号
                    mf.DataGridView_CarList.Item(27, CInt(RowNo)).Value = TextBox_売先電話番号.Text
                    '売先携帯電話
                    mf.DataGridView_CarList.Item(28, CInt(RowNo)).Value = TextBox_売先携帯電話.Text

                    ' This is reached only when the UPDATE and every grid assignment succeeded, so
                    ' a failure anywhere above leaves the form open.
                    CloseSource = "Save"
                    Me.Close()
                Catch ex As Exception
                    ' The same message is shown whether the failure came from the database or from
                    ' the later grid refresh, and the connection is not disposed on this path.
                    MsgBox("既存車両データ更新SQLでエラー発生。")
                End Try


                'Modifiedの場合終了
            Case DataRowState.Unchanged
                ' With no bound value changed, no SQL runs, but the form still closes as a save.
                MsgBox("車両データは変更されていません。")
                ' The supplier and buyer columns are refreshed even here. Their name, Tag, address
                ' and phone boxes may differ from what the grid shows while the bound row still
                ' reports Unchanged.
                Dim mf As Form_CarList = Me.Owner
                '売先
                mf.DataGridView_CarList.Item(9, CInt(RowNo)).Value = TextBox_売先.Text
                ' The Tag is copied as an object, so after a clear the grid cell receives the
                ' empty string set by the clear button.
                mf.DataGridView_CarList.Item(10, CInt(RowNo)).Value = TextBox_売先.Tag
                '仕入先
                mf.DataGridView_CarList.Item(12, CInt(RowNo)).Value = TextBox_仕入先.Text
                mf.DataGridView_CarList.Item(13, CInt(RowNo)).Value = TextBox_仕入先.Tag
                '仕入先住所
                mf.DataGridView_CarList.Item(23, CInt(RowNo)).Value = TextBox_仕入住所.Text
                '仕入先電話番号
                mf.DataGridView_CarList.Item(24, CInt(RowNo)).Value = TextBox_仕入電話番号.Text
                '仕入先携帯電話
                mf.DataGridView_CarList.Item(25, CInt(RowNo)).Value = TextBox_仕入携帯電話.Text
                '売先住所
                mf.DataGridView_CarList.Item(26, CInt(RowNo)).Value = TextBox_売先住所.Text
                '売先電話番号
                mf.DataGridView_CarList.Item(27, CInt(RowNo)).Value = TextBox_売先電話番号.Text
                '売先携帯電話
                mf.DataGridView_CarList.Item(28, CInt(RowNo)).Value = TextBox_売先携帯電話.Text
                ' CloseSource is set to "Save" on this path too, even though nothing was written
                ' to the database.
                CloseSource = "Save"
                Me.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Opens the maintenance detail form modally, owned by this form, passing "New" and 0 to its
    ''' own ShowDialog overload.
    ''' </summary>
    Private Sub Button_新規修理_Click(sender As Object, e As EventArgs) Handles Button_新規修理.Click
        Dim frm As Form_MaintenanceDetail
        frm = New Form_MaintenanceDetail()
        frm.ShowInTaskbar = False
        frm.ShowDialog(Me, "New", 0)
    End Sub
    ''' <summary>
    ''' The maintenance list is opened with this car's ID text, so its content depends on the ID box
    ''' having been filled in.
    ''' </summary>
    Private Sub Button_修理一覧_Click(sender As Object, e As EventArgs) Handles Button_修理リスト.Click
        Dim frm As Form_MaintenanceList
        frm = New Form_MaintenanceList()
        frm.ShowInTaskbar = False
        frm.ShowDialog(Me, TextBox_ID.Text)
    End Sub
    ''' <summary>
    ''' The customer list opens in "Buy" mode, owned by this form; the buyer button below opens the
    ''' same form with "Sell".
    ''' </summary>
    Private Sub Button_仕入先一覧_Click(sender As Object, e As EventArgs) Handles Button_仕入先一覧.Click
        Dim frm As Form_CustomerList
        frm = New Form_CustomerList()
        frm.ShowInTaskbar = False
        frm.ShowDialog(Me, "Buy")
    End Sub
    ''' <summary>
    ''' This differs from the supplier list handler only in the mode string "Sell".
    ''' </summary>
    Private Sub Button_売先一覧_Click(sender As Object, e As EventArgs) Handles Button_売先一覧.Click
        Dim frm As Form_CustomerList
        frm = New Form_CustomerList()
        frm.ShowInTaskbar = False
        frm.ShowDialog(Me, "Sell")
    End Sub
    ''' <summary>
    ''' A new-customer dialog gets "New", "0" and "New_Buy"; the buyer version differs only in the
    ''' last argument.
    ''' </summary>
    Private Sub Button_新規仕入先_Click(sender As Object, e As EventArgs) Handles Button_新規仕入先.Click
        Dim frm As Form_CustomerDetail
        frm = New Form_CustomerDetail()
        frm.ShowInTaskbar = False
        frm.ShowDialog(Me, "New", "0", "New_Buy")
    End Sub
    ''' <summary>
    ''' This matches the new-supplier handler except for the last argument, "New_Sell".
    ''' </summary>
    Private Sub Button_新規売先_Click(sender As Object, e As EventArgs) Handles Button_新規売先.Click
        Dim frm As Form_CustomerDetail
        frm = New Form_CustomerDetail()
        frm.ShowInTaskbar = False
        frm.ShowDialog(Me, "New", "0", "New_Sell")
    End Sub
    ''' <summary>
    ''' The current supplier ID text is passed as it stands, so after a clear this dialog is opened
    ''' with "0". That case cannot arise from the button here, because the clear handler disables
    ''' it.
    ''' </summary>
    Private Sub Button_仕入先詳細_Click(sender As Object, e As EventArgs) Handles Button_仕入先詳細.Click
        Dim frm As Form_CustomerDetail
        frm = New Form_CustomerDetail()
        frm.ShowInTaskbar = False
        frm.ShowDialog(Me, TextBox_仕入先ID.Text, "0", "Edit_Buy")
    End Sub
    ''' <summary>
    ''' This is the buyer counterpart of the supplier detail button, using the buyer ID box and
    ''' "Edit_Sell".
    ''' </summary>
    Private Sub Button_売先詳細_Click(sender As Object, e As EventArgs) Handles Button_売先詳細.Click
        Dim frm As Form_CustomerDetail
        frm = New Form_CustomerDetail()
        frm.ShowInTaskbar = False
        frm.ShowDialog(Me, TextBox_売先ID.Text, "0", "Edit_Sell")
    End Sub
    ''' <summary>
    ''' Clears the supplier reference only in the form's boxes. Nothing is written until a save,
    ''' which then stores the supplier ID as NULL.
    ''' </summary>
    Private Sub Button_仕入先クリア_Click(sender As Object, e As EventArgs) Handles Button_仕入先クリア.Click
        Dim i As MsgBoxResult
        ' DefaultButton2 makes No the default, so pressing Enter on the prompt leaves the
        ' reference in place.
        i = MsgBox("仕入先の参照をクリアしてよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
        If i = vbYes Then
            ' "0" rather than an empty string is used for a cleared reference; both save paths
            ' treat "0" the same as empty and write NULL.
            TextBox_仕入先ID.Text = "0"
            TextBox_仕入先.Text = ""
            TextBox_仕入先.Tag = ""
            TextBox_仕入住所.Text = ""
            TextBox_仕入電話番号.Text = ""
            TextBox_仕入携帯電話.Text = ""
            ' With no supplier referenced, the clear and detail buttons are disabled so that they
            ' cannot act on the placeholder "0".
            Button_仕入先クリア.Enabled = False
            Button_仕入先詳細.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' This mirrors the supplier clear, acting on the buyer ID, name, Tag, address and phone boxes
    ''' and the buyer buttons.
    ''' </summary>
    Private Sub Button_売先クリア_Click(sender As Object, e As EventArgs) Handles Button_売先クリア.Click
        Dim i As MsgBoxResult
        i = MsgBox("売先の参照をクリアしてよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
        If i = vbYes Then
            TextBox_売先ID.Text = "0"
            TextBox_売先.Text = ""
            TextBox_売先.Tag = ""
            TextBox_売先住所.Text = ""
            TextBox_売先電話番号.Text = ""
            TextBox_売先携帯電話.Text = ""
            Button_売先クリア.Enabled = False
            Button_売先詳細.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Copies the cost-side automobile tax into the sales-side box. The opposite button below
    ''' copies the other way.
    ''' </summary>
    Private Sub Button_売上自動車税ペースト_Click(sender As Object, e As EventArgs) Handles Button_売上自動車税ペースト.Click
        TextBox_売上自動車税.Text = TextBox_原価自動車税.Text
        ' ReCalc_All runs after the copy, so whatever it derives uses the new amount, and focus
        ' then returns to the box that changed.
        ReCalc_All()
        TextBox_売上自動車税.Focus()
    End Sub
    ''' <summary>
    ''' This is the reverse copy, from the sales-side automobile tax into the cost-side box,
    ''' followed by the same recalculation.
    ''' </summary>
    Private Sub Button_原価自動車税ペースト_Click(sender As Object, e As EventArgs) Handles Button_原価自動車税ペースト.Click
        TextBox_原価自動車税.Text = TextBox_売上自動車税.Text
        ReCalc_All()
        TextBox_原価自動車税.Focus()
    End Sub
    ''' <summary>
    ''' The same copy-then-recalculate pattern applies to the weight tax, here from cost to sales.
    ''' </summary>
    Private Sub Button_売上重量税ペースト_Click(sender As Object, e As EventArgs) Handles Button_売上重量税ペースト.Click
        TextBox_売上重量税.Text = TextBox_原価重量税.Text
        ReCalc_All()
        TextBox_売上重量税.Focus()
    End Sub
    ''' <summary>
    ''' The weight tax is copied from sales to cost, then ReCalc_All runs.
    ''' </summary>
    Private Sub Button_原価重量税ペースト_Click(sender As Object, e As EventArgs) Handles Button_原価重量税ペースト.Click
        TextBox_原価重量税.Text = TextBox_売上重量税.Text
        ReCalc_All()
        TextBox_原価重量税.Focus()
    End Sub
    ''' <summary>
    ''' The liability insurance amount is copied from cost to sales, followed by ReCalc_All.
    ''' </summary>
    Private Sub Button_売上自賠責保険料ペースト_Click(sender As Object, e As EventArgs) Handles Button_売上自賠責保険料ペースト.Click
        TextBox_売上自賠責保険料.Text = TextBox_原価自賠責保険料.Text
        ReCalc_All()
        TextBox_売上自賠責保険料.Focus()
    End Sub
    ''' <summary>
    ''' The liability insurance amount is copied from sales to cost, then everything is recalculated
    ''' and focus returns to the cost box.
    ''' </summary>
    Private Sub Button_原価自賠責保険料ペースト_Click(sender As Object, e As EventArgs) Handles Button_原価自賠責保険料ペースト.Click
        TextBox_原価自賠責保険料.Text = TextBox_売上自賠責保険料.Text
        ReCalc_All()
        TextBox_原価自賠責保険料.Focus()
    End Sub
End Class
