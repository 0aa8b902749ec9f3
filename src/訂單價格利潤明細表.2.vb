' Declares the fields of a Windows Forms form: WithEvents text boxes and labels, Excel interop
' references, a Boolean flag and public integer counters that the other parts of this partial
' class share.
Imports Microsoft.Office.Interop


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 訂單價格利潤明細表
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets methods in other parts of the partial class attach to
    ''' their events with Handles clauses.
    ''' </summary>
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents FIRST總雙數_tb As TextBox
    Friend WithEvents 銷售金額_lb As Label
    Friend WithEvents COST未收款項_tb As TextBox
    Friend WithEvents LAND預收款項_tb As TextBox
    Friend WithEvents COST預收款項_tb As TextBox
    Friend WithEvents COST成本金額_tb As TextBox
    Friend WithEvents LAND成本金額_tb As TextBox
    Friend WithEvents 成本金額_lb As Label
    Friend WithEvents COST利潤_tb As TextBox
    Friend WithEvents LAND利潤_tb As TextBox
    Friend WithEvents 利潤_lb As Label
    Friend WithEvents COST實際收款_tb As TextBox
    Friend WithEvents LAND實際收款_tb As TextBox
    Friend WithEvents 實際收款_lb As Label
    Friend WithEvents 總實際收款_tb As TextBox
    Friend WithEvents 合計利潤_tb As TextBox
    Friend WithEvents 合計成本金額_tb As TextBox
    Friend WithEvents 合計預收款項_tb As TextBox
    Friend WithEvents 合計未收款項_tb As TextBox
    Friend WithEvents 合計總雙數_tb As TextBox
    Friend WithEvents 合計客戶付款_tb As TextBox
    Friend WithEvents 合計銷售金額_tb As TextBox
    Friend WithEvents 合計_lb As Label
    Friend WithEvents 文字提示3_lb As Label
    Friend WithEvents 應收應付_tb As TextBox
    Friend WithEvents 文字提示4_lb As Label



    ''' <summary>
    ''' These Excel objects are Nothing until assigned, so any method that uses them must run after
    ''' they are set.
    ''' </summary>
    Dim xlApp As Excel.Application
    Dim xlBook As Excel.Workbook
    Dim xlSheet As Excel.Worksheet


    ''' <summary>
    ''' The flag starts as False.
    ''' </summary>
    Dim 已超出 As Boolean

    ''' <summary>
    ''' These counters are Public, so code outside the form can read or change them, and each starts
    ''' at 0.
    ''' </summary>
    Public 平均數 As Integer
    Public 最終數 As Integer
    Public 資料數 As Integer
    Public NUM2 As Integer
    Public N1 As Integer



End Class
