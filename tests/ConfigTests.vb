Imports System.Text

''' <summary>The settings screens of 環境設定 and what the car screen then reads.</summary>
<Collection("UI")>
Public Class ConfigTests
    ''' <summary>
    ''' Looks through the whole control tree, nested panels included, and takes the first match. An
    ''' unknown name fails the test with an index error, and a control of another type fails it with
    ''' a cast error.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Types into a box and leaves it for another, as Tab would.</summary>
    Private Shared Sub Fill(box As Control, text As String, leaveTo As Control)
        ' Focus goes in before the text is set and moves out after it. That way the box's check
        ' runs on leaving, with the new value; without the last Focus the value would never be
        ' checked or taken.
        box.Focus()
        box.Text = text
        leaveTo.Focus()
    End Sub

    ''' <summary>
    ''' Each row gives the settings button, the grid column edited in row 1, the car screen's picker
    ''' button, the picker button that takes the amount, and the car field that should receive it.
    ''' </summary>
    <Theory>
    <InlineData("Button_Config_Tax_Car", 2, "Button_売上自動車税参照", "Button1", "TextBox_売上自動車税")>
    <InlineData("Button_Config_Tax_Insurance", 25, "Button_売上自賠責保険料参照", "Button24", "TextBox_売上自賠責保険料")>
    <InlineData("Button_Config_Tax_Weight", 2, "Button_売上重量税参照", "Button1", "TextBox_売上重量税")>
    <InlineData("Button_Config_OtherCost", 9, "Button_諸費用参照", "Button_Set", "TextBox_売上検査登録代")>
    Public Sub PriceTableSavedIsWhatThePickerOffers(configButton As String, column As Integer, pickButton As String, amountButton As String, carField As String)
        Dim main = Ui.StartMain()
        Ui.Act(Sub() Ui.Press(Find(Of Button)(main, configButton)),
               Ui.Dialog(Of Form_Config_Tax)(Sub(f)
                                                 ' The test relies on grid row 1 being the line the
                                                 ' picker lists at category index 1, and on this
                                                 ' column being the one that amountButton takes.
                                                 f.DataGridView_料金表.Rows(1).Cells(column).Value = "12345"
                                                 f.Button_Save.PerformClick()
                                             End Sub),
               Ui.Msg(MsgBoxResult.Yes))

        ' Captured inside the handler because the car screen is disposed there, before the
        ' assertion runs.
        Dim picked As String = Nothing
        Ui.Act(Sub() Ui.Press(main.Button_NewCar),
               Ui.Dialog(Of Form_CarDetail)(Sub(car)
                                                ' Pressing the picker button opens the picker, which
                                                ' the Function(picker) handler below answers, so the
                                                ' field already holds the picked amount when it is
                                                ' read.
                                                Ui.Press(Find(Of Button)(car, pickButton))
                                                picked = Find(Of TextBox)(car, carField).Text
                                                car.Dispose()
                                            End Sub),
               Function(picker)
                   Dim category = Find(Of ComboBox)(picker, "ComboBox_Category")
                   category.SelectedIndex = 1
                   Find(Of Button)(picker, amountButton).PerformClick()
                   Return True
               End Function,
               Ui.Msg(MsgBoxResult.Yes))
        Assert.Equal("12345", picked)
    End Sub

    ''' <summary>A price line edited by hand to two amounts: the picker says that the line is wrong.</summary>
    <Fact>
    Public Sub PickerSaysWhenAPriceLineIsShort()
        Dim main = Ui.StartMain()
        ' The appended line has a name and two amounts. The test expects the picker to list this
        ' line at category index 3, and to find it malformed when that category is chosen.
        File.AppendAllText(Path.Combine(Ui.AppDir, "Data", "Insurance.ini"), "短期:7500,8000" & vbCrLf, Encoding.GetEncoding("Shift_JIS"))
        Ui.Act(Sub() Ui.Press(main.Button_NewCar),
               Ui.Dialog(Of Form_CarDetail)(Sub(car)
                                                Ui.Press(car.Button_売上自賠責保険料参照)
                                                car.Dispose()
                                            End Sub),
               Function(picker)
                   Find(Of ComboBox)(picker, "ComboBox_Category").SelectedIndex = 3
                   picker.Close()
                   Return True
               End Function,
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        Assert.Contains("iniファイルの書式が正しくありません。", Ui.Seen(2))
    End Sub

    <Fact>
    Public Sub PriceTableRefusesFractionsAndSeparatorsInNames()
        Dim main = Ui.StartMain()
        Dim before = File.ReadAllBytes(Path.Combine(Ui.AppDir, "Data", "WeightTax.ini"))
        Ui.Act(Sub() Ui.Press(main.Button_Config_Tax_Weight),
               Ui.Dialog(Of Form_Config_Tax)(Sub(f)
                                                 Dim grid = f.DataGridView_料金表
                                                 ' The first Save is refused because the amount is
                                                 ' not a whole number. The value is then made valid,
                                                 ' so the second Save is refused only for the colon
                                                 ' in the name. The colon separates a name from its
                                                 ' values in these files, as in "短期:7500,8000".
                                                 grid.Rows(0).Cells(1).Value = "1.5"
                                                 f.Button_Save.PerformClick()
                                                 grid.Rows(0).Cells(1).Value = "100"
                                                 grid.Rows(0).Cells(0).Value = "軽:自動車"
                                                 f.Button_Save.PerformClick()
                                                 ' Cancel leaves without a successful save, so the
                                                 ' file's bytes must equal those read before.
                                                 f.Button_Cancel.PerformClick()
                                             End Sub),
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        Assert.Contains("整数", Ui.Seen(1))
        Assert.Contains("「:」", Ui.Seen(2))
        Assert.Equal(before, File.ReadAllBytes(Path.Combine(Ui.AppDir, "Data", "WeightTax.ini")))
    End Sub

    ''' <summary>The file's last line has lost its colon: the screen says so, and its Save still writes the file.</summary>
    <Fact>
    Public Sub BasicSettingsSavedAreWhatANewCarReads()
        Dim main = Ui.StartMain()
        Dim ini = Path.Combine(Ui.AppDir, "Data", "Settings.ini")
        Dim sjis = Encoding.GetEncoding("Shift_JIS")
        ' Removes the colon from the HtmlOutput line, the file's last line, so the settings screen
        ' finds a line it cannot split.
        File.WriteAllText(ini, File.ReadAllText(ini, sjis).Replace("HtmlOutput:0", "HtmlOutput"), sjis)
        ' The format message comes before the settings screen itself, so its Ok handler is listed
        ' before the Dialog handler.
        Ui.Act(Sub() Ui.Press(main.Button_Config_Basic),
               Ui.Msg(MsgBoxResult.Ok),
               Ui.Dialog(Of Form_Config_Basic)(Sub(f)
                                                   ' Each Fill leaves its box for the other, so both
                                                   ' the rate and the fee name are checked and taken
                                                   ' before Save.
                                                   Fill(f.TextBox_消費税率, "8", f.TextBox_諸費用1項目名)
                                                   Fill(f.TextBox_諸費用1項目名, "陸送費用", f.TextBox_消費税率)
                                                   f.Button_Save.PerformClick()
                                               End Sub),
               Ui.Msg(MsgBoxResult.Yes))
        Assert.Contains("iniファイルの書式が正しくありません。", Ui.Seen(0))
        ' The line comes back with its colon and 0, which shows that Save writes every setting
        ' from the screen, not only the two edited values.
        Assert.Contains("HtmlOutput:0", File.ReadAllText(ini, sjis))
        Dim rate As String = Nothing, fee As String = Nothing
        Ui.Act(Sub() Ui.Press(main.Button_NewCar),
               Ui.Dialog(Of Form_CarDetail)(Sub(car)
                                                rate = car.TextBox_売上消費税率.Text
                                                fee = car.TextBox_諸費用1項目名.Text
                                                car.Dispose()
                                            End Sub),
               Ui.Msg(MsgBoxResult.Yes))
        ' A new car screen opened after the save shows the saved rate and fee name as its
        ' defaults.
        Assert.Equal("8", rate)
        Assert.Equal("陸送費用", fee)
    End Sub

    ''' <summary>A repair status with a colon would load back cut at it, so it is refused as the other names are.</summary>
    <Fact>
    Public Sub BasicSettingsRefuseATaxRateOutsidePercentAndAColonInAStatus()
        Dim main = Ui.StartMain()
        Ui.Act(Sub() Ui.Press(main.Button_Config_Basic),
               Ui.Dialog(Of Form_Config_Basic)(Sub(f)
                                                   ' The colon is refused when focus leaves the status
                                                   ' box. The text is then corrected in place, so when
                                                   ' the next Fill moves focus on, only the rate of -1
                                                   ' is refused.
                                                   Fill(f.TextBox_修理状況01, "部品:待ち", f.TextBox_諸費用1項目名)
                                                   f.TextBox_修理状況01.Text = "部品待ち"
                                                   Fill(f.TextBox_消費税率, "-1", f.TextBox_諸費用1項目名)
                                                   ' Disposed without saving, so neither refused value
                                                   ' reaches the settings file.
                                                   f.Dispose()
                                               End Sub),
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        ' Seen(1) and Seen(2) are expected to be the two Ok messages in order: the status refusal
        ' first, then the rate refusal.
        Assert.Contains("「:」", Ui.Seen(1))
        Assert.Contains("0から99まで", Ui.Seen(2))
    End Sub
End Class
