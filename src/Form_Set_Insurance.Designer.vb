<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_Set_Insurance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_Set_Insurance))
        Me.ComboBox_Category = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button0 = New System.Windows.Forms.Button
        Me.Label0 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Button12 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Button17 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button18 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Button20 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Button21 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Button22 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Button23 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Button24 = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Button25 = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Button26 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.Button27 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Button28 = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.Button29 = New System.Windows.Forms.Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.Button30 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.Button31 = New System.Windows.Forms.Button
        Me.Label32 = New System.Windows.Forms.Label
        Me.Button32 = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.Button33 = New System.Windows.Forms.Button
        Me.Label34 = New System.Windows.Forms.Label
        Me.Button34 = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.Button35 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Button36 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ComboBox_Category
        '
        Me.ComboBox_Category.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Category.FormattingEnabled = True
        Me.ComboBox_Category.Location = New System.Drawing.Point(10, 10)
        Me.ComboBox_Category.Name = "ComboBox_Category"
        Me.ComboBox_Category.Size = New System.Drawing.Size(300, 20)
        Me.ComboBox_Category.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(65, 65)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "0"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(120, 65)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "0"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(175, 65)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(50, 23)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "0"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(230, 65)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(50, 23)
        Me.Button4.TabIndex = 6
        Me.Button4.Text = "0"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(285, 65)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(50, 23)
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "0"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(340, 65)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(50, 23)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "0"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(395, 65)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(50, 23)
        Me.Button7.TabIndex = 9
        Me.Button7.Text = "0"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(450, 65)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(50, 23)
        Me.Button8.TabIndex = 10
        Me.Button8.Text = "0"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(505, 65)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(50, 23)
        Me.Button9.TabIndex = 11
        Me.Button9.Text = "0"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(560, 65)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(50, 23)
        Me.Button10.TabIndex = 12
        Me.Button10.Text = "0"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(615, 65)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(50, 23)
        Me.Button11.TabIndex = 13
        Me.Button11.Text = "0"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button0
        '
        Me.Button0.Location = New System.Drawing.Point(10, 65)
        Me.Button0.Name = "Button0"
        Me.Button0.Size = New System.Drawing.Size(50, 23)
        Me.Button0.TabIndex = 2
        Me.Button0.Text = "0"
        Me.Button0.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button0.UseVisualStyleBackColor = True
        '
        'Label0
        '
        Me.Label0.AutoSize = True
        Me.Label0.Location = New System.Drawing.Point(20, 50)
        Me.Label0.Name = "Label0"
        Me.Label0.Size = New System.Drawing.Size(31, 12)
        Me.Label0.TabIndex = 0
        Me.Label0.Text = "1ヶ月"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(75, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "2ヶ月"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(130, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "3ヶ月"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(185, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "4ヶ月"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(240, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "5ヶ月"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(295, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "6ヶ月"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(350, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "7ヶ月"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(405, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "8ヶ月"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(460, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "9ヶ月"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(512, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "10ヶ月"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(622, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "12ヶ月"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(567, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(37, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "11ヶ月"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 100)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "13ヶ月"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(10, 115)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(50, 23)
        Me.Button12.TabIndex = 14
        Me.Button12.Text = "0"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(72, 100)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "14ヶ月"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(65, 115)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(50, 23)
        Me.Button13.TabIndex = 15
        Me.Button13.Text = "0"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(127, 100)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "15ヶ月"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(120, 115)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(50, 23)
        Me.Button14.TabIndex = 16
        Me.Button14.Text = "0"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(182, 100)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "16ヶ月"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(175, 115)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(50, 23)
        Me.Button15.TabIndex = 17
        Me.Button15.Text = "0"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(237, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(37, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "17ヶ月"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(230, 115)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(50, 23)
        Me.Button16.TabIndex = 18
        Me.Button16.Text = "0"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(292, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(37, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "18ヶ月"
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(285, 115)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(50, 23)
        Me.Button17.TabIndex = 19
        Me.Button17.Text = "0"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(347, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "19ヶ月"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(340, 115)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(50, 23)
        Me.Button18.TabIndex = 20
        Me.Button18.Text = "0"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(402, 100)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "20ヶ月"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(395, 115)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(50, 23)
        Me.Button19.TabIndex = 21
        Me.Button19.Text = "0"
        Me.Button19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(457, 100)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "21ヶ月"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(450, 115)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(50, 23)
        Me.Button20.TabIndex = 22
        Me.Button20.Text = "0"
        Me.Button20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(512, 100)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(37, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "22ヶ月"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(505, 115)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(50, 23)
        Me.Button21.TabIndex = 23
        Me.Button21.Text = "0"
        Me.Button21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(567, 100)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 12)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "23ヶ月"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(560, 115)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(50, 23)
        Me.Button22.TabIndex = 24
        Me.Button22.Text = "0"
        Me.Button22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(622, 100)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 12)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "24ヶ月"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(615, 115)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(50, 23)
        Me.Button23.TabIndex = 25
        Me.Button23.Text = "0"
        Me.Button23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(17, 150)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 12)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "25ヶ月"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(10, 165)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(50, 23)
        Me.Button24.TabIndex = 26
        Me.Button24.Text = "0"
        Me.Button24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(72, 150)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 12)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "26ヶ月"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(65, 165)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(50, 23)
        Me.Button25.TabIndex = 27
        Me.Button25.Text = "0"
        Me.Button25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(127, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 12)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "27ヶ月"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(120, 165)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(50, 23)
        Me.Button26.TabIndex = 28
        Me.Button26.Text = "0"
        Me.Button26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(182, 150)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 12)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "28ヶ月"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(175, 165)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(50, 23)
        Me.Button27.TabIndex = 29
        Me.Button27.Text = "0"
        Me.Button27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(237, 150)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(37, 12)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "29ヶ月"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(230, 165)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(50, 23)
        Me.Button28.TabIndex = 30
        Me.Button28.Text = "0"
        Me.Button28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(292, 150)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(37, 12)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "30ヶ月"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(285, 165)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(50, 23)
        Me.Button29.TabIndex = 31
        Me.Button29.Text = "0"
        Me.Button29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(347, 150)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(37, 12)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "31ヶ月"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(340, 165)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(50, 23)
        Me.Button30.TabIndex = 32
        Me.Button30.Text = "0"
        Me.Button30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(402, 150)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 12)
        Me.Label31.TabIndex = 0
        Me.Label31.Text = "32ヶ月"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(395, 165)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(50, 23)
        Me.Button31.TabIndex = 33
        Me.Button31.Text = "0"
        Me.Button31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(457, 150)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 12)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "33ヶ月"
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(450, 165)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(50, 23)
        Me.Button32.TabIndex = 34
        Me.Button32.Text = "0"
        Me.Button32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(512, 150)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 12)
        Me.Label33.TabIndex = 0
        Me.Label33.Text = "34ヶ月"
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(505, 165)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(50, 23)
        Me.Button33.TabIndex = 35
        Me.Button33.Text = "0"
        Me.Button33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(567, 150)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(37, 12)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "35ヶ月"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(560, 165)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(50, 23)
        Me.Button34.TabIndex = 36
        Me.Button34.Text = "0"
        Me.Button34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(622, 150)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(37, 12)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "36ヶ月"
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(615, 165)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(50, 23)
        Me.Button35.TabIndex = 37
        Me.Button35.Text = "0"
        Me.Button35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(17, 200)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(37, 12)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "37ヶ月"
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(10, 215)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(50, 23)
        Me.Button36.TabIndex = 38
        Me.Button36.Text = "0"
        Me.Button36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Form_Set_Insurance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(674, 245)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label0)
        Me.Controls.Add(Me.Button0)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ComboBox_Category)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form_Set_Insurance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "自賠責保険料選択"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox_Category As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button0 As System.Windows.Forms.Button
    Friend WithEvents Label0 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Button36 As System.Windows.Forms.Button
End Class
