<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Main
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Main))
        Me.TabPage_About = New System.Windows.Forms.TabPage()
        Me.Button_マニュアル = New System.Windows.Forms.Button()
        Me.Button_利用規約 = New System.Windows.Forms.Button()
        Me.Button_ClearLicense = New System.Windows.Forms.Button()
        Me.Label_Coment1 = New System.Windows.Forms.Label()
        Me.Label_Copyright = New System.Windows.Forms.Label()
        Me.Label_SoftwareName = New System.Windows.Forms.Label()
        Me.Panel_OwnerInfo = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_FAX = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label_Address = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_TEL = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label_ZipCode = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label_CorpName = New System.Windows.Forms.Label()
        Me.Label_OwnerInfo = New System.Windows.Forms.Label()
        Me.TabPage_環境設定 = New System.Windows.Forms.TabPage()
        Me.Button_Clear_ZipCode = New System.Windows.Forms.Button()
        Me.Button_Add_ZipCode = New System.Windows.Forms.Button()
        Me.Button_修理テンプレート初期化 = New System.Windows.Forms.Button()
        Me.Button_Config_OtherCost = New System.Windows.Forms.Button()
        Me.Button_Config_Tax_Weight = New System.Windows.Forms.Button()
        Me.Button_Config_Tax_Insurance = New System.Windows.Forms.Button()
        Me.Button_Config_Tax_Car = New System.Windows.Forms.Button()
        Me.Button_Config_Basic = New System.Windows.Forms.Button()
        Me.TabPage_ユーティリティ = New System.Windows.Forms.TabPage()
        Me.Button_Dataフォルダのバックアップ = New System.Windows.Forms.Button()
        Me.Button_請求書ファイル出力 = New System.Windows.Forms.Button()
        Me.Button_見積書ファイル出力 = New System.Windows.Forms.Button()
        Me.Button_注文書ファイル出力 = New System.Windows.Forms.Button()
        Me.TabPage_販売管理 = New System.Windows.Forms.TabPage()
        Me.Button_NewMaintenance = New System.Windows.Forms.Button()
        Me.Button_MaintenanceList = New System.Windows.Forms.Button()
        Me.Button_NewCustomer = New System.Windows.Forms.Button()
        Me.Button_Open_CustomerList = New System.Windows.Forms.Button()
        Me.Button_NewCar = New System.Windows.Forms.Button()
        Me.Button_Open_CarList = New System.Windows.Forms.Button()
        Me.TabControl_Main = New System.Windows.Forms.TabControl()
        Me.TabPage_About.SuspendLayout()
        Me.Panel_OwnerInfo.SuspendLayout()
        Me.TabPage_環境設定.SuspendLayout()
        Me.TabPage_ユーティリティ.SuspendLayout()
        Me.TabPage_販売管理.SuspendLayout()
        Me.TabControl_Main.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage_About
        '
        Me.TabPage_About.Controls.Add(Me.Button_マニュアル)
        Me.TabPage_About.Controls.Add(Me.Button_利用規約)
        Me.TabPage_About.Controls.Add(Me.Button_ClearLicense)
        Me.TabPage_About.Controls.Add(Me.Label_Coment1)
        Me.TabPage_About.Controls.Add(Me.Label_Copyright)
        Me.TabPage_About.Controls.Add(Me.Label_SoftwareName)
        Me.TabPage_About.Controls.Add(Me.Panel_OwnerInfo)
        Me.TabPage_About.Controls.Add(Me.Label_OwnerInfo)
        Me.TabPage_About.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_About.Name = "TabPage_About"
        Me.TabPage_About.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_About.Size = New System.Drawing.Size(362, 374)
        Me.TabPage_About.TabIndex = 5
        Me.TabPage_About.Text = "About"
        Me.TabPage_About.UseVisualStyleBackColor = True
        '
        'Button_マニュアル
        '
        Me.Button_マニュアル.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_マニュアル.Location = New System.Drawing.Point(221, 141)
        Me.Button_マニュアル.Name = "Button_マニュアル"
        Me.Button_マニュアル.Size = New System.Drawing.Size(120, 25)
        Me.Button_マニュアル.TabIndex = 3
        Me.Button_マニュアル.Text = "マニュアル"
        Me.Button_マニュアル.UseVisualStyleBackColor = True
        '
        'Button_利用規約
        '
        Me.Button_利用規約.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_利用規約.Location = New System.Drawing.Point(96, 141)
        Me.Button_利用規約.Name = "Button_利用規約"
        Me.Button_利用規約.Size = New System.Drawing.Size(120, 25)
        Me.Button_利用規約.TabIndex = 2
        Me.Button_利用規約.Text = "利用規約"
        Me.Button_利用規約.UseVisualStyleBackColor = True
        '
        'Button_ClearLicense
        '
        Me.Button_ClearLicense.Enabled = False
        Me.Button_ClearLicense.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_ClearLicense.Location = New System.Drawing.Point(221, 327)
        Me.Button_ClearLicense.Name = "Button_ClearLicense"
        Me.Button_ClearLicense.Size = New System.Drawing.Size(120, 25)
        Me.Button_ClearLicense.TabIndex = 1
        Me.Button_ClearLicense.Text = "登録解除"
        Me.Button_ClearLicense.UseVisualStyleBackColor = True
        '
        'Label_Coment1
        '
        Me.Label_Coment1.Location = New System.Drawing.Point(26, 67)
        Me.Label_Coment1.Name = "Label_Coment1"
        Me.Label_Coment1.Size = New System.Drawing.Size(310, 70)
        Me.Label_Coment1.TabIndex = 0
        Me.Label_Coment1.Text = "　このソフトウェアの全部または一部を無断で複製したり、無断で改変・再配布・転載すると" & _
    "著作権の侵害となりますのでご注意ください。　このソフトウェアを使用したことによって生じたい" & _
    "かなる障害・損害・不具合等に関して、作者は一切の責任（損害賠償を含む）を負いません。利" & _
    "用者各自の責任でご利用下さい。"
        '
        'Label_Copyright
        '
        Me.Label_Copyright.AutoSize = True
        Me.Label_Copyright.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_Copyright.Location = New System.Drawing.Point(26, 42)
        Me.Label_Copyright.Name = "Label_Copyright"
        Me.Label_Copyright.Size = New System.Drawing.Size(162, 13)
        Me.Label_Copyright.TabIndex = 0
        Me.Label_Copyright.Text = "Copyright © Torrerel Gartavik"
        '
        'Label_SoftwareName
        '
        Me.Label_SoftwareName.AutoSize = True
        Me.Label_SoftwareName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_SoftwareName.Location = New System.Drawing.Point(26, 22)
        Me.Label_SoftwareName.Name = "Label_SoftwareName"
        Me.Label_SoftwareName.Size = New System.Drawing.Size(160, 15)
        Me.Label_SoftwareName.TabIndex = 0
        Me.Label_SoftwareName.Text = "かんたん自動車販売管理"
        '
        'Panel_OwnerInfo
        '
        Me.Panel_OwnerInfo.Controls.Add(Me.Label1)
        Me.Panel_OwnerInfo.Controls.Add(Me.Label_FAX)
        Me.Panel_OwnerInfo.Controls.Add(Me.Label2)
        Me.Panel_OwnerInfo.Controls.Add(Me.Label_Address)
        Me.Panel_OwnerInfo.Controls.Add(Me.Label4)
        Me.Panel_OwnerInfo.Controls.Add(Me.Label_TEL)
        Me.Panel_OwnerInfo.Controls.Add(Me.Label3)
        Me.Panel_OwnerInfo.Controls.Add(Me.Label_ZipCode)
        Me.Panel_OwnerInfo.Controls.Add(Me.Label5)
        Me.Panel_OwnerInfo.Controls.Add(Me.Label_CorpName)
        Me.Panel_OwnerInfo.Location = New System.Drawing.Point(21, 202)
        Me.Panel_OwnerInfo.Name = "Panel_OwnerInfo"
        Me.Panel_OwnerInfo.Size = New System.Drawing.Size(320, 110)
        Me.Panel_OwnerInfo.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "会社名"
        '
        'Label_FAX
        '
        Me.Label_FAX.AutoSize = True
        Me.Label_FAX.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_FAX.Location = New System.Drawing.Point(80, 90)
        Me.Label_FAX.Name = "Label_FAX"
        Me.Label_FAX.Size = New System.Drawing.Size(57, 13)
        Me.Label_FAX.TabIndex = 0
        Me.Label_FAX.Text = "CorpFAX"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "郵便番号"
        '
        'Label_Address
        '
        Me.Label_Address.AutoSize = True
        Me.Label_Address.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_Address.Location = New System.Drawing.Point(80, 50)
        Me.Label_Address.Name = "Label_Address"
        Me.Label_Address.Size = New System.Drawing.Size(78, 13)
        Me.Label_Address.TabIndex = 0
        Me.Label_Address.Text = "CorpAddress"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "電話番号"
        '
        'Label_TEL
        '
        Me.Label_TEL.AutoSize = True
        Me.Label_TEL.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_TEL.Location = New System.Drawing.Point(80, 70)
        Me.Label_TEL.Name = "Label_TEL"
        Me.Label_TEL.Size = New System.Drawing.Size(63, 13)
        Me.Label_TEL.TabIndex = 0
        Me.Label_TEL.Text = "CorpTELL"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "住所"
        '
        'Label_ZipCode
        '
        Me.Label_ZipCode.AutoSize = True
        Me.Label_ZipCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_ZipCode.Location = New System.Drawing.Point(80, 30)
        Me.Label_ZipCode.Name = "Label_ZipCode"
        Me.Label_ZipCode.Size = New System.Drawing.Size(79, 13)
        Me.Label_ZipCode.TabIndex = 0
        Me.Label_ZipCode.Text = "CorpZipCode"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(10, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "FAX番号"
        '
        'Label_CorpName
        '
        Me.Label_CorpName.AutoSize = True
        Me.Label_CorpName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_CorpName.Location = New System.Drawing.Point(80, 10)
        Me.Label_CorpName.Name = "Label_CorpName"
        Me.Label_CorpName.Size = New System.Drawing.Size(65, 13)
        Me.Label_CorpName.TabIndex = 0
        Me.Label_CorpName.Text = "CorpName"
        '
        'Label_OwnerInfo
        '
        Me.Label_OwnerInfo.AutoSize = True
        Me.Label_OwnerInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_OwnerInfo.Location = New System.Drawing.Point(31, 182)
        Me.Label_OwnerInfo.Name = "Label_OwnerInfo"
        Me.Label_OwnerInfo.Size = New System.Drawing.Size(253, 13)
        Me.Label_OwnerInfo.TabIndex = 0
        Me.Label_OwnerInfo.Text = "この製品は以下の方にライセンスされております。"
        '
        'TabPage_環境設定
        '
        Me.TabPage_環境設定.Controls.Add(Me.Button_Clear_ZipCode)
        Me.TabPage_環境設定.Controls.Add(Me.Button_Add_ZipCode)
        Me.TabPage_環境設定.Controls.Add(Me.Button_修理テンプレート初期化)
        Me.TabPage_環境設定.Controls.Add(Me.Button_Config_OtherCost)
        Me.TabPage_環境設定.Controls.Add(Me.Button_Config_Tax_Weight)
        Me.TabPage_環境設定.Controls.Add(Me.Button_Config_Tax_Insurance)
        Me.TabPage_環境設定.Controls.Add(Me.Button_Config_Tax_Car)
        Me.TabPage_環境設定.Controls.Add(Me.Button_Config_Basic)
        Me.TabPage_環境設定.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_環境設定.Name = "TabPage_環境設定"
        Me.TabPage_環境設定.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_環境設定.Size = New System.Drawing.Size(362, 374)
        Me.TabPage_環境設定.TabIndex = 3
        Me.TabPage_環境設定.Text = "環境設定"
        Me.TabPage_環境設定.UseVisualStyleBackColor = True
        '
        'Button_Clear_ZipCode
        '
        Me.Button_Clear_ZipCode.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Clear_ZipCode.Location = New System.Drawing.Point(56, 330)
        Me.Button_Clear_ZipCode.Name = "Button_Clear_ZipCode"
        Me.Button_Clear_ZipCode.Size = New System.Drawing.Size(250, 30)
        Me.Button_Clear_ZipCode.TabIndex = 7
        Me.Button_Clear_ZipCode.Text = "郵便番号初期化"
        Me.Button_Clear_ZipCode.UseVisualStyleBackColor = True
        '
        'Button_Add_ZipCode
        '
        Me.Button_Add_ZipCode.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Add_ZipCode.Location = New System.Drawing.Point(56, 285)
        Me.Button_Add_ZipCode.Name = "Button_Add_ZipCode"
        Me.Button_Add_ZipCode.Size = New System.Drawing.Size(250, 30)
        Me.Button_Add_ZipCode.TabIndex = 6
        Me.Button_Add_ZipCode.Text = "郵便番号追加"
        Me.Button_Add_ZipCode.UseVisualStyleBackColor = True
        '
        'Button_修理テンプレート初期化
        '
        Me.Button_修理テンプレート初期化.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_修理テンプレート初期化.Location = New System.Drawing.Point(56, 240)
        Me.Button_修理テンプレート初期化.Name = "Button_修理テンプレート初期化"
        Me.Button_修理テンプレート初期化.Size = New System.Drawing.Size(250, 30)
        Me.Button_修理テンプレート初期化.TabIndex = 5
        Me.Button_修理テンプレート初期化.Text = "修理テンプレート初期化"
        Me.Button_修理テンプレート初期化.UseVisualStyleBackColor = True
        '
        'Button_Config_OtherCost
        '
        Me.Button_Config_OtherCost.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Config_OtherCost.Location = New System.Drawing.Point(56, 195)
        Me.Button_Config_OtherCost.Name = "Button_Config_OtherCost"
        Me.Button_Config_OtherCost.Size = New System.Drawing.Size(250, 30)
        Me.Button_Config_OtherCost.TabIndex = 4
        Me.Button_Config_OtherCost.Text = "諸費用設定"
        Me.Button_Config_OtherCost.UseVisualStyleBackColor = True
        '
        'Button_Config_Tax_Weight
        '
        Me.Button_Config_Tax_Weight.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Config_Tax_Weight.Location = New System.Drawing.Point(56, 150)
        Me.Button_Config_Tax_Weight.Name = "Button_Config_Tax_Weight"
        Me.Button_Config_Tax_Weight.Size = New System.Drawing.Size(250, 30)
        Me.Button_Config_Tax_Weight.TabIndex = 3
        Me.Button_Config_Tax_Weight.Text = "重量税設定"
        Me.Button_Config_Tax_Weight.UseVisualStyleBackColor = True
        '
        'Button_Config_Tax_Insurance
        '
        Me.Button_Config_Tax_Insurance.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Config_Tax_Insurance.Location = New System.Drawing.Point(56, 105)
        Me.Button_Config_Tax_Insurance.Name = "Button_Config_Tax_Insurance"
        Me.Button_Config_Tax_Insurance.Size = New System.Drawing.Size(250, 30)
        Me.Button_Config_Tax_Insurance.TabIndex = 2
        Me.Button_Config_Tax_Insurance.Text = "自賠責保険料設定"
        Me.Button_Config_Tax_Insurance.UseVisualStyleBackColor = True
        '
        'Button_Config_Tax_Car
        '
        Me.Button_Config_Tax_Car.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Config_Tax_Car.Location = New System.Drawing.Point(56, 60)
        Me.Button_Config_Tax_Car.Name = "Button_Config_Tax_Car"
        Me.Button_Config_Tax_Car.Size = New System.Drawing.Size(250, 30)
        Me.Button_Config_Tax_Car.TabIndex = 1
        Me.Button_Config_Tax_Car.Text = "自動車税設定"
        Me.Button_Config_Tax_Car.UseVisualStyleBackColor = True
        '
        'Button_Config_Basic
        '
        Me.Button_Config_Basic.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Config_Basic.Location = New System.Drawing.Point(56, 15)
        Me.Button_Config_Basic.Name = "Button_Config_Basic"
        Me.Button_Config_Basic.Size = New System.Drawing.Size(250, 30)
        Me.Button_Config_Basic.TabIndex = 0
        Me.Button_Config_Basic.Text = "基本設定"
        Me.Button_Config_Basic.UseVisualStyleBackColor = True
        '
        'TabPage_ユーティリティ
        '
        Me.TabPage_ユーティリティ.Controls.Add(Me.Button_Dataフォルダのバックアップ)
        Me.TabPage_ユーティリティ.Controls.Add(Me.Button_請求書ファイル出力)
        Me.TabPage_ユーティリティ.Controls.Add(Me.Button_見積書ファイル出力)
        Me.TabPage_ユーティリティ.Controls.Add(Me.Button_注文書ファイル出力)
        Me.TabPage_ユーティリティ.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_ユーティリティ.Name = "TabPage_ユーティリティ"
        Me.TabPage_ユーティリティ.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_ユーティリティ.Size = New System.Drawing.Size(362, 374)
        Me.TabPage_ユーティリティ.TabIndex = 2
        Me.TabPage_ユーティリティ.Text = "ユーティリティ"
        Me.TabPage_ユーティリティ.UseVisualStyleBackColor = True
        '
        'Button_Dataフォルダのバックアップ
        '
        Me.Button_Dataフォルダのバックアップ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Dataフォルダのバックアップ.Location = New System.Drawing.Point(56, 15)
        Me.Button_Dataフォルダのバックアップ.Name = "Button_Dataフォルダのバックアップ"
        Me.Button_Dataフォルダのバックアップ.Size = New System.Drawing.Size(250, 30)
        Me.Button_Dataフォルダのバックアップ.TabIndex = 4
        Me.Button_Dataフォルダのバックアップ.Text = "Dataフォルダのバックアップ"
        Me.Button_Dataフォルダのバックアップ.UseVisualStyleBackColor = True
        '
        'Button_請求書ファイル出力
        '
        Me.Button_請求書ファイル出力.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_請求書ファイル出力.Location = New System.Drawing.Point(56, 150)
        Me.Button_請求書ファイル出力.Name = "Button_請求書ファイル出力"
        Me.Button_請求書ファイル出力.Size = New System.Drawing.Size(250, 30)
        Me.Button_請求書ファイル出力.TabIndex = 3
        Me.Button_請求書ファイル出力.Text = "請求書（手書用）ファイル出力"
        Me.Button_請求書ファイル出力.UseVisualStyleBackColor = True
        '
        'Button_見積書ファイル出力
        '
        Me.Button_見積書ファイル出力.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_見積書ファイル出力.Location = New System.Drawing.Point(56, 60)
        Me.Button_見積書ファイル出力.Name = "Button_見積書ファイル出力"
        Me.Button_見積書ファイル出力.Size = New System.Drawing.Size(250, 30)
        Me.Button_見積書ファイル出力.TabIndex = 2
        Me.Button_見積書ファイル出力.Text = "見積書（手書用）ファイル出力"
        Me.Button_見積書ファイル出力.UseVisualStyleBackColor = True
        '
        'Button_注文書ファイル出力
        '
        Me.Button_注文書ファイル出力.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_注文書ファイル出力.Location = New System.Drawing.Point(56, 105)
        Me.Button_注文書ファイル出力.Name = "Button_注文書ファイル出力"
        Me.Button_注文書ファイル出力.Size = New System.Drawing.Size(250, 30)
        Me.Button_注文書ファイル出力.TabIndex = 1
        Me.Button_注文書ファイル出力.Text = "注文書（手書用）ファイル出力"
        Me.Button_注文書ファイル出力.UseVisualStyleBackColor = True
        '
        'TabPage_販売管理
        '
        Me.TabPage_販売管理.Controls.Add(Me.Button_NewMaintenance)
        Me.TabPage_販売管理.Controls.Add(Me.Button_MaintenanceList)
        Me.TabPage_販売管理.Controls.Add(Me.Button_NewCustomer)
        Me.TabPage_販売管理.Controls.Add(Me.Button_Open_CustomerList)
        Me.TabPage_販売管理.Controls.Add(Me.Button_NewCar)
        Me.TabPage_販売管理.Controls.Add(Me.Button_Open_CarList)
        Me.TabPage_販売管理.Location = New System.Drawing.Point(4, 22)
        Me.TabPage_販売管理.Name = "TabPage_販売管理"
        Me.TabPage_販売管理.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage_販売管理.Size = New System.Drawing.Size(362, 374)
        Me.TabPage_販売管理.TabIndex = 0
        Me.TabPage_販売管理.Text = "販売管理"
        Me.TabPage_販売管理.UseVisualStyleBackColor = True
        '
        'Button_NewMaintenance
        '
        Me.Button_NewMaintenance.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_NewMaintenance.Location = New System.Drawing.Point(56, 240)
        Me.Button_NewMaintenance.Name = "Button_NewMaintenance"
        Me.Button_NewMaintenance.Size = New System.Drawing.Size(250, 30)
        Me.Button_NewMaintenance.TabIndex = 5
        Me.Button_NewMaintenance.Text = "とびこみ修理請求書"
        Me.Button_NewMaintenance.UseVisualStyleBackColor = True
        '
        'Button_MaintenanceList
        '
        Me.Button_MaintenanceList.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_MaintenanceList.Location = New System.Drawing.Point(56, 195)
        Me.Button_MaintenanceList.Name = "Button_MaintenanceList"
        Me.Button_MaintenanceList.Size = New System.Drawing.Size(250, 30)
        Me.Button_MaintenanceList.TabIndex = 4
        Me.Button_MaintenanceList.Text = "修理 リスト"
        Me.Button_MaintenanceList.UseVisualStyleBackColor = True
        '
        'Button_NewCustomer
        '
        Me.Button_NewCustomer.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_NewCustomer.Location = New System.Drawing.Point(56, 150)
        Me.Button_NewCustomer.Name = "Button_NewCustomer"
        Me.Button_NewCustomer.Size = New System.Drawing.Size(250, 30)
        Me.Button_NewCustomer.TabIndex = 3
        Me.Button_NewCustomer.Text = "顧客データの新規作成"
        Me.Button_NewCustomer.UseVisualStyleBackColor = True
        '
        'Button_Open_CustomerList
        '
        Me.Button_Open_CustomerList.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Open_CustomerList.Location = New System.Drawing.Point(56, 105)
        Me.Button_Open_CustomerList.Name = "Button_Open_CustomerList"
        Me.Button_Open_CustomerList.Size = New System.Drawing.Size(250, 30)
        Me.Button_Open_CustomerList.TabIndex = 2
        Me.Button_Open_CustomerList.Text = "顧客 リスト"
        Me.Button_Open_CustomerList.UseVisualStyleBackColor = True
        '
        'Button_NewCar
        '
        Me.Button_NewCar.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_NewCar.Location = New System.Drawing.Point(56, 60)
        Me.Button_NewCar.Name = "Button_NewCar"
        Me.Button_NewCar.Size = New System.Drawing.Size(250, 30)
        Me.Button_NewCar.TabIndex = 1
        Me.Button_NewCar.Text = "車両データの新規作成"
        Me.Button_NewCar.UseVisualStyleBackColor = True
        '
        'Button_Open_CarList
        '
        Me.Button_Open_CarList.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Open_CarList.Location = New System.Drawing.Point(56, 15)
        Me.Button_Open_CarList.Name = "Button_Open_CarList"
        Me.Button_Open_CarList.Size = New System.Drawing.Size(250, 30)
        Me.Button_Open_CarList.TabIndex = 0
        Me.Button_Open_CarList.Text = "車両 リスト"
        Me.Button_Open_CarList.UseVisualStyleBackColor = True
        '
        'TabControl_Main
        '
        Me.TabControl_Main.Controls.Add(Me.TabPage_販売管理)
        Me.TabControl_Main.Controls.Add(Me.TabPage_ユーティリティ)
        Me.TabControl_Main.Controls.Add(Me.TabPage_環境設定)
        Me.TabControl_Main.Controls.Add(Me.TabPage_About)
        Me.TabControl_Main.Location = New System.Drawing.Point(12, 12)
        Me.TabControl_Main.Name = "TabControl_Main"
        Me.TabControl_Main.SelectedIndex = 0
        Me.TabControl_Main.Size = New System.Drawing.Size(370, 400)
        Me.TabControl_Main.TabIndex = 0
        '
        'Form_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 425)
        Me.Controls.Add(Me.TabControl_Main)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "かんたん自動車販売管理"
        Me.TabPage_About.ResumeLayout(False)
        Me.TabPage_About.PerformLayout()
        Me.Panel_OwnerInfo.ResumeLayout(False)
        Me.Panel_OwnerInfo.PerformLayout()
        Me.TabPage_環境設定.ResumeLayout(False)
        Me.TabPage_ユーティリティ.ResumeLayout(False)
        Me.TabPage_販売管理.ResumeLayout(False)
        Me.TabControl_Main.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage_About As System.Windows.Forms.TabPage
    Friend WithEvents Label_Coment1 As System.Windows.Forms.Label
    Friend WithEvents Label_Copyright As System.Windows.Forms.Label
    Friend WithEvents Label_SoftwareName As System.Windows.Forms.Label
    Friend WithEvents Panel_OwnerInfo As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label_FAX As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label_Address As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label_TEL As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label_ZipCode As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label_CorpName As System.Windows.Forms.Label
    Friend WithEvents Label_OwnerInfo As System.Windows.Forms.Label
    Friend WithEvents TabPage_環境設定 As System.Windows.Forms.TabPage
    Friend WithEvents Button_修理テンプレート初期化 As System.Windows.Forms.Button
    Friend WithEvents Button_Config_OtherCost As System.Windows.Forms.Button
    Friend WithEvents Button_Config_Tax_Insurance As System.Windows.Forms.Button
    Friend WithEvents Button_Config_Tax_Car As System.Windows.Forms.Button
    Friend WithEvents Button_Config_Basic As System.Windows.Forms.Button
    Friend WithEvents TabPage_ユーティリティ As System.Windows.Forms.TabPage
    Friend WithEvents Button_請求書ファイル出力 As System.Windows.Forms.Button
    Friend WithEvents Button_見積書ファイル出力 As System.Windows.Forms.Button
    Friend WithEvents Button_注文書ファイル出力 As System.Windows.Forms.Button
    Friend WithEvents TabPage_販売管理 As System.Windows.Forms.TabPage
    Friend WithEvents Button_NewMaintenance As System.Windows.Forms.Button
    Friend WithEvents Button_MaintenanceList As System.Windows.Forms.Button
    Friend WithEvents Button_NewCustomer As System.Windows.Forms.Button
    Friend WithEvents Button_Open_CustomerList As System.Windows.Forms.Button
    Friend WithEvents Button_NewCar As System.Windows.Forms.Button
    Friend WithEvents Button_Open_CarList As System.Windows.Forms.Button
    Friend WithEvents TabControl_Main As System.Windows.Forms.TabControl
    Friend WithEvents Button_Clear_ZipCode As System.Windows.Forms.Button
    Friend WithEvents Button_Add_ZipCode As System.Windows.Forms.Button
    Friend WithEvents Button_Config_Tax_Weight As System.Windows.Forms.Button
    Friend WithEvents Button_ClearLicense As System.Windows.Forms.Button
    Friend WithEvents Button_利用規約 As System.Windows.Forms.Button
    Friend WithEvents Button_Dataフォルダのバックアップ As System.Windows.Forms.Button
    Friend WithEvents Button_マニュアル As System.Windows.Forms.Button

End Class
