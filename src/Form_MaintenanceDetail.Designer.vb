Partial Class Form_MaintenanceDetail
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_MaintenanceDetail))
        Me.ComboBox_状況 = New System.Windows.Forms.ComboBox()
        Me.Button_Delete = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Label_状況 = New System.Windows.Forms.Label()
        Me.Button_請求書作成 = New System.Windows.Forms.Button()
        Me.Label_車輌重量 = New System.Windows.Forms.Label()
        Me.TextBox_車輌重量 = New System.Windows.Forms.TextBox()
        Me.Label_排気量 = New System.Windows.Forms.Label()
        Me.TextBox_排気量 = New System.Windows.Forms.TextBox()
        Me.Button_自賠責保険参照 = New System.Windows.Forms.Button()
        Me.Button_重量税参照 = New System.Windows.Forms.Button()
        Me.TextBox_支払総額 = New System.Windows.Forms.TextBox()
        Me.Label_支払総額 = New System.Windows.Forms.Label()
        Me.TextBox_売先住所 = New System.Windows.Forms.TextBox()
        Me.TextBox_他法定費用 = New System.Windows.Forms.TextBox()
        Me.TextBox_証紙印紙代 = New System.Windows.Forms.TextBox()
        Me.TextBox_リサイクル税 = New System.Windows.Forms.TextBox()
        Me.TextBox_自賠責保険料 = New System.Windows.Forms.TextBox()
        Me.TextBox_重量税 = New System.Windows.Forms.TextBox()
        Me.Label_証紙印紙代 = New System.Windows.Forms.Label()
        Me.Label_リサイクル税 = New System.Windows.Forms.Label()
        Me.TextBox_消費税 = New System.Windows.Forms.TextBox()
        Me.TextBox_部品小計 = New System.Windows.Forms.TextBox()
        Me.TextBox_売先ID = New System.Windows.Forms.TextBox()
        Me.TextBox_売先 = New System.Windows.Forms.TextBox()
        Me.TextBox_売先携帯電話 = New System.Windows.Forms.TextBox()
        Me.TextBox_売先電話番号 = New System.Windows.Forms.TextBox()
        Me.Label_売先電話番号 = New System.Windows.Forms.Label()
        Me.Label_売先住所 = New System.Windows.Forms.Label()
        Me.Label_売上時車検期限 = New System.Windows.Forms.Label()
        Me.TextBox_車検期限 = New System.Windows.Forms.TextBox()
        Me.Label_売上時登録番号 = New System.Windows.Forms.Label()
        Me.TextBox_売上時登録番号 = New System.Windows.Forms.TextBox()
        Me.TextBox_消費税率 = New System.Windows.Forms.TextBox()
        Me.Label_売上他消費税 = New System.Windows.Forms.Label()
        Me.Label_部品小計 = New System.Windows.Forms.Label()
        Me.Label_コメント = New System.Windows.Forms.Label()
        Me.Label_年式 = New System.Windows.Forms.Label()
        Me.Label_型式 = New System.Windows.Forms.Label()
        Me.TextBox_型式 = New System.Windows.Forms.TextBox()
        Me.Label_受付日 = New System.Windows.Forms.Label()
        Me.TextBox_受付日 = New System.Windows.Forms.TextBox()
        Me.TextBox_完了日 = New System.Windows.Forms.TextBox()
        Me.Label_完了日 = New System.Windows.Forms.Label()
        Me.TextBox_コメント = New System.Windows.Forms.TextBox()
        Me.TextBox_粗利 = New System.Windows.Forms.TextBox()
        Me.Label_粗利 = New System.Windows.Forms.Label()
        Me.TextBox_年式 = New System.Windows.Forms.TextBox()
        Me.Label_売先名称 = New System.Windows.Forms.Label()
        Me.Label_車名 = New System.Windows.Forms.Label()
        Me.TextBox_車名 = New System.Windows.Forms.TextBox()
        Me.TextBox_CarID = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃小計 = New System.Windows.Forms.TextBox()
        Me.Label_工賃小計 = New System.Windows.Forms.Label()
        Me.Label_修理備考 = New System.Windows.Forms.Label()
        Me.TextBox_修理備考 = New System.Windows.Forms.TextBox()
        Me.TextBox_法定費用小計 = New System.Windows.Forms.TextBox()
        Me.Label_法定費用小計 = New System.Windows.Forms.Label()
        Me.Label_セット = New System.Windows.Forms.Label()
        Me.ComboBox_テンプレート = New System.Windows.Forms.ComboBox()
        Me.TextBox_ID = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel_Maintenance = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBox_項目1 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価1 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量1 = New System.Windows.Forms.TextBox()
        Me.TextBox_計1 = New System.Windows.Forms.TextBox()
        Me.Label_1 = New System.Windows.Forms.Label()
        Me.Label_20 = New System.Windows.Forms.Label()
        Me.Label_19 = New System.Windows.Forms.Label()
        Me.Label_18 = New System.Windows.Forms.Label()
        Me.Label_17 = New System.Windows.Forms.Label()
        Me.Label_16 = New System.Windows.Forms.Label()
        Me.Label_15 = New System.Windows.Forms.Label()
        Me.Label_2 = New System.Windows.Forms.Label()
        Me.Label_14 = New System.Windows.Forms.Label()
        Me.Label_13 = New System.Windows.Forms.Label()
        Me.Label_12 = New System.Windows.Forms.Label()
        Me.TextBox_項目20 = New System.Windows.Forms.TextBox()
        Me.Label_11 = New System.Windows.Forms.Label()
        Me.Label_10 = New System.Windows.Forms.Label()
        Me.Label_9 = New System.Windows.Forms.Label()
        Me.Label_8 = New System.Windows.Forms.Label()
        Me.Label_7 = New System.Windows.Forms.Label()
        Me.Label_6 = New System.Windows.Forms.Label()
        Me.Label_5 = New System.Windows.Forms.Label()
        Me.Label_3 = New System.Windows.Forms.Label()
        Me.Label_4 = New System.Windows.Forms.Label()
        Me.TextBox_項目19 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目18 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目17 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目16 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目15 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目14 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目13 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目12 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目11 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目10 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目8 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目7 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目9 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目6 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目5 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目2 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目3 = New System.Windows.Forms.TextBox()
        Me.TextBox_項目4 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価2 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価3 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃1 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価1 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価2 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量2 = New System.Windows.Forms.TextBox()
        Me.TextBox_計2 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価4 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価5 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価6 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価7 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価8 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価9 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価10 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価11 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価12 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価13 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価14 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価15 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価16 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価17 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価18 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価19 = New System.Windows.Forms.TextBox()
        Me.TextBox_単価20 = New System.Windows.Forms.TextBox()
        Me.TextBox_計3 = New System.Windows.Forms.TextBox()
        Me.TextBox_計4 = New System.Windows.Forms.TextBox()
        Me.TextBox_計6 = New System.Windows.Forms.TextBox()
        Me.TextBox_計8 = New System.Windows.Forms.TextBox()
        Me.TextBox_計9 = New System.Windows.Forms.TextBox()
        Me.TextBox_計10 = New System.Windows.Forms.TextBox()
        Me.TextBox_計11 = New System.Windows.Forms.TextBox()
        Me.TextBox_計12 = New System.Windows.Forms.TextBox()
        Me.TextBox_計13 = New System.Windows.Forms.TextBox()
        Me.TextBox_計14 = New System.Windows.Forms.TextBox()
        Me.TextBox_計15 = New System.Windows.Forms.TextBox()
        Me.TextBox_計16 = New System.Windows.Forms.TextBox()
        Me.TextBox_計17 = New System.Windows.Forms.TextBox()
        Me.TextBox_計18 = New System.Windows.Forms.TextBox()
        Me.TextBox_計19 = New System.Windows.Forms.TextBox()
        Me.TextBox_計20 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃2 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃3 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃4 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃5 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃6 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃7 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃8 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃9 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃10 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃11 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃12 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃13 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃14 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃15 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃16 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃17 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃18 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃19 = New System.Windows.Forms.TextBox()
        Me.TextBox_工賃20 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価3 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価4 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価5 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量20 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価6 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価7 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価8 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価9 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価10 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価11 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価12 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価13 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価14 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価15 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価16 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価17 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価18 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価19 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価20 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量19 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量18 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量17 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量16 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量15 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量14 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量13 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量12 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量11 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量10 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量9 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量8 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量7 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量6 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量3 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量4 = New System.Windows.Forms.TextBox()
        Me.TextBox_数量5 = New System.Windows.Forms.TextBox()
        Me.TextBox_計5 = New System.Windows.Forms.TextBox()
        Me.TextBox_計7 = New System.Windows.Forms.TextBox()
        Me.Panel_Maintenance = New System.Windows.Forms.Panel()
        Me.Label_単価 = New System.Windows.Forms.Label()
        Me.Label_項目名 = New System.Windows.Forms.Label()
        Me.Label_数量 = New System.Windows.Forms.Label()
        Me.Label_計 = New System.Windows.Forms.Label()
        Me.Label_工賃 = New System.Windows.Forms.Label()
        Me.Label_原価 = New System.Windows.Forms.Label()
        Me.Button_テンプレートセット = New System.Windows.Forms.Button()
        Me.TextBox_原価概算 = New System.Windows.Forms.TextBox()
        Me.Label_原価概算 = New System.Windows.Forms.Label()
        Me.Button_顧客一覧 = New System.Windows.Forms.Button()
        Me.Label_他法定費用 = New System.Windows.Forms.Label()
        Me.Button_テンプレート保存 = New System.Windows.Forms.Button()
        Me.Button_テンプレート削除 = New System.Windows.Forms.Button()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel_Maintenance.SuspendLayout()
        Me.Panel_Maintenance.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBox_状況
        '
        Me.ComboBox_状況.FormattingEnabled = True
        Me.ComboBox_状況.Location = New System.Drawing.Point(80, 94)
        Me.ComboBox_状況.MaxLength = 20
        Me.ComboBox_状況.Name = "ComboBox_状況"
        Me.ComboBox_状況.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox_状況.TabIndex = 9
        '
        'Button_Delete
        '
        Me.Button_Delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button_Delete.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_Delete.ForeColor = System.Drawing.Color.Red
        Me.Button_Delete.Location = New System.Drawing.Point(2, 521)
        Me.Button_Delete.Name = "Button_Delete"
        Me.Button_Delete.Size = New System.Drawing.Size(120, 23)
        Me.Button_Delete.TabIndex = 0
        Me.Button_Delete.TabStop = False
        Me.Button_Delete.Text = "修理データの削除"
        Me.Button_Delete.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.CausesValidation = False
        Me.Button_Cancel.Location = New System.Drawing.Point(546, 521)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(120, 23)
        Me.Button_Cancel.TabIndex = 25
        Me.Button_Cancel.Text = "キャンセルして閉じる"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.Location = New System.Drawing.Point(672, 521)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 23)
        Me.Button_Save.TabIndex = 26
        Me.Button_Save.Text = "保存して閉じる"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Label_状況
        '
        Me.Label_状況.AutoSize = True
        Me.Label_状況.Location = New System.Drawing.Point(50, 98)
        Me.Label_状況.Name = "Label_状況"
        Me.Label_状況.Size = New System.Drawing.Size(29, 12)
        Me.Label_状況.TabIndex = 0
        Me.Label_状況.Text = "状況"
        '
        'Button_請求書作成
        '
        Me.Button_請求書作成.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_請求書作成.Location = New System.Drawing.Point(420, 521)
        Me.Button_請求書作成.Name = "Button_請求書作成"
        Me.Button_請求書作成.Size = New System.Drawing.Size(120, 23)
        Me.Button_請求書作成.TabIndex = 24
        Me.Button_請求書作成.Text = "請求書作成"
        Me.Button_請求書作成.UseVisualStyleBackColor = True
        '
        'Label_車輌重量
        '
        Me.Label_車輌重量.AutoSize = True
        Me.Label_車輌重量.Location = New System.Drawing.Point(211, 46)
        Me.Label_車輌重量.Name = "Label_車輌重量"
        Me.Label_車輌重量.Size = New System.Drawing.Size(53, 12)
        Me.Label_車輌重量.TabIndex = 0
        Me.Label_車輌重量.Text = "車両重量"
        '
        'TextBox_車輌重量
        '
        Me.TextBox_車輌重量.Location = New System.Drawing.Point(275, 43)
        Me.TextBox_車輌重量.MaxLength = 20
        Me.TextBox_車輌重量.Name = "TextBox_車輌重量"
        Me.TextBox_車輌重量.ReadOnly = True
        Me.TextBox_車輌重量.Size = New System.Drawing.Size(105, 19)
        Me.TextBox_車輌重量.TabIndex = 0
        Me.TextBox_車輌重量.TabStop = False
        '
        'Label_排気量
        '
        Me.Label_排気量.AutoSize = True
        Me.Label_排気量.Location = New System.Drawing.Point(10, 66)
        Me.Label_排気量.Name = "Label_排気量"
        Me.Label_排気量.Size = New System.Drawing.Size(41, 12)
        Me.Label_排気量.TabIndex = 0
        Me.Label_排気量.Text = "排気量"
        '
        'TextBox_排気量
        '
        Me.TextBox_排気量.Location = New System.Drawing.Point(100, 63)
        Me.TextBox_排気量.MaxLength = 20
        Me.TextBox_排気量.Name = "TextBox_排気量"
        Me.TextBox_排気量.ReadOnly = True
        Me.TextBox_排気量.Size = New System.Drawing.Size(105, 19)
        Me.TextBox_排気量.TabIndex = 0
        Me.TextBox_排気量.TabStop = False
        '
        'Button_自賠責保険参照
        '
        Me.Button_自賠責保険参照.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_自賠責保険参照.Location = New System.Drawing.Point(412, 407)
        Me.Button_自賠責保険参照.Name = "Button_自賠責保険参照"
        Me.Button_自賠責保険参照.Size = New System.Drawing.Size(85, 18)
        Me.Button_自賠責保険参照.TabIndex = 0
        Me.Button_自賠責保険参照.TabStop = False
        Me.Button_自賠責保険参照.Text = "自賠責保険"
        Me.Button_自賠責保険参照.UseVisualStyleBackColor = True
        '
        'Button_重量税参照
        '
        Me.Button_重量税参照.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_重量税参照.Location = New System.Drawing.Point(412, 387)
        Me.Button_重量税参照.Name = "Button_重量税参照"
        Me.Button_重量税参照.Size = New System.Drawing.Size(85, 18)
        Me.Button_重量税参照.TabIndex = 0
        Me.Button_重量税参照.TabStop = False
        Me.Button_重量税参照.Text = "重量税"
        Me.Button_重量税参照.UseVisualStyleBackColor = True
        '
        'TextBox_支払総額
        '
        Me.TextBox_支払総額.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_支払総額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_支払総額.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_支払総額.Location = New System.Drawing.Point(700, 450)
        Me.TextBox_支払総額.MaxLength = 8
        Me.TextBox_支払総額.Name = "TextBox_支払総額"
        Me.TextBox_支払総額.ReadOnly = True
        Me.TextBox_支払総額.Size = New System.Drawing.Size(77, 12)
        Me.TextBox_支払総額.TabIndex = 0
        Me.TextBox_支払総額.TabStop = False
        Me.TextBox_支払総額.Text = "0"
        Me.TextBox_支払総額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_支払総額
        '
        Me.Label_支払総額.AutoSize = True
        Me.Label_支払総額.Location = New System.Drawing.Point(603, 450)
        Me.Label_支払総額.Name = "Label_支払総額"
        Me.Label_支払総額.Size = New System.Drawing.Size(53, 12)
        Me.Label_支払総額.TabIndex = 0
        Me.Label_支払総額.Text = "支払総額"
        '
        'TextBox_売先住所
        '
        Me.TextBox_売先住所.Location = New System.Drawing.Point(500, 23)
        Me.TextBox_売先住所.MaxLength = 100
        Me.TextBox_売先住所.Name = "TextBox_売先住所"
        Me.TextBox_売先住所.ReadOnly = True
        Me.TextBox_売先住所.Size = New System.Drawing.Size(280, 19)
        Me.TextBox_売先住所.TabIndex = 6
        '
        'TextBox_他法定費用
        '
        Me.TextBox_他法定費用.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_他法定費用.Location = New System.Drawing.Point(500, 467)
        Me.TextBox_他法定費用.MaxLength = 8
        Me.TextBox_他法定費用.Name = "TextBox_他法定費用"
        Me.TextBox_他法定費用.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_他法定費用.TabIndex = 22
        Me.TextBox_他法定費用.Text = "0"
        Me.TextBox_他法定費用.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_証紙印紙代
        '
        Me.TextBox_証紙印紙代.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_証紙印紙代.Location = New System.Drawing.Point(500, 427)
        Me.TextBox_証紙印紙代.MaxLength = 8
        Me.TextBox_証紙印紙代.Name = "TextBox_証紙印紙代"
        Me.TextBox_証紙印紙代.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_証紙印紙代.TabIndex = 20
        Me.TextBox_証紙印紙代.Text = "0"
        Me.TextBox_証紙印紙代.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_リサイクル税
        '
        Me.TextBox_リサイクル税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_リサイクル税.Location = New System.Drawing.Point(500, 447)
        Me.TextBox_リサイクル税.MaxLength = 8
        Me.TextBox_リサイクル税.Name = "TextBox_リサイクル税"
        Me.TextBox_リサイクル税.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_リサイクル税.TabIndex = 21
        Me.TextBox_リサイクル税.Text = "0"
        Me.TextBox_リサイクル税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_自賠責保険料
        '
        Me.TextBox_自賠責保険料.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_自賠責保険料.Location = New System.Drawing.Point(500, 407)
        Me.TextBox_自賠責保険料.MaxLength = 8
        Me.TextBox_自賠責保険料.Name = "TextBox_自賠責保険料"
        Me.TextBox_自賠責保険料.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_自賠責保険料.TabIndex = 19
        Me.TextBox_自賠責保険料.Text = "0"
        Me.TextBox_自賠責保険料.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_重量税
        '
        Me.TextBox_重量税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_重量税.Location = New System.Drawing.Point(500, 387)
        Me.TextBox_重量税.MaxLength = 8
        Me.TextBox_重量税.Name = "TextBox_重量税"
        Me.TextBox_重量税.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_重量税.TabIndex = 18
        Me.TextBox_重量税.Text = "0"
        Me.TextBox_重量税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_証紙印紙代
        '
        Me.Label_証紙印紙代.AutoSize = True
        Me.Label_証紙印紙代.Location = New System.Drawing.Point(410, 430)
        Me.Label_証紙印紙代.Name = "Label_証紙印紙代"
        Me.Label_証紙印紙代.Size = New System.Drawing.Size(71, 12)
        Me.Label_証紙印紙代.TabIndex = 0
        Me.Label_証紙印紙代.Text = "証紙・印紙代"
        '
        'Label_リサイクル税
        '
        Me.Label_リサイクル税.AutoSize = True
        Me.Label_リサイクル税.Location = New System.Drawing.Point(410, 450)
        Me.Label_リサイクル税.Name = "Label_リサイクル税"
        Me.Label_リサイクル税.Size = New System.Drawing.Size(61, 12)
        Me.Label_リサイクル税.TabIndex = 0
        Me.Label_リサイクル税.Text = "リサイクル税"
        '
        'TextBox_消費税
        '
        Me.TextBox_消費税.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_消費税.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_消費税.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_消費税.Location = New System.Drawing.Point(700, 430)
        Me.TextBox_消費税.MaxLength = 8
        Me.TextBox_消費税.Name = "TextBox_消費税"
        Me.TextBox_消費税.ReadOnly = True
        Me.TextBox_消費税.Size = New System.Drawing.Size(77, 12)
        Me.TextBox_消費税.TabIndex = 0
        Me.TextBox_消費税.TabStop = False
        Me.TextBox_消費税.Text = "0"
        Me.TextBox_消費税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_部品小計
        '
        Me.TextBox_部品小計.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_部品小計.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_部品小計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_部品小計.Location = New System.Drawing.Point(700, 390)
        Me.TextBox_部品小計.MaxLength = 8
        Me.TextBox_部品小計.Name = "TextBox_部品小計"
        Me.TextBox_部品小計.ReadOnly = True
        Me.TextBox_部品小計.Size = New System.Drawing.Size(77, 12)
        Me.TextBox_部品小計.TabIndex = 0
        Me.TextBox_部品小計.TabStop = False
        Me.TextBox_部品小計.Text = "0"
        Me.TextBox_部品小計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売先ID
        '
        Me.TextBox_売先ID.Location = New System.Drawing.Point(700, 3)
        Me.TextBox_売先ID.MaxLength = 8
        Me.TextBox_売先ID.Name = "TextBox_売先ID"
        Me.TextBox_売先ID.ReadOnly = True
        Me.TextBox_売先ID.Size = New System.Drawing.Size(35, 19)
        Me.TextBox_売先ID.TabIndex = 0
        Me.TextBox_売先ID.TabStop = False
        '
        'TextBox_売先
        '
        Me.TextBox_売先.Location = New System.Drawing.Point(500, 3)
        Me.TextBox_売先.MaxLength = 50
        Me.TextBox_売先.Name = "TextBox_売先"
        Me.TextBox_売先.ReadOnly = True
        Me.TextBox_売先.Size = New System.Drawing.Size(200, 19)
        Me.TextBox_売先.TabIndex = 5
        '
        'TextBox_売先携帯電話
        '
        Me.TextBox_売先携帯電話.Location = New System.Drawing.Point(640, 43)
        Me.TextBox_売先携帯電話.MaxLength = 13
        Me.TextBox_売先携帯電話.Name = "TextBox_売先携帯電話"
        Me.TextBox_売先携帯電話.ReadOnly = True
        Me.TextBox_売先携帯電話.Size = New System.Drawing.Size(140, 19)
        Me.TextBox_売先携帯電話.TabIndex = 8
        '
        'TextBox_売先電話番号
        '
        Me.TextBox_売先電話番号.Location = New System.Drawing.Point(500, 43)
        Me.TextBox_売先電話番号.MaxLength = 13
        Me.TextBox_売先電話番号.Name = "TextBox_売先電話番号"
        Me.TextBox_売先電話番号.ReadOnly = True
        Me.TextBox_売先電話番号.Size = New System.Drawing.Size(140, 19)
        Me.TextBox_売先電話番号.TabIndex = 7
        '
        'Label_売先電話番号
        '
        Me.Label_売先電話番号.AutoSize = True
        Me.Label_売先電話番号.Location = New System.Drawing.Point(410, 46)
        Me.Label_売先電話番号.Name = "Label_売先電話番号"
        Me.Label_売先電話番号.Size = New System.Drawing.Size(83, 12)
        Me.Label_売先電話番号.TabIndex = 0
        Me.Label_売先電話番号.Text = "電話番号/携帯"
        '
        'Label_売先住所
        '
        Me.Label_売先住所.AutoSize = True
        Me.Label_売先住所.Location = New System.Drawing.Point(410, 26)
        Me.Label_売先住所.Name = "Label_売先住所"
        Me.Label_売先住所.Size = New System.Drawing.Size(29, 12)
        Me.Label_売先住所.TabIndex = 0
        Me.Label_売先住所.Text = "住所"
        '
        'Label_売上時車検期限
        '
        Me.Label_売上時車検期限.AutoSize = True
        Me.Label_売上時車検期限.Location = New System.Drawing.Point(211, 66)
        Me.Label_売上時車検期限.Name = "Label_売上時車検期限"
        Me.Label_売上時車検期限.Size = New System.Drawing.Size(53, 12)
        Me.Label_売上時車検期限.TabIndex = 0
        Me.Label_売上時車検期限.Text = "車検期限"
        '
        'TextBox_車検期限
        '
        Me.TextBox_車検期限.Location = New System.Drawing.Point(275, 63)
        Me.TextBox_車検期限.MaxLength = 20
        Me.TextBox_車検期限.Name = "TextBox_車検期限"
        Me.TextBox_車検期限.ReadOnly = True
        Me.TextBox_車検期限.Size = New System.Drawing.Size(105, 19)
        Me.TextBox_車検期限.TabIndex = 0
        Me.TextBox_車検期限.TabStop = False
        '
        'Label_売上時登録番号
        '
        Me.Label_売上時登録番号.AutoSize = True
        Me.Label_売上時登録番号.Location = New System.Drawing.Point(10, 46)
        Me.Label_売上時登録番号.Name = "Label_売上時登録番号"
        Me.Label_売上時登録番号.Size = New System.Drawing.Size(43, 12)
        Me.Label_売上時登録番号.TabIndex = 0
        Me.Label_売上時登録番号.Text = "登録No"
        '
        'TextBox_売上時登録番号
        '
        Me.TextBox_売上時登録番号.Location = New System.Drawing.Point(100, 43)
        Me.TextBox_売上時登録番号.MaxLength = 20
        Me.TextBox_売上時登録番号.Name = "TextBox_売上時登録番号"
        Me.TextBox_売上時登録番号.ReadOnly = True
        Me.TextBox_売上時登録番号.Size = New System.Drawing.Size(105, 19)
        Me.TextBox_売上時登録番号.TabIndex = 4
        '
        'TextBox_消費税率
        '
        Me.TextBox_消費税率.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_消費税率.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_消費税率.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_消費税率.Location = New System.Drawing.Point(654, 427)
        Me.TextBox_消費税率.MaxLength = 3
        Me.TextBox_消費税率.Name = "TextBox_消費税率"
        Me.TextBox_消費税率.Size = New System.Drawing.Size(19, 19)
        Me.TextBox_消費税率.TabIndex = 0
        Me.TextBox_消費税率.TabStop = False
        Me.TextBox_消費税率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_売上他消費税
        '
        Me.Label_売上他消費税.AutoSize = True
        Me.Label_売上他消費税.Location = New System.Drawing.Point(603, 430)
        Me.Label_売上他消費税.Name = "Label_売上他消費税"
        Me.Label_売上他消費税.Size = New System.Drawing.Size(89, 12)
        Me.Label_売上他消費税.TabIndex = 0
        Me.Label_売上他消費税.Text = "消費税         ％"
        '
        'Label_部品小計
        '
        Me.Label_部品小計.AutoSize = True
        Me.Label_部品小計.Location = New System.Drawing.Point(603, 390)
        Me.Label_部品小計.Name = "Label_部品小計"
        Me.Label_部品小計.Size = New System.Drawing.Size(53, 12)
        Me.Label_部品小計.TabIndex = 0
        Me.Label_部品小計.Text = "部品小計"
        '
        'Label_コメント
        '
        Me.Label_コメント.AutoSize = True
        Me.Label_コメント.Location = New System.Drawing.Point(10, 390)
        Me.Label_コメント.Name = "Label_コメント"
        Me.Label_コメント.Size = New System.Drawing.Size(38, 12)
        Me.Label_コメント.TabIndex = 0
        Me.Label_コメント.Text = "コメント"
        '
        'Label_年式
        '
        Me.Label_年式.AutoSize = True
        Me.Label_年式.Location = New System.Drawing.Point(10, 26)
        Me.Label_年式.Name = "Label_年式"
        Me.Label_年式.Size = New System.Drawing.Size(29, 12)
        Me.Label_年式.TabIndex = 0
        Me.Label_年式.Text = "年式"
        '
        'Label_型式
        '
        Me.Label_型式.AutoSize = True
        Me.Label_型式.Location = New System.Drawing.Point(211, 26)
        Me.Label_型式.Name = "Label_型式"
        Me.Label_型式.Size = New System.Drawing.Size(29, 12)
        Me.Label_型式.TabIndex = 0
        Me.Label_型式.Text = "型式"
        '
        'TextBox_型式
        '
        Me.TextBox_型式.Location = New System.Drawing.Point(275, 23)
        Me.TextBox_型式.MaxLength = 20
        Me.TextBox_型式.Name = "TextBox_型式"
        Me.TextBox_型式.ReadOnly = True
        Me.TextBox_型式.Size = New System.Drawing.Size(105, 19)
        Me.TextBox_型式.TabIndex = 3
        '
        'Label_受付日
        '
        Me.Label_受付日.AutoSize = True
        Me.Label_受付日.Location = New System.Drawing.Point(210, 98)
        Me.Label_受付日.Name = "Label_受付日"
        Me.Label_受付日.Size = New System.Drawing.Size(41, 12)
        Me.Label_受付日.TabIndex = 0
        Me.Label_受付日.Text = "受付日"
        '
        'TextBox_受付日
        '
        Me.TextBox_受付日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_受付日.Location = New System.Drawing.Point(250, 95)
        Me.TextBox_受付日.MaxLength = 10
        Me.TextBox_受付日.Name = "TextBox_受付日"
        Me.TextBox_受付日.Size = New System.Drawing.Size(70, 19)
        Me.TextBox_受付日.TabIndex = 10
        '
        'TextBox_完了日
        '
        Me.TextBox_完了日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_完了日.Location = New System.Drawing.Point(370, 95)
        Me.TextBox_完了日.MaxLength = 10
        Me.TextBox_完了日.Name = "TextBox_完了日"
        Me.TextBox_完了日.Size = New System.Drawing.Size(70, 19)
        Me.TextBox_完了日.TabIndex = 11
        '
        'Label_完了日
        '
        Me.Label_完了日.AutoSize = True
        Me.Label_完了日.Location = New System.Drawing.Point(330, 98)
        Me.Label_完了日.Name = "Label_完了日"
        Me.Label_完了日.Size = New System.Drawing.Size(41, 12)
        Me.Label_完了日.TabIndex = 0
        Me.Label_完了日.Text = "完了日"
        '
        'TextBox_コメント
        '
        Me.TextBox_コメント.Location = New System.Drawing.Point(65, 387)
        Me.TextBox_コメント.MaxLength = 200
        Me.TextBox_コメント.Multiline = True
        Me.TextBox_コメント.Name = "TextBox_コメント"
        Me.TextBox_コメント.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_コメント.Size = New System.Drawing.Size(340, 59)
        Me.TextBox_コメント.TabIndex = 16
        '
        'TextBox_粗利
        '
        Me.TextBox_粗利.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_粗利.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_粗利.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_粗利.Location = New System.Drawing.Point(700, 490)
        Me.TextBox_粗利.MaxLength = 8
        Me.TextBox_粗利.Name = "TextBox_粗利"
        Me.TextBox_粗利.ReadOnly = True
        Me.TextBox_粗利.Size = New System.Drawing.Size(77, 12)
        Me.TextBox_粗利.TabIndex = 0
        Me.TextBox_粗利.TabStop = False
        Me.TextBox_粗利.Text = "0"
        Me.TextBox_粗利.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_粗利
        '
        Me.Label_粗利.AutoSize = True
        Me.Label_粗利.Location = New System.Drawing.Point(603, 490)
        Me.Label_粗利.Name = "Label_粗利"
        Me.Label_粗利.Size = New System.Drawing.Size(53, 12)
        Me.Label_粗利.TabIndex = 0
        Me.Label_粗利.Text = "粗利概算"
        '
        'TextBox_年式
        '
        Me.TextBox_年式.Location = New System.Drawing.Point(100, 23)
        Me.TextBox_年式.MaxLength = 20
        Me.TextBox_年式.Name = "TextBox_年式"
        Me.TextBox_年式.ReadOnly = True
        Me.TextBox_年式.Size = New System.Drawing.Size(105, 19)
        Me.TextBox_年式.TabIndex = 2
        '
        'Label_売先名称
        '
        Me.Label_売先名称.AutoSize = True
        Me.Label_売先名称.Location = New System.Drawing.Point(410, 6)
        Me.Label_売先名称.Name = "Label_売先名称"
        Me.Label_売先名称.Size = New System.Drawing.Size(29, 12)
        Me.Label_売先名称.TabIndex = 0
        Me.Label_売先名称.Text = "名称"
        '
        'Label_車名
        '
        Me.Label_車名.AutoSize = True
        Me.Label_車名.Location = New System.Drawing.Point(10, 6)
        Me.Label_車名.Name = "Label_車名"
        Me.Label_車名.Size = New System.Drawing.Size(72, 12)
        Me.Label_車名.TabIndex = 0
        Me.Label_車名.Text = "車名・グレード"
        '
        'TextBox_車名
        '
        Me.TextBox_車名.Location = New System.Drawing.Point(100, 3)
        Me.TextBox_車名.MaxLength = 50
        Me.TextBox_車名.Name = "TextBox_車名"
        Me.TextBox_車名.ReadOnly = True
        Me.TextBox_車名.Size = New System.Drawing.Size(245, 19)
        Me.TextBox_車名.TabIndex = 1
        '
        'TextBox_CarID
        '
        Me.TextBox_CarID.Location = New System.Drawing.Point(345, 3)
        Me.TextBox_CarID.MaxLength = 8
        Me.TextBox_CarID.Name = "TextBox_CarID"
        Me.TextBox_CarID.ReadOnly = True
        Me.TextBox_CarID.Size = New System.Drawing.Size(35, 19)
        Me.TextBox_CarID.TabIndex = 0
        Me.TextBox_CarID.TabStop = False
        '
        'TextBox_工賃小計
        '
        Me.TextBox_工賃小計.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_工賃小計.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_工賃小計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_工賃小計.Location = New System.Drawing.Point(700, 410)
        Me.TextBox_工賃小計.MaxLength = 8
        Me.TextBox_工賃小計.Name = "TextBox_工賃小計"
        Me.TextBox_工賃小計.ReadOnly = True
        Me.TextBox_工賃小計.Size = New System.Drawing.Size(77, 12)
        Me.TextBox_工賃小計.TabIndex = 0
        Me.TextBox_工賃小計.TabStop = False
        Me.TextBox_工賃小計.Text = "0"
        Me.TextBox_工賃小計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_工賃小計
        '
        Me.Label_工賃小計.AutoSize = True
        Me.Label_工賃小計.Location = New System.Drawing.Point(603, 410)
        Me.Label_工賃小計.Name = "Label_工賃小計"
        Me.Label_工賃小計.Size = New System.Drawing.Size(53, 12)
        Me.Label_工賃小計.TabIndex = 0
        Me.Label_工賃小計.Text = "工賃小計"
        '
        'Label_修理備考
        '
        Me.Label_修理備考.AutoSize = True
        Me.Label_修理備考.Location = New System.Drawing.Point(10, 450)
        Me.Label_修理備考.Name = "Label_修理備考"
        Me.Label_修理備考.Size = New System.Drawing.Size(53, 12)
        Me.Label_修理備考.TabIndex = 0
        Me.Label_修理備考.Text = "修理備考"
        '
        'TextBox_修理備考
        '
        Me.TextBox_修理備考.Location = New System.Drawing.Point(65, 447)
        Me.TextBox_修理備考.MaxLength = 1000
        Me.TextBox_修理備考.Multiline = True
        Me.TextBox_修理備考.Name = "TextBox_修理備考"
        Me.TextBox_修理備考.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_修理備考.Size = New System.Drawing.Size(340, 59)
        Me.TextBox_修理備考.TabIndex = 17
        '
        'TextBox_法定費用小計
        '
        Me.TextBox_法定費用小計.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_法定費用小計.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_法定費用小計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_法定費用小計.Location = New System.Drawing.Point(500, 490)
        Me.TextBox_法定費用小計.MaxLength = 8
        Me.TextBox_法定費用小計.Name = "TextBox_法定費用小計"
        Me.TextBox_法定費用小計.ReadOnly = True
        Me.TextBox_法定費用小計.Size = New System.Drawing.Size(77, 12)
        Me.TextBox_法定費用小計.TabIndex = 0
        Me.TextBox_法定費用小計.TabStop = False
        Me.TextBox_法定費用小計.Text = "0"
        Me.TextBox_法定費用小計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_法定費用小計
        '
        Me.Label_法定費用小計.AutoSize = True
        Me.Label_法定費用小計.Location = New System.Drawing.Point(410, 490)
        Me.Label_法定費用小計.Name = "Label_法定費用小計"
        Me.Label_法定費用小計.Size = New System.Drawing.Size(77, 12)
        Me.Label_法定費用小計.TabIndex = 0
        Me.Label_法定費用小計.Text = "法定費用小計"
        '
        'Label_セット
        '
        Me.Label_セット.AutoSize = True
        Me.Label_セット.Location = New System.Drawing.Point(450, 97)
        Me.Label_セット.Name = "Label_セット"
        Me.Label_セット.Size = New System.Drawing.Size(59, 12)
        Me.Label_セット.TabIndex = 0
        Me.Label_セット.Text = "テンプレート"
        '
        'ComboBox_テンプレート
        '
        Me.ComboBox_テンプレート.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_テンプレート.FormattingEnabled = True
        Me.ComboBox_テンプレート.Location = New System.Drawing.Point(510, 93)
        Me.ComboBox_テンプレート.MaxLength = 50
        Me.ComboBox_テンプレート.Name = "ComboBox_テンプレート"
        Me.ComboBox_テンプレート.Size = New System.Drawing.Size(180, 20)
        Me.ComboBox_テンプレート.Sorted = True
        Me.ComboBox_テンプレート.TabIndex = 12
        '
        'TextBox_ID
        '
        Me.TextBox_ID.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_ID.Location = New System.Drawing.Point(10, 95)
        Me.TextBox_ID.MaxLength = 8
        Me.TextBox_ID.Name = "TextBox_ID"
        Me.TextBox_ID.ReadOnly = True
        Me.TextBox_ID.Size = New System.Drawing.Size(35, 19)
        Me.TextBox_ID.TabIndex = 0
        Me.TextBox_ID.TabStop = False
        Me.TextBox_ID.Text = "New"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(3, 85)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(787, 1)
        Me.PictureBox1.TabIndex = 454
        Me.PictureBox1.TabStop = False
        '
        'TableLayoutPanel_Maintenance
        '
        Me.TableLayoutPanel_Maintenance.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel_Maintenance.ColumnCount = 7
        Me.TableLayoutPanel_Maintenance.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel_Maintenance.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel_Maintenance.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel_Maintenance.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel_Maintenance.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel_Maintenance.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目1, 1, 0)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価1, 2, 0)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量1, 3, 0)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計1, 4, 0)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_1, 0, 0)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_20, 0, 19)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_19, 0, 18)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_18, 0, 17)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_17, 0, 16)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_16, 0, 15)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_15, 0, 14)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_2, 0, 1)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_14, 0, 13)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_13, 0, 12)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_12, 0, 11)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目20, 1, 19)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_11, 0, 10)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_10, 0, 9)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_9, 0, 8)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_8, 0, 7)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_7, 0, 6)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_6, 0, 5)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_5, 0, 4)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_3, 0, 2)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.Label_4, 0, 3)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目19, 1, 18)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目18, 1, 17)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目17, 1, 16)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目16, 1, 15)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目15, 1, 14)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目14, 1, 13)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目13, 1, 12)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目12, 1, 11)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目11, 1, 10)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目10, 1, 9)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目8, 1, 7)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目7, 1, 6)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目9, 1, 8)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目6, 1, 5)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目5, 1, 4)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目2, 1, 1)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目3, 1, 2)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_項目4, 1, 3)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価2, 2, 1)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価3, 2, 2)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃1, 5, 0)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価1, 6, 0)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価2, 6, 1)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量2, 3, 1)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計2, 4, 1)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価4, 2, 3)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価5, 2, 4)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価6, 2, 5)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価7, 2, 6)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価8, 2, 7)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価9, 2, 8)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価10, 2, 9)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価11, 2, 10)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価12, 2, 11)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価13, 2, 12)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価14, 2, 13)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価15, 2, 14)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価16, 2, 15)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価17, 2, 16)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価18, 2, 17)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価19, 2, 18)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_単価20, 2, 19)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計3, 4, 2)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計4, 4, 3)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計6, 4, 5)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計8, 4, 7)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計9, 4, 8)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計10, 4, 9)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計11, 4, 10)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計12, 4, 11)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計13, 4, 12)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計14, 4, 13)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計15, 4, 14)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計16, 4, 15)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計17, 4, 16)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計18, 4, 17)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計19, 4, 18)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計20, 4, 19)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃2, 5, 1)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃3, 5, 2)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃4, 5, 3)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃5, 5, 4)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃6, 5, 5)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃7, 5, 6)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃8, 5, 7)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃9, 5, 8)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃10, 5, 9)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃11, 5, 10)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃12, 5, 11)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃13, 5, 12)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃14, 5, 13)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃15, 5, 14)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃16, 5, 15)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃17, 5, 16)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃18, 5, 17)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃19, 5, 18)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_工賃20, 5, 19)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価3, 6, 2)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価4, 6, 3)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価5, 6, 4)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量20, 3, 19)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価6, 6, 5)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価7, 6, 6)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価8, 6, 7)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価9, 6, 8)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価10, 6, 9)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価11, 6, 10)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価12, 6, 11)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価13, 6, 12)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価14, 6, 13)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価15, 6, 14)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価16, 6, 15)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価17, 6, 16)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価18, 6, 17)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価19, 6, 18)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_原価20, 6, 19)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量19, 3, 18)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量18, 3, 17)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量17, 3, 16)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量16, 3, 15)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量15, 3, 14)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量14, 3, 13)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量13, 3, 12)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量12, 3, 11)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量11, 3, 10)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量10, 3, 9)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量9, 3, 8)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量8, 3, 7)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量7, 3, 6)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量6, 3, 5)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量3, 3, 2)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量4, 3, 3)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_数量5, 3, 4)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計5, 4, 4)
        Me.TableLayoutPanel_Maintenance.Controls.Add(Me.TextBox_計7, 4, 6)
        Me.TableLayoutPanel_Maintenance.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel_Maintenance.Name = "TableLayoutPanel_Maintenance"
        Me.TableLayoutPanel_Maintenance.RowCount = 20
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel_Maintenance.Size = New System.Drawing.Size(745, 422)
        Me.TableLayoutPanel_Maintenance.TabIndex = 0
        '
        'TextBox_項目1
        '
        Me.TextBox_項目1.Location = New System.Drawing.Point(22, 1)
        Me.TextBox_項目1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目1.MaxLength = 50
        Me.TextBox_項目1.Name = "TextBox_項目1"
        Me.TextBox_項目1.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目1.TabIndex = 1
        '
        'TextBox_単価1
        '
        Me.TextBox_単価1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価1.Location = New System.Drawing.Point(373, 1)
        Me.TextBox_単価1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価1.MaxLength = 8
        Me.TextBox_単価1.Name = "TextBox_単価1"
        Me.TextBox_単価1.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価1.TabIndex = 2
        Me.TextBox_単価1.Text = "0"
        Me.TextBox_単価1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量1
        '
        Me.TextBox_数量1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量1.Location = New System.Drawing.Point(454, 1)
        Me.TextBox_数量1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量1.MaxLength = 4
        Me.TextBox_数量1.Name = "TextBox_数量1"
        Me.TextBox_数量1.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量1.TabIndex = 3
        Me.TextBox_数量1.Text = "0"
        Me.TextBox_数量1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計1
        '
        Me.TextBox_計1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計1.Location = New System.Drawing.Point(495, 1)
        Me.TextBox_計1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計1.MaxLength = 8
        Me.TextBox_計1.Name = "TextBox_計1"
        Me.TextBox_計1.ReadOnly = True
        Me.TextBox_計1.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計1.TabIndex = 0
        Me.TextBox_計1.TabStop = False
        Me.TextBox_計1.Text = "0"
        Me.TextBox_計1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_1
        '
        Me.Label_1.AutoSize = True
        Me.Label_1.Location = New System.Drawing.Point(1, 4)
        Me.Label_1.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_1.Name = "Label_1"
        Me.Label_1.Size = New System.Drawing.Size(11, 12)
        Me.Label_1.TabIndex = 0
        Me.Label_1.Text = "1"
        Me.Label_1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_20
        '
        Me.Label_20.AutoSize = True
        Me.Label_20.Location = New System.Drawing.Point(1, 403)
        Me.Label_20.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_20.Name = "Label_20"
        Me.Label_20.Size = New System.Drawing.Size(17, 12)
        Me.Label_20.TabIndex = 0
        Me.Label_20.Text = "20"
        Me.Label_20.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_19
        '
        Me.Label_19.AutoSize = True
        Me.Label_19.Location = New System.Drawing.Point(1, 382)
        Me.Label_19.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_19.Name = "Label_19"
        Me.Label_19.Size = New System.Drawing.Size(17, 12)
        Me.Label_19.TabIndex = 0
        Me.Label_19.Text = "19"
        Me.Label_19.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_18
        '
        Me.Label_18.AutoSize = True
        Me.Label_18.Location = New System.Drawing.Point(1, 361)
        Me.Label_18.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_18.Name = "Label_18"
        Me.Label_18.Size = New System.Drawing.Size(17, 12)
        Me.Label_18.TabIndex = 0
        Me.Label_18.Text = "18"
        Me.Label_18.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_17
        '
        Me.Label_17.AutoSize = True
        Me.Label_17.Location = New System.Drawing.Point(1, 340)
        Me.Label_17.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_17.Name = "Label_17"
        Me.Label_17.Size = New System.Drawing.Size(17, 12)
        Me.Label_17.TabIndex = 0
        Me.Label_17.Text = "17"
        Me.Label_17.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_16
        '
        Me.Label_16.AutoSize = True
        Me.Label_16.Location = New System.Drawing.Point(1, 319)
        Me.Label_16.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_16.Name = "Label_16"
        Me.Label_16.Size = New System.Drawing.Size(17, 12)
        Me.Label_16.TabIndex = 0
        Me.Label_16.Text = "16"
        Me.Label_16.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_15
        '
        Me.Label_15.AutoSize = True
        Me.Label_15.Location = New System.Drawing.Point(1, 298)
        Me.Label_15.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_15.Name = "Label_15"
        Me.Label_15.Size = New System.Drawing.Size(17, 12)
        Me.Label_15.TabIndex = 0
        Me.Label_15.Text = "15"
        Me.Label_15.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_2
        '
        Me.Label_2.AutoSize = True
        Me.Label_2.Location = New System.Drawing.Point(1, 25)
        Me.Label_2.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_2.Name = "Label_2"
        Me.Label_2.Size = New System.Drawing.Size(11, 12)
        Me.Label_2.TabIndex = 0
        Me.Label_2.Text = "2"
        Me.Label_2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_14
        '
        Me.Label_14.AutoSize = True
        Me.Label_14.Location = New System.Drawing.Point(1, 277)
        Me.Label_14.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_14.Name = "Label_14"
        Me.Label_14.Size = New System.Drawing.Size(17, 12)
        Me.Label_14.TabIndex = 0
        Me.Label_14.Text = "14"
        Me.Label_14.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_13
        '
        Me.Label_13.AutoSize = True
        Me.Label_13.Location = New System.Drawing.Point(1, 256)
        Me.Label_13.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_13.Name = "Label_13"
        Me.Label_13.Size = New System.Drawing.Size(17, 12)
        Me.Label_13.TabIndex = 0
        Me.Label_13.Text = "13"
        Me.Label_13.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_12
        '
        Me.Label_12.AutoSize = True
        Me.Label_12.Location = New System.Drawing.Point(1, 235)
        Me.Label_12.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_12.Name = "Label_12"
        Me.Label_12.Size = New System.Drawing.Size(17, 12)
        Me.Label_12.TabIndex = 0
        Me.Label_12.Text = "12"
        Me.Label_12.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox_項目20
        '
        Me.TextBox_項目20.Location = New System.Drawing.Point(22, 400)
        Me.TextBox_項目20.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目20.MaxLength = 50
        Me.TextBox_項目20.Name = "TextBox_項目20"
        Me.TextBox_項目20.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目20.TabIndex = 96
        '
        'Label_11
        '
        Me.Label_11.AutoSize = True
        Me.Label_11.Location = New System.Drawing.Point(1, 214)
        Me.Label_11.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_11.Name = "Label_11"
        Me.Label_11.Size = New System.Drawing.Size(17, 12)
        Me.Label_11.TabIndex = 0
        Me.Label_11.Text = "11"
        Me.Label_11.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_10
        '
        Me.Label_10.AutoSize = True
        Me.Label_10.Location = New System.Drawing.Point(1, 193)
        Me.Label_10.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_10.Name = "Label_10"
        Me.Label_10.Size = New System.Drawing.Size(17, 12)
        Me.Label_10.TabIndex = 0
        Me.Label_10.Text = "10"
        Me.Label_10.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_9
        '
        Me.Label_9.AutoSize = True
        Me.Label_9.Location = New System.Drawing.Point(1, 172)
        Me.Label_9.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_9.Name = "Label_9"
        Me.Label_9.Size = New System.Drawing.Size(11, 12)
        Me.Label_9.TabIndex = 0
        Me.Label_9.Text = "9"
        Me.Label_9.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_8
        '
        Me.Label_8.AutoSize = True
        Me.Label_8.Location = New System.Drawing.Point(1, 151)
        Me.Label_8.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_8.Name = "Label_8"
        Me.Label_8.Size = New System.Drawing.Size(11, 12)
        Me.Label_8.TabIndex = 0
        Me.Label_8.Text = "8"
        Me.Label_8.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_7
        '
        Me.Label_7.AutoSize = True
        Me.Label_7.Location = New System.Drawing.Point(1, 130)
        Me.Label_7.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_7.Name = "Label_7"
        Me.Label_7.Size = New System.Drawing.Size(11, 12)
        Me.Label_7.TabIndex = 0
        Me.Label_7.Text = "7"
        Me.Label_7.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_6
        '
        Me.Label_6.AutoSize = True
        Me.Label_6.Location = New System.Drawing.Point(1, 109)
        Me.Label_6.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_6.Name = "Label_6"
        Me.Label_6.Size = New System.Drawing.Size(11, 12)
        Me.Label_6.TabIndex = 0
        Me.Label_6.Text = "6"
        Me.Label_6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_5
        '
        Me.Label_5.AutoSize = True
        Me.Label_5.Location = New System.Drawing.Point(1, 88)
        Me.Label_5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_5.Name = "Label_5"
        Me.Label_5.Size = New System.Drawing.Size(11, 12)
        Me.Label_5.TabIndex = 0
        Me.Label_5.Text = "5"
        Me.Label_5.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_3
        '
        Me.Label_3.AutoSize = True
        Me.Label_3.Location = New System.Drawing.Point(1, 46)
        Me.Label_3.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_3.Name = "Label_3"
        Me.Label_3.Size = New System.Drawing.Size(11, 12)
        Me.Label_3.TabIndex = 0
        Me.Label_3.Text = "3"
        Me.Label_3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label_4
        '
        Me.Label_4.AutoSize = True
        Me.Label_4.Location = New System.Drawing.Point(1, 67)
        Me.Label_4.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.Label_4.Name = "Label_4"
        Me.Label_4.Size = New System.Drawing.Size(11, 12)
        Me.Label_4.TabIndex = 0
        Me.Label_4.Text = "4"
        Me.Label_4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'TextBox_項目19
        '
        Me.TextBox_項目19.Location = New System.Drawing.Point(22, 379)
        Me.TextBox_項目19.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目19.MaxLength = 50
        Me.TextBox_項目19.Name = "TextBox_項目19"
        Me.TextBox_項目19.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目19.TabIndex = 91
        '
        'TextBox_項目18
        '
        Me.TextBox_項目18.Location = New System.Drawing.Point(22, 358)
        Me.TextBox_項目18.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目18.MaxLength = 50
        Me.TextBox_項目18.Name = "TextBox_項目18"
        Me.TextBox_項目18.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目18.TabIndex = 86
        '
        'TextBox_項目17
        '
        Me.TextBox_項目17.Location = New System.Drawing.Point(22, 337)
        Me.TextBox_項目17.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目17.MaxLength = 50
        Me.TextBox_項目17.Name = "TextBox_項目17"
        Me.TextBox_項目17.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目17.TabIndex = 81
        '
        'TextBox_項目16
        '
        Me.TextBox_項目16.Location = New System.Drawing.Point(22, 316)
        Me.TextBox_項目16.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目16.MaxLength = 50
        Me.TextBox_項目16.Name = "TextBox_項目16"
        Me.TextBox_項目16.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目16.TabIndex = 76
        '
        'TextBox_項目15
        '
        Me.TextBox_項目15.Location = New System.Drawing.Point(22, 295)
        Me.TextBox_項目15.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目15.MaxLength = 50
        Me.TextBox_項目15.Name = "TextBox_項目15"
        Me.TextBox_項目15.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目15.TabIndex = 71
        '
        'TextBox_項目14
        '
        Me.TextBox_項目14.Location = New System.Drawing.Point(22, 274)
        Me.TextBox_項目14.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目14.MaxLength = 50
        Me.TextBox_項目14.Name = "TextBox_項目14"
        Me.TextBox_項目14.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目14.TabIndex = 66
        '
        'TextBox_項目13
        '
        Me.TextBox_項目13.Location = New System.Drawing.Point(22, 253)
        Me.TextBox_項目13.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目13.MaxLength = 50
        Me.TextBox_項目13.Name = "TextBox_項目13"
        Me.TextBox_項目13.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目13.TabIndex = 61
        '
        'TextBox_項目12
        '
        Me.TextBox_項目12.Location = New System.Drawing.Point(22, 232)
        Me.TextBox_項目12.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目12.MaxLength = 50
        Me.TextBox_項目12.Name = "TextBox_項目12"
        Me.TextBox_項目12.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目12.TabIndex = 56
        '
        'TextBox_項目11
        '
        Me.TextBox_項目11.Location = New System.Drawing.Point(22, 211)
        Me.TextBox_項目11.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目11.MaxLength = 50
        Me.TextBox_項目11.Name = "TextBox_項目11"
        Me.TextBox_項目11.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目11.TabIndex = 51
        '
        'TextBox_項目10
        '
        Me.TextBox_項目10.Location = New System.Drawing.Point(22, 190)
        Me.TextBox_項目10.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目10.MaxLength = 50
        Me.TextBox_項目10.Name = "TextBox_項目10"
        Me.TextBox_項目10.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目10.TabIndex = 46
        '
        'TextBox_項目8
        '
        Me.TextBox_項目8.Location = New System.Drawing.Point(22, 148)
        Me.TextBox_項目8.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目8.MaxLength = 50
        Me.TextBox_項目8.Name = "TextBox_項目8"
        Me.TextBox_項目8.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目8.TabIndex = 36
        '
        'TextBox_項目7
        '
        Me.TextBox_項目7.Location = New System.Drawing.Point(22, 127)
        Me.TextBox_項目7.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目7.MaxLength = 50
        Me.TextBox_項目7.Name = "TextBox_項目7"
        Me.TextBox_項目7.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目7.TabIndex = 31
        '
        'TextBox_項目9
        '
        Me.TextBox_項目9.Location = New System.Drawing.Point(22, 169)
        Me.TextBox_項目9.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目9.MaxLength = 50
        Me.TextBox_項目9.Name = "TextBox_項目9"
        Me.TextBox_項目9.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目9.TabIndex = 41
        '
        'TextBox_項目6
        '
        Me.TextBox_項目6.Location = New System.Drawing.Point(22, 106)
        Me.TextBox_項目6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目6.MaxLength = 50
        Me.TextBox_項目6.Name = "TextBox_項目6"
        Me.TextBox_項目6.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目6.TabIndex = 26
        '
        'TextBox_項目5
        '
        Me.TextBox_項目5.Location = New System.Drawing.Point(22, 85)
        Me.TextBox_項目5.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目5.MaxLength = 50
        Me.TextBox_項目5.Name = "TextBox_項目5"
        Me.TextBox_項目5.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目5.TabIndex = 21
        '
        'TextBox_項目2
        '
        Me.TextBox_項目2.Location = New System.Drawing.Point(22, 22)
        Me.TextBox_項目2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目2.MaxLength = 50
        Me.TextBox_項目2.Name = "TextBox_項目2"
        Me.TextBox_項目2.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目2.TabIndex = 6
        '
        'TextBox_項目3
        '
        Me.TextBox_項目3.Location = New System.Drawing.Point(22, 43)
        Me.TextBox_項目3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目3.MaxLength = 50
        Me.TextBox_項目3.Name = "TextBox_項目3"
        Me.TextBox_項目3.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目3.TabIndex = 11
        '
        'TextBox_項目4
        '
        Me.TextBox_項目4.Location = New System.Drawing.Point(22, 64)
        Me.TextBox_項目4.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_項目4.MaxLength = 50
        Me.TextBox_項目4.Name = "TextBox_項目4"
        Me.TextBox_項目4.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_項目4.TabIndex = 16
        '
        'TextBox_単価2
        '
        Me.TextBox_単価2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価2.Location = New System.Drawing.Point(373, 22)
        Me.TextBox_単価2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価2.MaxLength = 8
        Me.TextBox_単価2.Name = "TextBox_単価2"
        Me.TextBox_単価2.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価2.TabIndex = 7
        Me.TextBox_単価2.Text = "0"
        Me.TextBox_単価2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価3
        '
        Me.TextBox_単価3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価3.Location = New System.Drawing.Point(373, 43)
        Me.TextBox_単価3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価3.MaxLength = 8
        Me.TextBox_単価3.Name = "TextBox_単価3"
        Me.TextBox_単価3.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価3.TabIndex = 12
        Me.TextBox_単価3.Text = "0"
        Me.TextBox_単価3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃1
        '
        Me.TextBox_工賃1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃1.Location = New System.Drawing.Point(576, 1)
        Me.TextBox_工賃1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃1.MaxLength = 8
        Me.TextBox_工賃1.Name = "TextBox_工賃1"
        Me.TextBox_工賃1.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃1.TabIndex = 4
        Me.TextBox_工賃1.Text = "0"
        Me.TextBox_工賃1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価1
        '
        Me.TextBox_原価1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価1.Location = New System.Drawing.Point(657, 1)
        Me.TextBox_原価1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価1.MaxLength = 8
        Me.TextBox_原価1.Name = "TextBox_原価1"
        Me.TextBox_原価1.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価1.TabIndex = 5
        Me.TextBox_原価1.Text = "0"
        Me.TextBox_原価1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価2
        '
        Me.TextBox_原価2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価2.Location = New System.Drawing.Point(657, 22)
        Me.TextBox_原価2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価2.MaxLength = 8
        Me.TextBox_原価2.Name = "TextBox_原価2"
        Me.TextBox_原価2.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価2.TabIndex = 10
        Me.TextBox_原価2.Text = "0"
        Me.TextBox_原価2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量2
        '
        Me.TextBox_数量2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量2.Location = New System.Drawing.Point(454, 22)
        Me.TextBox_数量2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量2.MaxLength = 4
        Me.TextBox_数量2.Name = "TextBox_数量2"
        Me.TextBox_数量2.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量2.TabIndex = 8
        Me.TextBox_数量2.Text = "0"
        Me.TextBox_数量2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計2
        '
        Me.TextBox_計2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計2.Location = New System.Drawing.Point(495, 22)
        Me.TextBox_計2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計2.MaxLength = 8
        Me.TextBox_計2.Name = "TextBox_計2"
        Me.TextBox_計2.ReadOnly = True
        Me.TextBox_計2.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計2.TabIndex = 0
        Me.TextBox_計2.TabStop = False
        Me.TextBox_計2.Text = "0"
        Me.TextBox_計2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価4
        '
        Me.TextBox_単価4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価4.Location = New System.Drawing.Point(373, 64)
        Me.TextBox_単価4.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価4.MaxLength = 8
        Me.TextBox_単価4.Name = "TextBox_単価4"
        Me.TextBox_単価4.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価4.TabIndex = 17
        Me.TextBox_単価4.Text = "0"
        Me.TextBox_単価4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価5
        '
        Me.TextBox_単価5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価5.Location = New System.Drawing.Point(373, 85)
        Me.TextBox_単価5.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価5.MaxLength = 8
        Me.TextBox_単価5.Name = "TextBox_単価5"
        Me.TextBox_単価5.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価5.TabIndex = 22
        Me.TextBox_単価5.Text = "0"
        Me.TextBox_単価5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価6
        '
        Me.TextBox_単価6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価6.Location = New System.Drawing.Point(373, 106)
        Me.TextBox_単価6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価6.MaxLength = 8
        Me.TextBox_単価6.Name = "TextBox_単価6"
        Me.TextBox_単価6.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価6.TabIndex = 27
        Me.TextBox_単価6.Text = "0"
        Me.TextBox_単価6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価7
        '
        Me.TextBox_単価7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価7.Location = New System.Drawing.Point(373, 127)
        Me.TextBox_単価7.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価7.MaxLength = 8
        Me.TextBox_単価7.Name = "TextBox_単価7"
        Me.TextBox_単価7.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価7.TabIndex = 32
        Me.TextBox_単価7.Text = "0"
        Me.TextBox_単価7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価8
        '
        Me.TextBox_単価8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価8.Location = New System.Drawing.Point(373, 148)
        Me.TextBox_単価8.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価8.MaxLength = 8
        Me.TextBox_単価8.Name = "TextBox_単価8"
        Me.TextBox_単価8.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価8.TabIndex = 37
        Me.TextBox_単価8.Text = "0"
        Me.TextBox_単価8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価9
        '
        Me.TextBox_単価9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価9.Location = New System.Drawing.Point(373, 169)
        Me.TextBox_単価9.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価9.MaxLength = 8
        Me.TextBox_単価9.Name = "TextBox_単価9"
        Me.TextBox_単価9.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価9.TabIndex = 42
        Me.TextBox_単価9.Text = "0"
        Me.TextBox_単価9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価10
        '
        Me.TextBox_単価10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価10.Location = New System.Drawing.Point(373, 190)
        Me.TextBox_単価10.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価10.MaxLength = 8
        Me.TextBox_単価10.Name = "TextBox_単価10"
        Me.TextBox_単価10.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価10.TabIndex = 47
        Me.TextBox_単価10.Text = "0"
        Me.TextBox_単価10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価11
        '
        Me.TextBox_単価11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価11.Location = New System.Drawing.Point(373, 211)
        Me.TextBox_単価11.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価11.MaxLength = 8
        Me.TextBox_単価11.Name = "TextBox_単価11"
        Me.TextBox_単価11.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価11.TabIndex = 52
        Me.TextBox_単価11.Text = "0"
        Me.TextBox_単価11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価12
        '
        Me.TextBox_単価12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価12.Location = New System.Drawing.Point(373, 232)
        Me.TextBox_単価12.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価12.MaxLength = 8
        Me.TextBox_単価12.Name = "TextBox_単価12"
        Me.TextBox_単価12.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価12.TabIndex = 57
        Me.TextBox_単価12.Text = "0"
        Me.TextBox_単価12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価13
        '
        Me.TextBox_単価13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価13.Location = New System.Drawing.Point(373, 253)
        Me.TextBox_単価13.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価13.MaxLength = 8
        Me.TextBox_単価13.Name = "TextBox_単価13"
        Me.TextBox_単価13.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価13.TabIndex = 62
        Me.TextBox_単価13.Text = "0"
        Me.TextBox_単価13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価14
        '
        Me.TextBox_単価14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価14.Location = New System.Drawing.Point(373, 274)
        Me.TextBox_単価14.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価14.MaxLength = 8
        Me.TextBox_単価14.Name = "TextBox_単価14"
        Me.TextBox_単価14.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価14.TabIndex = 67
        Me.TextBox_単価14.Text = "0"
        Me.TextBox_単価14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価15
        '
        Me.TextBox_単価15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価15.Location = New System.Drawing.Point(373, 295)
        Me.TextBox_単価15.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価15.MaxLength = 8
        Me.TextBox_単価15.Name = "TextBox_単価15"
        Me.TextBox_単価15.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価15.TabIndex = 72
        Me.TextBox_単価15.Text = "0"
        Me.TextBox_単価15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価16
        '
        Me.TextBox_単価16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価16.Location = New System.Drawing.Point(373, 316)
        Me.TextBox_単価16.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価16.MaxLength = 8
        Me.TextBox_単価16.Name = "TextBox_単価16"
        Me.TextBox_単価16.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価16.TabIndex = 77
        Me.TextBox_単価16.Text = "0"
        Me.TextBox_単価16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価17
        '
        Me.TextBox_単価17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価17.Location = New System.Drawing.Point(373, 337)
        Me.TextBox_単価17.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価17.MaxLength = 8
        Me.TextBox_単価17.Name = "TextBox_単価17"
        Me.TextBox_単価17.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価17.TabIndex = 82
        Me.TextBox_単価17.Text = "0"
        Me.TextBox_単価17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価18
        '
        Me.TextBox_単価18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価18.Location = New System.Drawing.Point(373, 358)
        Me.TextBox_単価18.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価18.MaxLength = 8
        Me.TextBox_単価18.Name = "TextBox_単価18"
        Me.TextBox_単価18.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価18.TabIndex = 87
        Me.TextBox_単価18.Text = "0"
        Me.TextBox_単価18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価19
        '
        Me.TextBox_単価19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価19.Location = New System.Drawing.Point(373, 379)
        Me.TextBox_単価19.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価19.MaxLength = 8
        Me.TextBox_単価19.Name = "TextBox_単価19"
        Me.TextBox_単価19.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価19.TabIndex = 92
        Me.TextBox_単価19.Text = "0"
        Me.TextBox_単価19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_単価20
        '
        Me.TextBox_単価20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_単価20.Location = New System.Drawing.Point(373, 400)
        Me.TextBox_単価20.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_単価20.MaxLength = 8
        Me.TextBox_単価20.Name = "TextBox_単価20"
        Me.TextBox_単価20.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_単価20.TabIndex = 97
        Me.TextBox_単価20.Text = "0"
        Me.TextBox_単価20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計3
        '
        Me.TextBox_計3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計3.Location = New System.Drawing.Point(495, 43)
        Me.TextBox_計3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計3.MaxLength = 8
        Me.TextBox_計3.Name = "TextBox_計3"
        Me.TextBox_計3.ReadOnly = True
        Me.TextBox_計3.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計3.TabIndex = 0
        Me.TextBox_計3.TabStop = False
        Me.TextBox_計3.Text = "0"
        Me.TextBox_計3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計4
        '
        Me.TextBox_計4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計4.Location = New System.Drawing.Point(495, 64)
        Me.TextBox_計4.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計4.MaxLength = 8
        Me.TextBox_計4.Name = "TextBox_計4"
        Me.TextBox_計4.ReadOnly = True
        Me.TextBox_計4.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計4.TabIndex = 0
        Me.TextBox_計4.TabStop = False
        Me.TextBox_計4.Text = "0"
        Me.TextBox_計4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計6
        '
        Me.TextBox_計6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計6.Location = New System.Drawing.Point(495, 106)
        Me.TextBox_計6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計6.MaxLength = 8
        Me.TextBox_計6.Name = "TextBox_計6"
        Me.TextBox_計6.ReadOnly = True
        Me.TextBox_計6.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計6.TabIndex = 0
        Me.TextBox_計6.TabStop = False
        Me.TextBox_計6.Text = "0"
        Me.TextBox_計6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計8
        '
        Me.TextBox_計8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計8.Location = New System.Drawing.Point(495, 148)
        Me.TextBox_計8.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計8.MaxLength = 8
        Me.TextBox_計8.Name = "TextBox_計8"
        Me.TextBox_計8.ReadOnly = True
        Me.TextBox_計8.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計8.TabIndex = 0
        Me.TextBox_計8.TabStop = False
        Me.TextBox_計8.Text = "0"
        Me.TextBox_計8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計9
        '
        Me.TextBox_計9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計9.Location = New System.Drawing.Point(495, 169)
        Me.TextBox_計9.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計9.MaxLength = 8
        Me.TextBox_計9.Name = "TextBox_計9"
        Me.TextBox_計9.ReadOnly = True
        Me.TextBox_計9.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計9.TabIndex = 0
        Me.TextBox_計9.TabStop = False
        Me.TextBox_計9.Text = "0"
        Me.TextBox_計9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計10
        '
        Me.TextBox_計10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計10.Location = New System.Drawing.Point(495, 190)
        Me.TextBox_計10.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計10.MaxLength = 8
        Me.TextBox_計10.Name = "TextBox_計10"
        Me.TextBox_計10.ReadOnly = True
        Me.TextBox_計10.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計10.TabIndex = 0
        Me.TextBox_計10.TabStop = False
        Me.TextBox_計10.Text = "0"
        Me.TextBox_計10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計11
        '
        Me.TextBox_計11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計11.Location = New System.Drawing.Point(495, 211)
        Me.TextBox_計11.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計11.MaxLength = 8
        Me.TextBox_計11.Name = "TextBox_計11"
        Me.TextBox_計11.ReadOnly = True
        Me.TextBox_計11.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計11.TabIndex = 0
        Me.TextBox_計11.TabStop = False
        Me.TextBox_計11.Text = "0"
        Me.TextBox_計11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計12
        '
        Me.TextBox_計12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計12.Location = New System.Drawing.Point(495, 232)
        Me.TextBox_計12.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計12.MaxLength = 8
        Me.TextBox_計12.Name = "TextBox_計12"
        Me.TextBox_計12.ReadOnly = True
        Me.TextBox_計12.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計12.TabIndex = 0
        Me.TextBox_計12.TabStop = False
        Me.TextBox_計12.Text = "0"
        Me.TextBox_計12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計13
        '
        Me.TextBox_計13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計13.Location = New System.Drawing.Point(495, 253)
        Me.TextBox_計13.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計13.MaxLength = 8
        Me.TextBox_計13.Name = "TextBox_計13"
        Me.TextBox_計13.ReadOnly = True
        Me.TextBox_計13.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計13.TabIndex = 0
        Me.TextBox_計13.TabStop = False
        Me.TextBox_計13.Text = "0"
        Me.TextBox_計13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計14
        '
        Me.TextBox_計14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計14.Location = New System.Drawing.Point(495, 274)
        Me.TextBox_計14.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計14.MaxLength = 8
        Me.TextBox_計14.Name = "TextBox_計14"
        Me.TextBox_計14.ReadOnly = True
        Me.TextBox_計14.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計14.TabIndex = 0
        Me.TextBox_計14.TabStop = False
        Me.TextBox_計14.Text = "0"
        Me.TextBox_計14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計15
        '
        Me.TextBox_計15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計15.Location = New System.Drawing.Point(495, 295)
        Me.TextBox_計15.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計15.MaxLength = 8
        Me.TextBox_計15.Name = "TextBox_計15"
        Me.TextBox_計15.ReadOnly = True
        Me.TextBox_計15.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計15.TabIndex = 0
        Me.TextBox_計15.TabStop = False
        Me.TextBox_計15.Text = "0"
        Me.TextBox_計15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計16
        '
        Me.TextBox_計16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計16.Location = New System.Drawing.Point(495, 316)
        Me.TextBox_計16.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計16.MaxLength = 8
        Me.TextBox_計16.Name = "TextBox_計16"
        Me.TextBox_計16.ReadOnly = True
        Me.TextBox_計16.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計16.TabIndex = 0
        Me.TextBox_計16.TabStop = False
        Me.TextBox_計16.Text = "0"
        Me.TextBox_計16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計17
        '
        Me.TextBox_計17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計17.Location = New System.Drawing.Point(495, 337)
        Me.TextBox_計17.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計17.MaxLength = 8
        Me.TextBox_計17.Name = "TextBox_計17"
        Me.TextBox_計17.ReadOnly = True
        Me.TextBox_計17.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計17.TabIndex = 0
        Me.TextBox_計17.TabStop = False
        Me.TextBox_計17.Text = "0"
        Me.TextBox_計17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計18
        '
        Me.TextBox_計18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計18.Location = New System.Drawing.Point(495, 358)
        Me.TextBox_計18.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計18.MaxLength = 8
        Me.TextBox_計18.Name = "TextBox_計18"
        Me.TextBox_計18.ReadOnly = True
        Me.TextBox_計18.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計18.TabIndex = 0
        Me.TextBox_計18.TabStop = False
        Me.TextBox_計18.Text = "0"
        Me.TextBox_計18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計19
        '
        Me.TextBox_計19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計19.Location = New System.Drawing.Point(495, 379)
        Me.TextBox_計19.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計19.MaxLength = 8
        Me.TextBox_計19.Name = "TextBox_計19"
        Me.TextBox_計19.ReadOnly = True
        Me.TextBox_計19.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計19.TabIndex = 0
        Me.TextBox_計19.TabStop = False
        Me.TextBox_計19.Text = "0"
        Me.TextBox_計19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計20
        '
        Me.TextBox_計20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計20.Location = New System.Drawing.Point(495, 400)
        Me.TextBox_計20.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計20.MaxLength = 8
        Me.TextBox_計20.Name = "TextBox_計20"
        Me.TextBox_計20.ReadOnly = True
        Me.TextBox_計20.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計20.TabIndex = 0
        Me.TextBox_計20.TabStop = False
        Me.TextBox_計20.Text = "0"
        Me.TextBox_計20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃2
        '
        Me.TextBox_工賃2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃2.Location = New System.Drawing.Point(576, 22)
        Me.TextBox_工賃2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃2.MaxLength = 8
        Me.TextBox_工賃2.Name = "TextBox_工賃2"
        Me.TextBox_工賃2.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃2.TabIndex = 9
        Me.TextBox_工賃2.Text = "0"
        Me.TextBox_工賃2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃3
        '
        Me.TextBox_工賃3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃3.Location = New System.Drawing.Point(576, 43)
        Me.TextBox_工賃3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃3.MaxLength = 8
        Me.TextBox_工賃3.Name = "TextBox_工賃3"
        Me.TextBox_工賃3.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃3.TabIndex = 14
        Me.TextBox_工賃3.Text = "0"
        Me.TextBox_工賃3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃4
        '
        Me.TextBox_工賃4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃4.Location = New System.Drawing.Point(576, 64)
        Me.TextBox_工賃4.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃4.MaxLength = 8
        Me.TextBox_工賃4.Name = "TextBox_工賃4"
        Me.TextBox_工賃4.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃4.TabIndex = 19
        Me.TextBox_工賃4.Text = "0"
        Me.TextBox_工賃4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃5
        '
        Me.TextBox_工賃5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃5.Location = New System.Drawing.Point(576, 85)
        Me.TextBox_工賃5.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃5.MaxLength = 8
        Me.TextBox_工賃5.Name = "TextBox_工賃5"
        Me.TextBox_工賃5.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃5.TabIndex = 24
        Me.TextBox_工賃5.Text = "0"
        Me.TextBox_工賃5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃6
        '
        Me.TextBox_工賃6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃6.Location = New System.Drawing.Point(576, 106)
        Me.TextBox_工賃6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃6.MaxLength = 8
        Me.TextBox_工賃6.Name = "TextBox_工賃6"
        Me.TextBox_工賃6.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃6.TabIndex = 29
        Me.TextBox_工賃6.Text = "0"
        Me.TextBox_工賃6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃7
        '
        Me.TextBox_工賃7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃7.Location = New System.Drawing.Point(576, 127)
        Me.TextBox_工賃7.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃7.MaxLength = 8
        Me.TextBox_工賃7.Name = "TextBox_工賃7"
        Me.TextBox_工賃7.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃7.TabIndex = 34
        Me.TextBox_工賃7.Text = "0"
        Me.TextBox_工賃7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃8
        '
        Me.TextBox_工賃8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃8.Location = New System.Drawing.Point(576, 148)
        Me.TextBox_工賃8.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃8.MaxLength = 8
        Me.TextBox_工賃8.Name = "TextBox_工賃8"
        Me.TextBox_工賃8.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃8.TabIndex = 39
        Me.TextBox_工賃8.Text = "0"
        Me.TextBox_工賃8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃9
        '
        Me.TextBox_工賃9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃9.Location = New System.Drawing.Point(576, 169)
        Me.TextBox_工賃9.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃9.MaxLength = 8
        Me.TextBox_工賃9.Name = "TextBox_工賃9"
        Me.TextBox_工賃9.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃9.TabIndex = 44
        Me.TextBox_工賃9.Text = "0"
        Me.TextBox_工賃9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃10
        '
        Me.TextBox_工賃10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃10.Location = New System.Drawing.Point(576, 190)
        Me.TextBox_工賃10.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃10.MaxLength = 8
        Me.TextBox_工賃10.Name = "TextBox_工賃10"
        Me.TextBox_工賃10.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃10.TabIndex = 49
        Me.TextBox_工賃10.Text = "0"
        Me.TextBox_工賃10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃11
        '
        Me.TextBox_工賃11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃11.Location = New System.Drawing.Point(576, 211)
        Me.TextBox_工賃11.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃11.MaxLength = 8
        Me.TextBox_工賃11.Name = "TextBox_工賃11"
        Me.TextBox_工賃11.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃11.TabIndex = 54
        Me.TextBox_工賃11.Text = "0"
        Me.TextBox_工賃11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃12
        '
        Me.TextBox_工賃12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃12.Location = New System.Drawing.Point(576, 232)
        Me.TextBox_工賃12.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃12.MaxLength = 8
        Me.TextBox_工賃12.Name = "TextBox_工賃12"
        Me.TextBox_工賃12.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃12.TabIndex = 59
        Me.TextBox_工賃12.Text = "0"
        Me.TextBox_工賃12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃13
        '
        Me.TextBox_工賃13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃13.Location = New System.Drawing.Point(576, 253)
        Me.TextBox_工賃13.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃13.MaxLength = 8
        Me.TextBox_工賃13.Name = "TextBox_工賃13"
        Me.TextBox_工賃13.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃13.TabIndex = 64
        Me.TextBox_工賃13.Text = "0"
        Me.TextBox_工賃13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃14
        '
        Me.TextBox_工賃14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃14.Location = New System.Drawing.Point(576, 274)
        Me.TextBox_工賃14.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃14.MaxLength = 8
        Me.TextBox_工賃14.Name = "TextBox_工賃14"
        Me.TextBox_工賃14.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃14.TabIndex = 69
        Me.TextBox_工賃14.Text = "0"
        Me.TextBox_工賃14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃15
        '
        Me.TextBox_工賃15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃15.Location = New System.Drawing.Point(576, 295)
        Me.TextBox_工賃15.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃15.MaxLength = 8
        Me.TextBox_工賃15.Name = "TextBox_工賃15"
        Me.TextBox_工賃15.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃15.TabIndex = 74
        Me.TextBox_工賃15.Text = "0"
        Me.TextBox_工賃15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃16
        '
        Me.TextBox_工賃16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃16.Location = New System.Drawing.Point(576, 316)
        Me.TextBox_工賃16.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃16.MaxLength = 8
        Me.TextBox_工賃16.Name = "TextBox_工賃16"
        Me.TextBox_工賃16.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃16.TabIndex = 79
        Me.TextBox_工賃16.Text = "0"
        Me.TextBox_工賃16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃17
        '
        Me.TextBox_工賃17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃17.Location = New System.Drawing.Point(576, 337)
        Me.TextBox_工賃17.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃17.MaxLength = 8
        Me.TextBox_工賃17.Name = "TextBox_工賃17"
        Me.TextBox_工賃17.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃17.TabIndex = 84
        Me.TextBox_工賃17.Text = "0"
        Me.TextBox_工賃17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃18
        '
        Me.TextBox_工賃18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃18.Location = New System.Drawing.Point(576, 358)
        Me.TextBox_工賃18.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃18.MaxLength = 8
        Me.TextBox_工賃18.Name = "TextBox_工賃18"
        Me.TextBox_工賃18.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃18.TabIndex = 89
        Me.TextBox_工賃18.Text = "0"
        Me.TextBox_工賃18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃19
        '
        Me.TextBox_工賃19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃19.Location = New System.Drawing.Point(576, 379)
        Me.TextBox_工賃19.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃19.MaxLength = 8
        Me.TextBox_工賃19.Name = "TextBox_工賃19"
        Me.TextBox_工賃19.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃19.TabIndex = 94
        Me.TextBox_工賃19.Text = "0"
        Me.TextBox_工賃19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_工賃20
        '
        Me.TextBox_工賃20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_工賃20.Location = New System.Drawing.Point(576, 400)
        Me.TextBox_工賃20.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_工賃20.MaxLength = 8
        Me.TextBox_工賃20.Name = "TextBox_工賃20"
        Me.TextBox_工賃20.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_工賃20.TabIndex = 99
        Me.TextBox_工賃20.Text = "0"
        Me.TextBox_工賃20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価3
        '
        Me.TextBox_原価3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価3.Location = New System.Drawing.Point(657, 43)
        Me.TextBox_原価3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価3.MaxLength = 8
        Me.TextBox_原価3.Name = "TextBox_原価3"
        Me.TextBox_原価3.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価3.TabIndex = 15
        Me.TextBox_原価3.Text = "0"
        Me.TextBox_原価3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価4
        '
        Me.TextBox_原価4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価4.Location = New System.Drawing.Point(657, 64)
        Me.TextBox_原価4.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価4.MaxLength = 8
        Me.TextBox_原価4.Name = "TextBox_原価4"
        Me.TextBox_原価4.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価4.TabIndex = 20
        Me.TextBox_原価4.Text = "0"
        Me.TextBox_原価4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価5
        '
        Me.TextBox_原価5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価5.Location = New System.Drawing.Point(657, 85)
        Me.TextBox_原価5.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価5.MaxLength = 8
        Me.TextBox_原価5.Name = "TextBox_原価5"
        Me.TextBox_原価5.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価5.TabIndex = 25
        Me.TextBox_原価5.Text = "0"
        Me.TextBox_原価5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量20
        '
        Me.TextBox_数量20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量20.Location = New System.Drawing.Point(454, 400)
        Me.TextBox_数量20.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量20.MaxLength = 4
        Me.TextBox_数量20.Name = "TextBox_数量20"
        Me.TextBox_数量20.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量20.TabIndex = 98
        Me.TextBox_数量20.Text = "0"
        Me.TextBox_数量20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価6
        '
        Me.TextBox_原価6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価6.Location = New System.Drawing.Point(657, 106)
        Me.TextBox_原価6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価6.MaxLength = 8
        Me.TextBox_原価6.Name = "TextBox_原価6"
        Me.TextBox_原価6.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価6.TabIndex = 30
        Me.TextBox_原価6.Text = "0"
        Me.TextBox_原価6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価7
        '
        Me.TextBox_原価7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価7.Location = New System.Drawing.Point(657, 127)
        Me.TextBox_原価7.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価7.MaxLength = 8
        Me.TextBox_原価7.Name = "TextBox_原価7"
        Me.TextBox_原価7.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価7.TabIndex = 35
        Me.TextBox_原価7.Text = "0"
        Me.TextBox_原価7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価8
        '
        Me.TextBox_原価8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価8.Location = New System.Drawing.Point(657, 148)
        Me.TextBox_原価8.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価8.MaxLength = 8
        Me.TextBox_原価8.Name = "TextBox_原価8"
        Me.TextBox_原価8.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価8.TabIndex = 40
        Me.TextBox_原価8.Text = "0"
        Me.TextBox_原価8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価9
        '
        Me.TextBox_原価9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価9.Location = New System.Drawing.Point(657, 169)
        Me.TextBox_原価9.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価9.MaxLength = 8
        Me.TextBox_原価9.Name = "TextBox_原価9"
        Me.TextBox_原価9.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価9.TabIndex = 45
        Me.TextBox_原価9.Text = "0"
        Me.TextBox_原価9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価10
        '
        Me.TextBox_原価10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価10.Location = New System.Drawing.Point(657, 190)
        Me.TextBox_原価10.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価10.MaxLength = 8
        Me.TextBox_原価10.Name = "TextBox_原価10"
        Me.TextBox_原価10.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価10.TabIndex = 50
        Me.TextBox_原価10.Text = "0"
        Me.TextBox_原価10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価11
        '
        Me.TextBox_原価11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価11.Location = New System.Drawing.Point(657, 211)
        Me.TextBox_原価11.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価11.MaxLength = 8
        Me.TextBox_原価11.Name = "TextBox_原価11"
        Me.TextBox_原価11.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価11.TabIndex = 55
        Me.TextBox_原価11.Text = "0"
        Me.TextBox_原価11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価12
        '
        Me.TextBox_原価12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価12.Location = New System.Drawing.Point(657, 232)
        Me.TextBox_原価12.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価12.MaxLength = 8
        Me.TextBox_原価12.Name = "TextBox_原価12"
        Me.TextBox_原価12.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価12.TabIndex = 60
        Me.TextBox_原価12.Text = "0"
        Me.TextBox_原価12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価13
        '
        Me.TextBox_原価13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価13.Location = New System.Drawing.Point(657, 253)
        Me.TextBox_原価13.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価13.MaxLength = 8
        Me.TextBox_原価13.Name = "TextBox_原価13"
        Me.TextBox_原価13.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価13.TabIndex = 65
        Me.TextBox_原価13.Text = "0"
        Me.TextBox_原価13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価14
        '
        Me.TextBox_原価14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価14.Location = New System.Drawing.Point(657, 274)
        Me.TextBox_原価14.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価14.MaxLength = 8
        Me.TextBox_原価14.Name = "TextBox_原価14"
        Me.TextBox_原価14.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価14.TabIndex = 70
        Me.TextBox_原価14.Text = "0"
        Me.TextBox_原価14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価15
        '
        Me.TextBox_原価15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価15.Location = New System.Drawing.Point(657, 295)
        Me.TextBox_原価15.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価15.MaxLength = 8
        Me.TextBox_原価15.Name = "TextBox_原価15"
        Me.TextBox_原価15.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価15.TabIndex = 75
        Me.TextBox_原価15.Text = "0"
        Me.TextBox_原価15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価16
        '
        Me.TextBox_原価16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価16.Location = New System.Drawing.Point(657, 316)
        Me.TextBox_原価16.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価16.MaxLength = 8
        Me.TextBox_原価16.Name = "TextBox_原価16"
        Me.TextBox_原価16.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価16.TabIndex = 80
        Me.TextBox_原価16.Text = "0"
        Me.TextBox_原価16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価17
        '
        Me.TextBox_原価17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価17.Location = New System.Drawing.Point(657, 337)
        Me.TextBox_原価17.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価17.MaxLength = 8
        Me.TextBox_原価17.Name = "TextBox_原価17"
        Me.TextBox_原価17.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価17.TabIndex = 85
        Me.TextBox_原価17.Text = "0"
        Me.TextBox_原価17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価18
        '
        Me.TextBox_原価18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価18.Location = New System.Drawing.Point(657, 358)
        Me.TextBox_原価18.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価18.MaxLength = 8
        Me.TextBox_原価18.Name = "TextBox_原価18"
        Me.TextBox_原価18.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価18.TabIndex = 90
        Me.TextBox_原価18.Text = "0"
        Me.TextBox_原価18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価19
        '
        Me.TextBox_原価19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価19.Location = New System.Drawing.Point(657, 379)
        Me.TextBox_原価19.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価19.MaxLength = 8
        Me.TextBox_原価19.Name = "TextBox_原価19"
        Me.TextBox_原価19.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価19.TabIndex = 95
        Me.TextBox_原価19.Text = "0"
        Me.TextBox_原価19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価20
        '
        Me.TextBox_原価20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価20.Location = New System.Drawing.Point(657, 400)
        Me.TextBox_原価20.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_原価20.MaxLength = 8
        Me.TextBox_原価20.Name = "TextBox_原価20"
        Me.TextBox_原価20.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原価20.TabIndex = 100
        Me.TextBox_原価20.Text = "0"
        Me.TextBox_原価20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量19
        '
        Me.TextBox_数量19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量19.Location = New System.Drawing.Point(454, 379)
        Me.TextBox_数量19.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量19.MaxLength = 4
        Me.TextBox_数量19.Name = "TextBox_数量19"
        Me.TextBox_数量19.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量19.TabIndex = 93
        Me.TextBox_数量19.Text = "0"
        Me.TextBox_数量19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量18
        '
        Me.TextBox_数量18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量18.Location = New System.Drawing.Point(454, 358)
        Me.TextBox_数量18.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量18.MaxLength = 4
        Me.TextBox_数量18.Name = "TextBox_数量18"
        Me.TextBox_数量18.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量18.TabIndex = 88
        Me.TextBox_数量18.Text = "0"
        Me.TextBox_数量18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量17
        '
        Me.TextBox_数量17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量17.Location = New System.Drawing.Point(454, 337)
        Me.TextBox_数量17.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量17.MaxLength = 4
        Me.TextBox_数量17.Name = "TextBox_数量17"
        Me.TextBox_数量17.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量17.TabIndex = 83
        Me.TextBox_数量17.Text = "0"
        Me.TextBox_数量17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量16
        '
        Me.TextBox_数量16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量16.Location = New System.Drawing.Point(454, 316)
        Me.TextBox_数量16.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量16.MaxLength = 4
        Me.TextBox_数量16.Name = "TextBox_数量16"
        Me.TextBox_数量16.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量16.TabIndex = 78
        Me.TextBox_数量16.Text = "0"
        Me.TextBox_数量16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量15
        '
        Me.TextBox_数量15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量15.Location = New System.Drawing.Point(454, 295)
        Me.TextBox_数量15.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量15.MaxLength = 4
        Me.TextBox_数量15.Name = "TextBox_数量15"
        Me.TextBox_数量15.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量15.TabIndex = 73
        Me.TextBox_数量15.Text = "0"
        Me.TextBox_数量15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量14
        '
        Me.TextBox_数量14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量14.Location = New System.Drawing.Point(454, 274)
        Me.TextBox_数量14.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量14.MaxLength = 4
        Me.TextBox_数量14.Name = "TextBox_数量14"
        Me.TextBox_数量14.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量14.TabIndex = 68
        Me.TextBox_数量14.Text = "0"
        Me.TextBox_数量14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量13
        '
        Me.TextBox_数量13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量13.Location = New System.Drawing.Point(454, 253)
        Me.TextBox_数量13.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量13.MaxLength = 4
        Me.TextBox_数量13.Name = "TextBox_数量13"
        Me.TextBox_数量13.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量13.TabIndex = 63
        Me.TextBox_数量13.Text = "0"
        Me.TextBox_数量13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量12
        '
        Me.TextBox_数量12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量12.Location = New System.Drawing.Point(454, 232)
        Me.TextBox_数量12.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量12.MaxLength = 4
        Me.TextBox_数量12.Name = "TextBox_数量12"
        Me.TextBox_数量12.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量12.TabIndex = 58
        Me.TextBox_数量12.Text = "0"
        Me.TextBox_数量12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量11
        '
        Me.TextBox_数量11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量11.Location = New System.Drawing.Point(454, 211)
        Me.TextBox_数量11.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量11.MaxLength = 4
        Me.TextBox_数量11.Name = "TextBox_数量11"
        Me.TextBox_数量11.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量11.TabIndex = 53
        Me.TextBox_数量11.Text = "0"
        Me.TextBox_数量11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量10
        '
        Me.TextBox_数量10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量10.Location = New System.Drawing.Point(454, 190)
        Me.TextBox_数量10.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量10.MaxLength = 4
        Me.TextBox_数量10.Name = "TextBox_数量10"
        Me.TextBox_数量10.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量10.TabIndex = 48
        Me.TextBox_数量10.Text = "0"
        Me.TextBox_数量10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量9
        '
        Me.TextBox_数量9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量9.Location = New System.Drawing.Point(454, 169)
        Me.TextBox_数量9.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量9.MaxLength = 4
        Me.TextBox_数量9.Name = "TextBox_数量9"
        Me.TextBox_数量9.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量9.TabIndex = 43
        Me.TextBox_数量9.Text = "0"
        Me.TextBox_数量9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量8
        '
        Me.TextBox_数量8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量8.Location = New System.Drawing.Point(454, 148)
        Me.TextBox_数量8.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量8.MaxLength = 4
        Me.TextBox_数量8.Name = "TextBox_数量8"
        Me.TextBox_数量8.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量8.TabIndex = 38
        Me.TextBox_数量8.Text = "0"
        Me.TextBox_数量8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量7
        '
        Me.TextBox_数量7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量7.Location = New System.Drawing.Point(454, 127)
        Me.TextBox_数量7.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量7.MaxLength = 4
        Me.TextBox_数量7.Name = "TextBox_数量7"
        Me.TextBox_数量7.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量7.TabIndex = 33
        Me.TextBox_数量7.Text = "0"
        Me.TextBox_数量7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量6
        '
        Me.TextBox_数量6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量6.Location = New System.Drawing.Point(454, 106)
        Me.TextBox_数量6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量6.MaxLength = 4
        Me.TextBox_数量6.Name = "TextBox_数量6"
        Me.TextBox_数量6.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量6.TabIndex = 28
        Me.TextBox_数量6.Text = "0"
        Me.TextBox_数量6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量3
        '
        Me.TextBox_数量3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量3.Location = New System.Drawing.Point(454, 43)
        Me.TextBox_数量3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量3.MaxLength = 4
        Me.TextBox_数量3.Name = "TextBox_数量3"
        Me.TextBox_数量3.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量3.TabIndex = 13
        Me.TextBox_数量3.Text = "0"
        Me.TextBox_数量3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量4
        '
        Me.TextBox_数量4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量4.Location = New System.Drawing.Point(454, 64)
        Me.TextBox_数量4.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量4.MaxLength = 4
        Me.TextBox_数量4.Name = "TextBox_数量4"
        Me.TextBox_数量4.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量4.TabIndex = 18
        Me.TextBox_数量4.Text = "0"
        Me.TextBox_数量4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_数量5
        '
        Me.TextBox_数量5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_数量5.Location = New System.Drawing.Point(454, 85)
        Me.TextBox_数量5.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_数量5.MaxLength = 4
        Me.TextBox_数量5.Name = "TextBox_数量5"
        Me.TextBox_数量5.Size = New System.Drawing.Size(40, 19)
        Me.TextBox_数量5.TabIndex = 23
        Me.TextBox_数量5.Text = "0"
        Me.TextBox_数量5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計5
        '
        Me.TextBox_計5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計5.Location = New System.Drawing.Point(495, 85)
        Me.TextBox_計5.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計5.MaxLength = 8
        Me.TextBox_計5.Name = "TextBox_計5"
        Me.TextBox_計5.ReadOnly = True
        Me.TextBox_計5.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計5.TabIndex = 0
        Me.TextBox_計5.TabStop = False
        Me.TextBox_計5.Text = "0"
        Me.TextBox_計5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_計7
        '
        Me.TextBox_計7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_計7.Location = New System.Drawing.Point(495, 127)
        Me.TextBox_計7.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox_計7.MaxLength = 8
        Me.TextBox_計7.Name = "TextBox_計7"
        Me.TextBox_計7.ReadOnly = True
        Me.TextBox_計7.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_計7.TabIndex = 0
        Me.TextBox_計7.TabStop = False
        Me.TextBox_計7.Text = "0"
        Me.TextBox_計7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel_Maintenance
        '
        Me.Panel_Maintenance.AutoScroll = True
        Me.Panel_Maintenance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Maintenance.Controls.Add(Me.TableLayoutPanel_Maintenance)
        Me.Panel_Maintenance.Location = New System.Drawing.Point(10, 140)
        Me.Panel_Maintenance.Name = "Panel_Maintenance"
        Me.Panel_Maintenance.Size = New System.Drawing.Size(770, 240)
        Me.Panel_Maintenance.TabIndex = 15
        '
        'Label_単価
        '
        Me.Label_単価.AutoSize = True
        Me.Label_単価.Location = New System.Drawing.Point(438, 125)
        Me.Label_単価.Name = "Label_単価"
        Me.Label_単価.Size = New System.Drawing.Size(29, 12)
        Me.Label_単価.TabIndex = 0
        Me.Label_単価.Text = "単価"
        '
        'Label_項目名
        '
        Me.Label_項目名.AutoSize = True
        Me.Label_項目名.Location = New System.Drawing.Point(177, 125)
        Me.Label_項目名.Name = "Label_項目名"
        Me.Label_項目名.Size = New System.Drawing.Size(41, 12)
        Me.Label_項目名.TabIndex = 0
        Me.Label_項目名.Text = "項目名"
        '
        'Label_数量
        '
        Me.Label_数量.AutoSize = True
        Me.Label_数量.Location = New System.Drawing.Point(479, 125)
        Me.Label_数量.Name = "Label_数量"
        Me.Label_数量.Size = New System.Drawing.Size(29, 12)
        Me.Label_数量.TabIndex = 0
        Me.Label_数量.Text = "数量"
        '
        'Label_計
        '
        Me.Label_計.AutoSize = True
        Me.Label_計.Location = New System.Drawing.Point(572, 125)
        Me.Label_計.Name = "Label_計"
        Me.Label_計.Size = New System.Drawing.Size(17, 12)
        Me.Label_計.TabIndex = 0
        Me.Label_計.Text = "計"
        '
        'Label_工賃
        '
        Me.Label_工賃.AutoSize = True
        Me.Label_工賃.Location = New System.Drawing.Point(641, 125)
        Me.Label_工賃.Name = "Label_工賃"
        Me.Label_工賃.Size = New System.Drawing.Size(29, 12)
        Me.Label_工賃.TabIndex = 0
        Me.Label_工賃.Text = "工賃"
        '
        'Label_原価
        '
        Me.Label_原価.AutoSize = True
        Me.Label_原価.Location = New System.Drawing.Point(722, 125)
        Me.Label_原価.Name = "Label_原価"
        Me.Label_原価.Size = New System.Drawing.Size(29, 12)
        Me.Label_原価.TabIndex = 0
        Me.Label_原価.Text = "原価"
        '
        'Button_テンプレートセット
        '
        Me.Button_テンプレートセット.Location = New System.Drawing.Point(695, 92)
        Me.Button_テンプレートセット.Name = "Button_テンプレートセット"
        Me.Button_テンプレートセット.Size = New System.Drawing.Size(40, 23)
        Me.Button_テンプレートセット.TabIndex = 13
        Me.Button_テンプレートセット.Text = "セット"
        Me.Button_テンプレートセット.UseVisualStyleBackColor = True
        '
        'TextBox_原価概算
        '
        Me.TextBox_原価概算.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_原価概算.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_原価概算.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_原価概算.Location = New System.Drawing.Point(700, 470)
        Me.TextBox_原価概算.MaxLength = 8
        Me.TextBox_原価概算.Name = "TextBox_原価概算"
        Me.TextBox_原価概算.ReadOnly = True
        Me.TextBox_原価概算.Size = New System.Drawing.Size(77, 12)
        Me.TextBox_原価概算.TabIndex = 0
        Me.TextBox_原価概算.TabStop = False
        Me.TextBox_原価概算.Text = "0"
        Me.TextBox_原価概算.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_原価概算
        '
        Me.Label_原価概算.AutoSize = True
        Me.Label_原価概算.Location = New System.Drawing.Point(603, 470)
        Me.Label_原価概算.Name = "Label_原価概算"
        Me.Label_原価概算.Size = New System.Drawing.Size(53, 12)
        Me.Label_原価概算.TabIndex = 0
        Me.Label_原価概算.Text = "原価概算"
        '
        'Button_顧客一覧
        '
        Me.Button_顧客一覧.Enabled = False
        Me.Button_顧客一覧.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_顧客一覧.Location = New System.Drawing.Point(738, 3)
        Me.Button_顧客一覧.Name = "Button_顧客一覧"
        Me.Button_顧客一覧.Size = New System.Drawing.Size(42, 18)
        Me.Button_顧客一覧.TabIndex = 0
        Me.Button_顧客一覧.TabStop = False
        Me.Button_顧客一覧.Text = "一覧"
        Me.Button_顧客一覧.UseVisualStyleBackColor = True
        '
        'Label_他法定費用
        '
        Me.Label_他法定費用.AutoSize = True
        Me.Label_他法定費用.Location = New System.Drawing.Point(410, 470)
        Me.Label_他法定費用.Name = "Label_他法定費用"
        Me.Label_他法定費用.Size = New System.Drawing.Size(65, 12)
        Me.Label_他法定費用.TabIndex = 455
        Me.Label_他法定費用.Text = "他法定費用"
        '
        'Button_テンプレート保存
        '
        Me.Button_テンプレート保存.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_テンプレート保存.Location = New System.Drawing.Point(294, 521)
        Me.Button_テンプレート保存.Name = "Button_テンプレート保存"
        Me.Button_テンプレート保存.Size = New System.Drawing.Size(120, 23)
        Me.Button_テンプレート保存.TabIndex = 23
        Me.Button_テンプレート保存.Text = "テンプレート保存"
        Me.Button_テンプレート保存.UseVisualStyleBackColor = True
        '
        'Button_テンプレート削除
        '
        Me.Button_テンプレート削除.Location = New System.Drawing.Point(740, 92)
        Me.Button_テンプレート削除.Name = "Button_テンプレート削除"
        Me.Button_テンプレート削除.Size = New System.Drawing.Size(40, 23)
        Me.Button_テンプレート削除.TabIndex = 14
        Me.Button_テンプレート削除.Text = "削除"
        Me.Button_テンプレート削除.UseVisualStyleBackColor = True
        '
        'Form_MaintenanceDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 545)
        Me.Controls.Add(Me.TextBox_完了日)
        Me.Controls.Add(Me.TextBox_受付日)
        Me.Controls.Add(Me.Button_テンプレート削除)
        Me.Controls.Add(Me.Button_テンプレート保存)
        Me.Controls.Add(Me.Label_他法定費用)
        Me.Controls.Add(Me.Button_顧客一覧)
        Me.Controls.Add(Me.Button_テンプレートセット)
        Me.Controls.Add(Me.Label_原価)
        Me.Controls.Add(Me.Label_工賃)
        Me.Controls.Add(Me.Label_計)
        Me.Controls.Add(Me.Label_数量)
        Me.Controls.Add(Me.Label_項目名)
        Me.Controls.Add(Me.Label_単価)
        Me.Controls.Add(Me.Panel_Maintenance)
        Me.Controls.Add(Me.TextBox_ID)
        Me.Controls.Add(Me.Label_セット)
        Me.Controls.Add(Me.ComboBox_テンプレート)
        Me.Controls.Add(Me.TextBox_法定費用小計)
        Me.Controls.Add(Me.Label_法定費用小計)
        Me.Controls.Add(Me.Label_修理備考)
        Me.Controls.Add(Me.TextBox_修理備考)
        Me.Controls.Add(Me.TextBox_原価概算)
        Me.Controls.Add(Me.Label_原価概算)
        Me.Controls.Add(Me.Label_状況)
        Me.Controls.Add(Me.ComboBox_状況)
        Me.Controls.Add(Me.Label_受付日)
        Me.Controls.Add(Me.Label_完了日)
        Me.Controls.Add(Me.Label_売先名称)
        Me.Controls.Add(Me.TextBox_粗利)
        Me.Controls.Add(Me.Label_粗利)
        Me.Controls.Add(Me.TextBox_売先住所)
        Me.Controls.Add(Me.TextBox_売先ID)
        Me.Controls.Add(Me.TextBox_売先)
        Me.Controls.Add(Me.TextBox_売先携帯電話)
        Me.Controls.Add(Me.TextBox_売先電話番号)
        Me.Controls.Add(Me.Label_売先電話番号)
        Me.Controls.Add(Me.Label_売先住所)
        Me.Controls.Add(Me.Label_売上時車検期限)
        Me.Controls.Add(Me.TextBox_車検期限)
        Me.Controls.Add(Me.Label_売上時登録番号)
        Me.Controls.Add(Me.TextBox_売上時登録番号)
        Me.Controls.Add(Me.Label_コメント)
        Me.Controls.Add(Me.TextBox_コメント)
        Me.Controls.Add(Me.TextBox_工賃小計)
        Me.Controls.Add(Me.Label_工賃小計)
        Me.Controls.Add(Me.Label_車名)
        Me.Controls.Add(Me.TextBox_車名)
        Me.Controls.Add(Me.TextBox_CarID)
        Me.Controls.Add(Me.TextBox_年式)
        Me.Controls.Add(Me.Label_車輌重量)
        Me.Controls.Add(Me.TextBox_車輌重量)
        Me.Controls.Add(Me.Label_排気量)
        Me.Controls.Add(Me.TextBox_排気量)
        Me.Controls.Add(Me.Button_自賠責保険参照)
        Me.Controls.Add(Me.Button_重量税参照)
        Me.Controls.Add(Me.TextBox_支払総額)
        Me.Controls.Add(Me.Label_支払総額)
        Me.Controls.Add(Me.TextBox_他法定費用)
        Me.Controls.Add(Me.TextBox_証紙印紙代)
        Me.Controls.Add(Me.TextBox_リサイクル税)
        Me.Controls.Add(Me.TextBox_自賠責保険料)
        Me.Controls.Add(Me.TextBox_重量税)
        Me.Controls.Add(Me.Label_証紙印紙代)
        Me.Controls.Add(Me.Label_リサイクル税)
        Me.Controls.Add(Me.TextBox_消費税)
        Me.Controls.Add(Me.TextBox_部品小計)
        Me.Controls.Add(Me.TextBox_消費税率)
        Me.Controls.Add(Me.Label_売上他消費税)
        Me.Controls.Add(Me.Label_部品小計)
        Me.Controls.Add(Me.Label_年式)
        Me.Controls.Add(Me.Label_型式)
        Me.Controls.Add(Me.TextBox_型式)
        Me.Controls.Add(Me.Button_請求書作成)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_Delete)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_MaintenanceDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "修理詳細"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel_Maintenance.ResumeLayout(False)
        Me.TableLayoutPanel_Maintenance.PerformLayout()
        Me.Panel_Maintenance.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox_状況 As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Delete As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Label_状況 As System.Windows.Forms.Label
    Friend WithEvents Button_請求書作成 As System.Windows.Forms.Button
    Friend WithEvents Label_車輌重量 As System.Windows.Forms.Label
    Friend WithEvents TextBox_車輌重量 As System.Windows.Forms.TextBox
    Friend WithEvents Label_排気量 As System.Windows.Forms.Label
    Friend WithEvents TextBox_排気量 As System.Windows.Forms.TextBox
    Friend WithEvents Button_自賠責保険参照 As System.Windows.Forms.Button
    Friend WithEvents Button_重量税参照 As System.Windows.Forms.Button
    Friend WithEvents TextBox_支払総額 As System.Windows.Forms.TextBox
    Friend WithEvents Label_支払総額 As System.Windows.Forms.Label
    Friend WithEvents TextBox_売先住所 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_他法定費用 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_証紙印紙代 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_リサイクル税 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_自賠責保険料 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_重量税 As System.Windows.Forms.TextBox
    Friend WithEvents Label_証紙印紙代 As System.Windows.Forms.Label
    Friend WithEvents Label_リサイクル税 As System.Windows.Forms.Label
    Friend WithEvents TextBox_消費税 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_部品小計 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売先ID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売先 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売先携帯電話 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売先電話番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売先電話番号 As System.Windows.Forms.Label
    Friend WithEvents Label_売先住所 As System.Windows.Forms.Label
    Friend WithEvents Label_売上時車検期限 As System.Windows.Forms.Label
    Friend WithEvents TextBox_車検期限 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売上時登録番号 As System.Windows.Forms.Label
    Friend WithEvents TextBox_売上時登録番号 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_消費税率 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売上他消費税 As System.Windows.Forms.Label
    Friend WithEvents Label_部品小計 As System.Windows.Forms.Label
    Friend WithEvents Label_コメント As System.Windows.Forms.Label
    Friend WithEvents Label_年式 As System.Windows.Forms.Label
    Friend WithEvents Label_型式 As System.Windows.Forms.Label
    Friend WithEvents TextBox_型式 As System.Windows.Forms.TextBox
    Friend WithEvents Label_受付日 As System.Windows.Forms.Label
    Friend WithEvents TextBox_受付日 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_完了日 As System.Windows.Forms.TextBox
    Friend WithEvents Label_完了日 As System.Windows.Forms.Label
    Friend WithEvents TextBox_コメント As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_粗利 As System.Windows.Forms.TextBox
    Friend WithEvents Label_粗利 As System.Windows.Forms.Label
    Friend WithEvents TextBox_年式 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売先名称 As System.Windows.Forms.Label
    Friend WithEvents Label_車名 As System.Windows.Forms.Label
    Friend WithEvents TextBox_車名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_CarID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃小計 As System.Windows.Forms.TextBox
    Friend WithEvents Label_工賃小計 As System.Windows.Forms.Label
    Friend WithEvents Label_修理備考 As System.Windows.Forms.Label
    Friend WithEvents TextBox_修理備考 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_法定費用小計 As System.Windows.Forms.TextBox
    Friend WithEvents Label_法定費用小計 As System.Windows.Forms.Label
    Friend WithEvents Label_セット As System.Windows.Forms.Label
    Friend WithEvents ComboBox_テンプレート As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_ID As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel_Maintenance As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TextBox_項目1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel_Maintenance As System.Windows.Forms.Panel
    Friend WithEvents Label_1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_工賃1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_19 As System.Windows.Forms.Label
    Friend WithEvents Label_20 As System.Windows.Forms.Label
    Friend WithEvents Label_16 As System.Windows.Forms.Label
    Friend WithEvents Label_18 As System.Windows.Forms.Label
    Friend WithEvents Label_17 As System.Windows.Forms.Label
    Friend WithEvents Label_15 As System.Windows.Forms.Label
    Friend WithEvents Label_10 As System.Windows.Forms.Label
    Friend WithEvents Label_9 As System.Windows.Forms.Label
    Friend WithEvents Label_2 As System.Windows.Forms.Label
    Friend WithEvents Label_14 As System.Windows.Forms.Label
    Friend WithEvents Label_13 As System.Windows.Forms.Label
    Friend WithEvents Label_12 As System.Windows.Forms.Label
    Friend WithEvents TextBox_項目20 As System.Windows.Forms.TextBox
    Friend WithEvents Label_11 As System.Windows.Forms.Label
    Friend WithEvents Label_8 As System.Windows.Forms.Label
    Friend WithEvents Label_7 As System.Windows.Forms.Label
    Friend WithEvents Label_6 As System.Windows.Forms.Label
    Friend WithEvents Label_5 As System.Windows.Forms.Label
    Friend WithEvents Label_3 As System.Windows.Forms.Label
    Friend WithEvents Label_4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_項目19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_項目4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_単価20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_計20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_工賃20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_数量5 As System.Windows.Forms.TextBox
    Friend WithEvents Label_単価 As System.Windows.Forms.Label
    Friend WithEvents Label_項目名 As System.Windows.Forms.Label
    Friend WithEvents Label_数量 As System.Windows.Forms.Label
    Friend WithEvents Label_計 As System.Windows.Forms.Label
    Friend WithEvents Label_工賃 As System.Windows.Forms.Label
    Friend WithEvents Label_原価 As System.Windows.Forms.Label
    Friend WithEvents Button_テンプレートセット As System.Windows.Forms.Button
    Friend WithEvents TextBox_原価概算 As System.Windows.Forms.TextBox
    Friend WithEvents Label_原価概算 As System.Windows.Forms.Label
    Friend WithEvents Button_顧客一覧 As System.Windows.Forms.Button
    Friend WithEvents Label_他法定費用 As Label
    Friend WithEvents Button_テンプレート保存 As Button
    Friend WithEvents Button_テンプレート削除 As Button
End Class
