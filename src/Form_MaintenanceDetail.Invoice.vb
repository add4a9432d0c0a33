' Builds an invoice for the maintenance record shown on this form, in one of two ways. The Excel
' route copies an embedded workbook template and fills fixed cells through late-bound COM calls.
' The HTML route swaps #name# placeholders in an embedded template string. Both read the same
' header boxes, the company details on Form_Main and twenty numbered line-item boxes looked up by
' name in TableLayoutPanel_Maintenance, then ask for a save path starting on the desktop. The
' ShowDialog overload sets the record keys before the form opens and disposes the form once it
' returns.
Imports System
Imports System.IO
Imports System.Text
Partial Public Class Form_MaintenanceDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Workbooks.Add with a file path creates a new unsaved workbook based on that file, so the
    ''' temporary copy of the template can be deleted as soon as the book is open.
    ''' </summary>
    Private Sub 請求書出力_EXCEL()
        ' The outer Catch handles any exception raised outside the inner Try, not only a failed
        ' CreateObject, and every such case shows the same not-installed message.
        Try
            Dim NewExcel As Object = Nothing
            Dim NewBook As Object = Nothing
            Dim SelectSheet As Object = Nothing
            ' All Excel objects are typed As Object, so each member call below is resolved at run
            ' time.
            NewExcel = CreateObject("Excel.Application")
            Dim FilePath As String = Path.GetTempFileName
            File.WriteAllBytes(FilePath, My.Resources.雛形_請求書EXCEL)

            NewBook = NewExcel.Workbooks.Add(FilePath)
            File.Delete(FilePath)

            SelectSheet = NewBook.Worksheets(1)

            ' Cell positions match the fixed layout of the embedded template, given as (row,
            ' column).
            SelectSheet.Cells(2, 2) = TextBox_受付日.Text
            SelectSheet.Cells(3, 2) = TextBox_完了日.Text

            SelectSheet.Cells(1, 4) = Now().ToString("yyyy年MM月dd日")
            SelectSheet.Cells(2, 4) = Form_Main.CorpName
            SelectSheet.Cells(3, 4) = Form_Main.CorpAddress
            SelectSheet.Cells(4, 4) = " TEL：" + Form_Main.CorpTEL
            SelectSheet.Cells(5, 4) = " FAX：" + Form_Main.CorpFAX

            SelectSheet.Cells(6, 2) = TextBox_売先.Text
            SelectSheet.Cells(7, 2) = TextBox_売先住所.Text
            SelectSheet.Cells(8, 2) = TextBox_売先電話番号.Text
            SelectSheet.Cells(9, 2) = TextBox_売先携帯電話.Text

            SelectSheet.Cells(6, 5) = TextBox_車名.Text
            SelectSheet.Cells(7, 5) = TextBox_売上時登録番号.Text
            SelectSheet.Cells(8, 5) = TextBox_年式.Text
            SelectSheet.Cells(9, 5) = TextBox_型式.Text

            SelectSheet.Cells(10, 1) = TextBox_消費税率.Text

            ' Line items fill rows 12 to 31: i = 1 goes to row 12 and i = 20 to row 31, in columns
            ' 1, 4, 5 and 7. Every name from 1 to 20 must exist in the panel, because the string
            ' indexer gives Nothing for an unknown name.
            For i As Integer = 1 To 20
                SelectSheet.Cells(i + 11, 1) = Me.TableLayoutPanel_Maintenance.Controls("TextBox_項目" & i).Text
                SelectSheet.Cells(i + 11, 4) = Me.TableLayoutPanel_Maintenance.Controls("TextBox_単価" & i).Text
                SelectSheet.Cells(i + 11, 5) = Me.TableLayoutPanel_Maintenance.Controls("TextBox_数量" & i).Text
                SelectSheet.Cells(i + 11, 7) = Me.TableLayoutPanel_Maintenance.Controls("TextBox_工賃" & i).Text
            Next

            ' Statutory fees go to rows 35 to 39 of column 5, below the item rows.
            SelectSheet.Cells(35, 5) = TextBox_自賠責保険料.Text
            SelectSheet.Cells(36, 5) = TextBox_重量税.Text
            SelectSheet.Cells(37, 5) = TextBox_証紙印紙代.Text
            SelectSheet.Cells(38, 5) = TextBox_リサイクル税.Text
            SelectSheet.Cells(39, 5) = TextBox_他法定費用.Text

            SelectSheet.Cells(33, 1) = TextBox_コメント.Text

            Try
                Dim dialog As New SaveFileDialog
                ' The name joins at most 30 characters of the vehicle name, at most 10 of the
                ' customer name, and a timestamp down to the second.
                dialog.FileName = "請求書 - " + Microsoft.VisualBasic.Left(TextBox_車名.Text, 30) + "_" + Microsoft.VisualBasic.Left(TextBox_売先.Text, 10) + "_" + Now().ToString("yyyy.MM.dd.HH.mm.ss") + ".xls"
                dialog.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                dialog.Filter = "Microsoft Excel ブック (*.xls)|*.xls|すべてのファイル(*.*)|*.*"
                dialog.Title = "保存先のファイルを選択してください"
                dialog.RestoreDirectory = True
                dialog.OverwritePrompt = True
                dialog.CheckPathExists = True

                ' Close(False) discards unsaved changes, so a cancelled dialog leaves no file.
                ' After SaveAs it only closes the saved book.
                If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    NewBook.SaveAs(dialog.FileName)
                    NewBook.Close(False)
                    NewExcel.Quit()
                Else
                    NewBook.Close(False)
                    NewExcel.Quit()
                    Exit Sub
                End If
            Catch ex As Exception
                NewBook.Close(False)
                NewExcel.Quit()
                MsgBox("ファイルを保存できませんでした。")
            End Try

        Catch ex As Exception
            MsgBox("Microsoft Office Excelがインストールされていないため機能しません。")
        End Try
    End Sub

    Private Sub 請求書出力_HTML()
        Dim Html As String
        Html = My.Resources.雛形_請求書

        ' String.Replace changes every occurrence, and a placeholder missing from the template is
        ' simply ignored.
        Html = Html.Replace("#受付日#", Me.TextBox_受付日.Text)
        Html = Html.Replace("#完了日#", Me.TextBox_完了日.Text)
        Html = Html.Replace("#社名#", Form_Main.CorpName)
        Html = Html.Replace("#会社住所#", Form_Main.CorpAddress)
        Html = Html.Replace("#会社TEL#", Form_Main.CorpTEL)
        Html = Html.Replace("#会社FAX#", Form_Main.CorpFAX)
        ' A full-width space and the honorific 様 follow the customer name.
        Html = Html.Replace("#売先#", Me.TextBox_売先.Text + "　様")
        Html = Html.Replace("#売先住所#", Me.TextBox_売先住所.Text)
        Html = Html.Replace("#売先電話番号#", Me.TextBox_売先電話番号.Text)
        Html = Html.Replace("#売先携帯電話#", Me.TextBox_売先携帯電話.Text)
        Html = Html.Replace("#車名#", Me.TextBox_車名.Text)
        Html = Html.Replace("#売上時登録番号#", Me.TextBox_売上時登録番号.Text)
        Html = Html.Replace("#年式#", Me.TextBox_年式.Text)
        Html = Html.Replace("#型式#", Me.TextBox_型式.Text)
        Html = Html.Replace("#消費税率#", Me.TextBox_消費税率.Text)

        For i As Integer = 1 To 20
            Html = Html.Replace("#項目" & i & "#", Me.TableLayoutPanel_Maintenance.Controls("TextBox_項目" & i).Text)
            ' Val reads the leading number and gives 0 for empty text. "#,###" turns 12345 into
            ' "12,345" and 0 into an empty string, so unused rows print blank. "#.#" turns 1.5
            ' into "1.5".
            Html = Html.Replace("#単価" & i & "#", Format(Val(Me.TableLayoutPanel_Maintenance.Controls("TextBox_単価" & i).Text), "#,###"))
            Html = Html.Replace("#数量" & i & "#", Format(Val(Me.TableLayoutPanel_Maintenance.Controls("TextBox_数量" & i).Text), "#.#"))
            ' The parts-cost placeholder takes the line total from TextBox_計, not the unit price.
            Html = Html.Replace("#部品代" & i & "#", Format(Val(Me.TableLayoutPanel_Maintenance.Controls("TextBox_計" & i).Text), "#,###"))
            Html = Html.Replace("#工賃" & i & "#", Format(Val(Me.TableLayoutPanel_Maintenance.Controls("TextBox_工賃" & i).Text), "#,###"))
        Next

        Html = Html.Replace("#部品小計#", Format(Val(Me.TextBox_部品小計.Text), "#,###"))
        Html = Html.Replace("#工賃小計#", Format(Val(Me.TextBox_工賃小計.Text), "#,###"))
        ' The grand total is computed here rather than read from a box. CInt needs both subtotals
        ' to hold convertible text; otherwise the exception leaves this method before any dialog.
        ' For example, 30000 and 12000 give "42,000".
        Html = Html.Replace("#合計#", Format(Val(CInt(TextBox_部品小計.Text) + CInt(TextBox_工賃小計.Text)), "#,###"))
        Html = Html.Replace("#消費税#", Format(Val(Me.TextBox_消費税.Text), "#,###"))

        Html = Html.Replace("#自賠責#", Format(Val(Me.TextBox_自賠責保険料.Text), "#,###"))
        Html = Html.Replace("#重量税#", Format(Val(Me.TextBox_重量税.Text), "#,###"))
        Html = Html.Replace("#証紙印紙#", Format(Val(Me.TextBox_証紙印紙代.Text), "#,###"))
        Html = Html.Replace("#リサイクル#", Format(Val(Me.TextBox_リサイクル税.Text), "#,###"))
        Html = Html.Replace("#他法定費用#", Format(Val(Me.TextBox_他法定費用.Text), "#,###"))
        Html = Html.Replace("#支払総額#", Format(Val(Me.TextBox_支払総額.Text), "#,###"))

        Html = Html.Replace("#コメント#", Me.TextBox_コメント.Text)

        Try
            Dim dialog As New SaveFileDialog
            dialog.FileName = "請求書 - " + Microsoft.VisualBasic.Left(TextBox_車名.Text, 30) + "_" + Microsoft.VisualBasic.Left(TextBox_売先.Text, 10) + "_" + Now.ToString("yyyy.MM.dd.HH.mm.ss") + ".htm"
            dialog.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            dialog.Filter = "Webページ (*.htm)|*.htm|すべてのファイル(*.*)|*.*"
            dialog.Title = "保存先のファイルを選択してください"
            dialog.RestoreDirectory = True
            dialog.OverwritePrompt = True
            dialog.CheckPathExists = True

            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' Passing False overwrites any existing file, and the text is encoded as
                ' Shift_JIS.
                Dim writer As New StreamWriter(dialog.FileName, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                writer.Write(Html)
                writer.Close()
            End If
        Catch ex As Exception
            MsgBox("ファイルを保存できませんでした。")
        End Try
    End Sub

    ''' <summary>
    ''' The two keys are stored before the form is shown, so they are set before any code that runs
    ''' while it opens.
    ''' </summary>
    Overloads Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window, ByVal Str_MaintenanceID As String, ByVal Str_RowNo As String) As System.Windows.Forms.DialogResult
        MaintenanceID = Str_MaintenanceID
        RowNo = Str_RowNo

        ' ShowDialog(Owner) is the inherited Form overload and blocks until the form closes.
        ' Assigning to the function name sets the DialogResult returned to the caller.
        ShowDialog = ShowDialog(Owner)
        ' Disposed once closed, for the reason given in Form_CarDetail.ShowDialog.
        Me.Dispose()
    End Function

End Class
