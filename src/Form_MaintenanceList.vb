''' <summary>
''' Lists repair records joined with their car and buyer, lets the user narrow them by car name,
''' model, buyer or status, and opens a detail dialog for a chosen row.
''' DataGridView_MaintenanceList_Load queries the Access database into a DataTable that is bound to
''' the grid. Every filter handler then sets RowFilter on that table's DefaultView, so each new
''' filter replaces the previous one rather than adding to it. When the form is opened through the
''' ShowDialog overload with a CarID, Load restricts the view to that car and disables the controls
''' that would replace the filter. The status choices in the combo box are read from Settings.ini.
''' </summary>
Public Class Form_MaintenanceList
    Private Const MdbFileName As String = "販売管理.mdb"
    Private Const SettingFileName As String = "Settings.ini"

    ''' <summary>
    ''' Set only by the ShowDialog overload, before the base dialog runs Load. When the form is
    ''' shown another way it stays Nothing, which VB compares equal to "", so the full list is
    ''' shown.
    ''' </summary>
    Private CarID As String

    Private Sub Form_MaintenanceList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DataGridView_MaintenanceList_Load()

        ' The grid must already be bound before this block, because the filter is applied to the
        ' bound table's default view.
        If CarID <> "" Then
            Dim dt As DataTable = DataGridView_MaintenanceList.DataSource
            Dim dv As DataView
            dv = dt.DefaultView

            dv.RowFilter = "CarID = '" & CarID & "'"

            TextBox_Search.Text = "CarID：" & CarID & "の修理リストを表示しています"
            TextBox_Mesage.Text = "CarID：" & CarID & "の修理リストを表示しています"
            ' Disabling the refresh, search and status controls keeps the per-car filter in place,
            ' since each of them would overwrite RowFilter or reload the full list.
            Button_更新.Enabled = False
            Button_車名検索.Enabled = False
            Button_売先検索.Enabled = False
            Button_型式検索.Enabled = False
            TextBox_Search.Enabled = False
            ComboBox_状況.Enabled = False
            Me.Text = "CarID：" & CarID & "の修理リスト"
        End If

        'Settings.iniから状況を読み込む
        Dim StrArray() As String
        Dim sr As System.IO.StreamReader
        Dim buf As String
        ' The settings path is relative to the current working directory, whereas the database
        ' path is built from Application.StartupPath.
        sr = New System.IO.StreamReader(
                "Data\" & SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS")
                )

        buf = sr.ReadLine()
        Do Until IsNothing(buf)
            ' Lines are read as Key:Value and only element 1 is used, so a line such as
            ' MaintenanceState03:A:B adds just A.
            StrArray = buf.Split(":")

            ' Keys MaintenanceState01 to MaintenanceState20 all do the same thing. Items are added
            ' in the order their lines appear in the file, not by key number. Empty values are
            ' skipped, and a repeated key adds its value again.
            Select Case StrArray(0)
                Case "MaintenanceState01"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState02"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState03"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState04"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState05"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState06"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState07"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState08"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState09"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState10"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState11"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState12"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState13"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState14"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState15"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState16"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState17"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState18"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If
                Case "MaintenanceState19"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

                Case "MaintenanceState20"
                    If (StrArray(1) <> "") Then
                        ComboBox_状況.Items.Add(StrArray(1))
                    End If

            End Select
            buf = sr.ReadLine()
        Loop
        sr.Close()
    End Sub

    ''' <summary>
    ''' Builds one SELECT across the repair, car and customer tables, fills a new DataTable with it,
    ''' and binds that table to the grid behind a leading button column. Column widths are then set
    ''' by position, so the column order in the SELECT and the order of these steps must stay in
    ''' step.
    ''' </summary>
    Private Sub DataGridView_MaintenanceList_Load()
        'データベースへ接続する
        Dim cn As New System.Data.OleDb.OleDbConnection(
                "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName
        )

        'Adapterオブジェクトを作る
        Dim cmd As System.Data.OleDb.OleDbCommand
        cmd = cn.CreateCommand()
        Dim da As New System.Data.OleDb.OleDbDataAdapter(cmd)

        'DataTable作成
        Dim dt As New System.Data.DataTable

        Dim sql As String = ""
        sql += "SELECT "
        sql += "テーブル_修理.ID, "
        sql += "テーブル_修理.CarID, "
        sql += "テーブル_修理.状況, "
        sql += "テーブル_修理.受付日, "
        sql += "テーブル_修理.完了日, "
        sql += "テーブル_自動車.車名, "
        sql += "テーブル_自動車.色, "
        sql += "テーブル_自動車.型式, "
        sql += "テーブル_自動車.年式, "
        sql += "テーブル_顧客.名称 AS 売先, "
        sql += "テーブル_顧客.フリガナ AS 売先フリガナ, "       '検索用
        sql += "テーブル_自動車.車検期限, "
        ' 総額 starts at 0, adds 20 taxed line amounts and then the untaxed statutory fees, and
        ' ROUND is applied to the whole sum.
        sql += "ROUND(0"
        For i = 1 To 20
            ' Each line i contributes (単価i × 数量i + 工賃i) × (100 + 消費税率) / 100. For example, 単価1 =
            ' 1000, 数量1 = 2, 工賃1 = 500 and a rate of 10 give (2000 + 500) × 1.1 = 2750, and a
            ' further 10000 of fees makes 12750. As in SQL generally, a Null in any added field
            ' makes the whole total Null.
            sql += " + (テーブル_修理.単価" & i & " * テーブル_修理.数量" & i & " + テーブル_修理.工賃" & i & ") * ((100 + 消費税率)/100)"
        Next
        sql += " + テーブル_修理.自賠責保険料"
        sql += " + テーブル_修理.重量税"
        sql += " + テーブル_修理.証紙印紙代"
        sql += " + テーブル_修理.リサイクル税"
        sql += " + テーブル_修理.他法定費用"
        sql += ") AS 総額"
        sql += " FROM "
        ' Jet requires the first join to be wrapped in parentheses when a second join follows.
        ' LEFT JOIN keeps repair rows whose car or buyer is missing, with those columns left Null.
        sql += "(テーブル_修理"
        sql += " LEFT JOIN "
        sql += "テーブル_自動車 ON テーブル_自動車.ID = テーブル_修理.CarID)"
        sql += " LEFT JOIN "
        sql += "テーブル_顧客 ON テーブル_自動車.売先ID = テーブル_顧客.ID"

        ' Rows come newest reception date first. The RowFilter handlers keep this order, since
        ' they only hide rows.
        sql += " ORDER BY テーブル_修理.受付日 DESC;"

        cmd.CommandText = sql

        'SQL実行
        da.Fill(dt)

        'グリッドビューに行ヘッダーは非表示に
        DataGridView_MaintenanceList.RowHeadersVisible = False

        'ボタン列を追加する
        Dim buttonColumn As New DataGridViewButtonColumn()
        'ボタンの表示文字として、列のTextを使用する設定にする
        buttonColumn.UseColumnTextForButtonValue = True
        'ボタンの表示文字を設定する
        buttonColumn.Text = "詳細"
        'DataGridView_MaintenanceListにbuttonColumnを追加する
        DataGridView_MaintenanceList.Columns.Add(buttonColumn)

        'データグリッドビューにデータをセット
        DataGridView_MaintenanceList.DataSource = dt

        'グリッドビューの列幅調整
        DataGridView_MaintenanceList.Columns(0).Width = 40

        'ボタン列の表示調整
        DataGridView_MaintenanceList.Columns(0).DefaultCellStyle.BackColor =
            System.Drawing.SystemColors.Control
        ' CellContentClick checks for the name Button0 to tell button clicks from clicks on other
        ' cells.
        DataGridView_MaintenanceList.Columns(0).Name = "Button0"
        DataGridView_MaintenanceList.Columns(0).HeaderText = ""
        DataGridView_MaintenanceList.Columns(0).DefaultCellStyle.SelectionBackColor =
                         System.Drawing.SystemColors.Control
        DataGridView_MaintenanceList.Columns(0).DefaultCellStyle.SelectionForeColor =
                         System.Drawing.SystemColors.ControlText

        DataGridView_MaintenanceList.Columns(1).Width = 30
        DataGridView_MaintenanceList.Columns(2).Visible = False
        DataGridView_MaintenanceList.Columns(3).Width = 80
        DataGridView_MaintenanceList.Columns(4).Width = 70
        DataGridView_MaintenanceList.Columns(5).Width = 70
        DataGridView_MaintenanceList.Columns(6).Width = 120
        DataGridView_MaintenanceList.Columns(7).Width = 35
        DataGridView_MaintenanceList.Columns(8).Width = 70
        DataGridView_MaintenanceList.Columns(9).Width = 40
        DataGridView_MaintenanceList.Columns(10).Width = 75
        DataGridView_MaintenanceList.Columns(11).Width = 75
        DataGridView_MaintenanceList.Columns(12).Width = 70
        DataGridView_MaintenanceList.Columns(13).Width = 60
        DataGridView_MaintenanceList.Columns(13).DefaultCellStyle.Alignment =
                         DataGridViewContentAlignment.MiddleRight
        ' The "c" format shows 総額 as currency in the current culture.
        DataGridView_MaintenanceList.Columns(13).DefaultCellStyle.Format = "c"
        '片付け
        dt.Dispose()
        da.Dispose()
        cmd.Dispose()
        cn.Dispose()
    End Sub

    Private Sub DataGridView_MaintenanceList_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_MaintenanceList.CellContentClick
        'クリックされたセルのあるデータグリッドビューコントロール
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        ' A RowIndex of -1 is the header row, which must not open a dialog.
        If dgv.Columns(e.ColumnIndex).Name = "Button0" _
        And e.RowIndex >= 0 Then
            'クリックされた行のキーコード（ID）を取得する

            Dim nID = CInt(DataGridView_MaintenanceList(1, e.RowIndex).Value)
            ' The ID is read from grid column 1, which the load routine places right after the
            ' button column. The ID and the row index both go to Form_MaintenanceDetail.ShowDialog
            ' as strings.
            Dim StrRowIndex As String = e.RowIndex


            Dim f = New Form_MaintenanceDetail()
            f.ShowInTaskbar = False
            ' The dialog is modal with this form as its owner, so the list cannot be used until
            ' the detail form closes.
            f.ShowDialog(Me, CStr(nID), StrRowIndex)

        End If
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This is Public, so other code can call it to reload. It clears the search text, status
    ''' choice and message, then rebuilds the grid.
    ''' </summary>
    Public Sub Button_更新_Click(sender As Object, e As EventArgs) Handles Button_更新.Click
        TextBox_Search.Text = ""
        ComboBox_状況.SelectedIndex = -1
        TextBox_Mesage.Text = "ここにメッセージが表示されます。"

        '既存データグリッドビュークリア
        DataGridView_MaintenanceList.DataSource = Nothing
        ' Columns must be cleared before reloading, because the load routine adds a new button
        ' column every time and sets widths by index. Without this the grid would gain a second
        ' button column and every index would shift.
        DataGridView_MaintenanceList.Columns.Clear()


        DataGridView_MaintenanceList_Load()

    End Sub

    Private Sub Button_車名検索_Click(sender As Object, e As EventArgs) Handles Button_車名検索.Click
        Try

            Dim dt As DataTable = DataGridView_MaintenanceList.DataSource
            Dim dv As DataView
            dv = dt.DefaultView

            ' The pattern has % on both sides, so typed text matches anywhere inside the car name.
            dv.RowFilter = "車名 LIKE '%" & TextBox_Search.Text & "%'"

            ' Clearing the status choice shows that it no longer applies. The SelectedIndexChanged
            ' event this raises exits early, so this filter survives.
            ComboBox_状況.SelectedIndex = -1
            TextBox_Mesage.Text = "車名「" & TextBox_Search.Text & "」で絞り込み表示されています。"

        Catch ex As Exception
            ' Any exception while building or applying the filter, such as typed text that makes
            ' an expression the DataView cannot parse, is reported here instead of stopping the
            ' form.
            MsgBox("検索できない文字が含まれています。",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' vbCr is the character the Enter key produces in KeyPress, so pressing Enter runs the same
    ''' car-name filter as Button_車名検索.
    ''' </summary>
    Private Sub TextBox_Search_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_Search.KeyPress
        'Enterキーが押された時は、車名で絞り込む
        If e.KeyChar = vbCr Then
            Try

                Dim dt As DataTable = DataGridView_MaintenanceList.DataSource
                Dim dv As DataView
                dv = dt.DefaultView

                dv.RowFilter = "車名 LIKE '%" & TextBox_Search.Text & "%'"
                ComboBox_状況.SelectedIndex = -1
                TextBox_Mesage.Text = "車名「" & TextBox_Search.Text & "」で絞り込み表示されています。"

            Catch ex As Exception
                MsgBox("検索できない文字が含まれています。",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Uses the same pattern as the car-name search, applied to the 型式 column.
    ''' </summary>
    Private Sub Button_型式検索_Click(sender As Object, e As EventArgs) Handles Button_型式検索.Click
        Try
            Dim dt As DataTable = DataGridView_MaintenanceList.DataSource
            Dim dv As DataView
            dv = dt.DefaultView

            dv.RowFilter = "型式 LIKE '%" & TextBox_Search.Text & "%'"

            ComboBox_状況.SelectedIndex = -1

            TextBox_Mesage.Text = "型式「" & TextBox_Search.Text & "」で絞り込み表示されています。"

        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub Button_売先検索_Click(sender As Object, e As EventArgs) Handles Button_売先検索.Click
        Try
            Dim dt As DataTable = DataGridView_MaintenanceList.DataSource
            Dim dv As DataView
            dv = dt.DefaultView

            ' A row matches on either the buyer's name or its furigana, so the reading can be
            ' typed instead of the kanji name.
            dv.RowFilter = "売先 LIKE '%" & TextBox_Search.Text & "%'" _
                            & " or 売先フリガナ LIKE '%" & TextBox_Search.Text & "%'"
            ComboBox_状況.SelectedIndex = -1

            TextBox_Mesage.Text = "売先「" & TextBox_Search.Text & "」で絞り込み表示されています。"

        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Private Sub ComboBox_状況_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_状況.SelectedIndexChanged
        ' A search clears the selection (-1), which must not replace its filter.
        If ComboBox_状況.SelectedIndex = -1 Then
            Exit Sub
        End If
        Try
            Dim dt As DataTable = DataGridView_MaintenanceList.DataSource
            Dim dv As DataView
            dv = dt.DefaultView

            ' Status uses an exact match on the chosen text rather than LIKE.
            dv.RowFilter = "状況 = '" & ComboBox_状況.Text & "'"

            ' The search text is cleared because the status filter has replaced any text filter
            ' that was active.
            TextBox_Search.Text = ""

            TextBox_Mesage.Text = "状況「" & ComboBox_状況.Text & "」で絞り込み表示されています。"
        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        End Try
    End Sub

    Public Overloads Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window,
        ByVal Str_CarID As String) _
    As System.Windows.Forms.DialogResult
        ' CarID must be set before MyBase.ShowDialog, because that call raises Load, which reads
        ' it.
        Me.CarID = Str_CarID
        ShowDialog = MyBase.ShowDialog(Owner)
        ' Disposed once closed, for the reason given in Form_CarDetail.ShowDialog.
        Me.Dispose()
    End Function
End Class
