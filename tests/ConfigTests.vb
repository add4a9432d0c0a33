Imports System.Text

''' <summary>The settings screens of 環境設定 and what the car screen then reads.</summary>
<Collection("UI")>
Public Class ConfigTests
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Types into a box and leaves it for another, as Tab would.</summary>
    Private Shared Sub Fill(box As Control, text As String, leaveTo As Control)
        box.Focus()
        box.Text = text
        leaveTo.Focus()
    End Sub

    <Theory>
    <InlineData("Button_Config_Tax_Car", 2, "Button_売上自動車税参照", "Button1", "TextBox_売上自動車税")>
    <InlineData("Button_Config_Tax_Insurance", 25, "Button_売上自賠責保険料参照", "Button24", "TextBox_売上自賠責保険料")>
    <InlineData("Button_Config_Tax_Weight", 2, "Button_売上重量税参照", "Button1", "TextBox_売上重量税")>
    <InlineData("Button_Config_OtherCost", 9, "Button_諸費用参照", "Button_Set", "TextBox_売上検査登録代")>
    Public Sub PriceTableSavedIsWhatThePickerOffers(configButton As String, column As Integer, pickButton As String, amountButton As String, carField As String)
        Dim main = Ui.StartMain()
        Ui.Act(Sub() Ui.Press(Find(Of Button)(main, configButton)),
               Ui.Dialog(Of Form_Config_Tax)(Sub(f)
                                                 f.DataGridView_料金表.Rows(1).Cells(column).Value = "12345"
                                                 f.Button_Save.PerformClick()
                                             End Sub),
               Ui.Msg(MsgBoxResult.Yes))

        Dim picked As String = Nothing
        Ui.Act(Sub() Ui.Press(main.Button_NewCar),
               Ui.Dialog(Of Form_CarDetail)(Sub(car)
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

    <Fact>
    Public Sub PriceTableRefusesFractionsAndSeparatorsInNames()
        Dim main = Ui.StartMain()
        Dim before = File.ReadAllBytes(Path.Combine(Ui.AppDir, "Data", "WeightTax.ini"))
        Ui.Act(Sub() Ui.Press(main.Button_Config_Tax_Weight),
               Ui.Dialog(Of Form_Config_Tax)(Sub(f)
                                                 Dim grid = f.DataGridView_料金表
                                                 grid.Rows(0).Cells(1).Value = "1.5"
                                                 f.Button_Save.PerformClick()
                                                 grid.Rows(0).Cells(1).Value = "100"
                                                 grid.Rows(0).Cells(0).Value = "軽:自動車"
                                                 f.Button_Save.PerformClick()
                                                 f.Button_Cancel.PerformClick()
                                             End Sub),
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        Assert.Contains("整数", Ui.Seen(1))
        Assert.Contains("「:」", Ui.Seen(2))
        Assert.Equal(before, File.ReadAllBytes(Path.Combine(Ui.AppDir, "Data", "WeightTax.ini")))
    End Sub

    <Fact>
    Public Sub BasicSettingsSavedAreWhatANewCarReads()
        Dim main = Ui.StartMain()
        Ui.Act(Sub() Ui.Press(main.Button_Config_Basic),
               Ui.Dialog(Of Form_Config_Basic)(Sub(f)
                                                   Fill(f.TextBox_消費税率, "8", f.TextBox_諸費用1項目名)
                                                   Fill(f.TextBox_諸費用1項目名, "陸送費用", f.TextBox_消費税率)
                                                   f.Button_Save.PerformClick()
                                               End Sub),
               Ui.Msg(MsgBoxResult.Yes))
        Dim rate As String = Nothing, fee As String = Nothing
        Ui.Act(Sub() Ui.Press(main.Button_NewCar),
               Ui.Dialog(Of Form_CarDetail)(Sub(car)
                                                rate = car.TextBox_売上消費税率.Text
                                                fee = car.TextBox_諸費用1項目名.Text
                                                car.Dispose()
                                            End Sub),
               Ui.Msg(MsgBoxResult.Yes))
        Assert.Equal("8", rate)
        Assert.Equal("陸送費用", fee)
    End Sub

    <Fact>
    Public Sub BasicSettingsRefuseATaxRateOutsidePercent()
        Dim main = Ui.StartMain()
        Ui.Act(Sub() Ui.Press(main.Button_Config_Basic),
               Ui.Dialog(Of Form_Config_Basic)(Sub(f)
                                                   Fill(f.TextBox_消費税率, "-1", f.TextBox_諸費用1項目名)
                                                   f.Dispose()
                                               End Sub),
               Ui.Msg(MsgBoxResult.Ok), Ui.Msg(MsgBoxResult.Yes))
        Assert.Contains("0から99まで", Ui.Seen(1))
    End Sub
End Class
