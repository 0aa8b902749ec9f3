' Declares the controls and shared fields of a Windows Forms window as one part of a partial
' class, which the compiler merges with the class's other parts into a single Form. Each
' WithEvents field lets any method with a Handles clause on it receive that control's events, and
' assigning a new control to the field moves those handlers to the new instance. The read-only
' fields can be assigned only during construction.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class JALRORIA
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A field only declares the item, and it stays Nothing until an instance is assigned; its
    ''' events reach handlers only after that assignment.
    ''' </summary>
    Friend WithEvents 樣品進度表TITTINGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents METOO專用PAGE導入ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品進度表FORMETOOPAG導入ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品單資料庫除錯1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品進度表英文版DEVELOPMENTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品進度表英文版SALESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 樣品進度表英文版SHOWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品進度表英文版CONFIRMATIONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 驗貨報告圖片導入資料庫ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 驗貨報告資料庫ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 保證書出貨統計資料ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品標籤批量列印DEVELOPMENTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品標籤批量列印SHOWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品標籤批量列印SALESToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 樣品標籤批量列印CONFIRMATIONToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 底台中皮結構ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Setting Value outside Minimum to Maximum (0 to 100 by default) throws
    ''' ArgumentOutOfRangeException, so progress figures must be clamped or scaled to that range
    ''' first.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' From here on, type names are unqualified and resolve through an import of
    ''' System.Windows.Forms; they are the same types as the fully qualified ones above.
    ''' </summary>
    Friend WithEvents 製鞋技術資料庫除錯1ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As ToolStripSeparator
    Friend WithEvents 量產訂單輸入ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As ToolStripSeparator
    Friend WithEvents 訂單價格利潤明細表ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As ToolStripSeparator
    Friend WithEvents Button1 As Button
    Friend WithEvents 成本資料庫管理ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As ToolStripSeparator
    Friend WithEvents 除錯_dgv As DataGridView
    Friend WithEvents 合計_TSSL As Label

    ''' <summary>
    ''' Typed as Object, so a stored number is boxed and must be converted before it is used in size
    ''' arithmetic.
    ''' </summary>
    Private ReadOnly screenWidth As Object
    Private ReadOnly screenHeight As Object
    ''' <summary>
    ''' ReadOnly fixes only which DataSet is referenced; its tables and rows can still change after
    ''' construction.
    ''' </summary>
    Private ReadOnly ds As DataSet

    ''' <summary>
    ''' As an Integer field it starts at 0 on every new instance of the form.
    ''' </summary>
    Private m_ChildFormNumber As Integer

End Class
