''' <summary>
''' Lets the user pick a compulsory-insurance amount and writes it into a field of the calling form.
''' Load reads each line of Data\Insurance.ini (Shift-JIS) into the combo box. Choosing an item
''' splits the comma-separated numbers after its ":" onto Button0–Button36 as captions. Clicking a
''' button copies its caption to the owner's text box chosen by the name given to the ShowDialog
''' overload, then closes the form.
''' </summary>
Public Class Form_Set_Insurance
    Private Const IniFileName As String = "Insurance.ini"
    ''' <summary>
    ''' Set only by the ShowDialog overload; if the form is shown otherwise, a click matches no
    ''' branch and just closes the form.
    ''' </summary>
    Private ParFormName As String

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim IniFile As New System.IO.StreamReader("Data\" & IniFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
        Dim IniFileLine As String = IniFile.ReadLine
        Dim Array() As String
        Try
            Do Until IsNothing(IniFileLine)
                Array = IniFileLine.Split(":")
                ' The visible text is the category name, then padding, then ";" and the raw line,
                ' so the selection handler can recover the line; e.g. "A:1000,2000" becomes "A
                ' ;A:1000,2000".
                Me.ComboBox_Category.Items.Add(Array(0) & "                                                            " & ";" & IniFileLine)
                IniFileLine = IniFile.ReadLine
            Loop
            IniFile.Close()
        Catch ex As System.Exception
            MsgBox("iniファイルの書式が正しくありません。項目名を読み込めませんでした。")
            Exit Sub
        End Try
    End Sub

    Private Sub ComboBox_Category_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Category.SelectedIndexChanged
        Dim Categories() As String
        Dim Numbers() As String

        Dim ControlName As String

        Try
            ' Element 1 after ";" is the raw ini line. Splitting it on ":" and taking element 1
            ' leaves the number list, e.g. "1000,2000" becomes {"1000","2000"}.
            Categories = ComboBox_Category.Text.Split(";")
            Categories = Categories(1).Split(":")
            Numbers = Categories(1).Split(",")

            ' Button0 through Button36 are the 37 buttons handled by Button_Click.
            For I = 0 To 36

                ControlName = "Button" & I
                ' Fewer than 37 values or a non-number ends the loop via the catch, leaving later
                ' buttons with their old text; e.g. 24 values fill Button0–Button23. The user is
                ' told that the line is wrong.
                Me.Controls(ControlName).Text = CInt(Numbers(I))
            Next
        Catch ex As Exception
            MsgBox("iniファイルの書式が正しくありません。")
            Exit Sub
        End Try
    End Sub

    Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    Button0.Click, Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, _
    Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click, Button13.Click, Button14.Click, Button15.Click, _
    Button16.Click, Button17.Click, Button18.Click, Button19.Click, Button20.Click, Button21.Click, Button22.Click, Button23.Click, _
    Button24.Click, Button25.Click, Button26.Click, Button27.Click, Button28.Click, Button29.Click, Button30.Click, Button31.Click, _
    Button32.Click, Button33.Click, Button34.Click, Button35.Click, Button36.Click

        ' The two Form_CarDetail names fill different text boxes on the same owner type.
        If ParFormName = "Form_CarDetail_Sell" Then
            ' CType throws if the owner is not a Form_CarDetail.
            Dim pForm As Form_CarDetail = CType(Me.Owner, Form_CarDetail)
            pForm.TextBox_売上自賠責保険料.Text = sender.Text
        ElseIf ParFormName = "Form_CarDetail_Shaken" Then
            Dim pForm As Form_CarDetail = CType(Me.Owner, Form_CarDetail)
            pForm.TextBox_原価自賠責保険料.Text = sender.Text
        ElseIf ParFormName = "Form_MaintenanceDetail" Then
            Dim pForm As Form_MaintenanceDetail = CType(Me.Owner, Form_MaintenanceDetail)
            pForm.TextBox_自賠責保険料.Text = sender.Text
        End If
        ' Reached after any click, even when no name matched.
        Close()
    End Sub

    Public Overloads Function ShowDialog(ByVal Owner As IWin32Window, ByVal Str_ParFormName As String) As DialogResult
        ' Set before the modal call, because clicks during the dialog read it.
        ParFormName = Str_ParFormName
        ShowDialog = MyBase.ShowDialog(Owner)
        ' Disposed once closed, for the reason given in Form_CarDetail.ShowDialog.
        Me.Dispose()
    End Function
End Class
