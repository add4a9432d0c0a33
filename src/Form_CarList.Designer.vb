<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_CarList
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_CarList))
        Me.DataGridView_CarList = New System.Windows.Forms.DataGridView()
        Me.Button_更新 = New System.Windows.Forms.Button()
        Me.Button_車名検索 = New System.Windows.Forms.Button()
        Me.ComboBox_状況 = New System.Windows.Forms.ComboBox()
        Me.TextBox_Search = New System.Windows.Forms.TextBox()
        Me.Button_売先検索 = New System.Windows.Forms.Button()
        Me.Button_型式検索 = New System.Windows.Forms.Button()
        Me.Button_仕入先検索 = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.TextBox_From = New System.Windows.Forms.TextBox()
        Me.TextBox_Till = New System.Windows.Forms.TextBox()
        Me.Button_仕入日指定 = New System.Windows.Forms.Button()
        Me.Button_売上日指定 = New System.Windows.Forms.Button()
        Me.Label_Bettoween = New System.Windows.Forms.Label()
        Me.Button_レポート = New System.Windows.Forms.Button()
        Me.Button_古物台帳 = New System.Windows.Forms.Button()
        Me.Label_期間指定 = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.TextBox_Mesage = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView_CarList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView_CarList
        '
        Me.DataGridView_CarList.AllowUserToAddRows = False
        Me.DataGridView_CarList.AllowUserToDeleteRows = False
        Me.DataGridView_CarList.AllowUserToResizeRows = False
        Me.DataGridView_CarList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_CarList.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView_CarList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_CarList.ColumnHeadersHeight = 22
        Me.DataGridView_CarList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_CarList.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_CarList.Location = New System.Drawing.Point(0, 57)
        Me.DataGridView_CarList.MultiSelect = False
        Me.DataGridView_CarList.Name = "DataGridView_CarList"
        Me.DataGridView_CarList.ReadOnly = True
        Me.DataGridView_CarList.RowHeadersWidth = 20
        Me.DataGridView_CarList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView_CarList.RowTemplate.Height = 22
        Me.DataGridView_CarList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_CarList.Size = New System.Drawing.Size(792, 465)
        Me.DataGridView_CarList.StandardTab = True
        Me.DataGridView_CarList.TabIndex = 15
        '
        'Button_更新
        '
        Me.Button_更新.Location = New System.Drawing.Point(0, 3)
        Me.Button_更新.Name = "Button_更新"
        Me.Button_更新.Size = New System.Drawing.Size(38, 23)
        Me.Button_更新.TabIndex = 1
        Me.Button_更新.Text = "全件"
        Me.Button_更新.UseVisualStyleBackColor = True
        '
        'Button_車名検索
        '
        Me.Button_車名検索.Location = New System.Drawing.Point(380, 3)
        Me.Button_車名検索.Name = "Button_車名検索"
        Me.Button_車名検索.Size = New System.Drawing.Size(70, 23)
        Me.Button_車名検索.TabIndex = 6
        Me.Button_車名検索.Text = "車名検索"
        Me.Button_車名検索.UseVisualStyleBackColor = True
        '
        'ComboBox_状況
        '
        Me.ComboBox_状況.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_状況.FormattingEnabled = True
        Me.ComboBox_状況.Location = New System.Drawing.Point(40, 5)
        Me.ComboBox_状況.Name = "ComboBox_状況"
        Me.ComboBox_状況.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox_状況.TabIndex = 2
        '
        'TextBox_Search
        '
        Me.TextBox_Search.Location = New System.Drawing.Point(170, 5)
        Me.TextBox_Search.MaxLength = 50
        Me.TextBox_Search.Name = "TextBox_Search"
        Me.TextBox_Search.Size = New System.Drawing.Size(200, 19)
        Me.TextBox_Search.TabIndex = 3
        '
        'Button_売先検索
        '
        Me.Button_売先検索.Location = New System.Drawing.Point(530, 3)
        Me.Button_売先検索.Name = "Button_売先検索"
        Me.Button_売先検索.Size = New System.Drawing.Size(70, 23)
        Me.Button_売先検索.TabIndex = 8
        Me.Button_売先検索.Text = "売先検索"
        Me.Button_売先検索.UseVisualStyleBackColor = True
        '
        'Button_型式検索
        '
        Me.Button_型式検索.Location = New System.Drawing.Point(455, 3)
        Me.Button_型式検索.Name = "Button_型式検索"
        Me.Button_型式検索.Size = New System.Drawing.Size(70, 23)
        Me.Button_型式検索.TabIndex = 7
        Me.Button_型式検索.Text = "型式検索"
        Me.Button_型式検索.UseVisualStyleBackColor = True
        '
        'Button_仕入先検索
        '
        Me.Button_仕入先検索.Location = New System.Drawing.Point(605, 3)
        Me.Button_仕入先検索.Name = "Button_仕入先検索"
        Me.Button_仕入先検索.Size = New System.Drawing.Size(70, 23)
        Me.Button_仕入先検索.TabIndex = 9
        Me.Button_仕入先検索.Text = "仕入検索"
        Me.Button_仕入先検索.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.Location = New System.Drawing.Point(720, 3)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(70, 23)
        Me.Button_Cancel.TabIndex = 14
        Me.Button_Cancel.Text = "閉じる"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'TextBox_From
        '
        Me.TextBox_From.Location = New System.Drawing.Point(170, 32)
        Me.TextBox_From.MaxLength = 10
        Me.TextBox_From.Name = "TextBox_From"
        Me.TextBox_From.Size = New System.Drawing.Size(90, 19)
        Me.TextBox_From.TabIndex = 4
        '
        'TextBox_Till
        '
        Me.TextBox_Till.Location = New System.Drawing.Point(280, 32)
        Me.TextBox_Till.MaxLength = 10
        Me.TextBox_Till.Name = "TextBox_Till"
        Me.TextBox_Till.Size = New System.Drawing.Size(90, 19)
        Me.TextBox_Till.TabIndex = 5
        '
        'Button_仕入日指定
        '
        Me.Button_仕入日指定.Location = New System.Drawing.Point(380, 30)
        Me.Button_仕入日指定.Name = "Button_仕入日指定"
        Me.Button_仕入日指定.Size = New System.Drawing.Size(70, 23)
        Me.Button_仕入日指定.TabIndex = 10
        Me.Button_仕入日指定.Text = "仕入日"
        Me.Button_仕入日指定.UseVisualStyleBackColor = True
        '
        'Button_売上日指定
        '
        Me.Button_売上日指定.Location = New System.Drawing.Point(455, 30)
        Me.Button_売上日指定.Name = "Button_売上日指定"
        Me.Button_売上日指定.Size = New System.Drawing.Size(70, 23)
        Me.Button_売上日指定.TabIndex = 11
        Me.Button_売上日指定.Text = "売上日"
        Me.Button_売上日指定.UseVisualStyleBackColor = True
        '
        'Label_Bettoween
        '
        Me.Label_Bettoween.AutoSize = True
        Me.Label_Bettoween.Location = New System.Drawing.Point(262, 36)
        Me.Label_Bettoween.Name = "Label_Bettoween"
        Me.Label_Bettoween.Size = New System.Drawing.Size(17, 12)
        Me.Label_Bettoween.TabIndex = 0
        Me.Label_Bettoween.Text = "～"
        '
        'Button_レポート
        '
        Me.Button_レポート.Location = New System.Drawing.Point(530, 30)
        Me.Button_レポート.Name = "Button_レポート"
        Me.Button_レポート.Size = New System.Drawing.Size(70, 23)
        Me.Button_レポート.TabIndex = 12
        Me.Button_レポート.Text = "レポート"
        Me.Button_レポート.UseVisualStyleBackColor = True
        '
        'Button_古物台帳
        '
        Me.Button_古物台帳.Location = New System.Drawing.Point(605, 30)
        Me.Button_古物台帳.Name = "Button_古物台帳"
        Me.Button_古物台帳.Size = New System.Drawing.Size(70, 23)
        Me.Button_古物台帳.TabIndex = 13
        Me.Button_古物台帳.Text = "古物台帳"
        Me.Button_古物台帳.UseVisualStyleBackColor = True
        '
        'Label_期間指定
        '
        Me.Label_期間指定.AutoSize = True
        Me.Label_期間指定.Location = New System.Drawing.Point(105, 35)
        Me.Label_期間指定.Name = "Label_期間指定"
        Me.Label_期間指定.Size = New System.Drawing.Size(59, 12)
        Me.Label_期間指定.TabIndex = 0
        Me.Label_期間指定.Text = "期間指定："
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(360, 526)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(410, 15)
        Me.ProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar.TabIndex = 0
        Me.ProgressBar.Tag = ""
        Me.ProgressBar.Visible = False
        '
        'TextBox_Mesage
        '
        Me.TextBox_Mesage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox_Mesage.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox_Mesage.Location = New System.Drawing.Point(3, 524)
        Me.TextBox_Mesage.Name = "TextBox_Mesage"
        Me.TextBox_Mesage.Size = New System.Drawing.Size(350, 19)
        Me.TextBox_Mesage.TabIndex = 0
        Me.TextBox_Mesage.TabStop = False
        Me.TextBox_Mesage.Text = "ここにメッセージが表示されます。"
        '
        'Form_CarList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 543)
        Me.Controls.Add(Me.TextBox_Mesage)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.Label_期間指定)
        Me.Controls.Add(Me.Button_古物台帳)
        Me.Controls.Add(Me.Button_レポート)
        Me.Controls.Add(Me.Label_Bettoween)
        Me.Controls.Add(Me.Button_売上日指定)
        Me.Controls.Add(Me.Button_仕入日指定)
        Me.Controls.Add(Me.TextBox_Till)
        Me.Controls.Add(Me.TextBox_From)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_仕入先検索)
        Me.Controls.Add(Me.Button_型式検索)
        Me.Controls.Add(Me.Button_売先検索)
        Me.Controls.Add(Me.TextBox_Search)
        Me.Controls.Add(Me.ComboBox_状況)
        Me.Controls.Add(Me.Button_車名検索)
        Me.Controls.Add(Me.Button_更新)
        Me.Controls.Add(Me.DataGridView_CarList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_CarList"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "車両リスト"
        CType(Me.DataGridView_CarList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView_CarList As System.Windows.Forms.DataGridView
    Friend WithEvents Button_更新 As System.Windows.Forms.Button
    Friend WithEvents Button_車名検索 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_状況 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Search As System.Windows.Forms.TextBox
    Friend WithEvents Button_売先検索 As System.Windows.Forms.Button
    Friend WithEvents Button_型式検索 As System.Windows.Forms.Button
    Friend WithEvents Button_仕入先検索 As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents TextBox_From As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Till As System.Windows.Forms.TextBox
    Friend WithEvents Button_仕入日指定 As System.Windows.Forms.Button
    Friend WithEvents Button_売上日指定 As System.Windows.Forms.Button
    Friend WithEvents Label_Bettoween As System.Windows.Forms.Label
    Friend WithEvents Button_レポート As System.Windows.Forms.Button
    Friend WithEvents Button_古物台帳 As System.Windows.Forms.Button
    Friend WithEvents Label_期間指定 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents TextBox_Mesage As System.Windows.Forms.TextBox
End Class
