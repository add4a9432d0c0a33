' Runs the customer detail dialog of a Jet/Access sales database, opened through the ShowDialog
' overload at the end with a customer ID, a row index in the customer list and an OpenMode string.
' Load fills the category list from Settings.ini and then either prepares an empty new customer or
' binds an existing customer's row and lists the cars linked to that customer. Save, Delete and
' the close box all end in Close; the CloseSource field tells FormClosing whether to ask before
' discarding input. After a save or delete, the owner form's grid or car fields are updated
' directly, so the owner's type must match OpenMode.
Option Explicit On

Imports System.IO
Imports System.Text
Imports System.Data.OleDb
Imports System.ComponentModel

Public Class Form_CustomerDetail

    '定数宣言
    Private Const MdbFileName As String = "販売管理.mdb"
    ''' <summary>
    ''' Settings.ini and ZipCode.csv are opened through the relative path "Data\", so they resolve
    ''' against the process's current directory, while the database path is built from
    ''' Application.StartupPath.
    ''' </summary>
    Private Const SettingFileName As String = "Settings.ini"   '設定ファイルの名称
    Private Const PostalFileName As String = "ZipCode.csv"  '郵便番号変換ファイルの名称

    ''' <summary>
    ''' Read as an integer with CInt by the edit load and by both car queries, so edit modes need a
    ''' numeric ID; a non-numeric value makes those queries fail into their Catch blocks.
    ''' </summary>
    Private CustomerID As String    '顧客ID
    ''' <summary>
    ''' Converted to an Integer row index into the owner's DataGridView_CustomerList by the delete
    ''' and Edit_List save paths, so it must still be that customer's row when those run.
    ''' </summary>
    Private RowNo As String         '一覧画面自体に表示されている行位置
    ''' <summary>
    ''' Recognised values are "New_Top", "New_Buy", "New_Sell", "Edit_List", "Edit_Buy" and
    ''' "Edit_Sell"; Load, Button_Save_Click, Save_NewRecord and Save_ExistRecord each branch on it,
    ''' and any other value leaves the form empty with every save branch skipped.
    ''' </summary>
    Private OpenMode As String      '画面の動作モード
    ''' <summary>
    ''' Holds "Delete", "Save" or "Error" when code closes the form; FormClosing skips its
    ''' confirmation for those three, and any other value (including Nothing, as after Cancel or the
    ''' close box) takes the confirmation path.
    ''' </summary>
    Private CloseSource As String   '[OK]ボタンの押下を感知して終了したかを判断

#Region "フォーム初期化時の処理"
    ''' <summary>
    ''' Category items must be in the combo box before the mode branch runs, because the
    ''' new-customer path picks Items(0) as the default and the edit path binds the combo's Text to
    ''' the stored category.
    ''' </summary>
    Private Sub Form_CustomerDetail_Load(sender As Object,
                                         e As EventArgs) Handles MyBase.Load

        Dim FileHandle As System.IO.StreamReader
        Dim Line As String
        Dim Splitline As String()

        'Settings.iniファイルを読み込み処理
        FileHandle = New StreamReader("Data\" & SettingFileName,
                                      System.Text.Encoding.GetEncoding("Shift-JIS"))
        Line = FileHandle.ReadLine
        Do While IsNothing(Line) = False
            ' Each line is split on ":", so "CustomerCategory03:Retail" gives key
            ' "CustomerCategory03" and value "Retail"; only the text between the first and second
            ' colon is used, and an empty value adds nothing.
            Splitline = Line.Split(":")
            ' Only the keys CustomerCategory01 to CustomerCategory20 are used and other keys are
            ' ignored; items are added in the order the lines appear in the file, not in key
            ' order.
            Select Case Splitline(0)

                '「顧客区分01」の場合の処理
                Case "CustomerCategory01"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分02」の場合の処理
                Case "CustomerCategory02"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分03」の場合の処理
                Case "CustomerCategory03"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分04」の場合の処理
                Case "CustomerCategory04"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分05」の場合の処理
                Case "CustomerCategory05"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分06」の場合の処理
                Case "CustomerCategory06"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分07」の場合の処理
                Case "CustomerCategory07"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分08」の場合の処理
                Case "CustomerCategory08"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分09」の場合の処理
                Case "CustomerCategory09"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分10」の場合の処理
                Case "CustomerCategory10"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分11」の場合の処理
                Case "CustomerCategory11"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分12」の場合の処理
                Case "CustomerCategory12"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分13」の場合の処理
                Case "CustomerCategory13"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分14」の場合の処理
                Case "CustomerCategory14"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分15」の場合の処理
                Case "CustomerCategory15"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分16」の場合の処理
                Case "CustomerCategory16"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分17」の場合の処理
                Case "CustomerCategory17"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分18」の場合の処理
                Case "CustomerCategory18"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分19」の場合の処理
                Case "CustomerCategory19"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If

                '「顧客区分20」の場合の処理
                Case "CustomerCategory20"
                    If Splitline(1) <> "" Then
                        Me.ComboBox_区分.Items.Add(Splitline(1))
                    End If
            End Select
            Line = FileHandle.ReadLine
        Loop
        ' The reader is closed only after the whole file has been read; the loop has no early
        ' exit.
        FileHandle.Close()

        '受け取った値によって画面展開
        Select Case OpenMode
            ' New modes show no stored customer, so no bindings are created and the car grids stay
            ' empty; Delete is disabled.
            Case "New_Top", "New_Buy", "New_Sell"
                Call Form_CustomerDetail_New()          '新規顧客画面の表示
                Me.Button_Delete.Enabled = False        '削除ボタンは使用不可

            ' Edit_List is the only mode that leaves Delete enabled, which is what lets the delete
            ' handler treat Owner as the customer list.
            Case "Edit_List"
                Call Form_CustomerDetail_Edit()         '既存顧客画面の表示
                Call Fill_DataGridView_Buy()            '自動車購入のリストの作成
                Call Fill_DataGridView_Sell()           '自動車売却のリストの作成

            ' Opened from a car's detail screen, the customer can be edited but not deleted.
            Case "Edit_Buy", "Edit_Sell"
                Call Form_CustomerDetail_Edit()         '既存顧客画面の表示
                Call Fill_DataGridView_Buy()            '自動車購入のリストの作成
                Call Fill_DataGridView_Sell()           '自動車売却のリストの作成
                Me.Button_Delete.Enabled = False        '削除ボタンは使用不可

        End Select

    End Sub

    '新規顧客画面の表示(顧客詳細が未入力)
    Private Sub Form_CustomerDetail_New()

        'DropDownListのデフォルト値指定
        Try
            ' Items(0) throws when Settings.ini provided no categories, and the Catch then shows
            ' the placeholder text instead.
            Me.ComboBox_区分.Text = Me.ComboBox_区分.Items(0)
        Catch ex As Exception
            Me.ComboBox_区分.Text = "-未設定-"
        End Try

    End Sub

    '既存顧客画面の表示(顧客詳細が入力済み)
    Private Sub Form_CustomerDetail_Edit()

        ' Loads the single customer row for CustomerID and binds each box to its column, which
        ' IsEdited later compares against.
        Dim recordSource As String
        Dim connectionString As String
        Dim connection As OleDbConnection
        Dim command As OleDbCommand
        Dim adapter As OleDbDataAdapter
        Dim table As DataTable

        ' Any failure here, including CInt on a non-numeric CustomerID, reaches the outer Catch,
        ' which marks CloseSource "Error" so FormClosing closes without asking.
        Try
            recordSource = ""
            connectionString =
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
                System.Windows.Forms.Application.StartupPath & "\Data\" &
                MdbFileName
            connection = New OleDbConnection(connectionString)
            command = connection.CreateCommand()
            adapter = New OleDbDataAdapter(command)
            table = New DataTable()

            'テーブル_顧客読み込み
            recordSource += "SELECT "                             'SELECT文
            recordSource += "テーブル_顧客.ID, "
            recordSource += "テーブル_顧客.区分, "
            recordSource += "テーブル_顧客.名称, "
            recordSource += "テーブル_顧客.フリガナ, "
            recordSource += "テーブル_顧客.敬称, "
            recordSource += "テーブル_顧客.連名1, "
            recordSource += "テーブル_顧客.連名1敬称, "
            recordSource += "テーブル_顧客.連名2, "
            recordSource += "テーブル_顧客.連名2敬称, "
            recordSource += "テーブル_顧客.郵便番号, "
            recordSource += "テーブル_顧客.住所, "
            recordSource += "テーブル_顧客.電話番号, "
            recordSource += "テーブル_顧客.携帯電話, "
            recordSource += "テーブル_顧客.会社電話番号, "
            recordSource += "テーブル_顧客.会社携帯電話, "
            recordSource += "テーブル_顧客.備考"
            recordSource += " FROM テーブル_顧客"           'FROM文
            recordSource += " WHERE テーブル_顧客.ID = ?"   'WHERE文
            command.CommandText = recordSource
            ' OleDb matches "?" placeholders by position, not by name, so the single parameter
            ' fills the single placeholder in the WHERE clause.
            command.Parameters.AddWithValue("?", CInt(Me.CustomerID))
            ' Fill opens and closes the connection itself when it is closed, so no explicit Open
            ' is needed here.
            adapter.Fill(table)

            'テキストボックスのデータバインド
            Try
                ' Every edit-mode field is bound to the single row of this table. FormClosing and
                ' Save_ExistRecord later compare the boxes with this row through the bindings.
                Me.TextBox_ID.DataBindings.Add("Text", table, "ID")
                Me.ComboBox_区分.DataBindings.Add("Text", table, "区分")
                Me.TextBox_名称.DataBindings.Add("Text", table, "名称")
                Me.TextBox_フリガナ.DataBindings.Add("Text", table, "フリガナ")
                Me.TextBox_敬称.DataBindings.Add("Text", table, "敬称")
                Me.TextBox_連名1.DataBindings.Add("Text", table, "連名1")
                Me.TextBox_連名1敬称.DataBindings.Add("Text", table, "連名1敬称")
                Me.TextBox_連名2.DataBindings.Add("Text", table, "連名2")
                Me.TextBox_連名2敬称.DataBindings.Add("Text", table, "連名2敬称")
                Me.TextBox_郵便番号.DataBindings.Add("Text", table, "郵便番号")
                Me.TextBox_住所.DataBindings.Add("Text", table, "住所")
                Me.TextBox_電話番号.DataBindings.Add("Text", table, "電話番号")
                Me.TextBox_携帯電話.DataBindings.Add("Text", table, "携帯電話")
                Me.TextBox_会社電話番号.DataBindings.Add("Text", table, "会社電話番号")
                Me.TextBox_会社携帯電話.DataBindings.Add("Text", table, "会社携帯電話")
                Me.TextBox_備考.DataBindings.Add("Text", table, "備考")

            Catch ex As Exception
                MsgBox("顧客データのデータバインドでエラー発生。")
            End Try

            ' The table is disposed after binding, but the bindings keep their reference to it;
            ' IsEdited reads Rows(0) of that same table through each binding's DataSource.
            table.Dispose()
            adapter.Dispose()
            command.Dispose()
            connection.Dispose()

        Catch ex As Exception
            MsgBox("顧客データ読み込みSQLでエラー発生。")
            ' CloseSource must be set before Close so that FormClosing takes the silent "Error"
            ' branch.
            Me.CloseSource = "Error"
            Me.Close()
        End Try

    End Sub

    '自動車売却のリストの作成
    Private Sub Fill_DataGridView_Sell()

        ' Lists the cars whose 仕入先ID is this customer, newest 仕入日 first, in DataGridView_Sell.
        Dim recordSource As String
        Dim connectionString As String
        Dim connection As OleDbConnection
        Dim command As OleDbCommand
        Dim adapter As OleDbDataAdapter
        Dim table As DataTable

        ' Any failure only shows a message; the form stays open with an empty grid.
        Try
            recordSource = ""
            connectionString =
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
                System.Windows.Forms.Application.StartupPath & "\Data\" &
                MdbFileName
            connection = New OleDbConnection(connectionString)
            command = connection.CreateCommand()
            adapter = New OleDbDataAdapter(command)
            table = New DataTable()

            '自動車Sellリストの情報読み込み
            recordSource += "SELECT "                             'SELECT文
            recordSource += "ID, "
            recordSource += "仕入日, "
            recordSource += "年式, "
            recordSource += "車名, "
            recordSource += "色"
            recordSource += " FROM テーブル_自動車"              'FROM文
            ' The customer ID is passed as a positional parameter; its type comes from CInt, so it
            ' matches an integer column.
            recordSource += " WHERE テーブル_自動車.仕入先ID = "  'WHERE文
            recordSource += "?"
            recordSource += " ORDER BY テーブル_自動車.仕入日 DESC;"
            command.CommandText = recordSource
            command.Parameters.AddWithValue("?", CInt(Me.CustomerID))
            ' Fill opens and closes the connection on its own when given a closed one.
            adapter.Fill(table)
            Me.DataGridView_Sell.DataSource = table

            table.Dispose()
            adapter.Dispose()
            command.Dispose()
            connection.Dispose()

            ' Grid columns 0 to 4 follow the SELECT list order, so adding or reordering a selected
            ' column shifts these indexes; column 0 is the hidden ID.
            With Me.DataGridView_Sell
                .RowHeadersVisible = False
                .Columns(0).Visible = False
                .Columns(1).Width = 70
                .Columns(2).Width = 40
                .Columns(3).Width = 160
                .Columns(4).Width = 40
            End With

        Catch ex As Exception
            MsgBox("売却車読み込みSQLでエラー発生。")
        End Try

    End Sub

    '自動車購入のリストの作成
    Private Sub Fill_DataGridView_Buy()

        ' Lists the cars whose 売先ID is this customer, newest 売上日 first, in DataGridView_Buy; it
        ' has the same structure and column layout as the Sell list.
        Dim recordSource As String
        Dim connectionString As String
        Dim connection As OleDbConnection
        Dim command As OleDbCommand
        Dim adapter As OleDbDataAdapter
        Dim table As DataTable

        Try
            recordSource = ""
            connectionString =
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
                System.Windows.Forms.Application.StartupPath & "\Data\" &
                MdbFileName
            connection = New OleDbConnection(connectionString)
            command = connection.CreateCommand()
            adapter = New OleDbDataAdapter(command)
            table = New DataTable()

            '自動車Buyリストの情報読み込み
            recordSource += "SELECT "                             'SELECT文
            recordSource += "テーブル_自動車.ID, "
            recordSource += "テーブル_自動車.売上日, "
            recordSource += "テーブル_自動車.年式, "
            recordSource += "テーブル_自動車.車名, "
            recordSource += "テーブル_自動車.色"
            recordSource += " FROM テーブル_自動車"              'FROM文
            recordSource += " WHERE テーブル_自動車.売先ID = "   'WHERE文
            recordSource += "?"
            recordSource += " ORDER BY テーブル_自動車.売上日 DESC;"
            command.CommandText = recordSource
            command.Parameters.AddWithValue("?", CInt(Me.CustomerID))
            adapter.Fill(table)
            ' As with the Sell grid, the widths below depend on the five columns in the SELECT
            ' order.
            Me.DataGridView_Buy.DataSource = table

            table.Dispose()
            adapter.Dispose()
            command.Dispose()
            connection.Dispose()

            With Me.DataGridView_Buy
                .RowHeadersVisible = False
                .Columns(0).Visible = False     'IDはとりあえず非表示
                .Columns(1).Width = 70
                .Columns(2).Width = 40
                .Columns(3).Width = 160
                .Columns(4).Width = 40
            End With

        Catch ex As Exception
            MsgBox("購入車読み込みSQLでエラー発生。")
        End Try

    End Sub

