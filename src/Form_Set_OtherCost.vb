' A dialog owned by a Form_CarDetail lets the user pick a preset of other-cost amounts from
' Data\OtherCost.ini and copy it back to the owner. On load it copies eight item names from the
' owner into labels and lists each ini line in the combo box. Choosing an entry parses its amounts
' into eleven text boxes, and the Set button writes them to the owner and closes. Me.Owner must be
' a Form_CarDetail.
Imports System.IO

Public Class Form_Set_OtherCost
    Private Const IniFileName = "OtherCost.ini"
    
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myForm As Form_CarDetail = Me.Owner

        '////　項目名の変更 ////
        Label_諸費用1.Text = myForm.TextBox_諸費用1項目名.Text
        Label_諸費用2.Text = myForm.TextBox_諸費用2項目名.Text
        Label_諸費用3.Text = myForm.TextBox_諸費用3項目名.Text
        Label_諸費用4.Text = myForm.TextBox_諸費用4項目名.Text
        Label_諸費用5.Text = myForm.TextBox_諸費用5項目名.Text
        Label_諸費用6.Text = myForm.TextBox_諸費用6項目名.Text
        Label_諸費用7.Text = myForm.TextBox_諸費用7項目名.Text
        Label_諸費用8.Text = myForm.TextBox_諸費用8項目名.Text

        'ファイルの読み込み準備
        Dim file As StreamReader = New StreamReader("Data\" & IniFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Dim fileStr As String = file.ReadLine
        Dim mySplit() As String   '分割した文字列代入用

        Try
            'EOFになるまで繰り返す
            While (Not IsNothing(fileStr))
                mySplit = fileStr.Split(":")  '読み込んだ文字列を「:」で分割
                ' The item shows only the text before the first colon, and the long run of spaces
                ' pushes the full line out of view after a ";". The selection handler splits on
                ' ";" to get the line back.
                ComboBox_Category.Items.Add(mySplit(0) & "                                                            ;" & fileStr)
                fileStr = file.ReadLine '次の行へ
            End While
            file.Close() 'ファイルを閉じる
        Catch ex As Exception
            MsgBox("iniファイルの書式が正しくありません。項目名を読み込めませんでした。")
        End Try

    End Sub

    Private Sub ComboBox_Category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Category.SelectedIndexChanged
        Dim mySplit() As String   '分割した文字列代入用
        Dim mySplit2() As String   '分割した文字列代入用

        Try
            ' Element 1 is the original ini line. After the ":" split, element 1 is the
            ' comma-separated amount list.
            mySplit = ComboBox_Category.Text.Split(";")  '読み込んだ文字列を「;」で分割
            mySplit2 = mySplit(1).Split(":") '読み込んだ文字列を「:」で分割
            mySplit = mySplit2(1).Split(",") '読み込んだ文字列を「,」で分割

            ' For example, "A:1,2,3,4,5,6,7,8,9,10,11" puts 1 through 8 into the item boxes, then
            ' 9, 10 and 11 into the last three. A missing or non-numeric value raises, and the
            ' empty Catch stops filling there, leaving later boxes unchanged.
            TextBox_諸費用1.Text = CInt(mySplit(0))
            TextBox_諸費用2.Text = CInt(mySplit(1))
            TextBox_諸費用3.Text = CInt(mySplit(2))
            TextBox_諸費用4.Text = CInt(mySplit(3))
            TextBox_諸費用5.Text = CInt(mySplit(4))
            TextBox_諸費用6.Text = CInt(mySplit(5))
            TextBox_諸費用7.Text = CInt(mySplit(6))
            TextBox_諸費用8.Text = CInt(mySplit(7))
            TextBox_検査登録代.Text = CInt(mySplit(8))
            TextBox_車庫証紙代.Text = CInt(mySplit(9))
            TextBox_ナンバー代.Text = CInt(mySplit(10))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The text is copied without checking. The last three values go to the owner's sales fields.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Set.Click
        Dim myForm As Form_CarDetail = Me.Owner


        myForm.TextBox_諸費用1.Text = TextBox_諸費用1.Text
        myForm.TextBox_諸費用2.Text = TextBox_諸費用2.Text
        myForm.TextBox_諸費用3.Text = TextBox_諸費用3.Text
        myForm.TextBox_諸費用4.Text = TextBox_諸費用4.Text
        myForm.TextBox_諸費用5.Text = TextBox_諸費用5.Text
        myForm.TextBox_諸費用6.Text = TextBox_諸費用6.Text
        myForm.TextBox_諸費用7.Text = TextBox_諸費用7.Text
        myForm.TextBox_諸費用8.Text = TextBox_諸費用8.Text
        myForm.TextBox_売上検査登録代.Text = TextBox_検査登録代.Text
        myForm.TextBox_売上車庫証紙代.Text = TextBox_車庫証紙代.Text
        myForm.TextBox_売上ナンバー代.Text = TextBox_ナンバー代.Text
        Me.Close()
    End Sub

End Class
