' Declares the controls of a Windows Forms form and the form-level fields that its code can share:
' three read-only data sets, a Boolean flag, seven date strings, a serial-number string and
' several integer coordinates. Because each control field is declared WithEvents, any Handles
' clause in the class stays attached to whichever control the field currently holds.
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 量產訂單明細表
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches its Handles-bound handlers from the
    ''' old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Terms_lb As System.Windows.Forms.Label
    Friend WithEvents Delivery_lb As System.Windows.Forms.Label
    Friend WithEvents Vendor_lb As System.Windows.Forms.Label
    Friend WithEvents Vendor_tb As System.Windows.Forms.TextBox
    Friend WithEvents Brand_cb As System.Windows.Forms.ComboBox
    Friend WithEvents Brand_lb As System.Windows.Forms.Label
    Friend WithEvents CreatedDate_lb As System.Windows.Forms.Label
    Friend WithEvents 日期_dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Number_lb As System.Windows.Forms.Label
    Friend WithEvents Number_tb As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Three DataGridView fields are declared together with three DataSet fields, but nothing here
    ''' binds any grid to a data set.
    ''' </summary>
    Friend WithEvents 表單3_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 返回訂單控制表_bt As System.Windows.Forms.Button
    Friend WithEvents 合計_tb As System.Windows.Forms.TextBox
    Friend WithEvents 合計1_tb As System.Windows.Forms.TextBox
    Friend WithEvents 表單2_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents 文字提醒_lb As System.Windows.Forms.Label
    Friend WithEvents 表單1_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 訂單附件導入_bt As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser2 As System.Windows.Forms.WebBrowser
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents 文字提醒2_lb As Label
    Friend WithEvents 復原_bt As Button
    Friend WithEvents 放大_bt As Button
    Friend WithEvents 垂直翻轉_bt As Button
    Friend WithEvents 水平翻轉_bt As Button
    Friend WithEvents 逆時鐘90度旋轉_bt As Button
    Friend WithEvents 順時鐘90度旋轉_bt As Button
    Friend WithEvents 更新BUYER_bt As Button
    Friend WithEvents 訂單屬性_tb As TextBox
    Friend WithEvents 訂單屬性_lb As Label
    Friend WithEvents 日期2_dtp As DateTimePicker

    ''' <summary>
    ''' ReadOnly fixes only which DataSet object the field refers to, so its tables and rows can
    ''' still be filled, cleared or replaced after construction.
    ''' </summary>
    ReadOnly ds As New DataSet
    ReadOnly ds2 As New DataSet
    ReadOnly ds3 As New DataSet
    ''' <summary>
    ''' A Boolean field starts as False until code sets it.
    ''' </summary>
    Dim 已超出 As Boolean
    ''' <summary>
    ''' Each of these String fields starts as Nothing, not as an empty string, so code that reads
    ''' one before assigning it must allow for Nothing.
    ''' </summary>
    Dim Date1 As String
    Dim Date2 As String
    Dim Date3 As String
    Dim Date4 As String
    Dim Date5 As String
    Dim Date6 As String
    Dim Date7 As String
    Dim 新流水號3 As String
    ''' <summary>
    ''' Integer fields start at zero, so these hold 0 until assigned.
    ''' </summary>
    Dim m_Leftx As Integer
    Dim m_Lefty As Integer

    ''' <summary>
    ''' One Dim statement declares both names as Integer, and each starts at zero.
    ''' </summary>
    Dim m_MousePosX, m_MousePosY As Integer

    Dim m_DeltaX, m_DeltaY As Integer

End Class
