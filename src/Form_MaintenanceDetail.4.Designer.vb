Partial Class Form_MaintenanceDetail
    Inherits System.Windows.Forms.Form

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

End Class
