Public Class Form_Set_CarTax

    Private Const IniFileName As String = "CarTax.ini"
    Private Mode As String

    '****************************************************************************
    '* Name :Form_Load
    '* ------------------------------------------------------------------
    '* Summary :フォームの初期処理
    '* ------------------------------------------------------------------
    '* Parameters:
    '*   (I)    sender(As Object) - イベント発生元
    '*   (I)    e(As System.EventArgs) - イベント情報
    '* ------------------------------------------------------------------
    '****************************************************************************
    Private Sub Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '----- 変数宣言 -----
        Dim Str_FileLine As String

        ' The path is relative to the working directory, and the file is read as Shift-JIS.
        Dim SR As New System.IO.StreamReader("Data\" & IniFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Str_FileLine = SR.ReadLine()                            '1行読込み

        Try
            Do Until IsNothing(Str_FileLine)
                Dim Str_Line() As String = Str_FileLine.Split(":")              ':で付与したインデックスの頭をメタデータとする。               
                ' The category name is padded with 60 spaces so the raw line after ";" falls
                ' outside the visible width. The name must not contain ";", or the split on
                ' selection picks the wrong part.
                ComboBox_Category.Items.Add(Str_Line(0) & Space(60) & ";" & Str_FileLine)
                Str_FileLine = SR.ReadLine()
            Loop
            SR.Close()
        Catch ex As Exception
            ' Categories read before the failure stay in the list.
            MsgBox("iniファイルの書式が正しくありません。項目名を読み込めませんでした。")
        End Try

    End Sub

    '****************************************************************************
    '* Name :ComboBox_Category_SelectedIndexChanged
    '* ------------------------------------------------------------------
    '* Summary :お値段コンボボックス値選択
    '* ------------------------------------------------------------------
    '* Parameters:
    '*   (I)    sender(As Object) - イベント発生元
    '*   (I)    e(As System.EventArgs) - イベント情報
    '* ------------------------------------------------------------------
    '****************************************************************************
    Private Sub ComboBox_Category_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Category.SelectedIndexChanged
        Dim Str_Meta_Data() As String
        Dim Str_Price_Data() As String
        Dim Str_ButtonName As String
        Try
            Str_Meta_Data = ComboBox_Category.Text.Split(";")           'コンボボックスの見えている部分をメタデータカット
            ' A settings line has the form "name:v0,v1,...,v11". Only the part after the first ":"
            ' is used.
            Str_Price_Data = Str_Meta_Data(1).Split(":")                'メタデータを消した後 : でインデックスを付与してあるのでそれをデータの開始として認識
            Str_Price_Data = Str_Price_Data(1).Split(",")               ',でカットしてその後各処理

            '取得したコンボボックスの値を各項目に当てはめてゆく
            For i As Integer = 0 To 11
                Str_ButtonName = "Button" & i
                ' Value i goes to Button i. Button0 is the annual amount, and Button1 to Button11
                ' sit under April to February. Fewer than 12 values or a non-numeric value stops
                ' the loop, so earlier buttons show the new category and later ones keep the old
                ' amounts; the user is told that the line is wrong.
                Me.Controls(Str_ButtonName).Text = CInt(Str_Price_Data(i))
            Next

        Catch ex As Exception
            MsgBox("iniファイルの書式が正しくありません。")
        End Try
    End Sub

    '****************************************************************************
    '* Name :Button_Click
    '* ------------------------------------------------------------------
    '* Summary :ボタンクリック
    '* ------------------------------------------------------------------
    '* Parameters:
    '*   (I)    sender(As Object) - イベント発生元
    '*   (I)    e(As System.EventArgs) - イベント情報
    '* ------------------------------------------------------------------
    '****************************************************************************
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button0.Click, Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click

        ' Owner is the form passed to ShowDialog and must be a Form_CarDetail.
        Dim frm As Form_CarDetail = Owner

        ' An unknown Mode copies nothing, but the dialog still closes.
        Select Case Mode
            Case "Form_CarDetail_Buy"
                frm.TextBox_仕入自動車税.Text = sender.Text
            Case "Form_CarDetail_Sell"
                frm.TextBox_売上自動車税.Text = sender.Text
            Case "Form_CarDetail_Shaken"
                frm.TextBox_原価自動車税.Text = sender.Text
        End Select

        Me.Close()

    End Sub

    '****************************************************************************
    '* Name :ShowDialog
    '* ------------------------------------------------------------------
    '* Summary :モードを付与してフォーム起動する
    '* ------------------------------------------------------------------
    '* Parameters:
    '*   (I)        Owner(As System.Windows.Forms.IWin32Window) - オーナーフォーム 
    '*   (I)        Str_Mode As String - モード
    '*   (Return)    DialogResult - ShowDialog の結果
    '* ------------------------------------------------------------------
    '****************************************************************************
    Public Overloads Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window, ByVal Str_Mode As String) As DialogResult

        '----- 引数セット -----
        Mode = Str_Mode

        ' Mode is set before this call because ShowDialog blocks until a button closes the form.
        ShowDialog = MyBase.ShowDialog(Owner)
        ' Disposed once closed, for the reason given in Form_CarDetail.ShowDialog.
        Me.Dispose()

    End Function

End Class
