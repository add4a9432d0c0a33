<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Config_Basic
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Config_Basic))
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Recover = New System.Windows.Forms.Button()
        Me.GroupBox_諸費用項目名 = New System.Windows.Forms.GroupBox()
        Me.Label_諸費用7項目 = New System.Windows.Forms.Label()
        Me.TextBox_諸費用6項目名 = New System.Windows.Forms.TextBox()
        Me.Label_諸費用6項目 = New System.Windows.Forms.Label()
        Me.Label_諸費用5項目 = New System.Windows.Forms.Label()
        Me.TextBox_諸費用7項目名 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用5項目名 = New System.Windows.Forms.TextBox()
        Me.Label_諸費用4項目 = New System.Windows.Forms.Label()
        Me.Label_諸費用8項目 = New System.Windows.Forms.Label()
        Me.TextBox_諸費用4項目名 = New System.Windows.Forms.TextBox()
        Me.Label_諸費用3項目 = New System.Windows.Forms.Label()
        Me.TextBox_諸費用8項目名 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用3項目名 = New System.Windows.Forms.TextBox()
        Me.Label_諸費用2項目 = New System.Windows.Forms.Label()
        Me.TextBox_諸費用2項目名 = New System.Windows.Forms.TextBox()
        Me.Label_諸費用1項目 = New System.Windows.Forms.Label()
        Me.TextBox_諸費用1項目名 = New System.Windows.Forms.TextBox()
        Me.GroupBox_車両状況一覧 = New System.Windows.Forms.GroupBox()
        Me.TextBox_車両状況18 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況19 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況17 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況20 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況14 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況09 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況15 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況10 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況13 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況11 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況12 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況16 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況06 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況01 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況07 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況02 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況05 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況03 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況04 = New System.Windows.Forms.TextBox()
        Me.TextBox_車両状況08 = New System.Windows.Forms.TextBox()
        Me.GroupBox_顧客区分一覧 = New System.Windows.Forms.GroupBox()
        Me.TextBox_顧客区分18 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分01 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分19 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分08 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分17 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分04 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分20 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分03 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分14 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分05 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分09 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分02 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分15 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分07 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分10 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分06 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分13 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分16 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分11 = New System.Windows.Forms.TextBox()
        Me.TextBox_顧客区分12 = New System.Windows.Forms.TextBox()
        Me.TextBox_消費税率 = New System.Windows.Forms.TextBox()
        Me.GroupBox_消費税率 = New System.Windows.Forms.GroupBox()
        Me.Label_パーセント = New System.Windows.Forms.Label()
        Me.Label_説明 = New System.Windows.Forms.Label()
        Me.GroupBox_修理状況一覧 = New System.Windows.Forms.GroupBox()
        Me.TextBox_修理状況18 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況01 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況19 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況08 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況17 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況04 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況20 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況03 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況14 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況05 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況09 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況02 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況15 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況07 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況10 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況06 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況13 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況16 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況11 = New System.Windows.Forms.TextBox()
        Me.TextBox_修理状況12 = New System.Windows.Forms.TextBox()
        Me.GroupBox_HTML出力 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_HTML出力 = New System.Windows.Forms.CheckBox()
        Me.GroupBox_諸費用項目名.SuspendLayout()
        Me.GroupBox_車両状況一覧.SuspendLayout()
        Me.GroupBox_顧客区分一覧.SuspendLayout()
        Me.GroupBox_消費税率.SuspendLayout()
        Me.GroupBox_修理状況一覧.SuspendLayout()
        Me.GroupBox_HTML出力.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.Location = New System.Drawing.Point(690, 440)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button_Save.Size = New System.Drawing.Size(100, 23)
        Me.Button_Save.TabIndex = 9
        Me.Button_Save.Text = "保存して閉じる"
        Me.Button_Save.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.CausesValidation = False
        Me.Button_Cancel.Location = New System.Drawing.Point(585, 440)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button_Cancel.Size = New System.Drawing.Size(100, 23)
        Me.Button_Cancel.TabIndex = 8
        Me.Button_Cancel.Text = "キャンセル"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_Recover
        '
        Me.Button_Recover.Location = New System.Drawing.Point(15, 440)
        Me.Button_Recover.Name = "Button_Recover"
        Me.Button_Recover.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button_Recover.Size = New System.Drawing.Size(100, 23)
        Me.Button_Recover.TabIndex = 7
        Me.Button_Recover.Text = "初期値に戻す"
        Me.Button_Recover.UseVisualStyleBackColor = True
        '
        'GroupBox_諸費用項目名
        '
        Me.GroupBox_諸費用項目名.Controls.Add(Me.Label_諸費用7項目)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.TextBox_諸費用6項目名)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.Label_諸費用6項目)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.Label_諸費用5項目)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.TextBox_諸費用7項目名)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.TextBox_諸費用5項目名)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.Label_諸費用4項目)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.Label_諸費用8項目)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.TextBox_諸費用4項目名)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.Label_諸費用3項目)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.TextBox_諸費用8項目名)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.TextBox_諸費用3項目名)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.Label_諸費用2項目)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.TextBox_諸費用2項目名)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.Label_諸費用1項目)
        Me.GroupBox_諸費用項目名.Controls.Add(Me.TextBox_諸費用1項目名)
        Me.GroupBox_諸費用項目名.Location = New System.Drawing.Point(10, 57)
        Me.GroupBox_諸費用項目名.Name = "GroupBox_諸費用項目名"
        Me.GroupBox_諸費用項目名.Size = New System.Drawing.Size(190, 178)
        Me.GroupBox_諸費用項目名.TabIndex = 2
        Me.GroupBox_諸費用項目名.TabStop = False
        Me.GroupBox_諸費用項目名.Text = "諸費用項目名"
        '
        'Label_諸費用7項目
        '
        Me.Label_諸費用7項目.AutoSize = True
        Me.Label_諸費用7項目.Location = New System.Drawing.Point(5, 136)
        Me.Label_諸費用7項目.Name = "Label_諸費用7項目"
        Me.Label_諸費用7項目.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用7項目.TabIndex = 0
        Me.Label_諸費用7項目.Text = "諸費用7"
        '
        'TextBox_諸費用6項目名
        '
        Me.TextBox_諸費用6項目名.Location = New System.Drawing.Point(100, 113)
        Me.TextBox_諸費用6項目名.MaxLength = 10
        Me.TextBox_諸費用6項目名.Name = "TextBox_諸費用6項目名"
        Me.TextBox_諸費用6項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用6項目名.TabIndex = 6
        '
        'Label_諸費用6項目
        '
        Me.Label_諸費用6項目.AutoSize = True
        Me.Label_諸費用6項目.Location = New System.Drawing.Point(5, 116)
        Me.Label_諸費用6項目.Name = "Label_諸費用6項目"
        Me.Label_諸費用6項目.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用6項目.TabIndex = 0
        Me.Label_諸費用6項目.Text = "諸費用6"
        '
        'Label_諸費用5項目
        '
        Me.Label_諸費用5項目.AutoSize = True
        Me.Label_諸費用5項目.Location = New System.Drawing.Point(5, 96)
        Me.Label_諸費用5項目.Name = "Label_諸費用5項目"
        Me.Label_諸費用5項目.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用5項目.TabIndex = 0
        Me.Label_諸費用5項目.Text = "諸費用5"
        '
        'TextBox_諸費用7項目名
        '
        Me.TextBox_諸費用7項目名.Location = New System.Drawing.Point(100, 133)
        Me.TextBox_諸費用7項目名.MaxLength = 10
        Me.TextBox_諸費用7項目名.Name = "TextBox_諸費用7項目名"
        Me.TextBox_諸費用7項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用7項目名.TabIndex = 7
        '
        'TextBox_諸費用5項目名
        '
        Me.TextBox_諸費用5項目名.Location = New System.Drawing.Point(100, 93)
        Me.TextBox_諸費用5項目名.MaxLength = 10
        Me.TextBox_諸費用5項目名.Name = "TextBox_諸費用5項目名"
        Me.TextBox_諸費用5項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用5項目名.TabIndex = 5
        '
        'Label_諸費用4項目
        '
        Me.Label_諸費用4項目.AutoSize = True
        Me.Label_諸費用4項目.Location = New System.Drawing.Point(5, 76)
        Me.Label_諸費用4項目.Name = "Label_諸費用4項目"
        Me.Label_諸費用4項目.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用4項目.TabIndex = 0
        Me.Label_諸費用4項目.Text = "諸費用4"
        '
        'Label_諸費用8項目
        '
        Me.Label_諸費用8項目.AutoSize = True
        Me.Label_諸費用8項目.Location = New System.Drawing.Point(5, 156)
        Me.Label_諸費用8項目.Name = "Label_諸費用8項目"
        Me.Label_諸費用8項目.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用8項目.TabIndex = 0
        Me.Label_諸費用8項目.Text = "諸費用8"
        '
        'TextBox_諸費用4項目名
        '
        Me.TextBox_諸費用4項目名.Location = New System.Drawing.Point(100, 73)
        Me.TextBox_諸費用4項目名.MaxLength = 10
        Me.TextBox_諸費用4項目名.Name = "TextBox_諸費用4項目名"
        Me.TextBox_諸費用4項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用4項目名.TabIndex = 4
        '
        'Label_諸費用3項目
        '
        Me.Label_諸費用3項目.AutoSize = True
        Me.Label_諸費用3項目.Location = New System.Drawing.Point(5, 56)
        Me.Label_諸費用3項目.Name = "Label_諸費用3項目"
        Me.Label_諸費用3項目.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用3項目.TabIndex = 0
        Me.Label_諸費用3項目.Text = "諸費用3"
        '
        'TextBox_諸費用8項目名
        '
        Me.TextBox_諸費用8項目名.Location = New System.Drawing.Point(100, 153)
        Me.TextBox_諸費用8項目名.MaxLength = 10
        Me.TextBox_諸費用8項目名.Name = "TextBox_諸費用8項目名"
        Me.TextBox_諸費用8項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用8項目名.TabIndex = 8
        '
        'TextBox_諸費用3項目名
        '
        Me.TextBox_諸費用3項目名.Location = New System.Drawing.Point(100, 53)
        Me.TextBox_諸費用3項目名.MaxLength = 10
        Me.TextBox_諸費用3項目名.Name = "TextBox_諸費用3項目名"
        Me.TextBox_諸費用3項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用3項目名.TabIndex = 3
        '
        'Label_諸費用2項目
        '
        Me.Label_諸費用2項目.AutoSize = True
        Me.Label_諸費用2項目.Location = New System.Drawing.Point(5, 36)
        Me.Label_諸費用2項目.Name = "Label_諸費用2項目"
        Me.Label_諸費用2項目.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用2項目.TabIndex = 0
        Me.Label_諸費用2項目.Text = "諸費用2"
        '
        'TextBox_諸費用2項目名
        '
        Me.TextBox_諸費用2項目名.Location = New System.Drawing.Point(100, 33)
        Me.TextBox_諸費用2項目名.MaxLength = 10
        Me.TextBox_諸費用2項目名.Name = "TextBox_諸費用2項目名"
        Me.TextBox_諸費用2項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用2項目名.TabIndex = 2
        '
        'Label_諸費用1項目
        '
        Me.Label_諸費用1項目.AutoSize = True
        Me.Label_諸費用1項目.Location = New System.Drawing.Point(5, 16)
        Me.Label_諸費用1項目.Name = "Label_諸費用1項目"
        Me.Label_諸費用1項目.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用1項目.TabIndex = 0
        Me.Label_諸費用1項目.Text = "諸費用1"
        '
        'TextBox_諸費用1項目名
        '
        Me.TextBox_諸費用1項目名.Location = New System.Drawing.Point(100, 13)
        Me.TextBox_諸費用1項目名.MaxLength = 10
        Me.TextBox_諸費用1項目名.Name = "TextBox_諸費用1項目名"
        Me.TextBox_諸費用1項目名.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用1項目名.TabIndex = 1
        '
        'GroupBox_車両状況一覧
        '
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況18)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況19)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況17)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況20)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況14)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況09)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況15)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況10)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況13)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況11)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況12)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況16)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況06)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況01)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況07)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況02)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況05)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況03)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況04)
        Me.GroupBox_車両状況一覧.Controls.Add(Me.TextBox_車両状況08)
        Me.GroupBox_車両状況一覧.Location = New System.Drawing.Point(205, 10)
        Me.GroupBox_車両状況一覧.Name = "GroupBox_車両状況一覧"
        Me.GroupBox_車両状況一覧.Size = New System.Drawing.Size(190, 418)
        Me.GroupBox_車両状況一覧.TabIndex = 3
        Me.GroupBox_車両状況一覧.TabStop = False
        Me.GroupBox_車両状況一覧.Text = "車両状況一覧"
        '
        'TextBox_車両状況18
        '
        Me.TextBox_車両状況18.Location = New System.Drawing.Point(60, 353)
        Me.TextBox_車両状況18.MaxLength = 20
        Me.TextBox_車両状況18.Name = "TextBox_車両状況18"
        Me.TextBox_車両状況18.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況18.TabIndex = 18
        '
        'TextBox_車両状況19
        '
        Me.TextBox_車両状況19.Location = New System.Drawing.Point(60, 373)
        Me.TextBox_車両状況19.MaxLength = 20
        Me.TextBox_車両状況19.Name = "TextBox_車両状況19"
        Me.TextBox_車両状況19.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況19.TabIndex = 19
        '
        'TextBox_車両状況17
        '
        Me.TextBox_車両状況17.Location = New System.Drawing.Point(60, 333)
        Me.TextBox_車両状況17.MaxLength = 20
        Me.TextBox_車両状況17.Name = "TextBox_車両状況17"
        Me.TextBox_車両状況17.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況17.TabIndex = 17
        '
        'TextBox_車両状況20
        '
        Me.TextBox_車両状況20.Location = New System.Drawing.Point(60, 393)
        Me.TextBox_車両状況20.MaxLength = 20
        Me.TextBox_車両状況20.Name = "TextBox_車両状況20"
        Me.TextBox_車両状況20.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況20.TabIndex = 20
        '
        'TextBox_車両状況14
        '
        Me.TextBox_車両状況14.Location = New System.Drawing.Point(60, 273)
        Me.TextBox_車両状況14.MaxLength = 20
        Me.TextBox_車両状況14.Name = "TextBox_車両状況14"
        Me.TextBox_車両状況14.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況14.TabIndex = 14
        '
        'TextBox_車両状況09
        '
        Me.TextBox_車両状況09.Location = New System.Drawing.Point(60, 173)
        Me.TextBox_車両状況09.MaxLength = 20
        Me.TextBox_車両状況09.Name = "TextBox_車両状況09"
        Me.TextBox_車両状況09.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況09.TabIndex = 9
        '
        'TextBox_車両状況15
        '
        Me.TextBox_車両状況15.Location = New System.Drawing.Point(60, 293)
        Me.TextBox_車両状況15.MaxLength = 20
        Me.TextBox_車両状況15.Name = "TextBox_車両状況15"
        Me.TextBox_車両状況15.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況15.TabIndex = 15
        '
        'TextBox_車両状況10
        '
        Me.TextBox_車両状況10.Location = New System.Drawing.Point(60, 193)
        Me.TextBox_車両状況10.MaxLength = 20
        Me.TextBox_車両状況10.Name = "TextBox_車両状況10"
        Me.TextBox_車両状況10.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況10.TabIndex = 10
        '
        'TextBox_車両状況13
        '
        Me.TextBox_車両状況13.Location = New System.Drawing.Point(60, 253)
        Me.TextBox_車両状況13.MaxLength = 20
        Me.TextBox_車両状況13.Name = "TextBox_車両状況13"
        Me.TextBox_車両状況13.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況13.TabIndex = 13
        '
        'TextBox_車両状況11
        '
        Me.TextBox_車両状況11.Location = New System.Drawing.Point(60, 213)
        Me.TextBox_車両状況11.MaxLength = 20
        Me.TextBox_車両状況11.Name = "TextBox_車両状況11"
        Me.TextBox_車両状況11.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況11.TabIndex = 11
        '
        'TextBox_車両状況12
        '
        Me.TextBox_車両状況12.Location = New System.Drawing.Point(60, 233)
        Me.TextBox_車両状況12.MaxLength = 20
        Me.TextBox_車両状況12.Name = "TextBox_車両状況12"
        Me.TextBox_車両状況12.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況12.TabIndex = 12
        '
        'TextBox_車両状況16
        '
        Me.TextBox_車両状況16.Location = New System.Drawing.Point(60, 313)
        Me.TextBox_車両状況16.MaxLength = 20
        Me.TextBox_車両状況16.Name = "TextBox_車両状況16"
        Me.TextBox_車両状況16.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況16.TabIndex = 16
        '
        'TextBox_車両状況06
        '
        Me.TextBox_車両状況06.Location = New System.Drawing.Point(60, 113)
        Me.TextBox_車両状況06.MaxLength = 20
        Me.TextBox_車両状況06.Name = "TextBox_車両状況06"
        Me.TextBox_車両状況06.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況06.TabIndex = 6
        '
        'TextBox_車両状況01
        '
        Me.TextBox_車両状況01.Location = New System.Drawing.Point(60, 13)
        Me.TextBox_車両状況01.MaxLength = 20
        Me.TextBox_車両状況01.Name = "TextBox_車両状況01"
        Me.TextBox_車両状況01.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況01.TabIndex = 1
        '
        'TextBox_車両状況07
        '
        Me.TextBox_車両状況07.Location = New System.Drawing.Point(60, 133)
        Me.TextBox_車両状況07.MaxLength = 20
        Me.TextBox_車両状況07.Name = "TextBox_車両状況07"
        Me.TextBox_車両状況07.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況07.TabIndex = 7
        '
        'TextBox_車両状況02
        '
        Me.TextBox_車両状況02.Location = New System.Drawing.Point(60, 33)
        Me.TextBox_車両状況02.MaxLength = 20
        Me.TextBox_車両状況02.Name = "TextBox_車両状況02"
        Me.TextBox_車両状況02.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況02.TabIndex = 2
        '
        'TextBox_車両状況05
        '
        Me.TextBox_車両状況05.Location = New System.Drawing.Point(60, 93)
        Me.TextBox_車両状況05.MaxLength = 20
        Me.TextBox_車両状況05.Name = "TextBox_車両状況05"
        Me.TextBox_車両状況05.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況05.TabIndex = 5
        '
        'TextBox_車両状況03
        '
        Me.TextBox_車両状況03.Location = New System.Drawing.Point(60, 53)
        Me.TextBox_車両状況03.MaxLength = 20
        Me.TextBox_車両状況03.Name = "TextBox_車両状況03"
        Me.TextBox_車両状況03.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況03.TabIndex = 3
        '
        'TextBox_車両状況04
        '
        Me.TextBox_車両状況04.Location = New System.Drawing.Point(60, 73)
        Me.TextBox_車両状況04.MaxLength = 20
        Me.TextBox_車両状況04.Name = "TextBox_車両状況04"
        Me.TextBox_車両状況04.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況04.TabIndex = 4
        '
        'TextBox_車両状況08
        '
        Me.TextBox_車両状況08.Location = New System.Drawing.Point(60, 153)
        Me.TextBox_車両状況08.MaxLength = 20
        Me.TextBox_車両状況08.Name = "TextBox_車両状況08"
        Me.TextBox_車両状況08.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_車両状況08.TabIndex = 8
        '
        'GroupBox_顧客区分一覧
        '
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分18)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分01)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分19)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分08)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分17)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分04)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分20)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分03)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分14)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分05)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分09)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分02)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分15)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分07)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分10)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分06)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分13)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分16)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分11)
        Me.GroupBox_顧客区分一覧.Controls.Add(Me.TextBox_顧客区分12)
        Me.GroupBox_顧客区分一覧.Location = New System.Drawing.Point(400, 10)
        Me.GroupBox_顧客区分一覧.Name = "GroupBox_顧客区分一覧"
        Me.GroupBox_顧客区分一覧.Size = New System.Drawing.Size(190, 418)
        Me.GroupBox_顧客区分一覧.TabIndex = 4
        Me.GroupBox_顧客区分一覧.TabStop = False
        Me.GroupBox_顧客区分一覧.Text = "顧客区分一覧"
        '
        'TextBox_顧客区分18
        '
        Me.TextBox_顧客区分18.Location = New System.Drawing.Point(60, 352)
        Me.TextBox_顧客区分18.MaxLength = 20
        Me.TextBox_顧客区分18.Name = "TextBox_顧客区分18"
        Me.TextBox_顧客区分18.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分18.TabIndex = 18
        '
        'TextBox_顧客区分01
        '
        Me.TextBox_顧客区分01.Location = New System.Drawing.Point(60, 12)
        Me.TextBox_顧客区分01.MaxLength = 20
        Me.TextBox_顧客区分01.Name = "TextBox_顧客区分01"
        Me.TextBox_顧客区分01.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分01.TabIndex = 1
        '
        'TextBox_顧客区分19
        '
        Me.TextBox_顧客区分19.Location = New System.Drawing.Point(60, 372)
        Me.TextBox_顧客区分19.MaxLength = 20
        Me.TextBox_顧客区分19.Name = "TextBox_顧客区分19"
        Me.TextBox_顧客区分19.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分19.TabIndex = 19
        '
        'TextBox_顧客区分08
        '
        Me.TextBox_顧客区分08.Location = New System.Drawing.Point(60, 152)
        Me.TextBox_顧客区分08.MaxLength = 20
        Me.TextBox_顧客区分08.Name = "TextBox_顧客区分08"
        Me.TextBox_顧客区分08.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分08.TabIndex = 8
        '
        'TextBox_顧客区分17
        '
        Me.TextBox_顧客区分17.Location = New System.Drawing.Point(60, 332)
        Me.TextBox_顧客区分17.MaxLength = 20
        Me.TextBox_顧客区分17.Name = "TextBox_顧客区分17"
        Me.TextBox_顧客区分17.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分17.TabIndex = 17
        '
        'TextBox_顧客区分04
        '
        Me.TextBox_顧客区分04.Location = New System.Drawing.Point(60, 72)
        Me.TextBox_顧客区分04.MaxLength = 20
        Me.TextBox_顧客区分04.Name = "TextBox_顧客区分04"
        Me.TextBox_顧客区分04.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分04.TabIndex = 4
        '
        'TextBox_顧客区分20
        '
        Me.TextBox_顧客区分20.Location = New System.Drawing.Point(60, 392)
        Me.TextBox_顧客区分20.MaxLength = 20
        Me.TextBox_顧客区分20.Name = "TextBox_顧客区分20"
        Me.TextBox_顧客区分20.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分20.TabIndex = 20
        '
        'TextBox_顧客区分03
        '
        Me.TextBox_顧客区分03.Location = New System.Drawing.Point(60, 52)
        Me.TextBox_顧客区分03.MaxLength = 20
        Me.TextBox_顧客区分03.Name = "TextBox_顧客区分03"
        Me.TextBox_顧客区分03.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分03.TabIndex = 3
        '
        'TextBox_顧客区分14
        '
        Me.TextBox_顧客区分14.Location = New System.Drawing.Point(60, 272)
        Me.TextBox_顧客区分14.MaxLength = 20
        Me.TextBox_顧客区分14.Name = "TextBox_顧客区分14"
        Me.TextBox_顧客区分14.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分14.TabIndex = 14
        '
        'TextBox_顧客区分05
        '
        Me.TextBox_顧客区分05.Location = New System.Drawing.Point(60, 92)
        Me.TextBox_顧客区分05.MaxLength = 20
        Me.TextBox_顧客区分05.Name = "TextBox_顧客区分05"
        Me.TextBox_顧客区分05.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分05.TabIndex = 5
        '
        'TextBox_顧客区分09
        '
        Me.TextBox_顧客区分09.Location = New System.Drawing.Point(60, 172)
        Me.TextBox_顧客区分09.MaxLength = 20
        Me.TextBox_顧客区分09.Name = "TextBox_顧客区分09"
        Me.TextBox_顧客区分09.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分09.TabIndex = 9
        '
        'TextBox_顧客区分02
        '
        Me.TextBox_顧客区分02.Location = New System.Drawing.Point(60, 32)
        Me.TextBox_顧客区分02.MaxLength = 20
        Me.TextBox_顧客区分02.Name = "TextBox_顧客区分02"
        Me.TextBox_顧客区分02.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分02.TabIndex = 2
        '
        'TextBox_顧客区分15
        '
        Me.TextBox_顧客区分15.Location = New System.Drawing.Point(60, 292)
        Me.TextBox_顧客区分15.MaxLength = 20
        Me.TextBox_顧客区分15.Name = "TextBox_顧客区分15"
        Me.TextBox_顧客区分15.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分15.TabIndex = 15
        '
        'TextBox_顧客区分07
        '
        Me.TextBox_顧客区分07.Location = New System.Drawing.Point(60, 132)
        Me.TextBox_顧客区分07.MaxLength = 20
        Me.TextBox_顧客区分07.Name = "TextBox_顧客区分07"
        Me.TextBox_顧客区分07.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分07.TabIndex = 7
        '
        'TextBox_顧客区分10
        '
        Me.TextBox_顧客区分10.Location = New System.Drawing.Point(60, 192)
        Me.TextBox_顧客区分10.MaxLength = 20
        Me.TextBox_顧客区分10.Name = "TextBox_顧客区分10"
        Me.TextBox_顧客区分10.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分10.TabIndex = 10
        '
        'TextBox_顧客区分06
        '
        Me.TextBox_顧客区分06.Location = New System.Drawing.Point(60, 112)
        Me.TextBox_顧客区分06.MaxLength = 20
        Me.TextBox_顧客区分06.Name = "TextBox_顧客区分06"
        Me.TextBox_顧客区分06.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分06.TabIndex = 6
        '
        'TextBox_顧客区分13
        '
        Me.TextBox_顧客区分13.Location = New System.Drawing.Point(60, 252)
        Me.TextBox_顧客区分13.MaxLength = 20
        Me.TextBox_顧客区分13.Name = "TextBox_顧客区分13"
        Me.TextBox_顧客区分13.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分13.TabIndex = 13
        '
        'TextBox_顧客区分16
        '
        Me.TextBox_顧客区分16.Location = New System.Drawing.Point(60, 312)
        Me.TextBox_顧客区分16.MaxLength = 20
        Me.TextBox_顧客区分16.Name = "TextBox_顧客区分16"
        Me.TextBox_顧客区分16.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分16.TabIndex = 16
        '
        'TextBox_顧客区分11
        '
        Me.TextBox_顧客区分11.Location = New System.Drawing.Point(60, 212)
        Me.TextBox_顧客区分11.MaxLength = 20
        Me.TextBox_顧客区分11.Name = "TextBox_顧客区分11"
        Me.TextBox_顧客区分11.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分11.TabIndex = 11
        '
        'TextBox_顧客区分12
        '
        Me.TextBox_顧客区分12.Location = New System.Drawing.Point(60, 232)
        Me.TextBox_顧客区分12.MaxLength = 20
        Me.TextBox_顧客区分12.Name = "TextBox_顧客区分12"
        Me.TextBox_顧客区分12.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_顧客区分12.TabIndex = 12
        '
        'TextBox_消費税率
        '
        Me.TextBox_消費税率.Location = New System.Drawing.Point(100, 13)
        Me.TextBox_消費税率.MaxLength = 2
        Me.TextBox_消費税率.Name = "TextBox_消費税率"
        Me.TextBox_消費税率.Size = New System.Drawing.Size(25, 19)
        Me.TextBox_消費税率.TabIndex = 1
        '
        'GroupBox_消費税率
        '
        Me.GroupBox_消費税率.Controls.Add(Me.Label_パーセント)
        Me.GroupBox_消費税率.Controls.Add(Me.TextBox_消費税率)
        Me.GroupBox_消費税率.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox_消費税率.Name = "GroupBox_消費税率"
        Me.GroupBox_消費税率.Size = New System.Drawing.Size(190, 38)
        Me.GroupBox_消費税率.TabIndex = 1
        Me.GroupBox_消費税率.TabStop = False
        Me.GroupBox_消費税率.Text = "消費税率"
        '
        'Label_パーセント
        '
        Me.Label_パーセント.AutoSize = True
        Me.Label_パーセント.Location = New System.Drawing.Point(128, 15)
        Me.Label_パーセント.Name = "Label_パーセント"
        Me.Label_パーセント.Size = New System.Drawing.Size(52, 12)
        Me.Label_パーセント.TabIndex = 0
        Me.Label_パーセント.Text = "パーセント"
        '
        'Label_説明
        '
        Me.Label_説明.Location = New System.Drawing.Point(8, 251)
        Me.Label_説明.Name = "Label_説明"
        Me.Label_説明.Size = New System.Drawing.Size(190, 100)
        Me.Label_説明.TabIndex = 0
        Me.Label_説明.Text = "※ 【諸費用1～8】に設定した項目名は新規車両データを作成する際の初期値として設定され" & _
            "ます。この項目名はいつでも、各車両の詳細画面で変更することもできます。"
        '
        'GroupBox_修理状況一覧
        '
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況18)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況01)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況19)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況08)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況17)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況04)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況20)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況03)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況14)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況05)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況09)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況02)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況15)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況07)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況10)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況06)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況13)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況16)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況11)
        Me.GroupBox_修理状況一覧.Controls.Add(Me.TextBox_修理状況12)
        Me.GroupBox_修理状況一覧.Location = New System.Drawing.Point(595, 10)
        Me.GroupBox_修理状況一覧.Name = "GroupBox_修理状況一覧"
        Me.GroupBox_修理状況一覧.Size = New System.Drawing.Size(190, 418)
        Me.GroupBox_修理状況一覧.TabIndex = 5
        Me.GroupBox_修理状況一覧.TabStop = False
        Me.GroupBox_修理状況一覧.Text = "修理状況一覧"
        '
        'TextBox_修理状況18
        '
        Me.TextBox_修理状況18.Location = New System.Drawing.Point(60, 352)
        Me.TextBox_修理状況18.MaxLength = 20
        Me.TextBox_修理状況18.Name = "TextBox_修理状況18"
        Me.TextBox_修理状況18.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況18.TabIndex = 18
        '
        'TextBox_修理状況01
        '
        Me.TextBox_修理状況01.Location = New System.Drawing.Point(60, 12)
        Me.TextBox_修理状況01.MaxLength = 20
        Me.TextBox_修理状況01.Name = "TextBox_修理状況01"
        Me.TextBox_修理状況01.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況01.TabIndex = 1
        '
        'TextBox_修理状況19
        '
        Me.TextBox_修理状況19.Location = New System.Drawing.Point(60, 372)
        Me.TextBox_修理状況19.MaxLength = 20
        Me.TextBox_修理状況19.Name = "TextBox_修理状況19"
        Me.TextBox_修理状況19.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況19.TabIndex = 19
        '
        'TextBox_修理状況08
        '
        Me.TextBox_修理状況08.Location = New System.Drawing.Point(60, 152)
        Me.TextBox_修理状況08.MaxLength = 20
        Me.TextBox_修理状況08.Name = "TextBox_修理状況08"
        Me.TextBox_修理状況08.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況08.TabIndex = 8
        '
        'TextBox_修理状況17
        '
        Me.TextBox_修理状況17.Location = New System.Drawing.Point(60, 332)
        Me.TextBox_修理状況17.MaxLength = 20
        Me.TextBox_修理状況17.Name = "TextBox_修理状況17"
        Me.TextBox_修理状況17.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況17.TabIndex = 17
        '
        'TextBox_修理状況04
        '
        Me.TextBox_修理状況04.Location = New System.Drawing.Point(60, 72)
        Me.TextBox_修理状況04.MaxLength = 20
        Me.TextBox_修理状況04.Name = "TextBox_修理状況04"
        Me.TextBox_修理状況04.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況04.TabIndex = 4
        '
        'TextBox_修理状況20
        '
        Me.TextBox_修理状況20.Location = New System.Drawing.Point(60, 392)
        Me.TextBox_修理状況20.MaxLength = 20
        Me.TextBox_修理状況20.Name = "TextBox_修理状況20"
        Me.TextBox_修理状況20.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況20.TabIndex = 20
        '
        'TextBox_修理状況03
        '
        Me.TextBox_修理状況03.Location = New System.Drawing.Point(60, 52)
        Me.TextBox_修理状況03.MaxLength = 20
        Me.TextBox_修理状況03.Name = "TextBox_修理状況03"
        Me.TextBox_修理状況03.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況03.TabIndex = 3
        '
        'TextBox_修理状況14
        '
        Me.TextBox_修理状況14.Location = New System.Drawing.Point(60, 272)
        Me.TextBox_修理状況14.MaxLength = 20
        Me.TextBox_修理状況14.Name = "TextBox_修理状況14"
        Me.TextBox_修理状況14.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況14.TabIndex = 14
        '
        'TextBox_修理状況05
        '
        Me.TextBox_修理状況05.Location = New System.Drawing.Point(60, 92)
        Me.TextBox_修理状況05.MaxLength = 20
        Me.TextBox_修理状況05.Name = "TextBox_修理状況05"
        Me.TextBox_修理状況05.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況05.TabIndex = 5
        '
        'TextBox_修理状況09
        '
        Me.TextBox_修理状況09.Location = New System.Drawing.Point(60, 172)
        Me.TextBox_修理状況09.MaxLength = 20
        Me.TextBox_修理状況09.Name = "TextBox_修理状況09"
        Me.TextBox_修理状況09.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況09.TabIndex = 9
        '
        'TextBox_修理状況02
        '
        Me.TextBox_修理状況02.Location = New System.Drawing.Point(60, 32)
        Me.TextBox_修理状況02.MaxLength = 20
        Me.TextBox_修理状況02.Name = "TextBox_修理状況02"
        Me.TextBox_修理状況02.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況02.TabIndex = 2
        '
        'TextBox_修理状況15
        '
        Me.TextBox_修理状況15.Location = New System.Drawing.Point(60, 292)
        Me.TextBox_修理状況15.MaxLength = 20
        Me.TextBox_修理状況15.Name = "TextBox_修理状況15"
        Me.TextBox_修理状況15.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況15.TabIndex = 15
        '
        'TextBox_修理状況07
        '
        Me.TextBox_修理状況07.Location = New System.Drawing.Point(60, 132)
        Me.TextBox_修理状況07.MaxLength = 20
        Me.TextBox_修理状況07.Name = "TextBox_修理状況07"
        Me.TextBox_修理状況07.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況07.TabIndex = 7
        '
        'TextBox_修理状況10
        '
        Me.TextBox_修理状況10.Location = New System.Drawing.Point(60, 192)
        Me.TextBox_修理状況10.MaxLength = 20
        Me.TextBox_修理状況10.Name = "TextBox_修理状況10"
        Me.TextBox_修理状況10.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況10.TabIndex = 10
        '
        'TextBox_修理状況06
        '
        Me.TextBox_修理状況06.Location = New System.Drawing.Point(60, 112)
        Me.TextBox_修理状況06.MaxLength = 20
        Me.TextBox_修理状況06.Name = "TextBox_修理状況06"
        Me.TextBox_修理状況06.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況06.TabIndex = 6
        '
        'TextBox_修理状況13
        '
        Me.TextBox_修理状況13.Location = New System.Drawing.Point(60, 252)
        Me.TextBox_修理状況13.MaxLength = 20
        Me.TextBox_修理状況13.Name = "TextBox_修理状況13"
        Me.TextBox_修理状況13.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況13.TabIndex = 13
        '
        'TextBox_修理状況16
        '
        Me.TextBox_修理状況16.Location = New System.Drawing.Point(60, 312)
        Me.TextBox_修理状況16.MaxLength = 20
        Me.TextBox_修理状況16.Name = "TextBox_修理状況16"
        Me.TextBox_修理状況16.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況16.TabIndex = 16
        '
        'TextBox_修理状況11
        '
        Me.TextBox_修理状況11.Location = New System.Drawing.Point(60, 212)
        Me.TextBox_修理状況11.MaxLength = 20
        Me.TextBox_修理状況11.Name = "TextBox_修理状況11"
        Me.TextBox_修理状況11.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況11.TabIndex = 11
        '
        'TextBox_修理状況12
        '
        Me.TextBox_修理状況12.Location = New System.Drawing.Point(60, 232)
        Me.TextBox_修理状況12.MaxLength = 20
        Me.TextBox_修理状況12.Name = "TextBox_修理状況12"
        Me.TextBox_修理状況12.Size = New System.Drawing.Size(120, 19)
        Me.TextBox_修理状況12.TabIndex = 12
        '
        'GroupBox_HTML出力
        '
        Me.GroupBox_HTML出力.Controls.Add(Me.CheckBox_HTML出力)
        Me.GroupBox_HTML出力.Location = New System.Drawing.Point(10, 390)
        Me.GroupBox_HTML出力.Name = "GroupBox_HTML出力"
        Me.GroupBox_HTML出力.Size = New System.Drawing.Size(190, 38)
        Me.GroupBox_HTML出力.TabIndex = 6
        Me.GroupBox_HTML出力.TabStop = False
        Me.GroupBox_HTML出力.Text = "HTML出力"
        '
        'CheckBox_HTML出力
        '
        Me.CheckBox_HTML出力.AutoSize = True
        Me.CheckBox_HTML出力.Location = New System.Drawing.Point(7, 16)
        Me.CheckBox_HTML出力.Name = "CheckBox_HTML出力"
        Me.CheckBox_HTML出力.Size = New System.Drawing.Size(154, 16)
        Me.CheckBox_HTML出力.TabIndex = 1
        Me.CheckBox_HTML出力.Text = "各種ファイルをHTMLに出力"
        Me.CheckBox_HTML出力.UseVisualStyleBackColor = True
        '
        'Form_Config_Basic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 475)
        Me.Controls.Add(Me.GroupBox_HTML出力)
        Me.Controls.Add(Me.GroupBox_修理状況一覧)
        Me.Controls.Add(Me.Label_説明)
        Me.Controls.Add(Me.GroupBox_消費税率)
        Me.Controls.Add(Me.Button_Recover)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_Save)
        Me.Controls.Add(Me.GroupBox_顧客区分一覧)
        Me.Controls.Add(Me.GroupBox_車両状況一覧)
        Me.Controls.Add(Me.GroupBox_諸費用項目名)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Config_Basic"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "基本設定"
        Me.GroupBox_諸費用項目名.ResumeLayout(False)
        Me.GroupBox_諸費用項目名.PerformLayout()
        Me.GroupBox_車両状況一覧.ResumeLayout(False)
        Me.GroupBox_車両状況一覧.PerformLayout()
        Me.GroupBox_顧客区分一覧.ResumeLayout(False)
        Me.GroupBox_顧客区分一覧.PerformLayout()
        Me.GroupBox_消費税率.ResumeLayout(False)
        Me.GroupBox_消費税率.PerformLayout()
        Me.GroupBox_修理状況一覧.ResumeLayout(False)
        Me.GroupBox_修理状況一覧.PerformLayout()
        Me.GroupBox_HTML出力.ResumeLayout(False)
        Me.GroupBox_HTML出力.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Recover As System.Windows.Forms.Button
    Friend WithEvents GroupBox_諸費用項目名 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_車両状況一覧 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox_顧客区分一覧 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_諸費用7項目 As System.Windows.Forms.Label
    Friend WithEvents TextBox_諸費用7項目名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用8項目 As System.Windows.Forms.Label
    Friend WithEvents TextBox_諸費用8項目名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用4項目 As System.Windows.Forms.Label
    Friend WithEvents TextBox_諸費用4項目名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用3項目 As System.Windows.Forms.Label
    Friend WithEvents TextBox_諸費用3項目名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用2項目 As System.Windows.Forms.Label
    Friend WithEvents TextBox_諸費用2項目名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用1項目 As System.Windows.Forms.Label
    Friend WithEvents TextBox_諸費用1項目名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用5項目 As System.Windows.Forms.Label
    Friend WithEvents TextBox_諸費用5項目名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用6項目名 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用6項目 As System.Windows.Forms.Label
    Friend WithEvents TextBox_消費税率 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_消費税率 As System.Windows.Forms.GroupBox
    Friend WithEvents Label_パーセント As System.Windows.Forms.Label
    Friend WithEvents Label_説明 As System.Windows.Forms.Label
    Friend WithEvents TextBox_車両状況18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況09 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況06 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況01 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況07 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況05 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況03 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況04 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車両状況08 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分01 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分08 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分04 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分03 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分05 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分09 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分07 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分06 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_顧客区分12 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_修理状況一覧 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_修理状況18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況01 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況08 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況04 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況03 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況05 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況09 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況02 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況07 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況06 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_修理状況12 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox_HTML出力 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_HTML出力 As System.Windows.Forms.CheckBox
End Class
