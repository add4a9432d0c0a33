' Checks input on the maintenance detail form as each field loses focus, and recomputes the money
' totals once numeric fields pass. Validating handlers reject text by setting e.Cancel, which
' keeps focus in the field. Validated handlers run only after that check passes, so dates are
' reformatted and ReCalc_All runs only on accepted text. The Calc methods share state only through
' the form's text boxes: each reads totals written by earlier steps, and a failed step writes
' #エラー#, which then makes every total that reads it fail too.
Imports System.ComponentModel
Imports System.Data.OleDb
Partial Public Class Form_MaintenanceDetail
    Inherits System.Windows.Forms.Form

#Region " INPUT CHECK "
    ''' <summary>
    ''' Required-field check. Empty text or any listed half-width symbol shows a message and
    ''' cancels. ComboBox_状況 is also wired to TextBox_Validating, so both handlers run for it and
    ''' both messages can appear.
    ''' </summary>
    Private Sub TextBox_Need_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ComboBox_状況.Validating

        ' Skips the check whenever the form's active control has CausesValidation set to False.
        If Me.ActiveControl.CausesValidation = False Then
            Exit Sub
        End If

        ' InStr returns a 1-based position, or 0 when the character is absent, so > 0 means the
        ' symbol is present. sender is late-bound and is read through its Text property.
        If sender.Text = "" OrElse
            InStr(sender.Text, ":") > 0 OrElse InStr(sender.Text, ";") > 0 OrElse InStr(sender.Text, "\") > 0 OrElse InStr(sender.Text, "/") > 0 OrElse
            InStr(sender.Text, "<") > 0 OrElse InStr(sender.Text, ">") > 0 OrElse InStr(sender.Text, "|") > 0 OrElse InStr(sender.Text, "%") > 0 OrElse
            InStr(sender.Text, "'") > 0 OrElse InStr(sender.Text, Chr(34)) > 0 OrElse InStr(sender.Text, "*") > 0 OrElse InStr(sender.Text, "?") > 0 OrElse
            InStr(sender.Text, "[") > 0 OrElse InStr(sender.Text, "]") > 0 OrElse InStr(sender.Text, ",") > 0 Then
            MsgBox("入力は必須です。また、半角「:」「;」「\」「/」「<」「>」「|」「%」「'」「""」「*」「?」「[」「]」「,」の文字は使用できません。", MsgBoxStyle.Information)
            e.Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' Same symbol check as above, but empty text passes, so these fields are optional.
    ''' </summary>
    Private Sub TextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_項目20.Validating, TextBox_項目19.Validating, TextBox_項目18.Validating, TextBox_項目17.Validating,
