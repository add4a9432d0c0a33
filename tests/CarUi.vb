Imports System.Reflection

''' <summary>
''' Helpers for the car tests: typing into the car screen as a user does (the value is checked
''' and taken when the field is left), clicking a grid's button cell, and test rows written
''' straight into Data\販売管理.mdb through the program's OleDb stand-in.
''' </summary>
Public Module CarUi
    ''' <summary>Types text into a box of the car screen and leaves it, as Tab would.</summary>
    Public Sub Fill(f As Form_CarDetail, box As Control, text As String)
        box.Focus()
        box.Text = text
        f.TextBox_ID.Focus()
    End Sub

    ''' <summary>Clicks a button as the mouse does: it takes the focus first.</summary>
    Public Sub Click(button As Button)
        button.Focus()
        button.PerformClick()
    End Sub

    ''' <summary>Presses Enter in a box.</summary>
    Public Sub PressEnter(box As Control)
        Dim onKey = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        onKey.Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ''' <summary>The grid's visible lines, as the values of one column.</summary>
    Public Function Column(grid As DataGridView, index As Integer) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) "" & r.Cells(index).Value.ToString()).ToList()
    End Function

    ''' <summary>One row of テーブル_自動車 by ID.</summary>
    Public Function CarRow(id As Object) As DataRow
        Return Ui.Sql("SELECT * FROM テーブル_自動車 WHERE ID = " & id).Rows(0)
    End Function

    ''' <summary>
    ''' Inserts a car as the car screen saves one (every text "", every amount 0, rates of 10),
    ''' then the given columns
    ''' ("車名", "'x'", "仕入車体価格", "100" ...), and returns its ID.
    ''' </summary>
    Public Function AddCar(ParamArray columnValue() As String) As Long
        Dim cols As New Dictionary(Of String, String) From {{"状況", "'在庫'"}, {"仕入消費税率", "10"}, {"売上消費税率", "10"}}
        For Each c In "仕入車体価格 落札手数料 陸送費 仕入自動車税 仕入リサイクル税 原価自動車税 原価重量税 原価自賠責保険料 損失額 プラス額 原価車検費用 売上車体価格 オプション価格 諸費用1 諸費用2 諸費用3 諸費用4 諸費用5 諸費用6 諸費用7 諸費用8 売上自動車税 売上重量税 売上自賠責保険料 売上リサイクル税 売上検査登録代 売上車庫証紙代 売上ナンバー代 売上取得税 売上他法定費用 割引".Split(" "c)
            cols(c) = "0"
        Next
        For Each c In "色 型式 年式 車検期限 売上時車検期限 納車日 原動機の型式 排気量 長さ 幅 高さ 車輌重量 型式指定 類別区分 仕入時走行距離 仕入時評価点 仕入時車検期限 仕入時登録番号 車体番号 損失内容 プラス内容 車検内容 車体備考 オプション 諸費用1項目名 諸費用2項目名 諸費用3項目名 諸費用4項目名 諸費用5項目名 諸費用6項目名 諸費用7項目名 諸費用8項目名 売上時走行距離 売上時登録番号".Split(" "c)
            cols(c) = "''"
        Next
        For i = 0 To columnValue.Length - 1 Step 2
            cols(columnValue(i)) = columnValue(i + 1)
        Next
        Ui.Sql("INSERT INTO テーブル_自動車 (" & String.Join(",", cols.Keys) & ") VALUES (" & String.Join(",", cols.Values) & ")")
        Return CLng(Ui.Sql("SELECT MAX(ID) AS n FROM テーブル_自動車").Rows(0)(0))
    End Function

    ''' <summary>Inserts a customer and returns its ID.</summary>
    Public Function AddCustomer(name As String, kana As String, Optional address As String = "", Optional tel As String = "") As Long
        Ui.Sql("INSERT INTO テーブル_顧客 (区分, 名称, フリガナ, 住所, 電話番号, 携帯電話) VALUES ('個人', '" & name & "', '" & kana & "', '" & address & "', '" & tel & "', '')")
        Return CLng(Ui.Sql("SELECT MAX(ID) AS n FROM テーブル_顧客").Rows(0)(0))
    End Function

End Module
