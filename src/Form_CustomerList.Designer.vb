<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_CustomerList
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_CustomerList))
        Me.DataGridView_CustomerList = New System.Windows.Forms.DataGridView
        Me.Button_更新 = New System.Windows.Forms.Button
        Me.Button_名称検索 = New System.Windows.Forms.Button
        Me.ComboBox_区分 = New System.Windows.Forms.ComboBox
        Me.TextBox_Search = New System.Windows.Forms.TextBox
        Me.Button_住所検索 = New System.Windows.Forms.Button
        Me.Button_Cancel = New System.Windows.Forms.Button
        Me.Button_宛名リスト = New System.Windows.Forms.Button
        Me.TextBox_Mesage = New System.Windows.Forms.TextBox
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        CType(Me.DataGridView_CustomerList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView_CustomerList
        '
        Me.DataGridView_CustomerList.AllowUserToAddRows = False
        Me.DataGridView_CustomerList.AllowUserToDeleteRows = False
        Me.DataGridView_CustomerList.AllowUserToResizeRows = False
        Me.DataGridView_CustomerList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView_CustomerList.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView_CustomerList.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.DataGridView_CustomerList.ColumnHeadersHeight = 22
        Me.DataGridView_CustomerList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_CustomerList.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView_CustomerList.Location = New System.Drawing.Point(0, 30)
        Me.DataGridView_CustomerList.MultiSelect = False
        Me.DataGridView_CustomerList.Name = "DataGridView_CustomerList"
        Me.DataGridView_CustomerList.ReadOnly = True
        Me.DataGridView_CustomerList.RowHeadersWidth = 20
        Me.DataGridView_CustomerList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView_CustomerList.RowTemplate.Height = 22
        Me.DataGridView_CustomerList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_CustomerList.Size = New System.Drawing.Size(792, 492)
        Me.DataGridView_CustomerList.StandardTab = True
        Me.DataGridView_CustomerList.TabIndex = 9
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
        'Button_名称検索
        '
        Me.Button_名称検索.Location = New System.Drawing.Point(380, 3)
        Me.Button_名称検索.Name = "Button_名称検索"
        Me.Button_名称検索.Size = New System.Drawing.Size(70, 23)
        Me.Button_名称検索.TabIndex = 4
        Me.Button_名称検索.Text = "名称検索"
        Me.Button_名称検索.UseVisualStyleBackColor = True
        '
        'ComboBox_区分
        '
        Me.ComboBox_区分.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_区分.FormattingEnabled = True
        Me.ComboBox_区分.Location = New System.Drawing.Point(40, 5)
        Me.ComboBox_区分.Name = "ComboBox_区分"
        Me.ComboBox_区分.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox_区分.TabIndex = 2
        '
        'TextBox_Search
        '
        Me.TextBox_Search.Location = New System.Drawing.Point(170, 5)
        Me.TextBox_Search.MaxLength = 50
        Me.TextBox_Search.Name = "TextBox_Search"
        Me.TextBox_Search.Size = New System.Drawing.Size(200, 19)
        Me.TextBox_Search.TabIndex = 3
        '
        'Button_住所検索
        '
        Me.Button_住所検索.Location = New System.Drawing.Point(455, 3)
        Me.Button_住所検索.Name = "Button_住所検索"
        Me.Button_住所検索.Size = New System.Drawing.Size(70, 23)
        Me.Button_住所検索.TabIndex = 5
        Me.Button_住所検索.Text = "住所検索"
        Me.Button_住所検索.UseVisualStyleBackColor = True
        '
        'Button_Cancel
        '
        Me.Button_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Cancel.Location = New System.Drawing.Point(720, 3)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(70, 23)
        Me.Button_Cancel.TabIndex = 8
        Me.Button_Cancel.Text = "閉じる"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_宛名リスト
        '
        Me.Button_宛名リスト.Location = New System.Drawing.Point(530, 3)
        Me.Button_宛名リスト.Name = "Button_宛名リスト"
        Me.Button_宛名リスト.Size = New System.Drawing.Size(70, 23)
        Me.Button_宛名リスト.TabIndex = 7
        Me.Button_宛名リスト.Text = "宛名リスト"
        Me.Button_宛名リスト.UseVisualStyleBackColor = True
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
        'Form_CustomerList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(792, 543)
        Me.Controls.Add(Me.TextBox_Mesage)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.Button_宛名リスト)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_住所検索)
        Me.Controls.Add(Me.TextBox_Search)
        Me.Controls.Add(Me.ComboBox_区分)
        Me.Controls.Add(Me.Button_名称検索)
        Me.Controls.Add(Me.Button_更新)
        Me.Controls.Add(Me.DataGridView_CustomerList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form_CustomerList"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "顧客リスト"
        CType(Me.DataGridView_CustomerList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView_CustomerList As System.Windows.Forms.DataGridView
    Friend WithEvents Button_更新 As System.Windows.Forms.Button
    Friend WithEvents Button_名称検索 As System.Windows.Forms.Button
    Friend WithEvents ComboBox_区分 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_Search As System.Windows.Forms.TextBox
    Friend WithEvents Button_住所検索 As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_宛名リスト As System.Windows.Forms.Button
    Friend WithEvents TextBox_Mesage As System.Windows.Forms.TextBox
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
End Class
