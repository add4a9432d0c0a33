''' <summary>
''' The car jobs as a dealer does them from the main menu: the car screen (new and existing), the
''' car list, the customers and pickers it hands over to, and the rules the jobs rest on.
''' </summary>
<Collection("UI")>
Public Class CarTests
    ''' <summary>Opens the car list from the main menu and works it; work closes it.</summary>
    Private Shared Sub InList(main As Form_Main, work As Action(Of Form_CarList), ParamArray more() As Func(Of Form, Boolean))
        ' Ui.Dialog(work) is placed ahead of the extra handlers, so the list is the first window
        ' answered and the others answer, in order, the windows it opens.
        Ui.Act(Sub() main.Button_Open_CarList.PerformClick(), {Ui.Dialog(work)}.Concat(more).ToArray())
    End Sub

    ''' <summary>Opens the car screen of a new car from the main menu and works it.</summary>
    Private Shared Sub NewCar(main As Form_Main, work As Action(Of Form_CarDetail), ParamArray more() As Func(Of Form, Boolean))
        ' As in InList, work answers the new car screen and the extra handlers answer whatever
        ' that screen opens next.
        Ui.Act(Sub() main.Button_NewCar.PerformClick(), {Ui.Dialog(work)}.Concat(more).ToArray())
    End Sub

    ''' <summary>The line of the list that shows a car, by its ID.</summary>
    Private Shared Function LineOf(l As Form_CarList, id As Long) As Integer
        ' Column 1 holds the car's ID. IndexOf returns −1 when no line shows that ID.
        Return Column(l.DataGridView_CarList, 1).IndexOf(id.ToString())
    End Function

    <Fact>
    Public Sub NewCarTakesTheSettingsRecalculatesAndSaves()
        Dim main = Ui.StartMain()
        Dim shown As New List(Of String)
        NewCar(main, Sub(f)
                         ' These values are read before any typing. The new car's 仕入日, tax rates,
                         ' cost names and 状況 come from defaults and settings, and 新規修理, 修理リスト and
                         ' 削除 stay disabled while the car is unsaved.
                         shown.AddRange({f.TextBox_仕入日.Text, f.TextBox_仕入消費税率.Text, f.TextBox_売上消費税率.Text,
                                         f.TextBox_諸費用1項目名.Text, f.TextBox_諸費用8項目名.Text, f.ComboBox_状況.Text,
                                         f.Button_新規修理.Enabled & "/" & f.Button_修理リスト.Enabled & "/" & f.Button_削除.Enabled})
                         Fill(f, f.TextBox_車名, "プリウス")
                         Fill(f, f.TextBox_色, "白")
                         Fill(f, f.TextBox_仕入車体価格, "1000000")
                         ' After 1,000,000 is typed, 仕入消費税 is 100,000 at 10% and 原価概算 is
                         ' 1,100,000. With no sale price yet, 粗利概算 is −1,100,000.
                         shown.AddRange({f.TextBox_仕入消費税.Text, f.TextBox_原価概算.Text, f.TextBox_粗利概算.Text})
                         Fill(f, f.TextBox_売上車体価格, "1500000")
                         ' After 1,500,000 is typed, the tax is 150,000 and 支払総額 is 1,650,000, so
                         ' 粗利概算 becomes 1,650,000 − 1,100,000 = 550,000.
                         shown.AddRange({f.TextBox_売上車体消費税.Text, f.TextBox_支払総額.Text, f.TextBox_粗利概算.Text})
                         Click(f.Button_保存)
                     End Sub, Ui.Msg(MsgBoxResult.Ok))
        Assert.Equal({Today.ToString("yyyy/MM/dd"), "10", "10", "車庫証明代行", "希望番号代行", "在庫", "False/False/False",
                      "100000", "1100000", "-1100000", "150000", "1650000", "550000"}, shown)
        ' The single Ui.Msg(Ok) answers the save notice, which is the last text recorded.
        Assert.Contains("新規作成された車両データを保存しました。", Ui.Seen.Last())
        ' Single() also proves that saving made exactly one row.
        Dim car = Ui.Sql("SELECT * FROM テーブル_自動車").Rows.Cast(Of DataRow).Single()
        Assert.Equal({"プリウス", "白", "在庫"}, {car("車名"), car("色"), car("状況")})
        Assert.Equal(Today, car("仕入日"))
        Assert.Equal({1000000L, 1500000L}, {car("仕入車体価格"), car("売上車体価格")})
        ' The rate is stored as a number, 10.0, although the box shows "10".
        Assert.Equal(10.0, car("仕入消費税率"))
    End Sub

    ''' <summary>A car with every kind of amount: the screen's totals, and the list's line once saved.</summary>
    <Fact>
    Public Sub TotalsAndGrossProfitOfOneCarWithEveryAmount()
        Dim main = Ui.StartMain()
        Dim totals As New List(Of String)
        NewCar(main, Sub(f)
                         Fill(f, f.TextBox_車名, "クラウン")
                         Fill(f, f.TextBox_色, "黒")
                         ' Every amount box the screen totals gets a distinct value, so each one's
                         ' share of the totals below can be traced.
                         For Each entry In {(f.TextBox_仕入車体価格, 1000000), (f.TextBox_落札手数料, 30000), (f.TextBox_陸送費, 20000),
                                            (f.TextBox_仕入自動車税, 5000), (f.TextBox_仕入リサイクル税, 12000), (f.TextBox_損失額, 40000),
                                            (f.TextBox_プラス額, 10000), (f.TextBox_原価車検費用, 60000), (f.TextBox_原価自動車税, 7000),
                                            (f.TextBox_原価重量税, 8000), (f.TextBox_原価自賠責保険料, 9000), (f.TextBox_売上車体価格, 1500000),
                                            (f.TextBox_オプション価格, 100000), (f.TextBox_諸費用1, 1000), (f.TextBox_諸費用2, 2000),
                                            (f.TextBox_諸費用3, 3000), (f.TextBox_諸費用4, 4000), (f.TextBox_諸費用5, 5000),
                                            (f.TextBox_諸費用6, 6000), (f.TextBox_諸費用7, 7000), (f.TextBox_諸費用8, 8000),
                                            (f.TextBox_売上自動車税, 11000), (f.TextBox_売上重量税, 12000), (f.TextBox_売上自賠責保険料, 13000),
                                            (f.TextBox_売上リサイクル税, 14000), (f.TextBox_売上検査登録代, 15000), (f.TextBox_売上車庫証紙代, 2600),
                                            (f.TextBox_売上ナンバー代, 1500), (f.TextBox_売上取得税, 16000), (f.TextBox_売上他法定費用, 17000),
                                            (f.TextBox_割引, 50000)}
                             Fill(f, entry.Item1, entry.Item2.ToString())
                         Next
                         ' 原価売上時法定費用 52,100 is 検査登録代 + 車庫証紙代 + ナンバー代 + 取得税 + 他法定費用. 原価概算 1,338,100
                         ' is 1,050,000 + 105,000 + 5,000 + 12,000 + 40,000 − 10,000 + 60,000 +
                         ' 7,000 + 8,000 + 9,000 + 52,100. 粗利概算 is then 1,851,700 − 1,338,100 =
                         ' 513,600.
                         For Each box In {f.TextBox_仕入消費税, f.TextBox_売上車体消費税, f.TextBox_オプション消費税, f.TextBox_諸費用小計,
                                          f.TextBox_諸費用消費税, f.TextBox_法定費用小計, f.TextBox_支払総額, f.TextBox_原価売上時法定費用,
                                          f.TextBox_原価概算, f.TextBox_粗利概算}
                             totals.Add(box.Text)
                         Next
                         Click(f.Button_保存)
                     End Sub, Ui.Msg(MsgBoxResult.Ok))
        ' 仕入消費税 is 10% of 1,000,000 + 30,000 + 20,000 = 105,000, leaving 自動車税 and リサイクル税 untaxed.
        ' 諸費用 is 36,000 with 3,600 tax, and the nine sale legal fees make 102,100. 支払総額 is
        ' 1,500,000 + 150,000 + 100,000 + 10,000 + 36,000 + 3,600 + 102,100 − 50,000 = 1,851,700.
        Assert.Equal({"105000", "150000", "10000", "36000", "3600", "102100", "1851700", "52100", "1338100", "513600"}, totals)

        ' The list shows the prices with tax and the same gross profit, computed by its SQL.
        Dim line As Object() = Nothing
        InList(main, Sub(l)
                         ' Columns 14, 15 and 16 of the only line show 1,000,000 and 1,500,000
                         ' with 10% tax, then the gross profit.
                         line = {l.DataGridView_CarList.Item(14, 0).Value, l.DataGridView_CarList.Item(15, 0).Value, l.DataGridView_CarList.Item(16, 0).Value}
                         l.Close()
                     End Sub)
        Assert.Equal({1100000.0, 1650000.0, 513600.0}, line.Select(Function(v) CDbl(v)))
    End Sub

    ''' <summary>One refused value of each kind, each kept in its box with a message; dates reformatted.</summary>
    <Fact>
    Public Sub InputChecksRefuseBadValues()
        Dim main = Ui.StartMain()
        Dim kept As New List(Of String)
        Dim dates As New List(Of String)
        ' After the bad value, refuse records whether focus stayed on the box, since a refused
        ' value keeps focus. It then types a good value so the next check starts from a valid
        ' screen.
        Dim refuse = Sub(f As Form_CarDetail, box As Control, bad As String, good As String)
                         Fill(f, box, bad)
                         kept.Add(If(f.ActiveControl Is box, box.Name, "left " & box.Name))
                         Fill(f, box, good)
                     End Sub
        NewCar(main, Sub(f)
                         ' An empty 車名 and a 色 containing "/" both get the 入力は必須です message.
                         refuse(f, f.TextBox_車名, "", "プリウス")
                         refuse(f, f.TextBox_色, "白/黒", "白")
                         refuse(f, f.TextBox_型式, "ZVW'30", "ZVW30")
                         refuse(f, f.TextBox_仕入車体価格, "1,000", "1000")
                         refuse(f, f.TextBox_落札手数料, "-5", "5")
                         ' 2024/02/30 is no real date and is refused. 2024-2-3 is accepted and
                         ' rewritten as 2024/02/03.
                         refuse(f, f.TextBox_仕入日, "2024/02/30", "2024-2-3")
                         dates.Add(f.TextBox_仕入日.Text)
                         Fill(f, f.TextBox_売上日, "2024/3/9")
                         dates.Add(f.TextBox_売上日.Text)
                         Click(f.Button_キャンセル)
                     End Sub,
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Ok),
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        Assert.Equal({"TextBox_車名", "TextBox_色", "TextBox_型式", "TextBox_仕入車体価格", "TextBox_落札手数料", "TextBox_仕入日"}, kept)
        Assert.Equal({"2024/02/03", "2024/03/09"}, dates)
        ' Skip(1) drops the first recorded text. The next seven are the six refusals in typing
        ' order, then the discard question that キャンセル raises, answered Yes.
        Dim messages = Ui.Seen.Skip(1).ToList()
        Assert.Contains("入力は必須です", messages(0))
        Assert.Contains("入力は必須です", messages(1))
        Assert.Contains("半角「'」の文字は使用できません。", messages(2))
        Assert.Contains("正の整数を入力してください。", messages(3))
        Assert.Contains("正の整数を入力してください。", messages(4))
        Assert.Contains("日付を 2000/01/01 のような形式で入力してください。", messages(5))
        Assert.Contains("新規車両データを破棄して", messages(6))
        ' Discarding the new car leaves the table empty.
        Assert.Equal(0, Ui.Sql("SELECT * FROM テーブル_自動車").Rows.Count)
    End Sub

    ''' <summary>The trial saves a tenth car and refuses an eleventh.</summary>
    <Fact>
    Public Sub TrialSavesTenCarsAtMost()
        Dim main = Ui.StartMain()
        ' With nine cars already stored, the car typed next is the tenth and is saved.
        For i = 1 To 9
            AddCar("車名", "'車" & i & "'")
        Next
        Dim typeAndSave = Sub(f As Form_CarDetail)
                              Fill(f, f.TextBox_車名, "新車")
                              Fill(f, f.TextBox_色, "白")
                              Click(f.Button_保存)
                          End Sub
        NewCar(main, typeAndSave, Ui.Msg(MsgBoxResult.Ok))
        Assert.Contains("新規作成された車両データを保存しました。", Ui.Seen.Last())
        ' For the eleventh car, 保存 is refused with a notice (Ok), and キャンセル then asks to discard
        ' (Yes), so the refusal is the second-to-last text.
        NewCar(main, Sub(f)
                         typeAndSave(f)
                         Click(f.Button_キャンセル)
                     End Sub, Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        Assert.Contains("試用版は新規に10件までしか保存できません。", Ui.Seen(Ui.Seen.Count - 2))
        Assert.Equal(10, Ui.Sql("SELECT * FROM テーブル_自動車").Rows.Count)
    End Sub

    ''' <summary>Three cars with their customers, as the list tests use them.</summary>
    Private Shared Function ThreeCars() As Long()
        Dim supplier = AddCustomer("佐藤商会", "サトウショウカイ", "大阪市", "06-1111")
        Dim buyer = AddCustomer("鈴木一郎", "スズキイチロウ", "名古屋市", "052-2222")
        ' AddCar returns each new ID. プリウス comes from 佐藤商会 with only a purchase price, アクア is 商談中
        ' with both prices, and カローラ is 納車済, sold to 鈴木一郎 on 2024/04/01.
        Return {AddCar("車名", "'プリウス'", "型式", "'ZVW30'", "仕入日", "'2024/01/10'", "仕入先ID", supplier.ToString(), "仕入車体価格", "1000000"),
                AddCar("車名", "'アクア'", "型式", "'NHP10'", "状況", "'商談中'", "仕入日", "'2024/02/15'", "仕入車体価格", "800000", "売上車体価格", "1200000"),
                AddCar("車名", "'カローラ'", "型式", "'ZRE212'", "状況", "'納車済'", "仕入日", "'2024/03/31'", "売上日", "'2024/04/01'", "売先ID", buyer.ToString())}
    End Function

    <Fact>
    Public Sub ListShowsSearchesFiltersAndOpensCars()
        Dim main = Ui.StartMain()
        ThreeCars()
        Dim seen As New List(Of String)
        Dim opened As String = Nothing
        InList(main, Sub(l)
                         ' Column 4 holds the car name. names() reads it again after each action.
                         Dim names = Function() String.Join(",", Column(l.DataGridView_CarList, 4))
                         ' Lines run カローラ, アクア, プリウス, the reverse of the order the cars were
                         ' added.
                         seen.Add(names() & " " & Ui.Inked(l.DataGridView_CarList, 4, 1))
                         ' Columns 14 and 15 hold the purchase and sale prices with 10% tax, and 0
                         ' where no price was stored: 800,000 becomes 880,000, 1,000,000 becomes
                         ' 1,100,000 and 1,200,000 becomes 1,320,000.
                         seen.Add(String.Join(",", Column(l.DataGridView_CarList, 14)) & "/" & String.Join(",", Column(l.DataGridView_CarList, 15)))
                         l.TextBox_Search.Text = "プリ"
                         l.Button_車名検索.PerformClick()
                         ' The 車名 search narrows the list to プリウス and says so in TextBox_Mesage.
                         ' 更新 then brings all three back.
                         seen.Add(names() & " " & l.TextBox_Mesage.Text)
                         l.Button_更新.PerformClick()
                         seen.Add(names())
                         l.TextBox_Search.Text = "NHP"
                         l.Button_型式検索.PerformClick()
                         seen.Add(names())
                         l.TextBox_Search.Text = "スズキ"
                         ' The 売先 search matches the buyer's フリガナ スズキイチロウ, while the 仕入先 search
                         ' below matches the name 佐藤商会.
                         l.Button_売先検索.PerformClick()
                         seen.Add(names())
                         l.TextBox_Search.Text = "佐藤"
                         l.Button_仕入先検索.PerformClick()
                         seen.Add(names())
                         l.TextBox_Search.Text = "ローラ"
                         ' Enter in the search box searches by 車名, so ローラ finds カローラ.
                         PressEnter(l.TextBox_Search)
                         seen.Add(names())
                         l.ComboBox_状況.SelectedItem = "商談中"
                         ' Choosing 状況 商談中 shows only アクア and empties the search box.
                         seen.Add(names() & " " & l.TextBox_Search.Text)
                         Ui.ClickCell(l.DataGridView_CarList, 0, 0)
                         l.Close()
                     End Sub,
               Ui.Dialog(Of Form_CarDetail)(Sub(f)
                                                opened = f.TextBox_車名.Text & " " & f.TextBox_型式.Text & " " & f.ComboBox_状況.Text
                                                Click(f.Button_キャンセル)
                                            End Sub))
        ' A line's text is drawn, not only held.
        Assert.Equal({"カローラ,アクア,プリウス True", "0,880000,1100000/0,1320000,0",
                      "プリウス 車名「プリ」で絞り込み表示されています。", "カローラ,アクア,プリウス",
                      "アクア", "カローラ", "プリウス", "カローラ", "アクア "}, seen)
        Assert.Equal("アクア NHP10 商談中", opened)
    End Sub

    ''' <summary>仕入日 and 売上日 ranges include both ends; a bad date is refused with a message.</summary>
    <Fact>
    Public Sub DateRangesIncludeBothEnds()
        Dim main = Ui.StartMain()
        ThreeCars()
        Dim seen As New List(Of String)
        InList(main, Sub(l)
                         Dim range = Sub(from As String, till As String, button As Button)
                                         l.TextBox_From.Text = from
                                         l.TextBox_Till.Text = till
                                         button.PerformClick()
                                         seen.Add(String.Join(",", Column(l.DataGridView_CarList, 4)))
                                     End Sub
                         ' Both ends count: アクア, bought 02/15, and カローラ, bought 03/31, are shown.
                         ' The next range, 01/11 to 02/14, misses プリウス (01/10) and アクア (02/15).
                         range("2024/02/15", "2024/03/31", l.Button_仕入日指定)
                         range("2024/01/11", "2024/02/14", l.Button_仕入日指定)
                         ' A one-day range, from 04/01 to 04/01, finds カローラ, sold that day.
                         range("2024/04/01", "2024/04/01", l.Button_売上日指定)
                         ' Month 13 is refused with a message (Ok), and the list keeps showing
                         ' カローラ.
                         range("2024/13/01", "2024/12/31", l.Button_売上日指定)
                         l.Close()
                     End Sub, Ui.Msg(MsgBoxResult.Ok))
        Assert.Equal({"カローラ,アクア", "", "カローラ", "カローラ"}, seen)
        Assert.Contains("日付を 2000/01/01 のような形式で入力してください。", Ui.Seen.Last())
    End Sub

    <Fact>
    Public Sub ExistingCarSavesUnchangedSaysSoDeletesAndAsksBeforeDiscarding()
        Dim main = Ui.StartMain()
        Dim ids = ThreeCars()
        Dim seen As New List(Of String)
        InList(main, Sub(l)
                         ' Each click opens a car screen. The handlers below answer, in order, the
                         ' edit of プリウス, アクア twice and then カローラ.
                         Ui.ClickCell(l.DataGridView_CarList, 0, LineOf(l, ids(0)))
                         ' Read after the edited screen closed: column 5 shows the new 色 and
                         ' column 2 the new 状況.
                         seen.Add(l.DataGridView_CarList.Item(5, LineOf(l, ids(0))).Value & " " & l.DataGridView_CarList.Item(2, LineOf(l, ids(0))).Value)
                         Ui.ClickCell(l.DataGridView_CarList, 0, LineOf(l, ids(1)))
                         Ui.ClickCell(l.DataGridView_CarList, 0, LineOf(l, ids(1)))
                         Ui.ClickCell(l.DataGridView_CarList, 0, LineOf(l, ids(2)))
                         seen.Add(String.Join(",", Column(l.DataGridView_CarList, 4)))
                         l.Close()
                     End Sub,
               Ui.Dialog(Of Form_CarDetail)(Sub(f)
                                                ' The existing car loads its supplier's name and
                                                ' address through 仕入先ID, and 仕入消費税 shows 100,000 for
                                                ' the 1,000,000 price.
                                                seen.Add(f.TextBox_車名.Text & " " & f.TextBox_仕入日.Text & " " & f.TextBox_仕入先.Text & " " & f.TextBox_仕入住所.Text & " " & f.TextBox_仕入消費税.Text)
                                                Fill(f, f.TextBox_色, "赤")
                                                f.ComboBox_状況.Focus()
                                                f.ComboBox_状況.Text = "売約済"
                                                Click(f.Button_保存)
                                            End Sub), Ui.Msg(MsgBoxResult.Ok),
               Ui.Dialog(Of Form_CarDetail)(Sub(f) Click(f.Button_保存)), Ui.Msg(MsgBoxResult.Ok),
               Ui.Dialog(Of Form_CarDetail)(Sub(f)
                                                Fill(f, f.TextBox_色, "青")
                                                Click(f.Button_キャンセル)
                                                ' Answering No to the discard question keeps the
                                                ' screen open. Close then asks again, and Yes
                                                ' discards 青.
                                                seen.Add("still open: " & f.Visible)
                                                f.Close()
                                            End Sub), Ui.Msg(MsgBoxResult.No), Ui.Msg(MsgBoxResult.Yes),
               Ui.Dialog(Of Form_CarDetail)(Sub(f) Click(f.Button_削除)), Ui.Msg(MsgBoxResult.Yes), Ui.Msg(MsgBoxResult.Ok))
        Assert.Equal({"プリウス 2024/01/10 佐藤商会 大阪市 100000", "赤 売約済", "still open: True", "アクア,プリウス"}, seen)
        ' Texts starting with 車両 are left out, which leaves the six dialog texts in the order they
        ' appeared.
        Dim messages = Ui.Seen.Where(Function(t) Not t.StartsWith("車両")).ToList()
        Assert.Equal(6, messages.Count)
        Assert.Contains("車両データを更新しました。", messages(0))
        Assert.Contains("車両データは変更されていません。", messages(1))
        Assert.Contains("車両データは変更されていますが", messages(2))
        Assert.Contains("車両データは変更されていますが", messages(3))
        Assert.Contains("削除しますか", messages(4))
        Assert.Contains("削除しました。", messages(5))
        Dim cars = Ui.Sql("SELECT 車名, 色, 状況 FROM テーブル_自動車 ORDER BY ID").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1) & ":" & r(2))
        ' アクア's 色 stays empty (its NULL joins as nothing) because 青 was discarded. カローラ is gone
        ' because it was deleted.
        Assert.Equal({"プリウス:赤:売約済", "アクア::商談中"}, cars)
    End Sub

    ''' <summary>Opens an existing car from the list and works its screen.</summary>
    Private Shared Sub InCar(main As Form_Main, id As Long, work As Action(Of Form_CarDetail), ParamArray more() As Func(Of Form, Boolean))
        ' The line is found by ID, so InCar works in whatever order the list shows the cars.
        InList(main, Sub(l)
                         Ui.ClickCell(l.DataGridView_CarList, 0, LineOf(l, id))
                         l.Close()
                     End Sub, {Ui.Dialog(work)}.Concat(more).ToArray())
    End Sub

    ''' <summary>仕入先一覧 and 新規売先 put a customer on the car, 詳細 opens it, クリア takes it off; each saved with the car.</summary>
    <Fact>
    Public Sub CustomersArePutOnTheCarAndTakenOff()
        Dim main = Ui.StartMain()
        Dim supplier = AddCustomer("佐藤商会", "サトウショウカイ", "大阪市", "06-1111")
        Dim id = AddCar("車名", "'プリウス'")
        Dim seen As New List(Of String)
        InCar(main, id, Sub(f)
                            ' 仕入先一覧 opens the customer list, where clicking column 1 of 佐藤商会's
                            ' line (found through column 6) puts that customer on the car. 新規売先
                            ' opens a blank customer screen, and the customer saved there becomes
                            ' the buyer.
                            Click(f.Button_仕入先一覧)
                            Click(f.Button_新規売先)
                            ' Putting a customer on the car fills the name, address and phone and
                            ' enables that customer's 詳細 and クリア buttons.
                            seen.Add(f.TextBox_仕入先.Text & " " & f.TextBox_仕入住所.Text & " " & f.TextBox_仕入電話番号.Text & " " & f.Button_仕入先詳細.Enabled)
                            seen.Add(f.TextBox_売先.Text & " " & f.Button_売先クリア.Enabled)
                            ' 詳細 opens the supplier's own screen, which is read and then cancelled
                            ' without any question.
                            Click(f.Button_仕入先詳細)
                            Click(f.Button_保存)
                        End Sub,
              Ui.Dialog(Of Form_CustomerList)(Sub(cl) Ui.ClickCell(cl.DataGridView_CustomerList, 1, Column(cl.DataGridView_CustomerList, 6).IndexOf("佐藤商会"))),
              Ui.Dialog(Of Form_CustomerDetail)(Sub(cd)
                                                    cd.ComboBox_区分.Text = "個人"
                                                    cd.TextBox_名称.Text = "鈴木一郎"
                                                    cd.TextBox_フリガナ.Text = "スズキイチロウ"
                                                    Click(cd.Button_Save)
                                                End Sub), Ui.Msg(MsgBoxResult.Ok),
              Ui.Dialog(Of Form_CustomerDetail)(Sub(cd)
                                                    seen.Add(cd.TextBox_名称.Text)
                                                    Click(cd.Button_Cancel)
                                                End Sub), Ui.Msg(MsgBoxResult.Ok))
        Assert.Equal({"佐藤商会 大阪市 06-1111 True", "鈴木一郎 True", "佐藤商会"}, seen)
        Dim car = CarRow(id)
        Assert.Equal(supplier, car("仕入先ID"))
        ' The new customer was stored in テーブル_顧客, and its ID was written to the car's 売先ID.
        Assert.Equal("鈴木一郎", Ui.Sql("SELECT 名称 FROM テーブル_顧客 WHERE ID = " & car("売先ID").ToString()).Rows(0)(0))

        InCar(main, id, Sub(f)
                            ' クリア asks first (Yes), empties the box and disables 詳細. The save then
                            ' writes NULL to 仕入先ID.
                            Click(f.Button_仕入先クリア)
                            seen.Add(f.TextBox_仕入先.Text & "|" & f.Button_仕入先詳細.Enabled)
                            Click(f.Button_保存)
                        End Sub, Ui.Msg(MsgBoxResult.Yes), Ui.Msg(MsgBoxResult.Ok))
        Assert.Equal("|False", seen.Last())
        Assert.Contains("車両データを更新しました。", Ui.Seen.Last())
        Assert.Equal(DBNull.Value, CarRow(id)("仕入先ID"))
    End Sub

    ''' <summary>Each picker writes the amount of its mode; the paste buttons copy; all saved with the car.</summary>
    <Fact>
    Public Sub PickersAndPastesFillTheAmountsThatAreSaved()
        Dim main = Ui.StartMain()
        Dim id = AddCar("車名", "'プリウス'", "仕入リサイクル税", "9800")
        Dim seen As New List(Of String)
        ' Each picker handler selects a category by index and presses the control named "Button" &
        ' n. The amount written comes from the picker, not from this test.
        Dim carTax = Function(index As Integer, button As Integer) Ui.Dialog(Of Form_Set_CarTax)(Sub(p)
                                                                                                    p.ComboBox_Category.SelectedIndex = index
                                                                                                    CType(p.Controls("Button" & button), Button).PerformClick()
                                                                                                End Sub)
        Dim weightTax = Function(index As Integer, button As Integer) Ui.Dialog(Of Form_Set_WeightTax)(Sub(p)
                                                                                                          p.ComboBox_Category.SelectedIndex = index
                                                                                                          CType(p.Controls("Button" & button), Button).PerformClick()
                                                                                                      End Sub)
        Dim insurance = Function(index As Integer, button As Integer) Ui.Dialog(Of Form_Set_Insurance)(Sub(p)
                                                                                                          p.ComboBox_Category.SelectedIndex = index
                                                                                                          CType(p.Controls("Button" & button), Button).PerformClick()
                                                                                                      End Sub)
        InCar(main, id, Sub(f)
                            Dim run = Sub(button As Button, box As TextBox)
                                          Click(button)
                                          seen.Add(box.Text)
                                      End Sub
                            ' Each 参照 button opens a picker and uses the next handler in the list.
                            ' ペースト buttons open no window and copy: 原価自動車税 takes 売上自動車税's 30,500,
                            ' 売上重量税 takes 原価重量税's 8,200, 売上自賠責保険料 takes 原価's 19,000 in place of
                            ' the picked 19,500, and 売上リサイクル税 takes 仕入's 9,800.
                            run(f.Button_仕入自動車税参照, f.TextBox_仕入自動車税)
                            run(f.Button_売上自動車税参照, f.TextBox_売上自動車税)
                            run(f.Button_原価自動車税ペースト, f.TextBox_原価自動車税)
                            run(f.Button_原価自動車税参照, f.TextBox_原価自動車税)
                            run(f.Button_原価重量税参照, f.TextBox_原価重量税)
                            run(f.Button_売上重量税ペースト, f.TextBox_売上重量税)
                            run(f.Button_売上重量税参照, f.TextBox_売上重量税)
                            run(f.Button_原価自賠責保険料参照, f.TextBox_原価自賠責保険料)
                            run(f.Button_売上自賠責保険料参照, f.TextBox_売上自賠責保険料)
                            run(f.Button_売上自賠責保険料ペースト, f.TextBox_売上自賠責保険料)
                            run(f.Button_売上リサイクル税ペースト, f.TextBox_売上リサイクル税)
                            ' The other-cost picker fills 諸費用1 to 諸費用4 and three sale legal fees
                            ' at once. Only 諸費用1 is read here; the rest are checked in the saved
                            ' row.
                            run(f.Button_諸費用参照, f.TextBox_諸費用1)
                            ' 法定費用小計 is 30,500 + 24,600 + 19,000 + 9,800 + 500 + 2,600 + 1,500 =
                            ' 88,500.
                            seen.Add(f.TextBox_法定費用小計.Text)
                            Click(f.Button_保存)
                        End Sub,
              carTax(1, 0), carTax(2, 0), carTax(1, 3), weightTax(1, 1), weightTax(2, 2), insurance(0, 23), insurance(0, 24),
              Ui.Dialog(Of Form_Set_OtherCost)(Sub(p)
                                                   p.ComboBox_Category.SelectedIndex = 0
                                                   p.Button_Set.PerformClick()
                                               End Sub), Ui.Msg(MsgBoxResult.Ok))
        Assert.Equal({"25000", "30500", "30500", "20800", "8200", "8200", "24600", "19000", "19500", "19000", "9800", "15000", "88500"}, seen)
        Assert.Contains("車両データを更新しました。", Ui.Seen.Last())
        Dim car = CarRow(id)
        ' The stored values match the screen's final values, including the pasted 19,000 that
        ' replaced the picked 19,500.
        Assert.Equal({25000L, 30500L, 20800L, 8200L, 24600L, 19000L, 19000L, 9800L, 15000L, 20000L, 10000L, 5000L, 500L, 2600L, 1500L},
                     {"仕入自動車税", "売上自動車税", "原価自動車税", "原価重量税", "売上重量税", "原価自賠責保険料", "売上自賠責保険料", "売上リサイクル税",
                      "諸費用1", "諸費用2", "諸費用3", "諸費用4", "売上検査登録代", "売上車庫証紙代", "売上ナンバー代"}.Select(Function(c) car(c)))
    End Sub

    ''' <summary>修理リスト shows the car's repairs; 新規修理 opens the repair screen for the car.</summary>
    <Fact>
    Public Sub RepairButtonsOpenTheCarsRepairs()
        Dim main = Ui.StartMain()
        Dim other = AddCar("車名", "'アクア'")
        Dim id = AddCar("車名", "'プリウス'")
        ' Each car gets one repair, so a list of one line shows that the list keeps to the open
        ' car.
        Ui.Sql("INSERT INTO テーブル_修理 (CarID, 状況, 受付日) VALUES (" & id & ", '受付', '2024/05/01'), (" & other & ", '受付', '2024/05/02')")
        Dim seen As New List(Of String)
        InCar(main, id, Sub(f)
                            Click(f.Button_修理リスト)
                            Click(f.Button_新規修理)
                            Click(f.Button_キャンセル)
                        End Sub,
              Ui.Dialog(Of Form_MaintenanceList)(Sub(ml)
                                                     seen.Add(ml.DataGridView_MaintenanceList.Rows.Count.ToString())
                                                     ml.Button_Cancel.PerformClick()
                                                 End Sub),
              Ui.Dialog(Of Form_MaintenanceDetail)(Sub(md)
                                                       seen.Add(md.TextBox_車名.Text)
                                                       md.Button_Cancel.PerformClick()
                                                   End Sub), Ui.Msg(MsgBoxResult.Yes))
        ' The count is 1 rather than 2, and the new repair screen carries プリウス's name from the
        ' car.
        Assert.Equal({"1", "プリウス"}, seen)
    End Sub
End Class
