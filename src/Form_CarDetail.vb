' Declares part of a form: cost, tax, dimension and trading-partner input controls, the database
' and settings file names, and three string fields holding the launching car ID, row number and
' close reason.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_CarDetail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container for designer-added components that are not controls; it is Nothing until something
    ''' is added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods bind to these controls' events with Handles clauses.
    ''' </summary>
    Friend WithEvents Button_原価自動車税ペースト As Button
    Friend WithEvents Label_原価売上時法定費用 As Label
    Friend WithEvents Panel06 As Panel
    Friend WithEvents TextBox_原価売上時法定費用 As TextBox
    Friend WithEvents Label_高さ As Label
    Friend WithEvents Label_幅 As Label
    Friend WithEvents Label_原価車検費用 As Label
    Friend WithEvents Panel00 As Panel
    Friend WithEvents Panel09_1 As Panel
    Friend WithEvents Label_消費税 As Label
    Friend WithEvents Panel05_1 As Panel
    Friend WithEvents Label_他法定費用 As Label
    Friend WithEvents Panel05 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TextBox_年式 As TextBox
    Friend WithEvents Button_売先クリア As Button
    Friend WithEvents Button_仕入先クリア As Button
    Friend WithEvents TextBox_仕入時評価点 As TextBox
    Friend WithEvents TextBox_仕入住所 As TextBox

    '定数
    Const MdbFileName As String = "販売管理.mdb"       'データベース（Access2000)のファイル名
    Const SettingFileName As String = "Settings.ini"    '設定値が格納されているファイル名


    ''' <summary>
    ''' Kept as a String, so it is never parsed as a number here.
    ''' </summary>
    Dim CarID As String                                 '起動元の車両ID
    Dim RowNo As String                                 '起動元の行番号
    Dim CloseSource As String                           '閉じる理由

End Class
