<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_CustomerDetail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_CustomerDetail))
        Me.TextBox_ID = New System.Windows.Forms.TextBox()
        Me.TextBox_名称 = New System.Windows.Forms.TextBox()
        Me.Label_名称 = New System.Windows.Forms.Label()
        Me.Button_住所郵便番号変換 = New System.Windows.Forms.Button()
        Me.Button_郵便番号住所変換 = New System.Windows.Forms.Button()
        Me.TextBox_備考 = New System.Windows.Forms.TextBox()
        Me.ComboBox_区分 = New System.Windows.Forms.ComboBox()
        Me.Button_Delete = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Label_フリガナ = New System.Windows.Forms.Label()
        Me.TextBox_フリガナ = New System.Windows.Forms.TextBox()
        Me.Label_郵便番号 = New System.Windows.Forms.Label()
        Me.TextBox_郵便番号 = New System.Windows.Forms.TextBox()
        Me.Label_住所 = New System.Windows.Forms.Label()
        Me.TextBox_住所 = New System.Windows.Forms.TextBox()
        Me.Label_電話番号 = New System.Windows.Forms.Label()
        Me.TextBox_電話番号 = New System.Windows.Forms.TextBox()
        Me.Label_携帯電話 = New System.Windows.Forms.Label()
        Me.TextBox_携帯電話 = New System.Windows.Forms.TextBox()
        Me.Label_会社電話番号 = New System.Windows.Forms.Label()
        Me.TextBox_会社電話番号 = New System.Windows.Forms.TextBox()
        Me.Label_会社携帯電話 = New System.Windows.Forms.Label()
        Me.TextBox_会社携帯電話 = New System.Windows.Forms.TextBox()
        Me.Label_備考 = New System.Windows.Forms.Label()
        Me.TextBox_敬称 = New System.Windows.Forms.TextBox()
        Me.Label_連名1 = New System.Windows.Forms.Label()
        Me.TextBox_連名1 = New System.Windows.Forms.TextBox()
        Me.TextBox_連名1敬称 = New System.Windows.Forms.TextBox()
        Me.TextBox_連名2敬称 = New System.Windows.Forms.TextBox()
        Me.TextBox_連名2 = New System.Windows.Forms.TextBox()
        Me.Label_連名2 = New System.Windows.Forms.Label()
        Me.Label_区分 = New System.Windows.Forms.Label()
        Me.Label_ID = New System.Windows.Forms.Label()
        Me.Label_売却車 = New System.Windows.Forms.Label()
        Me.Label_購入車 = New System.Windows.Forms.Label()
        Me.DataGridView_Buy = New System.Windows.Forms.DataGridView()
        Me.DataGridView_Sell = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView_Buy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_Sell, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox_ID
        '
        Me.TextBox_ID.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_ID.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_ID.Location = New System.Drawing.Point(110, 6)
        Me.TextBox_ID.MaxLength = 8
        Me.TextBox_ID.Name = "TextBox_ID"
        Me.TextBox_ID.ReadOnly = True
        Me.TextBox_ID.Size = New System.Drawing.Size(50, 22)
        Me.TextBox_ID.TabIndex = 0
        Me.TextBox_ID.Text = "New"
        '
        'TextBox_名称
        '
        Me.TextBox_名称.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_名称.Location = New System.Drawing.Point(110, 54)
        Me.TextBox_名称.MaxLength = 50
        Me.TextBox_名称.Name = "TextBox_名称"
        Me.TextBox_名称.Size = New System.Drawing.Size(320, 22)
        Me.TextBox_名称.TabIndex = 2
        Me.TextBox_名称.Text = "★顧客名称を入力してください★"
        '
        'Label_名称
        '
        Me.Label_名称.AutoSize = True
        Me.Label_名称.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_名称.Location = New System.Drawing.Point(10, 58)
        Me.Label_名称.Name = "Label_名称"
        Me.Label_名称.Size = New System.Drawing.Size(75, 15)
        Me.Label_名称.TabIndex = 0
        Me.Label_名称.Text = "名称/敬称"
        '
        'Button_住所郵便番号変換
        '
        Me.Button_住所郵便番号変換.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_住所郵便番号変換.Location = New System.Drawing.Point(327, 104)
        Me.Button_住所郵便番号変換.Name = "Button_住所郵便番号変換"
        Me.Button_住所郵便番号変換.Size = New System.Drawing.Size(100, 19)
        Me.Button_住所郵便番号変換.TabIndex = 0
        Me.Button_住所郵便番号変換.TabStop = False
        Me.Button_住所郵便番号変換.Text = "住所→郵便番号"
        Me.Button_住所郵便番号変換.UseVisualStyleBackColor = True
        '
        'Button_郵便番号住所変換
        '
        Me.Button_郵便番号住所変換.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button_郵便番号住所変換.Location = New System.Drawing.Point(200, 104)
        Me.Button_郵便番号住所変換.Name = "Button_郵便番号住所変換"
        Me.Button_郵便番号住所変換.Size = New System.Drawing.Size(100, 19)
        Me.Button_郵便番号住所変換.TabIndex = 0
        Me.Button_郵便番号住所変換.TabStop = False
        Me.Button_郵便番号住所変換.Text = "郵便番号→住所"
        Me.Button_郵便番号住所変換.UseVisualStyleBackColor = True
        '
        'TextBox_備考
        '
        Me.TextBox_備考.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_備考.Location = New System.Drawing.Point(110, 246)
        Me.TextBox_備考.MaxLength = 1000
        Me.TextBox_備考.Multiline = True
        Me.TextBox_備考.Name = "TextBox_備考"
        Me.TextBox_備考.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox_備考.Size = New System.Drawing.Size(670, 100)
        Me.TextBox_備考.TabIndex = 15
        '
        'ComboBox_区分
        '
        Me.ComboBox_区分.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ComboBox_区分.FormattingEnabled = True
        Me.ComboBox_区分.Location = New System.Drawing.Point(110, 30)
        Me.ComboBox_区分.MaxLength = 20
        Me.ComboBox_区分.Name = "ComboBox_区分"
        Me.ComboBox_区分.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox_区分.TabIndex = 1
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
        Me.Button_Delete.Text = "顧客データの削除"
        Me.Button_Delete.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.CausesValidation = False
        Me.Button_Cancel.Location = New System.Drawing.Point(546, 521)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(120, 23)
        Me.Button_Cancel.TabIndex = 16
        Me.Button_Cancel.Text = "キャンセルして閉じる"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.Location = New System.Drawing.Point(672, 521)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.Size = New System.Drawing.Size(120, 23)
        Me.Button_Save.TabIndex = 17
        Me.Button_Save.Text = "保存して閉じる"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Label_フリガナ
        '
        Me.Label_フリガナ.AutoSize = True
        Me.Label_フリガナ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_フリガナ.Location = New System.Drawing.Point(10, 82)
        Me.Label_フリガナ.Name = "Label_フリガナ"
        Me.Label_フリガナ.Size = New System.Drawing.Size(50, 15)
        Me.Label_フリガナ.TabIndex = 0
        Me.Label_フリガナ.Text = "フリガナ"
        '
        'TextBox_フリガナ
        '
        Me.TextBox_フリガナ.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_フリガナ.Location = New System.Drawing.Point(110, 78)
        Me.TextBox_フリガナ.MaxLength = 50
        Me.TextBox_フリガナ.Name = "TextBox_フリガナ"
        Me.TextBox_フリガナ.Size = New System.Drawing.Size(320, 22)
        Me.TextBox_フリガナ.TabIndex = 4
        Me.TextBox_フリガナ.Text = "フリガナ"
        '
        'Label_郵便番号
        '
        Me.Label_郵便番号.AutoSize = True
        Me.Label_郵便番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_郵便番号.Location = New System.Drawing.Point(10, 106)
        Me.Label_郵便番号.Name = "Label_郵便番号"
        Me.Label_郵便番号.Size = New System.Drawing.Size(67, 15)
        Me.Label_郵便番号.TabIndex = 0
        Me.Label_郵便番号.Text = "郵便番号"
        '
        'TextBox_郵便番号
        '
        Me.TextBox_郵便番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_郵便番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_郵便番号.Location = New System.Drawing.Point(110, 102)
        Me.TextBox_郵便番号.MaxLength = 8
        Me.TextBox_郵便番号.Name = "TextBox_郵便番号"
        Me.TextBox_郵便番号.Size = New System.Drawing.Size(80, 22)
        Me.TextBox_郵便番号.TabIndex = 5
        '
        'Label_住所
        '
        Me.Label_住所.AutoSize = True
        Me.Label_住所.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_住所.Location = New System.Drawing.Point(10, 130)
        Me.Label_住所.Name = "Label_住所"
        Me.Label_住所.Size = New System.Drawing.Size(37, 15)
        Me.Label_住所.TabIndex = 0
        Me.Label_住所.Text = "住所"
        '
        'TextBox_住所
        '
        Me.TextBox_住所.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_住所.Location = New System.Drawing.Point(110, 126)
        Me.TextBox_住所.MaxLength = 100
        Me.TextBox_住所.Name = "TextBox_住所"
        Me.TextBox_住所.Size = New System.Drawing.Size(320, 22)
        Me.TextBox_住所.TabIndex = 6
        '
        'Label_電話番号
        '
        Me.Label_電話番号.AutoSize = True
        Me.Label_電話番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_電話番号.Location = New System.Drawing.Point(10, 154)
        Me.Label_電話番号.Name = "Label_電話番号"
        Me.Label_電話番号.Size = New System.Drawing.Size(67, 15)
        Me.Label_電話番号.TabIndex = 0
        Me.Label_電話番号.Text = "電話番号"
        '
        'TextBox_電話番号
        '
        Me.TextBox_電話番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_電話番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_電話番号.Location = New System.Drawing.Point(110, 150)
        Me.TextBox_電話番号.MaxLength = 13
        Me.TextBox_電話番号.Name = "TextBox_電話番号"
        Me.TextBox_電話番号.Size = New System.Drawing.Size(140, 22)
        Me.TextBox_電話番号.TabIndex = 7
        '
        'Label_携帯電話
        '
        Me.Label_携帯電話.AutoSize = True
        Me.Label_携帯電話.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_携帯電話.Location = New System.Drawing.Point(10, 178)
        Me.Label_携帯電話.Name = "Label_携帯電話"
        Me.Label_携帯電話.Size = New System.Drawing.Size(67, 15)
        Me.Label_携帯電話.TabIndex = 0
        Me.Label_携帯電話.Text = "携帯電話"
        '
        'TextBox_携帯電話
        '
        Me.TextBox_携帯電話.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_携帯電話.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_携帯電話.Location = New System.Drawing.Point(110, 174)
        Me.TextBox_携帯電話.MaxLength = 13
        Me.TextBox_携帯電話.Name = "TextBox_携帯電話"
        Me.TextBox_携帯電話.Size = New System.Drawing.Size(140, 22)
        Me.TextBox_携帯電話.TabIndex = 8
        '
        'Label_会社電話番号
        '
        Me.Label_会社電話番号.AutoSize = True
        Me.Label_会社電話番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_会社電話番号.Location = New System.Drawing.Point(10, 202)
        Me.Label_会社電話番号.Name = "Label_会社電話番号"
        Me.Label_会社電話番号.Size = New System.Drawing.Size(97, 15)
        Me.Label_会社電話番号.TabIndex = 0
        Me.Label_会社電話番号.Text = "会社電話番号"
        '
        'TextBox_会社電話番号
        '
        Me.TextBox_会社電話番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_会社電話番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_会社電話番号.Location = New System.Drawing.Point(110, 198)
        Me.TextBox_会社電話番号.MaxLength = 13
        Me.TextBox_会社電話番号.Name = "TextBox_会社電話番号"
        Me.TextBox_会社電話番号.Size = New System.Drawing.Size(140, 22)
        Me.TextBox_会社電話番号.TabIndex = 9
        '
        'Label_会社携帯電話
        '
        Me.Label_会社携帯電話.AutoSize = True
        Me.Label_会社携帯電話.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_会社携帯電話.Location = New System.Drawing.Point(10, 226)
        Me.Label_会社携帯電話.Name = "Label_会社携帯電話"
        Me.Label_会社携帯電話.Size = New System.Drawing.Size(97, 15)
        Me.Label_会社携帯電話.TabIndex = 0
        Me.Label_会社携帯電話.Text = "会社携帯電話"
        '
        'TextBox_会社携帯電話
        '
        Me.TextBox_会社携帯電話.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_会社携帯電話.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextBox_会社携帯電話.Location = New System.Drawing.Point(110, 222)
        Me.TextBox_会社携帯電話.MaxLength = 13
        Me.TextBox_会社携帯電話.Name = "TextBox_会社携帯電話"
        Me.TextBox_会社携帯電話.Size = New System.Drawing.Size(140, 22)
        Me.TextBox_会社携帯電話.TabIndex = 10
        '
        'Label_備考
        '
        Me.Label_備考.AutoSize = True
        Me.Label_備考.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_備考.Location = New System.Drawing.Point(10, 250)
        Me.Label_備考.Name = "Label_備考"
        Me.Label_備考.Size = New System.Drawing.Size(37, 15)
        Me.Label_備考.TabIndex = 0
        Me.Label_備考.Text = "備考"
        '
        'TextBox_敬称
        '
        Me.TextBox_敬称.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_敬称.Location = New System.Drawing.Point(430, 54)
        Me.TextBox_敬称.MaxLength = 8
        Me.TextBox_敬称.Name = "TextBox_敬称"
        Me.TextBox_敬称.Size = New System.Drawing.Size(50, 22)
        Me.TextBox_敬称.TabIndex = 3
        Me.TextBox_敬称.Text = "様"
        '
        'Label_連名1
        '
        Me.Label_連名1.AutoSize = True
        Me.Label_連名1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_連名1.Location = New System.Drawing.Point(488, 58)
        Me.Label_連名1.Name = "Label_連名1"
        Me.Label_連名1.Size = New System.Drawing.Size(45, 15)
        Me.Label_連名1.TabIndex = 0
        Me.Label_連名1.Text = "連名1"
        '
        'TextBox_連名1
        '
        Me.TextBox_連名1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_連名1.Location = New System.Drawing.Point(530, 54)
        Me.TextBox_連名1.MaxLength = 50
        Me.TextBox_連名1.Name = "TextBox_連名1"
        Me.TextBox_連名1.Size = New System.Drawing.Size(200, 22)
        Me.TextBox_連名1.TabIndex = 11
        '
        'TextBox_連名1敬称
        '
        Me.TextBox_連名1敬称.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_連名1敬称.Location = New System.Drawing.Point(730, 54)
        Me.TextBox_連名1敬称.MaxLength = 8
        Me.TextBox_連名1敬称.Name = "TextBox_連名1敬称"
        Me.TextBox_連名1敬称.Size = New System.Drawing.Size(50, 22)
        Me.TextBox_連名1敬称.TabIndex = 12
        '
        'TextBox_連名2敬称
        '
        Me.TextBox_連名2敬称.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_連名2敬称.Location = New System.Drawing.Point(730, 78)
        Me.TextBox_連名2敬称.MaxLength = 8
        Me.TextBox_連名2敬称.Name = "TextBox_連名2敬称"
        Me.TextBox_連名2敬称.Size = New System.Drawing.Size(50, 22)
        Me.TextBox_連名2敬称.TabIndex = 14
        '
        'TextBox_連名2
        '
        Me.TextBox_連名2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBox_連名2.Location = New System.Drawing.Point(530, 78)
        Me.TextBox_連名2.MaxLength = 50
        Me.TextBox_連名2.Name = "TextBox_連名2"
        Me.TextBox_連名2.Size = New System.Drawing.Size(200, 22)
        Me.TextBox_連名2.TabIndex = 13
        '
        'Label_連名2
        '
        Me.Label_連名2.AutoSize = True
        Me.Label_連名2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_連名2.Location = New System.Drawing.Point(488, 82)
        Me.Label_連名2.Name = "Label_連名2"
        Me.Label_連名2.Size = New System.Drawing.Size(45, 15)
        Me.Label_連名2.TabIndex = 0
        Me.Label_連名2.Text = "連名2"
        '
        'Label_区分
        '
        Me.Label_区分.AutoSize = True
        Me.Label_区分.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_区分.Location = New System.Drawing.Point(10, 34)
        Me.Label_区分.Name = "Label_区分"
        Me.Label_区分.Size = New System.Drawing.Size(67, 15)
        Me.Label_区分.TabIndex = 0
        Me.Label_区分.Text = "顧客区分"
        '
        'Label_ID
        '
        Me.Label_ID.AutoSize = True
        Me.Label_ID.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_ID.Location = New System.Drawing.Point(10, 10)
        Me.Label_ID.Name = "Label_ID"
        Me.Label_ID.Size = New System.Drawing.Size(21, 15)
        Me.Label_ID.TabIndex = 0
        Me.Label_ID.Text = "ID"
        '
        'Label_売却車
        '
        Me.Label_売却車.AutoSize = True
        Me.Label_売却車.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_売却車.Location = New System.Drawing.Point(110, 360)
        Me.Label_売却車.Name = "Label_売却車"
        Me.Label_売却車.Size = New System.Drawing.Size(145, 15)
        Me.Label_売却車.TabIndex = 0
        Me.Label_売却車.Text = "売却車(買取/下取車)"
        '
        'Label_購入車
        '
        Me.Label_購入車.AutoSize = True
        Me.Label_購入車.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_購入車.Location = New System.Drawing.Point(450, 360)
        Me.Label_購入車.Name = "Label_購入車"
        Me.Label_購入車.Size = New System.Drawing.Size(52, 15)
        Me.Label_購入車.TabIndex = 0
        Me.Label_購入車.Text = "購入車"
        '
        'DataGridView_Buy
        '
        Me.DataGridView_Buy.AllowUserToAddRows = False
        Me.DataGridView_Buy.AllowUserToDeleteRows = False
        Me.DataGridView_Buy.AllowUserToResizeColumns = False
        Me.DataGridView_Buy.AllowUserToResizeRows = False
        Me.DataGridView_Buy.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Buy.ColumnHeadersVisible = False
        Me.DataGridView_Buy.Location = New System.Drawing.Point(450, 380)
        Me.DataGridView_Buy.Name = "DataGridView_Buy"
        Me.DataGridView_Buy.ReadOnly = True
        Me.DataGridView_Buy.RowTemplate.Height = 22
        Me.DataGridView_Buy.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Buy.Size = New System.Drawing.Size(330, 130)
        Me.DataGridView_Buy.TabIndex = 0
        '
        'DataGridView_Sell
        '
        Me.DataGridView_Sell.AllowUserToAddRows = False
        Me.DataGridView_Sell.AllowUserToDeleteRows = False
        Me.DataGridView_Sell.AllowUserToResizeColumns = False
        Me.DataGridView_Sell.AllowUserToResizeRows = False
        Me.DataGridView_Sell.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_Sell.ColumnHeadersVisible = False
        Me.DataGridView_Sell.Location = New System.Drawing.Point(110, 380)
        Me.DataGridView_Sell.Name = "DataGridView_Sell"
        Me.DataGridView_Sell.ReadOnly = True
        Me.DataGridView_Sell.RowTemplate.Height = 22
        Me.DataGridView_Sell.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Sell.Size = New System.Drawing.Size(330, 130)
        Me.DataGridView_Sell.TabIndex = 0
        '
        'Form_CustomerDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 545)
        Me.Controls.Add(Me.DataGridView_Sell)
        Me.Controls.Add(Me.DataGridView_Buy)
        Me.Controls.Add(Me.Label_購入車)
        Me.Controls.Add(Me.Label_売却車)
        Me.Controls.Add(Me.Label_ID)
        Me.Controls.Add(Me.Label_区分)
        Me.Controls.Add(Me.TextBox_連名2敬称)
        Me.Controls.Add(Me.TextBox_連名2)
        Me.Controls.Add(Me.Label_連名2)
        Me.Controls.Add(Me.TextBox_連名1敬称)
        Me.Controls.Add(Me.TextBox_連名1)
        Me.Controls.Add(Me.Label_連名1)
        Me.Controls.Add(Me.TextBox_敬称)
        Me.Controls.Add(Me.Label_備考)
        Me.Controls.Add(Me.Label_会社携帯電話)
        Me.Controls.Add(Me.TextBox_会社携帯電話)
        Me.Controls.Add(Me.Label_会社電話番号)
        Me.Controls.Add(Me.TextBox_会社電話番号)
        Me.Controls.Add(Me.Label_携帯電話)
        Me.Controls.Add(Me.TextBox_携帯電話)
        Me.Controls.Add(Me.Label_電話番号)
        Me.Controls.Add(Me.TextBox_電話番号)
        Me.Controls.Add(Me.Label_住所)
        Me.Controls.Add(Me.TextBox_住所)
        Me.Controls.Add(Me.Label_郵便番号)
        Me.Controls.Add(Me.TextBox_郵便番号)
        Me.Controls.Add(Me.Label_フリガナ)
        Me.Controls.Add(Me.TextBox_フリガナ)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_住所郵便番号変換)
        Me.Controls.Add(Me.Button_郵便番号住所変換)
        Me.Controls.Add(Me.Button_Delete)
        Me.Controls.Add(Me.ComboBox_区分)
        Me.Controls.Add(Me.Label_名称)
        Me.Controls.Add(Me.TextBox_名称)
        Me.Controls.Add(Me.TextBox_ID)
        Me.Controls.Add(Me.TextBox_備考)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_CustomerDetail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "顧客詳細"
        CType(Me.DataGridView_Buy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_Sell, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox_ID As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label_名称 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_区分 As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Delete As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents TextBox_備考 As System.Windows.Forms.TextBox
    Friend WithEvents Button_住所郵便番号変換 As System.Windows.Forms.Button
    Friend WithEvents Button_郵便番号住所変換 As System.Windows.Forms.Button
    Friend WithEvents Label_フリガナ As System.Windows.Forms.Label
    Friend WithEvents TextBox_フリガナ As System.Windows.Forms.TextBox
    Friend WithEvents Label_郵便番号 As System.Windows.Forms.Label
    Friend WithEvents TextBox_郵便番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label_住所 As System.Windows.Forms.Label
    Friend WithEvents TextBox_住所 As System.Windows.Forms.TextBox
    Friend WithEvents Label_電話番号 As System.Windows.Forms.Label
    Friend WithEvents TextBox_電話番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label_携帯電話 As System.Windows.Forms.Label
    Friend WithEvents TextBox_携帯電話 As System.Windows.Forms.TextBox
    Friend WithEvents Label_会社電話番号 As System.Windows.Forms.Label
    Friend WithEvents TextBox_会社電話番号 As System.Windows.Forms.TextBox
    Friend WithEvents Label_会社携帯電話 As System.Windows.Forms.Label
    Friend WithEvents TextBox_会社携帯電話 As System.Windows.Forms.TextBox
    Friend WithEvents Label_備考 As System.Windows.Forms.Label
    Friend WithEvents TextBox_敬称 As System.Windows.Forms.TextBox
    Friend WithEvents Label_連名1 As System.Windows.Forms.Label
    Friend WithEvents TextBox_連名1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_連名1敬称 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_連名2敬称 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_連名2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_連名2 As System.Windows.Forms.Label
    Friend WithEvents Label_区分 As System.Windows.Forms.Label
    Friend WithEvents Label_ID As System.Windows.Forms.Label
    Friend WithEvents Label_売却車 As System.Windows.Forms.Label
    Friend WithEvents Label_購入車 As System.Windows.Forms.Label
    Friend WithEvents DataGridView_Buy As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView_Sell As System.Windows.Forms.DataGridView
End Class
