<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Config_Tax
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Config_Tax))
        Me.Button_Save = New System.Windows.Forms.Button()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Recover = New System.Windows.Forms.Button()
        Me.DataGridView_料金表 = New System.Windows.Forms.DataGridView()
        CType(Me.DataGridView_料金表, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button_Save
        '
        Me.Button_Save.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_Save.Location = New System.Drawing.Point(690, 440)
        Me.Button_Save.Name = "Button_Save"
        Me.Button_Save.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button_Save.Size = New System.Drawing.Size(100, 23)
        Me.Button_Save.TabIndex = 3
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
        Me.Button_Cancel.TabIndex = 2
        Me.Button_Cancel.Text = "キャンセル"
        Me.Button_Cancel.UseVisualStyleBackColor = True
        '
        'Button_Recover
        '
        Me.Button_Recover.Location = New System.Drawing.Point(15, 440)
        Me.Button_Recover.Name = "Button_Recover"
        Me.Button_Recover.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Button_Recover.Size = New System.Drawing.Size(100, 23)
        Me.Button_Recover.TabIndex = 1
        Me.Button_Recover.Text = "初期値に戻す"
        Me.Button_Recover.UseVisualStyleBackColor = True
        '
        'DataGridView_料金表
        '
        Me.DataGridView_料金表.AllowUserToResizeRows = False
        Me.DataGridView_料金表.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_料金表.Location = New System.Drawing.Point(10, 10)
        Me.DataGridView_料金表.Name = "DataGridView_料金表"
        Me.DataGridView_料金表.RowTemplate.Height = 22
        Me.DataGridView_料金表.Size = New System.Drawing.Size(774, 420)
        Me.DataGridView_料金表.TabIndex = 0
        '
        'Form_Config_Tax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(794, 475)
        Me.Controls.Add(Me.DataGridView_料金表)
        Me.Controls.Add(Me.Button_Recover)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.Button_Save)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Config_Tax"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "料金設定"
        CType(Me.DataGridView_料金表, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button_Save As System.Windows.Forms.Button
    Friend WithEvents Button_Cancel As System.Windows.Forms.Button
    Friend WithEvents Button_Recover As System.Windows.Forms.Button
    Friend WithEvents DataGridView_料金表 As System.Windows.Forms.DataGridView
End Class
