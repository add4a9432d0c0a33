' Runs the program's main window, starting with the steps at load. The load steps make sure the
' Data folder and its files exist, read the company registration from Regist.ini, and fall back to
' a registry value and an interactive registration chain when that file has no matching key. The
' resulting company details live in shared fields that the blank-form outputs and other windows
' read. Buttons open the list, detail and settings dialogs, back up Data and compact the Access
' database, reset or extend the template and postal code files, and clear the registration. The
' estimate, order and invoice buttons re-read Settings.ini on each click, then write either a
' resource HTML template with its placeholders filled or an Excel workbook built from an embedded
' template. All paths are relative to the current directory: Data holds the live files, and
' Default holds the copies used to create or reset them.
Imports System.IO
Imports Microsoft.Win32

Public Class Form_Main
    '-----------------------------------------------------------
    '各INIファイル名
    '-----------------------------------------------------------
    Private Const RegistFileName As String = "Regist.ini"
    ''' <summary>
    ''' Settings.ini is not read at startup. Each output button reopens it, so edits saved while the
    ''' program runs take effect on the next output.
    ''' </summary>
    Private Const SettingFileName As String = "Settings.ini"
    ''' <summary>
    ''' The Access database under Data. CheckIniFile checks for it at startup, and the backup button
    ''' compacts it, replacing the file under the same name.
    ''' </summary>
    Private Const MdbFileName As String = "販売管理.mdb"

    '-----------------------------------------------------------
    'Settings.iniからの読み込み項目
    '-----------------------------------------------------------
    Dim Str_Fee1 As String = ""                           '諸費用連絡
    ''' <summary>
    ''' Fee1 to Fee8 hold the text after the colon of the matching Settings.ini lines. These are
    ''' form fields, so a key missing from the file keeps whatever an earlier click stored, or the
    ''' empty initial value.
    ''' </summary>
    Dim Str_Fee2 As String = ""                           '諸費用連絡
    Dim Str_Fee3 As String = ""                           '諸費用連絡
    Dim Str_Fee4 As String = ""                           '諸費用連絡
    Dim Str_Fee5 As String = ""                           '諸費用連絡
    Dim Str_Fee6 As String = ""                           '諸費用連絡
    Dim Str_Fee7 As String = ""                           '諸費用連絡
    Dim Str_Fee8 As String = ""                           '諸費用連絡
    ''' <summary>
    ''' The tax rate is kept as text and written unchanged into templates and sheets; it is never
    ''' parsed as a number here.
    ''' </summary>
    Dim Str_TaxRate As String = ""
    ''' <summary>
    ''' Only the exact text 1 selects HTML output. The initial 0, or any other value such as 1
    ''' followed by a space, selects Excel.
    ''' </summary>
    Dim Str_HtmlOutput As String = "0"

    '-----------------------------------------------------------
    'Regist.iniからの読み込み項目
    '-----------------------------------------------------------
    ''' <summary>登録されている場合（正規キーによるアクティベーション）は、Trueが格納される。</summary>
    Public Shared RegistState As Boolean = False
    ''' <summary>登録されている会社名が格納される</summary>
    Public Shared CorpName As String = "ObroDorオート（試用版）"
    ''' <summary>登録されている郵便番号が格納される</summary>
    Public Shared CorpZipCode As String = "000-0000"
    ''' <summary>登録されている住所が格納される</summary>
    Public Shared CorpAddress As String = "東京都東京区東京町1-1-1"
    ''' <summary>登録されている電話番号が格納される</summary>
    Public Shared CorpTEL As String = "03-0000-0000"
    ''' <summary>登録されているFAX番号が格納される</summary>
    Public Shared CorpFAX As String = "03-0000-0000"


    ''' <summary>
    ''' Runs once when the window loads, and the order matters. The Data folder is prepared first,
    ''' then every required file is checked, so the Regist.ini reader below cannot hit a missing
    ''' file. Registration is resolved next, and only after that are the labels filled from the
    ''' shared company fields.
    ''' </summary>
    Private Sub Form_Main_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' ProductVersion comes from the running executable's version resource, so the title
        ' follows the build without a code change.
        Label_SoftwareName.Text = "かんたん自動車販売管理 Ver " + Process.GetCurrentProcess.MainModule.FileVersionInfo.ProductVersion

        ' These local copies start with trial values. They reach the shared fields only if the key
        ' read from Regist.ini matches, so a Regist.ini with company lines but a different key
        ' changes nothing.
        Dim RegistLicenseKey As String = "XXXXXXXX"

        Dim RegCorpName As String = "ObroDorオート（試用版）"             '会社名
        Dim RegCorpZipCode As String = "000-0000"                          '郵便番号
        Dim RegCorpAddress As String = "東京都東京区東京町1-1-1"           '住所
        Dim RegCorpTEL As String = "03-0000-0000"                          'TEL番号
        Dim RegCorpFAX As String = "03-0000-0000"                          'FAX番号

        Dim ln As String                                   '各メッセージ読み込み用（１行格納用）
        Dim str() As String

        '----------------------
        'Dataフォルダの存在チェックと無ければ初期DBのコピー
        '----------------------
        If IsNothing(Dir(CurDir() & "\Data", FileAttribute.Normal)) = False And Dir(CurDir() & "\Data", FileAttribute.Normal) = "" Then
            ' CreateDirectory does nothing when the folder already exists. File.Copy with True
            ' replaces any file of the same name in Data, so every file from Default is copied
            ' over whatever is there whenever this branch runs.
            System.IO.Directory.CreateDirectory(CurDir() & "\Data")
            ' GetFiles is not recursive, so only files directly inside Default are copied, not
            ' subfolders.
            For Each files As String In System.IO.Directory.GetFiles(CurDir() & "\Default")
                Dim outPath As String = System.IO.Path.Combine(CurDir() & "\Data", System.IO.Path.GetFileName(files))
                System.IO.File.Copy(files, outPath, True)
            Next
        End If

        '-----------------------------------------
        '存在しないファイルがないか確認してから開く
        '-----------------------------------------
        CheckIniFile(MdbFileName)
        ' Each call either returns with the file present in Data or ends the process. By the time
        ' the StreamReader below opens Data\Regist.ini, that file therefore exists.
        CheckIniFile(RegistFileName)
        CheckIniFile(SettingFileName)
        CheckIniFile("Maintenance.ini")
        CheckIniFile("CarTax.ini")
        CheckIniFile("Insurance.ini")
        CheckIniFile("WeightTax.ini")
        CheckIniFile("OtherCost.ini")
        ' ZipCode.csv is checked as well because the postal code buttons read and replace it in
        ' place.
        CheckIniFile("ZipCode.csv")

        '-----------------------------------------
        'レジストファイルを読み込みお店の情報をメモリに格納
        '-----------------------------------------
        Dim file As System.IO.StreamReader = New System.IO.StreamReader("Data\Regist.ini", System.Text.Encoding.GetEncoding("Shift-JIS"))
        '---------------------------------
        '読み込む(1行目)
        '---------------------------------
        ln = file.ReadLine()
        ' The relative path Data\Regist.ini resolves against the current directory, the same base
        ' CurDir gives above. The Shift-JIS encoding matches the one RegistLicense writes with.
        Try
            Do Until IsNothing(ln)
                ' The line is split on every colon, but only the first two pieces are used.
                ' CorpAddress:A:B yields CorpAddress, A and B, so the stored address becomes just
                ' A. A blank line yields a single empty piece that matches no case.
                str = ln.Split(":")
                ' Unknown keys are ignored, and a repeated key keeps its last value. A matching
                ' key with no colon has no second piece, so str(1) throws, the catch below shows
                ' the format message, and the values read before that line are kept.
                Select Case str(0)
                    Case "LicenseKey"
                        RegistLicenseKey = str(1)
                    Case "CorpName"
                        RegCorpName = str(1)
                    Case "CorpZipCode"
                        RegCorpZipCode = str(1)
                    Case "CorpAddress"
                        RegCorpAddress = str(1)
                    Case "CorpTEL"
                        RegCorpTEL = str(1)
                    Case "CorpFAX"
                        RegCorpFAX = str(1)
                End Select

                '読み込む(2行目以降)
                ln = file.ReadLine()
            Loop
            file.Close()
        Catch ex As Exception
            ' Loading continues after this message; the key check below still runs on whatever was
            ' read.
            MsgBox("iniファイルの書式が正しくありません。")
        End Try

        '-----------------------------------------
        'レジストKeyが一致したら、登録を最初にチェック、いったんレジストファイルからの情報を読み込む
        '-----------------------------------------
        If RegistLicenseKey = "LICENSE-KEY-PLACEHOLDER" Then
            ' Regist.ini holding the fixed key counts as registered. The company lines read above
            ' replace the trial defaults in the shared fields, and the clear-registration button
            ' becomes usable.
            RegistState = True
            Button_ClearLicense.Enabled = True   '既に登録されていれば解除ボタンをEnableする
            CorpName = RegCorpName
            CorpZipCode = RegCorpZipCode
            CorpAddress = RegCorpAddress
            CorpTEL = RegCorpTEL
            CorpFAX = RegCorpFAX
        Else 'レジストファイルで一致しない場合は、レジストリを確認
            ' Otherwise a machine-wide registry key is opened read-only (the False argument).
            Dim HKLMsubKey As Microsoft.Win32.RegistryKey = _
                Microsoft.Win32.Registry.LocalMachine.OpenSubKey( _
                    "SOFTWARE\MelteNix\KanJiHan", False)
            ' Nothing means the key does not exist, so the user goes to RegistLicense with an
            ' empty suggestion.
            If HKLMsubKey Is Nothing Then
                RegistLicense("")
            Else
                Dim RegistrationKey As String
                ' GetValue returns the text default when the LicenseKey value is missing. That
                ' text never equals the fixed key, so it leads to the empty-suggestion path.
                RegistrationKey = DirectCast(HKLMsubKey.GetValue("LicenseKey", "default"), String)
                If RegistrationKey = ("LICENSE-KEY-PLACEHOLDER") Then
                    HKLMsubKey.Close()
                    ' A matching registry value is passed in as the InputBox default, so the user
                    ' only confirms it and then enters the company details. RegistLicense writes
                    ' those details to Regist.ini, so later starts take the first branch above.
                    RegistLicense(RegistrationKey)
                Else
                    HKLMsubKey.Close()
                    RegistLicense("")
                End If
            End If
        End If

        ' The labels are filled after registration is settled. They show the trial defaults, the
        ' details from Regist.ini, or the details just entered in RegistLicense.
        Label_CorpName.Text = CorpName
        Label_ZipCode.Text = CorpZipCode
        Label_Address.Text = CorpAddress
        Label_TEL.Text = CorpTEL
        Label_FAX.Text = CorpFAX


    End Sub

    ''' <summary>
    ''' Makes sure Data holds the named file; it is also used for the database and the CSV, not only
    ''' for ini files. A missing file triggers a prompt whose default button is No. Yes copies the
    ''' same name from Default, and No ends the whole process with End, so a caller never continues
    ''' with the file absent.
    ''' </summary>
    Private Sub CheckIniFile(ByVal IniFile As String)
        Dim Msg As MsgBoxResult
        If My.Computer.FileSystem.FileExists(CurDir() & "\Data\" & IniFile) = False Then
            Msg = MsgBox("Dataフォルダに" & IniFile & "がありません。既定の設定を適用しますか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
            If Msg = MsgBoxResult.Yes Then
                File.Copy(CurDir() & "\Default\" & IniFile, CurDir() & "\Data\" & IniFile, True)
            Else
                End
            End If
        End If
    End Sub

    ''' <summary>
    ''' Walks the user through registration with a chain of InputBoxes: key, then company name,
    ''' postal code, address, TEL and FAX. InputBox returns an empty string both on Cancel and on OK
    ''' with nothing typed, so any empty answer stops the chain and falls back to trial mode. Each
    ''' trial path shows readme.txt and asks for agreement, ending the process on No. The complete
    ''' path asks to confirm the details and ends the process on No instead of falling back to
    ''' trial.
    ''' </summary>
    Private Sub RegistLicense(ByVal SgtLicenseKey As String)
        Dim _LicenseKey As String
        Dim _CorpName As String
        Dim _CorpZipCode As String
        Dim _CorpAddress As String
        Dim _CorpTEL As String
        Dim _CorpFAX As String

        ' SgtLicenseKey is only the pre-filled text; the caller passes either the registry value
        ' or an empty string.
        _LicenseKey = InputBox("ライセンスキーの入力をお願いします。" & vbCr & vbCr _
                               & "試用の場合はキャンセルを押してください。", "ライセンスキーの入力", SgtLicenseKey)

        ' Only an exact match continues. Any other text, including the empty result of Cancel,
        ' goes to the final Else.
        If _LicenseKey = "LICENSE-KEY-PLACEHOLDER" Then '入力されたキーが一致した場合

            _CorpName = InputBox("正規のライセンスキーが入力されました。" & vbCr _
                                 & "会社名を入力してください。" & vbCr _
                                 & "何も入力せずにOKを押した場合、登録がキャンセルされます。" & _
                                 " 匿名で使用したい場合でも何らかの文字を入れてください。", "会社名の入力")

            ' The nested Ifs form the chain. The Else at each depth handles a blank answer to that
            ' prompt, and all five of those Else blocks repeat the same trial-mode agreement
            ' steps.
            If _CorpName <> "" Then '会社名が入力された時
                _CorpZipCode = InputBox("郵便番号を入力してください。" & vbCr & vbCr _
                                 & "何も入力せずにOKを押した場合、登録がキャンセルされます。" & _
                                 " 匿名で使用したい場合でも何らかの文字を入れてください。", "郵便番号の入力")
                If _CorpZipCode <> "" Then '郵便番号が入力された時
                    _CorpAddress = InputBox("住所を入力してください。" & vbCr & vbCr _
                                 & "何も入力せずにOKを押した場合、登録がキャンセルされます。" & _
                                 " 匿名で使用したい場合でも何らかの文字を入れてください。", "住所の入力")

                    If _CorpAddress <> "" Then 'ここまでは入力された時

                        _CorpTEL = InputBox("電話番号を入力してください。" & vbCr & vbCr _
                                 & "何も入力せずにOKを押した場合、登録がキャンセルされます。" & _
                                 " 匿名で使用したい場合でも何らかの文字を入れてください。", "電話番号の入力")
                        If _CorpTEL <> "" Then

                            _CorpFAX = InputBox("FAX番号を入力してください。" & vbCr & vbCr _
                                    & "何も入力せずにOKを押した場合、登録がキャンセルされます。" & _
                                " 匿名で使用したい場合でも何らかの文字を入れてください。", "FAX番号の入力")

                            If _CorpFAX <> "" Then ' 全ての項目が埋まっていれば、設定内容を確認して、問題なければ登録する
                                ' readme.txt is opened before the confirmation, so the terms are
                                ' on screen while the user agrees to them.
                                OpenDocument("readme.txt")
                                Dim Msg As MsgBoxResult = MsgBox("利用規約に同意した上で、" & vbCr & _
                                                                    "この会社情報で登録してもよろしいですか？" & vbCr & _
                                                                    "いいえを押した場合は会社情報は登録されず、" & vbCr & _
                                                                    "ソフトウェアの使用を中止します。" & vbCr & vbCr & _
                                                                    "会社名：" & _CorpName & vbCr & _
                                                                    "郵便番号：" & _CorpZipCode & vbCr & _
                                                                    "住所：" & _CorpAddress & vbCr & _
                                                                    "TEL：" & _CorpTEL & vbCr & _
                                                                    "FAX：" & _CorpFAX, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
                                If Msg = MsgBoxResult.Yes Then '登録するを押した場合

                                    ' Overwrites Data\Regist.ini in Shift-JIS with one Key:Value
                                    ' line per field, using the key names Load reads. Load keeps
                                    ' only the text between the first and second colon, so an
                                    ' address typed as 1-2:3 is saved as CorpAddress:1-2:3 and
                                    ' read back as 1-2.
                                    Dim fs As New System.IO.StreamWriter("Data\" & RegistFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
                                    fs.WriteLine("LicenseKey:" & _LicenseKey)
                                    fs.WriteLine("CorpName:" & _CorpName)
                                    fs.WriteLine("CorpZipCode:" & _CorpZipCode)
                                    fs.WriteLine("CorpAddress:" & _CorpAddress)
                                    fs.WriteLine("CorpTEL:" & _CorpTEL)
                                    fs.WriteLine("CorpFAX:" & _CorpFAX)
                                    fs.Close()

                                    ' Mirrors the registered branch in Form_Main_Load, so this
                                    ' session acts as registered without a restart. The labels are
                                    ' set by Load after this method returns.
                                    RegistState = True
                                    Button_ClearLicense.Enabled = True   '既に登録されていれば解除ボタンをEnableする

                                    CorpName = _CorpName                                    '会社情報を初期設定
                                    CorpZipCode = _CorpZipCode
                                    CorpAddress = _CorpAddress
                                    CorpTEL = _CorpTEL
                                    CorpFAX = _CorpFAX

                                Else
                                    End
                                End If

                            Else '全ての登録がキャンセルされた場合
                                ' A blank FAX drops the registration with nothing written, and the
                                ' session continues on the trial values.
                                MsgBox("会社情報の登録がキャンセルされました。試用版として起動します。")
                                OpenDocument("readme.txt")
                                Dim Msg As MsgBoxResult = MsgBox("利用規約に同意ますか？" & vbCr _
                                                 & "いいえを押した場合はソフトウェアの使用を中止します。", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
                                ' Agreement is required even in trial mode; No ends the process at
                                ' once.
                                If Msg = MsgBoxResult.No Then '登録しないを押した場合
                                    End
                                End If
                            End If
                        Else '全ての登録がキャンセルされた場合
                            MsgBox("会社情報の登録がキャンセルされました。試用版として起動します。")
                            OpenDocument("readme.txt")
                            Dim Msg As MsgBoxResult = MsgBox("利用規約に同意ますか？" & vbCr _
                                             & "いいえを押した場合はソフトウェアの使用を中止します。", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
                            If Msg = MsgBoxResult.No Then '登録しないを押した場合
                                End
                            End If
                        End If

                    Else '全ての登録がキャンセルされた場合
                        MsgBox("会社情報の登録がキャンセルされました。試用版として起動します。")
                        OpenDocument("readme.txt")
                        Dim Msg As MsgBoxResult = MsgBox("利用規約に同意ますか？" & vbCr _
                                         & "いいえを押した場合はソフトウェアの使用を中止します。", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
                        If Msg = MsgBoxResult.No Then '登録しないを押した場合
                            End
                        End If
                    End If

                Else '全ての登録がキャンセルされた場合
                    MsgBox("会社情報の登録がキャンセルされました。試用版として起動します。")
                    OpenDocument("readme.txt")
                    Dim Msg As MsgBoxResult = MsgBox("利用規約に同意ますか？" & vbCr _
                                     & "いいえを押した場合はソフトウェアの使用を中止します。", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
                    If Msg = MsgBoxResult.No Then '登録しないを押した場合
                        End
                    End If
                End If
            Else '全ての登録がキャンセルされた場合
                ' Reached when the company name, the first prompt after a valid key, is left
                ' blank.
                MsgBox("会社情報の登録がキャンセルされました。試用版として起動します。")
                OpenDocument("readme.txt")
                Dim Msg As MsgBoxResult = MsgBox("利用規約に同意ますか？" & vbCr _
                                 & "いいえを押した場合はソフトウェアの使用を中止します。", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
                If Msg = MsgBoxResult.No Then '利用規約に同意しないの場合
                    End
                End If
            End If


        Else 'ライセンスキーが一致しない時もしくは、キャンセルされた時
            ' Reached for a wrong key or Cancel. Nothing is written, so Regist.ini still lacks the
            ' key and the next start goes through the registry check and this dialog again.
            MsgBox("ライセンスキーが間違っているか、キャンセルが押されました。" & vbCr & "試用版として起動します。")
            OpenDocument("readme.txt")
            Dim Msg As MsgBoxResult = MsgBox("利用規約に同意ますか？" & vbCr _
                             & "いいえを押した場合はソフトウェアの使用を中止します。", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
            If Msg = MsgBoxResult.No Then '登録しないを押した場合
                End
            End If
        End If


    End Sub


    ''' <summary>
    ''' The dialog is modal with this form as owner. ShowInTaskbar is set to False on every dialog
    ''' this form opens.
    ''' </summary>
    Private Sub Button_Open_CarList_Click(sender As System.Object, e As System.EventArgs) Handles Button_Open_CarList.Click
        Dim f As Form = New Form_CarList()
        f.ShowInTaskbar = False
        f.ShowDialog(Me)
        ' Disposed once closed, for the reason given in Form_CarDetail.ShowDialog.
        f.Dispose()
    End Sub

    Private Sub Button_NewCar_Click(sender As System.Object, e As System.EventArgs) Handles Button_NewCar.Click
        Dim f As Form_CarDetail = New Form_CarDetail()
        f.ShowInTaskbar = False
        ' The two New arguments go to Form_CarDetail's own ShowDialog overload.
        f.ShowDialog(Me, "New", "New")
    End Sub

    Private Sub Button_Open_CustomerList_Click(sender As System.Object, e As System.EventArgs) Handles Button_Open_CustomerList.Click
        Dim f As Form_CustomerList = New Form_CustomerList()
        f.ShowInTaskbar = False
        ' Form_CustomerList gets Top through its own ShowDialog overload; Form_CustomerDetail
        ' below takes a third argument, New_Top.
        f.ShowDialog(Me, "Top")
    End Sub


    Private Sub Button_NewCustomer_Click(sender As System.Object, e As System.EventArgs) Handles Button_NewCustomer.Click
        Dim f As Form_CustomerDetail = New Form_CustomerDetail()
        f.ShowInTaskbar = False
        f.ShowDialog(Me, "New", "New", "New_Top")
    End Sub

    Private Sub Button_MaintenanceList_Click(sender As System.Object, e As System.EventArgs) Handles Button_MaintenanceList.Click
        Dim f As Form = New Form_MaintenanceList()
        f.ShowInTaskbar = False
        f.ShowDialog(Me)
        ' Disposed once closed, for the reason given in Form_CarDetail.ShowDialog.
        f.Dispose()
    End Sub

    Private Sub Button_NewMaintenance_Click(sender As System.Object, e As System.EventArgs) Handles Button_NewMaintenance.Click
        Dim f As Form_MaintenanceDetail = New Form_MaintenanceDetail()
        f.ShowInTaskbar = False
        ' Form_MaintenanceDetail's overload takes a string and a number; this button passes Temp
        ' and 0.
        f.ShowDialog(Me, "Temp", 0)
    End Sub

    ''' <summary>
    ''' Copies Data into a new timestamped folder and then compacts the database. The copy comes
    ''' first so that, if compacting fails part way, the message can point the user to an intact
    ''' backup. If the copy itself fails, the outer catch skips compacting entirely.
    ''' </summary>
    Private Sub Button_Dataフォルダのバックアップ_Click(sender As System.Object, e As System.EventArgs) Handles Button_Dataフォルダのバックアップ.Click

        Dim fbd As New FolderBrowserDialog()

        fbd.Description = "Dataフォルダ内のデータベースを含む全ての設定ファイルをバックアップした後、" & vbCr _
                    & "データベースを最適化します。よろしいですか？" & vbCr _
                    & "よろしければバックアップ先を指定して「OK」を押してください。"

        ' Cancel in the folder dialog skips both the backup and the compacting.
        If fbd.ShowDialog(Me) = DialogResult.OK Then
            Try
                ' The suffix is year.month.day.hour.minute.second with a four-digit year and
                ' two-digit parts, so folder names sort by time. Two backups collide only within
                ' the same second; CreateDirectory then reuses the folder, and File.Copy with True
                ' overwrites the earlier copy.
                Dim dirName = fbd.SelectedPath & "\バックアップData_" & Now().ToString("yyyy.MM.dd.HH.mm.ss")
                Directory.CreateDirectory(dirName)

                ' Only files directly inside Data are copied; subfolders are not.
                For Each files As String In System.IO.Directory.GetFiles(CurDir() & "\Data")
                    Dim outPath As String = System.IO.Path.Combine(dirName, System.IO.Path.GetFileName(files))
                    System.IO.File.Copy(files, outPath, True)
                Next

                '-----------------------------------------------------------------------------------------
                'データベースを最適化する
                '-----------------------------------------------------------------------------------------
                Try

                    Dim MDB_Source As String
                    Dim MDB_Temporary As String
                    Dim db As JRO.JetEngine
                    Dim SourceProvider As String
                    Dim TemporaryProvider As String

                    MDB_Source = CurDir() & "\Data\" & MdbFileName
                    MDB_Temporary = CurDir() & "\Data\Temp.mdb"

                    db = New JRO.JetEngine
                    SourceProvider = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & MDB_Source
                    TemporaryProvider = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & MDB_Temporary
                    ' CompactDatabase writes the compacted database to a second file rather than
                    ' in place, so the result goes to Temp.mdb in Data.
                    db.CompactDatabase(SourceProvider, TemporaryProvider)
                    ' Delete then Move swaps the compacted copy in under the original name.
                    ' Between the two steps the database exists only as Temp.mdb, which is why the
                    ' error message sends the user to the backup.
                    File.Delete(MDB_Source)
                    File.Move(MDB_Temporary, MDB_Source)

                    MsgBox("Dataフォルダのバックアップとデータベースの最適化が完了しました。" & vbCr _
                    & "Dataフォルダは以下のフォルダ名でバックアップされています。" & vbCr _
                    & vbCr & dirName)


                Catch ex As Exception

                    ' Reached when compacting fails after the copy succeeded; dirName is shown so
                    ' the user can find the backup to restore.
                    MsgBox("Dataフォルダのバックアップは完了しましたが、データベースの最適化でエラーが発生しました。" & vbCr _
                    & "Dataフォルダは以下のフォルダ名でバックアップされています。" & vbCr _
                    & vbCr & dirName & vbCr _
                    & vbCr & "エラーが発生する前のデータベースファイルはバックアップされたDataフォルダにありますので、" & vbCr _
                    & "バックアップされたDataフォルダを復元してください。")
                End Try

            Catch ex As Exception
                MsgBox("Dataフォルダのバックアップでエラーが発生しましたので、" & vbCr _
                        & "データベースの最適化は行われませんでした。")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Reads Settings.ini afresh on every click, so changes saved by the settings dialogs apply at
    ''' once. HtmlOutput then picks HTML or Excel.
    ''' </summary>
    Private Sub Button_見積書ファイル出力_Click(sender As System.Object, e As System.EventArgs) Handles Button_見積書ファイル出力.Click
        Dim ln As String                                   '各メッセージ読み込み用（１行格納用）
        Dim str() As String

        '---------------------------------
        '個別に設定を読み込む
        '---------------------------------

        Dim file As System.IO.StreamReader = New System.IO.StreamReader("Data\" & SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))

        '---------------------------------
        '読み込む(1行目)
        '---------------------------------
        ln = file.ReadLine()

        ' Uses the same colon-split parsing as Form_Main_Load: only the text between the first and
        ' second colon is kept, and unknown keys are skipped.
        Do Until IsNothing(ln)
            str = ln.Split(":")
            Select Case str(0)
                Case "Fee1"
                    Str_Fee1 = str(1)
                Case "Fee2"
                    Str_Fee2 = str(1)
                Case "Fee3"
                    Str_Fee3 = str(1)
                Case "Fee4"
                    Str_Fee4 = str(1)
                Case "Fee5"
                    Str_Fee5 = str(1)
                Case "Fee6"
                    Str_Fee6 = str(1)
                Case "Fee7"
                    Str_Fee7 = str(1)
                Case "Fee8"
                    Str_Fee8 = str(1)
                Case "TaxRate"
                    Str_TaxRate = str(1)
                Case "HtmlOutput"
                    Str_HtmlOutput = str(1)

            End Select

            '読み込む(2行目以降)
            ln = file.ReadLine()
        Loop
        file.Close()

        ' HTML fills a resource template; any other setting goes through Excel automation.
        If Str_HtmlOutput = "1" Then
            出力_HTML("見積書")
        Else
            見積書出力_EXCEL()
        End If

    End Sub

    Private Sub Button_注文書ファイル出力_Click(sender As System.Object, e As System.EventArgs) Handles Button_注文書ファイル出力.Click
        Dim ln As String                                   '各メッセージ読み込み用（１行格納用）
        Dim str() As String

        '---------------------------------
        '個別に設定を読み込む
        '---------------------------------

        Dim file As System.IO.StreamReader = New System.IO.StreamReader("Data\" & SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
        '---------------------------------
        '読み込む(1行目)
        '---------------------------------
        ln = file.ReadLine()

        Do Until IsNothing(ln)
            str = ln.Split(":")
            Select Case str(0)
                Case "Fee1"
                    Str_Fee1 = str(1)
                Case "Fee2"
                    Str_Fee2 = str(1)
                Case "Fee3"
                    Str_Fee3 = str(1)
                Case "Fee4"
                    Str_Fee4 = str(1)
                Case "Fee5"
                    Str_Fee5 = str(1)
                Case "Fee6"
                    Str_Fee6 = str(1)
                Case "Fee7"
                    Str_Fee7 = str(1)
                Case "Fee8"
                    Str_Fee8 = str(1)
                Case "TaxRate"
                    Str_TaxRate = str(1)
                Case "HtmlOutput"
                    Str_HtmlOutput = str(1)

            End Select

            '読み込む(2行目以降)
            ln = file.ReadLine()
        Loop
        file.Close()

        ' 出力_HTML picks the order template for any Mode other than 見積書, so this value only needs
        ' to differ from that.
        If Str_HtmlOutput = "1" Then
            出力_HTML("注文書")
        Else
            注文書出力_EXCEL()
        End If


    End Sub

    ''' <summary>
    ''' Builds a blank form for filling in by hand. The template from resources holds #name#
    ''' placeholders. Vehicle and amount fields are replaced with empty strings, and only the tax
    ''' rate, the eight fee labels and the company details are filled in. Any placeholder not listed
    ''' here stays in the output as literal text.
    ''' </summary>
    Private Sub 出力_HTML(ByVal Mode As String) '見積書と注文書の出力
        Dim html As String = ""
        If Mode = "見積書" Then
            html = My.Resources.雛形_見積書
        Else
            html = My.Resources.雛形_注文書
        End If

        ' Replace substitutes every occurrence, so a placeholder used twice in the template is
        ' filled in both places.
        html = html.Replace("#車名#", "")                            '車名
        html = html.Replace("#色#", "")                                 '色
        html = html.Replace("#年式#", "")                                 '年式
        html = html.Replace("#型式#", "")                                '型式
        html = html.Replace("#車体番号#", "")                                    '車体番号
        html = html.Replace("#走行距離#", "")                                    '走行距離
        html = html.Replace("#車検有効期限#", "")                                '車検有効期限
        ' Str_TaxRate and Str_Fee1 to Str_Fee8 must already be loaded; both click handlers read
        ' Settings.ini just before calling this method.
        html = html.Replace("#消費税率#", Str_TaxRate)                         '消費税率
        html = html.Replace("#車体価格#", "")                                '車体価格
        html = html.Replace("#付属価格#", "")                                '付属価格
        html = html.Replace("#諸費用1#", Str_Fee1)                          '諸費用連絡
        html = html.Replace("#諸金額1#", "")                                     '諸金額
        html = html.Replace("#諸費用2#", Str_Fee2)                          '諸費用連絡
        html = html.Replace("#諸金額2#", "")                                     '諸金額
        html = html.Replace("#諸費用3#", Str_Fee3)                          '諸費用連絡
        html = html.Replace("#諸金額3#", "")                                     '諸金額
        html = html.Replace("#諸費用4#", Str_Fee4)                          '諸費用連絡
        html = html.Replace("#諸金額4#", "")                                     '諸金額
        html = html.Replace("#諸費用5#", Str_Fee5)                          '諸費用連絡
        html = html.Replace("#諸金額5#", "")                                     '諸金額
        html = html.Replace("#諸費用6#", Str_Fee6)                          '諸費用連絡
        html = html.Replace("#諸金額6#", "")                                     '諸金額
        html = html.Replace("#諸費用7#", Str_Fee7)                          '諸費用連絡
        html = html.Replace("#諸金額7#", "")                                     '諸金額
        html = html.Replace("#諸費用8#", Str_Fee8)                          '諸費用連絡
        html = html.Replace("#諸金額8#", "")                                     '諸金額
        html = html.Replace("#自動車税#", "")                                    '自動車税
        html = html.Replace("#重量税#", "")                                      '重量税
        html = html.Replace("#自賠責保険料#", "")                                '自賠責保険料
        html = html.Replace("#取得税#", "")                                      '取得税
        html = html.Replace("#リサイクル料#", "")                                'リサイクル料
        html = html.Replace("#検査登録代#", "")                                  '検査登録代
        html = html.Replace("#車庫証紙代#", "")                                  '車庫証紙代
        html = html.Replace("#ナンバー代#", "")                                  'ナンバー代
        html = html.Replace("#他法定費用#", "")                                  '他法定費用
        html = html.Replace("#予備法定費用#", "")                                '予備法定費用
        html = html.Replace("#割引#", "")                                        '値引き
        ' Company details come from the shared fields, so an unregistered session prints the trial
        ' defaults.
        html = html.Replace("#郵便番号#", CorpZipCode)                          '郵便番号
        html = html.Replace("#住所#", CorpAddress)                          '住所
        html = html.Replace("#社名#", CorpName)                          '社名
        html = html.Replace("#TEL#", CorpTEL)                          '電話番号
        html = html.Replace("#FAX#", CorpFAX)                          'ファックス番号

        html = html.Replace("#車体消費税#", "")                                  '車体消費税
        html = html.Replace("#付属消費税#", "")                                  '付属消費税   
        html = html.Replace("#車両付属小計#", "")                                '車両付属小計
        html = html.Replace("#車付属消費税#", "")                                '車付属消費税
        html = html.Replace("#諸費用小計#", "")                                  '諸費用小計
        html = html.Replace("#諸費用消費税#", "")                                '諸費用消費税
        html = html.Replace("#法定費用小計#", "")                                '法定費用小計
        html = html.Replace("#税抜合計#", "")                                    '税抜合計
        html = html.Replace("#消費税合計#", "")                                  '消費税合計
        ' This slot gets five full-width spaces instead of an empty string, which keeps blank room
        ' in the printed form.
        html = html.Replace("#割引税引#", "　　　　　")                          '割引税引
        html = html.Replace("#下取車価格#", "")                                  '下取車価格
        html = html.Replace("#支払総額#", "")                                    '支払総額

        Try

            ' The suggested name is built from Mode, so the estimate opens as 【手書用見積書】.htm on the
            ' desktop; OverwritePrompt asks before replacing an existing file.
            Dim sfDlg As New SaveFileDialog()
            sfDlg.FileName = "【手書用" & Mode & "】.htm"

            sfDlg.InitialDirectory = System.Environment.GetFolderPath( _
                Environment.SpecialFolder.DesktopDirectory)

            sfDlg.Filter = "Webページ (*.htm)|*.htm|すべてのファイル(*.*)|*.*"

            sfDlg.Title = "保存先のファイルを選択してください"

            sfDlg.RestoreDirectory = True

            sfDlg.OverwritePrompt = True

            sfDlg.CheckPathExists = True

            If sfDlg.ShowDialog() = DialogResult.OK Then
                ' False replaces the chosen file rather than appending to it; the text is written
                ' as Shift_JIS.
                Dim fs As New System.IO.StreamWriter(sfDlg.FileName, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                fs.Write(html)
                fs.Close()
            End If

        Catch ex As Exception
            ' Any failure while creating the dialog or writing the file ends up here. Cancel in
            ' the dialog writes nothing and shows no message.
            MsgBox("ファイルを保存できませんでした。")

        End Try

    End Sub

    ''' <summary>
    ''' Fills an Excel workbook through late-bound COM automation; the objects are typed As Object,
    ''' so no Excel reference is needed at build time. CreateObject throws when Excel is not
    ''' registered, which lands in the outer catch. That catch also receives any other error raised
    ''' before the inner Try.
    ''' </summary>
    Private Sub 見積書出力_EXCEL()
        Try


            Dim ObjXls As Object
            Dim ObjBook As Object
            Dim WSht As Object
            ObjXls = Nothing
            ObjBook = Nothing
            WSht = Nothing
            ObjXls = CreateObject("Excel.Application")

            Dim xlsTempName As String
            ' Workbooks.Add needs a path, so the embedded template bytes are written to a fresh
            ' temp file. Add creates a new unsaved workbook from that file, after which the temp
            ' file is no longer needed and is deleted.
            xlsTempName = Path.GetTempFileName()
            System.IO.File.WriteAllBytes(xlsTempName, My.Resources.雛形_見積書EXCEL)

            ObjBook = ObjXls.Workbooks.Add(xlsTempName)
            System.IO.File.Delete(xlsTempName)

            ' Worksheets(1) is the first sheet by position.
            WSht = ObjBook.Worksheets(1)


            ' Cells(row, column) is one-based, so (3, 2) is B3, and the fee labels go to B7
            ' through B14.
            WSht.Cells(3, 2) = Str_TaxRate
            WSht.Cells(7, 2) = Str_Fee1                          '諸費用連絡
            WSht.Cells(8, 2) = Str_Fee2                          '諸費用連絡
            WSht.Cells(9, 2) = Str_Fee3                          '諸費用連絡
            WSht.Cells(10, 2) = Str_Fee4                          '諸費用連絡
            WSht.Cells(11, 2) = Str_Fee5                          '諸費用連絡
            WSht.Cells(12, 2) = Str_Fee6                          '諸費用連絡
            WSht.Cells(13, 2) = Str_Fee7                          '諸費用連絡
            WSht.Cells(14, 2) = Str_Fee8                          '諸費用連絡

            ' A34 gets one footer line. With the trial values it reads 〒000-0000 東京都東京区東京町1-1-1
            ' TEL：03-0000-0000／FAX：03-0000-0000, then a space and the company name.
            WSht.Cells(34, 1) = "〒" & CorpZipCode & " " & CorpAddress & _
                                            " TEL：" & CorpTEL & "／FAX：" & CorpFAX & " " & CorpName

            Try
                Dim sfDlg As New SaveFileDialog()
                sfDlg.FileName = "【手書用見積書】.xls"
                sfDlg.InitialDirectory = System.Environment.GetFolderPath( _
                  Environment.SpecialFolder.DesktopDirectory)
                sfDlg.Filter = "Microsoft Excel ブック (*.xls)|*.xls|すべてのファイル(*.*)|*.*"
                sfDlg.Title = "保存先のファイルを選択してください"
                sfDlg.RestoreDirectory = True
                sfDlg.OverwritePrompt = True
                sfDlg.CheckPathExists = True

                If sfDlg.ShowDialog() = DialogResult.OK Then
                    ' Close(False) discards the in-memory book without a save prompt. Every path,
                    ' including Cancel and the catch, closes the book and tells Excel to quit.
                    ObjBook.SaveAs(sfDlg.FileName)
                    ObjBook.Close(False)
                    ObjXls.Quit()
                Else
                    ObjBook.Close(False)
                    ObjXls.Quit()
                End If

            Catch ex As Exception
                ObjBook.Close(False)
                ObjXls.Quit()
                MsgBox("ファイルを保存できませんでした。")

            End Try

        Catch ex As Exception

            MsgBox("Microsoft Excelがインストールされていないため機能しません。")

        End Try


    End Sub

    ''' <summary>
    ''' Same steps as the estimate workbook, with a different embedded template and cell layout. The
    ''' company lines go to B5, B6 and B8, the tax rate to B10, and the fee labels to B15 through
    ''' B22.
    ''' </summary>
    Private Sub 注文書出力_EXCEL()


        Try

            Dim ObjXls As Object
            Dim ObjBook As Object
            Dim WSht As Object
            ObjXls = Nothing
            ObjBook = Nothing
            WSht = Nothing
            ObjXls = CreateObject("Excel.Application")

            Dim xlsTempName As String
            xlsTempName = Path.GetTempFileName()
            System.IO.File.WriteAllBytes(xlsTempName, My.Resources.雛形_注文書EXCEL)

            ObjBook = ObjXls.Workbooks.Add(xlsTempName)
            System.IO.File.Delete(xlsTempName)
            WSht = ObjBook.Worksheets(1)

            WSht.Cells(5, 2) = "〒" & CorpZipCode & " " & CorpAddress
            WSht.Cells(6, 2) = CorpName
            WSht.Cells(8, 2) = "TEL：" & CorpTEL & "／FAX：" & CorpFAX
            WSht.Cells(10, 2) = Str_TaxRate
            WSht.Cells(15, 2) = Str_Fee1                          '諸費用連絡
            WSht.Cells(16, 2) = Str_Fee2                          '諸費用連絡
            WSht.Cells(17, 2) = Str_Fee3                          '諸費用連絡
            WSht.Cells(18, 2) = Str_Fee4                          '諸費用連絡
            WSht.Cells(19, 2) = Str_Fee5                          '諸費用連絡
            WSht.Cells(20, 2) = Str_Fee6                          '諸費用連絡
            WSht.Cells(21, 2) = Str_Fee7                          '諸費用連絡
            WSht.Cells(22, 2) = Str_Fee8                          '諸費用連絡


            Try
                Dim sfDlg As New SaveFileDialog()
                sfDlg.FileName = "【手書用注文書】.xls"
                sfDlg.InitialDirectory = System.Environment.GetFolderPath( _
                  Environment.SpecialFolder.DesktopDirectory)
                sfDlg.Filter = "Microsoft Excel ブック (*.xls)|*.xls|すべてのファイル(*.*)|*.*"
                sfDlg.Title = "保存先のファイルを選択してください"
                sfDlg.RestoreDirectory = True
                sfDlg.OverwritePrompt = True
                sfDlg.CheckPathExists = True

                If sfDlg.ShowDialog() = DialogResult.OK Then
                    ObjBook.SaveAs(sfDlg.FileName)
                    ObjBook.Close(False)
                    ObjXls.Quit()
                Else
                    ObjBook.Close(False)
                    ObjXls.Quit()
                End If

            Catch ex As Exception
                ObjBook.Close(False)
                ObjXls.Quit()
                MsgBox("ファイルを保存できませんでした。")

            End Try

        Catch ex As Exception

            MsgBox("Microsoft Excelがインストールされていないため機能しません。")

        End Try

    End Sub

    ''' <summary>
    ''' Only HtmlOutput and TaxRate are read here; the invoice outputs do not use the fee fields.
    ''' </summary>
    Private Sub Button_請求書ファイル出力_Click(sender As System.Object, e As System.EventArgs) Handles Button_請求書ファイル出力.Click
        Dim ln As String                                   '各メッセージ読み込み用（１行格納用）
        Dim str() As String

        '---------------------------------
        '個別に設定を読み込む
        '---------------------------------

        Dim file As System.IO.StreamReader = New System.IO.StreamReader("Data\" & SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
        '---------------------------------
        '読み込む(1行目)
        '---------------------------------
        ln = file.ReadLine()

        Do Until IsNothing(ln)
            str = ln.Split(":")
            Select Case str(0)
                Case "HtmlOutput"                                          '出力方式がHTMLかどうか
                    Str_HtmlOutput = str(1)
                Case "TaxRate"
                    Str_TaxRate = str(1)
            End Select

            '読み込む(2行目以降)
            ln = file.ReadLine()
        Loop
        file.Close()

        If Str_HtmlOutput = "1" Then
            請求書出力_HTML()
        Else
            請求書出力_EXCEL()
        End If

    End Sub

    ''' <summary>
    ''' Builds a blank invoice from its HTML template. The reception and completion dates get
    ''' date-shaped blanks, the company details and tax rate are filled in, and every other listed
    ''' placeholder is emptied.
    ''' </summary>
    Private Sub 請求書出力_HTML() '請求書の出力
        Dim html As String = My.Resources.雛形_請求書

        ' The full-width spaces before each slash leave room to write the year, month and day by
        ' hand.
        html = html.Replace("#受付日#", "　　　　/　　/")                               '受付日
        html = html.Replace("#完了日#", "　　　　/　　/")                               '完了日
        html = html.Replace("#社名#", CorpName)                                         '個人設定（会社名）
        html = html.Replace("#会社住所#", CorpAddress)
        html = html.Replace("#会社TEL#", CorpTEL)
        html = html.Replace("#会社FAX#", CorpFAX)

        html = html.Replace("#売先#", "")                                       '売先
        html = html.Replace("#売先住所#", "")                               '売先住所
        html = html.Replace("#売先電話番号#", "")                          '売先電話番号
        html = html.Replace("#売先携帯電話#", "")                          '売先携帯電話
        html = html.Replace("#車名#", "")                                   '車名
        html = html.Replace("#売上時登録番号#", "")                                '売上時登録番号
        html = html.Replace("#年式#", "")                                   '年式
        html = html.Replace("#型式#", "")                                   '型式
        html = html.Replace("#消費税率#", Str_TaxRate)

        ' Clears twenty rows of five placeholders each. The closing # keeps the names distinct, so
        ' the pass with i = 1 replaces #項目1# without touching #項目10# through #項目19#.
        For i = 1 To 20 '見積項目表データ1
            html = html.Replace("#項目" & i & "#", "")                                   '項目
            html = html.Replace("#単価" & i & "#", "")                                   '単価
            html = html.Replace("#数量" & i & "#", "")                                   '数量
            html = html.Replace("#部品代" & i & "#", "")                                 '部品代
            html = html.Replace("#工賃" & i & "#", "")                                   '工賃
        Next


        html = html.Replace("#部品小計#", "")
        html = html.Replace("#工賃小計#", "")
        html = html.Replace("#合計#", "")
        html = html.Replace("#消費税#", "")
        html = html.Replace("#自賠責#", "")
        html = html.Replace("#重量税#", "")
        html = html.Replace("#証紙印紙#", "")
        html = html.Replace("#リサイクル#", "")
        html = html.Replace("#他法定費用#", "")
        html = html.Replace("#支払総額#", "")
        html = html.Replace("#コメント#", "")
        Try

            Dim sfDlg As New SaveFileDialog()
            ' A fixed suggested name, unlike 出力_HTML, which builds its name from Mode.
            sfDlg.FileName = "【手書用請求書】.htm"

            sfDlg.InitialDirectory = System.Environment.GetFolderPath( _
                Environment.SpecialFolder.DesktopDirectory)

            sfDlg.Filter = "Webページ (*.htm)|*.htm|すべてのファイル(*.*)|*.*"

            sfDlg.Title = "保存先のファイルを選択してください"

            sfDlg.RestoreDirectory = True

            sfDlg.OverwritePrompt = True

            sfDlg.CheckPathExists = True

            If sfDlg.ShowDialog() = DialogResult.OK Then
                Dim fs As New System.IO.StreamWriter(sfDlg.FileName, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                fs.Write(html)
                fs.Close()
            End If

        Catch ex As Exception
            MsgBox("ファイルを保存できませんでした。")

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same automation pattern as the other Excel outputs, with the company details in
    ''' column D, rows 2 to 5.
    ''' </summary>
    Private Sub 請求書出力_EXCEL()


        Try

            Dim ObjXls As Object
            Dim ObjBook As Object
            Dim WSht As Object
            ObjXls = Nothing
            ObjBook = Nothing
            WSht = Nothing
            ObjXls = CreateObject("Excel.Application")

            ' Starts empty, so a Settings.ini without a TaxRate line leaves the cell blank.
            Dim TaxRate As String = ""

            ' The tax rate is read from Settings.ini again here into TaxRate and written to A10.
            ' This sheet does not use Str_TaxRate.
            Dim _file As System.IO.StreamReader = New System.IO.StreamReader("Data\" & SettingFileName, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Dim _ln As String = _file.ReadLine()
            Dim _str() As String
            Do Until IsNothing(_ln)
                _str = _ln.Split(":")
                Select Case _str(0)
                    Case "TaxRate"
                        TaxRate = _str(1)
                End Select
                _ln = _file.ReadLine()
            Loop
            _file.Close()

            Dim xlsTempName As String
            xlsTempName = Path.GetTempFileName()
            System.IO.File.WriteAllBytes(xlsTempName, My.Resources.雛形_請求書EXCEL)

            ObjBook = ObjXls.Workbooks.Add(xlsTempName)
            System.IO.File.Delete(xlsTempName)
            WSht = ObjBook.Worksheets(1)
            WSht.Cells(2, 4) = CorpName
            WSht.Cells(3, 4) = CorpAddress
            WSht.Cells(4, 4) = " TEL：" & CorpTEL
            WSht.Cells(5, 4) = " FAX：" & CorpFAX
            WSht.Cells(10, 1) = TaxRate

            Try
                Dim sfDlg As New SaveFileDialog()
                ' Unlike the other two Excel outputs, this suggested name carries no .xls
                ' extension.
                sfDlg.FileName = "【手書用請求書】"
                sfDlg.InitialDirectory = System.Environment.GetFolderPath( _
                  Environment.SpecialFolder.DesktopDirectory)
                sfDlg.Filter = "Microsoft Excel ブック (*.xls)|*.xls|すべてのファイル(*.*)|*.*"
                sfDlg.Title = "保存先のファイルを選択してください"
                sfDlg.RestoreDirectory = True
                sfDlg.OverwritePrompt = True
                sfDlg.CheckPathExists = True

                If sfDlg.ShowDialog() = DialogResult.OK Then
                    ObjBook.SaveAs(sfDlg.FileName)
                    ObjBook.Close(False)
                    ObjXls.Quit()
                Else
                    ObjBook.Close(False)
                    ObjXls.Quit()
                End If

            Catch ex As Exception
                ObjBook.Close(False)
                ObjXls.Quit()
                MsgBox("ファイルを保存できませんでした。")

            End Try

        Catch ex As Exception

            MsgBox("Microsoft Excelがインストールされていないため機能しません。")

        End Try

    End Sub

    Private Sub Button_Config_Basic_Click(sender As System.Object, e As System.EventArgs) Handles Button_Config_Basic.Click
        Dim af As Form = New Form_Config_Basic()
        af.ShowInTaskbar = False
        af.ShowDialog(Me)
        ' Disposed once closed, for the reason given in Form_CarDetail.ShowDialog.
        af.Dispose()
    End Sub

    ''' <summary>
    ''' Form_Config_Tax is one form reused for four settings screens. The string passed to its
    ''' ShowDialog overload chooses which: 自動車税設定 here, and 自賠責保険料設定, 重量税設定 and 諸費用設定 below.
    ''' </summary>
    Private Sub Button_Config_Tax_Car_Click(sender As System.Object, e As System.EventArgs) Handles Button_Config_Tax_Car.Click
        Dim ac As Form_Config_Tax = New Form_Config_Tax()
        ac.ShowInTaskbar = False
        ac.ShowDialog(Me, "自動車税設定")
    End Sub

    Private Sub Button_Config_Tax_Insurance_Click(sender As System.Object, e As System.EventArgs) Handles Button_Config_Tax_Insurance.Click
        Dim ai As Form_Config_Tax = New Form_Config_Tax()
        ai.ShowInTaskbar = False
        ai.ShowDialog(Me, "自賠責保険料設定")
    End Sub

    Private Sub Button_Config_Tax_Weight_Click(sender As System.Object, e As System.EventArgs) Handles Button_Config_Tax_Weight.Click
        Dim aw As Form_Config_Tax = New Form_Config_Tax()
        aw.ShowInTaskbar = False
        aw.ShowDialog(Me, "重量税設定")
    End Sub

    ''' <summary>
    ''' Resets the repair template by copying Default\Maintenance.ini over the live file. The
    ''' default button is No, so pressing Enter by accident keeps the current template.
    ''' </summary>
    Private Sub Button_修理テンプレート初期化_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_修理テンプレート初期化.Click
        Dim msg As MsgBoxResult
        msg = MsgBox("修理テンプレートを初期化してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
        If msg = MsgBoxResult.Yes Then
            File.Copy(CurDir() & "\Default\Maintenance.ini", CurDir() & "\Data\Maintenance.ini", True)
            MsgBox("修理テンプレートを初期化しました。")
        End If
    End Sub

    Private Sub Button_Config_OtherCost_Click(sender As System.Object, e As System.EventArgs) Handles Button_Config_OtherCost.Click
        Dim aoh As Form_Config_Tax = New Form_Config_Tax()
        aoh.ShowInTaskbar = False
        aoh.ShowDialog(Me, "諸費用設定")
    End Sub


    ''' <summary>
    ''' Appends a user-chosen CSV to ZipCode.csv by writing the bytes of both files into
    ''' NewZipCode.csv, then deleting the old file and renaming the new one. Because the result is
    ''' built in a separate file, the live ZipCode.csv is untouched if reading either input fails.
    ''' </summary>
    Private Sub Button_Add_ZipCode_Click(sender As System.Object, e As System.EventArgs) Handles Button_Add_ZipCode.Click
        Try
            Dim ofDlg As New OpenFileDialog()

            ofDlg.InitialDirectory = System.Environment.GetFolderPath( _
                Environment.SpecialFolder.DesktopDirectory)

            ofDlg.Filter = "CSV (カンマ区切り) (*.csv)|*.csv|すべてのファイル(*.*)|*.*"

            ofDlg.Title = "郵便番号ファイルを選択してください"

            ofDlg.RestoreDirectory = True

            ofDlg.CheckPathExists = True

            ofDlg.CheckFileExists = True

            If ofDlg.ShowDialog() = DialogResult.OK Then

                '既存の郵便番号ファイルの後ろに選択したファイルを連結する
                Using output As New FileStream(CurDir() & "\Data\NewZipCode.csv", FileMode.Create)
                    ' The bytes are joined as they are, with no line break inserted and no
                    ' encoding conversion. The chosen file must use the same encoding, and the
                    ' existing file must end with a line break, or its last record and the first
                    ' new record share a line.
                    Dim head() As Byte = File.ReadAllBytes(CurDir() & "\Data\ZipCode.csv")
                    output.Write(head, 0, head.Length)
                    Dim tail() As Byte = File.ReadAllBytes(ofDlg.FileName)
                    output.Write(tail, 0, tail.Length)
                End Using

                ' Delete comes before Move because File.Move does not replace an existing target.
                File.Delete(CurDir() & "\Data\ZipCode.csv")
                File.Move(CurDir() & "\Data\NewZipCode.csv", CurDir() & "\Data\ZipCode.csv")

                MsgBox(ofDlg.FileName & "を追加しました。")

            End If
        Catch ex As Exception
            MsgBox("ファイルを開けませんでした。")

        End Try

    End Sub

    Private Sub Button_Clear_ZipCode_Click(sender As System.Object, e As System.EventArgs) Handles Button_Clear_ZipCode.Click
        Dim msg As MsgBoxResult
        msg = MsgBox("郵便番号データを初期化（消去）してもよろしいですか？", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
        If msg = MsgBoxResult.Yes Then
            ' Clearing means restoring the file shipped in Default, which removes any codes added
            ' with the button above.
            File.Copy(CurDir() & "\Default\ZipCode.csv", CurDir() & "\Data\ZipCode.csv", True)
            MsgBox("初期化（消去）しました。")
        End If
    End Sub

    ''' <summary>
    ''' Resets Data\Regist.ini to the copy in Default and ends the program. The registry value read
    ''' at startup is not changed here.
    ''' </summary>
    Private Sub Button_ClearLicense_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ClearLicense.Click
        Dim Msg As MsgBoxResult = MsgBox("登録情報を解除してもよろしいですか？" & vbCr _
                                                & "登録解除後、アプリケーションを終了します。" & vbCr _
                                                & vbCr _
                                                & "車両・顧客・修理データは削除されません。" & vbCr _
                                                & "ライセンスキー及び、会社情報が削除されます。" & vbCr _
                                                & "会社情報を変更したい場合も、こちらの画面から一度登録を解除した後、" & vbCr _
                                                & "再度アプリケーションを立ち上げなおしてから再登録してください。" & _
                                                vbCr & vbCr & "・会社名：" & CorpName & _
                                                vbCr & "・郵便番号：" & CorpZipCode & _
                                                vbCr & "・住所：" & CorpAddress & _
                                                vbCr & "・TEL：" & CorpTEL & _
                                                vbCr & "・FAX：" & CorpFAX & vbCr & _
                                                vbCr & "いいえを押した場合は登録解除されません。", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2)
        If Msg = MsgBoxResult.Yes Then '登録解除するを押した場合
            File.Copy(CurDir() & "\Default\Regist.ini", CurDir() & "\Data\Regist.ini", True)
            ' Close lets the form close normally before End terminates the process.
            Me.Close()
            End
        Else '登録解除しない場合
            MsgBox("登録解除がキャンセルされました。")
        End If
    End Sub

    Private Sub Button_利用規約_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_利用規約.Click

        OpenDocument("readme.txt")

    End Sub

    ''' <summary>
    ''' Opens a document with its associated program. Where the shell cannot open documents
    ''' itself (Mono on Linux), xdg-open is asked instead.
    ''' </summary>
    Private Sub OpenDocument(ByVal Path As String)
        Try
            ' Process.Start with a bare file path opens the file through the shell's file
            ' association; a relative path resolves against the current directory.
            System.Diagnostics.Process.Start(Path)
        Catch ex As System.ComponentModel.Win32Exception
            ' Only a Win32Exception leads here. xdg-open gets the path with backslashes turned
            ' into slashes and wrapped in quotes, so マニュアル\index.htm becomes "マニュアル/index.htm",
            ' and a path with spaces stays one argument.
            System.Diagnostics.Process.Start("xdg-open", """" & Path.Replace("\", "/") & """")
        End Try
    End Sub

    Private Sub Button_マニュアル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_マニュアル.Click

        ' The manual's start page is opened relative to the current directory, like readme.txt
        ' above.
        OpenDocument("マニュアル\index.htm")

    End Sub

End Class