#End Region

#Region "フォーム終了時の処理"
    ''' <summary>
    ''' Runs for every close, whether from Close calls in this class or from the close box; setting
    ''' e.Cancel keeps the dialog open.
    ''' </summary>
    Private Sub FormClosing_Handler(sender As Object,
                                    e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Code paths that already finished their work set CloseSource before Close, so these three
        ' values skip all prompts.
        If Me.CloseSource = "Delete" Then       'Deleteボタン押下により終了
            Exit Sub

        ElseIf Me.CloseSource = "Save" Then     '保存ボタン押下により終了
            Exit Sub

        ElseIf Me.CloseSource = "Error" Then    'データベース処理エラーにより終了
            Exit Sub

        Else                                    '右上「✕」ボタン押下により終了
            ' An ID box reading "New" marks an unsaved new customer; in new modes the box is not
            ' bound, so it keeps its existing text.
            If Me.TextBox_ID.Text = "New" Then  '新規顧客データ作成時
                ' Only a user-initiated close prompts; other close reasons, such as a system
                ' shutdown, pass without asking.
                If e.CloseReason = CloseReason.UserClosing Then
                    ' DefaultButton2 makes "No" the default, so pressing Enter cancels the close
                    ' and keeps the input.
                    If MsgBox(
                        "新規顧客データを破棄して、元の画面に戻ってよろしいですか？",
                        MsgBoxStyle.Question +
                        MsgBoxStyle.YesNo +
                        MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                        e.Cancel = True
                    End If
                End If

            Else                                '既存顧客データ編集時

                ' Only an edited customer prompts. Unchanged ones close silently.
                If IsEdited() AndAlso
                    e.CloseReason = CloseReason.UserClosing Then
                    If MsgBox(
                        "顧客データは変更されていますが、元の画面に戻ってよろしいですか？",
                        MsgBoxStyle.Question +
                        MsgBoxStyle.YesNo +
                        MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                        e.Cancel = True
                    End If
                End If
            End If
        End If

    End Sub
#End Region

#Region "「削除」ボタン押下時の処理"
    ''' <summary>
    ''' Asks first, then either discards an unsaved customer or deletes the stored row and removes
    ''' it from the owner's list grid before closing with CloseSource "Delete".
    ''' </summary>
    Private Sub Button_Delete_Click(sender As Object,
                                    e As EventArgs) Handles Button_Delete.Click

        Dim MsgBoxRtn As MsgBoxResult
        Dim connectionstring As String
        Dim connection As System.Data.OleDb.OleDbConnection
        Dim command As System.Data.OleDb.OleDbCommand
        Dim recordSource As String
        Dim objOwner As Form_CustomerList

        '顧客データ削除の最終確認
        MsgBoxRtn = MsgBox(
            "現在開いている顧客データを削除しますか？",
            MsgBoxStyle.Question +
            MsgBoxStyle.YesNo +
            MsgBoxStyle.DefaultButton2)

        ' Answering "No" returns with the dialog still open and nothing changed.
        If MsgBoxRtn = MsgBoxResult.No Then  '「いいえ」なら終了
            Exit Sub
        End If

        ' An unsaved new customer has no database row, so it is simply discarded and the list is
        ' left untouched.
        If Me.TextBox_ID.Text = "New" Then  '新規顧客データの場合
            '新規顧客データの削除
            MsgBox(
                "新規顧客データは保存されずに破棄されました。",
                MsgBoxStyle.OkOnly)

            '一覧画面を更新せずに閉じる
            Me.CloseSource = "Delete"
            Me.Close()

        Else                                '既存顧客データの場合
            Try

                ' The delete uses its own short-lived connection, opened and closed around the
                ' single statement.
                connectionstring = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & System.Windows.Forms.Application.StartupPath & "\Data\" & MdbFileName
                connection = New System.Data.OleDb.OleDbConnection(connectionstring)

                command = connection.CreateCommand()
                recordSource = ""

                'テーブル_顧客から顧客情報を削除するSQL
                recordSource = "DELETE FROM テーブル_顧客 WHERE ID = ?"
                command.CommandText = recordSource
                ' The ID comes from the bound ID box rather than the CustomerID field; both hold
                ' the same customer in edit mode.
                command.Parameters.AddWithValue("?", CInt(Me.TextBox_ID.Text))
                ' ExecuteNonQuery needs an open connection, unlike DataAdapter.Fill, so the
                ' connection is opened explicitly here.
                connection.Open()
                command.ExecuteNonQuery()
                connection.Close()
                command.Dispose()
                connection.Dispose()

                MsgBox(
                    "削除しました。",
                    MsgBoxStyle.OkOnly)

                '一覧画面のデータグリッドビューの情報を更新
                objOwner = CType(Me.Owner, Form_CustomerList)
                ' Delete is enabled only in Edit_List mode, so Owner is the customer list here.
                ' RowNo is converted to an Integer row index and must still point at this
                ' customer's row. The bound row itself is deleted: Mono's RemoveAt on a bound grid
                ' takes another line off the view and keeps this one.
                CType(objOwner.DataGridView_CustomerList.Rows(Me.RowNo).DataBoundItem, DataRowView).Delete()

                '一覧画面を更新せずに閉じる
                Me.CloseSource = "Delete"
                Me.Close()

            Catch ex As Exception
                ' Any exception in the Try block shows this message, whatever its cause. A refused
                ' DELETE leaves the connection open.
                connection.Close()
                MsgBox(
                    "削除対象の顧客が購入／売却した車両があるため、削除できません。",
                    MsgBoxStyle.OkOnly)
            End Try
        End If

    End Sub

#End Region

#Region "「キャンセルして閉じる」ボタン押下時の処理"

    ''' <summary>
    ''' Closing without setting CloseSource sends FormClosing down its confirmation path.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object,
                                    e As EventArgs) Handles Button_Cancel.Click

        '変更内容を保存せずに閉じる(確認はFormClosingで行う)
        Me.Close()

    End Sub

#End Region

#Region "「保存して閉じる」ボタン押下時の処理"

    ''' <summary>
    ''' Chooses insert or update by OpenMode; when the write succeeds the called method closes the
    ''' dialog itself.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object,
                                  e As EventArgs) Handles Button_Save.Click

        Select Case OpenMode
            Case "New_Top", "New_Buy", "New_Sell"
                ' When Form_Main.RegistState is not True, the table's row count decides whether an
                ' insert is allowed.
                If Form_Main.RegistState = True Then     '登録
                    '新規顧客データの保存
                    Save_NewRecord()
                Else                                        '試用
                    '顧客データが10件未満か調べる
                    Try
                        Dim connectionstring As String
                        Dim connection As OleDbConnection
                        Dim command As OleDbCommand
                        Dim RecordCount As String

                        connectionstring = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & System.Windows.Forms.Application.StartupPath & "\Data\" & MdbFileName
                        connection = New OleDbConnection(connectionstring)
                        command = connection.CreateCommand()
                        command.CommandText = "SELECT COUNT(*) FROM テーブル_顧客"
                        connection.Open()
                        ' The scalar result is stored in a String and compared numerically below
                        ' through VB's implicit conversion.
                        RecordCount = command.ExecuteScalar()
                        connection.Close()
                        command.Dispose()
                        connection.Dispose()

                        ' The count covers every row in the table: with 10 rows already stored the
                        ' save is refused, with 9 the tenth is saved.
                        If RecordCount > 9 Then
                            MsgBox("試用版は新規に10件までしか保存できません。", MsgBoxStyle.OkOnly)
                        Else
                            '新規顧客データの保存
                            Save_NewRecord()
                        End If

                    Catch ex As Exception
                        MsgBox("顧客データ数読み込みSQLでエラー発生。")
                    End Try
                End If

            ' All edit modes share one update routine, which decides internally how to refresh the
            ' owner.
            Case "Edit_List", "Edit_Buy", "Edit_Sell"
                '既存顧客データの更新
                Save_ExistRecord()


        End Select

    End Sub

#End Region

#Region "新規作成された顧客データを保存します"

    ''' <summary>
    ''' Inserts the form's fields as a new row, then for car-detail modes pushes the new customer
    ''' into the owner car form, and closes with CloseSource "Save".
    ''' </summary>
    Private Sub Save_NewRecord()

        Dim connectionstring As String
        Dim connection As System.Data.OleDb.OleDbConnection
        Dim command As System.Data.OleDb.OleDbCommand
        Dim recordSource As String

        Try
            recordSource = ""
            connectionstring =
                "Provider=Microsoft.Jet.OLEDB.4.0;" &
                "Data Source=" & System.Windows.Forms.Application.StartupPath &
                "\Data\" &
                MdbFileName
            connection = New System.Data.OleDb.OleDbConnection(connectionstring)
            command = connection.CreateCommand()

            'テーブル_顧客に新規レコードを作成する
            recordSource = "INSERT INTO テーブル_顧客 "
            ' The fifteen column names here must stay in the same order as the fifteen parameters
            ' added below, since OleDb binds "?" by position.
            recordSource += "("
            recordSource += "区分,"
            recordSource += "名称,"
            recordSource += "フリガナ,"
            recordSource += "敬称,"
            recordSource += "連名1,"
            recordSource += "連名1敬称,"
            recordSource += "連名2,"
            recordSource += "連名2敬称,"
            recordSource += "郵便番号,"
            recordSource += "住所,"
            recordSource += "電話番号,"
            recordSource += "携帯電話,"
            recordSource += "会社電話番号,"
            recordSource += "会社携帯電話,"
            recordSource += "備考"
            recordSource += ") VALUES ("
            ' Each placeholder is appended together with its parameter, keeping text and parameter
            ' order in step; the last one, for 備考, has no trailing comma.
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.ComboBox_区分.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_名称.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_フリガナ.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_敬称.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_連名1.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_連名1敬称.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_連名2.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_連名2敬称.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_郵便番号.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_住所.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_電話番号.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_携帯電話.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_会社電話番号.Text)
            recordSource += "?,"
            command.Parameters.AddWithValue("?", Me.TextBox_会社携帯電話.Text)
            recordSource += "?"
            command.Parameters.AddWithValue("?", Me.TextBox_備考.Text)
            recordSource += ")"

            ' The command text is only assigned after all placeholders are appended, so parameters
            ' and text are complete together before execution.
            command.CommandText = recordSource
            connection.Open()
            command.ExecuteNonQuery()
            connection.Close()
            command.Dispose()
            connection.Dispose()

            MsgBox(
                "新規作成された顧客データを保存しました。",
                MsgBoxStyle.OkOnly)

            ' The new ID is read back only when the owner is a car detail form; New_Top just
            ' closes.
            If Me.OpenMode = "New_Buy" Then
                Call Update_CarDetail_Buy_WithNewID()
            ElseIf Me.OpenMode = "New_Sell" Then
                Call Update_CarDetail_Sell_WithNewID()
            End If

            ' Set before Close so FormClosing does not ask about discarding the new customer.
            Me.CloseSource = "Save"
            Me.Close()

        Catch ex As Exception
            connection.Close()
            MsgBox(
               "新規顧客データ保存SQLでエラー発生。",
               MsgBoxStyle.OkOnly)
        End Try

    End Sub

#End Region

#Region "既存の顧客データを保存します"
    ''' <summary>
    ''' Writes the form's fields back to the customer row only when IsEdited reports a difference,
    ''' then refreshes the owner according to OpenMode and closes with CloseSource "Save".
    ''' </summary>
    Private Sub Save_ExistRecord()

        ' An unchanged customer skips the database entirely and closes with a message instead.
        If IsEdited() Then
            '変更されているなら更新
            Try
                Dim connectionstring As String
                Dim connection As System.Data.OleDb.OleDbConnection
                Dim command As System.Data.OleDb.OleDbCommand
                Dim recordSource As String

                recordSource = ""
                connectionstring =
                    "Provider=Microsoft.Jet.OLEDB.4.0;" &
                    "Data Source=" & System.Windows.Forms.Application.StartupPath &
                    "\Data\" &
                    MdbFileName
                connection = New System.Data.OleDb.OleDbConnection(connectionstring)
                command = connection.CreateCommand()

                'テーブル_顧客を現在入力されている内容に更新する
                recordSource = "UPDATE テーブル_顧客 SET "
                ' The SET placeholders and their parameters are added pair by pair in the same
                ' order; fifteen values are set here.
                recordSource += " 区分 = ?,"
                command.Parameters.AddWithValue("?", Me.ComboBox_区分.Text)
                recordSource += " 名称 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_名称.Text)
                recordSource += " フリガナ = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_フリガナ.Text)
                recordSource += " 敬称 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_敬称.Text)
                recordSource += " 連名1 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_連名1.Text)
                recordSource += " 連名1敬称 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_連名1敬称.Text)
                recordSource += " 連名2 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_連名2.Text)
                recordSource += " 連名2敬称 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_連名2敬称.Text)
                recordSource += " 郵便番号 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_郵便番号.Text)
                recordSource += " 住所 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_住所.Text)
                recordSource += " 電話番号 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_電話番号.Text)
                recordSource += " 携帯電話 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_携帯電話.Text)
                recordSource += " 会社電話番号 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_会社電話番号.Text)
                recordSource += " 会社携帯電話 = ?,"
                command.Parameters.AddWithValue("?", Me.TextBox_会社携帯電話.Text)
                recordSource += " 備考 = ?"
                command.Parameters.AddWithValue("?", Me.TextBox_備考.Text)
                recordSource += " WHERE "
                recordSource += " ID = ?"
                ' The ID parameter is added last because its placeholder is the last one in the
                ' text, after all SET values.
                command.Parameters.AddWithValue("?", CInt(Me.TextBox_ID.Text))

                command.CommandText = recordSource
                connection.Open()
                command.ExecuteNonQuery()
                connection.Close()
                command.Dispose()
                connection.Dispose()

                MsgBox(
                    "顧客データを更新しました。",
                    MsgBoxStyle.OkOnly)

                '一覧から表示している場合
                If Me.OpenMode = "Edit_List" Then
                    '一覧画面のデータグリッドビューの情報を更新
                    With CType(Me.Owner, Form_CustomerList)
                        ' The customer list is updated cell by cell at fixed column indexes 5 to
                        ' 16, so these indexes must match that grid's column order; row index
                        ' RowNo must still point at this customer.
                        .DataGridView_CustomerList.Item(5, CInt(RowNo)).Value = ComboBox_区分.Text
                        .DataGridView_CustomerList.Item(6, CInt(RowNo)).Value = TextBox_名称.Text
                        .DataGridView_CustomerList.Item(7, CInt(RowNo)).Value = TextBox_フリガナ.Text
                        .DataGridView_CustomerList.Item(8, CInt(RowNo)).Value = TextBox_電話番号.Text
                        .DataGridView_CustomerList.Item(9, CInt(RowNo)).Value = TextBox_携帯電話.Text
                        .DataGridView_CustomerList.Item(10, CInt(RowNo)).Value = TextBox_住所.Text
                        .DataGridView_CustomerList.Item(11, CInt(RowNo)).Value = TextBox_郵便番号.Text
                        .DataGridView_CustomerList.Item(12, CInt(RowNo)).Value = TextBox_敬称.Text
                        .DataGridView_CustomerList.Item(13, CInt(RowNo)).Value = TextBox_連名1.Text
                        .DataGridView_CustomerList.Item(14, CInt(RowNo)).Value = TextBox_連名1敬称.Text
                        .DataGridView_CustomerList.Item(15, CInt(RowNo)).Value = TextBox_連名2.Text
                        .DataGridView_CustomerList.Item(16, CInt(RowNo)).Value = TextBox_連名2敬称.Text
                    End With

                    '車両の編集画面から開いている場合
                ElseIf Me.OpenMode = "Edit_Buy" Then
                    '車両詳細画面の仕入先顧客の情報を更新
                    With CType(Me.Owner, Form_CarDetail)

                        'フリガナをTagにしまう仕様とする
                        .TextBox_仕入先.Text = TextBox_名称.Text
                        ' The car detail form keeps the フリガナ of its supplier in the name box's
                        ' Tag, so both Text and Tag are refreshed.
                        .TextBox_仕入先.Tag = TextBox_フリガナ.Text

                        '元から表示されている情報
                        .TextBox_仕入電話番号.Text = TextBox_電話番号.Text
                        .TextBox_仕入携帯電話.Text = TextBox_携帯電話.Text
                        .TextBox_仕入住所.Text = TextBox_住所.Text
                    End With

                ElseIf Me.OpenMode = "Edit_Sell" Then
                    '車両詳細画面の売先顧客の情報を更新
                    With CType(Me.Owner, Form_CarDetail)

                        'フリガナをTagにしまう仕様とする
                        .TextBox_売先.Text = TextBox_名称.Text
                        ' Same arrangement as the supplier fields, applied to the 売先 boxes of the
                        ' owner car form.
                        .TextBox_売先.Tag = TextBox_フリガナ.Text

                        '元から表示されている情報
                        .TextBox_売先電話番号.Text = TextBox_電話番号.Text
                        .TextBox_売先携帯電話.Text = TextBox_携帯電話.Text
                        .TextBox_売先住所.Text = TextBox_住所.Text
                    End With

                End If

                ' Set before Close so FormClosing closes without the changed-data prompt.
                Me.CloseSource = "Save"
                Me.Close()

            Catch ex As Exception
                MsgBox("既存顧客データ更新SQLでエラー発生。")
            End Try

        Else
            '変更されていないとき
            MsgBox("顧客データは変更されていません。")
            ' CloseSource is set here as well, so an unchanged customer closes without any prompt.
            Me.CloseSource = "Save"
            Me.Close() '修正無しならそのまま閉じる

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Whether any bound box shows other text than the customer's loaded row. The row's state
    ''' cannot say: Mono writes a box back to the row only when the box is validated (text that the
    ''' post-code lookups put in is never written back), and marks the row Modified when a box that
    ''' was only visited is validated.
    ''' </summary>
    Private Function IsEdited() As Boolean
        ' Only direct children of the form are checked; a bound box moved into a panel or group
        ' box would no longer be compared.
        For Each c As Control In Me.Controls
            For Each b As Binding In c.DataBindings
                ' Every binding points at the single-row table loaded in the edit path, so Rows(0)
                ' is the customer being edited.
                Dim row As DataRow = CType(b.DataSource, DataTable).Rows(0)
                ' The Original version is the value as loaded, so a value already written back
                ' into the row still counts as a change; "" & turns a Null column into an empty
                ' string, so an empty box matches a Null field.
                If c.Text <> ("" & row(b.BindingMemberInfo.BindingField, DataRowVersion.Original)) Then Return True
            Next
        Next
        Return False
    End Function

#Region "新たに作成された顧客を車両詳細画面に反映させます"
    ''' <summary>
    ''' Called only after a successful insert in New_Buy mode; it fills the owner car form's
    ''' supplier fields with the new customer and enables its detail and clear buttons.
    ''' </summary>
    Private Sub Update_CarDetail_Buy_WithNewID()

        Try
            Dim connectionstring As String
            Dim connection As System.Data.OleDb.OleDbConnection
            Dim command As System.Data.OleDb.OleDbCommand
            Dim newID As String
            Dim objOwner As Form_CarDetail

            connectionstring = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & System.Windows.Forms.Application.StartupPath & "\Data\" & MdbFileName
            connection = New System.Data.OleDb.OleDbConnection(connectionstring)

            command = connection.CreateCommand()

            '追加された顧客のIDを取得
            command.CommandText = "SELECT MAX(テーブル_顧客.ID) FROM テーブル_顧客"
            connection.Open()
            ' The highest ID in the table is taken as the new customer's ID, which relies on the
            ' row just inserted having the largest ID.
            newID = command.ExecuteScalar()
            connection.Close()
            command.Dispose()
            connection.Dispose()

            '画面の更新
            objOwner = CType(Me.Owner, Form_CarDetail)
            ' These writes need the owner to be a Form_CarDetail; a failed cast lands in the
            ' Catch, which tells the user to assign the customer from the list by hand.
            objOwner.TextBox_仕入先ID.Text = newID
            objOwner.TextBox_仕入先.Text = Me.TextBox_名称.Text
            objOwner.TextBox_仕入先.Tag = Me.TextBox_フリガナ.Text
            objOwner.TextBox_仕入電話番号.Text = Me.TextBox_電話番号.Text
            objOwner.TextBox_仕入携帯電話.Text = Me.TextBox_携帯電話.Text
            objOwner.TextBox_仕入住所.Text = Me.TextBox_住所.Text
            ' The buttons are enabled because the supplier field now holds a customer.
            objOwner.Button_仕入先詳細.Enabled = True
            objOwner.Button_仕入先クリア.Enabled = True

        Catch ex As Exception
            MsgBox("新規顧客データを仕入先欄に割り当てることができませんでした。" & vbCr & "【一覧】ボタンより手動にて該当顧客を割り当ててください。")
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of the Buy version for New_Sell: it writes the same values into the owner's 売先 fields
    ''' and buttons.
    ''' </summary>
    Private Sub Update_CarDetail_Sell_WithNewID()
        Try
            Dim connectionstring As String
            Dim connection As System.Data.OleDb.OleDbConnection
            Dim command As System.Data.OleDb.OleDbCommand
            Dim newID As String
            Dim objOwner As Form_CarDetail

            connectionstring = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & System.Windows.Forms.Application.StartupPath & "\Data\" & MdbFileName
            connection = New System.Data.OleDb.OleDbConnection(connectionstring)
            command = connection.CreateCommand()

            '追加された顧客のIDを取得
            command.CommandText = "SELECT MAX(テーブル_顧客.ID) FROM テーブル_顧客"
            connection.Open()
            ' As in the Buy version, MAX(ID) is taken to be the row just inserted.
            newID = command.ExecuteScalar()
            connection.Close()
            command.Dispose()
            connection.Dispose()

            '画面の更新
            objOwner = CType(Me.Owner, Form_CarDetail)
            ' The ID is written into the owner's 売先ID box, and the フリガナ goes into the 売先 box's
            ' Tag.
            objOwner.TextBox_売先ID.Text = newID
            objOwner.TextBox_売先.Text = Me.TextBox_名称.Text
            objOwner.TextBox_売先.Tag = Me.TextBox_フリガナ.Text
            objOwner.TextBox_売先電話番号.Text = Me.TextBox_電話番号.Text
            objOwner.TextBox_売先携帯電話.Text = Me.TextBox_携帯電話.Text
            objOwner.TextBox_売先住所.Text = Me.TextBox_住所.Text
            objOwner.Button_売先詳細.Enabled = True
            objOwner.Button_売先クリア.Enabled = True

        Catch ex As Exception
            MsgBox("新規顧客データを売先欄に割り当てることができませんでした。" & vbCr & "【一覧】ボタンより手動にて該当顧客を割り当ててください。")
        End Try
    End Sub
#End Region

#Region "住所から郵便番号機能"
    '住所から郵便番号を自動入力します。
    Private Sub Button_住所郵便番号変換_Click(sender As Object, e As EventArgs) Handles Button_住所郵便番号変換.Click
        ' Scans ZipCode.csv line by line and takes the postal code of the first line whose joined
        ' fields 7 and 8 appear anywhere inside the address box.
        Dim FileHandle As StreamReader
        Dim PostalFilePath As String
        Dim TempLine As String
        Dim Splitline As String()
        Dim TempAddress As String
        Dim TempString As String

        'ZipCode.csvファイルを読み込み処理
        PostalFilePath = "Data\" & PostalFileName
        ' The file is read as Shift-JIS, so it must be saved in that encoding.
        FileHandle = New StreamReader(PostalFilePath, System.Text.Encoding.GetEncoding("Shift-JIS"))
        TempLine = FileHandle.ReadLine()
        Do While IsNothing(TempLine) = False
            Try
                ' Fields are split on every comma; quotes are removed later, so a field containing
                ' a comma would shift the indexes.
                Splitline = TempLine.Split(",")
                ' A line with fewer than nine fields throws here and the empty Catch skips it.
                TempAddress = Splitline(7) & Splitline(8)   '市区町村と町域を取り出し
                TempAddress = TempAddress.Replace("""", "")
                ' Substring search means the first matching line in file order wins; an address
                ' "A市B町1-2" matches a line whose joined fields are "A市B町".
                If InStr(Me.TextBox_住所.Text, TempAddress) > 0 Then    '住所の一致検索
                    TempString = Splitline(2)                           '一致した時の郵便番号を取り出し
                    TempString = TempString.Replace("""", "")
                    ' A seven-digit code "1234567" becomes "123-4567": the first three characters,
                    ' a hyphen, and the last four.
                    TempString = Microsoft.VisualBasic.Left(TempString, 3) & "-" & Microsoft.VisualBasic.Right(TempString, 4)
                    Me.TextBox_郵便番号.Text = TempString
                    FileHandle.Close()
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
            TempLine = FileHandle.ReadLine()
        Loop
        FileHandle.Close()
        MsgBox("住所から郵便番号に変換出来ませんでした。" +
               vbCr + vbCr +
               "以下の可能性が考えられます。" + vbCr +
               "・存在しない住所を入力した。" + vbCr +
               "・1つの町域が2つ以上の郵便番号を持つ。")
        ' On no match the postal box is cleared, so a previous code does not remain after a failed
        ' lookup.
        Me.TextBox_郵便番号.Text = ""

    End Sub
#End Region

#Region "郵便番号から住所機能"
    '郵便番号から住所を自動入力します。
    Private Sub Button_郵便番号住所変換_Click(sender As Object, e As EventArgs) Handles Button_郵便番号住所変換.Click
        ' Finds the first line of ZipCode.csv whose field 2 equals the typed postal code without
        ' hyphens, and whose field 12 is "0", then writes fields 6, 7 and 8 joined into the
        ' address box.
        Dim FileHandle As StreamReader
        Dim PostalFilePath As String
        Dim TempLine As String
        Dim Splitline As String()
        Dim TempAddress As String
        Dim TempString As String

        'ZipCode.csvファイルを読み込み処理
        PostalFilePath = "Data\" & PostalFileName
        FileHandle = New StreamReader(PostalFilePath, System.Text.Encoding.GetEncoding("Shift-JIS"))
        TempLine = FileHandle.ReadLine
        ' The hyphen-free code is kept in the postal box's Tag for the comparison; "123-4567"
        ' becomes "1234567".
        Me.TextBox_郵便番号.Tag = Me.TextBox_郵便番号.Text.Replace("-", "")  'ハイフン削除
        Do While IsNothing(TempLine) = False
            Splitline = TempLine.Split(",")
            TempString = Splitline(2)                           '一致を調べる郵便番号を取り出し
            TempString = TempString.Replace("""", "")
            ' Field 2 is compared after its quotes are removed, while field 12 is compared raw
            ' against "0", so that field must be unquoted in the file.
            If TempString = Me.TextBox_郵便番号.Tag AndAlso
                Splitline(12) = "0" Then                        '複数番号が必要なときは無視する。
                ' The three fields are joined with no separators, then all double quotes are
                ' removed from the result.
                TempAddress = Splitline(6) & Splitline(7) & Splitline(8)
                TempAddress = TempAddress.Replace("""", "")
                Me.TextBox_住所.Text = TempAddress

                FileHandle.Close()
                Exit Sub

            End If
            TempLine = FileHandle.ReadLine
        Loop
        FileHandle.Close()
        ' Unlike the address-to-postal lookup, a failure leaves the address box unchanged.
        MsgBox("郵便番号から住所に変換出来ませんでした。以下の可能性が考えられます。・存在しない郵便番号を入力した。・1つの郵便番号で2つ以上の町域を表す。")
    End Sub
#End Region

#Region "顧客必須項目にて validateをチェック"
    ''' <summary>
    ''' Shared by the three required fields; cancelling keeps focus in the field until it is fixed.
    ''' </summary>
    Private Sub TextBox_Need_Validating(sender As Object, e As CancelEventArgs) Handles TextBox_名称.Validating, ComboBox_区分.Validating, TextBox_フリガナ.Validating

        ' When the form's active control has CausesValidation turned off, the check is skipped
        ' entirely.
        If Not Me.ActiveControl.CausesValidation Then Exit Sub
        '入力は必須です。
        If sender.Text = "" OrElse
            InStr(sender.Text, ":") > 0 OrElse      ':は使用できない
            InStr(sender.Text, ";") > 0 OrElse      ';は使用できない
            InStr(sender.Text, "\") > 0 OrElse      '\は使用できない
            InStr(sender.Text, "/") > 0 OrElse      '/は使用できない
            InStr(sender.Text, "<") > 0 OrElse      '<は使用できない
            InStr(sender.Text, ">") > 0 OrElse      '>は使用できない
            InStr(sender.Text, "|") > 0 OrElse      '|は使用できない
            InStr(sender.Text, "%") > 0 OrElse      '%は使用できない
            InStr(sender.Text, "'") > 0 OrElse      ''は使用できない
            InStr(sender.Text, """") > 0 OrElse     '"は使用できない
            InStr(sender.Text, "*") > 0 OrElse      '*は使用できない
            InStr(sender.Text, "?") > 0 OrElse      '?は使用できない
            InStr(sender.Text, "[") > 0 OrElse      '[は使用できない
            InStr(sender.Text, "]") > 0 OrElse      ']は使用できない
            InStr(sender.Text, ",") > 0 Then        ',は使用できない

            MsgBox("入力は必須です。また、" +
                   "半角「:」「;」「\」「/」「<」「>」「|」「%」" +
                   "「'」「""」「*」「?」「[」「]」「,」の文字は使用できません。",
                       MsgBoxStyle.Information)
            ' Cancelling also stops the binding from writing this text back to the row.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The optional fields may be empty; only a single quote is rejected.
    ''' </summary>
    Private Sub TextBox_Validating(sender As Object, e As CancelEventArgs) Handles TextBox_備考.Validating, TextBox_郵便番号.Validating, TextBox_住所.Validating, TextBox_電話番号.Validating, TextBox_携帯電話.Validating, TextBox_会社電話番号.Validating, TextBox_会社携帯電話.Validating, TextBox_敬称.Validating, TextBox_連名1.Validating, TextBox_連名1敬称.Validating, TextBox_連名2敬称.Validating, TextBox_連名2.Validating

        ' Same skip as for the required fields when the active control does not cause validation.
        If Not Me.ActiveControl.CausesValidation Then Exit Sub
        '「'」の使用は制限する。
        If InStr(sender.Text, "'") > 0 Then         '「'」は使用できない 

            MsgBox("半角「'」の文字は使用できません。",
                       MsgBoxStyle.Information)
            e.Cancel = True
        End If

    End Sub

#End Region

    ''' <summary>
    ''' The three values are stored before the dialog is shown because Load, which reads OpenMode
    ''' and CustomerID, runs during ShowDialog.
    ''' </summary>
    Public Overloads Function ShowDialog(Owner As IWin32Window,
                                         Str_CustomerID As String,
                                         Str_RowNo As String,
                                         Str_OpenMode As String) As DialogResult
        Me.CustomerID = Str_CustomerID
        Me.RowNo = Str_RowNo
        Me.OpenMode = Str_OpenMode

        ' The DialogResult from the base ShowDialog is returned through the function name after
        ' the form closes.
        ShowDialog = Me.ShowDialog(Owner)
        ' Disposed once closed, for the reason given in Form_CustomerList.ShowDialog.
        Me.Dispose()
    End Function

End Class
