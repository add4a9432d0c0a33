' Loads one car, with its supplier and buyer customers, into a DataTable and binds the form's
' boxes to that table, then decides how the form may close, delete the car or save it.
' Form_CarDetail_Edit fills and binds the table by CarID; FormClosing_Handler later fetches the
' same table back through TextBox_ID's binding and uses EndEdit to find unsaved edits. CloseSource
' is the shared state: the delete and load-error paths set it before Me.Close so the closing
' handler returns without asking. A TextBox_ID text of "New" marks a record not yet stored, which
' changes the close, delete and save paths. Saving a new record while Form_Main.RegistState is
' false first counts the stored cars and refuses once there are ten.
Partial Public Class Form_CarDetail
    Inherits System.Windows.Forms.Form

#Region "既存車両データの読み込み"

    ''' <summary>
    ''' Fetches the car whose ID is CarID, binds its columns to the boxes in three groups, copies
    ''' supplier and buyer details into unbound boxes, and finishes with ReCalc_All. A failure in
    ''' one binding group or one customer copy only shows its own message, and loading goes on;
    ''' anything reaching the outer Catch closes the form marked as an error.
    ''' </summary>
    Private Sub Form_CarDetail_Edit()
        Try

            Dim Cn As System.Data.OleDb.OleDbConnection
            Dim Cm As System.Data.OleDb.OleDbCommand
            Dim Da As System.Data.OleDb.OleDbDataAdapter
            Dim Dt As DataTable
            Dim Sql As String = ""

            ' The Jet provider opens the database file in the Data folder next to the executable;
            ' the connection is never opened here because Fill opens a closed connection itself
            ' and closes it again afterwards.
            Cn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
            Cm = Cn.CreateCommand()
            Da = New System.Data.OleDb.OleDbDataAdapter(Cm)
            Dt = New DataTable

            ' The customer table is joined twice under two aliases, and each alias's columns get
            ' their own prefixed names, so supplier and buyer details sit side by side in the
            ' single result row.
            Sql &= "SELECT "
            Sql &= "テーブル_自動車.仕入先ID, "
            Sql &= "テーブル_顧客_仕入先.名称 AS 仕入先, "
            Sql &= "テーブル_顧客_仕入先.フリガナ AS 仕入フリガナ, "
            Sql &= "テーブル_顧客_仕入先.住所 AS 仕入住所, "
            Sql &= "テーブル_顧客_仕入先.電話番号 AS 仕入電話番号, "
            Sql &= "テーブル_顧客_仕入先.携帯電話 AS 仕入携帯電話, "

            Sql &= "テーブル_自動車.売先ID, "
            Sql &= "テーブル_顧客_売先.名称 AS 売先, "
            Sql &= "テーブル_顧客_売先.フリガナ AS 売先フリガナ, "
            Sql &= "テーブル_顧客_売先.住所 AS 売先住所, "
            Sql &= "テーブル_顧客_売先.電話番号 AS 売先電話番号, "
            Sql &= "テーブル_顧客_売先.携帯電話 AS 売先携帯電話, "

            Sql &= "テーブル_自動車.ID, "
            Sql &= "テーブル_自動車.状況, "
            Sql &= "テーブル_自動車.仕入日, "
            Sql &= "テーブル_自動車.車名, "
            Sql &= "テーブル_自動車.色, "
            Sql &= "テーブル_自動車.型式, "
            Sql &= "テーブル_自動車.年式, "
            Sql &= "テーブル_自動車.売上日, "
            Sql &= "テーブル_自動車.車検期限, "
            Sql &= "テーブル_自動車.売上時車検期限, "
            Sql &= "テーブル_自動車.納車日, "
            Sql &= "テーブル_自動車.原動機の型式, "
            Sql &= "テーブル_自動車.排気量, "
            Sql &= "テーブル_自動車.長さ, "
            Sql &= "テーブル_自動車.幅, "
            Sql &= "テーブル_自動車.高さ, "
            Sql &= "テーブル_自動車.車輌重量, "
            Sql &= "テーブル_自動車.型式指定, "
            Sql &= "テーブル_自動車.類別区分, "
            Sql &= "テーブル_自動車.仕入時走行距離, "
            Sql &= "テーブル_自動車.仕入時評価点, "
            Sql &= "テーブル_自動車.仕入時車検期限, "
            Sql &= "テーブル_自動車.仕入時登録番号, "
            Sql &= "テーブル_自動車.車体番号, "
            Sql &= "テーブル_自動車.仕入車体価格, "
            Sql &= "テーブル_自動車.落札手数料, "
            Sql &= "テーブル_自動車.陸送費, "
            Sql &= "テーブル_自動車.仕入消費税率, "
            Sql &= "テーブル_自動車.仕入自動車税, "
            Sql &= "テーブル_自動車.仕入リサイクル税, "
            Sql &= "テーブル_自動車.原価自動車税, "
            Sql &= "テーブル_自動車.原価重量税, "
            Sql &= "テーブル_自動車.原価自賠責保険料, "
            Sql &= "テーブル_自動車.損失内容, "
            Sql &= "テーブル_自動車.損失額, "
            Sql &= "テーブル_自動車.プラス内容, "
            Sql &= "テーブル_自動車.プラス額, "
            Sql &= "テーブル_自動車.車検内容, "
            Sql &= "テーブル_自動車.原価車検費用, "
            Sql &= "テーブル_自動車.車体備考, "
            Sql &= "テーブル_自動車.売上車体価格, "
            Sql &= "テーブル_自動車.売上消費税率, "
            Sql &= "テーブル_自動車.オプション, "
            Sql &= "テーブル_自動車.オプション価格, "
            Sql &= "テーブル_自動車.諸費用1項目名, "
            Sql &= "テーブル_自動車.諸費用1, "
            Sql &= "テーブル_自動車.諸費用2項目名, "
            Sql &= "テーブル_自動車.諸費用2, "
            Sql &= "テーブル_自動車.諸費用3項目名, "
            Sql &= "テーブル_自動車.諸費用3, "
            Sql &= "テーブル_自動車.諸費用4項目名, "
            Sql &= "テーブル_自動車.諸費用4, "
            Sql &= "テーブル_自動車.諸費用5項目名, "
            Sql &= "テーブル_自動車.諸費用5, "
            Sql &= "テーブル_自動車.諸費用6項目名, "
            Sql &= "テーブル_自動車.諸費用6, "
            Sql &= "テーブル_自動車.諸費用7項目名, "
            Sql &= "テーブル_自動車.諸費用7, "
            Sql &= "テーブル_自動車.諸費用8項目名, "
            Sql &= "テーブル_自動車.諸費用8, "
            Sql &= "テーブル_自動車.売上自動車税, "
            Sql &= "テーブル_自動車.売上重量税, "
            Sql &= "テーブル_自動車.売上自賠責保険料, "
            Sql &= "テーブル_自動車.売上リサイクル税, "
            Sql &= "テーブル_自動車.売上検査登録代, "
            Sql &= "テーブル_自動車.売上車庫証紙代, "
            Sql &= "テーブル_自動車.売上ナンバー代, "
            Sql &= "テーブル_自動車.売上取得税, "
            Sql &= "テーブル_自動車.売上他法定費用, "
            Sql &= "テーブル_自動車.割引, "
            Sql &= "テーブル_自動車.売上時走行距離, "
            Sql &= "テーブル_自動車.売上時登録番号"

            Sql &= " FROM "
            ' Jet needs the first join wrapped in parentheses before a second join can follow.
            ' LEFT JOIN keeps the car even when 仕入先ID or 売先ID is empty or names no customer; the
            ' customer columns then come back as DBNull.
            Sql &= "(テーブル_自動車"
            Sql &= " LEFT JOIN "
            Sql &= "テーブル_顧客 AS テーブル_顧客_仕入先 ON テーブル_自動車.仕入先ID = テーブル_顧客_仕入先.ID)"
            Sql &= " LEFT JOIN "
            Sql &= "テーブル_顧客 AS テーブル_顧客_売先 ON テーブル_自動車.売先ID = テーブル_顧客_売先.ID"
            Sql &= " WHERE テーブル_自動車.ID = ?"

            Cm.CommandText = Sql
            ' OleDb placeholders are positional, so the name "?" plays no part; the single value
            ' fills the single placeholder in the WHERE clause.
            Cm.Parameters.AddWithValue("?", CarID)
            Da.Fill(Dt)

            ' With formatting enabled and "d", the date shows in the culture's short date form
            ' without a time part, and OnValidation writes an edited box back to the row when the
            ' box validates. Each of the three groups has its own Try, so a failure in one still
            ' lets the later groups bind, though boxes after the failing line in that group stay
            ' unbound.
            Try
                '日付型はデータバインする際に書式を指定しないと表示されない。
                TextBox_仕入日.DataBindings.Add("Text", Dt, "仕入日", True, DataSourceUpdateMode.OnValidation, "", "d")
                TextBox_売上日.DataBindings.Add("Text", Dt, "売上日", True, DataSourceUpdateMode.OnValidation, "", "d")

            Catch ex As Exception
                MsgBox("車両データ（日付型）のデータバインドでエラー発生。")
            End Try

            Try

                ' These bindings have no format string, so each box shows the column's default
                ' text, and EndEdit compares against that same unformatted text.
                TextBox_ID.DataBindings.Add("Text", Dt, "ID")
                TextBox_車名.DataBindings.Add("Text", Dt, "車名")
                ComboBox_状況.DataBindings.Add("Text", Dt, "状況")
                TextBox_色.DataBindings.Add("Text", Dt, "色")
                TextBox_型式.DataBindings.Add("Text", Dt, "型式")
                TextBox_年式.DataBindings.Add("Text", Dt, "年式")
                TextBox_車検期限.DataBindings.Add("Text", Dt, "車検期限")
                TextBox_売上時車検期限.DataBindings.Add("Text", Dt, "売上時車検期限")
                TextBox_納車日.DataBindings.Add("Text", Dt, "納車日")
                TextBox_原動機の型式.DataBindings.Add("Text", Dt, "原動機の型式")
                TextBox_排気量.DataBindings.Add("Text", Dt, "排気量")
                TextBox_長さ.DataBindings.Add("Text", Dt, "長さ")
                TextBox_幅.DataBindings.Add("Text", Dt, "幅")
                TextBox_高さ.DataBindings.Add("Text", Dt, "高さ")
                TextBox_車輌重量.DataBindings.Add("Text", Dt, "車輌重量")
                TextBox_型式指定.DataBindings.Add("Text", Dt, "型式指定")
                TextBox_類別区分.DataBindings.Add("Text", Dt, "類別区分")
                TextBox_仕入時走行距離.DataBindings.Add("Text", Dt, "仕入時走行距離")
                TextBox_仕入時評価点.DataBindings.Add("Text", Dt, "仕入時評価点")
                TextBox_仕入時車検期限.DataBindings.Add("Text", Dt, "仕入時車検期限")
                TextBox_仕入時登録番号.DataBindings.Add("Text", Dt, "仕入時登録番号")
                TextBox_車体番号.DataBindings.Add("Text", Dt, "車体番号")
                TextBox_損失内容.DataBindings.Add("Text", Dt, "損失内容")
                TextBox_プラス内容.DataBindings.Add("Text", Dt, "プラス内容")
                TextBox_原価車検内容.DataBindings.Add("Text", Dt, "車検内容")
                TextBox_車体備考.DataBindings.Add("Text", Dt, "車体備考")
                TextBox_オプション.DataBindings.Add("Text", Dt, "オプション")
                TextBox_諸費用1項目名.DataBindings.Add("Text", Dt, "諸費用1項目名")
                TextBox_諸費用2項目名.DataBindings.Add("Text", Dt, "諸費用2項目名")
                TextBox_諸費用3項目名.DataBindings.Add("Text", Dt, "諸費用3項目名")
                TextBox_諸費用4項目名.DataBindings.Add("Text", Dt, "諸費用4項目名")
                TextBox_諸費用5項目名.DataBindings.Add("Text", Dt, "諸費用5項目名")
                TextBox_諸費用6項目名.DataBindings.Add("Text", Dt, "諸費用6項目名")
                TextBox_諸費用7項目名.DataBindings.Add("Text", Dt, "諸費用7項目名")
                TextBox_諸費用8項目名.DataBindings.Add("Text", Dt, "諸費用8項目名")
                TextBox_売上時走行距離.DataBindings.Add("Text", Dt, "売上時走行距離")
                ' The two customer ID boxes are bound so that their text, checked after binding,
                ' tells whether the car has a supplier or a buyer at all.
                TextBox_仕入先ID.DataBindings.Add("Text", Dt, "仕入先ID")
                TextBox_売先ID.DataBindings.Add("Text", Dt, "売先ID")
                TextBox_売上時登録番号.DataBindings.Add("Text", Dt, "売上時登録番号")

            Catch ex As Exception
                MsgBox("車両データ（テキスト型）のデータバインドでエラー発生。")
            End Try

            ' "f0" shows a whole number with no decimals and no group separators, so a currency
            ' value of 150000.0000 appears as "150000", and EndEdit formats the original value the
            ' same way before comparing.
            Try
                '数値（RDBからCurrency型で入力してもO.K.）はデータフィードする際に書式を指定しないと、小数も表示されてしまう。
                TextBox_仕入車体価格.DataBindings.Add("Text", Dt, "仕入車体価格", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_落札手数料.DataBindings.Add("Text", Dt, "落札手数料", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_陸送費.DataBindings.Add("Text", Dt, "陸送費", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_仕入消費税率.DataBindings.Add("Text", Dt, "仕入消費税率", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_仕入自動車税.DataBindings.Add("Text", Dt, "仕入自動車税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_仕入リサイクル税.DataBindings.Add("Text", Dt, "仕入リサイクル税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_原価自動車税.DataBindings.Add("Text", Dt, "原価自動車税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_原価重量税.DataBindings.Add("Text", Dt, "原価重量税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_原価自賠責保険料.DataBindings.Add("Text", Dt, "原価自賠責保険料", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_損失額.DataBindings.Add("Text", Dt, "損失額", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_プラス額.DataBindings.Add("Text", Dt, "プラス額", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_原価車検費用.DataBindings.Add("Text", Dt, "原価車検費用", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上車体価格.DataBindings.Add("Text", Dt, "売上車体価格", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上消費税率.DataBindings.Add("Text", Dt, "売上消費税率", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_オプション価格.DataBindings.Add("Text", Dt, "オプション価格", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_諸費用1.DataBindings.Add("Text", Dt, "諸費用1", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_諸費用2.DataBindings.Add("Text", Dt, "諸費用2", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_諸費用3.DataBindings.Add("Text", Dt, "諸費用3", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_諸費用4.DataBindings.Add("Text", Dt, "諸費用4", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_諸費用5.DataBindings.Add("Text", Dt, "諸費用5", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_諸費用6.DataBindings.Add("Text", Dt, "諸費用6", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_諸費用7.DataBindings.Add("Text", Dt, "諸費用7", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_諸費用8.DataBindings.Add("Text", Dt, "諸費用8", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上自動車税.DataBindings.Add("Text", Dt, "売上自動車税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上重量税.DataBindings.Add("Text", Dt, "売上重量税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上自賠責保険料.DataBindings.Add("Text", Dt, "売上自賠責保険料", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上リサイクル税.DataBindings.Add("Text", Dt, "売上リサイクル税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上検査登録代.DataBindings.Add("Text", Dt, "売上検査登録代", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上車庫証紙代.DataBindings.Add("Text", Dt, "売上車庫証紙代", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上ナンバー代.DataBindings.Add("Text", Dt, "売上ナンバー代", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上取得税.DataBindings.Add("Text", Dt, "売上取得税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_売上他法定費用.DataBindings.Add("Text", Dt, "売上他法定費用", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_割引.DataBindings.Add("Text", Dt, "割引", True, DataSourceUpdateMode.OnValidation, "", "f0")

            Catch ex As Exception
                MsgBox("車両データ（数値型）のデータバインドでエラー発生。")
            End Try

            ' Empty text means the car's 仕入先ID is null, so there is no supplier to open or clear.
            ' The customer details go into unbound boxes, so they are not among the bindings
            ' EndEdit checks and setting them does not count as an edit of the car row.
            If TextBox_仕入先ID.Text = "" Then
                Button_仕入先詳細.Enabled = False '仕入先データが無い場合、仕入先詳細ボタンは無効化。
                Button_仕入先クリア.Enabled = False '仕入先データが無い場合、仕入先クリアボタンは無効化。
            Else
                Try
                    ' Concatenating with "" turns a DBNull column into empty text, so a supplier
                    ' without, say, a mobile number gives an empty box instead of a cast error.
                    ' The reading is kept in the Tag, not shown.
                    TextBox_仕入先.Text = "" & Dt.Rows(0).Item("仕入先")
                    TextBox_仕入先.Tag = "" & Dt.Rows(0).Item("仕入フリガナ")
                    TextBox_仕入住所.Text = "" & Dt.Rows(0).Item("仕入住所")
                    TextBox_仕入電話番号.Text = "" & Dt.Rows(0).Item("仕入電話番号")
                    TextBox_仕入携帯電話.Text = "" & Dt.Rows(0).Item("仕入携帯電話")
                Catch ex As Exception
                    MsgBox("車両データ（仕入先）のデータ参照でエラー発生。")
                End Try
            End If

            ' Same rule for the buyer: empty 売先ID text disables its detail and clear buttons;
            ' otherwise the buyer columns of the same row are copied.
            If TextBox_売先ID.Text = "" Then
                Button_売先詳細.Enabled = False '売先データが無い場合、売先詳細ボタンは無効化。
                Button_売先クリア.Enabled = False '売先データが無い場合、売先クリアボタンは無効化。
            Else
                Try
                    TextBox_売先.Text = "" & Dt.Rows(0).Item("売先")
                    TextBox_売先.Tag = "" & Dt.Rows(0).Item("売先フリガナ")
                    TextBox_売先住所.Text = "" & Dt.Rows(0).Item("売先住所")
                    TextBox_売先電話番号.Text = "" & Dt.Rows(0).Item("売先電話番号")
                    TextBox_売先携帯電話.Text = "" & Dt.Rows(0).Item("売先携帯電話")
                Catch ex As Exception
                    MsgBox("車両データ（売先）のデータ参照でエラー発生。")
                End Try

            End If

            '全項目の再計算
            ReCalc_All()

            Dt.Dispose()
            Da.Dispose()
            Cm.Dispose()
            Cn.Dispose()

        Catch ex As Exception
            ' Setting CloseSource to "Error" before Me.Close makes FormClosing_Handler return at
            ' once, so no discard question is asked about a record that never loaded.
            MsgBox("車両データ読み込みSQLでエラー発生。")
            CloseSource = "Error"
            Me.Close()
        End Try
    End Sub

#End Region

#Region "フォーム終了時の処理"

    ''' <summary>
    ''' Decides whether a close may go ahead. The three CloseSource values end it early; otherwise a
    ''' new record asks for confirmation, and an existing one asks only when EndEdit leaves its row
    ''' Modified. Both questions appear only for UserClosing, which includes the Cancel button's
    ''' Me.Close; other close reasons pass without asking. Answering No sets e.Cancel, and the form
    ''' stays open with its edits.
    ''' </summary>
    Private Sub FormClosing_Handler(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If CloseSource = "Delete" Then
            '削除の場合は、削除であることを告げておく。
            Exit Sub
        End If

        If CloseSource = "Save" Then
            '保存の場合は、保存されていることを告げておく。
            Exit Sub
        End If

        If CloseSource = "Error" Then
            'エラーの場合は、エラーで閉じられていることを告げておく。
            Exit Sub
        End If

        'もし新規ボタンを使用して新規車両データとして入力を開始している場合は、
        If TextBox_ID.Text = "New" Then
            If e.CloseReason = CloseReason.UserClosing Then ' ユーザーの操作で閉じられる場合（フォームを閉じるボタンでフォームが閉じられるのも含む）は、
                '確認する。
                Dim Result As MsgBoxResult = MsgBox("新規車両データを破棄して、元の画面に戻ってよろしいですか？", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                If Result = MsgBoxResult.No Then
                    'キャンセルボタンが押されたら、閉じる結果をキャンセルされた事にする。
                    e.Cancel = True
                End If
            End If
        Else
            'バインドされているデータを取得して、未保存データが有るかどうかチェックする。
            Dim Dt As DataTable = DirectCast(TextBox_ID.DataBindings("Text").DataSource, DataTable)
            ' The controls were bound with the table itself as data source, so this is the same
            ' binding manager they use. EndEdit pushes a value still being typed in the
            ' focused box into the row; without it that edit would not yet mark the row Modified.
            Dim Bm As BindingManagerBase = Me.BindingContext(Dt)
            ' Requires the load to have produced a row; only the first row of the table is
            ' checked.
            Dim Car As DataRow = Dt.Rows(0)
            EndEdit(Bm, Car)

            ' After Fill the row is Unchanged, so only an edit made on this screen turns it
            ' Modified. Retyping the original value does not count as a change.
            If Car.RowState = DataRowState.Modified Then
                If e.CloseReason = CloseReason.UserClosing Then ' ユーザーの操作で閉じられる場合（フォームを閉じるボタンでフォームが閉じられるのも含む）は、
                    '確認する。
                    Dim Result As MsgBoxResult = MsgBox("車両データは変更されていますが、元の画面に戻ってよろしいですか？", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
                    If Result = MsgBoxResult.No Then
                        'キャンセルボタンが押されたら、閉じる結果をキャンセルされた事にする。
                        e.Cancel = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing checks no field, as a modal dialog's close does on .NET. Mono's close checks every
    ''' field first and is silently refused when one fails, such as the box bound to a missing
    ''' 売先ID, whose empty text is no number.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        ' The base check is never reached, so the answer is the same whatever any box contains.
        Return True
    End Function

    ''' <summary>
    ''' Ends the edit of the bound row with every box's text in it, as .NET's EndCurrentEdit does,
    ''' and leaves the row Unchanged when every box still shows the loaded value. Mono's
    ''' EndCurrentEdit takes only the boxes that were validated, not the text that code put into a
    ''' box (a customer from the list, a picker's amount, クリア), and a box that was only visited
    ''' marks the row Modified. The repair screen ends its edits here too.
    ''' </summary>
    Friend Shared Sub EndEdit(Bm As BindingManagerBase, Row As DataRow)
        ' Each bound box is compared with the Original version of its column, formatted with that
        ' binding's own FormatString, so "d" and "f0" boxes compare like with like. For 仕入車体価格
        ' loaded as 150000, "f0" gives "150000": a box still showing "150000" is left alone, while
        ' "160000" is written into the row and marks it changed.
        Bm.EndCurrentEdit()
        Dim changed As Boolean = False
        For Each b As Binding In Bm.Bindings
            Dim field As String = b.BindingMemberInfo.BindingField
            ' Reading the Original version needs a row that has been accepted, as one filled from
            ' the database is; a row that was never accepted has no Original version. A null
            ' column formats as empty text, so an empty box over a null column counts as
            ' unchanged.
            If b.Control.Text <> String.Format("{0:" & b.FormatString & "}", Row(field, DataRowVersion.Original)) Then
                ' An empty box stores DBNull rather than an empty string, so clearing a number or
                ' date box leaves the column null; unchanged boxes are never written, so their
                ' values keep their loaded types.
                Row(field) = If(b.Control.Text = "", CObj(DBNull.Value), b.Control.Text)
                changed = True
            End If
        Next
        ' When every box matched, RejectChanges returns all columns to their Original values and
        ' the row to Unchanged, undoing any Modified state that EndCurrentEdit set from a box
        ' merely being visited. For example, entering 色 and leaving it as it was leaves the row
        ' Unchanged, so closing asks nothing.
        If Not changed Then Row.RejectChanges()
    End Sub

    ''' <summary>
    ''' Asks first, with No as the default button. A new record exists only on screen, so it is just
    ''' closed; an existing one is deleted from テーブル_自動車 by the ID in TextBox_ID, its line is
    ''' removed from the owner's list, and the form closes. If anything fails, a message is shown
    ''' and the form stays open.
    ''' </summary>
    Private Sub Button_Delete_Click(sender As Object, e As System.EventArgs) Handles Button_削除.Click

        Dim Result As MsgBoxResult = MsgBox("現在開いている車両データを削除しますか？", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
        If Result = MsgBoxResult.No Then
            Exit Sub '削除を中止し、そのままの状態に戻る。
        End If

        If TextBox_ID.Text = "New" Then
            MsgBox("新規車両データは保存されずに破棄されました。")
            ' CloseSource is set before Me.Close so that FormClosing_Handler does not ask again
            ' whether to discard the new record.
            CloseSource = "Delete"

            Me.Close()
            Exit Sub
        Else
            Try
                Dim SQL_STR As String = ""
                Dim CN As System.Data.OleDb.OleDbConnection
                Dim CM As System.Data.OleDb.OleDbCommand

                CN = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
                CM = CN.CreateCommand()

                SQL_STR = "DELETE FROM テーブル_自動車 WHERE ID = ?"
                CM.CommandText = SQL_STR
                CM.Parameters.AddWithValue("?", TextBox_ID.Text)

                ' This connection is opened explicitly because ExecuteNonQuery, unlike Fill, needs
                ' an open connection.
                CN.Open()
                CM.ExecuteNonQuery()
                CN.Close()
                CM.Dispose()
                CN.Dispose()

                MsgBox("削除しました。")

                ' The owner must be the Form_CarList that opened this form, and RowNo must still
                ' be the index of this car's line in its grid.
                Dim LF As Form_CarList = DirectCast(Me.Owner, Form_CarList)
                '一先ず、行自体を削除する。
                ' The list's line is taken off through its row in the list's table: Mono's RemoveAt on
                ' a bound grid takes another line off the view and keeps the row.
                CType(LF.DataGridView_CarList.Rows(CInt(RowNo)).DataBoundItem, DataRowView).Delete()
                ' Marking the close as a delete keeps FormClosing_Handler from comparing or asking
                ' about a row that no longer exists in the database.
                CloseSource = "Delete"

                Me.Close()
            Catch ex As Exception
                MsgBox("車両データ削除SQLでエラー発生。")
            End Try
        End If
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As System.EventArgs) Handles Button_キャンセル.Click
        'キャンセル（×も同じ扱い。）ボタンの場合、FormClosing_Handlerの処理に移行する。
        Me.Close()
    End Sub

    ''' <summary>
    ''' Three paths: an existing record is saved directly, a new one is saved directly when
    ''' Form_Main.RegistState is true, and otherwise a new one is saved only after the stored-car
    ''' count check.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As System.EventArgs) Handles Button_保存.Click
        'もし新規ボタンを使用して新規車両データとして入力を開始している場合は、
        If TextBox_ID.Text = "New" Then
            '登録状態チェック
            If Form_Main.RegistState Then
                Save_NewRecord()
            Else
                '新規の場合は登録件数チェック
                Try

                    Dim CN As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
                    Dim CM As System.Data.OleDb.OleDbCommand
                    Dim NumOfRecord As String

                    CM = CN.CreateCommand
                    CM.CommandText = "SELECT COUNT(*) FROM テーブル_自動車"

                    CN.Open()

                    ' COUNT(*) yields a single number, which CStr turns into text.
                    NumOfRecord = CStr(CM.ExecuteScalar()) ' Returns 1st; don't care multiple columns or rows

                    CN.Close()
                    CM.Dispose()
                    CN.Dispose()

                    ' The text count is converted to a number for the comparison, and it counts
                    ' every row in テーブル_自動車. With 9 stored cars, 9 > 9 is false and the tenth is
                    ' saved; with 10, 10 > 9 is true and saving is refused.
                    If NumOfRecord > 9 Then
                        MsgBox("試用版は新規に10件までしか保存できません。")
                        Exit Sub
                    End If

                    Save_NewRecord()
                Catch ex As Exception
                    MsgBox("車両データ数読み込みSQLでエラー発生。")
                End Try
            End If
        Else
            '一度保存した後は、登録状態チェックは必要ない。
            Save_ExistRecord()
        End If
    End Sub

#End Region

End Class
