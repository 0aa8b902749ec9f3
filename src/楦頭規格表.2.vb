' Declares the fields of a Windows Forms window: the labels, text boxes, combo boxes, a check box,
' buttons and a data grid it shows, plus data sets and integer, string and Boolean state that its
' code can share.
Imports System.ComponentModel
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 楦頭規格表
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of the class attach to these controls' events through Handles
    ''' clauses, and assigning a new instance to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents DATE日期_lb As Label
    Friend WithEvents LastNo楦頭編號_lb As Label
    Friend WithEvents 楦頭_dgv As DataGridView
    Friend WithEvents 楦底板編號_lb As Label
    Friend WithEvents 巨益_lb As Label
    Friend WithEvents 結構名_tb As TextBox
    Friend WithEvents 結構名_lb As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents 編碼完成_bt As Button
    Friend WithEvents 擴充欄位_tb As TextBox
    Friend WithEvents 擴充欄位_lb As Label
    Friend WithEvents 楦頭後碼_lb As Label
    Friend WithEvents 楦頭後碼_cb As ComboBox
    Friend WithEvents 楦頭流水_tb As TextBox
    Friend WithEvents 楦頭流水_lb As Label
    Friend WithEvents 客戶編碼_lb As Label
    Friend WithEvents 客戶編碼_cb As ComboBox
    Friend WithEvents 手動輸入_cb As CheckBox
    Friend WithEvents 編碼取消_bt As Button
    Friend WithEvents 編號新增_bt As Button

    ''' <summary>
    ''' ReadOnly allows these references to be set only in a declaration or constructor, though
    ''' their contents can still change.
    ''' </summary>
    Private ReadOnly ds As DataSet
    Private ReadOnly ds1 As DataSet
    Private ReadOnly ds2 As DataSet
    Private ReadOnly ds3 As DataSet
    Private WWD3 As String
    Private DTP As String
    Private aa As MsgBoxResult
    Private ReadOnly BB4 As Boolean()
    Private BB3 As Integer
    Private AA1 As Integer
    Private AA2 As Integer
    Private AA3 As Integer
    Private AA4 As Integer
    Private HH As Integer
    Private BB1 As Integer
    Private BB2 As Integer
    Private ReadOnly AA6 As Integer()

    ''' <summary>
    ''' Both mouse coordinates start at zero, as Integer fields do.
    ''' </summary>
    Private m_MousePosX As Integer, m_MousePosY As Integer

End Class
