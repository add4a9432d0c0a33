Partial Class Form_CarDetail
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_CarDetail))
        Me.TextBox_ID = New System.Windows.Forms.TextBox()
        Me.TextBox_車名 = New System.Windows.Forms.TextBox()
        Me.Label_車名 = New System.Windows.Forms.Label()
        Me.ComboBox_状況 = New System.Windows.Forms.ComboBox()
        Me.Button_削除 = New System.Windows.Forms.Button()
        Me.Button_キャンセル = New System.Windows.Forms.Button()
        Me.Button_保存 = New System.Windows.Forms.Button()
        Me.TextBox_色 = New System.Windows.Forms.TextBox()
        Me.Label_色 = New System.Windows.Forms.Label()
        Me.Label_状況 = New System.Windows.Forms.Label()
        Me.Button_見積書作成 = New System.Windows.Forms.Button()
        Me.Button_新規修理 = New System.Windows.Forms.Button()
        Me.TextBox_高さ = New System.Windows.Forms.TextBox()
        Me.TextBox_幅 = New System.Windows.Forms.TextBox()
        Me.Label_長さ = New System.Windows.Forms.Label()
        Me.TextBox_長さ = New System.Windows.Forms.TextBox()
        Me.Label_類別区分 = New System.Windows.Forms.Label()
        Me.TextBox_類別区分 = New System.Windows.Forms.TextBox()
        Me.TextBox_型式指定 = New System.Windows.Forms.TextBox()
        Me.Label_車輌重量 = New System.Windows.Forms.Label()
        Me.TextBox_車輌重量 = New System.Windows.Forms.TextBox()
        Me.Label_排気量 = New System.Windows.Forms.Label()
        Me.TextBox_排気量 = New System.Windows.Forms.TextBox()
        Me.Label_原動機の型式 = New System.Windows.Forms.Label()
        Me.TextBox_原動機の型式 = New System.Windows.Forms.TextBox()
        Me.Button_諸費用参照 = New System.Windows.Forms.Button()
        Me.Button_売上自賠責保険料参照 = New System.Windows.Forms.Button()
        Me.Button_売上重量税参照 = New System.Windows.Forms.Button()
        Me.Button_売上自動車税参照 = New System.Windows.Forms.Button()
        Me.TextBox_売上ナンバー代 = New System.Windows.Forms.TextBox()
        Me.Label_売上ナンバー代 = New System.Windows.Forms.Label()
        Me.TextBox_売上車庫証紙代 = New System.Windows.Forms.TextBox()
        Me.Label_売上車庫証紙代 = New System.Windows.Forms.Label()
        Me.Button_売先一覧 = New System.Windows.Forms.Button()
        Me.Button_新規売先 = New System.Windows.Forms.Button()
        Me.Button_仕入先一覧 = New System.Windows.Forms.Button()
        Me.Button_新規仕入先 = New System.Windows.Forms.Button()
        Me.Button_売先詳細 = New System.Windows.Forms.Button()
        Me.Button_仕入先詳細 = New System.Windows.Forms.Button()
        Me.TextBox_支払総額 = New System.Windows.Forms.TextBox()
        Me.Label_支払総額 = New System.Windows.Forms.Label()
        Me.TextBox_割引 = New System.Windows.Forms.TextBox()
        Me.Label_割引 = New System.Windows.Forms.Label()
        Me.TextBox_売先住所 = New System.Windows.Forms.TextBox()
        Me.TextBox_法定費用小計 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上他法定費用 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上取得税 = New System.Windows.Forms.TextBox()
        Me.Label_法定費用小計 = New System.Windows.Forms.Label()
        Me.Label_取得税 = New System.Windows.Forms.Label()
        Me.TextBox_売上検査登録代 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上リサイクル税 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上自賠責保険料 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上重量税 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上自動車税 = New System.Windows.Forms.TextBox()
        Me.Label_売上検査登録代 = New System.Windows.Forms.Label()
        Me.TextBox_諸費用消費税 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用小計 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用5 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用4 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用3 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用2 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用1 = New System.Windows.Forms.TextBox()
        Me.TextBox_オプション価格 = New System.Windows.Forms.TextBox()
        Me.TextBox_オプション = New System.Windows.Forms.TextBox()
        Me.TextBox_売上車体消費税 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上車体価格 = New System.Windows.Forms.TextBox()
        Me.TextBox_売先ID = New System.Windows.Forms.TextBox()
        Me.TextBox_売先 = New System.Windows.Forms.TextBox()
        Me.TextBox_仕入先ID = New System.Windows.Forms.TextBox()
        Me.TextBox_売先携帯電話 = New System.Windows.Forms.TextBox()
        Me.TextBox_売先電話番号 = New System.Windows.Forms.TextBox()
        Me.Label_売先電話番号 = New System.Windows.Forms.Label()
        Me.Label_売先住所 = New System.Windows.Forms.Label()
        Me.Label_車検期限 = New System.Windows.Forms.Label()
        Me.TextBox_車検期限 = New System.Windows.Forms.TextBox()
        Me.Label_売上時登録番号 = New System.Windows.Forms.Label()
        Me.Label_売上時走行距離 = New System.Windows.Forms.Label()
        Me.TextBox_売上時走行距離 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上時登録番号 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上消費税率 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用8 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用8項目名 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用7 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用7項目名 = New System.Windows.Forms.TextBox()
        Me.Label_諸費用小計 = New System.Windows.Forms.Label()
        Me.Label_オプション = New System.Windows.Forms.Label()
        Me.Label_オプション価格 = New System.Windows.Forms.Label()
        Me.Label_売上消費税 = New System.Windows.Forms.Label()
        Me.Label_売上車体価格 = New System.Windows.Forms.Label()
        Me.Label_車体備考 = New System.Windows.Forms.Label()
        Me.Label_原価車検内容 = New System.Windows.Forms.Label()
        Me.TextBox_原価車検費用 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価車検内容 = New System.Windows.Forms.TextBox()
        Me.TextBox_プラス額 = New System.Windows.Forms.TextBox()
        Me.Label_プラス内容 = New System.Windows.Forms.Label()
        Me.TextBox_プラス内容 = New System.Windows.Forms.TextBox()
        Me.TextBox_損失額 = New System.Windows.Forms.TextBox()
        Me.Label_損失内容 = New System.Windows.Forms.Label()
        Me.TextBox_損失内容 = New System.Windows.Forms.TextBox()
        Me.TextBox_仕入消費税率 = New System.Windows.Forms.TextBox()
        Me.Label_仕入消費税 = New System.Windows.Forms.Label()
        Me.Label_陸送費 = New System.Windows.Forms.Label()
        Me.TextBox_陸送費 = New System.Windows.Forms.TextBox()
        Me.TextBox_仕入消費税 = New System.Windows.Forms.TextBox()
        Me.Label_仕入リサイクル税 = New System.Windows.Forms.Label()
        Me.Label_落札手数料 = New System.Windows.Forms.Label()
        Me.TextBox_落札手数料 = New System.Windows.Forms.TextBox()
        Me.TextBox_仕入リサイクル税 = New System.Windows.Forms.TextBox()
        Me.Label_仕入車体価格 = New System.Windows.Forms.Label()
        Me.TextBox_仕入車体価格 = New System.Windows.Forms.TextBox()
        Me.TextBox_仕入自動車税 = New System.Windows.Forms.TextBox()
        Me.Label_仕入時登録番号 = New System.Windows.Forms.Label()
        Me.Label_仕入時評価点 = New System.Windows.Forms.Label()
        Me.TextBox_仕入時登録番号 = New System.Windows.Forms.TextBox()
        Me.Label_仕入時車検期限 = New System.Windows.Forms.Label()
        Me.Label_仕入時走行距離 = New System.Windows.Forms.Label()
        Me.TextBox_仕入時走行距離 = New System.Windows.Forms.TextBox()
        Me.TextBox_仕入時車検期限 = New System.Windows.Forms.TextBox()
        Me.TextBox_車体番号 = New System.Windows.Forms.TextBox()
        Me.Label_型式 = New System.Windows.Forms.Label()
        Me.Label_年式 = New System.Windows.Forms.Label()
        Me.TextBox_型式 = New System.Windows.Forms.TextBox()
        Me.TextBox_仕入先 = New System.Windows.Forms.TextBox()
        Me.Label_仕入日 = New System.Windows.Forms.Label()
        Me.TextBox_仕入日 = New System.Windows.Forms.TextBox()
        Me.TextBox_売上日 = New System.Windows.Forms.TextBox()
        Me.Label_売上日 = New System.Windows.Forms.Label()
        Me.TextBox_車体備考 = New System.Windows.Forms.TextBox()
        Me.TextBox_仕入携帯電話 = New System.Windows.Forms.TextBox()
        Me.TextBox_仕入電話番号 = New System.Windows.Forms.TextBox()
        Me.Label_プラス額 = New System.Windows.Forms.Label()
        Me.Label_損失額 = New System.Windows.Forms.Label()
        Me.Button_修理リスト = New System.Windows.Forms.Button()
        Me.Button_仕入自動車税参照 = New System.Windows.Forms.Button()
        Me.TextBox_諸費用6 = New System.Windows.Forms.TextBox()
        Me.TextBox_オプション消費税 = New System.Windows.Forms.TextBox()
        Me.Button_注文書作成 = New System.Windows.Forms.Button()
        Me.Label_売上時車検期限 = New System.Windows.Forms.Label()
        Me.TextBox_売上時車検期限 = New System.Windows.Forms.TextBox()
        Me.Label_納車日 = New System.Windows.Forms.Label()
        Me.TextBox_納車日 = New System.Windows.Forms.TextBox()
        Me.Panel01 = New System.Windows.Forms.Panel()
        Me.TextBox_仕入住所 = New System.Windows.Forms.TextBox()
        Me.Button_仕入先クリア = New System.Windows.Forms.Button()
        Me.Label_仕入電話番号 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel02 = New System.Windows.Forms.Panel()
        Me.TextBox_仕入時評価点 = New System.Windows.Forms.TextBox()
        Me.Panel03 = New System.Windows.Forms.Panel()
        Me.Label_高さ = New System.Windows.Forms.Label()
        Me.Label_幅 = New System.Windows.Forms.Label()
        Me.Panel09 = New System.Windows.Forms.Panel()
        Me.Label_他法定費用 = New System.Windows.Forms.Label()
        Me.Label_消費税 = New System.Windows.Forms.Label()
        Me.Button_売上自賠責保険料ペースト = New System.Windows.Forms.Button()
        Me.Button_売上重量税ペースト = New System.Windows.Forms.Button()
        Me.Button_売上自動車税ペースト = New System.Windows.Forms.Button()
        Me.Label_売上リサイクル税 = New System.Windows.Forms.Label()
        Me.TextBox_諸費用6項目名 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用5項目名 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用4項目名 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用3項目名 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用2項目名 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用1項目名 = New System.Windows.Forms.TextBox()
        Me.Button_売上リサイクル税ペースト = New System.Windows.Forms.Button()
        Me.Panel09_1 = New System.Windows.Forms.Panel()
        Me.Panel07 = New System.Windows.Forms.Panel()
        Me.Button_原価自賠責保険料ペースト = New System.Windows.Forms.Button()
        Me.Button_原価重量税ペースト = New System.Windows.Forms.Button()
        Me.Button_原価自動車税ペースト = New System.Windows.Forms.Button()
        Me.Button_原価自賠責保険料参照 = New System.Windows.Forms.Button()
        Me.Button_原価重量税参照 = New System.Windows.Forms.Button()
        Me.Button_原価自動車税参照 = New System.Windows.Forms.Button()
        Me.TextBox_原価自賠責保険料 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価重量税 = New System.Windows.Forms.TextBox()
        Me.TextBox_原価自動車税 = New System.Windows.Forms.TextBox()
        Me.Panel04 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Button_売先クリア = New System.Windows.Forms.Button()
        Me.TextBox_粗利概算 = New System.Windows.Forms.TextBox()
        Me.Label_粗利概算 = New System.Windows.Forms.Label()
        Me.Label_原価概算 = New System.Windows.Forms.Label()
        Me.TextBox_原価概算 = New System.Windows.Forms.TextBox()
        Me.Label_原価売上時法定費用 = New System.Windows.Forms.Label()
        Me.Panel06 = New System.Windows.Forms.Panel()
        Me.Label_原価車検費用 = New System.Windows.Forms.Label()
        Me.TextBox_原価売上時法定費用 = New System.Windows.Forms.TextBox()
        Me.Panel05_1 = New System.Windows.Forms.Panel()
        Me.Panel00 = New System.Windows.Forms.Panel()
        Me.Panel05 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox_年式 = New System.Windows.Forms.TextBox()
        Me.Panel01.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel02.SuspendLayout()
        Me.Panel03.SuspendLayout()
        Me.Panel09.SuspendLayout()
        Me.Panel07.SuspendLayout()
        Me.Panel04.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel06.SuspendLayout()
        Me.Panel05.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox_ID
        '
        Me.TextBox_ID.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_ID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_ID.Location = New System.Drawing.Point(10, 2)
        Me.TextBox_ID.MaxLength = 8
        Me.TextBox_ID.Name = "TextBox_ID"
        Me.TextBox_ID.ReadOnly = True
        Me.TextBox_ID.Size = New System.Drawing.Size(35, 19)
        Me.TextBox_ID.TabIndex = 0
        Me.TextBox_ID.Text = "New"
        '
        'TextBox_車名
        '
        Me.TextBox_車名.Location = New System.Drawing.Point(285, 3)
        Me.TextBox_車名.MaxLength = 50
        Me.TextBox_車名.Name = "TextBox_車名"
        Me.TextBox_車名.Size = New System.Drawing.Size(300, 19)
        Me.TextBox_車名.TabIndex = 2
        Me.TextBox_車名.Text = "★通称車名とグレード★"
        '
        'Label_車名
        '
        Me.Label_車名.AutoSize = True
        Me.Label_車名.Location = New System.Drawing.Point(210, 6)
        Me.Label_車名.Name = "Label_車名"
        Me.Label_車名.Size = New System.Drawing.Size(72, 12)
        Me.Label_車名.TabIndex = 0
        Me.Label_車名.Text = "車名・グレード"
        '
        'ComboBox_状況
        '
        Me.ComboBox_状況.FormattingEnabled = True
        Me.ComboBox_状況.Location = New System.Drawing.Point(80, 3)
        Me.ComboBox_状況.MaxLength = 20
        Me.ComboBox_状況.Name = "ComboBox_状況"
        Me.ComboBox_状況.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox_状況.TabIndex = 1
        '
        'Button_削除
        '
        Me.Button_削除.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_削除.ForeColor = System.Drawing.Color.Red
        Me.Button_削除.Location = New System.Drawing.Point(2, 521)
        Me.Button_削除.Name = "Button_削除"
        Me.Button_削除.Size = New System.Drawing.Size(120, 23)
        Me.Button_削除.TabIndex = 0
        Me.Button_削除.TabStop = False
        Me.Button_削除.Text = "車両データの削除"
        Me.Button_削除.UseVisualStyleBackColor = True
        '
        'Button_キャンセル
        '
        Me.Button_キャンセル.CausesValidation = False
        Me.Button_キャンセル.Location = New System.Drawing.Point(570, 521)
        Me.Button_キャンセル.Name = "Button_キャンセル"
        Me.Button_キャンセル.Size = New System.Drawing.Size(100, 23)
        Me.Button_キャンセル.TabIndex = 23
        Me.Button_キャンセル.Text = "キャンセル"
        Me.Button_キャンセル.UseVisualStyleBackColor = True
        '
        'Button_保存
        '
        Me.Button_保存.Location = New System.Drawing.Point(680, 521)
        Me.Button_保存.Name = "Button_保存"
        Me.Button_保存.Size = New System.Drawing.Size(100, 23)
        Me.Button_保存.TabIndex = 24
        Me.Button_保存.Text = "保存して閉じる"
        Me.Button_保存.UseVisualStyleBackColor = True
        '
        'TextBox_色
        '
        Me.TextBox_色.Location = New System.Drawing.Point(620, 3)
        Me.TextBox_色.MaxLength = 20
        Me.TextBox_色.Name = "TextBox_色"
        Me.TextBox_色.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_色.TabIndex = 3
        Me.TextBox_色.Text = "★色★"
        '
        'Label_色
        '
        Me.Label_色.AutoSize = True
        Me.Label_色.Location = New System.Drawing.Point(600, 6)
        Me.Label_色.Name = "Label_色"
        Me.Label_色.Size = New System.Drawing.Size(17, 12)
        Me.Label_色.TabIndex = 0
        Me.Label_色.Text = "色"
        '
        'Label_状況
        '
        Me.Label_状況.AutoSize = True
        Me.Label_状況.Location = New System.Drawing.Point(50, 7)
        Me.Label_状況.Name = "Label_状況"
        Me.Label_状況.Size = New System.Drawing.Size(29, 12)
        Me.Label_状況.TabIndex = 0
        Me.Label_状況.Text = "状況"
        '
        'Button_見積書作成
        '
        Me.Button_見積書作成.Location = New System.Drawing.Point(380, 521)
        Me.Button_見積書作成.Name = "Button_見積書作成"
        Me.Button_見積書作成.Size = New System.Drawing.Size(80, 23)
        Me.Button_見積書作成.TabIndex = 21
        Me.Button_見積書作成.Text = "見積書作成"
        Me.Button_見積書作成.UseVisualStyleBackColor = True
        '
        'Button_新規修理
        '
        Me.Button_新規修理.Location = New System.Drawing.Point(280, 521)
        Me.Button_新規修理.Name = "Button_新規修理"
        Me.Button_新規修理.Size = New System.Drawing.Size(80, 23)
        Me.Button_新規修理.TabIndex = 20
        Me.Button_新規修理.Text = "新規修理"
        Me.Button_新規修理.UseVisualStyleBackColor = True
        '
        'TextBox_高さ
        '
        Me.TextBox_高さ.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_高さ.Location = New System.Drawing.Point(292, 40)
        Me.TextBox_高さ.MaxLength = 20
        Me.TextBox_高さ.Name = "TextBox_高さ"
        Me.TextBox_高さ.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_高さ.TabIndex = 8
        '
        'TextBox_幅
        '
        Me.TextBox_幅.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_幅.Location = New System.Drawing.Point(192, 40)
        Me.TextBox_幅.MaxLength = 20
        Me.TextBox_幅.Name = "TextBox_幅"
        Me.TextBox_幅.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_幅.TabIndex = 7
        '
        'Label_長さ
        '
        Me.Label_長さ.AutoSize = True
        Me.Label_長さ.Location = New System.Drawing.Point(2, 43)
        Me.Label_長さ.Name = "Label_長さ"
        Me.Label_長さ.Size = New System.Drawing.Size(88, 12)
        Me.Label_長さ.TabIndex = 0
        Me.Label_長さ.Text = "長さx幅x高さ cm"
        '
        'TextBox_長さ
        '
        Me.TextBox_長さ.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_長さ.Location = New System.Drawing.Point(92, 40)
        Me.TextBox_長さ.MaxLength = 20
        Me.TextBox_長さ.Name = "TextBox_長さ"
        Me.TextBox_長さ.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_長さ.TabIndex = 6
        '
        'Label_類別区分
        '
        Me.Label_類別区分.AutoSize = True
        Me.Label_類別区分.Location = New System.Drawing.Point(2, 23)
        Me.Label_類別区分.Name = "Label_類別区分"
        Me.Label_類別区分.Size = New System.Drawing.Size(83, 12)
        Me.Label_類別区分.TabIndex = 0
        Me.Label_類別区分.Text = "類別/型式指定"
        '
        'TextBox_類別区分
        '
        Me.TextBox_類別区分.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_類別区分.Location = New System.Drawing.Point(92, 20)
        Me.TextBox_類別区分.MaxLength = 20
        Me.TextBox_類別区分.Name = "TextBox_類別区分"
        Me.TextBox_類別区分.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_類別区分.TabIndex = 3
        '
        'TextBox_型式指定
        '
        Me.TextBox_型式指定.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_型式指定.Location = New System.Drawing.Point(152, 20)
        Me.TextBox_型式指定.MaxLength = 20
        Me.TextBox_型式指定.Name = "TextBox_型式指定"
        Me.TextBox_型式指定.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_型式指定.TabIndex = 4
        '
        'Label_車輌重量
        '
        Me.Label_車輌重量.AutoSize = True
        Me.Label_車輌重量.Location = New System.Drawing.Point(222, 23)
        Me.Label_車輌重量.Name = "Label_車輌重量"
        Me.Label_車輌重量.Size = New System.Drawing.Size(70, 12)
        Me.Label_車輌重量.TabIndex = 0
        Me.Label_車輌重量.Text = "車両重量 Kg"
        '
        'TextBox_車輌重量
        '
        Me.TextBox_車輌重量.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_車輌重量.Location = New System.Drawing.Point(292, 20)
        Me.TextBox_車輌重量.MaxLength = 20
        Me.TextBox_車輌重量.Name = "TextBox_車輌重量"
        Me.TextBox_車輌重量.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_車輌重量.TabIndex = 5
        '
        'Label_排気量
        '
        Me.Label_排気量.AutoSize = True
        Me.Label_排気量.Location = New System.Drawing.Point(222, 3)
        Me.Label_排気量.Name = "Label_排気量"
        Me.Label_排気量.Size = New System.Drawing.Size(51, 12)
        Me.Label_排気量.TabIndex = 0
        Me.Label_排気量.Text = "排気量 L"
        '
        'TextBox_排気量
        '
        Me.TextBox_排気量.Location = New System.Drawing.Point(292, 0)
        Me.TextBox_排気量.MaxLength = 20
        Me.TextBox_排気量.Name = "TextBox_排気量"
        Me.TextBox_排気量.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_排気量.TabIndex = 2
        '
        'Label_原動機の型式
        '
        Me.Label_原動機の型式.AutoSize = True
        Me.Label_原動機の型式.Location = New System.Drawing.Point(2, 3)
        Me.Label_原動機の型式.Name = "Label_原動機の型式"
        Me.Label_原動機の型式.Size = New System.Drawing.Size(75, 12)
        Me.Label_原動機の型式.TabIndex = 0
        Me.Label_原動機の型式.Text = "原動機の型式"
        '
        'TextBox_原動機の型式
        '
        Me.TextBox_原動機の型式.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_原動機の型式.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_原動機の型式.MaxLength = 20
        Me.TextBox_原動機の型式.Name = "TextBox_原動機の型式"
        Me.TextBox_原動機の型式.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_原動機の型式.TabIndex = 1
        '
        'Button_諸費用参照
        '
        Me.Button_諸費用参照.BackColor = System.Drawing.Color.PaleGreen
        Me.Button_諸費用参照.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_諸費用参照.Location = New System.Drawing.Point(182, 82)
        Me.Button_諸費用参照.Name = "Button_諸費用参照"
        Me.Button_諸費用参照.Size = New System.Drawing.Size(30, 155)
        Me.Button_諸費用参照.TabIndex = 0
        Me.Button_諸費用参照.TabStop = False
        Me.Button_諸費用参照.Text = "諸 費 用 ・ 法 定 費 用 入 力"
        Me.Button_諸費用参照.UseVisualStyleBackColor = False
        '
        'Button_売上自賠責保険料参照
        '
        Me.Button_売上自賠責保険料参照.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売上自賠責保険料参照.Location = New System.Drawing.Point(224, 40)
        Me.Button_売上自賠責保険料参照.Name = "Button_売上自賠責保険料参照"
        Me.Button_売上自賠責保険料参照.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button_売上自賠責保険料参照.Size = New System.Drawing.Size(85, 18)
        Me.Button_売上自賠責保険料参照.TabIndex = 0
        Me.Button_売上自賠責保険料参照.TabStop = False
        Me.Button_売上自賠責保険料参照.Text = "自賠責保険料"
        Me.Button_売上自賠責保険料参照.UseVisualStyleBackColor = True
        '
        'Button_売上重量税参照
        '
        Me.Button_売上重量税参照.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売上重量税参照.Location = New System.Drawing.Point(224, 20)
        Me.Button_売上重量税参照.Name = "Button_売上重量税参照"
        Me.Button_売上重量税参照.Size = New System.Drawing.Size(85, 18)
        Me.Button_売上重量税参照.TabIndex = 0
        Me.Button_売上重量税参照.TabStop = False
        Me.Button_売上重量税参照.Text = "重量税"
        Me.Button_売上重量税参照.UseVisualStyleBackColor = True
        '
        'Button_売上自動車税参照
        '
        Me.Button_売上自動車税参照.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売上自動車税参照.Location = New System.Drawing.Point(224, 0)
        Me.Button_売上自動車税参照.Name = "Button_売上自動車税参照"
        Me.Button_売上自動車税参照.Size = New System.Drawing.Size(85, 18)
        Me.Button_売上自動車税参照.TabIndex = 0
        Me.Button_売上自動車税参照.TabStop = False
        Me.Button_売上自動車税参照.Text = "自動車税"
        Me.Button_売上自動車税参照.UseVisualStyleBackColor = True
        '
        'TextBox_売上ナンバー代
        '
        Me.TextBox_売上ナンバー代.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_売上ナンバー代.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上ナンバー代.Location = New System.Drawing.Point(312, 120)
        Me.TextBox_売上ナンバー代.MaxLength = 8
        Me.TextBox_売上ナンバー代.Name = "TextBox_売上ナンバー代"
        Me.TextBox_売上ナンバー代.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_売上ナンバー代.TabIndex = 18
        Me.TextBox_売上ナンバー代.Text = "0"
        Me.TextBox_売上ナンバー代.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_売上ナンバー代
        '
        Me.Label_売上ナンバー代.AutoSize = True
        Me.Label_売上ナンバー代.BackColor = System.Drawing.Color.Khaki
        Me.Label_売上ナンバー代.Location = New System.Drawing.Point(222, 123)
        Me.Label_売上ナンバー代.Name = "Label_売上ナンバー代"
        Me.Label_売上ナンバー代.Size = New System.Drawing.Size(56, 12)
        Me.Label_売上ナンバー代.TabIndex = 0
        Me.Label_売上ナンバー代.Text = "ナンバー代"
        '
        'TextBox_売上車庫証紙代
        '
        Me.TextBox_売上車庫証紙代.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_売上車庫証紙代.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上車庫証紙代.Location = New System.Drawing.Point(312, 100)
        Me.TextBox_売上車庫証紙代.MaxLength = 8
        Me.TextBox_売上車庫証紙代.Name = "TextBox_売上車庫証紙代"
        Me.TextBox_売上車庫証紙代.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_売上車庫証紙代.TabIndex = 17
        Me.TextBox_売上車庫証紙代.Text = "0"
        Me.TextBox_売上車庫証紙代.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_売上車庫証紙代
        '
        Me.Label_売上車庫証紙代.AutoSize = True
        Me.Label_売上車庫証紙代.BackColor = System.Drawing.Color.Khaki
        Me.Label_売上車庫証紙代.Location = New System.Drawing.Point(222, 103)
        Me.Label_売上車庫証紙代.Name = "Label_売上車庫証紙代"
        Me.Label_売上車庫証紙代.Size = New System.Drawing.Size(65, 12)
        Me.Label_売上車庫証紙代.TabIndex = 0
        Me.Label_売上車庫証紙代.Text = "車庫証紙代"
        '
        'Button_売先一覧
        '
        Me.Button_売先一覧.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売先一覧.Location = New System.Drawing.Point(48, 0)
        Me.Button_売先一覧.Name = "Button_売先一覧"
        Me.Button_売先一覧.Size = New System.Drawing.Size(42, 18)
        Me.Button_売先一覧.TabIndex = 2
        Me.Button_売先一覧.TabStop = False
        Me.Button_売先一覧.Text = "一覧"
        Me.Button_売先一覧.UseVisualStyleBackColor = True
        '
        'Button_新規売先
        '
        Me.Button_新規売先.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_新規売先.Location = New System.Drawing.Point(4, 0)
        Me.Button_新規売先.Name = "Button_新規売先"
        Me.Button_新規売先.Size = New System.Drawing.Size(42, 18)
        Me.Button_新規売先.TabIndex = 1
        Me.Button_新規売先.TabStop = False
        Me.Button_新規売先.Text = "新規"
        Me.Button_新規売先.UseVisualStyleBackColor = True
        '
        'Button_仕入先一覧
        '
        Me.Button_仕入先一覧.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_仕入先一覧.Location = New System.Drawing.Point(48, 0)
        Me.Button_仕入先一覧.Name = "Button_仕入先一覧"
        Me.Button_仕入先一覧.Size = New System.Drawing.Size(42, 18)
        Me.Button_仕入先一覧.TabIndex = 2
        Me.Button_仕入先一覧.TabStop = False
        Me.Button_仕入先一覧.Text = "一覧"
        Me.Button_仕入先一覧.UseVisualStyleBackColor = True
        '
        'Button_新規仕入先
        '
        Me.Button_新規仕入先.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_新規仕入先.Location = New System.Drawing.Point(4, 0)
        Me.Button_新規仕入先.Name = "Button_新規仕入先"
        Me.Button_新規仕入先.Size = New System.Drawing.Size(42, 18)
        Me.Button_新規仕入先.TabIndex = 1
        Me.Button_新規仕入先.TabStop = False
        Me.Button_新規仕入先.Text = "新規"
        Me.Button_新規仕入先.UseVisualStyleBackColor = True
        '
        'Button_売先詳細
        '
        Me.Button_売先詳細.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売先詳細.Location = New System.Drawing.Point(286, 0)
        Me.Button_売先詳細.Name = "Button_売先詳細"
        Me.Button_売先詳細.Size = New System.Drawing.Size(42, 18)
        Me.Button_売先詳細.TabIndex = 3
        Me.Button_売先詳細.TabStop = False
        Me.Button_売先詳細.Text = "詳細"
        Me.Button_売先詳細.UseVisualStyleBackColor = True
        '
        'Button_仕入先詳細
        '
        Me.Button_仕入先詳細.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_仕入先詳細.Location = New System.Drawing.Point(286, 0)
        Me.Button_仕入先詳細.Name = "Button_仕入先詳細"
        Me.Button_仕入先詳細.Size = New System.Drawing.Size(42, 18)
        Me.Button_仕入先詳細.TabIndex = 3
        Me.Button_仕入先詳細.TabStop = False
        Me.Button_仕入先詳細.Text = "詳細"
        Me.Button_仕入先詳細.UseVisualStyleBackColor = True
        '
        'TextBox_支払総額
        '
        Me.TextBox_支払総額.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_支払総額.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_支払総額.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_支払総額.Location = New System.Drawing.Point(279, 241)
        Me.TextBox_支払総額.MaxLength = 8
        Me.TextBox_支払総額.Name = "TextBox_支払総額"
        Me.TextBox_支払総額.ReadOnly = True
        Me.TextBox_支払総額.Size = New System.Drawing.Size(90, 16)
        Me.TextBox_支払総額.TabIndex = 0
        Me.TextBox_支払総額.TabStop = False
        Me.TextBox_支払総額.Text = "0"
        Me.TextBox_支払総額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_支払総額
        '
        Me.Label_支払総額.AutoSize = True
        Me.Label_支払総額.Location = New System.Drawing.Point(222, 243)
        Me.Label_支払総額.Name = "Label_支払総額"
        Me.Label_支払総額.Size = New System.Drawing.Size(53, 12)
        Me.Label_支払総額.TabIndex = 0
        Me.Label_支払総額.Text = "支払総額"
        '
        'TextBox_割引
        '
        Me.TextBox_割引.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_割引.Location = New System.Drawing.Point(312, 220)
        Me.TextBox_割引.MaxLength = 8
        Me.TextBox_割引.Name = "TextBox_割引"
        Me.TextBox_割引.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_割引.TabIndex = 21
        Me.TextBox_割引.Text = "0"
        Me.TextBox_割引.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_割引
        '
        Me.Label_割引.AutoSize = True
        Me.Label_割引.Location = New System.Drawing.Point(222, 223)
        Me.Label_割引.Name = "Label_割引"
        Me.Label_割引.Size = New System.Drawing.Size(29, 12)
        Me.Label_割引.TabIndex = 0
        Me.Label_割引.Text = "割引"
        '
        'TextBox_売先住所
        '
        Me.TextBox_売先住所.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_売先住所.Location = New System.Drawing.Point(92, 20)
        Me.TextBox_売先住所.MaxLength = 100
        Me.TextBox_売先住所.Name = "TextBox_売先住所"
        Me.TextBox_売先住所.ReadOnly = True
        Me.TextBox_売先住所.Size = New System.Drawing.Size(280, 19)
        Me.TextBox_売先住所.TabIndex = 0
        Me.TextBox_売先住所.TabStop = False
        '
        'TextBox_法定費用小計
        '
        Me.TextBox_法定費用小計.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_法定費用小計.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_法定費用小計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_法定費用小計.Location = New System.Drawing.Point(312, 183)
        Me.TextBox_法定費用小計.MaxLength = 8
        Me.TextBox_法定費用小計.Name = "TextBox_法定費用小計"
        Me.TextBox_法定費用小計.ReadOnly = True
        Me.TextBox_法定費用小計.Size = New System.Drawing.Size(57, 12)
        Me.TextBox_法定費用小計.TabIndex = 0
        Me.TextBox_法定費用小計.TabStop = False
        Me.TextBox_法定費用小計.Text = "0"
        Me.TextBox_法定費用小計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売上他法定費用
        '
        Me.TextBox_売上他法定費用.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_売上他法定費用.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上他法定費用.Location = New System.Drawing.Point(312, 160)
        Me.TextBox_売上他法定費用.MaxLength = 8
        Me.TextBox_売上他法定費用.Name = "TextBox_売上他法定費用"
        Me.TextBox_売上他法定費用.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_売上他法定費用.TabIndex = 20
        Me.TextBox_売上他法定費用.Text = "0"
        Me.TextBox_売上他法定費用.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売上取得税
        '
        Me.TextBox_売上取得税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上取得税.Location = New System.Drawing.Point(312, 140)
        Me.TextBox_売上取得税.MaxLength = 8
        Me.TextBox_売上取得税.Name = "TextBox_売上取得税"
        Me.TextBox_売上取得税.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_売上取得税.TabIndex = 19
        Me.TextBox_売上取得税.Text = "0"
        Me.TextBox_売上取得税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_法定費用小計
        '
        Me.Label_法定費用小計.AutoSize = True
        Me.Label_法定費用小計.Location = New System.Drawing.Point(222, 183)
        Me.Label_法定費用小計.Name = "Label_法定費用小計"
        Me.Label_法定費用小計.Size = New System.Drawing.Size(77, 12)
        Me.Label_法定費用小計.TabIndex = 0
        Me.Label_法定費用小計.Text = "法定費用小計"
        '
        'Label_取得税
        '
        Me.Label_取得税.AutoSize = True
        Me.Label_取得税.BackColor = System.Drawing.Color.Khaki
        Me.Label_取得税.Location = New System.Drawing.Point(222, 143)
        Me.Label_取得税.Name = "Label_取得税"
        Me.Label_取得税.Size = New System.Drawing.Size(41, 12)
        Me.Label_取得税.TabIndex = 0
        Me.Label_取得税.Text = "取得税"
        '
        'TextBox_売上検査登録代
        '
        Me.TextBox_売上検査登録代.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_売上検査登録代.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上検査登録代.Location = New System.Drawing.Point(312, 80)
        Me.TextBox_売上検査登録代.MaxLength = 8
        Me.TextBox_売上検査登録代.Name = "TextBox_売上検査登録代"
        Me.TextBox_売上検査登録代.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_売上検査登録代.TabIndex = 16
        Me.TextBox_売上検査登録代.Text = "0"
        Me.TextBox_売上検査登録代.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売上リサイクル税
        '
        Me.TextBox_売上リサイクル税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上リサイクル税.Location = New System.Drawing.Point(327, 60)
        Me.TextBox_売上リサイクル税.MaxLength = 8
        Me.TextBox_売上リサイクル税.Name = "TextBox_売上リサイクル税"
        Me.TextBox_売上リサイクル税.Size = New System.Drawing.Size(45, 19)
        Me.TextBox_売上リサイクル税.TabIndex = 15
        Me.TextBox_売上リサイクル税.Text = "0"
        Me.TextBox_売上リサイクル税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売上自賠責保険料
        '
        Me.TextBox_売上自賠責保険料.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上自賠責保険料.Location = New System.Drawing.Point(327, 40)
        Me.TextBox_売上自賠責保険料.MaxLength = 8
        Me.TextBox_売上自賠責保険料.Name = "TextBox_売上自賠責保険料"
        Me.TextBox_売上自賠責保険料.Size = New System.Drawing.Size(45, 19)
        Me.TextBox_売上自賠責保険料.TabIndex = 14
        Me.TextBox_売上自賠責保険料.Text = "0"
        Me.TextBox_売上自賠責保険料.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売上重量税
        '
        Me.TextBox_売上重量税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上重量税.Location = New System.Drawing.Point(327, 20)
        Me.TextBox_売上重量税.MaxLength = 8
        Me.TextBox_売上重量税.Name = "TextBox_売上重量税"
        Me.TextBox_売上重量税.Size = New System.Drawing.Size(45, 19)
        Me.TextBox_売上重量税.TabIndex = 13
        Me.TextBox_売上重量税.Text = "0"
        Me.TextBox_売上重量税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売上自動車税
        '
        Me.TextBox_売上自動車税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上自動車税.Location = New System.Drawing.Point(327, 0)
        Me.TextBox_売上自動車税.MaxLength = 8
        Me.TextBox_売上自動車税.Name = "TextBox_売上自動車税"
        Me.TextBox_売上自動車税.Size = New System.Drawing.Size(45, 19)
        Me.TextBox_売上自動車税.TabIndex = 12
        Me.TextBox_売上自動車税.Text = "0"
        Me.TextBox_売上自動車税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_売上検査登録代
        '
        Me.Label_売上検査登録代.AutoSize = True
        Me.Label_売上検査登録代.BackColor = System.Drawing.Color.Khaki
        Me.Label_売上検査登録代.Location = New System.Drawing.Point(222, 83)
        Me.Label_売上検査登録代.Name = "Label_売上検査登録代"
        Me.Label_売上検査登録代.Size = New System.Drawing.Size(65, 12)
        Me.Label_売上検査登録代.TabIndex = 0
        Me.Label_売上検査登録代.Text = "検査登録代"
        '
        'TextBox_諸費用消費税
        '
        Me.TextBox_諸費用消費税.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_諸費用消費税.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_諸費用消費税.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用消費税.Location = New System.Drawing.Point(152, 243)
        Me.TextBox_諸費用消費税.MaxLength = 8
        Me.TextBox_諸費用消費税.Name = "TextBox_諸費用消費税"
        Me.TextBox_諸費用消費税.ReadOnly = True
        Me.TextBox_諸費用消費税.Size = New System.Drawing.Size(57, 12)
        Me.TextBox_諸費用消費税.TabIndex = 0
        Me.TextBox_諸費用消費税.TabStop = False
        Me.TextBox_諸費用消費税.Text = "0"
        Me.TextBox_諸費用消費税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用小計
        '
        Me.TextBox_諸費用小計.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_諸費用小計.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_諸費用小計.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用小計.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox_諸費用小計.Location = New System.Drawing.Point(92, 243)
        Me.TextBox_諸費用小計.MaxLength = 8
        Me.TextBox_諸費用小計.Name = "TextBox_諸費用小計"
        Me.TextBox_諸費用小計.ReadOnly = True
        Me.TextBox_諸費用小計.Size = New System.Drawing.Size(57, 12)
        Me.TextBox_諸費用小計.TabIndex = 0
        Me.TextBox_諸費用小計.TabStop = False
        Me.TextBox_諸費用小計.Text = "0"
        Me.TextBox_諸費用小計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用5
        '
        Me.TextBox_諸費用5.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_諸費用5.Location = New System.Drawing.Point(92, 160)
        Me.TextBox_諸費用5.MaxLength = 8
        Me.TextBox_諸費用5.Name = "TextBox_諸費用5"
        Me.TextBox_諸費用5.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_諸費用5.TabIndex = 8
        Me.TextBox_諸費用5.Text = "0"
        Me.TextBox_諸費用5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用4
        '
        Me.TextBox_諸費用4.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_諸費用4.Location = New System.Drawing.Point(92, 140)
        Me.TextBox_諸費用4.MaxLength = 8
        Me.TextBox_諸費用4.Name = "TextBox_諸費用4"
        Me.TextBox_諸費用4.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_諸費用4.TabIndex = 7
        Me.TextBox_諸費用4.Text = "0"
        Me.TextBox_諸費用4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用3
        '
        Me.TextBox_諸費用3.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_諸費用3.Location = New System.Drawing.Point(92, 120)
        Me.TextBox_諸費用3.MaxLength = 8
        Me.TextBox_諸費用3.Name = "TextBox_諸費用3"
        Me.TextBox_諸費用3.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_諸費用3.TabIndex = 6
        Me.TextBox_諸費用3.Text = "0"
        Me.TextBox_諸費用3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用2
        '
        Me.TextBox_諸費用2.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_諸費用2.Location = New System.Drawing.Point(92, 100)
        Me.TextBox_諸費用2.MaxLength = 8
        Me.TextBox_諸費用2.Name = "TextBox_諸費用2"
        Me.TextBox_諸費用2.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_諸費用2.TabIndex = 5
        Me.TextBox_諸費用2.Text = "0"
        Me.TextBox_諸費用2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用1
        '
        Me.TextBox_諸費用1.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_諸費用1.Location = New System.Drawing.Point(92, 80)
        Me.TextBox_諸費用1.MaxLength = 8
        Me.TextBox_諸費用1.Name = "TextBox_諸費用1"
        Me.TextBox_諸費用1.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_諸費用1.TabIndex = 4
        Me.TextBox_諸費用1.Text = "0"
        Me.TextBox_諸費用1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_オプション価格
        '
        Me.TextBox_オプション価格.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_オプション価格.Location = New System.Drawing.Point(92, 60)
        Me.TextBox_オプション価格.MaxLength = 8
        Me.TextBox_オプション価格.Name = "TextBox_オプション価格"
        Me.TextBox_オプション価格.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_オプション価格.TabIndex = 3
        Me.TextBox_オプション価格.Text = "0"
        Me.TextBox_オプション価格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_オプション
        '
        Me.TextBox_オプション.Location = New System.Drawing.Point(92, 40)
        Me.TextBox_オプション.MaxLength = 50
        Me.TextBox_オプション.Name = "TextBox_オプション"
        Me.TextBox_オプション.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_オプション.TabIndex = 2
        Me.TextBox_オプション.Text = "なし"
        Me.TextBox_オプション.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売上車体消費税
        '
        Me.TextBox_売上車体消費税.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_売上車体消費税.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_売上車体消費税.Location = New System.Drawing.Point(152, 23)
        Me.TextBox_売上車体消費税.MaxLength = 8
        Me.TextBox_売上車体消費税.Name = "TextBox_売上車体消費税"
        Me.TextBox_売上車体消費税.ReadOnly = True
        Me.TextBox_売上車体消費税.Size = New System.Drawing.Size(57, 12)
        Me.TextBox_売上車体消費税.TabIndex = 0
        Me.TextBox_売上車体消費税.TabStop = False
        Me.TextBox_売上車体消費税.Text = "0"
        Me.TextBox_売上車体消費税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売上車体価格
        '
        Me.TextBox_売上車体価格.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上車体価格.Location = New System.Drawing.Point(92, 20)
        Me.TextBox_売上車体価格.MaxLength = 8
        Me.TextBox_売上車体価格.Name = "TextBox_売上車体価格"
        Me.TextBox_売上車体価格.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_売上車体価格.TabIndex = 1
        Me.TextBox_売上車体価格.Text = "0"
        Me.TextBox_売上車体価格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_売先ID
        '
        Me.TextBox_売先ID.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_売先ID.Location = New System.Drawing.Point(247, 0)
        Me.TextBox_売先ID.MaxLength = 8
        Me.TextBox_売先ID.Name = "TextBox_売先ID"
        Me.TextBox_売先ID.ReadOnly = True
        Me.TextBox_売先ID.Size = New System.Drawing.Size(35, 19)
        Me.TextBox_売先ID.TabIndex = 0
        Me.TextBox_売先ID.TabStop = False
        '
        'TextBox_売先
        '
        Me.TextBox_売先.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_売先.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_売先.MaxLength = 50
        Me.TextBox_売先.Name = "TextBox_売先"
        Me.TextBox_売先.ReadOnly = True
        Me.TextBox_売先.Size = New System.Drawing.Size(155, 19)
        Me.TextBox_売先.TabIndex = 0
        Me.TextBox_売先.TabStop = False
        '
        'TextBox_仕入先ID
        '
        Me.TextBox_仕入先ID.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_仕入先ID.Location = New System.Drawing.Point(247, 0)
        Me.TextBox_仕入先ID.MaxLength = 8
        Me.TextBox_仕入先ID.Name = "TextBox_仕入先ID"
        Me.TextBox_仕入先ID.ReadOnly = True
        Me.TextBox_仕入先ID.Size = New System.Drawing.Size(35, 19)
        Me.TextBox_仕入先ID.TabIndex = 0
        Me.TextBox_仕入先ID.TabStop = False
        '
        'TextBox_売先携帯電話
        '
        Me.TextBox_売先携帯電話.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_売先携帯電話.Location = New System.Drawing.Point(232, 40)
        Me.TextBox_売先携帯電話.MaxLength = 13
        Me.TextBox_売先携帯電話.Name = "TextBox_売先携帯電話"
        Me.TextBox_売先携帯電話.ReadOnly = True
        Me.TextBox_売先携帯電話.Size = New System.Drawing.Size(140, 19)
        Me.TextBox_売先携帯電話.TabIndex = 0
        Me.TextBox_売先携帯電話.TabStop = False
        '
        'TextBox_売先電話番号
        '
        Me.TextBox_売先電話番号.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_売先電話番号.Location = New System.Drawing.Point(92, 40)
        Me.TextBox_売先電話番号.MaxLength = 13
        Me.TextBox_売先電話番号.Name = "TextBox_売先電話番号"
        Me.TextBox_売先電話番号.ReadOnly = True
        Me.TextBox_売先電話番号.Size = New System.Drawing.Size(140, 19)
        Me.TextBox_売先電話番号.TabIndex = 0
        Me.TextBox_売先電話番号.TabStop = False
        '
        'Label_売先電話番号
        '
        Me.Label_売先電話番号.AutoSize = True
        Me.Label_売先電話番号.Location = New System.Drawing.Point(2, 43)
        Me.Label_売先電話番号.Name = "Label_売先電話番号"
        Me.Label_売先電話番号.Size = New System.Drawing.Size(83, 12)
        Me.Label_売先電話番号.TabIndex = 0
        Me.Label_売先電話番号.Text = "電話番号/携帯"
        '
        'Label_売先住所
        '
        Me.Label_売先住所.AutoSize = True
        Me.Label_売先住所.Location = New System.Drawing.Point(2, 23)
        Me.Label_売先住所.Name = "Label_売先住所"
        Me.Label_売先住所.Size = New System.Drawing.Size(53, 12)
        Me.Label_売先住所.TabIndex = 0
        Me.Label_売先住所.Text = "売先住所"
        '
        'Label_車検期限
        '
        Me.Label_車検期限.AutoSize = True
        Me.Label_車検期限.Location = New System.Drawing.Point(222, 43)
        Me.Label_車検期限.Name = "Label_車検期限"
        Me.Label_車検期限.Size = New System.Drawing.Size(65, 12)
        Me.Label_車検期限.TabIndex = 0
        Me.Label_車検期限.Text = "現車検期限"
        '
        'TextBox_車検期限
        '
        Me.TextBox_車検期限.Location = New System.Drawing.Point(292, 40)
        Me.TextBox_車検期限.MaxLength = 20
        Me.TextBox_車検期限.Name = "TextBox_車検期限"
        Me.TextBox_車検期限.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_車検期限.TabIndex = 5
        '
        'Label_売上時登録番号
        '
        Me.Label_売上時登録番号.AutoSize = True
        Me.Label_売上時登録番号.Location = New System.Drawing.Point(2, 23)
        Me.Label_売上時登録番号.Name = "Label_売上時登録番号"
        Me.Label_売上時登録番号.Size = New System.Drawing.Size(79, 12)
        Me.Label_売上時登録番号.TabIndex = 0
        Me.Label_売上時登録番号.Text = "売上時登録No"
        '
        'Label_売上時走行距離
        '
        Me.Label_売上時走行距離.AutoSize = True
        Me.Label_売上時走行距離.Location = New System.Drawing.Point(2, 3)
        Me.Label_売上時走行距離.Name = "Label_売上時走行距離"
        Me.Label_売上時走行距離.Size = New System.Drawing.Size(89, 12)
        Me.Label_売上時走行距離.TabIndex = 0
        Me.Label_売上時走行距離.Text = "売上時走行距離"
        '
        'TextBox_売上時走行距離
        '
        Me.TextBox_売上時走行距離.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_売上時走行距離.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_売上時走行距離.MaxLength = 20
        Me.TextBox_売上時走行距離.Name = "TextBox_売上時走行距離"
        Me.TextBox_売上時走行距離.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_売上時走行距離.TabIndex = 1
        '
        'TextBox_売上時登録番号
        '
        Me.TextBox_売上時登録番号.Location = New System.Drawing.Point(92, 20)
        Me.TextBox_売上時登録番号.MaxLength = 20
        Me.TextBox_売上時登録番号.Name = "TextBox_売上時登録番号"
        Me.TextBox_売上時登録番号.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_売上時登録番号.TabIndex = 3
        '
        'TextBox_売上消費税率
        '
        Me.TextBox_売上消費税率.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_売上消費税率.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_売上消費税率.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上消費税率.Location = New System.Drawing.Point(132, 0)
        Me.TextBox_売上消費税率.MaxLength = 2
        Me.TextBox_売上消費税率.Name = "TextBox_売上消費税率"
        Me.TextBox_売上消費税率.Size = New System.Drawing.Size(20, 19)
        Me.TextBox_売上消費税率.TabIndex = 0
        Me.TextBox_売上消費税率.TabStop = False
        Me.TextBox_売上消費税率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_諸費用8
        '
        Me.TextBox_諸費用8.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_諸費用8.Location = New System.Drawing.Point(92, 220)
        Me.TextBox_諸費用8.MaxLength = 8
        Me.TextBox_諸費用8.Name = "TextBox_諸費用8"
        Me.TextBox_諸費用8.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_諸費用8.TabIndex = 11
        Me.TextBox_諸費用8.Text = "0"
        Me.TextBox_諸費用8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用8項目名
        '
        Me.TextBox_諸費用8項目名.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用8項目名.Location = New System.Drawing.Point(2, 220)
        Me.TextBox_諸費用8項目名.MaxLength = 20
        Me.TextBox_諸費用8項目名.Name = "TextBox_諸費用8項目名"
        Me.TextBox_諸費用8項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用8項目名.TabIndex = 0
        Me.TextBox_諸費用8項目名.TabStop = False
        '
        'TextBox_諸費用7
        '
        Me.TextBox_諸費用7.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_諸費用7.Location = New System.Drawing.Point(92, 200)
        Me.TextBox_諸費用7.MaxLength = 8
        Me.TextBox_諸費用7.Name = "TextBox_諸費用7"
        Me.TextBox_諸費用7.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_諸費用7.TabIndex = 10
        Me.TextBox_諸費用7.Text = "0"
        Me.TextBox_諸費用7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用7項目名
        '
        Me.TextBox_諸費用7項目名.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用7項目名.Location = New System.Drawing.Point(2, 200)
        Me.TextBox_諸費用7項目名.MaxLength = 20
        Me.TextBox_諸費用7項目名.Name = "TextBox_諸費用7項目名"
        Me.TextBox_諸費用7項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用7項目名.TabIndex = 0
        Me.TextBox_諸費用7項目名.TabStop = False
        '
        'Label_諸費用小計
        '
        Me.Label_諸費用小計.AutoSize = True
        Me.Label_諸費用小計.Location = New System.Drawing.Point(2, 243)
        Me.Label_諸費用小計.Name = "Label_諸費用小計"
        Me.Label_諸費用小計.Size = New System.Drawing.Size(65, 12)
        Me.Label_諸費用小計.TabIndex = 0
        Me.Label_諸費用小計.Text = "諸費用小計"
        '
        'Label_オプション
        '
        Me.Label_オプション.AutoSize = True
        Me.Label_オプション.Location = New System.Drawing.Point(2, 43)
        Me.Label_オプション.Name = "Label_オプション"
        Me.Label_オプション.Size = New System.Drawing.Size(48, 12)
        Me.Label_オプション.TabIndex = 0
        Me.Label_オプション.Text = "オプション"
        '
        'Label_オプション価格
        '
        Me.Label_オプション価格.AutoSize = True
        Me.Label_オプション価格.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_オプション価格.Location = New System.Drawing.Point(2, 63)
        Me.Label_オプション価格.Name = "Label_オプション価格"
        Me.Label_オプション価格.Size = New System.Drawing.Size(84, 12)
        Me.Label_オプション価格.TabIndex = 0
        Me.Label_オプション価格.Text = "オプション価格計"
        '
        'Label_売上消費税
        '
        Me.Label_売上消費税.AutoSize = True
        Me.Label_売上消費税.Location = New System.Drawing.Point(2, 3)
        Me.Label_売上消費税.Name = "Label_売上消費税"
        Me.Label_売上消費税.Size = New System.Drawing.Size(65, 12)
        Me.Label_売上消費税.TabIndex = 0
        Me.Label_売上消費税.Text = "消費税率％"
        '
        'Label_売上車体価格
        '
        Me.Label_売上車体価格.AutoSize = True
        Me.Label_売上車体価格.Location = New System.Drawing.Point(2, 23)
        Me.Label_売上車体価格.Name = "Label_売上車体価格"
        Me.Label_売上車体価格.Size = New System.Drawing.Size(77, 12)
        Me.Label_売上車体価格.TabIndex = 0
        Me.Label_売上車体価格.Text = "売上車体価格"
        '
        'Label_車体備考
        '
        Me.Label_車体備考.AutoSize = True
        Me.Label_車体備考.Location = New System.Drawing.Point(2, 3)
        Me.Label_車体備考.Name = "Label_車体備考"
        Me.Label_車体備考.Size = New System.Drawing.Size(53, 12)
        Me.Label_車体備考.TabIndex = 0
        Me.Label_車体備考.Text = "車体備考"
        '
        'Label_原価車検内容
        '
        Me.Label_原価車検内容.AutoSize = True
        Me.Label_原価車検内容.Location = New System.Drawing.Point(2, 3)
        Me.Label_原価車検内容.Name = "Label_原価車検内容"
        Me.Label_原価車検内容.Size = New System.Drawing.Size(53, 12)
        Me.Label_原価車検内容.TabIndex = 0
        Me.Label_原価車検内容.Text = "車検内容"
        '
        'TextBox_原価車検費用
        '
        Me.TextBox_原価車検費用.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価車検費用.Location = New System.Drawing.Point(312, 60)
        Me.TextBox_原価車検費用.MaxLength = 8
        Me.TextBox_原価車検費用.Name = "TextBox_原価車検費用"
        Me.TextBox_原価車検費用.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_原価車検費用.TabIndex = 2
        Me.TextBox_原価車検費用.Text = "0"
        Me.TextBox_原価車検費用.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価車検内容
        '
        Me.TextBox_原価車検内容.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_原価車検内容.MaxLength = 1000
        Me.TextBox_原価車検内容.Multiline = True
        Me.TextBox_原価車検内容.Name = "TextBox_原価車検内容"
        Me.TextBox_原価車検内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_原価車検内容.Size = New System.Drawing.Size(220, 79)
        Me.TextBox_原価車検内容.TabIndex = 1
        Me.TextBox_原価車検内容.Text = "なし"
        '
        'TextBox_プラス額
        '
        Me.TextBox_プラス額.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_プラス額.Location = New System.Drawing.Point(312, 20)
        Me.TextBox_プラス額.MaxLength = 8
        Me.TextBox_プラス額.Name = "TextBox_プラス額"
        Me.TextBox_プラス額.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_プラス額.TabIndex = 2
        Me.TextBox_プラス額.Text = "0"
        Me.TextBox_プラス額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_プラス内容
        '
        Me.Label_プラス内容.AutoSize = True
        Me.Label_プラス内容.Location = New System.Drawing.Point(2, 3)
        Me.Label_プラス内容.Name = "Label_プラス内容"
        Me.Label_プラス内容.Size = New System.Drawing.Size(55, 12)
        Me.Label_プラス内容.TabIndex = 0
        Me.Label_プラス内容.Text = "プラス内容"
        '
        'TextBox_プラス内容
        '
        Me.TextBox_プラス内容.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_プラス内容.MaxLength = 1000
        Me.TextBox_プラス内容.Multiline = True
        Me.TextBox_プラス内容.Name = "TextBox_プラス内容"
        Me.TextBox_プラス内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_プラス内容.Size = New System.Drawing.Size(220, 39)
        Me.TextBox_プラス内容.TabIndex = 1
        Me.TextBox_プラス内容.Text = "なし"
        '
        'TextBox_損失額
        '
        Me.TextBox_損失額.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_損失額.Location = New System.Drawing.Point(312, 60)
        Me.TextBox_損失額.MaxLength = 8
        Me.TextBox_損失額.Name = "TextBox_損失額"
        Me.TextBox_損失額.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_損失額.TabIndex = 2
        Me.TextBox_損失額.Text = "0"
        Me.TextBox_損失額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_損失内容
        '
        Me.Label_損失内容.AutoSize = True
        Me.Label_損失内容.Location = New System.Drawing.Point(2, 3)
        Me.Label_損失内容.Name = "Label_損失内容"
        Me.Label_損失内容.Size = New System.Drawing.Size(53, 12)
        Me.Label_損失内容.TabIndex = 0
        Me.Label_損失内容.Text = "損失内容"
        '
        'TextBox_損失内容
        '
        Me.TextBox_損失内容.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_損失内容.MaxLength = 1000
        Me.TextBox_損失内容.Multiline = True
        Me.TextBox_損失内容.Name = "TextBox_損失内容"
        Me.TextBox_損失内容.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_損失内容.Size = New System.Drawing.Size(220, 79)
        Me.TextBox_損失内容.TabIndex = 1
        Me.TextBox_損失内容.Text = "なし"
        '
        'TextBox_仕入消費税率
        '
        Me.TextBox_仕入消費税率.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox_仕入消費税率.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_仕入消費税率.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_仕入消費税率.Location = New System.Drawing.Point(292, 40)
        Me.TextBox_仕入消費税率.MaxLength = 2
        Me.TextBox_仕入消費税率.Name = "TextBox_仕入消費税率"
        Me.TextBox_仕入消費税率.Size = New System.Drawing.Size(19, 19)
        Me.TextBox_仕入消費税率.TabIndex = 0
        Me.TextBox_仕入消費税率.TabStop = False
        Me.TextBox_仕入消費税率.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_仕入消費税
        '
        Me.Label_仕入消費税.AutoSize = True
        Me.Label_仕入消費税.Location = New System.Drawing.Point(222, 43)
        Me.Label_仕入消費税.Name = "Label_仕入消費税"
        Me.Label_仕入消費税.Size = New System.Drawing.Size(65, 12)
        Me.Label_仕入消費税.TabIndex = 0
        Me.Label_仕入消費税.Text = "消費税率％"
        '
        'Label_陸送費
        '
        Me.Label_陸送費.AutoSize = True
        Me.Label_陸送費.Location = New System.Drawing.Point(2, 43)
        Me.Label_陸送費.Name = "Label_陸送費"
        Me.Label_陸送費.Size = New System.Drawing.Size(53, 12)
        Me.Label_陸送費.TabIndex = 0
        Me.Label_陸送費.Text = "陸送費用"
        '
        'TextBox_陸送費
        '
        Me.TextBox_陸送費.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_陸送費.Location = New System.Drawing.Point(92, 40)
        Me.TextBox_陸送費.MaxLength = 8
        Me.TextBox_陸送費.Name = "TextBox_陸送費"
        Me.TextBox_陸送費.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_陸送費.TabIndex = 5
        Me.TextBox_陸送費.Text = "0"
        Me.TextBox_陸送費.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_仕入消費税
        '
        Me.TextBox_仕入消費税.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_仕入消費税.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_仕入消費税.Location = New System.Drawing.Point(312, 43)
        Me.TextBox_仕入消費税.MaxLength = 8
        Me.TextBox_仕入消費税.Name = "TextBox_仕入消費税"
        Me.TextBox_仕入消費税.ReadOnly = True
        Me.TextBox_仕入消費税.Size = New System.Drawing.Size(57, 12)
        Me.TextBox_仕入消費税.TabIndex = 0
        Me.TextBox_仕入消費税.TabStop = False
        Me.TextBox_仕入消費税.Text = "0"
        Me.TextBox_仕入消費税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_仕入リサイクル税
        '
        Me.Label_仕入リサイクル税.AutoSize = True
        Me.Label_仕入リサイクル税.Location = New System.Drawing.Point(222, 23)
        Me.Label_仕入リサイクル税.Name = "Label_仕入リサイクル税"
        Me.Label_仕入リサイクル税.Size = New System.Drawing.Size(85, 12)
        Me.Label_仕入リサイクル税.TabIndex = 0
        Me.Label_仕入リサイクル税.Text = "仕入リサイクル税"
        '
        'Label_落札手数料
        '
        Me.Label_落札手数料.AutoSize = True
        Me.Label_落札手数料.Location = New System.Drawing.Point(2, 23)
        Me.Label_落札手数料.Name = "Label_落札手数料"
        Me.Label_落札手数料.Size = New System.Drawing.Size(65, 12)
        Me.Label_落札手数料.TabIndex = 0
        Me.Label_落札手数料.Text = "落札手数料"
        '
        'TextBox_落札手数料
        '
        Me.TextBox_落札手数料.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_落札手数料.Location = New System.Drawing.Point(92, 20)
        Me.TextBox_落札手数料.MaxLength = 8
        Me.TextBox_落札手数料.Name = "TextBox_落札手数料"
        Me.TextBox_落札手数料.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_落札手数料.TabIndex = 3
        Me.TextBox_落札手数料.Text = "0"
        Me.TextBox_落札手数料.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_仕入リサイクル税
        '
        Me.TextBox_仕入リサイクル税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_仕入リサイクル税.Location = New System.Drawing.Point(312, 20)
        Me.TextBox_仕入リサイクル税.MaxLength = 8
        Me.TextBox_仕入リサイクル税.Name = "TextBox_仕入リサイクル税"
        Me.TextBox_仕入リサイクル税.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_仕入リサイクル税.TabIndex = 4
        Me.TextBox_仕入リサイクル税.Text = "0"
        Me.TextBox_仕入リサイクル税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_仕入車体価格
        '
        Me.Label_仕入車体価格.AutoSize = True
        Me.Label_仕入車体価格.Location = New System.Drawing.Point(2, 3)
        Me.Label_仕入車体価格.Name = "Label_仕入車体価格"
        Me.Label_仕入車体価格.Size = New System.Drawing.Size(77, 12)
        Me.Label_仕入車体価格.TabIndex = 0
        Me.Label_仕入車体価格.Text = "仕入車体価格"
        '
        'TextBox_仕入車体価格
        '
        Me.TextBox_仕入車体価格.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_仕入車体価格.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_仕入車体価格.MaxLength = 8
        Me.TextBox_仕入車体価格.Name = "TextBox_仕入車体価格"
        Me.TextBox_仕入車体価格.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_仕入車体価格.TabIndex = 1
        Me.TextBox_仕入車体価格.Text = "0"
        Me.TextBox_仕入車体価格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_仕入自動車税
        '
        Me.TextBox_仕入自動車税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_仕入自動車税.Location = New System.Drawing.Point(312, 0)
        Me.TextBox_仕入自動車税.MaxLength = 8
        Me.TextBox_仕入自動車税.Name = "TextBox_仕入自動車税"
        Me.TextBox_仕入自動車税.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_仕入自動車税.TabIndex = 2
        Me.TextBox_仕入自動車税.Text = "0"
        Me.TextBox_仕入自動車税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_仕入時登録番号
        '
        Me.Label_仕入時登録番号.AutoSize = True
        Me.Label_仕入時登録番号.Location = New System.Drawing.Point(2, 43)
        Me.Label_仕入時登録番号.Name = "Label_仕入時登録番号"
        Me.Label_仕入時登録番号.Size = New System.Drawing.Size(79, 12)
        Me.Label_仕入時登録番号.TabIndex = 0
        Me.Label_仕入時登録番号.Text = "仕入時登録No"
        '
        'Label_仕入時評価点
        '
        Me.Label_仕入時評価点.AutoSize = True
        Me.Label_仕入時評価点.Location = New System.Drawing.Point(222, 43)
        Me.Label_仕入時評価点.Name = "Label_仕入時評価点"
        Me.Label_仕入時評価点.Size = New System.Drawing.Size(41, 12)
        Me.Label_仕入時評価点.TabIndex = 0
        Me.Label_仕入時評価点.Text = "評価点"
        '
        'TextBox_仕入時登録番号
        '
        Me.TextBox_仕入時登録番号.Location = New System.Drawing.Point(92, 40)
        Me.TextBox_仕入時登録番号.MaxLength = 20
        Me.TextBox_仕入時登録番号.Name = "TextBox_仕入時登録番号"
        Me.TextBox_仕入時登録番号.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_仕入時登録番号.TabIndex = 5
        '
        'Label_仕入時車検期限
        '
        Me.Label_仕入時車検期限.AutoSize = True
        Me.Label_仕入時車検期限.Location = New System.Drawing.Point(222, 23)
        Me.Label_仕入時車検期限.Name = "Label_仕入時車検期限"
        Me.Label_仕入時車検期限.Size = New System.Drawing.Size(65, 12)
        Me.Label_仕入時車検期限.TabIndex = 0
        Me.Label_仕入時車検期限.Text = "仕入時車検"
        '
        'Label_仕入時走行距離
        '
        Me.Label_仕入時走行距離.AutoSize = True
        Me.Label_仕入時走行距離.Location = New System.Drawing.Point(2, 23)
        Me.Label_仕入時走行距離.Name = "Label_仕入時走行距離"
        Me.Label_仕入時走行距離.Size = New System.Drawing.Size(53, 12)
        Me.Label_仕入時走行距離.TabIndex = 0
        Me.Label_仕入時走行距離.Text = "走行距離"
        '
        'TextBox_仕入時走行距離
        '
        Me.TextBox_仕入時走行距離.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_仕入時走行距離.Location = New System.Drawing.Point(92, 20)
        Me.TextBox_仕入時走行距離.MaxLength = 20
        Me.TextBox_仕入時走行距離.Name = "TextBox_仕入時走行距離"
        Me.TextBox_仕入時走行距離.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_仕入時走行距離.TabIndex = 3
        Me.TextBox_仕入時走行距離.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_仕入時車検期限
        '
        Me.TextBox_仕入時車検期限.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_仕入時車検期限.Location = New System.Drawing.Point(292, 20)
        Me.TextBox_仕入時車検期限.MaxLength = 20
        Me.TextBox_仕入時車検期限.Name = "TextBox_仕入時車検期限"
        Me.TextBox_仕入時車検期限.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_仕入時車検期限.TabIndex = 4
        '
        'TextBox_車体番号
        '
        Me.TextBox_車体番号.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_車体番号.Location = New System.Drawing.Point(212, 0)
        Me.TextBox_車体番号.MaxLength = 50
        Me.TextBox_車体番号.Name = "TextBox_車体番号"
        Me.TextBox_車体番号.Size = New System.Drawing.Size(160, 19)
        Me.TextBox_車体番号.TabIndex = 2
        '
        'Label_型式
        '
        Me.Label_型式.AutoSize = True
        Me.Label_型式.Location = New System.Drawing.Point(2, 3)
        Me.Label_型式.Name = "Label_型式"
        Me.Label_型式.Size = New System.Drawing.Size(83, 12)
        Me.Label_型式.TabIndex = 0
        Me.Label_型式.Text = "型式/車体番号"
        '
        'Label_年式
        '
        Me.Label_年式.AutoSize = True
        Me.Label_年式.Location = New System.Drawing.Point(690, 6)
        Me.Label_年式.Name = "Label_年式"
        Me.Label_年式.Size = New System.Drawing.Size(29, 12)
        Me.Label_年式.TabIndex = 0
        Me.Label_年式.Text = "年式"
        '
        'TextBox_型式
        '
        Me.TextBox_型式.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_型式.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_型式.MaxLength = 20
        Me.TextBox_型式.Name = "TextBox_型式"
        Me.TextBox_型式.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_型式.TabIndex = 1
        '
        'TextBox_仕入先
        '
        Me.TextBox_仕入先.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_仕入先.MaxLength = 50
        Me.TextBox_仕入先.Name = "TextBox_仕入先"
        Me.TextBox_仕入先.ReadOnly = True
        Me.TextBox_仕入先.Size = New System.Drawing.Size(155, 19)
        Me.TextBox_仕入先.TabIndex = 0
        Me.TextBox_仕入先.TabStop = False
        '
        'Label_仕入日
        '
        Me.Label_仕入日.AutoSize = True
        Me.Label_仕入日.Location = New System.Drawing.Point(12, 33)
        Me.Label_仕入日.Name = "Label_仕入日"
        Me.Label_仕入日.Size = New System.Drawing.Size(41, 12)
        Me.Label_仕入日.TabIndex = 0
        Me.Label_仕入日.Text = "仕入日"
        '
        'TextBox_仕入日
        '
        Me.TextBox_仕入日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_仕入日.Location = New System.Drawing.Point(55, 30)
        Me.TextBox_仕入日.MaxLength = 10
        Me.TextBox_仕入日.Name = "TextBox_仕入日"
        Me.TextBox_仕入日.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_仕入日.TabIndex = 5
        '
        'TextBox_売上日
        '
        Me.TextBox_売上日.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_売上日.Location = New System.Drawing.Point(450, 30)
        Me.TextBox_売上日.MaxLength = 10
        Me.TextBox_売上日.Name = "TextBox_売上日"
        Me.TextBox_売上日.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_売上日.TabIndex = 14
        '
        'Label_売上日
        '
        Me.Label_売上日.AutoSize = True
        Me.Label_売上日.Location = New System.Drawing.Point(407, 33)
        Me.Label_売上日.Name = "Label_売上日"
        Me.Label_売上日.Size = New System.Drawing.Size(41, 12)
        Me.Label_売上日.TabIndex = 0
        Me.Label_売上日.Text = "売上日"
        '
        'TextBox_車体備考
        '
        Me.TextBox_車体備考.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_車体備考.MaxLength = 1000
        Me.TextBox_車体備考.Multiline = True
        Me.TextBox_車体備考.Name = "TextBox_車体備考"
        Me.TextBox_車体備考.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_車体備考.Size = New System.Drawing.Size(280, 79)
        Me.TextBox_車体備考.TabIndex = 1
        Me.TextBox_車体備考.Text = "なし"
        '
        'TextBox_仕入携帯電話
        '
        Me.TextBox_仕入携帯電話.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_仕入携帯電話.Location = New System.Drawing.Point(232, 20)
        Me.TextBox_仕入携帯電話.MaxLength = 13
        Me.TextBox_仕入携帯電話.Name = "TextBox_仕入携帯電話"
        Me.TextBox_仕入携帯電話.ReadOnly = True
        Me.TextBox_仕入携帯電話.Size = New System.Drawing.Size(140, 19)
        Me.TextBox_仕入携帯電話.TabIndex = 0
        Me.TextBox_仕入携帯電話.TabStop = False
        '
        'TextBox_仕入電話番号
        '
        Me.TextBox_仕入電話番号.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_仕入電話番号.Location = New System.Drawing.Point(92, 20)
        Me.TextBox_仕入電話番号.MaxLength = 13
        Me.TextBox_仕入電話番号.Name = "TextBox_仕入電話番号"
        Me.TextBox_仕入電話番号.ReadOnly = True
        Me.TextBox_仕入電話番号.Size = New System.Drawing.Size(140, 19)
        Me.TextBox_仕入電話番号.TabIndex = 0
        Me.TextBox_仕入電話番号.TabStop = False
        '
        'Label_プラス額
        '
        Me.Label_プラス額.AutoSize = True
        Me.Label_プラス額.Location = New System.Drawing.Point(312, 3)
        Me.Label_プラス額.Name = "Label_プラス額"
        Me.Label_プラス額.Size = New System.Drawing.Size(43, 12)
        Me.Label_プラス額.TabIndex = 0
        Me.Label_プラス額.Text = "プラス額"
        '
        'Label_損失額
        '
        Me.Label_損失額.AutoSize = True
        Me.Label_損失額.Location = New System.Drawing.Point(312, 43)
        Me.Label_損失額.Name = "Label_損失額"
        Me.Label_損失額.Size = New System.Drawing.Size(41, 12)
        Me.Label_損失額.TabIndex = 0
        Me.Label_損失額.Text = "損失額"
        '
        'Button_修理リスト
        '
        Me.Button_修理リスト.Location = New System.Drawing.Point(190, 521)
        Me.Button_修理リスト.Name = "Button_修理リスト"
        Me.Button_修理リスト.Size = New System.Drawing.Size(80, 23)
        Me.Button_修理リスト.TabIndex = 19
        Me.Button_修理リスト.Text = "修理リスト"
        Me.Button_修理リスト.UseVisualStyleBackColor = True
        '
        'Button_仕入自動車税参照
        '
        Me.Button_仕入自動車税参照.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_仕入自動車税参照.Location = New System.Drawing.Point(224, 0)
        Me.Button_仕入自動車税参照.Name = "Button_仕入自動車税参照"
        Me.Button_仕入自動車税参照.Size = New System.Drawing.Size(85, 18)
        Me.Button_仕入自動車税参照.TabIndex = 0
        Me.Button_仕入自動車税参照.TabStop = False
        Me.Button_仕入自動車税参照.Text = "仕入自動車税"
        Me.Button_仕入自動車税参照.UseVisualStyleBackColor = True
        '
        'TextBox_諸費用6
        '
        Me.TextBox_諸費用6.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_諸費用6.Location = New System.Drawing.Point(92, 180)
        Me.TextBox_諸費用6.MaxLength = 8
        Me.TextBox_諸費用6.Name = "TextBox_諸費用6"
        Me.TextBox_諸費用6.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_諸費用6.TabIndex = 9
        Me.TextBox_諸費用6.Text = "0"
        Me.TextBox_諸費用6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_オプション消費税
        '
        Me.TextBox_オプション消費税.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_オプション消費税.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_オプション消費税.Location = New System.Drawing.Point(152, 63)
        Me.TextBox_オプション消費税.MaxLength = 8
        Me.TextBox_オプション消費税.Name = "TextBox_オプション消費税"
        Me.TextBox_オプション消費税.ReadOnly = True
        Me.TextBox_オプション消費税.Size = New System.Drawing.Size(57, 12)
        Me.TextBox_オプション消費税.TabIndex = 0
        Me.TextBox_オプション消費税.TabStop = False
        Me.TextBox_オプション消費税.Text = "0"
        Me.TextBox_オプション消費税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button_注文書作成
        '
        Me.Button_注文書作成.Location = New System.Drawing.Point(470, 521)
        Me.Button_注文書作成.Name = "Button_注文書作成"
        Me.Button_注文書作成.Size = New System.Drawing.Size(80, 23)
        Me.Button_注文書作成.TabIndex = 22
        Me.Button_注文書作成.Text = "注文書作成"
        Me.Button_注文書作成.UseVisualStyleBackColor = True
        '
        'Label_売上時車検期限
        '
        Me.Label_売上時車検期限.AutoSize = True
        Me.Label_売上時車検期限.Location = New System.Drawing.Point(222, 3)
        Me.Label_売上時車検期限.Name = "Label_売上時車検期限"
        Me.Label_売上時車検期限.Size = New System.Drawing.Size(65, 12)
        Me.Label_売上時車検期限.TabIndex = 0
        Me.Label_売上時車検期限.Text = "売上時車検"
        '
        'TextBox_売上時車検期限
        '
        Me.TextBox_売上時車検期限.Location = New System.Drawing.Point(292, 0)
        Me.TextBox_売上時車検期限.MaxLength = 20
        Me.TextBox_売上時車検期限.Name = "TextBox_売上時車検期限"
        Me.TextBox_売上時車検期限.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_売上時車検期限.TabIndex = 2
        '
        'Label_納車日
        '
        Me.Label_納車日.AutoSize = True
        Me.Label_納車日.Location = New System.Drawing.Point(222, 23)
        Me.Label_納車日.Name = "Label_納車日"
        Me.Label_納車日.Size = New System.Drawing.Size(41, 12)
        Me.Label_納車日.TabIndex = 0
        Me.Label_納車日.Text = "納車日"
        '
        'TextBox_納車日
        '
        Me.TextBox_納車日.Location = New System.Drawing.Point(292, 20)
        Me.TextBox_納車日.MaxLength = 20
        Me.TextBox_納車日.Name = "TextBox_納車日"
        Me.TextBox_納車日.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_納車日.TabIndex = 4
        '
        'Panel01
        '
        Me.Panel01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel01.Controls.Add(Me.Button_仕入先クリア)
        Me.Panel01.Controls.Add(Me.Button_新規仕入先)
        Me.Panel01.Controls.Add(Me.TextBox_仕入先)
        Me.Panel01.Controls.Add(Me.TextBox_仕入先ID)
        Me.Panel01.Controls.Add(Me.Button_仕入先詳細)
        Me.Panel01.Controls.Add(Me.Button_仕入先一覧)
        Me.Panel01.Controls.Add(Me.TextBox_仕入電話番号)
        Me.Panel01.Controls.Add(Me.TextBox_仕入携帯電話)
        Me.Panel01.Controls.Add(Me.Label_仕入電話番号)
        Me.Panel01.Controls.Add(Me.TextBox_仕入住所)
        Me.Panel01.Location = New System.Drawing.Point(10, 49)
        Me.Panel01.Name = "Panel01"
        Me.Panel01.Size = New System.Drawing.Size(380, 41)
        Me.Panel01.TabIndex = 6
        '
        'TextBox_仕入住所
        '
        Me.TextBox_仕入住所.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_仕入住所.Location = New System.Drawing.Point(92, 21)
        Me.TextBox_仕入住所.MaxLength = 100
        Me.TextBox_仕入住所.Name = "TextBox_仕入住所"
        Me.TextBox_仕入住所.ReadOnly = True
        Me.TextBox_仕入住所.Size = New System.Drawing.Size(280, 19)
        Me.TextBox_仕入住所.TabIndex = 5
        Me.TextBox_仕入住所.TabStop = False
        '
        'Button_仕入先クリア
        '
        Me.Button_仕入先クリア.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_仕入先クリア.Location = New System.Drawing.Point(330, 0)
        Me.Button_仕入先クリア.Name = "Button_仕入先クリア"
        Me.Button_仕入先クリア.Size = New System.Drawing.Size(42, 18)
        Me.Button_仕入先クリア.TabIndex = 4
        Me.Button_仕入先クリア.TabStop = False
        Me.Button_仕入先クリア.Text = "クリア"
        Me.Button_仕入先クリア.UseVisualStyleBackColor = True
        '
        'Label_仕入電話番号
        '
        Me.Label_仕入電話番号.AutoSize = True
        Me.Label_仕入電話番号.Location = New System.Drawing.Point(2, 23)
        Me.Label_仕入電話番号.Name = "Label_仕入電話番号"
        Me.Label_仕入電話番号.Size = New System.Drawing.Size(83, 12)
        Me.Label_仕入電話番号.TabIndex = 0
        Me.Label_仕入電話番号.Text = "電話番号/携帯"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.TextBox_売上時走行距離)
        Me.Panel10.Controls.Add(Me.TextBox_売上時登録番号)
        Me.Panel10.Controls.Add(Me.Label_売上時走行距離)
        Me.Panel10.Controls.Add(Me.Label_売上時登録番号)
        Me.Panel10.Controls.Add(Me.TextBox_車検期限)
        Me.Panel10.Controls.Add(Me.Label_車検期限)
        Me.Panel10.Controls.Add(Me.Label_売上時車検期限)
        Me.Panel10.Controls.Add(Me.TextBox_売上時車検期限)
        Me.Panel10.Controls.Add(Me.TextBox_納車日)
        Me.Panel10.Controls.Add(Me.Label_納車日)
        Me.Panel10.Location = New System.Drawing.Point(405, 309)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(380, 61)
        Me.Panel10.TabIndex = 16
        '
        'Panel02
        '
        Me.Panel02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel02.Controls.Add(Me.TextBox_仕入時評価点)
        Me.Panel02.Controls.Add(Me.TextBox_型式)
        Me.Panel02.Controls.Add(Me.Label_型式)
        Me.Panel02.Controls.Add(Me.TextBox_車体番号)
        Me.Panel02.Controls.Add(Me.TextBox_仕入時車検期限)
        Me.Panel02.Controls.Add(Me.TextBox_仕入時走行距離)
        Me.Panel02.Controls.Add(Me.Label_仕入時走行距離)
        Me.Panel02.Controls.Add(Me.Label_仕入時車検期限)
        Me.Panel02.Controls.Add(Me.TextBox_仕入時登録番号)
        Me.Panel02.Controls.Add(Me.Label_仕入時評価点)
        Me.Panel02.Controls.Add(Me.Label_仕入時登録番号)
        Me.Panel02.Location = New System.Drawing.Point(10, 89)
        Me.Panel02.Name = "Panel02"
        Me.Panel02.Size = New System.Drawing.Size(380, 61)
        Me.Panel02.TabIndex = 7
        '
        'TextBox_仕入時評価点
        '
        Me.TextBox_仕入時評価点.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_仕入時評価点.Location = New System.Drawing.Point(292, 40)
        Me.TextBox_仕入時評価点.MaxLength = 20
        Me.TextBox_仕入時評価点.Name = "TextBox_仕入時評価点"
        Me.TextBox_仕入時評価点.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_仕入時評価点.TabIndex = 6
        '
        'Panel03
        '
        Me.Panel03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel03.Controls.Add(Me.Label_高さ)
        Me.Panel03.Controls.Add(Me.Label_幅)
        Me.Panel03.Controls.Add(Me.TextBox_車輌重量)
        Me.Panel03.Controls.Add(Me.TextBox_原動機の型式)
        Me.Panel03.Controls.Add(Me.Label_車輌重量)
        Me.Panel03.Controls.Add(Me.Label_原動機の型式)
        Me.Panel03.Controls.Add(Me.TextBox_排気量)
        Me.Panel03.Controls.Add(Me.Label_排気量)
        Me.Panel03.Controls.Add(Me.TextBox_型式指定)
        Me.Panel03.Controls.Add(Me.TextBox_類別区分)
        Me.Panel03.Controls.Add(Me.Label_類別区分)
        Me.Panel03.Controls.Add(Me.TextBox_長さ)
        Me.Panel03.Controls.Add(Me.Label_長さ)
        Me.Panel03.Controls.Add(Me.TextBox_幅)
        Me.Panel03.Controls.Add(Me.TextBox_高さ)
        Me.Panel03.Location = New System.Drawing.Point(10, 149)
        Me.Panel03.Name = "Panel03"
        Me.Panel03.Size = New System.Drawing.Size(380, 61)
        Me.Panel03.TabIndex = 8
        '
        'Label_高さ
        '
        Me.Label_高さ.AutoSize = True
        Me.Label_高さ.Location = New System.Drawing.Point(277, 43)
        Me.Label_高さ.Name = "Label_高さ"
        Me.Label_高さ.Size = New System.Drawing.Size(11, 12)
        Me.Label_高さ.TabIndex = 0
        Me.Label_高さ.Text = "x"
        '
        'Label_幅
        '
        Me.Label_幅.AutoSize = True
        Me.Label_幅.Location = New System.Drawing.Point(177, 43)
        Me.Label_幅.Name = "Label_幅"
        Me.Label_幅.Size = New System.Drawing.Size(11, 12)
        Me.Label_幅.TabIndex = 0
        Me.Label_幅.Text = "x"
        '
        'Panel09
        '
        Me.Panel09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel09.Controls.Add(Me.Label_他法定費用)
        Me.Panel09.Controls.Add(Me.Label_消費税)
        Me.Panel09.Controls.Add(Me.Button_売上自賠責保険料ペースト)
        Me.Panel09.Controls.Add(Me.Button_売上重量税ペースト)
        Me.Panel09.Controls.Add(Me.Button_売上自動車税ペースト)
        Me.Panel09.Controls.Add(Me.Label_売上リサイクル税)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用6項目名)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用5項目名)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用4項目名)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用3項目名)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用2項目名)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用1項目名)
        Me.Panel09.Controls.Add(Me.Button_売上リサイクル税ペースト)
        Me.Panel09.Controls.Add(Me.TextBox_売上車体価格)
        Me.Panel09.Controls.Add(Me.Label_売上車体価格)
        Me.Panel09.Controls.Add(Me.Label_売上消費税)
        Me.Panel09.Controls.Add(Me.Label_オプション価格)
        Me.Panel09.Controls.Add(Me.Label_オプション)
        Me.Panel09.Controls.Add(Me.TextBox_オプション消費税)
        Me.Panel09.Controls.Add(Me.TextBox_売上リサイクル税)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用6)
        Me.Panel09.Controls.Add(Me.Label_諸費用小計)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用7項目名)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用7)
        Me.Panel09.Controls.Add(Me.Button_諸費用参照)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用8項目名)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用8)
        Me.Panel09.Controls.Add(Me.Button_売上自賠責保険料参照)
        Me.Panel09.Controls.Add(Me.TextBox_売上消費税率)
        Me.Panel09.Controls.Add(Me.Button_売上重量税参照)
        Me.Panel09.Controls.Add(Me.TextBox_売上車体消費税)
        Me.Panel09.Controls.Add(Me.Button_売上自動車税参照)
        Me.Panel09.Controls.Add(Me.TextBox_オプション)
        Me.Panel09.Controls.Add(Me.TextBox_オプション価格)
        Me.Panel09.Controls.Add(Me.TextBox_売上ナンバー代)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用1)
        Me.Panel09.Controls.Add(Me.Label_売上ナンバー代)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用2)
        Me.Panel09.Controls.Add(Me.TextBox_売上車庫証紙代)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用3)
        Me.Panel09.Controls.Add(Me.Label_売上車庫証紙代)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用4)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用5)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用小計)
        Me.Panel09.Controls.Add(Me.TextBox_諸費用消費税)
        Me.Panel09.Controls.Add(Me.TextBox_支払総額)
        Me.Panel09.Controls.Add(Me.Label_売上検査登録代)
        Me.Panel09.Controls.Add(Me.Label_支払総額)
        Me.Panel09.Controls.Add(Me.TextBox_売上自動車税)
        Me.Panel09.Controls.Add(Me.TextBox_割引)
        Me.Panel09.Controls.Add(Me.TextBox_売上重量税)
        Me.Panel09.Controls.Add(Me.Label_割引)
        Me.Panel09.Controls.Add(Me.TextBox_売上自賠責保険料)
        Me.Panel09.Controls.Add(Me.TextBox_売上検査登録代)
        Me.Panel09.Controls.Add(Me.TextBox_法定費用小計)
        Me.Panel09.Controls.Add(Me.Label_取得税)
        Me.Panel09.Controls.Add(Me.Label_法定費用小計)
        Me.Panel09.Controls.Add(Me.TextBox_売上他法定費用)
        Me.Panel09.Controls.Add(Me.TextBox_売上取得税)
        Me.Panel09.Controls.Add(Me.Panel09_1)
        Me.Panel09.Location = New System.Drawing.Point(405, 49)
        Me.Panel09.Name = "Panel09"
        Me.Panel09.Size = New System.Drawing.Size(380, 261)
        Me.Panel09.TabIndex = 15
        '
        'Label_他法定費用
        '
        Me.Label_他法定費用.AutoSize = True
        Me.Label_他法定費用.BackColor = System.Drawing.Color.Khaki
        Me.Label_他法定費用.Location = New System.Drawing.Point(222, 163)
        Me.Label_他法定費用.Name = "Label_他法定費用"
        Me.Label_他法定費用.Size = New System.Drawing.Size(65, 12)
        Me.Label_他法定費用.TabIndex = 0
        Me.Label_他法定費用.Text = "他法定費用"
        '
        'Label_消費税
        '
        Me.Label_消費税.AutoSize = True
        Me.Label_消費税.Location = New System.Drawing.Point(168, 3)
        Me.Label_消費税.Name = "Label_消費税"
        Me.Label_消費税.Size = New System.Drawing.Size(41, 12)
        Me.Label_消費税.TabIndex = 0
        Me.Label_消費税.Text = "消費税"
        '
        'Button_売上自賠責保険料ペースト
        '
        Me.Button_売上自賠責保険料ペースト.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売上自賠責保険料ペースト.Location = New System.Drawing.Point(312, 41)
        Me.Button_売上自賠責保険料ペースト.Name = "Button_売上自賠責保険料ペースト"
        Me.Button_売上自賠責保険料ペースト.Size = New System.Drawing.Size(15, 16)
        Me.Button_売上自賠責保険料ペースト.TabIndex = 0
        Me.Button_売上自賠責保険料ペースト.TabStop = False
        Me.Button_売上自賠責保険料ペースト.Text = "→"
        Me.Button_売上自賠責保険料ペースト.UseVisualStyleBackColor = True
        '
        'Button_売上重量税ペースト
        '
        Me.Button_売上重量税ペースト.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売上重量税ペースト.Location = New System.Drawing.Point(312, 21)
        Me.Button_売上重量税ペースト.Name = "Button_売上重量税ペースト"
        Me.Button_売上重量税ペースト.Size = New System.Drawing.Size(15, 16)
        Me.Button_売上重量税ペースト.TabIndex = 0
        Me.Button_売上重量税ペースト.TabStop = False
        Me.Button_売上重量税ペースト.Text = "→"
        Me.Button_売上重量税ペースト.UseVisualStyleBackColor = True
        '
        'Button_売上自動車税ペースト
        '
        Me.Button_売上自動車税ペースト.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売上自動車税ペースト.Location = New System.Drawing.Point(312, 1)
        Me.Button_売上自動車税ペースト.Name = "Button_売上自動車税ペースト"
        Me.Button_売上自動車税ペースト.Size = New System.Drawing.Size(15, 16)
        Me.Button_売上自動車税ペースト.TabIndex = 0
        Me.Button_売上自動車税ペースト.TabStop = False
        Me.Button_売上自動車税ペースト.Text = "→"
        Me.Button_売上自動車税ペースト.UseVisualStyleBackColor = True
        '
        'Label_売上リサイクル税
        '
        Me.Label_売上リサイクル税.AutoSize = True
        Me.Label_売上リサイクル税.Location = New System.Drawing.Point(222, 63)
        Me.Label_売上リサイクル税.Name = "Label_売上リサイクル税"
        Me.Label_売上リサイクル税.Size = New System.Drawing.Size(61, 12)
        Me.Label_売上リサイクル税.TabIndex = 0
        Me.Label_売上リサイクル税.Text = "リサイクル税"
        '
        'TextBox_諸費用6項目名
        '
        Me.TextBox_諸費用6項目名.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用6項目名.Location = New System.Drawing.Point(2, 180)
        Me.TextBox_諸費用6項目名.MaxLength = 20
        Me.TextBox_諸費用6項目名.Name = "TextBox_諸費用6項目名"
        Me.TextBox_諸費用6項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用6項目名.TabIndex = 0
        Me.TextBox_諸費用6項目名.TabStop = False
        '
        'TextBox_諸費用5項目名
        '
        Me.TextBox_諸費用5項目名.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用5項目名.Location = New System.Drawing.Point(2, 160)
        Me.TextBox_諸費用5項目名.MaxLength = 20
        Me.TextBox_諸費用5項目名.Name = "TextBox_諸費用5項目名"
        Me.TextBox_諸費用5項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用5項目名.TabIndex = 0
        Me.TextBox_諸費用5項目名.TabStop = False
        '
        'TextBox_諸費用4項目名
        '
        Me.TextBox_諸費用4項目名.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用4項目名.Location = New System.Drawing.Point(2, 140)
        Me.TextBox_諸費用4項目名.MaxLength = 20
        Me.TextBox_諸費用4項目名.Name = "TextBox_諸費用4項目名"
        Me.TextBox_諸費用4項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用4項目名.TabIndex = 0
        Me.TextBox_諸費用4項目名.TabStop = False
        '
        'TextBox_諸費用3項目名
        '
        Me.TextBox_諸費用3項目名.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用3項目名.Location = New System.Drawing.Point(2, 120)
        Me.TextBox_諸費用3項目名.MaxLength = 20
        Me.TextBox_諸費用3項目名.Name = "TextBox_諸費用3項目名"
        Me.TextBox_諸費用3項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用3項目名.TabIndex = 0
        Me.TextBox_諸費用3項目名.TabStop = False
        '
        'TextBox_諸費用2項目名
        '
        Me.TextBox_諸費用2項目名.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用2項目名.Location = New System.Drawing.Point(2, 100)
        Me.TextBox_諸費用2項目名.MaxLength = 20
        Me.TextBox_諸費用2項目名.Name = "TextBox_諸費用2項目名"
        Me.TextBox_諸費用2項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用2項目名.TabIndex = 0
        Me.TextBox_諸費用2項目名.TabStop = False
        '
        'TextBox_諸費用1項目名
        '
        Me.TextBox_諸費用1項目名.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_諸費用1項目名.Location = New System.Drawing.Point(2, 80)
        Me.TextBox_諸費用1項目名.MaxLength = 20
        Me.TextBox_諸費用1項目名.Name = "TextBox_諸費用1項目名"
        Me.TextBox_諸費用1項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用1項目名.TabIndex = 0
        Me.TextBox_諸費用1項目名.TabStop = False
        '
        'Button_売上リサイクル税ペースト
        '
        Me.Button_売上リサイクル税ペースト.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売上リサイクル税ペースト.Location = New System.Drawing.Point(312, 61)
        Me.Button_売上リサイクル税ペースト.Name = "Button_売上リサイクル税ペースト"
        Me.Button_売上リサイクル税ペースト.Size = New System.Drawing.Size(15, 16)
        Me.Button_売上リサイクル税ペースト.TabIndex = 0
        Me.Button_売上リサイクル税ペースト.TabStop = False
        Me.Button_売上リサイクル税ペースト.Text = "→"
        Me.Button_売上リサイクル税ペースト.UseVisualStyleBackColor = True
        '
        'Panel09_1
        '
        Me.Panel09_1.BackColor = System.Drawing.Color.Khaki
        Me.Panel09_1.Location = New System.Drawing.Point(218, 78)
        Me.Panel09_1.Name = "Panel09_1"
        Me.Panel09_1.Size = New System.Drawing.Size(161, 102)
        Me.Panel09_1.TabIndex = 0
        '
        'Panel07
        '
        Me.Panel07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel07.Controls.Add(Me.TextBox_損失内容)
        Me.Panel07.Controls.Add(Me.Label_損失内容)
        Me.Panel07.Controls.Add(Me.TextBox_損失額)
        Me.Panel07.Controls.Add(Me.Label_損失額)
        Me.Panel07.Location = New System.Drawing.Point(10, 389)
        Me.Panel07.Name = "Panel07"
        Me.Panel07.Size = New System.Drawing.Size(380, 81)
        Me.Panel07.TabIndex = 12
        '
        'Button_原価自賠責保険料ペースト
        '
        Me.Button_原価自賠責保険料ペースト.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_原価自賠責保険料ペースト.Location = New System.Drawing.Point(357, 1)
        Me.Button_原価自賠責保険料ペースト.Name = "Button_原価自賠責保険料ペースト"
        Me.Button_原価自賠責保険料ペースト.Size = New System.Drawing.Size(15, 16)
        Me.Button_原価自賠責保険料ペースト.TabIndex = 0
        Me.Button_原価自賠責保険料ペースト.TabStop = False
        Me.Button_原価自賠責保険料ペースト.Text = "←"
        Me.Button_原価自賠責保険料ペースト.UseVisualStyleBackColor = True
        '
        'Button_原価重量税ペースト
        '
        Me.Button_原価重量税ペースト.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_原価重量税ペースト.Location = New System.Drawing.Point(137, 21)
        Me.Button_原価重量税ペースト.Name = "Button_原価重量税ペースト"
        Me.Button_原価重量税ペースト.Size = New System.Drawing.Size(15, 16)
        Me.Button_原価重量税ペースト.TabIndex = 0
        Me.Button_原価重量税ペースト.TabStop = False
        Me.Button_原価重量税ペースト.Text = "←"
        Me.Button_原価重量税ペースト.UseVisualStyleBackColor = True
        '
        'Button_原価自動車税ペースト
        '
        Me.Button_原価自動車税ペースト.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_原価自動車税ペースト.Location = New System.Drawing.Point(137, 1)
        Me.Button_原価自動車税ペースト.Name = "Button_原価自動車税ペースト"
        Me.Button_原価自動車税ペースト.Size = New System.Drawing.Size(15, 16)
        Me.Button_原価自動車税ペースト.TabIndex = 0
        Me.Button_原価自動車税ペースト.TabStop = False
        Me.Button_原価自動車税ペースト.Text = "←"
        Me.Button_原価自動車税ペースト.UseVisualStyleBackColor = True
        '
        'Button_原価自賠責保険料参照
        '
        Me.Button_原価自賠責保険料参照.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_原価自賠責保険料参照.Location = New System.Drawing.Point(224, 0)
        Me.Button_原価自賠責保険料参照.Name = "Button_原価自賠責保険料参照"
        Me.Button_原価自賠責保険料参照.Size = New System.Drawing.Size(85, 18)
        Me.Button_原価自賠責保険料参照.TabIndex = 0
        Me.Button_原価自賠責保険料参照.TabStop = False
        Me.Button_原価自賠責保険料参照.Text = "自賠責原価"
        Me.Button_原価自賠責保険料参照.UseVisualStyleBackColor = True
        '
        'Button_原価重量税参照
        '
        Me.Button_原価重量税参照.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_原価重量税参照.Location = New System.Drawing.Point(4, 20)
        Me.Button_原価重量税参照.Name = "Button_原価重量税参照"
        Me.Button_原価重量税参照.Size = New System.Drawing.Size(85, 18)
        Me.Button_原価重量税参照.TabIndex = 0
        Me.Button_原価重量税参照.TabStop = False
        Me.Button_原価重量税参照.Text = "重量税原価"
        Me.Button_原価重量税参照.UseVisualStyleBackColor = True
        '
        'Button_原価自動車税参照
        '
        Me.Button_原価自動車税参照.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_原価自動車税参照.Location = New System.Drawing.Point(4, 0)
        Me.Button_原価自動車税参照.Name = "Button_原価自動車税参照"
        Me.Button_原価自動車税参照.Size = New System.Drawing.Size(85, 18)
        Me.Button_原価自動車税参照.TabIndex = 0
        Me.Button_原価自動車税参照.TabStop = False
        Me.Button_原価自動車税参照.Text = "自動車税原価"
        Me.Button_原価自動車税参照.UseVisualStyleBackColor = True
        '
        'TextBox_原価自賠責保険料
        '
        Me.TextBox_原価自賠責保険料.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価自賠責保険料.Location = New System.Drawing.Point(312, 0)
        Me.TextBox_原価自賠責保険料.MaxLength = 8
        Me.TextBox_原価自賠責保険料.Name = "TextBox_原価自賠責保険料"
        Me.TextBox_原価自賠責保険料.Size = New System.Drawing.Size(45, 19)
        Me.TextBox_原価自賠責保険料.TabIndex = 2
        Me.TextBox_原価自賠責保険料.Text = "0"
        Me.TextBox_原価自賠責保険料.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価重量税
        '
        Me.TextBox_原価重量税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価重量税.Location = New System.Drawing.Point(92, 20)
        Me.TextBox_原価重量税.MaxLength = 8
        Me.TextBox_原価重量税.Name = "TextBox_原価重量税"
        Me.TextBox_原価重量税.Size = New System.Drawing.Size(45, 19)
        Me.TextBox_原価重量税.TabIndex = 3
        Me.TextBox_原価重量税.Text = "0"
        Me.TextBox_原価重量税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_原価自動車税
        '
        Me.TextBox_原価自動車税.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_原価自動車税.Location = New System.Drawing.Point(92, 0)
        Me.TextBox_原価自動車税.MaxLength = 8
        Me.TextBox_原価自動車税.Name = "TextBox_原価自動車税"
        Me.TextBox_原価自動車税.Size = New System.Drawing.Size(45, 19)
        Me.TextBox_原価自動車税.TabIndex = 1
        Me.TextBox_原価自動車税.Text = "0"
        Me.TextBox_原価自動車税.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel04
        '
        Me.Panel04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel04.Controls.Add(Me.TextBox_仕入車体価格)
        Me.Panel04.Controls.Add(Me.TextBox_仕入自動車税)
        Me.Panel04.Controls.Add(Me.Label_仕入車体価格)
        Me.Panel04.Controls.Add(Me.TextBox_仕入リサイクル税)
        Me.Panel04.Controls.Add(Me.TextBox_落札手数料)
        Me.Panel04.Controls.Add(Me.Label_落札手数料)
        Me.Panel04.Controls.Add(Me.Label_仕入リサイクル税)
        Me.Panel04.Controls.Add(Me.TextBox_仕入消費税)
        Me.Panel04.Controls.Add(Me.TextBox_陸送費)
        Me.Panel04.Controls.Add(Me.Label_陸送費)
        Me.Panel04.Controls.Add(Me.Label_仕入消費税)
        Me.Panel04.Controls.Add(Me.Button_仕入自動車税参照)
        Me.Panel04.Controls.Add(Me.TextBox_仕入消費税率)
        Me.Panel04.Location = New System.Drawing.Point(10, 209)
        Me.Panel04.Name = "Panel04"
        Me.Panel04.Size = New System.Drawing.Size(380, 61)
        Me.Panel04.TabIndex = 9
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label_車体備考)
        Me.Panel11.Controls.Add(Me.TextBox_車体備考)
        Me.Panel11.Location = New System.Drawing.Point(405, 369)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(380, 81)
        Me.Panel11.TabIndex = 17
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Button_売先クリア)
        Me.Panel12.Controls.Add(Me.TextBox_売先)
        Me.Panel12.Controls.Add(Me.Label_売先住所)
        Me.Panel12.Controls.Add(Me.Label_売先電話番号)
        Me.Panel12.Controls.Add(Me.TextBox_売先電話番号)
        Me.Panel12.Controls.Add(Me.TextBox_売先携帯電話)
        Me.Panel12.Controls.Add(Me.TextBox_売先ID)
        Me.Panel12.Controls.Add(Me.TextBox_売先住所)
        Me.Panel12.Controls.Add(Me.Button_売先詳細)
        Me.Panel12.Controls.Add(Me.Button_新規売先)
        Me.Panel12.Controls.Add(Me.Button_売先一覧)
        Me.Panel12.Location = New System.Drawing.Point(405, 449)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(380, 61)
        Me.Panel12.TabIndex = 18
        '
        'Button_売先クリア
        '
        Me.Button_売先クリア.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_売先クリア.Location = New System.Drawing.Point(330, 0)
        Me.Button_売先クリア.Name = "Button_売先クリア"
        Me.Button_売先クリア.Size = New System.Drawing.Size(42, 18)
        Me.Button_売先クリア.TabIndex = 4
        Me.Button_売先クリア.TabStop = False
        Me.Button_売先クリア.Text = "クリア"
        Me.Button_売先クリア.UseVisualStyleBackColor = True
        '
        'TextBox_粗利概算
        '
        Me.TextBox_粗利概算.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_粗利概算.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_粗利概算.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_粗利概算.Location = New System.Drawing.Point(695, 30)
        Me.TextBox_粗利概算.MaxLength = 8
        Me.TextBox_粗利概算.Name = "TextBox_粗利概算"
        Me.TextBox_粗利概算.ReadOnly = True
        Me.TextBox_粗利概算.Size = New System.Drawing.Size(90, 16)
        Me.TextBox_粗利概算.TabIndex = 0
        Me.TextBox_粗利概算.TabStop = False
        Me.TextBox_粗利概算.Text = "0"
        Me.TextBox_粗利概算.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_粗利概算
        '
        Me.Label_粗利概算.AutoSize = True
        Me.Label_粗利概算.Location = New System.Drawing.Point(640, 33)
        Me.Label_粗利概算.Name = "Label_粗利概算"
        Me.Label_粗利概算.Size = New System.Drawing.Size(53, 12)
        Me.Label_粗利概算.TabIndex = 0
        Me.Label_粗利概算.Text = "粗利概算"
        '
        'Label_原価概算
        '
        Me.Label_原価概算.AutoSize = True
        Me.Label_原価概算.Location = New System.Drawing.Point(245, 33)
        Me.Label_原価概算.Name = "Label_原価概算"
        Me.Label_原価概算.Size = New System.Drawing.Size(53, 12)
        Me.Label_原価概算.TabIndex = 0
        Me.Label_原価概算.Text = "原価概算"
        '
        'TextBox_原価概算
        '
        Me.TextBox_原価概算.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_原価概算.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_原価概算.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_原価概算.Location = New System.Drawing.Point(300, 31)
        Me.TextBox_原価概算.MaxLength = 8
        Me.TextBox_原価概算.Name = "TextBox_原価概算"
        Me.TextBox_原価概算.ReadOnly = True
        Me.TextBox_原価概算.Size = New System.Drawing.Size(90, 16)
        Me.TextBox_原価概算.TabIndex = 0
        Me.TextBox_原価概算.TabStop = False
        Me.TextBox_原価概算.Text = "0"
        Me.TextBox_原価概算.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_原価売上時法定費用
        '
        Me.Label_原価売上時法定費用.AutoSize = True
        Me.Label_原価売上時法定費用.BackColor = System.Drawing.Color.Khaki
        Me.Label_原価売上時法定費用.Location = New System.Drawing.Point(196, 23)
        Me.Label_原価売上時法定費用.Name = "Label_原価売上時法定費用"
        Me.Label_原価売上時法定費用.Size = New System.Drawing.Size(113, 12)
        Me.Label_原価売上時法定費用.TabIndex = 0
        Me.Label_原価売上時法定費用.Text = "売上時法定費用原価"
        '
        'Panel06
        '
        Me.Panel06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel06.Controls.Add(Me.Label_原価車検費用)
        Me.Panel06.Controls.Add(Me.Label_原価車検内容)
        Me.Panel06.Controls.Add(Me.TextBox_原価車検費用)
        Me.Panel06.Controls.Add(Me.TextBox_原価車検内容)
        Me.Panel06.Location = New System.Drawing.Point(10, 309)
        Me.Panel06.Name = "Panel06"
        Me.Panel06.Size = New System.Drawing.Size(380, 81)
        Me.Panel06.TabIndex = 11
        '
        'Label_原価車検費用
        '
        Me.Label_原価車検費用.AutoSize = True
        Me.Label_原価車検費用.Location = New System.Drawing.Point(312, 43)
        Me.Label_原価車検費用.Name = "Label_原価車検費用"
        Me.Label_原価車検費用.Size = New System.Drawing.Size(53, 12)
        Me.Label_原価車検費用.TabIndex = 0
        Me.Label_原価車検費用.Text = "車検原価"
        '
        'TextBox_原価売上時法定費用
        '
        Me.TextBox_原価売上時法定費用.BackColor = System.Drawing.Color.Khaki
        Me.TextBox_原価売上時法定費用.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_原価売上時法定費用.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_原価売上時法定費用.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TextBox_原価売上時法定費用.Location = New System.Drawing.Point(312, 23)
        Me.TextBox_原価売上時法定費用.MaxLength = 8
        Me.TextBox_原価売上時法定費用.Name = "TextBox_原価売上時法定費用"
        Me.TextBox_原価売上時法定費用.ReadOnly = True
        Me.TextBox_原価売上時法定費用.Size = New System.Drawing.Size(57, 12)
        Me.TextBox_原価売上時法定費用.TabIndex = 0
        Me.TextBox_原価売上時法定費用.TabStop = False
        Me.TextBox_原価売上時法定費用.Text = "0"
        Me.TextBox_原価売上時法定費用.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel05_1
        '
        Me.Panel05_1.BackColor = System.Drawing.Color.Khaki
        Me.Panel05_1.Location = New System.Drawing.Point(192, 18)
        Me.Panel05_1.Name = "Panel05_1"
        Me.Panel05_1.Size = New System.Drawing.Size(187, 22)
        Me.Panel05_1.TabIndex = 0
        '
        'Panel00
        '
        Me.Panel00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel00.Location = New System.Drawing.Point(7, 24)
        Me.Panel00.Name = "Panel00"
        Me.Panel00.Size = New System.Drawing.Size(780, 2)
        Me.Panel00.TabIndex = 26
        '
        'Panel05
        '
        Me.Panel05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel05.Controls.Add(Me.Button_原価自動車税参照)
        Me.Panel05.Controls.Add(Me.Button_原価自賠責保険料参照)
        Me.Panel05.Controls.Add(Me.TextBox_原価売上時法定費用)
        Me.Panel05.Controls.Add(Me.Button_原価自動車税ペースト)
        Me.Panel05.Controls.Add(Me.Button_原価重量税参照)
        Me.Panel05.Controls.Add(Me.Button_原価重量税ペースト)
        Me.Panel05.Controls.Add(Me.Button_原価自賠責保険料ペースト)
        Me.Panel05.Controls.Add(Me.TextBox_原価自賠責保険料)
        Me.Panel05.Controls.Add(Me.Label_原価売上時法定費用)
        Me.Panel05.Controls.Add(Me.TextBox_原価重量税)
        Me.Panel05.Controls.Add(Me.TextBox_原価自動車税)
        Me.Panel05.Controls.Add(Me.Panel05_1)
        Me.Panel05.Location = New System.Drawing.Point(10, 269)
        Me.Panel05.Name = "Panel05"
        Me.Panel05.Size = New System.Drawing.Size(380, 41)
        Me.Panel05.TabIndex = 10
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TextBox_プラス内容)
        Me.Panel1.Controls.Add(Me.Label_プラス額)
        Me.Panel1.Controls.Add(Me.TextBox_プラス額)
        Me.Panel1.Controls.Add(Me.Label_プラス内容)
        Me.Panel1.Location = New System.Drawing.Point(10, 469)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(380, 41)
        Me.Panel1.TabIndex = 13
        '
        'TextBox_年式
        '
        Me.TextBox_年式.Location = New System.Drawing.Point(720, 3)
        Me.TextBox_年式.MaxLength = 20
        Me.TextBox_年式.Name = "TextBox_年式"
        Me.TextBox_年式.Size = New System.Drawing.Size(60, 19)
        Me.TextBox_年式.TabIndex = 4
        Me.TextBox_年式.Text = "H00.00"
        '
        'Form_CarDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 545)
        Me.Controls.Add(Me.TextBox_年式)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel05)
        Me.Controls.Add(Me.TextBox_ID)
        Me.Controls.Add(Me.Label_年式)
        Me.Controls.Add(Me.Panel06)
        Me.Controls.Add(Me.TextBox_原価概算)
        Me.Controls.Add(Me.Label_原価概算)
        Me.Controls.Add(Me.Label_粗利概算)
        Me.Controls.Add(Me.TextBox_粗利概算)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel09)
        Me.Controls.Add(Me.Panel07)
        Me.Controls.Add(Me.Panel04)
        Me.Controls.Add(Me.Panel02)
        Me.Controls.Add(Me.Panel01)
        Me.Controls.Add(Me.Button_注文書作成)
        Me.Controls.Add(Me.Button_修理リスト)
        Me.Controls.Add(Me.Label_仕入日)
        Me.Controls.Add(Me.TextBox_仕入日)
        Me.Controls.Add(Me.TextBox_売上日)
        Me.Controls.Add(Me.Label_売上日)
        Me.Controls.Add(Me.Button_新規修理)
        Me.Controls.Add(Me.Button_見積書作成)
        Me.Controls.Add(Me.Label_状況)
        Me.Controls.Add(Me.Label_色)
        Me.Controls.Add(Me.TextBox_色)
        Me.Controls.Add(Me.Button_保存)
        Me.Controls.Add(Me.Button_キャンセル)
        Me.Controls.Add(Me.Button_削除)
        Me.Controls.Add(Me.ComboBox_状況)
        Me.Controls.Add(Me.Label_車名)
        Me.Controls.Add(Me.TextBox_車名)
        Me.Controls.Add(Me.Panel03)
        Me.Controls.Add(Me.Panel00)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_CarDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "車両詳細"
        Me.Panel01.ResumeLayout(False)
        Me.Panel01.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel02.ResumeLayout(False)
        Me.Panel02.PerformLayout()
        Me.Panel03.ResumeLayout(False)
        Me.Panel03.PerformLayout()
        Me.Panel09.ResumeLayout(False)
        Me.Panel09.PerformLayout()
        Me.Panel07.ResumeLayout(False)
        Me.Panel07.PerformLayout()
        Me.Panel04.ResumeLayout(False)
        Me.Panel04.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel06.ResumeLayout(False)
        Me.Panel06.PerformLayout()
        Me.Panel05.ResumeLayout(False)
        Me.Panel05.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_ID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_車名 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_状況 As System.Windows.Forms.ComboBox
    Friend WithEvents Button_削除 As System.Windows.Forms.Button
    Friend WithEvents Button_キャンセル As System.Windows.Forms.Button
    Friend WithEvents Button_保存 As System.Windows.Forms.Button
    Friend WithEvents TextBox_色 As System.Windows.Forms.TextBox
    Friend WithEvents Label_色 As System.Windows.Forms.Label
    Friend WithEvents Label_状況 As System.Windows.Forms.Label
    Friend WithEvents Button_見積書作成 As System.Windows.Forms.Button
    Friend WithEvents Button_新規修理 As System.Windows.Forms.Button
    Friend WithEvents TextBox_高さ As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_幅 As System.Windows.Forms.TextBox
    Friend WithEvents Label_長さ As System.Windows.Forms.Label
    Friend WithEvents TextBox_長さ As System.Windows.Forms.TextBox
    Friend WithEvents Label_類別区分 As System.Windows.Forms.Label
    Friend WithEvents TextBox_類別区分 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_型式指定 As System.Windows.Forms.TextBox
    Friend WithEvents Label_車輌重量 As System.Windows.Forms.Label
    Friend WithEvents TextBox_車輌重量 As System.Windows.Forms.TextBox
    Friend WithEvents Label_排気量 As System.Windows.Forms.Label
    Friend WithEvents TextBox_排気量 As System.Windows.Forms.TextBox
    Friend WithEvents Label_原動機の型式 As System.Windows.Forms.Label
    Friend WithEvents TextBox_原動機の型式 As System.Windows.Forms.TextBox
    Friend WithEvents Button_諸費用参照 As System.Windows.Forms.Button
    Friend WithEvents Button_売上自賠責保険料参照 As System.Windows.Forms.Button
    Friend WithEvents Button_売上重量税参照 As System.Windows.Forms.Button
    Friend WithEvents Button_売上自動車税参照 As System.Windows.Forms.Button
    Friend WithEvents TextBox_売上ナンバー代 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売上ナンバー代 As System.Windows.Forms.Label
    Friend WithEvents TextBox_売上車庫証紙代 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売上車庫証紙代 As System.Windows.Forms.Label
    Friend WithEvents Button_売先一覧 As System.Windows.Forms.Button
    Friend WithEvents Button_新規売先 As System.Windows.Forms.Button
    Friend WithEvents Button_仕入先一覧 As System.Windows.Forms.Button
    Friend WithEvents Button_新規仕入先 As System.Windows.Forms.Button
    Friend WithEvents Button_売先詳細 As System.Windows.Forms.Button
    Friend WithEvents Button_仕入先詳細 As System.Windows.Forms.Button
    Friend WithEvents TextBox_支払総額 As System.Windows.Forms.TextBox
    Friend WithEvents Label_支払総額 As System.Windows.Forms.Label
    Friend WithEvents TextBox_割引 As System.Windows.Forms.TextBox
    Friend WithEvents Label_割引 As System.Windows.Forms.Label
    Friend WithEvents TextBox_売先住所 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_法定費用小計 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上他法定費用 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上取得税 As System.Windows.Forms.TextBox
    Friend WithEvents Label_法定費用小計 As System.Windows.Forms.Label
    Friend WithEvents Label_取得税 As System.Windows.Forms.Label
    Friend WithEvents TextBox_売上検査登録代 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上リサイクル税 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上自賠責保険料 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上重量税 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上自動車税 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売上検査登録代 As System.Windows.Forms.Label
    Friend WithEvents TextBox_諸費用消費税 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用小計 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_オプション価格 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_オプション As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上車体消費税 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上車体価格 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売先ID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売先 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_仕入先ID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売先携帯電話 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売先電話番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売先電話番号 As System.Windows.Forms.Label
    Friend WithEvents Label_売先住所 As System.Windows.Forms.Label
    Friend WithEvents Label_車検期限 As System.Windows.Forms.Label
    Friend WithEvents TextBox_車検期限 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売上時登録番号 As System.Windows.Forms.Label
    Friend WithEvents Label_売上時走行距離 As System.Windows.Forms.Label
    Friend WithEvents TextBox_売上時走行距離 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上時登録番号 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上消費税率 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用8項目名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用7項目名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用小計 As System.Windows.Forms.Label
    Friend WithEvents Label_オプション As System.Windows.Forms.Label
    Friend WithEvents Label_オプション価格 As System.Windows.Forms.Label
    Friend WithEvents Label_売上消費税 As System.Windows.Forms.Label
    Friend WithEvents Label_売上車体価格 As System.Windows.Forms.Label
    Friend WithEvents Label_車体備考 As System.Windows.Forms.Label
    Friend WithEvents Label_原価車検内容 As System.Windows.Forms.Label
    Friend WithEvents TextBox_原価車検費用 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価車検内容 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_プラス額 As System.Windows.Forms.TextBox
    Friend WithEvents Label_プラス内容 As System.Windows.Forms.Label
    Friend WithEvents TextBox_プラス内容 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_損失額 As System.Windows.Forms.TextBox
    Friend WithEvents Label_損失内容 As System.Windows.Forms.Label
    Friend WithEvents TextBox_損失内容 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_仕入消費税率 As System.Windows.Forms.TextBox
    Friend WithEvents Label_仕入消費税 As System.Windows.Forms.Label
    Friend WithEvents Label_陸送費 As System.Windows.Forms.Label
    Friend WithEvents TextBox_陸送費 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_仕入消費税 As System.Windows.Forms.TextBox
    Friend WithEvents Label_仕入リサイクル税 As System.Windows.Forms.Label
    Friend WithEvents Label_落札手数料 As System.Windows.Forms.Label
    Friend WithEvents TextBox_落札手数料 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_仕入リサイクル税 As System.Windows.Forms.TextBox
    Friend WithEvents Label_仕入車体価格 As System.Windows.Forms.Label
    Friend WithEvents TextBox_仕入車体価格 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_仕入自動車税 As System.Windows.Forms.TextBox
    Friend WithEvents Label_仕入時登録番号 As System.Windows.Forms.Label
    Friend WithEvents Label_仕入時評価点 As System.Windows.Forms.Label
    Friend WithEvents TextBox_仕入時登録番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label_仕入時車検期限 As System.Windows.Forms.Label
    Friend WithEvents Label_仕入時走行距離 As System.Windows.Forms.Label
    Friend WithEvents TextBox_仕入時走行距離 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_仕入時車検期限 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車体番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label_型式 As System.Windows.Forms.Label
    Friend WithEvents Label_年式 As System.Windows.Forms.Label
    Friend WithEvents TextBox_型式 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_仕入先 As System.Windows.Forms.TextBox
    Friend WithEvents Label_仕入日 As System.Windows.Forms.Label
    Friend WithEvents TextBox_仕入日 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_売上日 As System.Windows.Forms.TextBox
    Friend WithEvents Label_売上日 As System.Windows.Forms.Label
    Friend WithEvents TextBox_車体備考 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_仕入携帯電話 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_仕入電話番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label_プラス額 As System.Windows.Forms.Label
    Friend WithEvents Label_損失額 As System.Windows.Forms.Label
    Friend WithEvents Button_修理リスト As System.Windows.Forms.Button
    Friend WithEvents Button_仕入自動車税参照 As System.Windows.Forms.Button
    Friend WithEvents TextBox_諸費用6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_オプション消費税 As System.Windows.Forms.TextBox
    Friend WithEvents Button_注文書作成 As System.Windows.Forms.Button
    Friend WithEvents Label_売上時車検期限 As System.Windows.Forms.Label
    Friend WithEvents TextBox_売上時車検期限 As System.Windows.Forms.TextBox
    Friend WithEvents Label_納車日 As System.Windows.Forms.Label
    Friend WithEvents TextBox_納車日 As System.Windows.Forms.TextBox
    Friend WithEvents Panel01 As System.Windows.Forms.Panel
    Friend WithEvents Label_仕入電話番号 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel02 As System.Windows.Forms.Panel
    Friend WithEvents Panel03 As System.Windows.Forms.Panel
    Friend WithEvents Panel09 As System.Windows.Forms.Panel
    Friend WithEvents Panel07 As System.Windows.Forms.Panel
    Friend WithEvents Panel04 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Button_売上リサイクル税ペースト As System.Windows.Forms.Button
    Friend WithEvents TextBox_諸費用6項目名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用5項目名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用4項目名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用3項目名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用2項目名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用1項目名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価自動車税 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価自賠責保険料 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_原価重量税 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_粗利概算 As System.Windows.Forms.TextBox
    Friend WithEvents Label_粗利概算 As System.Windows.Forms.Label
    Friend WithEvents Label_原価概算 As System.Windows.Forms.Label
    Friend WithEvents TextBox_原価概算 As System.Windows.Forms.TextBox
    Friend WithEvents Button_原価自動車税参照 As System.Windows.Forms.Button
    Friend WithEvents Button_原価自賠責保険料参照 As System.Windows.Forms.Button
    Friend WithEvents Button_原価重量税参照 As System.Windows.Forms.Button
    Friend WithEvents Label_売上リサイクル税 As System.Windows.Forms.Label
    Friend WithEvents Button_売上重量税ペースト As System.Windows.Forms.Button
    Friend WithEvents Button_売上自動車税ペースト As System.Windows.Forms.Button
    Friend WithEvents Button_売上自賠責保険料ペースト As System.Windows.Forms.Button
    Friend WithEvents Button_原価自賠責保険料ペースト As System.Windows.Forms.Button
    Friend WithEvents Button_原価重量税ペースト As System.Windows.Forms.Button
End Class