TextBox_項目16.Validating, TextBox_項目15.Validating, TextBox_項目14.Validating, TextBox_項目13.Validating, TextBox_項目12.Validating, TextBox_項目11.Validating, TextBox_項目10.Validating, TextBox_項目9.Validating, TextBox_項目8.Validating, TextBox_項目7.Validating, TextBox_項目6.Validating, TextBox_項目5.Validating, TextBox_項目4.Validating, TextBox_項目3.Validating, TextBox_項目2.Validating, TextBox_項目1.Validating, TextBox_売先.Validating, TextBox_売先住所.Validating, TextBox_車名.Validating, TextBox_年式.Validating, TextBox_型式.Validating, TextBox_売先電話番号.Validating, TextBox_売先携帯電話.Validating, TextBox_修理備考.Validating, ComboBox_状況.Validating, TextBox_コメント.Validating, TextBox_売上時登録番号.Validating

        If Me.ActiveControl.CausesValidation = False Then
            Exit Sub
        End If

        If InStr(sender.Text, ":") > 0 OrElse InStr(sender.Text, ";") > 0 OrElse InStr(sender.Text, "\") > 0 OrElse InStr(sender.Text, "/") > 0 OrElse
            InStr(sender.Text, "<") > 0 OrElse InStr(sender.Text, ">") > 0 OrElse InStr(sender.Text, "|") > 0 OrElse InStr(sender.Text, "%") > 0 OrElse
            InStr(sender.Text, "'") > 0 OrElse InStr(sender.Text, Chr(34)) > 0 OrElse InStr(sender.Text, "*") > 0 OrElse InStr(sender.Text, "?") > 0 OrElse
            InStr(sender.Text, "[") > 0 OrElse InStr(sender.Text, "]") > 0 OrElse InStr(sender.Text, ",") > 0 Then
            MsgBox("半角「:」「;」「\」「/」「<」「>」「|」「%」「'」「""」「*」「?」「[」「]」「,」の文字は使用できません。", MsgBoxStyle.Information)
            e.Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' Date fields may be left empty. Any other text must be accepted by IsDate, so text such as
    ''' 2000/13/01 is rejected.
    ''' </summary>
    Private Sub TextBox_Date_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_受付日.Validating, TextBox_完了日.Validating

        If Me.ActiveControl.CausesValidation = False Then
            Exit Sub
        End If

        If Not IsDate(sender.Text) AndAlso Not sender.Text = "" Then
            MsgBox("日付を 2000/01/01 のような形式で入力してください。", MsgBoxStyle.Information)
            e.Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' Runs only after TextBox_Date_Validating did not cancel, under the same ActiveControl test,
    ''' so CDate gets text that IsDate already accepted.
    ''' </summary>
    Private Sub TextBox_Date_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_受付日.Validated, TextBox_完了日.Validated

        If Me.ActiveControl.CausesValidation = False Then
            Exit Sub
        End If

        If Not sender.Text = "" Then
            ' Normalises the text, e.g. 2000/1/5 becomes 2000/01/05. Empty text is left untouched.
            sender.Text = CDate(sender.Text).ToString("yyyy/MM/dd")
        End If

    End Sub
    ''' <summary>
    ''' Money and rate fields must hold a whole number of zero or more. Integer.Parse throws on
    ''' empty text, decimals, thousands separators such as 1,000, and values above Integer.MaxValue.
    ''' The Catch turns all of these into the same message and cancel.
    ''' </summary>
    Private Sub TextBox_Int_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_単価1.Validating, TextBox_原価1.Validating, TextBox_工賃1.Validating,
                TextBox_単価2.Validating, TextBox_単価3.Validating, TextBox_原価2.Validating, TextBox_単価4.Validating, TextBox_単価5.Validating, TextBox_単価6.Validating, TextBox_単価7.Validating, TextBox_単価8.Validating, TextBox_単価9.Validating, TextBox_単価10.Validating, TextBox_単価11.Validating, TextBox_単価12.Validating, TextBox_単価13.Validating, TextBox_単価14.Validating, TextBox_単価15.Validating, TextBox_単価16.Validating, TextBox_単価17.Validating, TextBox_単価18.Validating, TextBox_単価19.Validating, TextBox_単価20.Validating,
                TextBox_工賃6.Validating, TextBox_工賃8.Validating, TextBox_工賃9.Validating, TextBox_工賃12.Validating, TextBox_工賃2.Validating, TextBox_工賃3.Validating, TextBox_工賃4.Validating, TextBox_工賃5.Validating, TextBox_工賃7.Validating, TextBox_原価6.Validating,
                TextBox_工賃10.Validating, TextBox_工賃11.Validating, TextBox_工賃13.Validating, TextBox_工賃14.Validating, TextBox_工賃15.Validating, TextBox_工賃16.Validating, TextBox_工賃17.Validating, TextBox_工賃18.Validating, TextBox_工賃19.Validating, TextBox_工賃20.Validating, TextBox_原価8.Validating, TextBox_原価7.Validating, TextBox_原価9.Validating, TextBox_原価3.Validating, TextBox_原価4.Validating,
                TextBox_原価5.Validating, TextBox_原価10.Validating, TextBox_原価11.Validating, TextBox_原価12.Validating, TextBox_原価13.Validating, TextBox_原価14.Validating, TextBox_原価15.Validating, TextBox_原価16.Validating, TextBox_原価17.Validating, TextBox_原価18.Validating, TextBox_原価19.Validating, TextBox_原価20.Validating, TextBox_他法定費用.Validating, TextBox_証紙印紙代.Validating, TextBox_リサイクル税.Validating, TextBox_自賠責保険料.Validating, TextBox_重量税.Validating,
                TextBox_消費税率.Validating

        If Me.ActiveControl.CausesValidation = False Then
            Exit Sub
        End If

        Try
            Dim Int_tmp As Integer = Integer.Parse(sender.Text)
            ' Parsing succeeds for a negative number, so negatives need this separate test.
            If Int_tmp < 0 Then
                MsgBox("正の整数を入力してください。カンマは不要です。", MsgBoxStyle.Information)
                e.Cancel = True
            End If
        Catch ex As Exception
            MsgBox("正の整数を入力してください。カンマは不要です。", MsgBoxStyle.Information)
            e.Cancel = True
        End Try

    End Sub
    ''' <summary>
    ''' Quantities may be fractional, e.g. 1.5, and must be zero or more.
    ''' </summary>
    Private Sub TextBox_数量_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_数量20.Validating, TextBox_数量19.Validating, TextBox_数量18.Validating, TextBox_数量17.Validating, TextBox_数量16.Validating, TextBox_数量15.Validating, TextBox_数量14.Validating, TextBox_数量13.Validating, TextBox_数量12.Validating, TextBox_数量11.Validating, TextBox_数量10.Validating, TextBox_数量9.Validating, TextBox_数量8.Validating, TextBox_数量7.Validating, TextBox_数量6.Validating, TextBox_数量5.Validating, TextBox_数量4.Validating, TextBox_数量3.Validating, TextBox_数量2.Validating, TextBox_数量1.Validating

        If Me.ActiveControl.CausesValidation = False Then
            Exit Sub
        End If

        Try
            ' Single.Parse accepts thousands separators by default, so 1,000 parses here. The
            ' comma test below rejects it afterwards. Text that both fails to parse and contains a
            ' comma shows two messages.
            Dim Int_tmp As Single = Single.Parse(sender.Text)
            If Int_tmp < 0 Then
                MsgBox("4文字以下で正の数値を入力してください。", MsgBoxStyle.Information)
                e.Cancel = True
            End If
        Catch ex As Exception
            MsgBox("4文字以下で正の数値を入力してください。", MsgBoxStyle.Information)
            e.Cancel = True
        End Try

        If InStr(sender.Text, ",") > 0 Then
            MsgBox("カンマは不要です。")
            e.Cancel = True
        End If

    End Sub

#End Region

#Region " FUNCTION DEFINITION "
    ''' <summary>
    ''' Any accepted price, quantity, cost, labour, fee or tax-rate field triggers a full
    ''' recalculation, not just the row it belongs to.
    ''' </summary>
    Private Sub ReCalc_All_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles TextBox_他法定費用.Validated, TextBox_証紙印紙代.Validated, TextBox_リサイクル税.Validated, TextBox_自賠責保険料.Validated, TextBox_重量税.Validated, TextBox_消費税率.Validated, TextBox_単価1.Validated, TextBox_数量1.Validated, TextBox_原価1.Validated, TextBox_工賃1.Validated,
TextBox_単価2.Validated, TextBox_単価3.Validated, TextBox_数量2.Validated, TextBox_原価2.Validated, TextBox_単価4.Validated, TextBox_単価5.Validated, TextBox_単価6.Validated, TextBox_単価7.Validated, TextBox_単価8.Validated, TextBox_単価9.Validated, TextBox_単価10.Validated, TextBox_単価11.Validated, TextBox_単価12.Validated, TextBox_単価13.Validated, TextBox_単価14.Validated, TextBox_単価15.Validated, TextBox_単価16.Validated, TextBox_単価17.Validated, TextBox_単価18.Validated, TextBox_単価19.Validated, TextBox_単価20.Validated,
TextBox_工賃6.Validated, TextBox_工賃8.Validated, TextBox_工賃9.Validated, TextBox_工賃12.Validated, TextBox_工賃2.Validated, TextBox_工賃3.Validated, TextBox_工賃4.Validated, TextBox_工賃5.Validated, TextBox_工賃7.Validated, TextBox_原価6.Validated, TextBox_数量20.Validated, TextBox_工賃10.Validated, TextBox_工賃11.Validated, TextBox_工賃13.Validated, TextBox_工賃14.Validated, TextBox_工賃15.Validated, TextBox_工賃16.Validated, TextBox_工賃17.Validated, TextBox_工賃18.Validated, TextBox_工賃19.Validated, TextBox_工賃20.Validated, TextBox_原価8.Validated, TextBox_原価7.Validated, TextBox_原価9.Validated, TextBox_原価3.Validated, TextBox_原価4.Validated,
TextBox_原価5.Validated, TextBox_原価10.Validated, TextBox_原価11.Validated, TextBox_原価12.Validated, TextBox_原価13.Validated, TextBox_原価14.Validated, TextBox_原価15.Validated, TextBox_原価16.Validated, TextBox_原価17.Validated, TextBox_原価18.Validated, TextBox_原価19.Validated, TextBox_原価20.Validated, TextBox_数量4.Validated, TextBox_数量3.Validated, TextBox_数量19.Validated, TextBox_数量18.Validated, TextBox_数量17.Validated, TextBox_数量16.Validated, TextBox_数量15.Validated, TextBox_数量14.Validated, TextBox_数量13.Validated, TextBox_数量12.Validated, TextBox_数量11.Validated, TextBox_数量10.Validated, TextBox_数量9.Validated, TextBox_数量8.Validated, TextBox_数量7.Validated, TextBox_数量6.Validated, TextBox_数量5.Validated

        ReCalc_All()

    End Sub
    ''' <summary>
    ''' Order matters because each step reads text written by an earlier one. 消費税 needs 部品小計 and
    ''' 工賃小計. 支払総額 needs 法定費用小計 and 消費税. 粗利 needs 支払総額, 法定費用小計 and 原価概算. Reordering would compute
    ''' from stale values.
    ''' </summary>
    Private Sub ReCalc_All()

        Calc項目別計()
        Calc部品小計()
        Calc工賃小計()
        Calc原価概算()
        Calc消費税()
        Calc法定費用小計()
        Calc支払総額()
        Calc粗利()

    End Sub
    ''' <summary>
    ''' Fills each of the 20 row totals with 単価 × 数量, looking the boxes up by name inside
    ''' TableLayoutPanel_Maintenance.
    ''' </summary>
    Private Sub Calc項目別計()

        Dim Int_num As Integer

        For Int_num = 1 To 20
            Try
                ' CInt rounds half to even. Example: 単価 1500 × 数量 2.5 gives 3750, while 単価 5 × 数量
                ' 0.5 = 2.5 becomes 2. Empty or non-numeric text makes CDbl throw, and that row
                ' shows #エラー#.
                TableLayoutPanel_Maintenance.Controls("TextBox_計" & Int_num).Text = CStr(CInt(CDbl(TableLayoutPanel_Maintenance.Controls("TextBox_単価" & Int_num).Text) * CDbl(TableLayoutPanel_Maintenance.Controls("TextBox_数量" & Int_num).Text)))
            Catch ex As Exception
                TableLayoutPanel_Maintenance.Controls("TextBox_計" & Int_num).Text = "#エラー#"
            End Try
        Next

    End Sub
    ''' <summary>
    ''' Sums the 20 row totals written by Calc項目別計.
    ''' </summary>
    Private Sub Calc部品小計()

        Dim Int_num As Integer
        Dim buhin As Integer = 0

        Try
            For Int_num = 1 To 20
                ' A single #エラー# or empty row makes CInt throw, so the whole subtotal becomes
                ' #エラー#, as does an Integer overflow.
                buhin = buhin + CInt(TableLayoutPanel_Maintenance.Controls("TextBox_計" & Int_num).Text)
            Next
            TextBox_部品小計.Text = CStr(buhin)
        Catch ex As Exception
            TextBox_部品小計.Text = "#エラー#"
        End Try

    End Sub
    ''' <summary>
    ''' Reads the 20 labour boxes directly. They have no per-row product, so one empty labour box
    ''' fails the subtotal.
    ''' </summary>
    Private Sub Calc工賃小計()

        Dim Int_num As Integer
        Dim kouchin As Integer = 0

        Try
            For Int_num = 1 To 20
                kouchin = kouchin + CInt(TableLayoutPanel_Maintenance.Controls("TextBox_工賃" & Int_num).Text)
            Next
            TextBox_工賃小計.Text = CStr(kouchin)
        Catch ex As Exception
            TextBox_工賃小計.Text = "#エラー#"
        End Try

    End Sub
    ''' <summary>
    ''' Sums the 20 cost boxes in the same way. The result feeds only Calc粗利.
    ''' </summary>
    Private Sub Calc原価概算()

        Dim Int_num As Integer
        Dim genka As Integer = 0

        Try
            For Int_num = 1 To 20
                genka = genka + CInt(TableLayoutPanel_Maintenance.Controls("TextBox_原価" & Int_num).Text)
            Next
            TextBox_原価概算.Text = CStr(genka)
        Catch ex As Exception
            TextBox_原価概算.Text = "#エラー#"
        End Try

    End Sub
    Private Sub Calc消費税()

        Try
            ' The rate is a whole-number percentage, and "/" gives a Double. Example: (10000 +
            ' 5000) × (10 / 100) = 1500. Fractional tax rounds half to even, and an #エラー# subtotal
            ' propagates here.
            TextBox_消費税.Text = CStr(CInt((CInt(TextBox_部品小計.Text) + CInt(TextBox_工賃小計.Text)) * (CInt(TextBox_消費税率.Text) / 100)))
        Catch ex As Exception
            TextBox_消費税.Text = "#エラー#"
        End Try

    End Sub
    Private Sub Calc法定費用小計()

        Try
            ' Adds the five fixed fees. All must hold numbers, which TextBox_Int_Validating
            ' requires before they are accepted.
            TextBox_法定費用小計.Text = CStr(CInt(TextBox_重量税.Text) + CInt(TextBox_自賠責保険料.Text) + CInt(TextBox_証紙印紙代.Text) + CInt(TextBox_リサイクル税.Text) + CInt(TextBox_他法定費用.Text))
        Catch ex As Exception
            TextBox_法定費用小計.Text = "#エラー#"
        End Try

    End Sub
    Private Sub Calc支払総額()

        Try
            ' Total payable is parts plus labour plus fees plus tax. It becomes #エラー# if any of
            ' these four boxes holds #エラー#.
            TextBox_支払総額.Text = CStr(CInt(TextBox_部品小計.Text) + CInt(TextBox_工賃小計.Text) + CInt(TextBox_法定費用小計.Text) + CInt(TextBox_消費税.Text))
        Catch ex As Exception
            TextBox_支払総額.Text = "#エラー#"
        End Try

    End Sub
    Private Sub Calc粗利()

        Try
            ' Fees are passed through and removed again, so the profit is parts + labour + tax −
            ' cost. Example: 支払総額 20000, 法定費用小計 3500, 原価概算 9000 gives 7500.
            TextBox_粗利.Text = CStr(CInt(TextBox_支払総額.Text) - CInt(TextBox_法定費用小計.Text) - CInt(TextBox_原価概算.Text))
        Catch ex As Exception
            TextBox_粗利.Text = "#エラー#"
        End Try

    End Sub
    Private Sub Button_請求書作成_Click(sender As Object, e As EventArgs) Handles Button_請求書作成.Click

        ' Str_HtmlOutput equal to "1" selects HTML invoice output. Any other value, including
        ' empty, selects Excel.
        If Str_HtmlOutput = "1" Then
            請求書出力_HTML()
        Else
            請求書出力_EXCEL()
        End If

    End Sub

#End Region

End Class
