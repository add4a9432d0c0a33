Imports System.IO
Imports System.Text

''' <summary>
''' Dialog for one of the price tables that the Form_Set_* pickers read, chosen by the mode given
''' to ShowDialog. Each row of the grid is one "name:v1,v2,..." line of the file. Load fills the
''' grid from the Data folder, Recover fills it from the Default folder, and Save writes the Data
''' file and closes.
''' </summary>
Public Class Form_Config_Tax

    Private Mode As String
    ''' <summary>
    ''' The same file name is used under both the Data and the Default folders.
    ''' </summary>
    Private SettingFileName As String
    Private CloseSource As String

    ''' <summary>
    ''' Keeps the mode (自動車税設定, 自賠責保険料設定, 重量税設定 or 諸費用設定), which is also
    ''' the window title, and shows the dialog.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal Owner As IWin32Window, ByVal Str_Mode As String) As DialogResult
        ' Mode is set before this call because Form_Load, which reads it, runs inside it.
        Mode = Str_Mode
        Me.Text = Str_Mode
        ShowDialog = MyBase.ShowDialog(Owner)
        ' Disposed once closed, for the reason given in Form_CarDetail.ShowDialog.
        Me.Dispose()
    End Function

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The column headers follow the order of the amounts in each line, which is the order the
        ' pickers assign them to their buttons and boxes.
        Dim headers() As String = {}
        Select Case Mode
            Case "自動車税設定"
                SettingFileName = "CarTax.ini"
                headers = {"年額", "4月", "5月", "6月", "7月", "8月", "9月", "10月", "11月", "12月", "1月", "2月"}
            Case "自賠責保険料設定"
                SettingFileName = "Insurance.ini"
                ReDim headers(36)
                For i = 0 To 36
                    headers(i) = (i + 1) & "ヶ月"
                Next
            Case "重量税設定"
                SettingFileName = "WeightTax.ini"
                headers = {"12ヶ月", "24ヶ月", "36ヶ月"}
            Case "諸費用設定"
                SettingFileName = "OtherCost.ini"
                headers = {"諸費用1", "諸費用2", "諸費用3", "諸費用4", "諸費用5", "諸費用6", "諸費用7", "諸費用8", "検査登録代", "車庫証紙代", "ナンバー代"}
                ' The eight fees are named in Settings.ini, as on the estimate. An empty name keeps
                ' the header above.
                Try
                    Using sr As New StreamReader(CurDir() & "\Data\Settings.ini", Encoding.GetEncoding("Shift-JIS"))
                        Dim stLine As String = sr.ReadLine
                        While IsNothing(stLine) = False
                            Dim iniRecord() As String = stLine.Split(":"c)
                            For i = 1 To 8
                                If iniRecord(0) = "Fee" & i AndAlso 1 < iniRecord.Length AndAlso iniRecord(1) <> "" Then
                                    headers(i - 1) = iniRecord(1)
                                End If
                            Next
                            stLine = sr.ReadLine
                        End While
                    End Using
                Catch ex As Exception
                    MsgBox("iniファイルの書式が正しくありません。")
                End Try
        End Select

        DataGridView_料金表.Columns.Add("名称", "名称")
        DataGridView_料金表.Columns(0).Width = 150
        ' The name stays in view while a long row (37 months) scrolls sideways.
        DataGridView_料金表.Columns(0).Frozen = True
        For i = 0 To headers.Length - 1
            DataGridView_料金表.Columns.Add("金額" & i, headers(i))
            DataGridView_料金表.Columns(i + 1).Width = 70
            DataGridView_料金表.Columns(i + 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Next
        ' Rows are written in the order shown, which is the order of the pickers' lists.
        For Each col As DataGridViewColumn In DataGridView_料金表.Columns
            col.SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        LoadFile("Data")
    End Sub

    ''' <summary>
    ''' Replaces the grid's rows with the lines of Folder\SettingFileName. Returns False, after a
    ''' message, when the file is missing or a line has no ":".
    ''' </summary>
    Private Function LoadFile(ByVal Folder As String) As Boolean
        DataGridView_料金表.Rows.Clear()
        Try
            Using sr As New StreamReader(CurDir() & "\" & Folder & "\" & SettingFileName, Encoding.GetEncoding("Shift-JIS"))
                Dim stLine As String = sr.ReadLine
                While IsNothing(stLine) = False
                    ' Blank lines hold no row and are not written back.
                    If stLine <> "" Then
                        ' A line without ":" makes index 1 out of range, which ends in the Catch.
                        Dim iniRecord() As String = stLine.Split(":"c)
                        Dim amounts() As String = iniRecord(1).Split(","c)
                        Dim cells(DataGridView_料金表.ColumnCount - 1) As Object
                        cells(0) = iniRecord(0)
                        ' Missing amounts stay empty, so Save asks for them; extra ones are dropped
                        ' as the pickers ignore them.
                        For i = 1 To cells.Length - 1
                            If i <= amounts.Length Then
                                cells(i) = amounts(i - 1)
                            End If
                        Next
                        DataGridView_料金表.Rows.Add(cells)
                    End If
                    stLine = sr.ReadLine
                End While
            End Using
            Return True
        Catch ex As Exception
            ' Rows read before the failing line stay in the grid.
            MsgBox("iniファイルの書式が正しくありません。")
            Return False
        End Try
    End Function

    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ' Commits the cell being edited, so its text is checked and written too.
        DataGridView_料金表.EndEdit()

        ' Every row is checked before anything is written, so a refused value leaves the file as
        ' it was. The pickers split on ";", ":" and ",", and read each amount with CInt.
        Dim lines As New List(Of String)
        For Each row As DataGridViewRow In DataGridView_料金表.Rows
            If row.IsNewRow Then
                Continue For
            End If

            Dim name As String = CStr(row.Cells(0).Value)
            If name = "" OrElse 0 < InStr(name, ":") OrElse 0 < InStr(name, ";") OrElse 0 < InStr(name, ",") Then
                DataGridView_料金表.CurrentCell = row.Cells(0)
                MsgBox("名称を入力して下さい。半角「:」「;」「,」の文字は使用できません。", vbInformation)
                Return
            End If

            Dim amounts(DataGridView_料金表.ColumnCount - 2) As String
            For i = 1 To DataGridView_料金表.ColumnCount - 1
                ' Only digits are taken: no sign, decimal point, spaces or empty cell.
                Dim num As Integer
                If Integer.TryParse(CStr(row.Cells(i).Value), Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, num) = False Then
                    DataGridView_料金表.CurrentCell = row.Cells(i)
                    MsgBox("金額は0以上の整数を半角数字で入力して下さい。空欄にはできません。", vbInformation)
                    Return
                End If
                amounts(i - 1) = num.ToString
            Next
            lines.Add(name & ":" & String.Join(",", amounts))
        Next

        ' DefaultButton2 makes No the default, so pressing Enter does not overwrite the file.
        Dim ans As MsgBoxResult = MsgBox("設定を保存してメインメニューに戻ってもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2)
        If ans = MsgBoxResult.No Then
            Return
        End If

        ' The whole file is rewritten in Shift-JIS, the encoding the pickers read with.
        Using sw As New StreamWriter(CurDir() & "\Data\" & SettingFileName, False, Encoding.GetEncoding("Shift-JIS"))
            For Each line As String In lines
                sw.WriteLine(line)
            Next
        End Using

        ' This must be set before Me.Close, because FormClosing reads it to skip the confirmation.
        CloseSource = "Save"
        Me.Close()
    End Sub

    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        ' Closing goes through FormClosing, which asks before discarding edits.
        Me.Close()
    End Sub

    Private Sub FormClosing_Handler(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If CloseSource = "Save" Then
            Return
        End If

        ' Only user-initiated closes ask. Setting Cancel keeps the dialog open with the edits intact.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim ans As MsgBoxResult = MsgBox("変更を保存せずにメインメニューに戻ってよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2)
            If ans = MsgBoxResult.No Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Button_Recover_Click(sender As Object, e As EventArgs) Handles Button_Recover.Click
        Dim ans As MsgBoxResult = MsgBox("初期値を読み込んでもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2)
        If ans = MsgBoxResult.No Then
            Return
        End If

        ' Factory defaults are read from the Default folder into the grid only. Nothing is written
        ' until the user saves.
        If LoadFile("Default") Then
            MsgBox("初期値を反映する場合は保存して閉じてください。")
        End If
    End Sub

End Class
