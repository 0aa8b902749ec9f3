' Designer-generated partial form class that only declares the form's controls as fields; the
' DesignerGenerated attribute marks it as maintained by the Windows Forms designer. Each control
' field is Friend WithEvents, so code in the same assembly can reach it and handlers can attach to
' its events through Handles clauses. The controls fall into repeated sets, most pairing a
' DataGridView with a TextBox, a Label and several Buttons, with a NumericUpDown and a CheckBox
' alongside.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 系統編碼規則_1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed as IContainer and left at Nothing here, so any code that uses or disposes it has to
    ''' allow for Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Renaming or deleting any WithEvents field breaks, at compile time, every Handles clause that
    ''' names it, and assigning a new control to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents 模具開發用結構新增_bt As System.Windows.Forms.Button
    Friend WithEvents 模具開發用結構刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 模具開發用結構_tb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents 模具材料_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 模具開發用材質修改_bt As System.Windows.Forms.Button
    Friend WithEvents 模具開發用材質_lb As System.Windows.Forms.Label
    Friend WithEvents 模具開發用材質新增_bt As System.Windows.Forms.Button
    Friend WithEvents 模具開發用材質刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 模具開發用材質_tb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents 帳本_tb As System.Windows.Forms.TextBox
    Friend WithEvents 財務帳本職別_lb As System.Windows.Forms.Label
    Friend WithEvents 帳本編號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 財務帳本編號_lb As System.Windows.Forms.Label
    Friend WithEvents 帳本_刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 帳本_新增_bt As System.Windows.Forms.Button
    Friend WithEvents 帳本_修改_bt As System.Windows.Forms.Button
    Friend WithEvents 帳本_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents 縮寫_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 楦頭縮寫管理修改_bt As System.Windows.Forms.Button
    Friend WithEvents 楦頭縮寫管理縮寫_lb As System.Windows.Forms.Label
    Friend WithEvents 楦頭縮寫管理新增_bt As System.Windows.Forms.Button
    Friend WithEvents 楦頭縮寫管理刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 楦頭縮寫管理_tb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents 客戶_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 客戶清單修改_bt As System.Windows.Forms.Button
    Friend WithEvents 客戶_lb As System.Windows.Forms.Label
    Friend WithEvents 客戶清單新增_bt As System.Windows.Forms.Button
    Friend WithEvents 客戶清單刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 客戶_tb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents 品牌_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 品牌清單修改_bt As System.Windows.Forms.Button
    Friend WithEvents 品牌清單_lb As System.Windows.Forms.Label
    Friend WithEvents 品牌清單新增_bt As System.Windows.Forms.Button
    Friend WithEvents 品牌清單刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 品牌清單_tb As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This block differs from the sets above: its two grids have no TextBox field of their own.
    ''' </summary>
    Friend WithEvents 資料庫清單1_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents LOG檔截斷3_bt As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 伺服器狀態_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 圖片資料庫管理修改_bt As System.Windows.Forms.Button
    Friend WithEvents 圖片資料庫名稱_lb As System.Windows.Forms.Label
    Friend WithEvents 圖片資料庫名稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 圖片資料庫管理_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 重新讀取_bt As System.Windows.Forms.Button
    Friend WithEvents 伺服器_lb As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal held between Minimum and Maximum, so storing it in an Integer needs an
    ''' explicit conversion.
    ''' </summary>
    Friend WithEvents MAX_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents 是否可用_ch As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Dim at class level makes this a Private instance field; as a String it is Nothing until
    ''' assigned.
    ''' </summary>
    Dim ESTR As String
End Class
