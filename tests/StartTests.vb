''' <summary>The start as a user runs it: the trial path up to the main menu.</summary>
<Collection("UI")>
Public Class StartTests
    <Fact>
    Public Sub TrialStartFillsDataAndShowsTrialShop()
        Ui.Reset()
        ' Reset has just laid Data, and deleting the whole folder makes the program start without
        ' one. The loop below then checks that each Default file is in Data after the start.
        Directory.Delete(Path.Combine(Ui.AppDir, "Data"), True)
        Dim main As Form_Main = Nothing
        ' The dialogs are answered in order: the input box is cancelled, the message gets OK and
        ' the terms question gets Yes, giving Seen(0) to Seen(2).
        Ui.Act(Sub()
                   main = New Form_Main()
                   main.Show()
               End Sub,
               Ui.Input(Nothing),
               Ui.Msg(MsgBoxResult.Ok),
               Ui.Msg(MsgBoxResult.Yes))
        Assert.Contains("ライセンスキーの入力", Ui.Seen(0))
        Assert.Contains("試用版として起動します", Ui.Seen(1))
        Assert.Contains("利用規約に同意", Ui.Seen(2))
        Assert.Equal("ObroDorオート（試用版）", Ui.Call(Function() main.Label_CorpName.Text))
        Assert.Equal("000-0000", Ui.Call(Function() main.Label_ZipCode.Text))
        For Each f In Directory.GetFiles(Path.Combine(Ui.AppDir, "Default"))
            Assert.True(File.Exists(Path.Combine(Ui.AppDir, "Data", Path.GetFileName(f))), f)
        Next
    End Sub
End Class
