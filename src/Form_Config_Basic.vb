' Lets the user edit a flat key:value settings file and write it back. When the form loads, it
' reads Data\Settings.ini into its text boxes and check box. The save button rewrites that file
' from the controls, while the recover button refills the controls from Default\Settings.ini
' without writing anything. The CloseSource field links saving to the FormClosing handler, so a
' close right after a save skips the discard prompt and any other user close asks first.
' Validating handlers keep ':' and the other listed characters out of the text boxes and keep the
' rate box within 0 to 99, so saved lines split back into key and value on the next load.
Imports System.IO
Imports System.Text

Public Class Form_Config_Basic

    ''' <summary>
    ''' The file name is shared by Load, Save and Recover, and only the folder prefix differs: Data\
    ''' for the working copy and Default\ for the defaults. Both paths are relative, so they resolve
    ''' against the process's current directory.
    ''' </summary>
    Private SettingFileName As String = "Settings.ini"
    ''' <summary>
    ''' Set to "Save" only by the save button, just before it closes the form, and it stays Nothing
    ''' otherwise. FormClosing checks it to decide whether to ask about unsaved changes.
    ''' </summary>
    Private CloseSource As String

    ''' <summary>
    ''' Fills the controls from Data\Settings.ini when the form opens. Each line is split on ':' and
    ''' dispatched on its key. Unlisted keys and blank lines match no case and are skipped, and a
    ''' key missing from the file leaves its control at its designer value. If a key appears twice,
    ''' the later line wins because each match simply overwrites the control.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The reader is created before the Try, so only the parsing loop is covered by the
        ' format-error message below. The file is read as Shift-JIS, the same encoding Save writes
        ' with.
        Dim sr As New StreamReader("Data\" & SettingFileName, Encoding.GetEncoding("Shift-JIS"))
        ' This is a priming read: the loop tests the line read on the previous pass and reads the
        ' next one at its end. ReadLine returns Nothing at end of file, which ends the loop.
        Dim stLine As String = sr.ReadLine
        Dim iniRecord() As String

        Try
            While IsNothing(stLine) = False
                ' Only the first two pieces are used. "Fee1:Parts" gives key "Fee1" and value
                ' "Parts", but "Fee1:a:b" keeps only "a", which is why the text-box validation
                ' refuses ':'. A blank line splits to a single empty key and never reaches
                ' iniRecord(1), while a known key with no colon throws on iniRecord(1) and lands
                ' in the Catch.
                iniRecord = stLine.Split(":"c)
                Select Case iniRecord(0)
                    ' The rate is copied as raw text; it is range-checked only by the Validating
                    ' handler when the user leaves the box.
                    Case "TaxRate"
                        TextBox_消費税率.Text = iniRecord(1)
                    Case "Fee1"
                        TextBox_諸費用1項目名.Text = iniRecord(1)
                    Case "Fee2"
                        TextBox_諸費用2項目名.Text = iniRecord(1)
                    Case "Fee3"
                        TextBox_諸費用3項目名.Text = iniRecord(1)
                    Case "Fee4"
                        TextBox_諸費用4項目名.Text = iniRecord(1)
                    Case "Fee5"
                        TextBox_諸費用5項目名.Text = iniRecord(1)
                    Case "Fee6"
                        TextBox_諸費用6項目名.Text = iniRecord(1)
                    Case "Fee7"
                        TextBox_諸費用7項目名.Text = iniRecord(1)
                    Case "Fee8"
                        TextBox_諸費用8項目名.Text = iniRecord(1)
                    ' Each numbered CarState, CustomerCategory and MaintenanceState key maps
                    ' one-to-one to the text box with the same two-digit suffix. Adding a slot
                    ' means adding a case here and in Recover, a line in Save and an entry in the
                    ' Validating handler's list.
                    Case "CarState01"
                        TextBox_車両状況01.Text = iniRecord(1)
                    Case "CarState02"
                        TextBox_車両状況02.Text = iniRecord(1)
                    Case "CarState03"
                        TextBox_車両状況03.Text = iniRecord(1)
                    Case "CarState04"
                        TextBox_車両状況04.Text = iniRecord(1)
                    Case "CarState05"
                        TextBox_車両状況05.Text = iniRecord(1)
                    Case "CarState06"
                        TextBox_車両状況06.Text = iniRecord(1)
                    Case "CarState07"
                        TextBox_車両状況07.Text = iniRecord(1)
                    Case "CarState08"
                        TextBox_車両状況08.Text = iniRecord(1)
                    Case "CarState09"
                        TextBox_車両状況09.Text = iniRecord(1)
                    Case "CarState10"
                        TextBox_車両状況10.Text = iniRecord(1)
                    Case "CarState11"
                        TextBox_車両状況11.Text = iniRecord(1)
                    Case "CarState12"
                        TextBox_車両状況12.Text = iniRecord(1)
                    Case "CarState13"
                        TextBox_車両状況13.Text = iniRecord(1)
                    Case "CarState14"
                        TextBox_車両状況14.Text = iniRecord(1)
                    Case "CarState15"
                        TextBox_車両状況15.Text = iniRecord(1)
                    Case "CarState16"
                        TextBox_車両状況16.Text = iniRecord(1)
                    Case "CarState17"
                        TextBox_車両状況17.Text = iniRecord(1)
                    Case "CarState18"
                        TextBox_車両状況18.Text = iniRecord(1)
                    Case "CarState19"
                        TextBox_車両状況19.Text = iniRecord(1)
                    Case "CarState20"
                        TextBox_車両状況20.Text = iniRecord(1)
                    Case "CustomerCategory01"
                        TextBox_顧客区分01.Text = iniRecord(1)
                    Case "CustomerCategory02"
                        TextBox_顧客区分02.Text = iniRecord(1)
                    Case "CustomerCategory03"
                        TextBox_顧客区分03.Text = iniRecord(1)
                    Case "CustomerCategory04"
                        TextBox_顧客区分04.Text = iniRecord(1)
                    Case "CustomerCategory05"
                        TextBox_顧客区分05.Text = iniRecord(1)
                    Case "CustomerCategory06"
                        TextBox_顧客区分06.Text = iniRecord(1)
                    Case "CustomerCategory07"
                        TextBox_顧客区分07.Text = iniRecord(1)
                    Case "CustomerCategory08"
                        TextBox_顧客区分08.Text = iniRecord(1)
                    Case "CustomerCategory09"
                        TextBox_顧客区分09.Text = iniRecord(1)
                    Case "CustomerCategory10"
                        TextBox_顧客区分10.Text = iniRecord(1)
                    Case "CustomerCategory11"
                        TextBox_顧客区分11.Text = iniRecord(1)
                    Case "CustomerCategory12"
                        TextBox_顧客区分12.Text = iniRecord(1)
                    Case "CustomerCategory13"
                        TextBox_顧客区分13.Text = iniRecord(1)
                    Case "CustomerCategory14"
                        TextBox_顧客区分14.Text = iniRecord(1)
                    Case "CustomerCategory15"
                        TextBox_顧客区分15.Text = iniRecord(1)
                    Case "CustomerCategory16"
                        TextBox_顧客区分16.Text = iniRecord(1)
                    Case "CustomerCategory17"
                        TextBox_顧客区分17.Text = iniRecord(1)
                    Case "CustomerCategory18"
                        TextBox_顧客区分18.Text = iniRecord(1)
                    Case "CustomerCategory19"
                        TextBox_顧客区分19.Text = iniRecord(1)
                    Case "CustomerCategory20"
                        TextBox_顧客区分20.Text = iniRecord(1)
                    Case "MaintenanceState01"
                        TextBox_修理状況01.Text = iniRecord(1)
                    Case "MaintenanceState02"
                        TextBox_修理状況02.Text = iniRecord(1)
                    Case "MaintenanceState03"
                        TextBox_修理状況03.Text = iniRecord(1)
                    Case "MaintenanceState04"
                        TextBox_修理状況04.Text = iniRecord(1)
                    Case "MaintenanceState05"
                        TextBox_修理状況05.Text = iniRecord(1)
                    Case "MaintenanceState06"
                        TextBox_修理状況06.Text = iniRecord(1)
                    Case "MaintenanceState07"
                        TextBox_修理状況07.Text = iniRecord(1)
                    Case "MaintenanceState08"
                        TextBox_修理状況08.Text = iniRecord(1)
                    Case "MaintenanceState09"
                        TextBox_修理状況09.Text = iniRecord(1)
                    Case "MaintenanceState10"
                        TextBox_修理状況10.Text = iniRecord(1)
                    Case "MaintenanceState11"
                        TextBox_修理状況11.Text = iniRecord(1)
                    Case "MaintenanceState12"
                        TextBox_修理状況12.Text = iniRecord(1)
                    Case "MaintenanceState13"
                        TextBox_修理状況13.Text = iniRecord(1)
                    Case "MaintenanceState14"
                        TextBox_修理状況14.Text = iniRecord(1)
                    Case "MaintenanceState15"
                        TextBox_修理状況15.Text = iniRecord(1)
                    Case "MaintenanceState16"
                        TextBox_修理状況16.Text = iniRecord(1)
                    Case "MaintenanceState17"
                        TextBox_修理状況17.Text = iniRecord(1)
                    Case "MaintenanceState18"
                        TextBox_修理状況18.Text = iniRecord(1)
                    Case "MaintenanceState19"
                        TextBox_修理状況19.Text = iniRecord(1)
                    Case "MaintenanceState20"
                        TextBox_修理状況20.Text = iniRecord(1)
                    Case "HtmlOutput"
                        ' Only the exact value "1" checks the box; "0", an empty value or anything
                        ' else clears it, mirroring the 1 or 0 that Save writes.
                        If iniRecord(1) = "1" Then
                            CheckBox_HTML出力.Checked = True
                        Else
                            CheckBox_HTML出力.Checked = False

                        End If

                End Select

                ' Advances to the next line before the loop test; without it the same line would
                ' be dispatched forever.
                stLine = sr.ReadLine
            End While

            ' The reader is closed here on the normal path and in the Catch on the error path, so
            ' once parsing has started the file handle is released either way.
            sr.Close()
        Catch ex As Exception
            ' Any exception stops parsing at that line. Controls already filled from earlier lines
            ' keep their new values, later lines are not read, and the form still opens.
            sr.Close()
            MsgBox("iniファイルの書式が正しくありません。")
        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation, rewrites the whole settings file from the controls, then closes the
    ''' form. The output has one key:value line per control in a fixed order, with blank lines
    ''' between groups. Load does not depend on that order and skips the blank lines.
    ''' </summary>
    Private Sub Button_Save_Click(sender As Object, e As EventArgs) Handles Button_Save.Click
        ' DefaultButton2 makes No the default, so pressing Enter cancels the save.
        Dim ans As MsgBoxResult = MsgBox("設定を保存してメインメニューに戻ってもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2)
        If ans = MsgBoxResult.No Then
            Return
        End If

        ' Append is False, so the file is truncated and rewritten. Every key is written on each
        ' save, so the saved file holds the full set even if the file that was read lacked some
        ' keys.
        Dim sw As New StreamWriter("Data\" & SettingFileName, False, Encoding.GetEncoding("Shift-JIS"))

        ' Text is written exactly as typed and is not checked again here; the Validating handlers
        ' are what keep ':' out of values and keep the rate numeric.
        sw.WriteLine("TaxRate:" & TextBox_消費税率.Text)
        ' An empty separator line; on reading it splits to an empty key that matches no case.
        sw.WriteLine()
        sw.WriteLine("Fee1:" & TextBox_諸費用1項目名.Text)
        sw.WriteLine("Fee2:" & TextBox_諸費用2項目名.Text)
        sw.WriteLine("Fee3:" & TextBox_諸費用3項目名.Text)
        sw.WriteLine("Fee4:" & TextBox_諸費用4項目名.Text)
        sw.WriteLine("Fee5:" & TextBox_諸費用5項目名.Text)
        sw.WriteLine("Fee6:" & TextBox_諸費用6項目名.Text)
        sw.WriteLine("Fee7:" & TextBox_諸費用7項目名.Text)
        sw.WriteLine("Fee8:" & TextBox_諸費用8項目名.Text)
        sw.WriteLine()
        sw.WriteLine("CarState01:" & TextBox_車両状況01.Text)
        sw.WriteLine("CarState02:" & TextBox_車両状況02.Text)
        sw.WriteLine("CarState03:" & TextBox_車両状況03.Text)
        sw.WriteLine("CarState04:" & TextBox_車両状況04.Text)
        sw.WriteLine("CarState05:" & TextBox_車両状況05.Text)
        sw.WriteLine("CarState06:" & TextBox_車両状況06.Text)
        sw.WriteLine("CarState07:" & TextBox_車両状況07.Text)
        sw.WriteLine("CarState08:" & TextBox_車両状況08.Text)
        sw.WriteLine("CarState09:" & TextBox_車両状況09.Text)
        sw.WriteLine("CarState10:" & TextBox_車両状況10.Text)
        sw.WriteLine("CarState11:" & TextBox_車両状況11.Text)
        sw.WriteLine("CarState12:" & TextBox_車両状況12.Text)
        sw.WriteLine("CarState13:" & TextBox_車両状況13.Text)
        sw.WriteLine("CarState14:" & TextBox_車両状況14.Text)
        sw.WriteLine("CarState15:" & TextBox_車両状況15.Text)
        sw.WriteLine("CarState16:" & TextBox_車両状況16.Text)
        sw.WriteLine("CarState17:" & TextBox_車両状況17.Text)
        sw.WriteLine("CarState18:" & TextBox_車両状況18.Text)
        sw.WriteLine("CarState19:" & TextBox_車両状況19.Text)
        sw.WriteLine("CarState20:" & TextBox_車両状況20.Text)
        sw.WriteLine()
        sw.WriteLine("CustomerCategory01:" & TextBox_顧客区分01.Text)
        sw.WriteLine("CustomerCategory02:" & TextBox_顧客区分02.Text)
        sw.WriteLine("CustomerCategory03:" & TextBox_顧客区分03.Text)
        sw.WriteLine("CustomerCategory04:" & TextBox_顧客区分04.Text)
        sw.WriteLine("CustomerCategory05:" & TextBox_顧客区分05.Text)
        sw.WriteLine("CustomerCategory06:" & TextBox_顧客区分06.Text)
        sw.WriteLine("CustomerCategory07:" & TextBox_顧客区分07.Text)
        sw.WriteLine("CustomerCategory08:" & TextBox_顧客区分08.Text)
        sw.WriteLine("CustomerCategory09:" & TextBox_顧客区分09.Text)
        sw.WriteLine("CustomerCategory10:" & TextBox_顧客区分10.Text)
        sw.WriteLine("CustomerCategory11:" & TextBox_顧客区分11.Text)
        sw.WriteLine("CustomerCategory12:" & TextBox_顧客区分12.Text)
        sw.WriteLine("CustomerCategory13:" & TextBox_顧客区分13.Text)
        sw.WriteLine("CustomerCategory14:" & TextBox_顧客区分14.Text)
        sw.WriteLine("CustomerCategory15:" & TextBox_顧客区分15.Text)
        sw.WriteLine("CustomerCategory16:" & TextBox_顧客区分16.Text)
        sw.WriteLine("CustomerCategory17:" & TextBox_顧客区分17.Text)
        sw.WriteLine("CustomerCategory18:" & TextBox_顧客区分18.Text)
        sw.WriteLine("CustomerCategory19:" & TextBox_顧客区分19.Text)
        sw.WriteLine("CustomerCategory20:" & TextBox_顧客区分20.Text)
        sw.WriteLine()
        sw.WriteLine("MaintenanceState01:" & TextBox_修理状況01.Text)
        sw.WriteLine("MaintenanceState02:" & TextBox_修理状況02.Text)
        sw.WriteLine("MaintenanceState03:" & TextBox_修理状況03.Text)
        sw.WriteLine("MaintenanceState04:" & TextBox_修理状況04.Text)
        sw.WriteLine("MaintenanceState05:" & TextBox_修理状況05.Text)
        sw.WriteLine("MaintenanceState06:" & TextBox_修理状況06.Text)
        sw.WriteLine("MaintenanceState07:" & TextBox_修理状況07.Text)
        sw.WriteLine("MaintenanceState08:" & TextBox_修理状況08.Text)
        sw.WriteLine("MaintenanceState09:" & TextBox_修理状況09.Text)
        sw.WriteLine("MaintenanceState10:" & TextBox_修理状況10.Text)
        sw.WriteLine("MaintenanceState11:" & TextBox_修理状況11.Text)
        sw.WriteLine("MaintenanceState12:" & TextBox_修理状況12.Text)
        sw.WriteLine("MaintenanceState13:" & TextBox_修理状況13.Text)
        sw.WriteLine("MaintenanceState14:" & TextBox_修理状況14.Text)
        sw.WriteLine("MaintenanceState15:" & TextBox_修理状況15.Text)
        sw.WriteLine("MaintenanceState16:" & TextBox_修理状況16.Text)
        sw.WriteLine("MaintenanceState17:" & TextBox_修理状況17.Text)
        sw.WriteLine("MaintenanceState18:" & TextBox_修理状況18.Text)
        sw.WriteLine("MaintenanceState19:" & TextBox_修理状況19.Text)
        sw.WriteLine("MaintenanceState20:" & TextBox_修理状況20.Text)
        sw.WriteLine()
        ' Written as 1 or 0, so Load's test for exactly "1" restores the same state.
        If CheckBox_HTML出力.Checked = True Then
            sw.WriteLine("HtmlOutput:1")
        Else
            sw.WriteLine("HtmlOutput:0")
        End If

        ' Closing flushes the buffered writer; the file on disk is complete only after this call.
        sw.Close()

        ' This must be set before Me.Close, because Close raises FormClosing and the handler
        ' returns early only if it already sees "Save". In the other order, the user would be
        ' asked whether to discard changes that were just saved.
        CloseSource = "Save"
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without writing; the discard question comes from the FormClosing handler, not from
    ''' here.
    ''' </summary>
    Private Sub Button_Cancel_Click(sender As Object, e As EventArgs) Handles Button_Cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close of the form. After a save it lets the close through silently. For a
    ''' user-initiated close, including the window's close box and the cancel button's Me.Close, it
    ''' asks whether to leave without saving, and answering No cancels the close.
    ''' </summary>
    Private Sub FormClosing_Handler(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If CloseSource = "Save" Then
            Return
        End If

        ' Closes driven by the system or the application report other reasons and are never
        ' blocked or questioned here.
        If e.CloseReason = CloseReason.UserClosing Then
            Dim ans As MsgBoxResult = MsgBox("変更を保存せずにメインメニューに戻ってよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2)
            If ans = MsgBoxResult.No Then
                ' Cancelling keeps the form open with every edited value still in place.
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refills the controls from Default\Settings.ini using the same key dispatch as Load, after a
    ''' confirmation whose default is No. Nothing is written and CloseSource is not touched. The
    ''' defaults become the saved settings only if the user then presses save; closing otherwise
    ''' still brings up the discard prompt.
    ''' </summary>
    Private Sub Button_Recover_Click(sender As Object, e As EventArgs) Handles Button_Recover.Click
        Dim ans As MsgBoxResult = MsgBox("初期値を読み込んでもよろしいですか？", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2)
        If ans = MsgBoxResult.No Then
            Return
        End If

        ' Uses the same Shift-JIS encoding and the same parsing rules as the working file; only
        ' the folder differs.
        Dim sr As New StreamReader("Default\" & SettingFileName, Encoding.GetEncoding("Shift-JIS"))
        Dim stLine As String = sr.ReadLine
        Dim iniRecord() As String

        Try
            While IsNothing(stLine) = False
                iniRecord = stLine.Split(":"c)
                ' This Select must list the same keys and controls as the one in Load. A key
                ' handled in only one of them would load from one file but not the other.
                Select Case iniRecord(0)
                    Case "TaxRate"
                        TextBox_消費税率.Text = iniRecord(1)
                    Case "Fee1"
                        TextBox_諸費用1項目名.Text = iniRecord(1)
                    Case "Fee2"
                        TextBox_諸費用2項目名.Text = iniRecord(1)
                    Case "Fee3"
                        TextBox_諸費用3項目名.Text = iniRecord(1)
                    Case "Fee4"
                        TextBox_諸費用4項目名.Text = iniRecord(1)
                    Case "Fee5"
                        TextBox_諸費用5項目名.Text = iniRecord(1)
                    Case "Fee6"
                        TextBox_諸費用6項目名.Text = iniRecord(1)
                    Case "Fee7"
                        TextBox_諸費用7項目名.Text = iniRecord(1)
                    Case "Fee8"
                        TextBox_諸費用8項目名.Text = iniRecord(1)
                    Case "CarState01"
                        TextBox_車両状況01.Text = iniRecord(1)
                    Case "CarState02"
                        TextBox_車両状況02.Text = iniRecord(1)
                    Case "CarState03"
                        TextBox_車両状況03.Text = iniRecord(1)
                    Case "CarState04"
                        TextBox_車両状況04.Text = iniRecord(1)
                    Case "CarState05"
                        TextBox_車両状況05.Text = iniRecord(1)
                    Case "CarState06"
                        TextBox_車両状況06.Text = iniRecord(1)
                    Case "CarState07"
                        TextBox_車両状況07.Text = iniRecord(1)
                    Case "CarState08"
                        TextBox_車両状況08.Text = iniRecord(1)
                    Case "CarState09"
                        TextBox_車両状況09.Text = iniRecord(1)
                    Case "CarState10"
                        TextBox_車両状況10.Text = iniRecord(1)
                    Case "CarState11"
                        TextBox_車両状況11.Text = iniRecord(1)
                    Case "CarState12"
                        TextBox_車両状況12.Text = iniRecord(1)
                    Case "CarState13"
                        TextBox_車両状況13.Text = iniRecord(1)
                    Case "CarState14"
                        TextBox_車両状況14.Text = iniRecord(1)
                    Case "CarState15"
                        TextBox_車両状況15.Text = iniRecord(1)
                    Case "CarState16"
                        TextBox_車両状況16.Text = iniRecord(1)
                    Case "CarState17"
                        TextBox_車両状況17.Text = iniRecord(1)
                    Case "CarState18"
                        TextBox_車両状況18.Text = iniRecord(1)
                    Case "CarState19"
                        TextBox_車両状況19.Text = iniRecord(1)
                    Case "CarState20"
                        TextBox_車両状況20.Text = iniRecord(1)
                    Case "CustomerCategory01"
                        TextBox_顧客区分01.Text = iniRecord(1)
                    Case "CustomerCategory02"
                        TextBox_顧客区分02.Text = iniRecord(1)
                    Case "CustomerCategory03"
                        TextBox_顧客区分03.Text = iniRecord(1)
                    Case "CustomerCategory04"
                        TextBox_顧客区分04.Text = iniRecord(1)
                    Case "CustomerCategory05"
                        TextBox_顧客区分05.Text = iniRecord(1)
                    Case "CustomerCategory06"
                        TextBox_顧客区分06.Text = iniRecord(1)
                    Case "CustomerCategory07"
                        TextBox_顧客区分07.Text = iniRecord(1)
                    Case "CustomerCategory08"
                        TextBox_顧客区分08.Text = iniRecord(1)
                    Case "CustomerCategory09"
                        TextBox_顧客区分09.Text = iniRecord(1)
                    Case "CustomerCategory10"
                        TextBox_顧客区分10.Text = iniRecord(1)
                    Case "CustomerCategory11"
                        TextBox_顧客区分11.Text = iniRecord(1)
                    Case "CustomerCategory12"
                        TextBox_顧客区分12.Text = iniRecord(1)
                    Case "CustomerCategory13"
                        TextBox_顧客区分13.Text = iniRecord(1)
                    Case "CustomerCategory14"
                        TextBox_顧客区分14.Text = iniRecord(1)
                    Case "CustomerCategory15"
                        TextBox_顧客区分15.Text = iniRecord(1)
                    Case "CustomerCategory16"
                        TextBox_顧客区分16.Text = iniRecord(1)
                    Case "CustomerCategory17"
                        TextBox_顧客区分17.Text = iniRecord(1)
                    Case "CustomerCategory18"
                        TextBox_顧客区分18.Text = iniRecord(1)
                    Case "CustomerCategory19"
                        TextBox_顧客区分19.Text = iniRecord(1)
                    Case "CustomerCategory20"
                        TextBox_顧客区分20.Text = iniRecord(1)
                    Case "MaintenanceState01"
                        TextBox_修理状況01.Text = iniRecord(1)
                    Case "MaintenanceState02"
                        TextBox_修理状況02.Text = iniRecord(1)
                    Case "MaintenanceState03"
                        TextBox_修理状況03.Text = iniRecord(1)
                    Case "MaintenanceState04"
                        TextBox_修理状況04.Text = iniRecord(1)
                    Case "MaintenanceState05"
                        TextBox_修理状況05.Text = iniRecord(1)
                    Case "MaintenanceState06"
                        TextBox_修理状況06.Text = iniRecord(1)
                    Case "MaintenanceState07"
                        TextBox_修理状況07.Text = iniRecord(1)
                    Case "MaintenanceState08"
                        TextBox_修理状況08.Text = iniRecord(1)
                    Case "MaintenanceState09"
                        TextBox_修理状況09.Text = iniRecord(1)
                    Case "MaintenanceState10"
                        TextBox_修理状況10.Text = iniRecord(1)
                    Case "MaintenanceState11"
                        TextBox_修理状況11.Text = iniRecord(1)
                    Case "MaintenanceState12"
                        TextBox_修理状況12.Text = iniRecord(1)
                    Case "MaintenanceState13"
                        TextBox_修理状況13.Text = iniRecord(1)
                    Case "MaintenanceState14"
                        TextBox_修理状況14.Text = iniRecord(1)
                    Case "MaintenanceState15"
                        TextBox_修理状況15.Text = iniRecord(1)
                    Case "MaintenanceState16"
                        TextBox_修理状況16.Text = iniRecord(1)
                    Case "MaintenanceState17"
                        TextBox_修理状況17.Text = iniRecord(1)
                    Case "MaintenanceState18"
                        TextBox_修理状況18.Text = iniRecord(1)
                    Case "MaintenanceState19"
                        TextBox_修理状況19.Text = iniRecord(1)
                    Case "MaintenanceState20"
                        TextBox_修理状況20.Text = iniRecord(1)
                    Case "HtmlOutput"
                        If iniRecord(1) = "1" Then
                            CheckBox_HTML出力.Checked = True
                        Else
                            CheckBox_HTML出力.Checked = False

                        End If
                End Select

                stLine = sr.ReadLine
            End While

            sr.Close()
            ' Shown only after the whole defaults file has parsed without error, as a reminder
            ' that the values are not yet stored.
            MsgBox("初期値を反映する場合は保存して閉じてください。")

        Catch ex As Exception
            ' On a parse error, the controls hold a mix of the defaults read so far and the values
            ' that were there before.
            sr.Close()
            MsgBox("iniファイルの書式が正しくありません。")
        End Try

    End Sub

    ''' <summary>
    ''' A shared check for all the label text boxes refuses fifteen ASCII characters. The rate box
    ''' is not in this Handles list; it has its own numeric check below.
    ''' </summary>
    Private Sub TextBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_車両状況01.Validating, TextBox_車両状況02.Validating, TextBox_車両状況03.Validating, TextBox_車両状況04.Validating, TextBox_車両状況05.Validating, TextBox_車両状況06.Validating, TextBox_車両状況07.Validating, TextBox_車両状況08.Validating, TextBox_車両状況09.Validating, TextBox_車両状況10.Validating, TextBox_車両状況11.Validating, TextBox_車両状況12.Validating, TextBox_車両状況13.Validating, TextBox_車両状況14.Validating, TextBox_車両状況15.Validating, TextBox_車両状況16.Validating, TextBox_車両状況17.Validating, TextBox_車両状況18.Validating, TextBox_車両状況19.Validating, TextBox_車両状況20.Validating, TextBox_顧客区分01.Validating, TextBox_顧客区分02.Validating, TextBox_顧客区分03.Validating, TextBox_顧客区分04.Validating, TextBox_顧客区分05.Validating, TextBox_顧客区分06.Validating, TextBox_顧客区分07.Validating, TextBox_顧客区分08.Validating, TextBox_顧客区分09.Validating, TextBox_顧客区分10.Validating, TextBox_顧客区分11.Validating, TextBox_顧客区分12.Validating, TextBox_顧客区分13.Validating, TextBox_顧客区分14.Validating, TextBox_顧客区分15.Validating, TextBox_顧客区分16.Validating, TextBox_顧客区分17.Validating, TextBox_顧客区分18.Validating, TextBox_顧客区分19.Validating, TextBox_顧客区分20.Validating, TextBox_諸費用1項目名.Validating, TextBox_諸費用2項目名.Validating, TextBox_諸費用3項目名.Validating, TextBox_諸費用4項目名.Validating, TextBox_諸費用5項目名.Validating, TextBox_諸費用6項目名.Validating, TextBox_諸費用7項目名.Validating, TextBox_諸費用8項目名.Validating, TextBox_修理状況01.Validating, TextBox_修理状況02.Validating, TextBox_修理状況03.Validating, TextBox_修理状況04.Validating, TextBox_修理状況05.Validating, TextBox_修理状況06.Validating, TextBox_修理状況07.Validating, TextBox_修理状況08.Validating, TextBox_修理状況09.Validating, TextBox_修理状況10.Validating, TextBox_修理状況11.Validating, TextBox_修理状況12.Validating, TextBox_修理状況13.Validating, TextBox_修理状況14.Validating, TextBox_修理状況15.Validating, TextBox_修理状況16.Validating, TextBox_修理状況17.Validating, TextBox_修理状況18.Validating, TextBox_修理状況19.Validating, TextBox_修理状況20.Validating
        ' When focus is moving to a control whose CausesValidation is False, the check is skipped
        ' so that control can be used while this box holds text that would otherwise be refused.
        If ActiveControl.CausesValidation = False Then
            Return
        End If
        ' InStr returns the 1-based position of the first match, or 0 when absent, so each 0 <
        ' test means "contains". For "Car:New" the ':' is at position 4, so the first test is true
        ' and OrElse skips the rest. The literal """" is a single double-quote character. Refusing
        ' ':' keeps each saved line splitting into one key and one value.
        If 0 < InStr(sender.Text, ":") OrElse 0 < InStr(sender.Text, ";") OrElse 0 < InStr(sender.Text, "\") OrElse 0 < InStr(sender.Text, "/") OrElse 0 < InStr(sender.Text, "<") OrElse 0 < InStr(sender.Text, ">") OrElse 0 < InStr(sender.Text, "|") OrElse 0 < InStr(sender.Text, "%") OrElse 0 < InStr(sender.Text, "'") OrElse 0 < InStr(sender.Text, """") OrElse 0 < InStr(sender.Text, "*") OrElse 0 < InStr(sender.Text, "?") OrElse 0 < InStr(sender.Text, "[") OrElse 0 < InStr(sender.Text, "]") OrElse 0 < InStr(sender.Text, ",") Then
            MsgBox("半角「:」「;」「\」「/」「<」「>」「|」「%」「'」「""」「*」「?」「[」「]」「,」の文字は使用できません。", vbInformation)
            ' Cancelling the event keeps focus in the box; the text is left as typed for the user
            ' to correct.
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Accepts only whole numbers from 0 to 99 inclusive. Text that Integer.Parse rejects, such as
    ''' an empty box, "8.5" or "abc", throws and reaches the Catch, which shows the same message. So
    ''' both failure paths cancel the focus change, while "10" passes and "100" or "-1" fail the
    ''' range test.
    ''' </summary>
    Private Sub TextBox_Per_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox_消費税率.Validating
        If ActiveControl.CausesValidation = False Then
            Return
        End If
        Try
            ' Integer.Parse tolerates surrounding spaces and a leading sign. So " 8 " parses to 8
            ' and passes, while the box keeps the spaces, which Save then writes.
            Dim num As Integer = Integer.Parse(sender.Text)
            If num < 0 OrElse 99 < num Then
                MsgBox("0から99までのパーセンテージを入力して下さい。", vbInformation)
                e.Cancel = True
            End If
        Catch ex As Exception
            ' Values too large for Integer overflow and land here along with format errors, so
            ' "99999999999" gets the same message as an out-of-range number.
            MsgBox("0から99までのパーセンテージを入力して下さい。", vbInformation)
            e.Cancel = True
        End Try
    End Sub


End Class
