' Saves the repair record shown on the form to テーブル_修理 in the Jet database, and manages repair
' templates. A new record is saved with INSERT. An existing record is saved with UPDATE, and only
' when its bound row has changed. After either save the form closes with CloseSource set to
' "Save". Each template lives in ComboBox_テンプレート as "name, padding spaces, ;, stored line". The
' stored line is the name, then 20 line groups, then five tax and fee fields, all joined by ":".
' After every template change, the whole item list is written back to Data\MaintenanceFileName in
' Shift-JIS. The template-set and reference buttons call ReCalc_All afterwards to recompute the
' totals.
Partial Public Class Form_MaintenanceDetail
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' OleDb parameters are positional, so every "?" appended to strSQL must be followed by its
    ''' AddWithValue in the same order. The column list holds 4 + 20×5 + 8 = 112 names. An empty
    ''' date is written as a literal NULL with no parameter, so the command carries 110 to 112
    ''' parameters.
    ''' </summary>
    Private Sub Save_NewRecord() '新規データ保存

        Try
            Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
            Dim cmd As System.Data.OleDb.OleDbCommand = cn.CreateCommand
            Dim strSQL As String = ""

            strSQL = "INSERT INTO テーブル_修理 "
            strSQL += "("
            strSQL += "CarID,"
            strSQL += "状況,"
            strSQL += "受付日,"
            strSQL += "完了日,"

            ' Each pass adds one line's five columns. For example, j = 3 adds 項目3, 単価3, 数量3, 工賃3,
            ' 原価3, the same order in which the value loop below adds its parameters.
            For j As Integer = 1 To 20 Step 1
                strSQL += "項目" & j & ","
                strSQL += "単価" & j & ","
                strSQL += "数量" & j & ","
                strSQL += "工賃" & j & ","
                strSQL += "原価" & j & ","
            Next
            strSQL += "消費税率,"
            strSQL += "自賠責保険料,"
            strSQL += "他法定費用,"
            strSQL += "重量税,"
            strSQL += "証紙印紙代,"
            strSQL += "リサイクル税,"
            strSQL += "修理備考,"
            strSQL += "コメント"
            strSQL += ") VALUES ("

            strSQL += "?,"
            cmd.Parameters.AddWithValue("?", TextBox_CarID.Text)
            strSQL += "?,"
            cmd.Parameters.AddWithValue("?", ComboBox_状況.Text)

            ' An empty date box puts NULL straight into the SQL and adds no parameter, so the
            ' placeholders and parameters stay aligned.
            If TextBox_受付日.Text = "" Then
                strSQL += "NULL ,"
            Else
                strSQL += "?,"
                cmd.Parameters.AddWithValue("?", TextBox_受付日.Text)
            End If
            If TextBox_完了日.Text = "" Then
                strSQL += "NULL ,"
            Else
                strSQL += "?,"
                cmd.Parameters.AddWithValue("?", TextBox_完了日.Text)
            End If

            For j As Integer = 1 To 20 Step 1
                strSQL += "?,"
                ' The line boxes are found by name inside TableLayoutPanel_Maintenance. Their text
                ' is passed as a string, and Jet converts it to each column's type when the
                ' command runs.
                cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_項目" & j).Text)
                strSQL += "?,"
                cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_単価" & j).Text)
                strSQL += "?,"
                cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_数量" & j).Text)
                strSQL += "?,"
                cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_工賃" & j).Text)
                strSQL += "?,"
                cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_原価" & j).Text)
            Next

            strSQL += "?,"
            cmd.Parameters.AddWithValue("?", TextBox_消費税率.Text)
            strSQL += "?,"
            cmd.Parameters.AddWithValue("?", TextBox_自賠責保険料.Text)
            strSQL += "?,"
            cmd.Parameters.AddWithValue("?", TextBox_他法定費用.Text)
            strSQL += "?,"
            cmd.Parameters.AddWithValue("?", TextBox_重量税.Text)
            strSQL += "?,"
            cmd.Parameters.AddWithValue("?", TextBox_証紙印紙代.Text)
            strSQL += "?,"
            cmd.Parameters.AddWithValue("?", TextBox_リサイクル税.Text)
            strSQL += "?,"
            cmd.Parameters.AddWithValue("?", TextBox_修理備考.Text)
            strSQL += "?"
            cmd.Parameters.AddWithValue("?", TextBox_コメント.Text)

            strSQL += ")"

            cmd.CommandText = strSQL
            ' The connection opens only after the full command text and all parameters are built.
            cn.Open()

            cmd.ExecuteNonQuery()

            cn.Close()

            cmd.Dispose()
            cn.Dispose()

            MsgBox("新規作成された修理データを保存しました。")

            ' CloseSource is set before Me.Close(), so its value is already "Save" while the form
            ' closes.
            CloseSource = "Save"
            Me.Close()

        Catch ex As Exception
            ' Any exception, whether from opening the database, conversion or execution, only
            ' shows this message. The form stays open with its contents, so the user can correct
            ' them and save again.
            MsgBox("新規修理データ保存SQLでエラー発生。")
        End Try

    End Sub
    ''' <summary>
    ''' Row 0 of the DataTable bound to TextBox_ID's Text is treated as the record being edited.
    ''' After Form_CarDetail.EndEdit, RowState decides the path. Modified runs the UPDATE and closes
    ''' the form. Unchanged shows a message and closes the form. Any other state does nothing, and
    ''' the form stays open.
    ''' </summary>
    Private Sub Save_ExistRecord() '既存データ保存

        Dim changeTable As DataTable = CType(TextBox_ID.DataBindings("Text").DataSource, DataTable) '対象をDataTable変数に割り当て
        Dim bm As BindingManagerBase = Me.BindingContext(changeTable) '対象をBindingManagerBase変数に割り当て
        Dim currentRow As DataRow = changeTable.Rows(0) '対象レコードをDataRow変数に割り当て
        ' The boxes' text, values put in by code (a template, 参照) included, goes into the row; it
        ' stays Unchanged when every box still shows the loaded value.
        Form_CarDetail.EndEdit(bm, currentRow) '操作のコミット

        If currentRow.RowState = Data.DataRowState.Modified Then ''対象に変更がある場合
            'テキストボックスの値をテーブルに保存
            Try

                Dim cn As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\Data\" & MdbFileName)
                Dim cmd As System.Data.OleDb.OleDbCommand = cn.CreateCommand
                Dim strSQL As String = ""

                ' The SET list covers the same columns as the INSERT except CarID, so the car link
                ' of an existing record is never rewritten here. Empty dates again become literal
                ' NULL with no parameter.
                strSQL = "UPDATE テーブル_修理 SET "

                strSQL += " 状況 = ?,"
                cmd.Parameters.AddWithValue("?", ComboBox_状況.Text)

                If TextBox_受付日.Text = "" Then
                    strSQL += " 受付日 = NULL ,"
                Else
                    strSQL += " 受付日 = ?,"
                    cmd.Parameters.AddWithValue("?", TextBox_受付日.Text)
                End If
                If TextBox_完了日.Text = "" Then
                    strSQL += " 完了日 = NULL ,"
                Else
                    strSQL += " 完了日 = ?,"
                    cmd.Parameters.AddWithValue("?", TextBox_完了日.Text)
                End If

                For j As Integer = 1 To 20 Step 1
                    strSQL += " 項目" & j & " = ?,"
                    cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_項目" & j).Text)
                    strSQL += " 単価" & j & " = ?,"
                    cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_単価" & j).Text)
                    strSQL += " 数量" & j & " = ?,"
                    cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_数量" & j).Text)
                    strSQL += " 工賃" & j & " = ?,"
                    cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_工賃" & j).Text)
                    strSQL += " 原価" & j & " = ?,"
                    cmd.Parameters.AddWithValue("?", TableLayoutPanel_Maintenance.Controls("TextBox_原価" & j).Text)
                Next

                strSQL += " 消費税率 = ?,"
                cmd.Parameters.AddWithValue("?", TextBox_消費税率.Text)
                strSQL += " 自賠責保険料 = ?,"
                cmd.Parameters.AddWithValue("?", TextBox_自賠責保険料.Text)
                strSQL += " 他法定費用 = ?,"
                cmd.Parameters.AddWithValue("?", TextBox_他法定費用.Text)
                strSQL += " 重量税 = ?,"
                cmd.Parameters.AddWithValue("?", TextBox_重量税.Text)
                strSQL += " 証紙印紙代 = ?,"
                cmd.Parameters.AddWithValue("?", TextBox_証紙印紙代.Text)
                strSQL += " リサイクル税 = ?,"
                cmd.Parameters.AddWithValue("?", TextBox_リサイクル税.Text)
                strSQL += " 修理備考 = ?,"
                cmd.Parameters.AddWithValue("?", TextBox_修理備考.Text)

                strSQL += " コメント = ?"
                cmd.Parameters.AddWithValue("?", TextBox_コメント.Text)

                strSQL += " WHERE "

                ' The ID parameter is added last because its "?" is the last placeholder in the
                ' statement.
                strSQL += " ID = ?"
                cmd.Parameters.AddWithValue("?", TextBox_ID.Text)

                cmd.CommandText = strSQL
                cn.Open()

                cmd.ExecuteNonQuery()

                cn.Close()

                cmd.Dispose()
                cn.Dispose()

                MsgBox("修理データを更新しました。")

                '編集元リストのDataGridViewを更新
                'ここでは単に更新された内容をDataGridViewに反映させるだけにする。もとのテーブルを更新する必要はない
                Dim Form_Maintenance_List As Form_MaintenanceList = CType(Me.Owner, Form_MaintenanceList)
                ' The owner's list grid row RowNo is patched in place: column 3 gets the status, 4
                ' and 5 the dates, 13 the total. The database has already been updated at this
                ' point. An exception here (for example, an Owner that is not a
                ' Form_MaintenanceList) still lands in the catch below.
                Form_Maintenance_List.DataGridView_MaintenanceList.Item(3, CInt(RowNo)).Value = ComboBox_状況.Text
                ' The date columns are DateTime: an empty date goes in as Null ("" cannot be stored).
                Form_Maintenance_List.DataGridView_MaintenanceList.Item(4, CInt(RowNo)).Value = If(TextBox_受付日.Text = "", DBNull.Value, TextBox_受付日.Text)
                Form_Maintenance_List.DataGridView_MaintenanceList.Item(5, CInt(RowNo)).Value = If(TextBox_完了日.Text = "", DBNull.Value, TextBox_完了日.Text)
                ' The total is copied from TextBox_支払総額 as displayed; it is not recomputed here.
                Form_Maintenance_List.DataGridView_MaintenanceList.Item(13, CInt(RowNo)).Value = TextBox_支払総額.Text

                CloseSource = "Save"
                Me.Close()

            Catch ex As Exception
                MsgBox("既存修理データ更新SQLでエラー発生。")
            End Try

        ElseIf currentRow.RowState = Data.DataRowState.Unchanged Then ''対象に変更がない場合

            ' When nothing differs from the loaded record, no SQL runs, yet the form closes as if
            ' saved.
            MsgBox("修理データは変更されていません。")

            CloseSource = "Save"
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' The weight-tax dialog is modal, owned by this form, and told its caller by name. ReCalc_All
    ''' runs after it returns, whatever it returned, and focus then goes back to the weight-tax box.
    ''' </summary>
    Private Sub Button_重量税参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_重量税参照.Click '重量税参照

        Dim F_Set_WeightTax As New Form_Set_WeightTax
        F_Set_WeightTax.ShowInTaskbar = False
        F_Set_WeightTax.ShowDialog(Me, "Form_MaintenanceDetail")

        Call ReCalc_All()

        TextBox_重量税.Focus()

    End Sub

    ''' <summary>
    ''' This works like the weight-tax button, but with the insurance dialog and the insurance box.
    ''' </summary>
    Private Sub Button_自賠責保険参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_自賠責保険参照.Click '自賠責保険参照

        Dim F_Set_Insurance As New Form_Set_Insurance
        F_Set_Insurance.ShowInTaskbar = False
        F_Set_Insurance.ShowDialog(Me, "Form_MaintenanceDetail")

        Call ReCalc_All()

        TextBox_自賠責保険料.Focus()

    End Sub

    ''' <summary>
    ''' The customer list opens modally with "Maintenance" as its second argument. No recalculation
    ''' follows here.
    ''' </summary>
    Private Sub Button_顧客一覧_Click(sender As System.Object, e As System.EventArgs) Handles Button_顧客一覧.Click '顧客一覧をフォームモードで開き、FromをMaintenanceに設定

        Dim F_CustomerList As New Form_CustomerList
        F_CustomerList.ShowInTaskbar = False
        F_CustomerList.ShowDialog(Me, "Maintenance")

    End Sub

    ''' <summary>
    ''' The template text is split at ";", and the part after the first ";" is split at ":". Index 0
    ''' is the name, 1 to 20 are lines, and 21 to 25 are 重量税, 自賠責保険料, 証紙印紙代, リサイクル税 and 他法定費用, the
    ''' order in which the save writes them. Each line splits at "," into five boxes. For example,
    ''' "オイル,3000,1,500,2000" fills 項目, 単価, 数量, 工賃 and 原価 in that order.
    ''' </summary>
    Private Sub Button_テンプレートセット_Click(sender As System.Object, e As System.EventArgs) Handles Button_テンプレートセット.Click 'テンプレートセット

        Dim TemplateData(), TemplateDetail(), temp As String
        Try
            temp = ComboBox_テンプレート.Text
            TemplateData = temp.Split(";")
            temp = TemplateData(1)
            TemplateDetail = temp.Split(":")

            For i = 1 To 20 Step 1
                temp = TemplateDetail(i)
                TemplateData = temp.Split(",")
                TableLayoutPanel_Maintenance.Controls("TextBox_項目" & i).Text = TemplateData(0)
                TableLayoutPanel_Maintenance.Controls("TextBox_単価" & i).Text = TemplateData(1)
                TableLayoutPanel_Maintenance.Controls("TextBox_数量" & i).Text = TemplateData(2)
                TableLayoutPanel_Maintenance.Controls("TextBox_工賃" & i).Text = TemplateData(3)
                TableLayoutPanel_Maintenance.Controls("TextBox_原価" & i).Text = TemplateData(4)
            Next

            TextBox_重量税.Text = TemplateDetail(21)
            TextBox_自賠責保険料.Text = TemplateDetail(22)
            TextBox_証紙印紙代.Text = TemplateDetail(23)
            TextBox_リサイクル税.Text = TemplateDetail(24)
            TextBox_他法定費用.Text = TemplateDetail(25)
        Catch ex As Exception
        End Try

        Call ReCalc_All()

    End Sub

    ''' <summary>
    ''' The name shown in the prompt comes from the combo text, but the item removed is
    ''' SelectedIndex. If the text matches no selected item (index -1), RemoveAt throws, the catch
    ''' swallows it, and the file stays untouched.
    ''' </summary>
    Private Sub Button_テンプレート削除_Click(sender As System.Object, e As System.EventArgs) Handles Button_テンプレート削除.Click 'テンプレート削除

        Dim TemplateData() As String
        Dim TemplateName As String = ""
        Try
            TemplateData = ComboBox_テンプレート.Text.Split(";")
            TemplateName = TemplateData(1).Split(":")(0)

            Dim ret As MsgBoxResult = MsgBox("現在選択されているテンプレート「" & TemplateName & "」を削除してもよろしいですか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
            If ret = MsgBoxResult.Yes Then

                ComboBox_テンプレート.Items.RemoveAt(ComboBox_テンプレート.SelectedIndex)

                ' The file is overwritten (append False) with one line per remaining item: the
                ' stored part after that item's first ";".
                Dim writer As New System.IO.StreamWriter("Data\" & MaintenanceFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                For i = 0 To ComboBox_テンプレート.Items.Count - 1 Step 1
                    TemplateData = ComboBox_テンプレート.Items(i).Split(";")
                    writer.WriteLine(TemplateData(1))
                Next
                writer.Close()

                MsgBox("テンプレート「" & TemplateName & "」を削除しました。")

            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The name box is prefilled with the current template's name, when one parses. InputBox
    ''' returns "" both on Cancel and on an empty OK, and both end the save. ":", ";" and "," are
    ''' rejected because they are the separators that Set and Delete split on. A matching name
    ''' overwrites that template after confirmation; otherwise a new template is appended. Either
    ''' way the whole file is rewritten.
    ''' </summary>
    Private Sub Button_テンプレート保存_Click(sender As System.Object, e As System.EventArgs) Handles Button_テンプレート保存.Click 'テンプレート保存

        Dim stringInput As String = ""
        Dim TemplateData() As String
        Dim TemplateName As String = ""

        'テンプレート名の事前置き
        Try
            TemplateData = ComboBox_テンプレート.Text.Split(";")
            TemplateName = TemplateData(1).Split(":")(0)
        Catch ex As Exception
        End Try

        stringInput = InputBox("現在の修理内容をテンプレートとして保存します。テンプレート名を入力してください。既存のテンプレート名を入力した場合上書保存することができます。" & vbCr & "空欄の状態でOKを押した場合、登録がキャンセルされます。", "テンプレートの新規保存", TemplateName)

        'キャンセル処理
        If stringInput = "" Then
            Exit Sub
        End If

        '「:」「;」禁止処理
        If InStr(stringInput, ":") > 0 OrElse InStr(stringInput, ";") > 0 OrElse InStr(stringInput, "\") > 0 OrElse InStr(stringInput, "/") > 0 OrElse InStr(stringInput, "<") > 0 OrElse InStr(stringInput, ">") > 0 OrElse InStr(stringInput, "|") > 0 OrElse InStr(stringInput, "%") > 0 OrElse InStr(stringInput, "'") > 0 OrElse InStr(stringInput, """") > 0 OrElse InStr(stringInput, "*") > 0 OrElse InStr(stringInput, "?") > 0 OrElse InStr(stringInput, "[") > 0 OrElse InStr(stringInput, "]") > 0 OrElse InStr(stringInput, ",") > 0 Then
            MsgBox("半角「:」「;」「\」「/」「<」「>」「|」「%」「'」「""」「*」「?」「[」「]」「,」の文字は使用できません。", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' TemplateIndex is held as a string. i is converted to text on assignment and back to an
        ' integer for RemoveAt. When several items share the name, the last match wins.
        Dim TemplateIndex As String = "-1"
        Dim TemplateData2() As String
        For i = 0 To ComboBox_テンプレート.Items.Count - 1 Step 1
            TemplateData2 = ComboBox_テンプレート.Items(i).Split(";")
            If stringInput = TemplateData2(1).Split(":")(0) Then
                TemplateIndex = i
            End If
        Next

        If TemplateIndex <> "-1" Then

            Dim ret As MsgBoxResult = MsgBox("テンプレート名「" & stringInput & "」は既に使用されています。現在の修理内容で上書き保存しますか？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
            If ret = MsgBoxResult.Yes Then

                ComboBox_テンプレート.Items.RemoveAt(TemplateIndex)

                Dim temp As String = ""

                ' Each line adds five values, and the fifth ends with ":". So the last line's ":"
                ' also separates it from 重量税. With name "A" and every box empty, the line is
                ' "A:,,,,:" and so on, which splits into 26 ":" fields with index 0 holding the
                ' name.
                temp = stringInput & ":"
                For j As Integer = 1 To 20 Step 1
                    temp += TableLayoutPanel_Maintenance.Controls("TextBox_項目" & j).Text & ","
                    temp += TableLayoutPanel_Maintenance.Controls("TextBox_単価" & j).Text & ","
                    temp += TableLayoutPanel_Maintenance.Controls("TextBox_数量" & j).Text & ","
                    temp += TableLayoutPanel_Maintenance.Controls("TextBox_工賃" & j).Text & ","
                    temp += TableLayoutPanel_Maintenance.Controls("TextBox_原価" & j).Text & ":"
                Next
                temp += TextBox_重量税.Text & ":"
                temp += TextBox_自賠責保険料.Text & ":"
                temp += TextBox_証紙印紙代.Text & ":"
                temp += TextBox_リサイクル税.Text & ":"
                temp += TextBox_他法定費用.Text

                'テンプレート名・詳細を半角；で区切って統合
                temp = stringInput & "                                                            " & ";" & temp
                'ComboBoxに追加
                ComboBox_テンプレート.Items.Add(temp)

                ' The file is rewritten from every item, including the one just added, so the file
                ' and the combo list hold the same entries in the same order.
                Dim writer As New System.IO.StreamWriter("Data\" & MaintenanceFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                For i = 0 To ComboBox_テンプレート.Items.Count - 1 Step 1
                    TemplateData = ComboBox_テンプレート.Items(i).Split(";")
                    writer.WriteLine(TemplateData(1))
                Next
                writer.Close()

                MsgBox("テンプレート「" & stringInput & "」を上書き保存しました。")

            End If

        Else

            Dim temp As String = ""

            ' The stored line is built in the same format as the overwrite branch above, so Set
            ' reads new and overwritten templates alike.
            temp = stringInput & ":"
            For j As Integer = 1 To 20 Step 1
                temp += TableLayoutPanel_Maintenance.Controls("TextBox_項目" & j).Text & ","
                temp += TableLayoutPanel_Maintenance.Controls("TextBox_単価" & j).Text & ","
                temp += TableLayoutPanel_Maintenance.Controls("TextBox_数量" & j).Text & ","
                temp += TableLayoutPanel_Maintenance.Controls("TextBox_工賃" & j).Text & ","
                temp += TableLayoutPanel_Maintenance.Controls("TextBox_原価" & j).Text & ":"
            Next
            temp += TextBox_重量税.Text & ":"
            temp += TextBox_自賠責保険料.Text & ":"
            temp += TextBox_証紙印紙代.Text & ":"
            temp += TextBox_リサイクル税.Text & ":"
            temp += TextBox_他法定費用.Text

            'テンプレート名・詳細を半角；で区切って統合
            temp = stringInput & "                                                            " & ";" & temp
            'ComboBoxに追加
            ComboBox_テンプレート.Items.Add(temp)

            ' This rewrites the whole file in the same way as the overwrite branch.
            Dim writer As New System.IO.StreamWriter("Data\" & MaintenanceFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            For i = 0 To ComboBox_テンプレート.Items.Count - 1 Step 1
                TemplateData = ComboBox_テンプレート.Items(i).Split(";")
                writer.WriteLine(TemplateData(1))
            Next
            writer.Close()

            MsgBox("テンプレート「" & stringInput & "」として新規保存しました")

        End If

    End Sub


End Class
