' Holds a maintenance detail form's fixed names for an Access database and two INI files, plus
' string instance fields visible to every part of this partial class.
Imports System.Runtime.InteropServices.Marshal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form_MaintenanceDetail
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Bare file names with no directory part.
    ''' </summary>
    Const MdbFileName As String = "販売管理.mdb"
    Const MaintenanceFileName As String = "Maintenance.ini"
    Const SettingFileName As String = "Settings.ini"
    Dim MaintenanceID As String
    Dim RowNo As String
    Dim CloseSource As String
    ''' <summary>
    ''' The tax rate is kept as text, so any arithmetic on it needs a conversion first.
    ''' </summary>
    Dim Str_TaxRate As String
    Dim Str_HtmlOutput As String

End Class
