' Shows the customer table in a grid so the user can browse, filter and pick customers, and
' exports the rows currently shown as an address list. Callers open the form through the
' ShowDialog overload, which stores a source-form string before Load runs; the grid loader reads
' that string and leaves only the matching action button column visible. The detail button opens
' the customer detail dialog. Each paste button copies the chosen row into text boxes on the
' owning form and then closes this form. The name, reading, address and category filters all write
' the same DataView RowFilter, and the export reads whichever rows that filter leaves in the grid,
' producing either an Excel workbook through late-bound automation or an HTML page built from
' resource templates, as the settings file decides.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Text

Public Class Form_CustomerList

    ''' <summary>
    ''' The database is opened from the Data folder under Application.StartupPath, so it does not
    ''' depend on the current working directory.
    ''' </summary>
    Const MdbFileName As String = "販売管理.mdb"        'データベースファイル名
    ''' <summary>
    ''' Read as colon-separated key:value lines in Shift-JIS. It is opened through the relative path
    ''' "Data\", so unlike the database it is resolved against the current working directory.
    ''' </summary>
    Const SettingFileName As String = "Settings.ini"    '設定ファイル
    ''' <summary>
    ''' Set only by the ShowDialog overload before Load. "Top", "Buy", "Sell" and "Maintenance" each
    ''' leave exactly one button column visible. Any other value, including Nothing when the form is
    ''' shown another way, hides none of the four.
    ''' </summary>
    Dim SourceForm As String
    ''' <summary>
    ''' Keeps the last HtmlOutput value read from the settings file, and only the exact string "1"
    ''' selects HTML. If the key is absent, the previous value stays (initially "0"), which means
    ''' Excel.
    ''' </summary>
    Dim Str_HtmlOutput As String = "0"                  'HTML出力


    ''' <summary>
    ''' Fills the grid first and then adds category choices from the settings file. A missing
    ''' settings file therefore raises an exception from this handler after the grid is already
    ''' populated.
    ''' </summary>
    Private Sub Form_CustomerList_Load(ByVal sender As System.Object,
                                       ByVal e As System.EventArgs) Handles MyBase.Load

        DataGridView_CustomerList_Load()

        Dim Setting As String
        Dim SettingSplit() As String
        Dim reader As StreamReader

        reader = New StreamReader("Data\" & SettingFileName, Encoding.GetEncoding("Shift-JIS"))
        Setting = reader.ReadLine
        Do Until IsNothing(Setting)
            ' Split cuts at every colon, so "CustomerCategory03:Retail:East" adds only "Retail". A
            ' matching key with no colon at all leaves SettingSplit(1) out of range and throws.
            SettingSplit = Setting.Split(":")
            ' Keys CustomerCategory01 to CustomerCategory20 are all handled the same way. Items
            ' appear in the order their lines occur in the file, not by key number. A repeated
            ' value is added twice, empty values are skipped, and other keys are ignored.
            Select Case SettingSplit(0)
                Case "CustomerCategory01"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory02"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory03"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory04"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory05"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory06"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory07"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory08"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory09"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory10"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory11"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory12"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory13"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory14"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory15"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory16"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory17"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory18"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory19"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If
                Case "CustomerCategory20"   '単一フォーマットの項目
                    If Not SettingSplit(1) = "" Then
                        ComboBox_区分.Items.Add(SettingSplit(1))
                    End If

            End Select
            Setting = reader.ReadLine
        Loop

        reader.Close()

    End Sub

    ''' <summary>
    ''' Adds four button columns before binding the query result. The buttons therefore take indices
    ''' 0 to 3, and the 13 selected fields take 4 to 16 in SELECT order: ID 4, 区分 5, 名称 6, フリガナ 7,
    ''' 電話番号 8, 携帯電話 9, 住所 10, 郵便番号 11, 敬称 12, 連名1 13, 連名1敬称 14, 連名2 15, 連名2敬称 16. Every hard-coded
    ''' column index elsewhere in this form depends on this layout.
    ''' </summary>
    Private Sub DataGridView_CustomerList_Load()

        Dim con As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" &
                                                         "Data Source=" & Application.StartupPath & "\Data\" &
                                                         MdbFileName)

        'OleDbCommandオブジェクトを作成
        Dim Cmd As System.Data.OleDb.OleDbCommand = con.CreateCommand()

        'SELECTステートメントを書く
        Dim adapter As New System.Data.OleDb.OleDbDataAdapter(Cmd)
        Dim CmdText As String = ""
        Dim Dt_CustomerList As New System.Data.DataTable

        CmdText &= "SELECT "
        CmdText &= "テーブル_顧客.ID, "
        CmdText &= "テーブル_顧客.区分, "
        CmdText &= "テーブル_顧客.名称, "
        CmdText &= "テーブル_顧客.フリガナ, "
        CmdText &= "テーブル_顧客.電話番号, "
        CmdText &= "テーブル_顧客.携帯電話, "
        CmdText &= "テーブル_顧客.住所, "
        CmdText &= "テーブル_顧客.郵便番号, "
        CmdText &= "テーブル_顧客.敬称, "
        CmdText &= "テーブル_顧客.連名1, "
        CmdText &= "テーブル_顧客.連名1敬称, "
        CmdText &= "テーブル_顧客.連名2, "
        CmdText &= "テーブル_顧客.連名2敬称 "
        CmdText &= " FROM テーブル_顧客"
        ' Descending ID order puts the highest IDs first, both in the grid and in each export.
        CmdText &= " ORDER BY テーブル_顧客.ID DESC;"
        ' The adapter's Fill, below, opens the closed connection itself and closes it again, so no
        ' explicit Open is needed.
        Cmd.CommandText = CmdText

        'Fillメソッドにより、SELECTが実行され、取得したレコードが追加される
        adapter.Fill(Dt_CustomerList)

        ' With row headers hidden, content clicks can only come from real columns.
        DataGridView_CustomerList.RowHeadersVisible = False

        ' Added before DataSource is set so that this column lands ahead of the bound fields.
        ' UseColumnTextForButtonValue shows the same caption on every row.
        Dim ButtonColumn_詳細 As New DataGridViewButtonColumn
        ButtonColumn_詳細.UseColumnTextForButtonValue = True
        ButtonColumn_詳細.Text = "詳細"
        DataGridView_CustomerList.Columns.Add(ButtonColumn_詳細)

        Dim ButtonColumn_仕入先貼付 As New DataGridViewButtonColumn
        ButtonColumn_仕入先貼付.UseColumnTextForButtonValue = True
        ButtonColumn_仕入先貼付.Text = "仕入先に貼付"
        DataGridView_CustomerList.Columns.Add(ButtonColumn_仕入先貼付)

        Dim ButtonColumn_売先貼付 As New DataGridViewButtonColumn
        ButtonColumn_売先貼付.UseColumnTextForButtonValue = True
        ButtonColumn_売先貼付.Text = "売先に貼付"
        DataGridView_CustomerList.Columns.Add(ButtonColumn_売先貼付)

        Dim ButtonColumn_修理貼付 As New DataGridViewButtonColumn
        ButtonColumn_修理貼付.UseColumnTextForButtonValue = True
        ButtonColumn_修理貼付.Text = "修理に貼付"
        DataGridView_CustomerList.Columns.Add(ButtonColumn_修理貼付)

        ' Binding a DataTable makes the grid show its DefaultView. That is why the filter handlers
        ' cast DataSource back to DataTable and set DefaultView.RowFilter.
        DataGridView_CustomerList.DataSource = Dt_CustomerList

        ' The names Button0 to Button3 are what CellContentClick matches on. The selection colours
        ' equal the normal ones, so a selected row does not recolour the buttons.
        DataGridView_CustomerList.Columns(0).Width = 80
        DataGridView_CustomerList.Columns(0).DefaultCellStyle.BackColor = SystemColors.Control
        DataGridView_CustomerList.Columns(0).Name = "Button0"
        DataGridView_CustomerList.Columns(0).HeaderText = ""
        DataGridView_CustomerList.Columns(0).DefaultCellStyle.SelectionBackColor = SystemColors.Control
        DataGridView_CustomerList.Columns(0).DefaultCellStyle.SelectionForeColor = SystemColors.ControlText

        DataGridView_CustomerList.Columns(1).Width = 80
        DataGridView_CustomerList.Columns(1).DefaultCellStyle.BackColor = SystemColors.Control
        DataGridView_CustomerList.Columns(1).Name = "Button1"
        DataGridView_CustomerList.Columns(1).HeaderText = ""
        DataGridView_CustomerList.Columns(1).DefaultCellStyle.SelectionBackColor = SystemColors.Control
        DataGridView_CustomerList.Columns(1).DefaultCellStyle.SelectionForeColor = SystemColors.ControlText

        DataGridView_CustomerList.Columns(2).Width = 80
        DataGridView_CustomerList.Columns(2).DefaultCellStyle.BackColor = SystemColors.Control
        DataGridView_CustomerList.Columns(2).Name = "Button2"
        DataGridView_CustomerList.Columns(2).HeaderText = ""
        DataGridView_CustomerList.Columns(2).DefaultCellStyle.SelectionBackColor = SystemColors.Control
        DataGridView_CustomerList.Columns(2).DefaultCellStyle.SelectionForeColor = SystemColors.ControlText

        DataGridView_CustomerList.Columns(3).Width = 80
        DataGridView_CustomerList.Columns(3).DefaultCellStyle.BackColor = SystemColors.Control
        DataGridView_CustomerList.Columns(3).Name = "Button3"
        DataGridView_CustomerList.Columns(3).HeaderText = ""
        DataGridView_CustomerList.Columns(3).DefaultCellStyle.SelectionBackColor = SystemColors.Control
        DataGridView_CustomerList.Columns(3).DefaultCellStyle.SelectionForeColor = SystemColors.ControlText

        ' Top keeps the detail button, Buy keeps the supplier paste, Sell keeps the sale paste,
        ' and Maintenance keeps the repair paste.
        If SourceForm = "Top" Then
            DataGridView_CustomerList.Columns(1).Visible = False
            DataGridView_CustomerList.Columns(2).Visible = False
            DataGridView_CustomerList.Columns(3).Visible = False
        End If

        If SourceForm = "Buy" Then
            DataGridView_CustomerList.Columns(0).Visible = False
            DataGridView_CustomerList.Columns(2).Visible = False
            DataGridView_CustomerList.Columns(3).Visible = False
        End If

        If SourceForm = "Sell" Then
            DataGridView_CustomerList.Columns(0).Visible = False
            DataGridView_CustomerList.Columns(1).Visible = False
            DataGridView_CustomerList.Columns(3).Visible = False
        End If

        If SourceForm = "Maintenance" Then
            DataGridView_CustomerList.Columns(0).Visible = False
            DataGridView_CustomerList.Columns(1).Visible = False
            DataGridView_CustomerList.Columns(2).Visible = False
        End If

        ' Widths for the visible fields, from ID at index 4 through address at index 10.
        DataGridView_CustomerList.Columns(4).Width = 30
        DataGridView_CustomerList.Columns(5).Width = 60
        DataGridView_CustomerList.Columns(6).Width = 120
        DataGridView_CustomerList.Columns(7).Width = 120
        DataGridView_CustomerList.Columns(8).Width = 90
        DataGridView_CustomerList.Columns(9).Width = 90
        DataGridView_CustomerList.Columns(10).Width = 180

        ' Postal code, honorific and joint-name fields stay bound but hidden, because both exports
        ' read them from these grid cells.
        DataGridView_CustomerList.Columns(11).Visible = False
        DataGridView_CustomerList.Columns(12).Visible = False
        DataGridView_CustomerList.Columns(13).Visible = False
        DataGridView_CustomerList.Columns(14).Visible = False
        DataGridView_CustomerList.Columns(15).Visible = False
        DataGridView_CustomerList.Columns(16).Visible = False

        Dt_CustomerList.Dispose()
        adapter.Dispose()
        Cmd.Dispose()
        con.Dispose()

    End Sub

    ''' <summary>
    ''' Dispatches on the clicked column's name. The paste branches cast Owner with DirectCast
    ''' outside their Try, so the owner must be a Form_CarDetail for Button1 and Button2 and a
    ''' Form_MaintenanceDetail for Button3, or an InvalidCastException escapes.
    ''' </summary>
    Private Sub DataGridView_CustomerList_CellContentClick(ByVal sender As Object,
                                                      ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                                      Handles DataGridView_CustomerList.CellContentClick
        Dim dgv As DataGridView = CType(sender, DataGridView)
        Dim ID_Customer As Integer
        Dim RowNumber_Customer As String

        ' Header clicks have RowIndex -1 and are excluded.
        If dgv.Columns(e.ColumnIndex).Name = "Button0" And e.RowIndex >= 0 Then

            ' Column 4 holds ID. The ID and the row index are both passed as text, together with
            ' "Edit_List", to the detail form's own ShowDialog overload.
            ID_Customer = CInt(DataGridView_CustomerList.Item(4, e.RowIndex).Value)
            RowNumber_Customer = CStr(e.RowIndex)

            Dim f As New Form_CustomerDetail

            f.ShowInTaskbar = False

            f.ShowDialog(Me, CStr(ID_Customer), RowNumber_Customer, "Edit_List")

        End If

        If dgv.Columns(e.ColumnIndex).Name = "Button1" And e.RowIndex >= 0 Then

            Dim frm As Form_CarDetail = DirectCast(Me.Owner, Form_CarDetail)

            Try
                ' Copies ID from column 4, name from 6, フリガナ from 7 into Tag, phone from 8, mobile
                ' from 9 and address from 10. The "" prefix turns a DBNull cell into an empty
                ' string.
                frm.TextBox_仕入先ID.Text = CStr(DataGridView_CustomerList.Item(4, e.RowIndex).Value)
                frm.TextBox_仕入先.Text = "" & DataGridView_CustomerList.Item(6, e.RowIndex).Value
                frm.TextBox_仕入先.Tag = "" & DataGridView_CustomerList.Item(7, e.RowIndex).Value
                frm.TextBox_仕入電話番号.Text = "" & DataGridView_CustomerList.Item(8, e.RowIndex).Value
                frm.TextBox_仕入携帯電話.Text = "" & DataGridView_CustomerList.Item(9, e.RowIndex).Value
                frm.TextBox_仕入住所.Text = "" & DataGridView_CustomerList.Item(10, e.RowIndex).Value
                frm.Button_仕入先詳細.Enabled = True
                frm.Button_仕入先クリア.Enabled = True
            Catch ex As Exception
                MsgBox("仕入先情報貼り付けでエラーが発生しました。")
            End Try
            ' Runs whether or not the paste succeeded, so the list closes even after the error
            ' message.
            Me.Close()
        End If

        ' Same copy as the supplier branch, but into the sale fields of the owning form.
        If dgv.Columns(e.ColumnIndex).Name = "Button2" And e.RowIndex >= 0 Then

            Dim frm As Form_CarDetail = DirectCast(Me.Owner, Form_CarDetail)

            Try
                frm.TextBox_売先ID.Text = CStr(DataGridView_CustomerList.Item(4, e.RowIndex).Value)
                frm.TextBox_売先.Text = "" & DataGridView_CustomerList.Item(6, e.RowIndex).Value
                frm.TextBox_売先.Tag = "" & DataGridView_CustomerList.Item(7, e.RowIndex).Value
                frm.TextBox_売先電話番号.Text = "" & DataGridView_CustomerList.Item(8, e.RowIndex).Value
                frm.TextBox_売先携帯電話.Text = "" & DataGridView_CustomerList.Item(9, e.RowIndex).Value
                frm.TextBox_売先住所.Text = "" & DataGridView_CustomerList.Item(10, e.RowIndex).Value
                frm.Button_売先詳細.Enabled = True
                frm.Button_売先クリア.Enabled = True
            Catch ex As Exception
                MsgBox("売先情報貼り付けでエラーが発生しました。")
            End Try
            Me.Close()
        End If

        If dgv.Columns(e.ColumnIndex).Name = "Button3" And e.RowIndex >= 0 Then

            ' Unlike the two car detail branches, this one stores no フリガナ in Tag and enables no
            ' buttons on the owner.
            Dim frm As Form_MaintenanceDetail = DirectCast(Me.Owner, Form_MaintenanceDetail)

            Try
                frm.TextBox_売先ID.Text = CStr(DataGridView_CustomerList.Item(4, e.RowIndex).Value)
                frm.TextBox_売先.Text = "" & DataGridView_CustomerList.Item(6, e.RowIndex).Value
                frm.TextBox_売先電話番号.Text = "" & DataGridView_CustomerList.Item(8, e.RowIndex).Value
                frm.TextBox_売先携帯電話.Text = "" & DataGridView_CustomerList.Item(9, e.RowIndex).Value
                frm.TextBox_売先住所.Text = "" & DataGridView_CustomerList.Item(10, e.RowIndex).Value
            Catch ex As Exception
                MsgBox("修理顧客情報貼り付けでエラーが発生しました。")
            End Try

            Me.Close()
        End If

    End Sub

    Private Sub Button_Cancel_Click(ByVal sender As System.Object,
                                    ByVal e As System.EventArgs) Handles Button_Cancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Public, so other code can trigger a reload. Clearing Columns before calling the loader is
    ''' required because the loader adds the four button columns again; otherwise they would
    ''' accumulate and shift every hard-coded index.
    ''' </summary>
    Public Sub Button_更新_Click(ByVal sender As System.Object,
                                ByVal e As System.EventArgs) Handles Button_更新.Click

        TextBox_Search.Text = ""
        ' The category change handler returns at once for index -1, so this only clears the combo
        ' box display.
        ComboBox_区分.SelectedIndex = -1
        TextBox_Mesage.Text = "ここにメッセージが表示されます。"

        DataGridView_CustomerList.DataSource = Nothing
        DataGridView_CustomerList.Columns.Clear()
        DataGridView_CustomerList_Load()

    End Sub

    ''' <summary>
    ''' Substring filter on name or reading. Typing 田 yields "名称 LIKE '%田%' or フリガナ LIKE '%田%'".
    ''' Text that the expression parser rejects, such as a single quote, ends in the catch. An empty
    ''' box still hides rows whose name and reading are both null.
    ''' </summary>
    Private Sub Button_名称検索_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) Handles Button_名称検索.Click

        Try
            Dim dt As DataTable = DirectCast(DataGridView_CustomerList.DataSource, DataTable)
            Dim dv As DataView = dt.DefaultView
            dv.RowFilter = "名称 LIKE '%" & TextBox_Search.Text & "%' or フリガナ LIKE '%" & TextBox_Search.Text & "%'"
            ' Each filter replaces the whole RowFilter, so the category selection no longer
            ' applies and is cleared.
            ComboBox_区分.SelectedIndex = -1
            TextBox_Mesage.Text = "名称「" & TextBox_Search.Text & "」で絞り込み表示されています。"
        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
        End Try


    End Sub

    ''' <summary>
    ''' Applies the same filter as the name search button when Enter is pressed, so the two copies
    ''' must be changed together.
    ''' </summary>
    Private Sub TextBox_Search_KeyPress(ByVal sender As Object,
                                        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_Search.KeyPress

        'フィルタリング
        If e.KeyChar = vbCr Then
            Try
                Dim dt As DataTable = DirectCast(DataGridView_CustomerList.DataSource, DataTable)
                Dim dv As DataView = dt.DefaultView
                dv.RowFilter = "名称 LIKE '%" & TextBox_Search.Text & "%' or フリガナ LIKE '%" & TextBox_Search.Text & "%'"
                ComboBox_区分.SelectedIndex = -1
                TextBox_Mesage.Text = "名称「" & TextBox_Search.Text & "」で絞り込み表示されています。"
            Catch ex As Exception
                MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Substring filter on the address field alone. It replaces any name or category filter.
    ''' </summary>
    Private Sub Button_住所検索_Click(ByVal sender As System.Object,
                                      ByVal e As System.EventArgs) Handles Button_住所検索.Click

        Try
            Dim dt As DataTable = DirectCast(DataGridView_CustomerList.DataSource, DataTable)
            Dim dv As DataView = dt.DefaultView
            dv.RowFilter = "住所 LIKE '%" & TextBox_Search.Text & "%'"
            ComboBox_区分.SelectedIndex = -1
            TextBox_Mesage.Text = "住所「" & TextBox_Search.Text & "」で絞り込み表示されています。"
        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Selecting a category replaces any name or address filter and clears the search text.
    ''' Clearing the search text does not change the filter by itself.
    ''' </summary>
    Private Sub ComboBox_顧客区分_SelectedIndexChanged(ByVal sender As System.Object,
                                                    ByVal e As System.EventArgs) Handles ComboBox_区分.SelectedIndexChanged
        '選択解除時は他の絞り込みを上書きしない
        If ComboBox_区分.SelectedIndex = -1 Then
            Exit Sub
        End If
        Try
            Dim dt As DataTable = DirectCast(DataGridView_CustomerList.DataSource, DataTable)
            Dim dv As DataView = dt.DefaultView
            ' This is an exact match on 区分.
            dv.RowFilter = "区分 = '" & ComboBox_区分.Text & "'"
            TextBox_Search.Text = ""
            TextBox_Mesage.Text = "区分「" & ComboBox_区分.Text & "」で絞り込み表示されています。"
        Catch ex As Exception
            MsgBox("検索できない文字が含まれています。", MsgBoxStyle.Information)
        End Try

    End Sub


    ''' <summary>
    ''' Reads HtmlOutput again on every click, so edits to the settings file take effect without
    ''' reopening the form. Rows.Count counts only the rows the current filter leaves, and with none
    ''' the export is refused.
    ''' </summary>
    Private Sub Button_宛名リスト_Click(ByVal sender As System.Object,
                                          ByVal e As System.EventArgs) Handles Button_宛名リスト.Click

        If DataGridView_CustomerList.Rows.Count > 0 Then

            Dim Setting As String
            Dim SettingSplit() As String
            Dim reader As StreamReader

            reader = New StreamReader("Data\" & SettingFileName, Encoding.GetEncoding("Shift-JIS"))
            Setting = reader.ReadLine
            Do Until IsNothing(Setting)
                SettingSplit = Setting.Split(":")
                Select Case SettingSplit(0)
                    Case "HtmlOutput"
                        Str_HtmlOutput = SettingSplit(1)
                End Select
                Setting = reader.ReadLine
            Loop
            reader.Close()

            If Str_HtmlOutput = "1" Then
                宛名リスト出力_HTML()
            Else
                宛名リスト出力_EXCEL()
            End If

        Else
            MsgBox("リストに表示されている件数が0件です。")
        End If

    End Sub

    ''' <summary>
    ''' Exports the visible rows into a workbook created from a resource template, then lets the
    ''' user choose where to save it.
    ''' </summary>
    Private Sub 宛名リスト出力_EXCEL()

        Try
            Dim App_Excel As Object
            Dim objBook As Object
            Dim objSheet As Object
            App_Excel = Nothing
            objBook = Nothing
            objSheet = Nothing
            ' Late-bound under Option Strict Off. The outer Catch shows the Excel-not-installed
            ' message for any exception raised before the inner Try, not only for a failure of
            ' CreateObject.
            App_Excel = CreateObject("Excel.Application")

            TextBox_Mesage.Text = "ファイルを出力しています。"
            TextBox_Mesage.Refresh()

            ProgressBar.Visible = True       'プログレスバーを表示する
            ProgressBar.Value = 0       'プログレスバーの値を0にする
            ' With N rows the bar runs from 0 to N-1, matching the loop index; for example, 3 rows
            ' give a Maximum of 2. The click handler guarantees N is at least 1, so Maximum is
            ' never negative.
            ProgressBar.Maximum = DataGridView_CustomerList.Rows.Count - 1 'プログレスバーの最大値を指定する

            ' The template bytes are written to a temp file because Workbooks.Add takes a path.
            ' Add creates a new workbook based on that file, so the file can be deleted straight
            ' after.
            Dim ExcelTempFile As String = System.IO.Path.GetTempFileName
            System.IO.File.WriteAllBytes(ExcelTempFile, My.Resources.雛形_宛名リストEXCEL)

            'Excel読込
            objBook = App_Excel.Workbooks.Add(ExcelTempFile)
            System.IO.File.Delete(ExcelTempFile)

            '初めのシートを選択する
            objSheet = objBook.Worksheets(1)

            'Excelシートへの書き込み
            Dim i As Integer
            ' Grid row i goes to sheet row i+2, leaving row 1 to the template; the third grid row
            ' (i=2) lands in sheet row 4. Sheet columns 1 to 10 take grid columns 4, 5, 6, 12 to
            ' 16, 11 and 10, so postal code comes before address.
            For i = 0 To DataGridView_CustomerList.Rows.Count - 1
                objSheet.Cells(i + 2, 1) = DataGridView_CustomerList.Item(4, i).Value '顧客ID
                objSheet.Cells(i + 2, 2) = DataGridView_CustomerList.Item(5, i).Value '顧客区分
                objSheet.Cells(i + 2, 3) = DataGridView_CustomerList.Item(6, i).Value '顧客名称
                objSheet.Cells(i + 2, 4) = DataGridView_CustomerList.Item(12, i).Value '敬称
                objSheet.Cells(i + 2, 5) = DataGridView_CustomerList.Item(13, i).Value '連名1
                objSheet.Cells(i + 2, 6) = DataGridView_CustomerList.Item(14, i).Value '連名1敬称
                objSheet.Cells(i + 2, 7) = DataGridView_CustomerList.Item(15, i).Value '連名2
                objSheet.Cells(i + 2, 8) = DataGridView_CustomerList.Item(16, i).Value '連名2敬称
                objSheet.Cells(i + 2, 9) = DataGridView_CustomerList.Item(11, i).Value '郵便番号
                objSheet.Cells(i + 2, 10) = DataGridView_CustomerList.Item(10, i).Value  '顧客住所

                'プログレスバー
                ProgressBar.Value = i

            Next i

            'フッタ情報を追加
            objSheet.PageSetup.LeftFooter = "合計件数：" & DataGridView_CustomerList.Rows.Count

            Try
                '保存先を選択する。この手順は保存時に毎回行う。
                Dim dialog As New SaveFileDialog
                ' Timestamped down to the second, so repeated exports get distinct default names.
                dialog.FileName = "宛名リスト_" & DateAndTime.Now.ToString("yyyy.MM.dd.HH.mm.ss") & ".xls"
                dialog.InitialDirectory =
                [Environment].GetFolderPath([Environment].SpecialFolder.DesktopDirectory)
                dialog.Filter =
                    "Microsoft Excel ブック (*.xls)|*.xls|すべてのファイル(*.*)|*.*"
                dialog.Title = "保存先のファイルを選択してください"
                dialog.RestoreDirectory = True
                dialog.OverwritePrompt = True
                dialog.CheckPathExists = True

                ' Both outcomes close the workbook without saving further changes and quit Excel.
                If dialog.ShowDialog() = DialogResult.OK Then
                    objBook.SaveAs(dialog.FileName)
                    objBook.Close(False)
                    App_Excel.Quit()
                    TextBox_Mesage.Text = dialog.FileName & "としてファイルを保存しました。計" & DataGridView_CustomerList.Rows.Count & "件"
                Else
                    objBook.Close(False)
                    App_Excel.Quit()
                    TextBox_Mesage.Text = "ファイルの保存を中止しました。"
                End If

            Catch ex As Exception
                objBook.Close(False)
                App_Excel.Quit()
                MsgBox("ファイルを保存できませんでした。")
                TextBox_Mesage.Text = "ファイルを保存できませんでした。"
            End Try

        Catch ex As Exception
            MsgBox("Microsoft Excelがインストールされていないため機能しません。")
            TextBox_Mesage.Text = "Microsoft Excelがインストールされていないため機能しません。"
        End Try

        ' Runs after either Catch, so the bar is always hidden again.
        ProgressBar.Visible = False       'プログレスバーを非表示にする
        ProgressBar.Value = 0       'プログレスバーの値を0にする

    End Sub

    ''' <summary>
    ''' Builds the page as one string: the header, then one filled copy of the row template per
    ''' visible row, then the footer carrying the row total.
    ''' </summary>
    Private Sub 宛名リスト出力_HTML()

        Dim Str_Total As String
        Dim Contents As String = ""
        Dim Contents_Row As String = ""
        Dim Str_Header As String
        Dim Str_Contents As String
        Dim Str_Footer As String

        TextBox_Mesage.Text = "ファイルを出力しています。"
        TextBox_Mesage.Refresh()

        ProgressBar.Visible = True       'プログレスバーを表示する
        ProgressBar.Value = 0       'プログレスバーの値を0にする
        ProgressBar.Maximum = DataGridView_CustomerList.Rows.Count - 1 'プログレスバーの最大値を指定する

        Str_Header = My.Resources.雛形_宛名リスト_Header
        Str_Contents = My.Resources.雛形_宛名リスト_Contents
        Str_Footer = My.Resources.雛形_宛名リスト_Footer
        Contents &= Str_Header

        For i As Integer = 0 To DataGridView_CustomerList.Rows.Count - 1
            ' Each placeholder is replaced everywhere it occurs in the copied row template. A
            ' placeholder that the template lacks is simply skipped.
            Contents_Row = Str_Contents

            ' The same grid columns as the Excel export, with "" prefixes turning DBNull into
            ' empty text.
            Contents_Row = Contents_Row.Replace("#ID#", CStr(DataGridView_CustomerList.Item(4, i).Value))
            Contents_Row = Contents_Row.Replace("#区分#", "" & DataGridView_CustomerList.Item(5, i).Value)
            Contents_Row = Contents_Row.Replace("#名称#", "" & DataGridView_CustomerList.Item(6, i).Value)
            Contents_Row = Contents_Row.Replace("#敬称#", "" & DataGridView_CustomerList.Item(12, i).Value)
            Contents_Row = Contents_Row.Replace("#連名1#", "" & DataGridView_CustomerList.Item(13, i).Value)
            Contents_Row = Contents_Row.Replace("#1敬称#", "" & DataGridView_CustomerList.Item(14, i).Value)
            Contents_Row = Contents_Row.Replace("#連名2#", "" & DataGridView_CustomerList.Item(15, i).Value)
            Contents_Row = Contents_Row.Replace("#2敬称#", "" & DataGridView_CustomerList.Item(16, i).Value)
            Contents_Row = Contents_Row.Replace("#郵便番号#", "" & DataGridView_CustomerList.Item(11, i).Value)

            Contents_Row = Contents_Row.Replace("#住所#", "" & DataGridView_CustomerList.Item(10, i).Value)


            Contents &= Contents_Row

            ProgressBar.Value = i
        Next i

        ' For 25 visible rows this becomes "合計件数：25", replacing #フッター# in the footer template.
        Str_Total = "合計件数：" & DataGridView_CustomerList.Rows.Count
        Str_Footer = Str_Footer.Replace("#フッター#", Str_Total)
        Contents &= Str_Footer

        Try
            '保存先を選択する。この手順は保存時に毎回行う。
            Dim dialog As New SaveFileDialog
            dialog.FileName = "宛名リスト_" & DateAndTime.Now.ToString("yyyy.MM.dd.HH.mm.ss") & ".htm"
            dialog.InitialDirectory =
                [Environment].GetFolderPath([Environment].SpecialFolder.DesktopDirectory)
            dialog.Filter =
                "Webページ (*.htm)|*.htm|すべてのファイル(*.*)|*.*"
            dialog.Title = "保存先のファイルを選択してください"
            dialog.RestoreDirectory = True
            dialog.OverwritePrompt = True
            dialog.CheckPathExists = True

            If dialog.ShowDialog() = DialogResult.OK Then
                Dim writer As StreamWriter
                ' False overwrites any existing file, since the dialog has already asked for
                ' confirmation. The page is written in Shift_JIS, the same code page the settings
                ' file is read in.
                writer = New StreamWriter(dialog.FileName, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                writer.Write(Contents)
                writer.Close()
                TextBox_Mesage.Text = dialog.FileName & "としてファイルを保存しました。計" & DataGridView_CustomerList.Rows.Count & "件"
            Else
                TextBox_Mesage.Text = "ファイルの保存を中止しました。"
            End If

        Catch ex As Exception
            MsgBox("ファイルを保存できませんでした。")
            TextBox_Mesage.Text = "ファイルを保存できませんでした。"
        End Try

        ProgressBar.Visible = False       'プログレスバーを非表示にする
        ProgressBar.Value = 0       'プログレスバーの値を0にする

    End Sub


    ''' <summary>
    ''' Must be used instead of the inherited ShowDialog, because it stores the source form before
    ''' MyBase.ShowDialog raises Load, where the grid loader reads it. Because the form is disposed
    ''' before this returns, a given instance can be shown only once.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Owner As IWin32Window, ByVal Str_SourceForm As String) As DialogResult
        SourceForm = Str_SourceForm
        ShowDialog = MyBase.ShowDialog(Owner)
        ' Disposed here, on the UI thread, once closed. Under Mono the finalizer of an undisposed
        ' form parts it from its owner and from the message boxes it owned, laying those forms out
        ' again from the finalizer thread; once their fonts are finalized too, that throws and
        ' ends the program.
        Me.Dispose()
    End Function



End Class
