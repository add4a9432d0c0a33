Partial Class Form_MaintenanceDetail
    Inherits System.Windows.Forms.Form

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
