<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Set_OtherCost
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Set_OtherCost))
        Me.ComboBox_Category = New System.Windows.Forms.ComboBox()
        Me.Button_Set = New System.Windows.Forms.Button()
        Me.TextBox_諸費用7 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用5 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用4 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用3 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用2 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用1 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用8 = New System.Windows.Forms.TextBox()
        Me.Label_諸費用5 = New System.Windows.Forms.Label()
        Me.Label_諸費用4 = New System.Windows.Forms.Label()
        Me.Label_諸費用3 = New System.Windows.Forms.Label()
        Me.Label_諸費用1 = New System.Windows.Forms.Label()
        Me.Label_諸費用2 = New System.Windows.Forms.Label()
        Me.Label_諸費用7 = New System.Windows.Forms.Label()
        Me.Label_諸費用8 = New System.Windows.Forms.Label()
        Me.Label_ナンバー代 = New System.Windows.Forms.Label()
        Me.Label_検査登録代 = New System.Windows.Forms.Label()
        Me.Label_車庫証紙代 = New System.Windows.Forms.Label()
        Me.TextBox_ナンバー代 = New System.Windows.Forms.TextBox()
        Me.TextBox_車庫証紙代 = New System.Windows.Forms.TextBox()
        Me.TextBox_検査登録代 = New System.Windows.Forms.TextBox()
        Me.TextBox_諸費用6 = New System.Windows.Forms.TextBox()
        Me.Label_諸費用6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ComboBox_Category
        '
        Me.ComboBox_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Category.FormattingEnabled = True
        Me.ComboBox_Category.Location = New System.Drawing.Point(10, 10)
        Me.ComboBox_Category.Name = "ComboBox_Category"
        Me.ComboBox_Category.Size = New System.Drawing.Size(170, 20)
        Me.ComboBox_Category.TabIndex = 1
        '
        'Button_Set
        '
        Me.Button_Set.Location = New System.Drawing.Point(300, 160)
        Me.Button_Set.Name = "Button_Set"
        Me.Button_Set.Size = New System.Drawing.Size(80, 23)
        Me.Button_Set.TabIndex = 2
        Me.Button_Set.Text = "セット"
        Me.Button_Set.UseVisualStyleBackColor = True
        '
        'TextBox_諸費用7
        '
        Me.TextBox_諸費用7.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_諸費用7.Location = New System.Drawing.Point(100, 165)
        Me.TextBox_諸費用7.Name = "TextBox_諸費用7"
        Me.TextBox_諸費用7.ReadOnly = True
        Me.TextBox_諸費用7.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用7.TabIndex = 0
        Me.TextBox_諸費用7.TabStop = False
        Me.TextBox_諸費用7.Text = "0"
        Me.TextBox_諸費用7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用5
        '
        Me.TextBox_諸費用5.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_諸費用5.Location = New System.Drawing.Point(100, 125)
        Me.TextBox_諸費用5.Name = "TextBox_諸費用5"
        Me.TextBox_諸費用5.ReadOnly = True
        Me.TextBox_諸費用5.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用5.TabIndex = 0
        Me.TextBox_諸費用5.TabStop = False
        Me.TextBox_諸費用5.Text = "0"
        Me.TextBox_諸費用5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用4
        '
        Me.TextBox_諸費用4.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_諸費用4.Location = New System.Drawing.Point(100, 105)
        Me.TextBox_諸費用4.Name = "TextBox_諸費用4"
        Me.TextBox_諸費用4.ReadOnly = True
        Me.TextBox_諸費用4.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用4.TabIndex = 0
        Me.TextBox_諸費用4.TabStop = False
        Me.TextBox_諸費用4.Text = "0"
        Me.TextBox_諸費用4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用3
        '
        Me.TextBox_諸費用3.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_諸費用3.Location = New System.Drawing.Point(100, 85)
        Me.TextBox_諸費用3.Name = "TextBox_諸費用3"
        Me.TextBox_諸費用3.ReadOnly = True
        Me.TextBox_諸費用3.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用3.TabIndex = 0
        Me.TextBox_諸費用3.TabStop = False
        Me.TextBox_諸費用3.Text = "0"
        Me.TextBox_諸費用3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用2
        '
        Me.TextBox_諸費用2.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_諸費用2.Location = New System.Drawing.Point(100, 65)
        Me.TextBox_諸費用2.Name = "TextBox_諸費用2"
        Me.TextBox_諸費用2.ReadOnly = True
        Me.TextBox_諸費用2.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用2.TabIndex = 0
        Me.TextBox_諸費用2.TabStop = False
        Me.TextBox_諸費用2.Text = "0"
        Me.TextBox_諸費用2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用1
        '
        Me.TextBox_諸費用1.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_諸費用1.Location = New System.Drawing.Point(100, 45)
        Me.TextBox_諸費用1.Name = "TextBox_諸費用1"
        Me.TextBox_諸費用1.ReadOnly = True
        Me.TextBox_諸費用1.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用1.TabIndex = 0
        Me.TextBox_諸費用1.TabStop = False
        Me.TextBox_諸費用1.Text = "0"
        Me.TextBox_諸費用1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用8
        '
        Me.TextBox_諸費用8.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_諸費用8.Location = New System.Drawing.Point(100, 185)
        Me.TextBox_諸費用8.Name = "TextBox_諸費用8"
        Me.TextBox_諸費用8.ReadOnly = True
        Me.TextBox_諸費用8.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用8.TabIndex = 0
        Me.TextBox_諸費用8.TabStop = False
        Me.TextBox_諸費用8.Text = "0"
        Me.TextBox_諸費用8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_諸費用5
        '
        Me.Label_諸費用5.AutoSize = True
        Me.Label_諸費用5.Location = New System.Drawing.Point(10, 128)
        Me.Label_諸費用5.MaximumSize = New System.Drawing.Size(90, 12)
        Me.Label_諸費用5.Name = "Label_諸費用5"
        Me.Label_諸費用5.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用5.TabIndex = 0
        Me.Label_諸費用5.Text = "諸費用5"
        '
        'Label_諸費用4
        '
        Me.Label_諸費用4.AutoSize = True
        Me.Label_諸費用4.Location = New System.Drawing.Point(10, 108)
        Me.Label_諸費用4.MaximumSize = New System.Drawing.Size(90, 12)
        Me.Label_諸費用4.Name = "Label_諸費用4"
        Me.Label_諸費用4.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用4.TabIndex = 0
        Me.Label_諸費用4.Text = "諸費用4"
        '
        'Label_諸費用3
        '
        Me.Label_諸費用3.AutoSize = True
        Me.Label_諸費用3.Location = New System.Drawing.Point(10, 88)
        Me.Label_諸費用3.MaximumSize = New System.Drawing.Size(90, 12)
        Me.Label_諸費用3.Name = "Label_諸費用3"
        Me.Label_諸費用3.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用3.TabIndex = 0
        Me.Label_諸費用3.Text = "諸費用3"
        '
        'Label_諸費用1
        '
        Me.Label_諸費用1.AutoSize = True
        Me.Label_諸費用1.Location = New System.Drawing.Point(10, 48)
        Me.Label_諸費用1.MaximumSize = New System.Drawing.Size(90, 12)
        Me.Label_諸費用1.Name = "Label_諸費用1"
        Me.Label_諸費用1.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用1.TabIndex = 0
        Me.Label_諸費用1.Text = "諸費用1"
        '
        'Label_諸費用2
        '
        Me.Label_諸費用2.AutoSize = True
        Me.Label_諸費用2.Location = New System.Drawing.Point(10, 68)
        Me.Label_諸費用2.MaximumSize = New System.Drawing.Size(90, 12)
        Me.Label_諸費用2.Name = "Label_諸費用2"
        Me.Label_諸費用2.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用2.TabIndex = 0
        Me.Label_諸費用2.Text = "諸費用2"
        '
        'Label_諸費用7
        '
        Me.Label_諸費用7.AutoSize = True
        Me.Label_諸費用7.Location = New System.Drawing.Point(10, 168)
        Me.Label_諸費用7.MaximumSize = New System.Drawing.Size(90, 12)
        Me.Label_諸費用7.Name = "Label_諸費用7"
        Me.Label_諸費用7.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用7.TabIndex = 0
        Me.Label_諸費用7.Text = "諸費用7"
        '
        'Label_諸費用8
        '
        Me.Label_諸費用8.AutoSize = True
        Me.Label_諸費用8.Location = New System.Drawing.Point(10, 188)
        Me.Label_諸費用8.MaximumSize = New System.Drawing.Size(90, 12)
        Me.Label_諸費用8.Name = "Label_諸費用8"
        Me.Label_諸費用8.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用8.TabIndex = 0
        Me.Label_諸費用8.Text = "諸費用8"
        '
        'Label_ナンバー代
        '
        Me.Label_ナンバー代.AutoSize = True
        Me.Label_ナンバー代.Location = New System.Drawing.Point(210, 88)
        Me.Label_ナンバー代.Name = "Label_ナンバー代"
        Me.Label_ナンバー代.Size = New System.Drawing.Size(56, 12)
        Me.Label_ナンバー代.TabIndex = 0
        Me.Label_ナンバー代.Text = "ナンバー代"
        '
        'Label_検査登録代
        '
        Me.Label_検査登録代.AutoSize = True
        Me.Label_検査登録代.Location = New System.Drawing.Point(210, 48)
        Me.Label_検査登録代.Name = "Label_検査登録代"
        Me.Label_検査登録代.Size = New System.Drawing.Size(65, 12)
        Me.Label_検査登録代.TabIndex = 0
        Me.Label_検査登録代.Text = "検査登録代"
        '
        'Label_車庫証紙代
        '
        Me.Label_車庫証紙代.AutoSize = True
        Me.Label_車庫証紙代.Location = New System.Drawing.Point(210, 68)
        Me.Label_車庫証紙代.Name = "Label_車庫証紙代"
        Me.Label_車庫証紙代.Size = New System.Drawing.Size(65, 12)
        Me.Label_車庫証紙代.TabIndex = 0
        Me.Label_車庫証紙代.Text = "車庫証紙代"
        '
        'TextBox_ナンバー代
        '
        Me.TextBox_ナンバー代.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_ナンバー代.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_ナンバー代.Location = New System.Drawing.Point(300, 85)
        Me.TextBox_ナンバー代.Name = "TextBox_ナンバー代"
        Me.TextBox_ナンバー代.ReadOnly = True
        Me.TextBox_ナンバー代.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_ナンバー代.TabIndex = 0
        Me.TextBox_ナンバー代.TabStop = False
        Me.TextBox_ナンバー代.Text = "0"
        Me.TextBox_ナンバー代.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_車庫証紙代
        '
        Me.TextBox_車庫証紙代.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_車庫証紙代.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_車庫証紙代.Location = New System.Drawing.Point(300, 65)
        Me.TextBox_車庫証紙代.Name = "TextBox_車庫証紙代"
        Me.TextBox_車庫証紙代.ReadOnly = True
        Me.TextBox_車庫証紙代.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_車庫証紙代.TabIndex = 0
        Me.TextBox_車庫証紙代.TabStop = False
        Me.TextBox_車庫証紙代.Text = "0"
        Me.TextBox_車庫証紙代.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_検査登録代
        '
        Me.TextBox_検査登録代.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_検査登録代.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_検査登録代.Location = New System.Drawing.Point(300, 45)
        Me.TextBox_検査登録代.Name = "TextBox_検査登録代"
        Me.TextBox_検査登録代.ReadOnly = True
        Me.TextBox_検査登録代.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_検査登録代.TabIndex = 0
        Me.TextBox_検査登録代.TabStop = False
        Me.TextBox_検査登録代.Text = "0"
        Me.TextBox_検査登録代.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox_諸費用6
        '
        Me.TextBox_諸費用6.BackColor = System.Drawing.Color.PaleGreen
        Me.TextBox_諸費用6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.TextBox_諸費用6.Location = New System.Drawing.Point(100, 145)
        Me.TextBox_諸費用6.Name = "TextBox_諸費用6"
        Me.TextBox_諸費用6.ReadOnly = True
        Me.TextBox_諸費用6.Size = New System.Drawing.Size(80, 19)
        Me.TextBox_諸費用6.TabIndex = 0
        Me.TextBox_諸費用6.TabStop = False
        Me.TextBox_諸費用6.Text = "0"
        Me.TextBox_諸費用6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label_諸費用6
        '
        Me.Label_諸費用6.AutoSize = True
        Me.Label_諸費用6.Location = New System.Drawing.Point(10, 148)
        Me.Label_諸費用6.MaximumSize = New System.Drawing.Size(90, 12)
        Me.Label_諸費用6.Name = "Label_諸費用6"
        Me.Label_諸費用6.Size = New System.Drawing.Size(47, 12)
        Me.Label_諸費用6.TabIndex = 0
        Me.Label_諸費用6.Text = "諸費用6"
        '
        'Form_Set_OtherCost
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 215)
        Me.Controls.Add(Me.TextBox_諸費用6)
        Me.Controls.Add(Me.Label_諸費用6)
        Me.Controls.Add(Me.Label_ナンバー代)
        Me.Controls.Add(Me.Label_検査登録代)
        Me.Controls.Add(Me.Label_車庫証紙代)
        Me.Controls.Add(Me.TextBox_ナンバー代)
        Me.Controls.Add(Me.TextBox_車庫証紙代)
        Me.Controls.Add(Me.TextBox_検査登録代)
        Me.Controls.Add(Me.Label_諸費用8)
        Me.Controls.Add(Me.Label_諸費用7)
        Me.Controls.Add(Me.TextBox_諸費用7)
        Me.Controls.Add(Me.TextBox_諸費用5)
        Me.Controls.Add(Me.TextBox_諸費用4)
        Me.Controls.Add(Me.TextBox_諸費用3)
        Me.Controls.Add(Me.TextBox_諸費用2)
        Me.Controls.Add(Me.TextBox_諸費用1)
        Me.Controls.Add(Me.TextBox_諸費用8)
        Me.Controls.Add(Me.Label_諸費用5)
        Me.Controls.Add(Me.Label_諸費用4)
        Me.Controls.Add(Me.Label_諸費用3)
        Me.Controls.Add(Me.Label_諸費用1)
        Me.Controls.Add(Me.Label_諸費用2)
        Me.Controls.Add(Me.Button_Set)
        Me.Controls.Add(Me.ComboBox_Category)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Set_OtherCost"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "諸費用選択"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox_Category As System.Windows.Forms.ComboBox
    Friend WithEvents Button_Set As System.Windows.Forms.Button
    Friend WithEvents TextBox_諸費用7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用8 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用5 As System.Windows.Forms.Label
    Friend WithEvents Label_諸費用4 As System.Windows.Forms.Label
    Friend WithEvents Label_諸費用3 As System.Windows.Forms.Label
    Friend WithEvents Label_諸費用1 As System.Windows.Forms.Label
    Friend WithEvents Label_諸費用2 As System.Windows.Forms.Label
    Friend WithEvents Label_諸費用7 As System.Windows.Forms.Label
    Friend WithEvents Label_諸費用8 As System.Windows.Forms.Label
    Friend WithEvents Label_ナンバー代 As System.Windows.Forms.Label
    Friend WithEvents Label_検査登録代 As System.Windows.Forms.Label
    Friend WithEvents Label_車庫証紙代 As System.Windows.Forms.Label
    Friend WithEvents TextBox_ナンバー代 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_車庫証紙代 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_検査登録代 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_諸費用6 As System.Windows.Forms.TextBox
    Friend WithEvents Label_諸費用6 As System.Windows.Forms.Label
End Class
