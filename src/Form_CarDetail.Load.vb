' Runs when the car detail form loads: it reads a colon-separated settings file line by line and
' stores the tax rate, the eight fee item names and the HTML output setting in form fields, and
' adds the non-empty CarState values to the status combo box. It then picks new or edit mode from
' CarID. New mode copies those stored values into the text boxes, so the settings file must be
' read before Form_CarDetail_New runs.
Imports System.IO         '.NET Streamを扱う
Partial Public Class Form_CarDetail
    Inherits System.Windows.Forms.Form

    Private Sub Form_CarDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The path is relative to the working directory, and the file is decoded as Shift-JIS.
        Dim sr As StreamReader = New StreamReader("Data\" & SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Dim inA As String
        inA = sr.ReadLine
        ' ReadLine returns Nothing at end of file, which ends the loop; an empty file leaves every
        ' setting field unchanged.
        Do Until IsNothing(inA)
            '項目：値の場合、:を区切りとして配列(分離)に代入
            Dim inSplit() As String
            ' Only the text between the first and second colon is kept as the value. For example,
            ' "Fee1:Registration" gives key "Fee1" and value "Registration", while "Fee1:a:b"
            ' keeps only "a".
            inSplit = inA.Split(":")
            ' Lines whose key matches no case are ignored.
            Select Case inSplit(0)
                Case "TaxRate"
                    Str_TaxRate = inSplit(1)
                Case "Fee1"
                    Str_Fee1 = inSplit(1)
                Case "Fee2"
                    Str_Fee2 = inSplit(1)
                Case "Fee3"
                    Str_Fee3 = inSplit(1)
                Case "Fee4"
                    Str_Fee4 = inSplit(1)
                Case "Fee5"
                    Str_Fee5 = inSplit(1)
                Case "Fee6"
                    Str_Fee6 = inSplit(1)
                Case "Fee7"
                    Str_Fee7 = inSplit(1)
                Case "Fee8"
                    Str_Fee8 = inSplit(1)
                Case "CarState01"
                    ' Empty state values are skipped. Items are added in the order the lines
                    ' appear in the file, not by the number in the key.
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState02"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState03"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState04"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState05"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState06"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState07"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState08"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState09"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState10"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState11"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState12"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState13"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState14"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState15"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState16"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState17"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState18"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState19"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "CarState20"
                    If Not inSplit(1) = "" Then ComboBox_状況.Items.Add(inSplit(1))
                Case "HtmlOutput"
                    Str_HtmlOutput = inSplit(1)
            End Select
            inA = sr.ReadLine
        Loop
        ' The file is closed before the mode setup uses the values that were read.
        sr.Close()

        '新規登録なのか編集なのか
        If CarID = "New" Then
            ' New mode fills in defaults; the repair and delete buttons are then disabled because
            ' the car has no saved ID yet.
            Form_CarDetail_New()    '新規モード
            Button_新規修理.Enabled = False
            Button_修理リスト.Enabled = False
            Button_削除.Enabled = False
        Else
            ' Any CarID other than "New" opens edit mode.
            Form_CarDetail_Edit()   '編集モード
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Fills a blank form from the settings read in Form_CarDetail_Load.
    ''' </summary>
    Private Sub Form_CarDetail_New()

        '新規登録モード
        '消費税率のセット
        TextBox_仕入消費税率.Text = Str_TaxRate
        ' Purchase and sales tax rates both start from the same single TaxRate setting.
        TextBox_売上消費税率.Text = Str_TaxRate

        '諸費用の項目名のセット
        TextBox_諸費用1項目名.Text = Str_Fee1
        ' Each fee label text box shows the name of the matching FeeN setting.
        TextBox_諸費用2項目名.Text = Str_Fee2
        TextBox_諸費用3項目名.Text = Str_Fee3
        TextBox_諸費用4項目名.Text = Str_Fee4
        TextBox_諸費用5項目名.Text = Str_Fee5
        TextBox_諸費用6項目名.Text = Str_Fee6
        TextBox_諸費用7項目名.Text = Str_Fee7
        TextBox_諸費用8項目名.Text = Str_Fee8

        '状況の初期値(先頭の値)
        Try
            ' When no CarState line had a value, Items(0) throws and the catch shows a placeholder
            ' instead.
            ComboBox_状況.Text = ComboBox_状況.Items(0)
        Catch ex As Exception
            ComboBox_状況.Text = "-未設定-"
        End Try

        '仕入年月日を当日に
        TextBox_仕入日.Text = Now.ToString("yyyy/MM/dd")

        '再計算
        ReCalc_All()

        '各ボタンの有効無効など初期設定
        Button_仕入先詳細.Enabled = False
        ' Supplier and buyer detail and clear buttons start disabled in a new record.
        Button_仕入先クリア.Enabled = False
        Button_売先詳細.Enabled = False
        Button_売先クリア.Enabled = False
    End Sub
End Class
