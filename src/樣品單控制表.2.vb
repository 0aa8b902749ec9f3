' Declares part of a Windows Forms form: its controls as Friend WithEvents fields, six read-only
' DataSet fields, and a few form-level state values. Because the controls are declared WithEvents,
' other parts of this partial class can attach handlers to them with Handles clauses, and
' assigning a new control to a field moves those handlers to it. The DesignerGenerated attribute
' marks the class for the Visual Studio designer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class 樣品單控制表
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents REVISED_bt As Button
    Friend WithEvents 新增供應商清單_bt As Button
    Friend WithEvents 新增顏色清單_bt As Button
    Friend WithEvents 明細4_dgv As DataGridView
    Friend WithEvents 列印單_bt As Button
    Friend WithEvents 列印_bt As Button
    Friend WithEvents 重新排序_bt As Button
    Friend WithEvents 排序時間_lb As Label
    Friend WithEvents REQBY_lb As Label
    Friend WithEvents REQBY_tb As TextBox
    Friend WithEvents FACTORY_tb As ComboBox
    Friend WithEvents FACTORY_lb As Label
    Friend WithEvents 新增工廠清單_bt As Button
    Friend WithEvents 樣品訂單轉制預告訂單_bt As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents 確定轉制訂單_bt As Button
    Friend WithEvents 清空3_bt As Button
    Friend WithEvents 清空2_bt As Button
    Friend WithEvents ETD1_lb As Label
    Friend WithEvents ETD1_dtp As DateTimePicker
    Friend WithEvents ISSUE1_lb As Label
    Friend WithEvents ISSUE1_dtp As DateTimePicker
    Friend WithEvents COUNTRY_cb As ComboBox
    Friend WithEvents COUNTRY_lb As Label
    Friend WithEvents 取消_bt As Button
    Friend WithEvents 清單伸展_ch As CheckBox
    Friend WithEvents 明細6_dgv As DataGridView
    Friend WithEvents 新增客戶清單_bt As Button
    Friend WithEvents ComboBox10 As ComboBox
    Friend WithEvents 新增_cb As ComboBox
    Friend WithEvents 指定資料寫入_bt As Button
    Friend WithEvents 選擇清單中_lb As Label
    Friend WithEvents 筆資料中的_tb As TextBox
    Friend WithEvents 筆資料中的_lb As Label
    Friend WithEvents 選擇清單中_tb As TextBox
    Friend WithEvents 筆_lb As Label
    Friend WithEvents 供應商_cb As ComboBox
    Friend WithEvents 供應商_lb As Label
    Friend WithEvents 供應商2_cb As ComboBox
    Friend WithEvents 供應商3_cb As ComboBox
    Friend WithEvents 中皮_cb As ComboBox
    Friend WithEvents 中皮_lb As Label
    Friend WithEvents 中皮1_tb As TextBox
    Friend WithEvents 中皮2_tb As TextBox
    Friend WithEvents 中底_cb As ComboBox
    Friend WithEvents 中底_lb As Label
    Friend WithEvents 中底_tb As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents 楦頭編號_cb As ComboBox
    Friend WithEvents 楦頭編號_lb As Label
    Friend WithEvents 廠商類別_cb As ComboBox
    Friend WithEvents 廠商類別_lb As Label
    Friend WithEvents 模具編號_cb As ComboBox
    Friend WithEvents 模具編號_lb As Label

    ''' <summary>
    ''' ReadOnly fields can be assigned only in a constructor or an initializer. After that, the
    ''' DataSet reference stays fixed, but the tables and rows inside the DataSet can still change.
    ''' </summary>
    Private ReadOnly ds As DataSet
    Private ReadOnly ds1 As DataSet
    Private ReadOnly ds2 As DataSet
    Private ReadOnly ds4 As DataSet
    Private ReadOnly ds5 As DataSet
    Private ReadOnly ds6 As DataSet

    ''' <summary>
    ''' Dim at class level declares a Private field, so these values last as long as the form
    ''' instance and are shared by all its handlers. Until code assigns them, the String fields are
    ''' Nothing.
    ''' </summary>
    Dim 新流水號 As String

    Dim 新流水號3 As String

    ''' <summary>
    ''' Until code assigns them, NUM1 starts at 0 and both Boolean flags start as False.
    ''' </summary>
    Dim NUM1 As Integer
    Dim 新增文件 As Boolean
    Dim 已超出 As Boolean

End Class
