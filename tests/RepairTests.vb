Imports System.Reflection
Imports NPOI.HSSF.UserModel

''' <summary>Repairs: the repair screen, the repair list, repair templates and the invoice.</summary>
<Collection("UI")>
Public Class RepairTests
    ''' <summary>A sold car (ID 1) and its buyer (customer ID 1).</summary>
    Private Shared Sub AddSoldCar()
        ' The car row's 売先ID of 1 takes this to be the first customer row of the freshly laid
        ' database.
        Ui.Sql("INSERT INTO テーブル_顧客 (区分, 名称, 住所, 電話番号, 携帯電話) VALUES ('個人', '山田太郎', '東京都千代田区1-1', '03-1111-2222', '090-1111-2222')")
        ' Each row of the table info names one column of テーブル_自動車. Kept are those whose type is
        ' not TEXT and whose name ends in neither ID nor 日, so 売先ID and 仕入日 are left to the
        ' explicit values below.
        Dim amounts = Ui.Sql("PRAGMA table_info(テーブル_自動車)").Rows.Cast(Of DataRow).Where(Function(c) c("type").ToString() <> "TEXT" AndAlso Not c("name").ToString().EndsWith("ID") AndAlso Not c("name").ToString().EndsWith("日")).Select(Function(c) c("name").ToString())
        ' String.Concat adds one ",0" per kept column. amounts is enumerated twice, both times
        ' over the one table fetched above, so the zero list matches the column list in count and
        ' order.
        Ui.Sql("INSERT INTO テーブル_自動車 (状況, 車名, 色, 型式, 年式, 売先ID, 売上時登録番号, 仕入日, 売上日, " & String.Join(",", amounts) & ") VALUES ('売約済', 'プリウス', '白', 'ZVW30', 'H22', 1, '品川500あ1234', '2024/01/10', '2024/02/01'" & String.Concat(amounts.Select(Function(a) ",0")) & ")")
    End Sub

    ''' <summary>A repair row as the program saves one: all twenty lines, unused ones "" and 0.</summary>
    Private Shared Sub AddRepair(carId As Integer, status As String, received As String, ParamArray lines()() As Object)
        ' cols and vals grow in step: the nth name pairs with the nth value, which becomes the nth
        ' ? parameter.
        Dim cols As New List(Of String) From {"CarID", "状況", "受付日"}
        Dim vals As New List(Of Object) From {carId, status, received}
        For n = 1 To 20
            ' Lines past those given are padded with an empty item and zeros. Each line holds
            ' item, unit price, quantity, labour and cost in that order, and any line beyond the
            ' twentieth is never read.
            Dim l = If(n <= lines.Length, lines(n - 1), New Object() {"", 0, 0, 0, 0})
            For k = 0 To 4
                ' A column name joins a prefix with the line number; for example, n = 3 and k = 1
                ' give 単価3.
                cols.Add({"項目", "単価", "数量", "工賃", "原価"}(k) & n)
                vals.Add(l(k))
            Next
        Next
        cols.AddRange({"消費税率", "自賠責保険料", "他法定費用", "重量税", "証紙印紙代", "リサイクル税", "修理備考", "コメント"})
        vals.AddRange({10, 0, 0, 0, 0, 0, "", ""})
        ' There is one ? per column, 3 + 20 × 5 + 8 = 111 in all, and the values are added in the
        ' same order, so the positional markers line up.
        Ui.Sql("INSERT INTO テーブル_修理 (" & String.Join(",", cols) & ") VALUES (" & String.Join(",", cols.Select(Function(c) "?")) & ")", vals.ToArray())
    End Sub

    ''' <summary>Typed as a user types: the box gets the focus, takes the text, and is left.</summary>
    Private Shared Sub Type(box As Control, text As String, Optional leaveTo As Control = Nothing)
        ' Focus comes first, then the text, then the focus moves elsewhere, so whatever the form
        ' does when the box is entered or left runs. DoEvents lets those queued messages finish
        ' before the caller reads the screen.
        box.Focus()
        box.Text = text
        ' Without a target, the form's Button_Save takes the focus. Only direct children of the
        ' form are searched, and First throws if no such button is there.
        If leaveTo Is Nothing Then leaveTo = box.FindForm().Controls.OfType(Of Button).First(Function(b) b.Name = "Button_Save")
        leaveTo.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>A button clicked with the mouse: it takes the focus, then clicks.</summary>
    Private Shared Sub Click(b As Button)
        ' The focus is taken and messages are pumped before PerformClick, so the box the click
        ' leaves finishes its leave work before the button's own handler runs.
        b.Focus()
        Application.DoEvents()
        b.PerformClick()
    End Sub

    Private Shared Function Box(m As Form_MaintenanceDetail, name As String, n As Integer) As Control
        ' Looks up a box by name inside the layout panel; for example, "単価" and 3 give
        ' TextBox_単価3, and an unknown name yields Nothing.
        Return m.TableLayoutPanel_Maintenance.Controls("TextBox_" & name & n)
    End Function

    Private Shared Sub PickTemplate(m As Form_MaintenanceDetail, name As String)
        ' Matches the first item that starts with the name and a space, so "点検" does not pick an
        ' item whose name merely begins with it. With no match, FindIndex gives -1, which clears
        ' the selection.
        m.ComboBox_テンプレート.SelectedIndex = m.ComboBox_テンプレート.Items.Cast(Of String).ToList().FindIndex(Function(t) t.StartsWith(name & " "))
    End Sub

    <Fact>
    Public Sub NewRepairFromCarScreenIsSavedAndListed()
        Dim main = Ui.StartMain()
        AddSoldCar()
        Dim seen As New List(Of String)
        ' Dialogs open in this order, each from inside the one before: car list, car screen,
        ' repair screen, message box, repair list. Seen(3) is therefore the save message.
        Ui.Act(Sub() main.Button_Open_CarList.PerformClick(),
               Ui.Dialog(Of Form_CarList)(Sub(l)
                                              Ui.ClickCell(l.DataGridView_CarList, 0, 0)
                                              l.Button_Cancel.PerformClick()
                                          End Sub),
               Ui.Dialog(Of Form_CarDetail)(Sub(c)
                                                c.Button_新規修理.PerformClick()
                                                c.Button_修理リスト.PerformClick()
                                                ' Closed without its own closing question, which is the car screen's.
                                                c.DialogResult = DialogResult.Cancel
                                            End Sub),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m)
                                                        ' These are read before anything is typed: the new
                                                        ' repair shows ID "New", the car and buyer, today's
                                                        ' date, tax rate 10, status 受付 and a disabled
                                                        ' Delete.
                                                        seen.AddRange({m.TextBox_ID.Text, m.TextBox_CarID.Text, m.TextBox_車名.Text, m.TextBox_売先.Text, m.TextBox_売先住所.Text, m.TextBox_受付日.Text, m.TextBox_消費税率.Text, m.ComboBox_状況.Text, CStr(m.Button_Delete.Enabled)})
                                                        Type(Box(m, "項目", 1), "タイヤ")
                                                        Type(Box(m, "単価", 1), "8000")
                                                        Type(Box(m, "数量", 1), "4")
                                                        Type(Box(m, "工賃", 1), "2000")
                                                        Type(Box(m, "原価", 1), "20000")
                                                        ' Once the last box is left: 8000 × 4 = 32000 parts
                                                        ' plus 2000 labour is 34000, and 10% tax of 3400
                                                        ' gives 37400.
                                                        seen.Add(m.TextBox_支払総額.Text)
                                                        m.Button_Save.PerformClick()
                                                    End Sub),
               Ui.Msg(MsgBoxResult.Ok),
               Ui.Dialog(Of Form_MaintenanceList)(Sub(l)
                                                      ' Row count and the formatted total in column 13 of
                                                      ' the first row, for example "1 ￥37,400".
                                                      seen.Add(l.DataGridView_MaintenanceList.Rows.Count & " " & l.DataGridView_MaintenanceList.Rows(0).Cells(13).FormattedValue)
                                                      l.Button_Cancel.PerformClick()
                                                  End Sub))
        Assert.Equal({"New", "1", "プリウス", "山田太郎", "東京都千代田区1-1", Now.ToString("yyyy/MM/dd"), "10", "受付", "False", "37400"}, seen.Take(10))
        Assert.Contains("新規作成された修理データを保存しました。", Ui.Seen(3))
        Assert.Equal("1 ￥37,400", seen(10))
        Dim row = Ui.Sql("SELECT * FROM テーブル_修理").Rows(0)
        Assert.Equal({"1", "受付", "タイヤ", "8000", "4", "2000", "20000", "10"}, {row("CarID"), row("状況"), row("項目1"), row("単価1"), row("数量1"), row("工賃1"), row("原価1"), row("消費税率")}.Select(Function(v) v.ToString()))
        Assert.Equal(Now.Date, CDate(row("受付日")))
    End Sub

    Private Shared Function Ini(name As String) As String()
        Return File.ReadAllLines(Path.Combine(Ui.AppDir, "Data", name), Text.Encoding.GetEncoding("Shift_JIS"))
    End Function

    <Fact>
    Public Sub WalkInRepairInvoiceAsHtmlCarriesTheScreen()
        Dim main = Ui.StartMain()
        Ui.Sql("INSERT INTO テーブル_顧客 (区分, 名称, 住所, 電話番号, 携帯電話) VALUES ('個人', '佐藤花子', '大阪府大阪市2-2', '06-3333-4444', '080-5555-6666')")
        ' This is the same rewrite as Ui.Setting: the HtmlOutput line becomes HtmlOutput:1, other
        ' lines are kept, and the invoice is written as HTML.
        Dim settings = Ini("Settings.ini").Select(Function(l) If(l.StartsWith("HtmlOutput:"), "HtmlOutput:1", l))
        File.WriteAllLines(Path.Combine(Ui.AppDir, "Data", "Settings.ini"), settings, Text.Encoding.GetEncoding("Shift_JIS"))
        Dim saved = Path.Combine(Path.GetTempPath(), "repair_" & Guid.NewGuid().ToString("N") & ".htm")
        Dim seen As New List(Of String)
        ' Answers are used in the order dialogs open from inside the repair screen: customer list,
        ' weight tax, insurance, then the invoice's save dialog and the question asked on Cancel.
        Ui.Act(Sub() Ui.Press(main.Button_NewMaintenance),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m)
                                                        seen.AddRange({m.TextBox_ID.Text, CStr(m.Button_Save.Enabled), CStr(m.Button_Delete.Enabled), CStr(m.ComboBox_状況.Enabled)})
                                                        ' Each box is left for the next one, as tabbing
                                                        ' would, so each box's leave work runs in turn.
                                                        Type(m.TextBox_車名, "ワゴンR", m.TextBox_年式)
                                                        Type(m.TextBox_年式, "H25", m.TextBox_型式)
                                                        Type(m.TextBox_型式, "MH34S", m.TextBox_売上時登録番号)
                                                        Type(m.TextBox_売上時登録番号, "なにわ580あ12", m.Button_顧客一覧)
                                                        m.Button_顧客一覧.PerformClick()
                                                        PickTemplate(m, "オイル交換")
                                                        m.Button_テンプレートセット.PerformClick()
                                                        m.Button_重量税参照.PerformClick()
                                                        m.Button_自賠責保険参照.PerformClick()
                                                        Type(m.TextBox_証紙印紙代, "1100", m.TextBox_リサイクル税)
                                                        Type(m.TextBox_リサイクル税, "380", m.TextBox_他法定費用)
                                                        Type(m.TextBox_他法定費用, "500", m.TextBox_コメント)
                                                        Type(m.TextBox_コメント, "次回交換は5000km後", m.Button_請求書作成)
                                                        seen.AddRange({m.TextBox_計1.Text, m.TextBox_部品小計.Text, m.TextBox_工賃小計.Text, m.TextBox_消費税.Text, m.TextBox_法定費用小計.Text, m.TextBox_支払総額.Text, m.TextBox_粗利.Text})
                                                        Click(m.Button_請求書作成)
                                                        ' Cancel on a walk-in asks once whether to discard
                                                        ' it; the final Yes answers it, and it is the last
                                                        ' entry of Seen.
                                                        Click(m.Button_Cancel)
                                                    End Sub),
               Ui.Dialog(Of Form_CustomerList)(Sub(c) Ui.ClickCell(c.DataGridView_CustomerList, 3, 0)),
               Ui.Dialog(Of Form_Set_WeightTax)(Sub(w)
                                                    w.ComboBox_Category.SelectedIndex = 2
                                                    CType(w.Controls("Button1"), Button).PerformClick()
                                                End Sub),
               Ui.Dialog(Of Form_Set_Insurance)(Sub(i)
                                                    i.ComboBox_Category.SelectedIndex = 0
                                                    CType(i.Controls("Button23"), Button).PerformClick()
                                                End Sub),
               Ui.FileName(saved),
               Ui.Msg(MsgBoxResult.Yes))
        Assert.Equal({"Temp", "False", "False", "False"}, seen.Take(4))
        ' The insurance fee comes from the first line of Insurance.ini: the part after the first
        ' colon, split at commas, at index 23.
        Dim insurance = CInt(Ini("Insurance.ini")(0).Split(":"c)(1).Split(","c)(23))
        ' 1200 x 3.5 + 1500 parts, 500 + 500 labour, 10% tax on both; fees untaxed; cost 700 + 800.
        Dim fees = 16400 + insurance + 1100 + 380 + 500
        Assert.Equal({"4200", "5700", "1000", "670", CStr(fees), CStr(7370 + fees), CStr(7370 - 1500)}, seen.Skip(4))
        Assert.Contains("とびこみ修理データを破棄", Ui.Seen.Last())
        Dim page = File.ReadAllText(saved, Text.Encoding.GetEncoding("Shift_JIS"))
        Assert.DoesNotMatch("#[^#<>\s]+#", page)
        ' Format with "#,###" adds thousands separators, so 12345 reads "12,345". The name is
        ' followed by an ideographic space and 様.
        For Each v In {"佐藤花子　様", "大阪府大阪市2-2", "06-3333-4444", "080-5555-6666", "ワゴンR", "なにわ580あ12", "H25", "MH34S", "エンジンオイル", "3.5", "4,200", "5,700", "6,700", "670", "16,400", Format(7370 + fees, "#,###"), "次回交換は5000km後", "ObroDorオート（試用版）", Now.ToString("yyyy/MM/dd")}
            Assert.Contains(v, page)
        Next
    End Sub

    <Fact>
    Public Sub ExistingRepairEditedInvoicedAndDeletedFromTheList()
        Dim main = Ui.StartMain()
        AddSoldCar()
        ' With 10% tax, 1500 × 2 + 300 = 3300 plus 330 gives 3630. For the second repair, 12000 +
        ' 1000 = 13000 plus 1300 gives 14300.
        AddRepair(1, "受付", "2024/05/01", New Object() {"ワイパー", 1500, 2, 300, 1000})
        AddRepair(1, "完了", "2024/06/01", New Object() {"バッテリー", 12000, 1, 1000, 8000})
        Dim saved = Path.Combine(Path.GetTempPath(), "repair_" & Guid.NewGuid().ToString("N") & ".xls")
        Dim seen As New List(Of String)
        ' One text per grid row: cell 1, cell 3 and the formatted cell 13, with rows joined by
        ' "/".
        Dim lines = Function(g As DataGridView) String.Join("/", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & " " & r.Cells(3).Value & " " & r.Cells(13).FormattedValue))
        Ui.Act(Sub() Ui.Press(main.Button_MaintenanceList),
               Ui.Dialog(Of Form_MaintenanceList)(Sub(l)
                                                      Dim g = l.DataGridView_MaintenanceList
                                                      seen.Add(lines(g))
                                                      l.ComboBox_状況.SelectedItem = "受付"
                                                      seen.Add(lines(g))
                                                      l.TextBox_Search.Text = "プリ"
                                                      l.Button_車名検索.PerformClick()
                                                      seen.Add(lines(g) & " " & l.TextBox_Mesage.Text)
                                                      ' Column 0 of row 1 opens the older repair, ID 1,
                                                      ' because the list is newest first. Its screen, save
                                                      ' dialog and message are all answered before this
                                                      ' click returns, so the list then shows 64,180.
                                                      Ui.ClickCell(g, 0, 1)
                                                      seen.Add(lines(g))
                                                      ' Row 0 is now repair 2. Its screen deletes it, and
                                                      ' the question and the notice that follow are
                                                      ' answered Yes and OK.
                                                      Ui.ClickCell(g, 0, 0)
                                                      seen.Add(lines(g))
                                                      l.Button_Cancel.PerformClick()
                                                  End Sub),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m)
                                                        seen.Add(m.TextBox_ID.Text & " " & m.TextBox_車名.Text & " " & m.TextBox_売先.Text & " " & m.TextBox_受付日.Text & " " & m.TextBox_支払総額.Text)
                                                        PickTemplate(m, "車検基本")
                                                        m.Button_テンプレートセット.PerformClick()
                                                        ' Settings.ini stays as copied from Default here,
                                                        ' and the save dialog is given an .xls path, which
                                                        ' is read back with NPOI below.
                                                        Click(m.Button_請求書作成)
                                                        Click(m.Button_Save)
                                                    End Sub),
               Ui.FileName(saved),
               Ui.Msg(MsgBoxResult.Ok),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m) Click(m.Button_Delete)),
               Ui.Msg(MsgBoxResult.Yes),
               Ui.Msg(MsgBoxResult.Ok))
        ' Newest first; the 状況 filter, then a search that replaces it; 総額 with 10% tax.
        Assert.Equal({"2 完了 ￥14,300/1 受付 ￥3,630", "1 受付 ￥3,630", "2 完了 ￥14,300/1 受付 ￥3,630 車名「プリ」で絞り込み表示されています。",
                      "1 プリウス 山田太郎 2024/05/01 3630", "2 完了 ￥14,300/1 受付 ￥64,180", "1 受付 ￥64,180"}, seen)
        ' Only message boxes whose caption starts with かんたん count, and splitting at the first ": "
        ' keeps just the message after the caption.
        Assert.Equal({"修理データを更新しました。", "現在開いている修理データを削除しますか？", "削除しました。"}, Ui.Seen.Where(Function(x) x.StartsWith("かんたん")).Select(Function(x) x.Split({": "}, 2, StringSplitOptions.None)(1)))
        Dim rows = Ui.Sql("SELECT ID, 項目1, 単価2, 重量税, 自賠責保険料, 完了日 FROM テーブル_修理").Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal({"1", "車検整備一式", "1800", "24600", "17650", ""}, rows(0).ItemArray.Select(Function(v) v.ToString()))
        ' The invoice: the screen's values, and the template's own line totals, subtotals, tax and total.
        Dim sheet = Ui.ReadSheet(saved)
        ' Takes a 1-based row and column and converts them to NPOI's zero-based indexes, so
        ' cell(13, 4) is GetRow(12).GetCell(3).
        Dim cell = Function(r As Integer, c As Integer) sheet.GetRow(r - 1).GetCell(c - 1)
        Assert.Equal({"2024/05/01", "山田太郎", "東京都千代田区1-1", "プリウス", "品川500あ1234", "ZVW30", "車検整備一式", "ブレーキフルード"},
                     {cell(2, 2), cell(6, 2), cell(7, 2), cell(6, 5), cell(7, 5), cell(9, 5), cell(12, 1), cell(13, 1)}.Select(Function(x) x.StringCellValue))
        ' The sums agree: 16500 + 1800 = 18300, 10% of that is 1830, and 18300 + 1830 + 17650 +
        ' 24600 + 1800 = 64180, the list's total.
        Assert.Equal({10.0, 1800, 1800, 1500, 1800, 16500, 18300, 1830, 17650, 24600, 1800, 64180},
                     {cell(10, 1), cell(13, 4), cell(13, 6), cell(13, 7), cell(32, 6), cell(32, 7), cell(33, 5), cell(34, 5), cell(35, 5), cell(36, 5), cell(37, 5), cell(40, 5)}.Select(Function(x) x.NumericCellValue))
    End Sub

    <Fact>
    Public Sub UnchangedRepairClosesWithoutAskingAndSavesAsUnchanged()
        Dim main = Ui.StartMain()
        AddSoldCar()
        AddRepair(1, "受付", "2024/05/01", New Object() {"ワイパー", 1500, 2, 300, 1000})
        Ui.Act(Sub() Ui.Press(main.Button_MaintenanceList),
               Ui.Dialog(Of Form_MaintenanceList)(Sub(l)
                                                      ' Each click opens repair 1: the first screen is
                                                      ' only visited and cancelled, and the second is
                                                      ' saved unchanged.
                                                      Ui.ClickCell(l.DataGridView_MaintenanceList, 0, 0)
                                                      Ui.ClickCell(l.DataGridView_MaintenanceList, 0, 0)
                                                      l.Button_Cancel.PerformClick()
                                                  End Sub),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m)
                                                        ' Both date boxes visited, nothing typed.
                                                        Type(m.TextBox_受付日, m.TextBox_受付日.Text, m.TextBox_完了日)
                                                        Type(m.TextBox_完了日, "", m.TextBox_コメント)
                                                        ' Cancel asks nothing here. Had a question appeared,
                                                        ' it would take the next answer, a Dialog that does
                                                        ' not fit a message box, and the test would fail.
                                                        Click(m.Button_Cancel)
                                                    End Sub),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m) Click(m.Button_Save)),
               Ui.Msg(MsgBoxResult.Ok))
        Assert.Equal({"修理データは変更されていません。"}, Ui.Seen.Where(Function(x) x.StartsWith("かんたん")).Select(Function(x) x.Split({": "}, 2, StringSplitOptions.None)(1)))
    End Sub

    <Fact>
    Public Sub TemplatesAreSavedOverwrittenDeletedAndReset()
        Dim main = Ui.StartMain()
        ' Template names are the part before the first colon on each line of Maintenance.ini.
        Dim names = Function() Ini("Maintenance.ini").Select(Function(l) l.Split(":"c)(0)).ToArray()
        Dim seen As New List(Of String)
        Ui.Act(Sub() Ui.Press(main.Button_NewMaintenance),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m)
                                                        Type(Box(m, "項目", 1), "点検", Box(m, "単価", 1))
                                                        Type(Box(m, "単価", 1), "2000", Box(m, "数量", 1))
                                                        Type(Box(m, "数量", 1), "1.5", m.TextBox_重量税)
                                                        Type(m.TextBox_重量税, "8200", m.Button_テンプレート保存)
                                                        ' Saving asks for a name in an input box, answered
                                                        ' 点検, then shows a notice. Seen(0) is the repair
                                                        ' screen itself, so the second save's question is
                                                        ' Seen(4).
                                                        m.Button_テンプレート保存.PerformClick()
                                                        seen.Add(String.Join("|", names()))
                                                        Type(Box(m, "工賃", 2), "700", m.Button_テンプレート保存)
                                                        m.Button_テンプレート保存.PerformClick()
                                                        seen.Add(Ini("Maintenance.ini").Last())
                                                        PickTemplate(m, "オイル交換")
                                                        m.Button_テンプレート削除.PerformClick()
                                                        seen.Add(String.Join("|", names()))
                                                        PickTemplate(m, "点検")
                                                        m.Button_テンプレートセット.PerformClick()
                                                        seen.Add(Box(m, "計", 1).Text & " " & m.TextBox_法定費用小計.Text & " " & m.TextBox_支払総額.Text)
                                                        Click(m.Button_Cancel)
                                                    End Sub),
               Ui.Input("点検"), Ui.Msg(MsgBoxResult.Ok),
               Ui.Input("点検"), Ui.Msg(MsgBoxResult.Yes), Ui.Msg(MsgBoxResult.Ok),
               Ui.Msg(MsgBoxResult.Yes), Ui.Msg(MsgBoxResult.Ok),
               Ui.Msg(MsgBoxResult.Yes))
        Assert.Equal("オイル交換|車検基本|点検", seen(0))
        Assert.Equal("点検:点検,2000,1.5,0,0:,0,0,700,0:" & String.Concat(Enumerable.Repeat(",0,0,0,0:", 18)) & "8200:0:0:0:0", seen(1))
        Assert.Equal("車検基本|点検", seen(2))
        ' 2000 x 1.5 + labour 700, 10% tax, weight tax untaxed.
        Assert.Equal("3000 8200 12270", seen(3))
        Assert.Contains("上書き保存しますか", Ui.Seen(4))
        ' In a second Act, the reset asks a question answered Yes and then shows a notice answered
        ' OK. Afterwards Maintenance.ini matches Default's file line for line.
        Ui.Act(Sub() Ui.Press(main.Button_修理テンプレート初期化), Ui.Msg(MsgBoxResult.Yes), Ui.Msg(MsgBoxResult.Ok))
        Assert.Equal(File.ReadAllLines(Path.Combine(Ui.AppDir, "Default", "Maintenance.ini"), Text.Encoding.GetEncoding("Shift_JIS")), Ini("Maintenance.ini"))
    End Sub

    <Fact>
    Public Sub TrialStopsTheEleventhRepairAndAChangedRepairAsksBeforeClosing()
        Dim main = Ui.StartMain()
        AddSoldCar()
        ' Ten saved repairs are the trial's limit, so a new one saved from the car screen is
        ' refused.
        For i = 1 To 10
            AddRepair(1, "受付", "2024/05/01")
        Next
        Ui.Act(Sub() Ui.Press(main.Button_Open_CarList),
               Ui.Dialog(Of Form_CarList)(Sub(l)
                                              Ui.ClickCell(l.DataGridView_CarList, 0, 0)
                                              l.Button_Cancel.PerformClick()
                                          End Sub),
               Ui.Dialog(Of Form_CarDetail)(Sub(c)
                                                c.Button_新規修理.PerformClick()
                                                c.DialogResult = DialogResult.Cancel
                                            End Sub),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m)
                                                        ' Save is refused with the limit notice, Seen(3),
                                                        ' answered OK. Cancel then asks whether to discard
                                                        ' the unsaved repair, Seen(4), answered Yes.
                                                        Click(m.Button_Save)
                                                        Click(m.Button_Cancel)
                                                    End Sub),
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        Assert.Contains("試用版は新規に10件までしか保存できません。", Ui.Seen(3))
        Assert.Contains("新規修理データを破棄して", Ui.Seen(4))
        ' Seen is not cleared between Acts, so this list, the screen and the two questions are
        ' Seen(5) to Seen(8), nine entries in all.
        Ui.Act(Sub() Ui.Press(main.Button_MaintenanceList),
               Ui.Dialog(Of Form_MaintenanceList)(Sub(l)
                                                      Ui.ClickCell(l.DataGridView_MaintenanceList, 0, 0)
                                                      l.Button_Cancel.PerformClick()
                                                  End Sub),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m)
                                                        Type(m.ComboBox_状況, "作業中", m.TextBox_コメント)
                                                        ' The first Cancel is answered No and the screen
                                                        ' stays open. The second is answered Yes and closes
                                                        ' it, and both ask about the change.
                                                        Click(m.Button_Cancel)
                                                        Click(m.Button_Cancel)
                                                    End Sub),
               Ui.Msg(MsgBoxResult.No), Ui.Msg(MsgBoxResult.Yes))
        Assert.Equal(9, Ui.Seen.Count)
        Assert.Contains("修理データは変更されていますが", Ui.Seen(7))
        Assert.Contains("修理データは変更されていますが", Ui.Seen(8))
        ' All ten repairs still read 受付: the changed status was not saved, and no eleventh row was
        ' added.
        Assert.Equal(10, Ui.Sql("SELECT ID FROM テーブル_修理 WHERE 状況 = '受付'").Rows.Count)
    End Sub

    <Fact>
    Public Sub WalkInClosedFromABoxAsksOnlyToDiscard()
        Dim main = Ui.StartMain()
        Ui.Act(Sub() Ui.Press(main.Button_NewMaintenance),
               Ui.Dialog(Of Form_MaintenanceDetail)(Sub(m)
                                                        m.TextBox_コメント.Focus()
                                                        ' The screen is closed by Close with the focus in a
                                                        ' box, not by Cancel. The single question is
                                                        ' answered Yes and is Seen(1), after the screen
                                                        ' itself.
                                                        m.Close()
                                                    End Sub),
               Ui.Msg(MsgBoxResult.Yes))
        Assert.Contains("とびこみ修理データを破棄して", Ui.Seen(1))
    End Sub
End Class
