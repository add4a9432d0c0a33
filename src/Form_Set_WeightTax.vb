''' <summary>
''' Lets the user pick a weight-tax amount from the categories in Data\WeightTax.ini and copies it
''' into a field on the owner form. Loading lists each ini line in the category box. Choosing a
''' category fills the three buttons with that line's amounts. Clicking a button writes its text to
''' the owner field chosen by the name given to ShowDialog, then closes.
''' </summary>
Public Class Form_Set_WeightTax

    Private Const IniFileName As String = "WeightTax.ini"

    Private ParFormName As String

    ''フォームロード
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim rText As String
        ' The path is resolved against the current directory, and the file is read as Shift-JIS.
        Dim sr As New System.IO.StreamReader("Data" & "\" & IniFileName, _
                                             System.Text.Encoding.GetEncoding("Shift-JIS"))
        rText = sr.ReadLine

        Dim Str() As String
        Try
            While IsNothing(rText) = False
                'カテゴリー名
                Str = rText.Split(":")
                ' Each item is the category name, then padding, then ";" and the whole raw line,
                ' so the selection handler can get the line back by splitting on ";".
                ComboBox_Category.Items.Add(Str(0) & "                                                            ;" & rText)
                rText = sr.ReadLine
            End While
            sr.Close()
        Catch ex As Exception
            MsgBox("iniファイルの書式が正しくありません。項目名を読み込めませんでした。")
        End Try
    End Sub

    ''確定
    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button0.Click, Button2.Click, Button1.Click
        ' Owner is cast to the form type that matches the caller name; an unknown name changes no
        ' field and only closes.
        If ParFormName = "Form_CarDetail_Sell" Then
            Dim f As Form_CarDetail = CType(Owner, Form_CarDetail)
            f.TextBox_売上重量税.Text = sender.Text
        ElseIf ParFormName = "Form_CarDetail_Shaken" Then
            Dim f As Form_CarDetail = CType(Owner, Form_CarDetail)
            f.TextBox_原価重量税.Text = sender.Text
        ElseIf ParFormName = "Form_MaintenanceDetail" Then
            Dim f As Form_MaintenanceDetail = CType(Owner, Form_MaintenanceDetail)
            f.TextBox_重量税.Text = sender.Text
        End If
        Me.Close()
    End Sub

    ''フォーム表示
    Public Shadows Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window, _
                                ByVal Str_ParFormName As String) As DialogResult
        ' Set before the dialog runs because button clicks read it.
        ParFormName = Str_ParFormName
        ShowDialog = MyBase.ShowDialog(Owner)
        ' Disposed once closed, for the reason given in Form_CarDetail.ShowDialog.
        Me.Dispose()
    End Function


    ''カテゴリー選択
    Private Sub ComboBox_Category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Category.SelectedIndexChanged
        Try
            Dim Str() As String
            Str = ComboBox_Category.Text.Split(";")
            '項目内容ロード
            Str = Str(1).Split(":")
            '区分ロード
            Str = Str(1).Split(",")
            For i = 0 To 2
                Dim t As String = "Button" & i
                ' A non-numeric amount throws, leaving the earlier buttons updated and the rest
                ' showing old values; the user is told that the line is wrong.
                Me.Controls(t).Text = CInt(Str(i))
            Next
        Catch ex As Exception
            MsgBox("iniファイルの書式が正しくありません。")
        End Try
    End Sub


End Class
