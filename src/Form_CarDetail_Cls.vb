' Partial Windows Forms form holding string setting fields, building its controls when constructed
' and releasing its component container when disposed.
Imports VB = Microsoft.VisualBasic

Partial Public Class Form_CarDetail
    Inherits System.Windows.Forms.Form

    'Settings.iniから読み込む設定値
    Dim Str_TaxRate As String = ""
    Dim Str_Fee1 As String = ""
    Dim Str_Fee2 As String = ""
    Dim Str_Fee3 As String = ""
    Dim Str_Fee4 As String = ""
    Dim Str_Fee5 As String = ""
    Dim Str_Fee6 As String = ""
    Dim Str_Fee7 As String = ""
    Dim Str_Fee8 As String = ""
    ''' <summary>
    ''' Unlike the empty fee and tax fields, this flag starts as "0".
    ''' </summary>
    Dim Str_HtmlOutput As String = "0"

    ''' <summary>
    ''' InitializeComponent must run first so the form's controls exist before anything uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
