' Keeps the car detail form's amount fields checked and its derived totals current, and starts
' quote and order output. Validating handlers reject bad text for each group of fields and cancel
' the focus change. The Validated handler on the amount fields, the paste button and every lookup
' button then call ReCalc_All, which recomputes the derived boxes in a fixed order because later
' sums read text that earlier steps wrote. A calculation writes "#エラー#" when any input cannot
' convert, and that text makes every step that depends on it fail too. The two output buttons ask
' for a trade-in price and pass it to HTML or Excel output depending on Str_HtmlOutput.
Partial Public Class Form_CarDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the purchase recycling tax into the sale field. Setting Text in code raises no
    ''' Validating, so the copied value is not checked here, but ReCalc_All turns a non-integer into
    ''' "#エラー#" in every total that uses it.
    ''' </summary>
    Private Sub Button_売上リサイクル税ペースト_Click(sender As System.Object, e As System.EventArgs) Handles Button_売上リサイクル税ペースト.Click
        Me.TextBox_売上リサイクル税.Text = Me.TextBox_仕入リサイクル税.Text
        ReCalc_All()
        Me.TextBox_売上リサイクル税.Focus()
    End Sub

    ''' <summary>
    ''' Shows the car tax dialog modally over this form; the string argument differs per button
    ''' ("_Buy", "_Shaken", "_Sell"). Totals are recomputed after the dialog closes so they follow
    ''' whatever the tax boxes hold then, and focus returns to the matching field.
    ''' </summary>
    Private Sub Button_仕入自動車税参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_仕入自動車税参照.Click
        Dim frm_set_cartax As New Form_Set_CarTax
        frm_set_cartax.ShowInTaskbar = False

        frm_set_cartax.ShowDialog(Me, "Form_CarDetail_Buy")

        ReCalc_All()
        Me.TextBox_仕入自動車税.Focus()
    End Sub

    ''' <summary>
    ''' Same flow as the purchase car tax button, with the "_Shaken" argument and focus on the cost
    ''' car tax field.
    ''' </summary>
    Private Sub Button_原価自動車税参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_原価自動車税参照.Click
        Dim frm_set_cartax As New Form_Set_CarTax
        frm_set_cartax.ShowInTaskbar = False

        frm_set_cartax.ShowDialog(Me, "Form_CarDetail_Shaken")

        ReCalc_All()
        Me.TextBox_原価自動車税.Focus()
    End Sub

    Private Sub Button_売上自動車税参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_売上自動車税参照.Click
        Dim frm_set_cartax As New Form_Set_CarTax
        frm_set_cartax.ShowInTaskbar = False

        frm_set_cartax.ShowDialog(Me, "Form_CarDetail_Sell")

        ReCalc_All()
        Me.TextBox_売上自動車税.Focus()
    End Sub

    ''' <summary>
    ''' Weight tax counterpart of the car tax lookups: the cost side passes "_Shaken" and the sale
    ''' side below passes "_Sell".
    ''' </summary>
    Private Sub Button_原価重量税参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_原価重量税参照.Click
        Dim frm_set_weighttax As New Form_Set_WeightTax
        frm_set_weighttax.ShowInTaskbar = False

        frm_set_weighttax.ShowDialog(Me, "Form_CarDetail_Shaken")

        ReCalc_All()
        Me.TextBox_原価重量税.Focus()
    End Sub

    Private Sub Button_売上重量税参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_売上重量税参照.Click
        Dim frm_set_weighttax As New Form_Set_WeightTax
        frm_set_weighttax.ShowInTaskbar = False

        frm_set_weighttax.ShowDialog(Me, "Form_CarDetail_Sell")

        ReCalc_All()
        Me.TextBox_売上重量税.Focus()
    End Sub

    ''' <summary>
    ''' Insurance counterpart of the lookups above, with the same "_Shaken" / "_Sell" split.
    ''' </summary>
    Private Sub Button_原価自賠責保険料参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_原価自賠責保険料参照.Click
        Dim frm_set_hoken As New Form_Set_Insurance
        frm_set_hoken.ShowInTaskbar = False

        frm_set_hoken.ShowDialog(Me, "Form_CarDetail_Shaken")

        ReCalc_All()
        Me.TextBox_原価自賠責保険料.Focus()
    End Sub


    Private Sub Button_売上自賠責保険料参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_売上自賠責保険料参照.Click
        Dim frm_set_hoken As New Form_Set_Insurance
        frm_set_hoken.ShowInTaskbar = False

        frm_set_hoken.ShowDialog(Me, "Form_CarDetail_Sell")

        ReCalc_All()
        Me.TextBox_売上自賠責保険料.Focus()
    End Sub

    Private Sub Button_諸費用参照_Click(sender As System.Object, e As System.EventArgs) Handles Button_諸費用参照.Click

        ' Unlike the other lookups, this dialog gets no extra argument and is disposed as soon as
        ' ShowDialog returns.
        Dim frm_set_othercost As New Form_Set_OtherCost
        frm_set_othercost.ShowInTaskbar = False

        frm_set_othercost.ShowDialog(Me)
        frm_set_othercost.Dispose()

        ReCalc_All()
        Me.TextBox_売上他法定費用.Focus()
    End Sub

    Private Sub TextBox_Need_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox_車名.Validating, ComboBox_状況.Validating, TextBox_色.Validating

        ' Skips the check when the form's active control has CausesValidation turned off, so such
        ' a control can take focus without a message.
        If Not Me.ActiveControl.CausesValidation Then Exit Sub

        ' sender is Object, so .Text is late-bound. Rejects an empty value or any of fifteen
        ' half-width characters; for example "赤/白" fails on "/", while "赤白" passes.
        If sender.Text = "" OrElse
            InStr(sender.Text, ":") > 0 OrElse
            InStr(sender.Text, ";") > 0 OrElse
            InStr(sender.Text, "\") > 0 OrElse
            InStr(sender.Text, "/") > 0 OrElse
            InStr(sender.Text, "<") > 0 OrElse
            InStr(sender.Text, ">") > 0 OrElse
            InStr(sender.Text, "|") > 0 OrElse
            InStr(sender.Text, "%") > 0 OrElse
            InStr(sender.Text, "'") > 0 OrElse
            InStr(sender.Text, """") > 0 OrElse
            InStr(sender.Text, "*") > 0 OrElse
            InStr(sender.Text, "?") > 0 OrElse
            InStr(sender.Text, "[") > 0 OrElse
            InStr(sender.Text, "]") > 0 OrElse
            InStr(sender.Text, ",") > 0 Then
            MsgBox("入力は必須です。また、半角「:」「;」「\」「/」「<」「>」「|」「%」「'」「""」「*」「?」「[」「]」「,」の文字は使用できません。", MsgBoxStyle.Information)
            ' Cancelling keeps focus in the field until the text is acceptable.
            e.Cancel = True
        End If
    End Sub


    Private Sub TextBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox_高さ.Validating, TextBox_幅.Validating, TextBox_長さ.Validating, TextBox_類別区分.Validating, TextBox_型式指定.Validating, TextBox_車輌重量.Validating, TextBox_排気量.Validating, TextBox_原動機の型式.Validating, TextBox_オプション.Validating, TextBox_車検期限.Validating, TextBox_売上時走行距離.Validating, TextBox_売上時登録番号.Validating, TextBox_諸費用8項目名.Validating, TextBox_諸費用7項目名.Validating, TextBox_原価車検内容.Validating, TextBox_プラス内容.Validating, TextBox_損失内容.Validating, TextBox_仕入時登録番号.Validating, TextBox_仕入時走行距離.Validating, TextBox_仕入時車検期限.Validating, TextBox_車体番号.Validating, TextBox_型式.Validating, TextBox_車体備考.Validating, TextBox_売上時車検期限.Validating, TextBox_納車日.Validating, TextBox_諸費用6項目名.Validating, TextBox_諸費用5項目名.Validating, TextBox_諸費用4項目名.Validating, TextBox_諸費用3項目名.Validating, TextBox_諸費用2項目名.Validating, TextBox_諸費用1項目名.Validating, TextBox_年式.Validating, TextBox_仕入時評価点.Validating

        If Not Me.ActiveControl.CausesValidation Then Exit Sub

        ' These fields may be left empty; the half-width single quote is the only character
        ' refused.
        If InStr(sender.Text, "'") > 0 Then
            MsgBox("半角「'」の文字は使用できません。", MsgBoxStyle.Information)
            e.Cancel = True
        End If
    End Sub

    Private Sub TextBox_Int_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox_売上ナンバー代.Validating, TextBox_売上車庫証紙代.Validating, TextBox_割引.Validating, TextBox_売上他法定費用.Validating, TextBox_売上取得税.Validating, TextBox_売上検査登録代.Validating, TextBox_売上リサイクル税.Validating, TextBox_売上自賠責保険料.Validating, TextBox_売上重量税.Validating, TextBox_売上自動車税.Validating, TextBox_諸費用5.Validating, TextBox_諸費用4.Validating, TextBox_諸費用3.Validating, TextBox_諸費用2.Validating, TextBox_諸費用1.Validating, TextBox_オプション価格.Validating, TextBox_売上車体価格.Validating, TextBox_売上消費税率.Validating, TextBox_諸費用8.Validating, TextBox_諸費用7.Validating, TextBox_原価車検費用.Validating, TextBox_プラス額.Validating, TextBox_損失額.Validating, TextBox_仕入消費税率.Validating, TextBox_陸送費.Validating, TextBox_落札手数料.Validating, TextBox_仕入リサイクル税.Validating, TextBox_仕入車体価格.Validating, TextBox_仕入自動車税.Validating, TextBox_諸費用6.Validating, TextBox_原価自動車税.Validating, TextBox_原価自賠責保険料.Validating, TextBox_原価重量税.Validating

        If Not Me.ActiveControl.CausesValidation Then Exit Sub

        Try
            Dim i As Integer
            ' Integer.Parse with its default style accepts surrounding blanks and a sign but no
            ' thousands separator. So "1,000", "", "1.5" and anything above 2,147,483,647 throw
            ' and land in the Catch, while "-5" parses and is refused by the sign test. Zero is
            ' allowed.
            i = Integer.Parse(sender.Text)
            If i < 0 Then
                MsgBox("正の整数を入力してください。カンマは不要です。", MsgBoxStyle.Information)
                e.Cancel = True
            End If
        Catch ex As Exception
            MsgBox("正の整数を入力してください。カンマは不要です。", MsgBoxStyle.Information)
            e.Cancel = True
        End Try
    End Sub


    Private Sub TextBox_Date_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox_仕入日.Validating, TextBox_売上日.Validating

        If Not Me.ActiveControl.CausesValidation Then Exit Sub

        ' Unlike the amount fields, empty is allowed here; IsDate follows the current culture's
        ' date rules.
        If Not IsDate(sender.Text) AndAlso Not sender.Text = "" Then
            MsgBox("日付を 2000/01/01 のような形式で入力してください。", MsgBoxStyle.Information)
            e.Cancel = True
        End If
    End Sub


    Private Sub TextBox_Date_Validated(sender As Object, e As System.EventArgs) Handles TextBox_仕入日.Validated, TextBox_売上日.Validated

        If Not Me.ActiveControl.CausesValidation Then Exit Sub

        If Not sender.Text = "" Then
            ' Rewrites an accepted date into a fixed pattern, e.g. "2000/1/5" becomes
            ' "2000/01/05"; the "/" in the format stands for the culture's date separator.
            sender.Text = CDate(sender.Text).ToString("yyyy/MM/dd")
        End If
    End Sub

    Private Sub ReCalc_All_Validated(sender As Object, e As System.EventArgs) Handles TextBox_売上ナンバー代.Validated, TextBox_売上車庫証紙代.Validated, TextBox_割引.Validated, TextBox_売上他法定費用.Validated, TextBox_売上取得税.Validated, TextBox_売上検査登録代.Validated, TextBox_売上リサイクル税.Validated, TextBox_売上自賠責保険料.Validated, TextBox_売上重量税.Validated, TextBox_売上自動車税.Validated, TextBox_諸費用5.Validated, TextBox_諸費用4.Validated, TextBox_諸費用3.Validated, TextBox_諸費用2.Validated, TextBox_諸費用1.Validated, TextBox_オプション価格.Validated, TextBox_売上車体価格.Validated, TextBox_売上消費税率.Validated, TextBox_諸費用8.Validated, TextBox_諸費用7.Validated, TextBox_原価車検費用.Validated, TextBox_プラス額.Validated, TextBox_損失額.Validated, TextBox_仕入消費税率.Validated, TextBox_陸送費.Validated, TextBox_落札手数料.Validated, TextBox_仕入リサイクル税.Validated, TextBox_仕入車体価格.Validated, TextBox_仕入自動車税.Validated, TextBox_諸費用6.Validated, TextBox_原価自動車税.Validated, TextBox_原価自賠責保険料.Validated, TextBox_原価重量税.Validated

        ' Runs only after the amount has passed TextBox_Int_Validating, because a cancelled
        ' Validating raises no Validated.
        ReCalc_All()
    End Sub

    Private Sub ReCalc_All()

        ' Order matters: 諸費用消費税 reads 諸費用小計, 支払総額 reads the three sale tax boxes and both
        ' subtotals, 原価概算 reads 仕入消費税 and 原価売上時法定費用, and 粗利概算 reads both results before it. Moving
        ' a call earlier would make it read stale text.
        Calc仕入消費税()
        Calc売上車体消費税()
        Calcオプション消費税()
        Calc諸費用小計()
        Calc諸費用消費税()
        Calc法定費用小計()
        Calc支払総額()
        Calc原価売上時法定費用()
        Calc原価概算()
        Calc粗利概算()

    End Sub

    Private Sub Calc仕入消費税()

        Try
            ' "/" yields a Double, so a rate of 10 becomes 0.1, and Fix truncates: (1,000,000 +
            ' 30,000 + 20,000) × 0.1 = 105,000, and 12,345 at 8 gives 987.6, shown as 987. An
            ' empty box makes CInt throw, and an Integer sum above 2,147,483,647 overflows; both
            ' end in "#エラー#".
            Me.TextBox_仕入消費税.Text = Fix((CInt(Me.TextBox_仕入車体価格.Text) + CInt(Me.TextBox_落札手数料.Text) + CInt(Me.TextBox_陸送費.Text)) * (CInt(Me.TextBox_仕入消費税率.Text) / 100))
        Catch ex As Exception
            Me.TextBox_仕入消費税.Text = "#エラー#"
        End Try

    End Sub

    Private Sub Calc売上車体消費税()

        Try
            ' Same truncation with the sale rate; the option and misc cost taxes below use that
            ' same rate.
            Me.TextBox_売上車体消費税.Text = Fix(CInt(Me.TextBox_売上車体価格.Text) * (CInt(Me.TextBox_売上消費税率.Text) / 100))
        Catch ex As Exception
            Me.TextBox_売上車体消費税.Text = "#エラー#"
        End Try

    End Sub

    Private Sub Calcオプション消費税()

        Try
            Me.TextBox_オプション消費税.Text = Fix(CInt(Me.TextBox_オプション価格.Text) * (CInt(Me.TextBox_売上消費税率.Text) / 100))
        Catch ex As Exception
            Me.TextBox_オプション消費税.Text = "#エラー#"
        End Try

    End Sub

    Private Sub Calc諸費用小計()

        Try
            ' Plain sum of the eight misc cost boxes, before tax.
            Me.TextBox_諸費用小計.Text = CInt(Me.TextBox_諸費用1.Text) + CInt(Me.TextBox_諸費用2.Text) + CInt(Me.TextBox_諸費用3.Text) + CInt(Me.TextBox_諸費用4.Text) + CInt(Me.TextBox_諸費用5.Text) + CInt(Me.TextBox_諸費用6.Text) + CInt(Me.TextBox_諸費用7.Text) + CInt(Me.TextBox_諸費用8.Text)
        Catch ex As Exception
            Me.TextBox_諸費用小計.Text = "#エラー#"
        End Try

    End Sub

    Private Sub Calc諸費用消費税()

        Try
            ' Reads the subtotal just written, so "#エラー#" there carries over to this box.
            Me.TextBox_諸費用消費税.Text = Fix(CInt(Me.TextBox_諸費用小計.Text) * (CInt(Me.TextBox_売上消費税率.Text) / 100))
        Catch ex As Exception
            Me.TextBox_諸費用消費税.Text = "#エラー#"
        End Try

    End Sub

    Private Sub Calc法定費用小計()

        Try
            ' Sum of the nine sale-side legal fees; these are not taxed.
            Me.TextBox_法定費用小計.Text = CInt(Me.TextBox_売上自動車税.Text) + CInt(Me.TextBox_売上重量税.Text) + CInt(Me.TextBox_売上自賠責保険料.Text) + CInt(Me.TextBox_売上リサイクル税.Text) + CInt(Me.TextBox_売上検査登録代.Text) + CInt(Me.TextBox_売上車庫証紙代.Text) + CInt(Me.TextBox_売上ナンバー代.Text) + CInt(Me.TextBox_売上取得税.Text) + CInt(Me.TextBox_売上他法定費用.Text)
        Catch ex As Exception
            Me.TextBox_法定費用小計.Text = "#エラー#"
        End Try

    End Sub

    Private Sub Calc支払総額()

        Try
            ' For example, body 1,000,000, body tax 100,000, misc 50,000, misc tax 5,000, no
            ' option, legal 60,000 and discount 15,000 give 1,200,000.
            Me.TextBox_支払総額.Text = CInt(Me.TextBox_売上車体価格.Text) + CInt(Me.TextBox_売上車体消費税.Text) + CInt(Me.TextBox_諸費用小計.Text) + CInt(Me.TextBox_諸費用消費税.Text) + CInt(Me.TextBox_オプション価格.Text) + CInt(Me.TextBox_オプション消費税.Text) + CInt(Me.TextBox_法定費用小計.Text) - CInt(Me.TextBox_割引.Text)
        Catch ex As Exception
            Me.TextBox_支払総額.Text = "#エラー#"
        End Try

    End Sub

    Private Sub Calc原価売上時法定費用()

        Try
            ' Takes five of the nine sale legal fees. Car tax, weight tax, insurance and recycling
            ' tax are left out; the cost sum below adds its own purchase and 原価 fields for those.
            Me.TextBox_原価売上時法定費用.Text = CInt(Me.TextBox_売上検査登録代.Text) + CInt(Me.TextBox_売上車庫証紙代.Text) + CInt(Me.TextBox_売上ナンバー代.Text) + CInt(Me.TextBox_売上取得税.Text) + CInt(Me.TextBox_売上他法定費用.Text)
        Catch ex As Exception
            Me.TextBox_原価売上時法定費用.Text = "#エラー#"
        End Try

    End Sub

    Private Sub Calc原価概算()
        Try
            ' Loss is added and plus amount is subtracted; the last term is the five-fee total
            ' computed just before.
            Me.TextBox_原価概算.Text = CInt(Me.TextBox_仕入車体価格.Text) + CInt(Me.TextBox_落札手数料.Text) + CInt(Me.TextBox_陸送費.Text) + CInt(Me.TextBox_仕入消費税.Text) + CInt(Me.TextBox_仕入リサイクル税.Text) + CInt(Me.TextBox_仕入自動車税.Text) + CInt(Me.TextBox_損失額.Text) - CInt(Me.TextBox_プラス額.Text) + CInt(Me.TextBox_原価車検費用.Text) + CInt(Me.TextBox_原価自動車税.Text) + CInt(Me.TextBox_原価重量税.Text) + CInt(Me.TextBox_原価自賠責保険料.Text) + CInt(Me.TextBox_原価売上時法定費用.Text)
        Catch ex As Exception
            Me.TextBox_原価概算.Text = "#エラー#"
        End Try
    End Sub

    Private Sub Calc粗利概算()
        Try
            ' Negative when cost exceeds the customer total.
            Me.TextBox_粗利概算.Text = CInt(Me.TextBox_支払総額.Text) - CInt(Me.TextBox_原価概算.Text)
        Catch ex As Exception
            Me.TextBox_粗利概算.Text = "#エラー#"
        End Try
    End Sub

    Private Sub Button_見積書作成_Click(sender As System.Object, e As System.EventArgs) Handles Button_見積書作成.Click

        ' "1" selects HTML output; any other value goes to Excel.
        If Str_HtmlOutput = "1" Then

            ' InputBox returns "" on Cancel. That fails to parse and the empty check in the Catch
            ' suppresses the message, so Cancel just ends; the default "0" means no trade-in.
            Dim strTradeIn As String = InputBox("下取車がある場合は、その下取り価格を入力すると、見積書に反映することができます。", "下取車価格", "0")
            Try
                Dim i As Integer
                i = Integer.Parse(strTradeIn)

                ' Zero passes. The string is converted again by CInt for the output call, which
                ' cannot fail once Parse has succeeded.
                If i < 0 Then
                    MsgBox("正の数を入力してください。", MsgBoxStyle.Information)
                Else
                    出力_HTML("見積書", CInt(strTradeIn))
                End If
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                If Not strTradeIn = "" Then
                    MsgBox("正の整数を入力してください。カンマは不要です。", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                ' The price was read; the page could not be made (an amount on the screen is not
                ' an integer).
                MsgBox("ファイルを保存できませんでした。")
            End Try

        Else
            ' Same prompt and checks as the HTML branch, but a single Catch handles every
            ' exception type.
            Dim strTradeIn As String = InputBox("下取車がある場合は、その下取り価格を入力すると、見積書に反映することができます。", "下取車価格", "0")
            Try
                Dim i As Integer
                i = Integer.Parse(strTradeIn)

                If i < 0 Then
                    MsgBox("正の数を入力してください。", MsgBoxStyle.Information)
                Else
                    見積書出力_EXCEL(CInt(strTradeIn))
                End If
            Catch ex As Exception
                If Not strTradeIn = "" Then
                    MsgBox("正の整数を入力してください。カンマは不要です。", MsgBoxStyle.Information)
                End If
            End Try

        End If


    End Sub

    ''' <summary>
    ''' Order form counterpart of the quote button; only the prompt text and the output call differ.
    ''' </summary>
    Private Sub Button_注文書作成_Click(sender As System.Object, e As System.EventArgs) Handles Button_注文書作成.Click

        If Str_HtmlOutput = "1" Then

            Dim strTradeIn As String = InputBox("下取車がある場合は、その下取り価格を入力すると、注文書に反映することができます。", "下取車価格", "0")

            Try
                Dim i As Integer
                i = Integer.Parse(strTradeIn)

                If i < 0 Then
                    MsgBox("正の数を入力してください。", MsgBoxStyle.Information)
                Else
                    出力_HTML("注文書", CInt(strTradeIn))
                End If
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                If Not strTradeIn = "" Then
                    MsgBox("正の整数を入力してください。カンマは不要です。", MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                ' The price was read; the page could not be made (an amount on the screen is not
                ' an integer).
                MsgBox("ファイルを保存できませんでした。")
            End Try

        Else
            Dim strTradeIn As String = InputBox("下取車がある場合は、その下取り価格を入力すると、注文書に反映することができます。", "下取車価格", "0")

            Try
                Dim i As Integer
                i = Integer.Parse(strTradeIn)

                If i < 0 Then
                    MsgBox("正の数を入力してください。", MsgBoxStyle.Information)
                Else
                    注文書出力_EXCEL(CInt(strTradeIn))
                End If
            Catch ex As Exception
                If Not strTradeIn = "" Then
                    MsgBox("正の整数を入力してください。カンマは不要です。", MsgBoxStyle.Information)
                End If
            End Try

        End If


    End Sub

End Class
