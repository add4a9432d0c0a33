' Shows one repair job in a dialog whose mode comes from MaintenanceID: "New" copies vehicle and
' customer fields from the owning car form, "Temp" opens a walk-in job whose vehicle and customer
' boxes are typed in, and any other value is a repair ID whose row is loaded from the Access file
' and data-bound. Load first reads two Shift-JIS settings files into the tax rate, the status list
' and the template list, then picks the mode. The delete, save and load-error paths set
' CloseSource so the closing handler skips its discard prompt. Saving a new job passes a trial
' row-count check unless Form_MaintenanceDetail's main form reports registration.
Partial Public Class Form_MaintenanceDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load fills the combo lists and Str_TaxRate before any mode initialiser runs, because those
    ''' initialisers read them; Form_MaintenanceDetail_New, for instance, takes the first status
    ''' item as its default.
    ''' </summary>
    Private Sub Form_MaintenanceDetail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim stContent As String

        'Setting.iniの読み込み
        Dim FileReader1 As New System.IO.StreamReader( _
            "Data\" & SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
        ' Each line is split at every colon and only the first two pieces are used, so a value
        ' that itself holds a colon is cut short: "HtmlOutput:a:b" stores "a". Lines whose first
        ' piece matches no case are skipped.
        stContent = FileReader1.ReadLine()
        Do While IsNothing(stContent) = False
            Dim result As String() = stContent.Split(":"c)
            Select Case result(0)
                Case "TaxRate"
                    Str_TaxRate = result(1)
                Case "HtmlOutput"
                    Str_HtmlOutput = result(1)
                Case "MaintenanceState01"
                    ' Status entries are added in file order, and an empty value such as
                    ' "MaintenanceState05:" adds nothing, so an item's index in the combo need not
                    ' match the number in its key.
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState02"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState03"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState04"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState05"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState06"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState07"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState08"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState09"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState10"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState11"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState12"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState13"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState14"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState15"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState16"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState17"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState18"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState19"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
                Case "MaintenanceState20"
                    If result(1) <> "" Then ComboBox_状況.Items.Add(result(1))
            End Select
            stContent = FileReader1.ReadLine()
        Loop
        FileReader1.Close()

        'Maintenance.iniの読み込み
        Dim FileReader2 As New System.IO.StreamReader( _
            "Data\" & MaintenanceFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
        stContent = FileReader2.ReadLine()
        Do While IsNothing(stContent) = False
            Dim result2 As String() = stContent.Split(":"c)
            ' Each template item is the line's first field, 60 spaces, a semicolon and then the
            ' whole original line, so "Oil:x" becomes "Oil", the padding, then ";Oil:x"; the full
            ' line travels with the item.
            ComboBox_テンプレート.Items.Add(result2(0) & "                                                            ;" & stContent)
            stContent = FileReader2.ReadLine()
        Loop
        FileReader2.Close()

        '状況に応じて初期化を変える
        If MaintenanceID = "New" Then
            '登録モード
            Form_MaintenanceDetail_New()
            ' Delete stays off for an unsaved job; Button_Delete_Click would in any case treat an
            ' ID of "New" as a plain discard.
            Button_Delete.Enabled = False
        ElseIf MaintenanceID = "Temp" Then
            Form_MaintenanceDetail_Temp()
            Button_Delete.Enabled = False
            ' A walk-in job cannot be saved from this form; its vehicle and customer text boxes
            ' are unlocked for typing while the ID, car-detail and status controls are disabled,
            ' so 状況 stays empty.
            Button_Save.Enabled = False
            TextBox_車名.ReadOnly = False
            TextBox_年式.ReadOnly = False
            TextBox_型式.ReadOnly = False
            TextBox_売上時登録番号.ReadOnly = False
            TextBox_売先.ReadOnly = False
            TextBox_売先住所.ReadOnly = False
            TextBox_売先電話番号.ReadOnly = False
            TextBox_売先携帯電話.ReadOnly = False
            TextBox_CarID.Enabled = False
            TextBox_ID.Enabled = False
            Label_排気量.Enabled = False
            TextBox_排気量.Enabled = False
            Label_車輌重量.Enabled = False
            TextBox_車輌重量.Enabled = False
            Label_売上時車検期限.Enabled = False
            TextBox_車検期限.Enabled = False
            Label_修理備考.Enabled = False
            TextBox_修理備考.Enabled = False
            TextBox_売先ID.Enabled = False
            ComboBox_状況.Enabled = False
            Label_状況.Enabled = False
            Button_顧客一覧.Enabled = True
        Else
            '編集モード
            Form_MaintenanceDetail_Edit()
        End If
    End Sub
    Private Sub Form_MaintenanceDetail_New()
        '新規モードで初期化を行う
        Dim f_Car As Form_CarDetail

        '状況は先頭のものを初期表示
        Try
            ' With an empty status list Items(0) throws, and the catch shows the "-未設定-"
            ' placeholder instead.
            ComboBox_状況.Text = ComboBox_状況.Items(0)
        Catch ex As Exception
            ComboBox_状況.Text = "-未設定-"
        End Try
        TextBox_消費税率.Text = Str_TaxRate

        ' In this custom format each "/" is the current culture's date separator.
        TextBox_受付日.Text = Now.ToString("yyyy/MM/dd")
        ' Owner must be a Form_CarDetail: this is a late-bound conversion, so any other owner
        ' throws here. The boxes are copied as plain text, not bound, so later edits on the car
        ' form do not reach this one.
        f_Car = Owner
        TextBox_CarID.Text = f_Car.TextBox_ID.Text
        TextBox_車名.Text = f_Car.TextBox_車名.Text
        TextBox_年式.Text = f_Car.TextBox_年式.Text
        TextBox_型式.Text = f_Car.TextBox_型式.Text
        TextBox_排気量.Text = f_Car.TextBox_排気量.Text
        TextBox_車輌重量.Text = f_Car.TextBox_車輌重量.Text
        TextBox_売上時登録番号.Text = f_Car.TextBox_売上時登録番号.Text
        TextBox_車検期限.Text = f_Car.TextBox_車検期限.Text
        TextBox_売先ID.Text = f_Car.TextBox_売先ID.Text
        TextBox_売先.Text = f_Car.TextBox_売先.Text
        TextBox_売先住所.Text = f_Car.TextBox_売先住所.Text
        TextBox_売先電話番号.Text = f_Car.TextBox_売先電話番号.Text
        TextBox_売先携帯電話.Text = f_Car.TextBox_売先携帯電話.Text
    End Sub
    ''' <summary>
    ''' Edit mode: MaintenanceID must convert with CLng; a non-numeric ID or any database failure
    ''' lands in the outer catch, which sets CloseSource to "Error" and closes the form without the
    ''' discard prompt.
    ''' </summary>
    Private Sub Form_MaintenanceDetail_Edit()
        Dim Dap_SQL As System.Data.OleDb.OleDbDataAdapter
        Dim Con_SQL As System.Data.OleDb.OleDbConnection
        Dim strSQL As String
        Dim Com_SQL As System.Data.OleDb.OleDbCommand
        Dim Dat_SQL As DataTable
        Dim i As Integer

        '初期化
        Try
            strSQL = ""
            ' The connection is not opened here; DataAdapter.Fill opens a closed connection and
            ' closes it again itself.
            Con_SQL = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
            Com_SQL = Con_SQL.CreateCommand
            Dap_SQL = New System.Data.OleDb.OleDbDataAdapter(Com_SQL)
            Dat_SQL = New DataTable

            '顧客テーブルとのマージ
            strSQL += "SELECT "
            strSQL += "テーブル_修理.ID, "
            strSQL += "テーブル_修理.状況, "
            strSQL += "テーブル_修理.受付日, "
            strSQL += "テーブル_修理.完了日, "
            ' Each of the 20 job lines adds five columns, e.g. i = 3 adds 項目3, 単価3, 数量3, 工賃3 and
            ' 原価3; the binding loop below expects exactly these names.
            For i = 1 To 20
                strSQL += "テーブル_修理.項目" & i & ", テーブル_修理.単価" & i & ", テーブル_修理.数量" & i & ", テーブル_修理.工賃" & i & ", テーブル_修理.原価" & i & ", "
            Next
            strSQL += "テーブル_修理.消費税率,"
            strSQL += "テーブル_修理.自賠責保険料,"
            strSQL += "テーブル_修理.重量税,"
            strSQL += "テーブル_修理.証紙印紙代,"
            strSQL += "テーブル_修理.リサイクル税,"
            strSQL += "テーブル_修理.他法定費用,"
            strSQL += "テーブル_修理.修理備考,"
            strSQL += "テーブル_修理.コメント,"
            strSQL += "テーブル_修理.CarID, "
            strSQL += "テーブル_自動車.車名, "
            strSQL += "テーブル_自動車.年式, "
            strSQL += "テーブル_自動車.型式, "
            strSQL += "テーブル_自動車.排気量, "
            strSQL += "テーブル_自動車.車輌重量, "
            strSQL += "テーブル_自動車.売上時登録番号,"
            strSQL += "テーブル_自動車.車検期限, "
            strSQL += "テーブル_自動車.売先ID, "
            strSQL += "テーブル_顧客.名称 AS 売先, "
            strSQL += "テーブル_顧客.住所 AS 売先住所, "
            strSQL += "テーブル_顧客.電話番号 AS 売先電話番号, "
            strSQL += "テーブル_顧客.携帯電話 AS 売先携帯電話"
            strSQL += " FROM "
            ' Both joins are LEFT, so a repair whose car or customer row is gone still returns its
            ' row, with Null in those columns.
            strSQL += "(テーブル_修理"
            strSQL += " LEFT JOIN "
            strSQL += "テーブル_自動車 ON テーブル_自動車.ID = テーブル_修理.CarID)"
            strSQL += " LEFT JOIN "
            strSQL += "テーブル_顧客 ON テーブル_自動車.売先ID = テーブル_顧客.ID"
            ' OleDb parameters are positional, so the "@ID" name is not matched against the SQL;
            ' only the order in Parameters counts.
            strSQL += " WHERE テーブル_修理.ID = ?"
            Com_SQL.CommandText = strSQL
            Com_SQL.Parameters.AddWithValue("@ID", CLng(MaintenanceID))

            ' An ID that matches no repair fills zero rows; the bindings still attach to the empty
            ' table, and the Rows(0) reads below fall into their own catch.
            Dap_SQL.Fill(Dat_SQL)

            'データバインド（日付型)
            Try
                ' With formatting on and "d", dates show in the culture's short date pattern and a
                ' Null date shows as "". OnValidation means typed text reaches the row only when
                ' the box validates.
                TextBox_受付日.DataBindings.Add("Text", Dat_SQL, "受付日", True, DataSourceUpdateMode.OnValidation, "", "d")
                TextBox_完了日.DataBindings.Add("Text", Dat_SQL, "完了日", True, DataSourceUpdateMode.OnValidation, "", "d")
                ' Mono turns an empty date box into 0001/01/01 instead of Null, so the row would read as changed.
                AddHandler TextBox_受付日.DataBindings("Text").Parse, Sub(s, ev) If "" & ev.Value = "" Then ev.Value = DBNull.Value
                AddHandler TextBox_完了日.DataBindings("Text").Parse, Sub(s, ev) If "" & ev.Value = "" Then ev.Value = DBNull.Value
            Catch ex As Exception
                MsgBox("修理データ（日付型）のデータバインドでエラー発生。")
            End Try

            'データバインド（テキスト型）
            Try
                ' FormClosing_Handler gets this DataTable back through TextBox_ID's binding, so
                ' the changed-data prompt depends on this binding existing.
                TextBox_ID.DataBindings.Add("Text", Dat_SQL, "ID")
                ComboBox_状況.DataBindings.Add("Text", Dat_SQL, "状況")
                TextBox_修理備考.DataBindings.Add("Text", Dat_SQL, "修理備考")
                TextBox_コメント.DataBindings.Add("Text", Dat_SQL, "コメント")
            Catch ex As Exception
                MsgBox("修理データ（テキスト型）のデータバインドでエラー発生。")
            End Try

            'データバインド（数値型）
            Try
                '数値型の場合は0だと勝手に非表示にするので、空白を表示するために書式を指定する必要あり
                TextBox_消費税率.DataBindings.Add("Text", Dat_SQL, "消費税率", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_重量税.DataBindings.Add("Text", Dat_SQL, "重量税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_自賠責保険料.DataBindings.Add("Text", Dat_SQL, "自賠責保険料", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_リサイクル税.DataBindings.Add("Text", Dat_SQL, "リサイクル税", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_証紙印紙代.DataBindings.Add("Text", Dat_SQL, "証紙印紙代", True, DataSourceUpdateMode.OnValidation, "", "f0")
                TextBox_他法定費用.DataBindings.Add("Text", Dat_SQL, "他法定費用", True, DataSourceUpdateMode.OnValidation, "", "f0")
                For i = 1 To 20
                    ' The job-line boxes are looked up by name in TableLayoutPanel_Maintenance; if
                    ' one is missing, Controls returns Nothing and the rest of the loop is
                    ' abandoned into the catch.
                    TableLayoutPanel_Maintenance.Controls("TextBox_項目" & i).DataBindings.Add("Text", Dat_SQL, "項目" & i, True, DataSourceUpdateMode.OnValidation, "", "f0")
                    TableLayoutPanel_Maintenance.Controls("TextBox_単価" & i).DataBindings.Add("Text", Dat_SQL, "単価" & i, True, DataSourceUpdateMode.OnValidation, "", "f0")
                    ' 数量 is bound without formatting, so a quantity of 1.5 keeps its decimals,
                    ' while the "f0" columns show no decimal places.
                    TableLayoutPanel_Maintenance.Controls("TextBox_数量" & i).DataBindings.Add("Text", Dat_SQL, "数量" & i)
                    TableLayoutPanel_Maintenance.Controls("TextBox_工賃" & i).DataBindings.Add("Text", Dat_SQL, "工賃" & i, True, DataSourceUpdateMode.OnValidation, "", "f0")
                    TableLayoutPanel_Maintenance.Controls("TextBox_原価" & i).DataBindings.Add("Text", Dat_SQL, "原価" & i, True, DataSourceUpdateMode.OnValidation, "", "f0")
                Next
            Catch ex As Exception
                MsgBox("修理データ（数値型）のデータバインドでエラー発生。")
            End Try

            'データバインド（車両情報／顧客情報）
            Try
                ' Vehicle and customer columns are copied once as text, not bound, so they never
                ' mark the row as changed. Concatenating with "" turns a Null from the LEFT JOIN
                ' into an empty string, which is how the deleted-car case below is detected.
                TextBox_CarID.Text = "" & Dat_SQL.Rows(0).Item("CarID")
                TextBox_車名.Text = "" & Dat_SQL.Rows(0).Item("車名")
                If TextBox_車名.Text = "" Then
                    TextBox_車名.Text = "該当する車両は削除されています。"
                End If
                TextBox_年式.Text = "" & Dat_SQL.Rows(0).Item("年式")
                TextBox_型式.Text = "" & Dat_SQL.Rows(0).Item("型式")
                TextBox_排気量.Text = "" & Dat_SQL.Rows(0).Item("排気量")
                TextBox_車輌重量.Text = "" & Dat_SQL.Rows(0).Item("車輌重量")
                TextBox_売上時登録番号.Text = "" & Dat_SQL.Rows(0).Item("売上時登録番号")
                TextBox_車検期限.Text = "" & Dat_SQL.Rows(0).Item("車検期限")
                TextBox_売先ID.Text = "" & Dat_SQL.Rows(0).Item("売先ID")
                TextBox_売先.Text = "" & Dat_SQL.Rows(0).Item("売先")
                TextBox_売先住所.Text = "" & Dat_SQL.Rows(0).Item("売先住所")
                TextBox_売先電話番号.Text = "" & Dat_SQL.Rows(0).Item("売先電話番号")
                TextBox_売先携帯電話.Text = "" & Dat_SQL.Rows(0).Item("売先携帯電話")
            Catch ex As Exception
                MsgBox("修理データ（車両情報／顧客情報）のデータ参照でエラー発生。")
            End Try

            '消費税計算
            ReCalc_All()

            'リソース解放
            Dat_SQL.Dispose()
            Dap_SQL.Dispose()
            Com_SQL.Dispose()
            Con_SQL.Dispose()
        Catch ex As Exception
            MsgBox("修理データ読み込みSQLでエラー発生。")
            CloseSource = "Error"
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Walk-in setup: the ID box becomes "Temp", which FormClosing_Handler checks to ask before
    ''' discarding; no row is loaded and no bindings are made, so there is nothing for the
    ''' changed-data check to read.
    ''' </summary>
    Private Sub Form_MaintenanceDetail_Temp()
        '新規値セット
        TextBox_ID.Text = "Temp"
        TextBox_受付日.Text = Now.ToString("yyyy/MM/dd")
        TextBox_消費税率.Text = Str_TaxRate
    End Sub
    ''' <summary>
    ''' Closing checks no field, as a modal dialog's close does on .NET. Mono's close checks every
    ''' field first, which shows the required-field message for a walk-in job's empty 状況.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        ' Returning True without visiting the controls also means this call raises no Validating
        ' event, so it pushes no OnValidation binding into the row; FormClosing_Handler pushes the
        ' boxes itself with Form_CarDetail.EndEdit.
        Return True
    End Function
    Private Sub FormClosing_Handler(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closes this form starts itself after a delete, a save or a load error skip every prompt
        ' below.
        If CloseSource = "Delete" Then
            Exit Sub
        ElseIf CloseSource = "Save" Then
            Exit Sub
        ElseIf CloseSource = "Error" Then
            Exit Sub
        ElseIf TextBox_ID.Text = "New" Then
            'フォームを閉じようとしている場合
            If e.CloseReason = CloseReason.UserClosing Then
                ' Only a user close asks; other reasons, such as the owner form or Windows
                ' closing, let the form go without asking. DefaultButton2 makes No the default, so
                ' pressing Enter keeps the form open.
                Dim result As MsgBoxResult = MsgBox( _
                    "新規修理データを破棄して、元の画面に戻ってよろしいですか？", _
                    MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, _
                    Nothing)
                If result = MsgBoxResult.No Then
                    'キャンセルされたとき
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        ElseIf TextBox_ID.Text = "Temp" Then
            'フォームを閉じようとしている場合
            If e.CloseReason = CloseReason.UserClosing Then
                Dim result As MsgBoxResult = MsgBox( _
                    "とびこみ修理データを破棄して、元の画面に戻ってよろしいですか？", _
                    MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, _
                    Nothing)
                If result = MsgBoxResult.No Then
                    'キャンセルされたとき
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        Else
            '現在位置のデータの編集を終了する
            Dim dt As DataTable = TextBox_ID.DataBindings("Text").DataSource
            Dim bsc As BindingManagerBase = Me.BindingContext(dt)
            ' A repair that was not found loaded no row, so there is nothing to ask about.
            If dt.Rows.Count = 0 Then Exit Sub
            '現在編集中の行が変更されたかどうか調べる
            Dim currentRow As DataRow = dt.Rows(0) 'データ編集中
            ' This pushes the boxes' text into the row, so the RowState check below also sees edits
            ' that have not been validated yet, and a box only visited is no change.
            Form_CarDetail.EndEdit(bsc, currentRow)
            ' Fill accepts its rows, so a freshly loaded row starts Unchanged and Modified here
            ' means a bound value was changed on this form.
            If currentRow.RowState = DataRowState.Modified Then
                'フォームを閉じようとしている場合
                If e.CloseReason = CloseReason.UserClosing Then
                    Dim result As MsgBoxResult = MsgBox( _
                        "修理データは変更されていますが、元の画面に戻ってよろしいですか？", _
                        MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, _
                        Nothing)
                    If result = MsgBoxResult.No Then
                        'キャンセルされたとき
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub Button_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Delete.Click
        Dim stResult As MsgBoxResult
        Dim Con_SQL As System.Data.OleDb.OleDbConnection
        Dim strSQL As String
        Dim Com_SQL As System.Data.OleDb.OleDbCommand
        Dim f_Maintenance As Form_MaintenanceList

        ' No is the default button, so Enter cancels the delete.
        stResult = MsgBox( _
                    "現在開いている修理データを削除しますか？", _
                    MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, _
                    Nothing)
        If stResult = MsgBoxResult.No Then
            Exit Sub
        ElseIf TextBox_ID.Text = "New" Then
            ' An unsaved new job has no table row, so it is only discarded.
            MsgBox("新規修理データは保存されずに破棄されました。")
            CloseSource = "Delete"
            Me.Close()
            Exit Sub
        End If
        '削除処理
        Try
            Con_SQL = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
            Com_SQL = Con_SQL.CreateCommand
            strSQL = ""
            strSQL = "DELETE FROM テーブル_修理 WHERE ID = ?"
            Com_SQL.CommandText = strSQL
            ' For an edited job the ID box holds the bound numeric ID; CLng of any other text
            ' throws into the catch.
            Com_SQL.Parameters.AddWithValue("@ID", CLng(TextBox_ID.Text))
            ' ExecuteNonQuery needs an open connection, unlike Fill, so it is opened explicitly
            ' here.
            Con_SQL.Open()

            Com_SQL.ExecuteNonQuery()
            Con_SQL.Close()
            Com_SQL.Dispose()
            Con_SQL.Dispose()
            MsgBox("削除しました。")

            f_Maintenance = Owner
            ' The owner must be a Form_MaintenanceList, and RowNo must be this job's row index in
            ' its grid. The grid row is removed only after the DELETE succeeds, so the list
            ' matches the table without being reloaded.
            ' The bound row itself is deleted: Mono's RemoveAt on a data-bound grid removes another line.
            f_Maintenance.DataGridView_MaintenanceList.Rows(CInt(RowNo)).DataBoundItem.Delete()
            CloseSource = "Delete"
            Me.Close()
        Catch ex As Exception
            ' A failed DELETE leaves the connection open.
            Con_SQL.Close()
            MsgBox("修理データ削除SQLでエラー発生。")
        End Try
    End Sub
    Private Sub Button_Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' A new job is saved by Save_NewRecord, after the trial check when Form_Main.RegistState is
    ''' False; any other ID goes to Save_ExistRecord. Load disables this button for walk-in jobs.
    ''' </summary>
    Private Sub Button_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Save.Click
        '保存（修理）
        If TextBox_ID.Text = "New" Then
            '新規保存
            If Form_Main.RegistState = True Then
                Save_NewRecord()
            Else
                Dim Con_SQL As System.Data.OleDb.OleDbConnection
                Dim Com_SQL As System.Data.OleDb.OleDbCommand
                Dim RecordCount As String

                '新規データ数を取得する（試用版対策）
                Try
                    ' The count uses its own connection, closed before Save_NewRecord runs.
                    Con_SQL = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
                    Com_SQL = Con_SQL.CreateCommand
                    Com_SQL.CommandText = "SELECT COUNT(*) FROM テーブル_修理"
                    Con_SQL.Open()
                    ' COUNT(*) counts every row in the table, not only rows saved in this session.
                    ' RecordCount is a String, so the comparison below converts it to a number.
                    RecordCount = Com_SQL.ExecuteScalar()
                    Con_SQL.Close()
                    Com_SQL.Dispose()
                    Con_SQL.Dispose()

                    ' Example: with 10 rows already in the table, 10 > 9 refuses the save; with 9
                    ' rows it saves, making 10. If the count query fails, the catch reports it and
                    ' nothing is saved.
                    If RecordCount > 9 Then
                        MsgBox("試用版は新規に10件までしか保存できません。")
                    Else
                        Call Save_NewRecord()
                    End If
                Catch ex As Exception
                    MsgBox("修理データ数読み込みSQLでエラー発生。")
                End Try
            End If

        Else
            '既存保存
            Call Save_ExistRecord()
        End If
    End Sub
End Class
