Imports System.Reflection
Imports System.Text

''' <summary>
''' Customers as a dealer keeps them: the customer screen and the customer list from the main
''' menu, the post-code lookups with the zip file, and the 宛名リスト.
''' </summary>
<Collection("UI")>
Public Class CustomerTests
    ''' <summary>
    ''' Shift_JIS is the encoding these tests use to read and write the settings file, the zip file
    ''' and the saved HTML page.
    ''' </summary>
    Private Shared ReadOnly SJis As Encoding = Encoding.GetEncoding("Shift_JIS")

    ''' <summary>Types into a box as a user does: focus moves into it, away from the last one.</summary>
    Private Shared Sub TypeInto(box As Control, text As String)
        ' Focus is not moved away here, so this box is checked only when the next TypeInto or
        ' Click takes the focus.
        box.Focus()
        box.Text = text
    End Sub

    ''' <summary>Clicks a button as a user does: focus moves to it first (the last box validates).</summary>
    Private Shared Sub Click(b As Button)
        ' Taking the focus first makes the last box typed into run its check before the click
        ' acts.
        b.Focus()
        b.PerformClick()
    End Sub

    ''' <summary>Some dialog since the last start said text.</summary>
    Private Shared Sub AssertSeen(text As String)
        ' On failure, the message lists every text seen, joined with " | ", so the missing text
        ' can be compared with what actually appeared.
        Assert.True(Ui.Seen.Any(Function(d) d.Contains(text)), text & " not in: " & String.Join(" | ", Ui.Seen))
    End Sub

    ''' <summary>The main menu's 顧客データの新規作成, filled in and saved.</summary>
    Private Shared Sub NewCustomer(main As Form_Main, category As String, name As String, kana As String, address As String)
        Ui.Act(Sub() Ui.Press(main.Button_NewCustomer),
               Ui.Dialog(Of Form_CustomerDetail)(Sub(f) Fill(f, category, name, kana, address)),
               Ui.Msg(MsgBoxResult.Ok))
        ' Last is the Ok message that answered the save. A refused save would leave a different
        ' last text and fail here.
        Assert.Contains("新規作成された顧客データを保存しました。", Ui.Seen.Last())
    End Sub

    Private Shared Sub Fill(f As Form_CustomerDetail, category As String, name As String, kana As String, address As String)
        ' The combo is set without moving focus; the TypeInto calls that follow move it.
        f.ComboBox_区分.Text = category
        TypeInto(f.TextBox_名称, name)
        TypeInto(f.TextBox_フリガナ, kana)
        TypeInto(f.TextBox_住所, address)
        Click(f.Button_Save)
    End Sub

    ''' <summary>The main menu's 顧客リスト, worked by the test, which closes it.</summary>
    Private Shared Sub WithList(main As Form_Main, work As Action(Of Form_CustomerList), ParamArray more() As Func(Of Form, Boolean))
        ' The list handler closes the list itself. The extra handlers from more come after it in
        ' one array, and they answer the screens and messages the work opens from the list.
        Ui.Act(Sub() Ui.Press(main.Button_Open_CustomerList),
               {Ui.Dialog(Of Form_CustomerList)(Sub(l)
                                                    work(l)
                                                    l.Close()
                                                End Sub)}.Concat(more).ToArray())
    End Sub

    Private Shared Function Names(l As Form_CustomerList) As String
        ' Column 6 of the list grid holds the name. Names are joined with commas in grid order, so
        ' assertions check both the set and its order.
        Return String.Join(",", l.DataGridView_CustomerList.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(6).Value)))
    End Function

    <Fact>
    Public Sub NewCustomersAreListedFilteredAndSearched()
        Dim main = Ui.StartMain()
        Ui.Act(Sub() Ui.Press(main.Button_NewCustomer),
               Ui.Dialog(Of Form_CustomerDetail)(Sub(f)
                                                     ' The four 区分 choices and the default shown on a new
                                                     ' customer.
                                                     Assert.Equal({"個人", "法人", "業者", "オークション"}, f.ComboBox_区分.Items.Cast(Of String)())
                                                     Assert.Equal("個人", f.ComboBox_区分.Text)
                                                     ' A refused character keeps the user in the box.
                                                     TypeInto(f.TextBox_名称, "山田/太郎")
                                                     TypeInto(f.TextBox_フリガナ, "ヤマダタロウ")
                                                     Assert.Same(f.TextBox_名称, f.ActiveControl)
                                                     Fill(f, "個人", "山田太郎", "ヤマダタロウ", "東京都千代田区永田町1-7-1")
                                                 End Sub),
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Ok))
        AssertSeen("の文字は使用できません。")
        NewCustomer(main, "法人", "鈴木商会", "スズキショウカイ", "大阪府大阪市中央区大阪城1-1")
        NewCustomer(main, "業者", "佐藤モータース", "サトウモータース", "東京都新宿区新宿3-1")
        WithList(main, Sub(l)
                           ' Newest first: the customers were added as 山田, 鈴木, 佐藤, so the list
                           ' shows 佐藤, 鈴木, 山田.
                           Assert.Equal("佐藤モータース,鈴木商会,山田太郎", Names(l))
                           l.ComboBox_区分.SelectedItem = "法人"
                           Assert.Equal("鈴木商会", Names(l))
                           ' A search after the 区分 filter searches all customers.
                           l.TextBox_Search.Text = "ヤマダ"
                           l.Button_名称検索.PerformClick()
                           ' 山田太郎 is 個人, yet he is found while 法人 is selected, which shows the
                           ' name search ignores the 区分 filter.
                           Assert.Equal("山田太郎", Names(l))
                           l.ComboBox_区分.SelectedItem = "業者"
                           l.TextBox_Search.Text = "東京都"
                           l.Button_住所検索.PerformClick()
                           ' With 業者 selected, the address search still returns the 個人 山田太郎, and
                           ' the message box names the address filter.
                           Assert.Equal("佐藤モータース,山田太郎", Names(l))
                           Assert.Equal("住所「東京都」で絞り込み表示されています。", l.TextBox_Mesage.Text)
                           l.TextBox_Search.Text = "モータ"
                           ' OnKeyPress is protected, so reflection is used to deliver Enter
                           ' (character 13). The narrowing to one name shows that Enter runs a
                           ' search.
                           GetType(TextBox).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance) _
                               .Invoke(l.TextBox_Search, {New KeyPressEventArgs(ChrW(13))})
                           Assert.Equal("佐藤モータース", Names(l))
                           ' 更新 drops both the search and the filter and shows all three customers
                           ' again.
                           l.Button_更新.PerformClick()
                           Assert.Equal("佐藤モータース,鈴木商会,山田太郎", Names(l))
                       End Sub)
    End Sub

    <Fact>
    Public Sub TrialKeepsTenCustomers()
        Dim main = Ui.StartMain()
        ' The ten rows go straight into the table, so the screen's save is the eleventh customer.
        For i = 1 To 10
            Ui.Scalar("INSERT INTO テーブル_顧客 (区分, 名称, フリガナ) VALUES ('個人', '客" & i & "', 'キャク')")
        Next
        Ui.Act(Sub() Ui.Press(main.Button_NewCustomer),
               Ui.Dialog(Of Form_CustomerDetail)(Sub(f)
                                                     ' The save is refused with an Ok message; Cancel
                                                     ' then asks a question, answered Yes.
                                                     Fill(f, "個人", "十一人目", "ジュウイチニンメ", "")
                                                     Click(f.Button_Cancel)
                                                 End Sub),
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        AssertSeen("試用版は新規に10件までしか保存できません。")
        ' The count stays at ten, so the refused eleventh customer was never written.
        Assert.Equal(10L, Ui.Scalar("SELECT COUNT(*) FROM テーブル_顧客"))
    End Sub

    <Fact>
    Public Sub ExistingCustomerShowsCarsSavesAndRefusesDeleteWhileACarNamesIt()
        Dim main = Ui.StartMain()
        NewCustomer(main, "個人", "山田太郎", "ヤマダタロウ", "東京都千代田区永田町1-7-1")
        NewCustomer(main, "法人", "鈴木商会", "スズキショウカイ", "大阪府大阪市中央区大阪城1-1")
        Ui.Scalar("INSERT INTO テーブル_自動車 (仕入先ID, 仕入日, 車名, 年式, 色) VALUES (1, '2024-04-01', 'プリウス', 'H30', '白')")
        Ui.Scalar("INSERT INTO テーブル_自動車 (仕入先ID, 売先ID, 売上日, 車名) VALUES (2, 1, '2024-05-01', 'アクア')")
        ' Row 1 of the list is 山田太郎 (highest ID first): he sold one car to the shop and bought one.
        WithList(main, Sub(l)
                           ' The first click opens the first Dialog handler, which fills in the
                           ' post code by lookup and saves. The reloaded grid then shows it in
                           ' column 11. The second click opens the second handler, whose delete is
                           ' confirmed with Yes and then refused with Ok, so both names remain.
                           Ui.ClickCell(l.DataGridView_CustomerList, 0, 1)
                           Assert.Equal("100-0014", l.DataGridView_CustomerList.Item(11, 1).Value)
                           Ui.ClickCell(l.DataGridView_CustomerList, 0, 1)
                           Assert.Equal("鈴木商会,山田太郎", Names(l))
                       End Sub,
               Ui.Dialog(Of Form_CustomerDetail)(Sub(f)
                                                     Assert.Equal("山田太郎", f.TextBox_名称.Text)
                                                     Assert.Equal("東京都千代田区永田町1-7-1", f.TextBox_住所.Text)
                                                     Assert.Equal("プリウス", f.DataGridView_Sell.Item(3, 0).Value)
                                                     Assert.Equal("アクア", f.DataGridView_Buy.Item(3, 0).Value)
                                                     ' A post code put in by the lookup alone is a change.
                                                     Click(f.Button_住所郵便番号変換)
                                                     Click(f.Button_Save)
                                                 End Sub),
               Ui.Msg(MsgBoxResult.Ok),
               Ui.Dialog(Of Form_CustomerDetail)(Sub(f)
                                                     Click(f.Button_Delete)
                                                     f.Close()
                                                 End Sub),
               Ui.Msg(MsgBoxResult.Yes),
               Ui.Msg(MsgBoxResult.Ok))
        AssertSeen("顧客データを更新しました。")
        AssertSeen("削除対象の顧客が購入／売却した車両があるため、削除できません。")
        ' The post code that the lookup put in was stored on ID 1.
        Assert.Equal("100-0014", Ui.Scalar("SELECT 郵便番号 FROM テーブル_顧客 WHERE ID = 1"))
        Assert.Equal(2L, Ui.Scalar("SELECT COUNT(*) FROM テーブル_顧客"))
    End Sub

    <Fact>
    Public Sub CustomerNoCarNamesIsDeleted()
        Dim main = Ui.StartMain()
        NewCustomer(main, "個人", "山田太郎", "ヤマダタロウ", "")
        NewCustomer(main, "法人", "鈴木商会", "スズキショウカイ", "")
        NewCustomer(main, "法人", "佐藤商店", "サトウショウテン", "")
        ' The middle line goes, and only it.
        WithList(main, Sub(l)
                           ' Row 1 is 鈴木商会, the middle ID. Yes confirms the delete and Ok answers
                           ' the result.
                           Ui.ClickCell(l.DataGridView_CustomerList, 0, 1)
                           Assert.Equal("佐藤商店,山田太郎", Names(l))
                       End Sub,
               Ui.Dialog(Of Form_CustomerDetail)(Sub(f) Click(f.Button_Delete)),
               Ui.Msg(MsgBoxResult.Yes),
               Ui.Msg(MsgBoxResult.Ok))
        Assert.Contains("削除しました。", Ui.Seen.Last())
        ' group_concat lists the table in ID order, unlike the list's newest-first order, so the
        ' expected order is 山田太郎 then 佐藤商店.
        Assert.Equal("山田太郎,佐藤商店", Ui.Scalar("SELECT group_concat(名称) FROM テーブル_顧客"))
    End Sub

    ''' <summary>The customer screen's two lookups, on a line of Data\ZipCode.csv and on none.</summary>
    Private Shared Sub Lookups(main As Form_Main, zip As String, address As String, expected As String)
        Ui.Act(Sub() Ui.Press(main.Button_NewCustomer),
               Ui.Dialog(Of Form_CustomerDetail)(Sub(f)
                                                     ' The address from the post code has no house
                                                     ' number; the expected argument gives it. The
                                                     ' reverse lookup then finds the same line from a
                                                     ' full address that ends with a house number.
                                                     TypeInto(f.TextBox_郵便番号, zip)
                                                     Click(f.Button_郵便番号住所変換)
                                                     Assert.Equal(expected, f.TextBox_住所.Text)
                                                     TypeInto(f.TextBox_住所, address)
                                                     Click(f.Button_住所郵便番号変換)
                                                     Assert.Equal(zip, f.TextBox_郵便番号.Text)
                                                     Click(f.Button_Cancel)
                                                 End Sub),
               Ui.Msg(MsgBoxResult.Yes))
    End Sub

    <Fact>
    Public Sub PostCodeLookupsFindLinesOfTheZipFile()
        Dim main = Ui.StartMain()
        Lookups(main, "540-0002", "大阪府大阪市中央区大阪城1-1", "大阪府大阪市中央区大阪城")
        Ui.Act(Sub() Ui.Press(main.Button_NewCustomer),
               Ui.Dialog(Of Form_CustomerDetail)(Sub(f)
                                                     ' An unknown post code leaves the address as typed.
                                                     ' A failed address lookup empties the post code box.
                                                     ' Each failure shows an Ok message, and Yes answers
                                                     ' the Cancel.
                                                     TypeInto(f.TextBox_住所, "沖縄県那覇市港町1-1")
                                                     TypeInto(f.TextBox_郵便番号, "999-9999")
                                                     Click(f.Button_郵便番号住所変換)
                                                     Assert.Equal("沖縄県那覇市港町1-1", f.TextBox_住所.Text)
                                                     Click(f.Button_住所郵便番号変換)
                                                     Assert.Equal("", f.TextBox_郵便番号.Text)
                                                     Click(f.Button_Cancel)
                                                 End Sub),
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        AssertSeen("郵便番号から住所に変換出来ませんでした。")
        AssertSeen("住所から郵便番号に変換出来ませんでした。")
    End Sub

    <Fact>
    Public Sub AddedZipFileIsLookedUpUntilInitialised()
        Dim main = Ui.StartMain()
        Dim kenAll = Path.Combine(Path.GetTempPath(), "KEN_ALL_47.CSV")
        ' One line in the column layout of Japan Post's KEN_ALL.CSV: the seven-digit code 9000001,
        ' the kana, then the kanji prefecture, city and town.
        File.WriteAllText(kenAll, "47201,""900  "",""9000001"",""ｵｷﾅﾜｹﾝ"",""ﾅﾊｼ"",""ﾐﾅﾄﾏﾁ"",""沖縄県"",""那覇市"",""港町"",0,0,1,0,0,0" & vbCrLf, SJis)
        ' The FileName handler answers the file dialog with the path to the written file.
        Ui.Act(Sub() Ui.Press(main.Button_Add_ZipCode), Ui.FileName(kenAll), Ui.Msg(MsgBoxResult.Ok))
        Assert.Contains("を追加しました。", Ui.Seen.Last())
        ' Both the added line and a line already in the file are found, so adding keeps the
        ' existing lines.
        Lookups(main, "900-0001", "沖縄県那覇市港町1-1", "沖縄県那覇市港町")
        Lookups(main, "100-0014", "東京都千代田区永田町1-7-1", "東京都千代田区永田町")
        ' Yes confirms the clear and Ok answers the result. The data file must then equal the
        ' Default copy byte for byte.
        Ui.Act(Sub() Ui.Press(main.Button_Clear_ZipCode), Ui.Msg(MsgBoxResult.Yes), Ui.Msg(MsgBoxResult.Ok))
        Assert.Contains("初期化（消去）しました。", Ui.Seen.Last())
        Assert.Equal(File.ReadAllBytes(Path.Combine(Ui.AppDir, "Default", "ZipCode.csv")),
                     File.ReadAllBytes(Path.Combine(Ui.AppDir, "Data", "ZipCode.csv")))
    End Sub

    <Fact>
    Public Sub ListPastesIntoTheCarAndRepairScreensAndANewSupplierGoesOnTheCar()
        Dim main = Ui.StartMain()
        NewCustomer(main, "個人", "山田太郎", "ヤマダタロウ", "東京都千代田区永田町1-7-1")
        Dim car = Ui.Call(Function() New Form_CarDetail())
        Dim repair = Ui.Call(Function() New Form_MaintenanceDetail())
        ' Opens the list for an owner screen in a mode. Only one of columns 0 to 3 is expected to
        ' be visible, and clicking that column on row 0 pastes the customer into the owner: Buy
        ' uses 1, Sell uses 2, Maintenance uses 3.
        Dim paste = Sub(owner As Form, mode As String, col As Integer)
                        Ui.Act(Sub() Call New Form_CustomerList().ShowDialog(owner, mode),
                               Ui.Dialog(Of Form_CustomerList)(Sub(l)
                                                                   Assert.Equal({col}, l.DataGridView_CustomerList.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible AndAlso c.Index < 4).Select(Function(c) c.Index))
                                                                   Ui.ClickCell(l.DataGridView_CustomerList, col, 0)
                                                               End Sub))
                    End Sub
        paste(car, "Buy", 1)
        paste(car, "Sell", 2)
        paste(repair, "Maintenance", 3)
        ' The supplier box's Tag holds the kana, which the buyer and repair screens are not
        ' checked for.
        Assert.Equal({"1", "山田太郎", "ヤマダタロウ", "東京都千代田区永田町1-7-1"}, {car.TextBox_仕入先ID.Text, car.TextBox_仕入先.Text, car.TextBox_仕入先.Tag, car.TextBox_仕入住所.Text})
        Assert.Equal({"1", "山田太郎", "東京都千代田区永田町1-7-1"}, {car.TextBox_売先ID.Text, car.TextBox_売先.Text, car.TextBox_売先住所.Text})
        Assert.Equal({"1", "山田太郎", "東京都千代田区永田町1-7-1"}, {repair.TextBox_売先ID.Text, repair.TextBox_売先.Text, repair.TextBox_売先住所.Text})
        ' Opened from the car screen in New_Buy mode, saving the new customer puts its ID 2, name
        ' and address into the car's supplier fields and enables the supplier detail button.
        Ui.Act(Sub() Call New Form_CustomerDetail().ShowDialog(car, "New", "0", "New_Buy"),
               Ui.Dialog(Of Form_CustomerDetail)(Sub(f) Fill(f, "業者", "佐藤モータース", "サトウモータース", "東京都新宿区新宿3-1")),
               Ui.Msg(MsgBoxResult.Ok))
        Assert.Equal({"2", "佐藤モータース", "東京都新宿区新宿3-1"}, {car.TextBox_仕入先ID.Text, car.TextBox_仕入先.Text, car.TextBox_仕入住所.Text})
        Assert.True(car.Button_仕入先詳細.Enabled)
        ' The forms made by Ui.Call were never shown as dialogs, so the test disposes them itself.
        Ui.Act(Sub()
                   car.Dispose()
                   repair.Dispose()
               End Sub)
    End Sub

    ''' <summary>Three customers, the list filtered to two by 区分, and its 宛名リスト saved.</summary>
    Private Shared Sub SaveAddressList(htmlOutput As String, saved As String)
        Dim main = Ui.StartMain()
        Dim settings = Path.Combine(Ui.AppDir, "Data", "Settings.ini")
        ' HtmlOutput picks the format of the 宛名リスト: "1" gives the HTML page read by
        ' AddressListAsHtml, and "0" gives the sheet read by AddressListAsExcel.
        File.WriteAllText(settings, File.ReadAllText(settings, SJis).Replace("HtmlOutput:0", "HtmlOutput:" & htmlOutput), SJis)
        NewCustomer(main, "個人", "山田太郎", "ヤマダタロウ", "東京都千代田区永田町1-7-1")
        NewCustomer(main, "法人", "鈴木商会", "スズキショウカイ", "大阪府大阪市中央区大阪城1-1")
        NewCustomer(main, "個人", "田中花子", "タナカハナコ", "東京都新宿区新宿3-1")
        ' Deleting the old file first means the assertions read only this run's output.
        File.Delete(saved)
        WithList(main, Sub(l)
                           ' The list is filtered to the two 個人 customers before 宛名リスト, and the
                           ' FileName handler answers its save dialog.
                           l.ComboBox_区分.SelectedItem = "個人"
                           l.Button_宛名リスト.PerformClick()
                       End Sub, Ui.FileName(saved))
    End Sub

    <Fact>
    Public Sub AddressListAsHtml()
        Dim page = Path.Combine(Path.GetTempPath(), "宛名リスト.htm")
        SaveAddressList("1", page)
        Dim text = File.ReadAllText(page, SJis)
        Assert.Contains("charset=Shift_JIS", text)
        ' No #…# text without tags may remain, which checks for markers left unreplaced.
        Assert.DoesNotMatch("#[^#<>]+#", text)
        ' Rows run newest first, ID 3 before ID 1, each starting with ID, 区分 and name.
        Assert.Contains("<td>3</td><td>個人</td><td>田中花子</td>", text)
        Assert.Contains("<td>1</td><td>個人</td><td>山田太郎</td>", text)
        Assert.Contains("東京都千代田区永田町1-7-1", text)
        Assert.DoesNotContain("鈴木商会", text)
        Assert.Contains("合計件数：2", text)
    End Sub

    <Fact>
    Public Sub AddressListAsExcel()
        Dim book = Path.Combine(Path.GetTempPath(), "宛名リスト.xls")
        SaveAddressList("0", book)
        Dim sheet = Ui.ReadSheet(book)
        ' Reads the first ten cells of sheet row r as text. The ?. operators give Nothing for a
        ' missing row or cell instead of throwing.
        Dim cells = Function(r As Integer) Enumerable.Range(0, 10).Select(Function(c) sheet.GetRow(r)?.GetCell(c)?.ToString()).ToArray()
        ' Rows 1 and 2 hold the two customers, newest first, with 様 in column 3 and the address in
        ' column 9.
        Assert.Equal({"3", "個人", "田中花子", "様", "", "", "", "", "", "東京都新宿区新宿3-1"}, cells(1))
        Assert.Equal({"1", "個人", "山田太郎", "様", "", "", "", "", "", "東京都千代田区永田町1-7-1"}, cells(2))
        ' There is no third data row, so the 法人 customer filtered out of the list is absent from
        ' the sheet too.
        Assert.Null(sheet.GetRow(3)?.GetCell(2))
        ' The count goes in the left section of the sheet's page footer rather than in a cell.
        Assert.Equal("合計件数：2", sheet.Footer.Left)
    End Sub
End Class
