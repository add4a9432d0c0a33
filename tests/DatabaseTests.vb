''' <summary>The database through the program's own connection: the backup with compaction.</summary>
<Collection("UI")>
Public Class DatabaseTests
    <Fact>
    Public Sub BackupCopiesDataAndCompactsKeepingRows()
        ' StartMain lays Data anew and clears Seen after the start dialogs. Seen(0) below is
        ' therefore the folder dialog and Seen(1) the message box that follows it.
        Dim main = Ui.StartMain()
        For i = 1 To 3
            ' Scalar also runs plain statements: an INSERT fills no rows, so Scalar returns
            ' Nothing and the result is ignored.
            Ui.Scalar("INSERT INTO テーブル_顧客 (区分, 名称) VALUES ('個人', '顧客" & i & "')")
        Next
        ' Removing 顧客2 leaves IDs 1 and 3, so the later check on ID 3 shows that compaction keeps
        ' IDs rather than renumbering them.
        Ui.Scalar("DELETE FROM テーブル_顧客 WHERE 名称 = '顧客2'")
        Dim target = Path.Combine(Path.GetTempPath(), "backup_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(target)
        Ui.Act(Sub() Ui.Press(main.Button_Dataフォルダのバックアップ), Ui.FileName(target), Ui.Msg(MsgBoxResult.Ok))
        Assert.Contains("最適化が完了しました", Ui.Seen(1))

        Dim made = Directory.GetDirectories(target, "バックアップData_*")
        Assert.Single(made)
        Dim dataFiles = Directory.GetFiles(Path.Combine(Ui.AppDir, "Data")).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n)
        Assert.Equal(dataFiles, Directory.GetFiles(made(0)).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n))
        Assert.False(File.Exists(Path.Combine(Ui.AppDir, "Data", "Temp.mdb")))
        Assert.Equal(2L, CLng(Ui.Scalar("SELECT COUNT(*) FROM テーブル_顧客")))
        Assert.Equal("顧客3", Ui.Scalar("SELECT 名称 FROM テーブル_顧客 WHERE ID = 3"))
    End Sub

    <Fact>
    Public Sub BackupWithLeftoverTempFileKeepsDatabaseAndSaysSo()
        Dim main = Ui.StartMain()
        Ui.Scalar("INSERT INTO テーブル_顧客 (区分, 名称) VALUES ('個人', '残る顧客')")
        ' An empty Temp.mdb is placed in Data before the backup. The message then reports an
        ' error, and the row inserted above must still read back as ID 1.
        File.WriteAllText(Path.Combine(Ui.AppDir, "Data", "Temp.mdb"), "")
        Dim target = Path.Combine(Path.GetTempPath(), "backup_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(target)
        Ui.Act(Sub() Ui.Press(main.Button_Dataフォルダのバックアップ), Ui.FileName(target), Ui.Msg(MsgBoxResult.Ok))
        Assert.Contains("最適化でエラーが発生しました", Ui.Seen(1))
        Assert.Equal("残る顧客", Ui.Scalar("SELECT 名称 FROM テーブル_顧客 WHERE ID = 1"))
    End Sub
End Class
