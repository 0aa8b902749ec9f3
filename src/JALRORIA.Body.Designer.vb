Partial Public Class JALRORIA

    ''' <summary>建立主畫面的控制項，並取得螢幕解析度與除錯清單用的 DataSet。</summary>
    Public Sub New()
        InitializeComponent()
        screenWidth = Screen.PrimaryScreen.Bounds.Width
        screenHeight = Screen.PrimaryScreen.Bounds.Height
        ds = New DataSet
        AddHandler Controls.OfType(Of MdiClient).First.ControlAdded, AddressOf 子畫面加入
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.個人帳號管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.圖片資料庫管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.鞋型圖片導入資料庫ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.鞋型圖片資料庫ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品訂單管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品單控制表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.量產訂單管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.預告訂單控制表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.成本系統管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.歷史單價紀錄表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.資料庫系統管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.系統使用者管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.系統編碼規則1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FTP資料夾管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.系統執行檔版本管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.財務系統管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.零用金支付申請ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.零用金支付審核ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.零用金支付核准ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.零用金支付單列印ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.零用金支付申請ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.零用金支付審核ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.零用金支付核准ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.零用金支付單列印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.簽名檔管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品報價控制表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.共享文件夾_tsm = New System.Windows.Forms.ToolStripMenuItem()
        Me.METOODEVELOPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SKETCHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PHOTOSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PROTOTYPEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SALESSAMPLEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ORIGINALSAMPLEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTHERSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DORDELIADEVELOPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SKETCHToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PHOTOSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PROTOTYPEToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SALESSAMPLEToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ORIGINALToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTHERSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.採購系統管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.供應商管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.製鞋技術資料管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.型體控制表ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.部件清單控制表ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.楦頭規格表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.楦頭圖片導入資料庫ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.楦頭圖片資料庫ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.一般物料供應商資料管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.零用金支付對帳表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.一般物料請購單申請ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.一般物料請購單核准ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.一般物料請購單一覽表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.人事系統管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.人員入職資料表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.人員考勤明細表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.請假申請ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.請假核准ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.考勤打卡資料補登ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.人員ID卡系統配置設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.量產訂單控制表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.量產CXL訂單紀錄表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.量產出貨明細表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.量產進度表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.預告訂單轉量產訂單ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品物料調料單申請ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.樣品物料調料單核準ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品物料調料單一覽表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.METOOBUSINESSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CAPACITYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OFFICIALORDERSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PACKINGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PRODUCTIONSCHEDULEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTHERSToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.METOOPREPRODUCTIONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.COMMERCIALAZITIONREPORTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FITTINGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PRODUCTIONSPECToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OTHERSToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FACTORY資料管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DELIVERYADDRESS資料管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.模具開發控制表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.品保系統管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.試穿訂料授權書ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.鞋樣素描控制表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.形體總表MINIWALLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品單控制表SHOWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品單控制表SALESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品進度表DEVELOPMENTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品INVOICEDEVELOPMENTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品進度表SHOWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品進度表SALESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.樣品INVOICESHOWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.樣品INVOICESALESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.人員行政物料領用記錄表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.樣品單控制表CONFIRMATIONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品進度表CONFIRMATIONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品INVOICECONFIRMATIONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.樣品單控制表FITTINGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品進度表TITTINGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.METOO專用PAGE導入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品進度表FORMETOOPAG導入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品單資料庫除錯1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品進度表英文版DEVELOPMENTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品進度表英文版SALESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.樣品進度表英文版SHOWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品進度表英文版CONFIRMATIONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.驗貨報告圖片導入資料庫ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.驗貨報告資料庫ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.保證書出貨統計資料ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品標籤批量列印DEVELOPMENTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品標籤批量列印SHOWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品標籤批量列印SALESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.樣品標籤批量列印CONFIRMATIONToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.底台中皮結構ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.製鞋技術資料庫除錯1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.量產訂單輸入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.訂單價格利潤明細表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.成本資料庫管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.除錯_dgv = New System.Windows.Forms.DataGridView()
        Me.合計_TSSL = New System.Windows.Forms.Label()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.除錯_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.資料庫系統管理ToolStripMenuItem, Me.圖片資料庫管理ToolStripMenuItem, Me.製鞋技術資料管理ToolStripMenuItem, Me.樣品訂單管理ToolStripMenuItem, Me.量產訂單管理ToolStripMenuItem, Me.成本系統管理ToolStripMenuItem, Me.財務系統管理ToolStripMenuItem, Me.採購系統管理ToolStripMenuItem, Me.人事系統管理ToolStripMenuItem, Me.品保系統管理ToolStripMenuItem, Me.共享文件夾_tsm, Me.WindowsMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1350, 24)
        Me.MenuStrip.TabIndex = 5
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.個人帳號管理ToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Text = "檔案(&F)"
        '
        '個人帳號管理ToolStripMenuItem
        '
        Me.個人帳號管理ToolStripMenuItem.Name = "個人帳號管理ToolStripMenuItem"
        Me.個人帳號管理ToolStripMenuItem.Text = "個人帳號管理"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "結束(&X)"
        '
        '資料庫系統管理ToolStripMenuItem
        '
        Me.資料庫系統管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系統使用者管理ToolStripMenuItem, Me.ToolStripSeparator5, Me.系統編碼規則1ToolStripMenuItem, Me.FTP資料夾管理ToolStripMenuItem, Me.系統執行檔版本管理ToolStripMenuItem})
        Me.資料庫系統管理ToolStripMenuItem.Name = "資料庫系統管理ToolStripMenuItem"
        Me.資料庫系統管理ToolStripMenuItem.Text = "資料庫系統管理"
        '
        '系統使用者管理ToolStripMenuItem
        '
        Me.系統使用者管理ToolStripMenuItem.Name = "系統使用者管理ToolStripMenuItem"
        Me.系統使用者管理ToolStripMenuItem.Text = "系統使用者管理"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        '系統編碼規則1ToolStripMenuItem
        '
        Me.系統編碼規則1ToolStripMenuItem.Name = "系統編碼規則1ToolStripMenuItem"
        Me.系統編碼規則1ToolStripMenuItem.Text = "系統編碼規則1"
        '
        'FTP資料夾管理ToolStripMenuItem
        '
        Me.FTP資料夾管理ToolStripMenuItem.Name = "FTP資料夾管理ToolStripMenuItem"
        Me.FTP資料夾管理ToolStripMenuItem.Text = "FTP資料夾管理"
        '
        '系統執行檔版本管理ToolStripMenuItem
        '
        Me.系統執行檔版本管理ToolStripMenuItem.Name = "系統執行檔版本管理ToolStripMenuItem"
        Me.系統執行檔版本管理ToolStripMenuItem.Text = "系統執行檔版本管理"
        '
        '圖片資料庫管理ToolStripMenuItem
        '
        Me.圖片資料庫管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.鞋型圖片導入資料庫ToolStripMenuItem, Me.鞋型圖片資料庫ToolStripMenuItem, Me.ToolStripSeparator1, Me.楦頭圖片導入資料庫ToolStripMenuItem, Me.楦頭圖片資料庫ToolStripMenuItem})
        Me.圖片資料庫管理ToolStripMenuItem.Name = "圖片資料庫管理ToolStripMenuItem"
        Me.圖片資料庫管理ToolStripMenuItem.Text = "圖片資料庫管理"
        '
        '鞋型圖片導入資料庫ToolStripMenuItem
        '
        Me.鞋型圖片導入資料庫ToolStripMenuItem.Name = "鞋型圖片導入資料庫ToolStripMenuItem"
        Me.鞋型圖片導入資料庫ToolStripMenuItem.Text = "鞋型圖片導入資料庫"
        '
        '鞋型圖片資料庫ToolStripMenuItem
        '
        Me.鞋型圖片資料庫ToolStripMenuItem.Name = "鞋型圖片資料庫ToolStripMenuItem"
        Me.鞋型圖片資料庫ToolStripMenuItem.Text = "鞋型圖片資料庫"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        '楦頭圖片導入資料庫ToolStripMenuItem
        '
        Me.楦頭圖片導入資料庫ToolStripMenuItem.Name = "楦頭圖片導入資料庫ToolStripMenuItem"
        Me.楦頭圖片導入資料庫ToolStripMenuItem.Text = "楦頭圖片導入資料庫"
        '
        '楦頭圖片資料庫ToolStripMenuItem
        '
        Me.楦頭圖片資料庫ToolStripMenuItem.Name = "楦頭圖片資料庫ToolStripMenuItem"
        Me.楦頭圖片資料庫ToolStripMenuItem.Text = "楦頭圖片資料庫"
        '
        '製鞋技術資料管理ToolStripMenuItem
        '
        Me.製鞋技術資料管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.型體控制表ToolStripMenuItem1, Me.部件清單控制表ToolStripMenuItem1, Me.楦頭規格表ToolStripMenuItem, Me.ToolStripSeparator2, Me.模具開發控制表ToolStripMenuItem, Me.鞋樣素描控制表ToolStripMenuItem, Me.形體總表MINIWALLToolStripMenuItem, Me.底台中皮結構ToolStripMenuItem, Me.ToolStripSeparator22, Me.製鞋技術資料庫除錯1ToolStripMenuItem})
        Me.製鞋技術資料管理ToolStripMenuItem.Name = "製鞋技術資料管理ToolStripMenuItem"
        Me.製鞋技術資料管理ToolStripMenuItem.Text = "製鞋技術資料管理"
        '
        '型體控制表ToolStripMenuItem1
        '
        Me.型體控制表ToolStripMenuItem1.Name = "型體控制表ToolStripMenuItem1"
        Me.型體控制表ToolStripMenuItem1.Text = "型體控制表"
        '
        '部件清單控制表ToolStripMenuItem1
        '
        Me.部件清單控制表ToolStripMenuItem1.Name = "部件清單控制表ToolStripMenuItem1"
        Me.部件清單控制表ToolStripMenuItem1.Text = "部件清單控制表"
        '
        '楦頭規格表ToolStripMenuItem
        '
        Me.楦頭規格表ToolStripMenuItem.Name = "楦頭規格表ToolStripMenuItem"
        Me.楦頭規格表ToolStripMenuItem.Text = "楦頭規格表"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        '模具開發控制表ToolStripMenuItem
        '
        Me.模具開發控制表ToolStripMenuItem.Name = "模具開發控制表ToolStripMenuItem"
        Me.模具開發控制表ToolStripMenuItem.Text = "模具開發控制表"
        '
        '鞋樣素描控制表ToolStripMenuItem
        '
        Me.鞋樣素描控制表ToolStripMenuItem.Name = "鞋樣素描控制表ToolStripMenuItem"
        Me.鞋樣素描控制表ToolStripMenuItem.Text = "鞋樣素描控制表"
        '
        '形體總表MINIWALLToolStripMenuItem
        '
        Me.形體總表MINIWALLToolStripMenuItem.Name = "形體總表MINIWALLToolStripMenuItem"
        Me.形體總表MINIWALLToolStripMenuItem.Text = "形體總表MINI WALL"
        '
        '底台中皮結構ToolStripMenuItem
        '
        Me.底台中皮結構ToolStripMenuItem.Name = "底台中皮結構ToolStripMenuItem"
        Me.底台中皮結構ToolStripMenuItem.Text = "底台中皮結構"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        '
        '製鞋技術資料庫除錯1ToolStripMenuItem
        '
        Me.製鞋技術資料庫除錯1ToolStripMenuItem.Name = "製鞋技術資料庫除錯1ToolStripMenuItem"
        Me.製鞋技術資料庫除錯1ToolStripMenuItem.Text = "製鞋技術資料庫除錯1"
        '
        '樣品訂單管理ToolStripMenuItem
        '
        Me.樣品訂單管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.樣品單控制表ToolStripMenuItem, Me.樣品單控制表SHOWToolStripMenuItem, Me.樣品單控制表SALESToolStripMenuItem, Me.樣品單控制表CONFIRMATIONToolStripMenuItem, Me.樣品單控制表FITTINGToolStripMenuItem, Me.ToolStripSeparator7, Me.樣品進度表DEVELOPMENTToolStripMenuItem, Me.樣品進度表SHOWToolStripMenuItem, Me.樣品進度表SALESToolStripMenuItem, Me.樣品進度表CONFIRMATIONToolStripMenuItem, Me.樣品進度表TITTINGToolStripMenuItem, Me.ToolStripSeparator16, Me.樣品進度表英文版DEVELOPMENTToolStripMenuItem, Me.樣品進度表英文版SHOWToolStripMenuItem, Me.樣品進度表英文版SALESToolStripMenuItem, Me.樣品進度表英文版CONFIRMATIONToolStripMenuItem, Me.ToolStripSeparator18, Me.樣品INVOICEDEVELOPMENTToolStripMenuItem, Me.樣品INVOICESHOWToolStripMenuItem, Me.樣品INVOICESALESToolStripMenuItem, Me.樣品INVOICECONFIRMATIONToolStripMenuItem, Me.ToolStripSeparator19, Me.樣品標籤批量列印DEVELOPMENTToolStripMenuItem, Me.樣品標籤批量列印SHOWToolStripMenuItem, Me.樣品標籤批量列印SALESToolStripMenuItem, Me.樣品標籤批量列印CONFIRMATIONToolStripMenuItem, Me.ToolStripSeparator20, Me.METOO專用PAGE導入ToolStripMenuItem, Me.樣品進度表FORMETOOPAG導入ToolStripMenuItem, Me.樣品單資料庫除錯1ToolStripMenuItem})
        Me.樣品訂單管理ToolStripMenuItem.Name = "樣品訂單管理ToolStripMenuItem"
        Me.樣品訂單管理ToolStripMenuItem.Text = "樣品訂單管理"
        '
        '樣品單控制表ToolStripMenuItem
        '
        Me.樣品單控制表ToolStripMenuItem.Name = "樣品單控制表ToolStripMenuItem"
        Me.樣品單控制表ToolStripMenuItem.Text = "樣品單控制表 DEVELOPMENT"
        '
        '樣品單控制表SHOWToolStripMenuItem
        '
        Me.樣品單控制表SHOWToolStripMenuItem.Name = "樣品單控制表SHOWToolStripMenuItem"
        Me.樣品單控制表SHOWToolStripMenuItem.Text = "樣品單控制表 SHOW"
        '
        '樣品單控制表SALESToolStripMenuItem
        '
        Me.樣品單控制表SALESToolStripMenuItem.Name = "樣品單控制表SALESToolStripMenuItem"
        Me.樣品單控制表SALESToolStripMenuItem.Text = "樣品單控制表 SALES"
        '
        '樣品單控制表CONFIRMATIONToolStripMenuItem
        '
        Me.樣品單控制表CONFIRMATIONToolStripMenuItem.Name = "樣品單控制表CONFIRMATIONToolStripMenuItem"
        Me.樣品單控制表CONFIRMATIONToolStripMenuItem.Text = "樣品單控制表 CONFIRMATION"
        '
        '樣品單控制表FITTINGToolStripMenuItem
        '
        Me.樣品單控制表FITTINGToolStripMenuItem.Name = "樣品單控制表FITTINGToolStripMenuItem"
        Me.樣品單控制表FITTINGToolStripMenuItem.Text = "樣品單控制表 FITTING"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        '樣品進度表DEVELOPMENTToolStripMenuItem
        '
        Me.樣品進度表DEVELOPMENTToolStripMenuItem.Name = "樣品進度表DEVELOPMENTToolStripMenuItem"
        Me.樣品進度表DEVELOPMENTToolStripMenuItem.Text = "樣品進度表 DEVELOPMENT"
        '
        '樣品進度表SHOWToolStripMenuItem
        '
        Me.樣品進度表SHOWToolStripMenuItem.Name = "樣品進度表SHOWToolStripMenuItem"
        Me.樣品進度表SHOWToolStripMenuItem.Text = "樣品進度表 SHOW"
        '
        '樣品進度表SALESToolStripMenuItem
        '
        Me.樣品進度表SALESToolStripMenuItem.Name = "樣品進度表SALESToolStripMenuItem"
        Me.樣品進度表SALESToolStripMenuItem.Text = "樣品進度表 SALES"
        '
        '樣品進度表CONFIRMATIONToolStripMenuItem
        '
        Me.樣品進度表CONFIRMATIONToolStripMenuItem.Name = "樣品進度表CONFIRMATIONToolStripMenuItem"
        Me.樣品進度表CONFIRMATIONToolStripMenuItem.Text = "樣品進度表 CONFIRMATION"
        '
        '樣品進度表TITTINGToolStripMenuItem
        '
        Me.樣品進度表TITTINGToolStripMenuItem.Name = "樣品進度表TITTINGToolStripMenuItem"
        Me.樣品進度表TITTINGToolStripMenuItem.Text = "樣品進度表 FITTING"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        '
        '樣品進度表英文版DEVELOPMENTToolStripMenuItem
        '
        Me.樣品進度表英文版DEVELOPMENTToolStripMenuItem.Name = "樣品進度表英文版DEVELOPMENTToolStripMenuItem"
        Me.樣品進度表英文版DEVELOPMENTToolStripMenuItem.Text = "樣品進度表英文版 DEVELOPMENT"
        '
        '樣品進度表英文版SHOWToolStripMenuItem
        '
        Me.樣品進度表英文版SHOWToolStripMenuItem.Name = "樣品進度表英文版SHOWToolStripMenuItem"
        Me.樣品進度表英文版SHOWToolStripMenuItem.Text = "樣品進度表英文版 SHOW"
        '
        '樣品進度表英文版SALESToolStripMenuItem
        '
        Me.樣品進度表英文版SALESToolStripMenuItem.Name = "樣品進度表英文版SALESToolStripMenuItem"
        Me.樣品進度表英文版SALESToolStripMenuItem.Text = "樣品進度表英文版 SALES"
        '
        '樣品進度表英文版CONFIRMATIONToolStripMenuItem
        '
        Me.樣品進度表英文版CONFIRMATIONToolStripMenuItem.Name = "樣品進度表英文版CONFIRMATIONToolStripMenuItem"
        Me.樣品進度表英文版CONFIRMATIONToolStripMenuItem.Text = "樣品進度表英文版 CONFIRMATION"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        '
        '樣品INVOICEDEVELOPMENTToolStripMenuItem
        '
        Me.樣品INVOICEDEVELOPMENTToolStripMenuItem.Name = "樣品INVOICEDEVELOPMENTToolStripMenuItem"
        Me.樣品INVOICEDEVELOPMENTToolStripMenuItem.Text = "樣品INVOICE DEVELOPMENT"
        '
        '樣品INVOICESHOWToolStripMenuItem
        '
        Me.樣品INVOICESHOWToolStripMenuItem.Name = "樣品INVOICESHOWToolStripMenuItem"
        Me.樣品INVOICESHOWToolStripMenuItem.Text = "樣品INVOICE SHOW"
        '
        '樣品INVOICESALESToolStripMenuItem
        '
        Me.樣品INVOICESALESToolStripMenuItem.Name = "樣品INVOICESALESToolStripMenuItem"
        Me.樣品INVOICESALESToolStripMenuItem.Text = "樣品INVOICE SALES"
        '
        '樣品INVOICECONFIRMATIONToolStripMenuItem
        '
        Me.樣品INVOICECONFIRMATIONToolStripMenuItem.Name = "樣品INVOICECONFIRMATIONToolStripMenuItem"
        Me.樣品INVOICECONFIRMATIONToolStripMenuItem.Text = "樣品INVOICE CONFIRMATION"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        '
        '樣品標籤批量列印DEVELOPMENTToolStripMenuItem
        '
        Me.樣品標籤批量列印DEVELOPMENTToolStripMenuItem.Name = "樣品標籤批量列印DEVELOPMENTToolStripMenuItem"
        Me.樣品標籤批量列印DEVELOPMENTToolStripMenuItem.Text = "樣品標籤批量列印 DEVELOPMENT"
        '
        '樣品標籤批量列印SHOWToolStripMenuItem
        '
        Me.樣品標籤批量列印SHOWToolStripMenuItem.Name = "樣品標籤批量列印SHOWToolStripMenuItem"
        Me.樣品標籤批量列印SHOWToolStripMenuItem.Text = "樣品標籤批量列印 SHOW"
        '
        '樣品標籤批量列印SALESToolStripMenuItem
        '
        Me.樣品標籤批量列印SALESToolStripMenuItem.Name = "樣品標籤批量列印SALESToolStripMenuItem"
        Me.樣品標籤批量列印SALESToolStripMenuItem.Text = "樣品標籤批量列印 SALES"
        '
        '樣品標籤批量列印CONFIRMATIONToolStripMenuItem
        '
        Me.樣品標籤批量列印CONFIRMATIONToolStripMenuItem.Name = "樣品標籤批量列印CONFIRMATIONToolStripMenuItem"
        Me.樣品標籤批量列印CONFIRMATIONToolStripMenuItem.Text = "樣品標籤批量列印 CONFIRMATION"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        '
        'METOO專用PAGE導入ToolStripMenuItem
        '
        Me.METOO專用PAGE導入ToolStripMenuItem.Name = "METOO專用PAGE導入ToolStripMenuItem"
        Me.METOO專用PAGE導入ToolStripMenuItem.Text = "METOO專用PAGE導入"
        '
        '樣品進度表FORMETOOPAG導入ToolStripMenuItem
        '
        Me.樣品進度表FORMETOOPAG導入ToolStripMenuItem.Name = "樣品進度表FORMETOOPAG導入ToolStripMenuItem"
        Me.樣品進度表FORMETOOPAG導入ToolStripMenuItem.Text = "樣品進度表FOR METOO PAG導入"
        '
        '樣品單資料庫除錯1ToolStripMenuItem
        '
        Me.樣品單資料庫除錯1ToolStripMenuItem.Name = "樣品單資料庫除錯1ToolStripMenuItem"
        Me.樣品單資料庫除錯1ToolStripMenuItem.Text = "樣品單資料庫除錯1"
        '
        '量產訂單管理ToolStripMenuItem
        '
        Me.量產訂單管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.預告訂單控制表ToolStripMenuItem, Me.預告訂單轉量產訂單ToolStripMenuItem, Me.ToolStripSeparator24, Me.量產訂單輸入ToolStripMenuItem, Me.量產訂單控制表ToolStripMenuItem, Me.ToolStripSeparator12, Me.量產CXL訂單紀錄表ToolStripMenuItem, Me.量產出貨明細表ToolStripMenuItem, Me.ToolStripSeparator13, Me.量產進度表ToolStripMenuItem, Me.FACTORY資料管理ToolStripMenuItem, Me.DELIVERYADDRESS資料管理ToolStripMenuItem})
        Me.量產訂單管理ToolStripMenuItem.Name = "量產訂單管理ToolStripMenuItem"
        Me.量產訂單管理ToolStripMenuItem.Text = "量產訂單管理"
        '
        '預告訂單控制表ToolStripMenuItem
        '
        Me.預告訂單控制表ToolStripMenuItem.Name = "預告訂單控制表ToolStripMenuItem"
        Me.預告訂單控制表ToolStripMenuItem.Text = "預告訂單控制表"
        '
        '預告訂單轉量產訂單ToolStripMenuItem
        '
        Me.預告訂單轉量產訂單ToolStripMenuItem.Name = "預告訂單轉量產訂單ToolStripMenuItem"
        Me.預告訂單轉量產訂單ToolStripMenuItem.Text = "預告訂單轉量產訂單"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        '
        '量產訂單輸入ToolStripMenuItem
        '
        Me.量產訂單輸入ToolStripMenuItem.Name = "量產訂單輸入ToolStripMenuItem"
        Me.量產訂單輸入ToolStripMenuItem.Text = "量產訂單輸入"
        '
        '量產訂單控制表ToolStripMenuItem
        '
        Me.量產訂單控制表ToolStripMenuItem.Name = "量產訂單控制表ToolStripMenuItem"
        Me.量產訂單控制表ToolStripMenuItem.Text = "量產訂單控制表"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        '
        '量產CXL訂單紀錄表ToolStripMenuItem
        '
        Me.量產CXL訂單紀錄表ToolStripMenuItem.Name = "量產CXL訂單紀錄表ToolStripMenuItem"
        Me.量產CXL訂單紀錄表ToolStripMenuItem.Text = "量產CXL訂單紀錄表"
        '
        '量產出貨明細表ToolStripMenuItem
        '
        Me.量產出貨明細表ToolStripMenuItem.Name = "量產出貨明細表ToolStripMenuItem"
        Me.量產出貨明細表ToolStripMenuItem.Text = "量產出貨明細表"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        '
        '量產進度表ToolStripMenuItem
        '
        Me.量產進度表ToolStripMenuItem.Name = "量產進度表ToolStripMenuItem"
        Me.量產進度表ToolStripMenuItem.Text = "量產進度表"
        '
        'FACTORY資料管理ToolStripMenuItem
        '
        Me.FACTORY資料管理ToolStripMenuItem.Name = "FACTORY資料管理ToolStripMenuItem"
        Me.FACTORY資料管理ToolStripMenuItem.Text = "FACTORY資料管理"
        '
        'DELIVERYADDRESS資料管理ToolStripMenuItem
        '
        Me.DELIVERYADDRESS資料管理ToolStripMenuItem.Name = "DELIVERYADDRESS資料管理ToolStripMenuItem"
        Me.DELIVERYADDRESS資料管理ToolStripMenuItem.Text = "DELIVERY ADDRESS資料管理"
        '
        '成本系統管理ToolStripMenuItem
        '
        Me.成本系統管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.歷史單價紀錄表ToolStripMenuItem, Me.樣品報價控制表ToolStripMenuItem, Me.ToolStripSeparator23, Me.訂單價格利潤明細表ToolStripMenuItem, Me.ToolStripSeparator11, Me.成本資料庫管理ToolStripMenuItem})
        Me.成本系統管理ToolStripMenuItem.Name = "成本系統管理ToolStripMenuItem"
        Me.成本系統管理ToolStripMenuItem.Text = "成本系統管理"
        '
        '歷史單價紀錄表ToolStripMenuItem
        '
        Me.歷史單價紀錄表ToolStripMenuItem.Name = "歷史單價紀錄表ToolStripMenuItem"
        Me.歷史單價紀錄表ToolStripMenuItem.Text = "歷史單價紀錄表"
        '
        '樣品報價控制表ToolStripMenuItem
        '
        Me.樣品報價控制表ToolStripMenuItem.Name = "樣品報價控制表ToolStripMenuItem"
        Me.樣品報價控制表ToolStripMenuItem.Text = "樣品報價控制表"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        '
        '訂單價格利潤明細表ToolStripMenuItem
        '
        Me.訂單價格利潤明細表ToolStripMenuItem.Name = "訂單價格利潤明細表ToolStripMenuItem"
        Me.訂單價格利潤明細表ToolStripMenuItem.Text = "訂單價格利潤明細表"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        '
        '成本資料庫管理ToolStripMenuItem
        '
        Me.成本資料庫管理ToolStripMenuItem.Name = "成本資料庫管理ToolStripMenuItem"
        Me.成本資料庫管理ToolStripMenuItem.Text = "成本資料庫管理"
        '
        '財務系統管理ToolStripMenuItem
        '
        Me.財務系統管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.零用金支付申請ToolStripMenuItem1, Me.零用金支付審核ToolStripMenuItem2, Me.零用金支付核准ToolStripMenuItem3, Me.零用金支付單列印ToolStripMenuItem4, Me.零用金支付對帳表ToolStripMenuItem, Me.簽名檔管理ToolStripMenuItem})
        Me.財務系統管理ToolStripMenuItem.Name = "財務系統管理ToolStripMenuItem"
        Me.財務系統管理ToolStripMenuItem.Text = "財務系統管理"
        '
        '零用金支付申請ToolStripMenuItem1
        '
        Me.零用金支付申請ToolStripMenuItem1.Name = "零用金支付申請ToolStripMenuItem1"
        Me.零用金支付申請ToolStripMenuItem1.Text = "零用金支付申請"
        '
        '零用金支付審核ToolStripMenuItem2
        '
        Me.零用金支付審核ToolStripMenuItem2.Name = "零用金支付審核ToolStripMenuItem2"
        Me.零用金支付審核ToolStripMenuItem2.Text = "零用金支付審核"
        '
        '零用金支付核准ToolStripMenuItem3
        '
        Me.零用金支付核准ToolStripMenuItem3.Name = "零用金支付核准ToolStripMenuItem3"
        Me.零用金支付核准ToolStripMenuItem3.Text = "零用金支付核准"
        '
        '零用金支付單列印ToolStripMenuItem4
        '
        Me.零用金支付單列印ToolStripMenuItem4.Name = "零用金支付單列印ToolStripMenuItem4"
        Me.零用金支付單列印ToolStripMenuItem4.Text = "零用金支付單列印"
        '
        '零用金支付對帳表ToolStripMenuItem
        '
        Me.零用金支付對帳表ToolStripMenuItem.Name = "零用金支付對帳表ToolStripMenuItem"
        Me.零用金支付對帳表ToolStripMenuItem.Text = "零用金支付對帳表"
        '
        '簽名檔管理ToolStripMenuItem
        '
        Me.簽名檔管理ToolStripMenuItem.Name = "簽名檔管理ToolStripMenuItem"
        Me.簽名檔管理ToolStripMenuItem.Text = "簽名檔管理"
        '
        '採購系統管理ToolStripMenuItem
        '
        Me.採購系統管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.供應商管理ToolStripMenuItem, Me.一般物料供應商資料管理ToolStripMenuItem, Me.ToolStripSeparator3, Me.一般物料請購單申請ToolStripMenuItem, Me.一般物料請購單核准ToolStripMenuItem, Me.一般物料請購單一覽表ToolStripMenuItem, Me.ToolStripSeparator6, Me.樣品物料調料單申請ToolStripMenuItem, Me.ToolStripSeparator14, Me.樣品物料調料單核準ToolStripMenuItem, Me.樣品物料調料單一覽表ToolStripMenuItem, Me.ToolStripSeparator15})
        Me.採購系統管理ToolStripMenuItem.Name = "採購系統管理ToolStripMenuItem"
        Me.採購系統管理ToolStripMenuItem.Text = "採購系統管理"
        '
        '供應商管理ToolStripMenuItem
        '
        Me.供應商管理ToolStripMenuItem.Name = "供應商管理ToolStripMenuItem"
        Me.供應商管理ToolStripMenuItem.Text = "供應商管理"
        '
        '一般物料供應商資料管理ToolStripMenuItem
        '
        Me.一般物料供應商資料管理ToolStripMenuItem.Name = "一般物料供應商資料管理ToolStripMenuItem"
        Me.一般物料供應商資料管理ToolStripMenuItem.Text = "一般物料供應商資料管理"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        '一般物料請購單申請ToolStripMenuItem
        '
        Me.一般物料請購單申請ToolStripMenuItem.Name = "一般物料請購單申請ToolStripMenuItem"
        Me.一般物料請購單申請ToolStripMenuItem.Text = "一般物料請購單申請"
        '
        '一般物料請購單核准ToolStripMenuItem
        '
        Me.一般物料請購單核准ToolStripMenuItem.Name = "一般物料請購單核准ToolStripMenuItem"
        Me.一般物料請購單核准ToolStripMenuItem.Text = "一般物料請購單核准"
        '
        '一般物料請購單一覽表ToolStripMenuItem
        '
        Me.一般物料請購單一覽表ToolStripMenuItem.Name = "一般物料請購單一覽表ToolStripMenuItem"
        Me.一般物料請購單一覽表ToolStripMenuItem.Text = "一般物料請購單一覽表"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        '樣品物料調料單申請ToolStripMenuItem
        '
        Me.樣品物料調料單申請ToolStripMenuItem.Name = "樣品物料調料單申請ToolStripMenuItem"
        Me.樣品物料調料單申請ToolStripMenuItem.Text = "樣品物料調料單申請"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        '
        '樣品物料調料單核準ToolStripMenuItem
        '
        Me.樣品物料調料單核準ToolStripMenuItem.Name = "樣品物料調料單核準ToolStripMenuItem"
        Me.樣品物料調料單核準ToolStripMenuItem.Text = "樣品物料調料單核準"
        '
        '樣品物料調料單一覽表ToolStripMenuItem
        '
        Me.樣品物料調料單一覽表ToolStripMenuItem.Name = "樣品物料調料單一覽表ToolStripMenuItem"
        Me.樣品物料調料單一覽表ToolStripMenuItem.Text = "樣品物料調料單一覽表"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        '
        '人事系統管理ToolStripMenuItem
        '
        Me.人事系統管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.人員入職資料表ToolStripMenuItem, Me.人員考勤明細表ToolStripMenuItem, Me.ToolStripSeparator8, Me.請假申請ToolStripMenuItem, Me.請假核准ToolStripMenuItem, Me.ToolStripSeparator9, Me.考勤打卡資料補登ToolStripMenuItem, Me.ToolStripSeparator10, Me.人員ID卡系統配置設定ToolStripMenuItem, Me.ToolStripSeparator17, Me.人員行政物料領用記錄表ToolStripMenuItem})
        Me.人事系統管理ToolStripMenuItem.Name = "人事系統管理ToolStripMenuItem"
        Me.人事系統管理ToolStripMenuItem.Text = "人事系統管理"
        '
        '人員入職資料表ToolStripMenuItem
        '
        Me.人員入職資料表ToolStripMenuItem.Name = "人員入職資料表ToolStripMenuItem"
        Me.人員入職資料表ToolStripMenuItem.Text = "人員入職資料表"
        '
        '人員考勤明細表ToolStripMenuItem
        '
        Me.人員考勤明細表ToolStripMenuItem.Name = "人員考勤明細表ToolStripMenuItem"
        Me.人員考勤明細表ToolStripMenuItem.Text = "人員考勤明細表"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        '請假申請ToolStripMenuItem
        '
        Me.請假申請ToolStripMenuItem.Name = "請假申請ToolStripMenuItem"
        Me.請假申請ToolStripMenuItem.Text = "請假申請"
        '
        '請假核准ToolStripMenuItem
        '
        Me.請假核准ToolStripMenuItem.Name = "請假核准ToolStripMenuItem"
        Me.請假核准ToolStripMenuItem.Text = "請假核准"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        '考勤打卡資料補登ToolStripMenuItem
        '
        Me.考勤打卡資料補登ToolStripMenuItem.Name = "考勤打卡資料補登ToolStripMenuItem"
        Me.考勤打卡資料補登ToolStripMenuItem.Text = "考勤打卡資料補登"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        '
        '人員ID卡系統配置設定ToolStripMenuItem
        '
        Me.人員ID卡系統配置設定ToolStripMenuItem.Name = "人員ID卡系統配置設定ToolStripMenuItem"
        Me.人員ID卡系統配置設定ToolStripMenuItem.Text = "人員ID卡系統配置設定"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        '
        '人員行政物料領用記錄表ToolStripMenuItem
        '
        Me.人員行政物料領用記錄表ToolStripMenuItem.Name = "人員行政物料領用記錄表ToolStripMenuItem"
        Me.人員行政物料領用記錄表ToolStripMenuItem.Text = "人員行政物料領用記錄表"
        '
        '品保系統管理ToolStripMenuItem
        '
        Me.品保系統管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.試穿訂料授權書ToolStripMenuItem1, Me.ToolStripSeparator21, Me.驗貨報告圖片導入資料庫ToolStripMenuItem, Me.驗貨報告資料庫ToolStripMenuItem, Me.保證書出貨統計資料ToolStripMenuItem})
        Me.品保系統管理ToolStripMenuItem.Name = "品保系統管理ToolStripMenuItem"
        Me.品保系統管理ToolStripMenuItem.Text = "品保系統管理"
        '
        '試穿訂料授權書ToolStripMenuItem1
        '
        Me.試穿訂料授權書ToolStripMenuItem1.Name = "試穿訂料授權書ToolStripMenuItem1"
        Me.試穿訂料授權書ToolStripMenuItem1.Text = "試穿訂料授權書"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        '
        '驗貨報告圖片導入資料庫ToolStripMenuItem
        '
        Me.驗貨報告圖片導入資料庫ToolStripMenuItem.Name = "驗貨報告圖片導入資料庫ToolStripMenuItem"
        Me.驗貨報告圖片導入資料庫ToolStripMenuItem.Text = "驗貨報告圖片導入資料庫"
        '
        '驗貨報告資料庫ToolStripMenuItem
        '
        Me.驗貨報告資料庫ToolStripMenuItem.Name = "驗貨報告資料庫ToolStripMenuItem"
        Me.驗貨報告資料庫ToolStripMenuItem.Text = "驗貨報告資料庫"
        '
        '保證書出貨統計資料ToolStripMenuItem
        '
        Me.保證書出貨統計資料ToolStripMenuItem.Name = "保證書出貨統計資料ToolStripMenuItem"
        Me.保證書出貨統計資料ToolStripMenuItem.Text = "保證書出貨統計資料"
        '
        '共享文件夾_tsm
        '
        Me.共享文件夾_tsm.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.METOODEVELOPToolStripMenuItem, Me.DORDELIADEVELOPToolStripMenuItem, Me.METOOBUSINESSToolStripMenuItem, Me.METOOPREPRODUCTIONToolStripMenuItem})
        Me.共享文件夾_tsm.Name = "共享文件夾_tsm"
        Me.共享文件夾_tsm.Text = "共享文件夾"
        '
        'METOODEVELOPToolStripMenuItem
        '
        Me.METOODEVELOPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SKETCHToolStripMenuItem, Me.PHOTOSToolStripMenuItem, Me.PROTOTYPEToolStripMenuItem, Me.SALESSAMPLEToolStripMenuItem, Me.ORIGINALSAMPLEToolStripMenuItem, Me.OTHERSToolStripMenuItem})
        Me.METOODEVELOPToolStripMenuItem.Name = "METOODEVELOPToolStripMenuItem"
        Me.METOODEVELOPToolStripMenuItem.Text = "METOO DEVELOP"
        '
        'SKETCHToolStripMenuItem
        '
        Me.SKETCHToolStripMenuItem.Name = "SKETCHToolStripMenuItem"
        Me.SKETCHToolStripMenuItem.Text = "SKETCH"
        '
        'PHOTOSToolStripMenuItem
        '
        Me.PHOTOSToolStripMenuItem.Name = "PHOTOSToolStripMenuItem"
        Me.PHOTOSToolStripMenuItem.Text = "PHOTOS"
        '
        'PROTOTYPEToolStripMenuItem
        '
        Me.PROTOTYPEToolStripMenuItem.Name = "PROTOTYPEToolStripMenuItem"
        Me.PROTOTYPEToolStripMenuItem.Text = "PROTOTYPE"
        '
        'SALESSAMPLEToolStripMenuItem
        '
        Me.SALESSAMPLEToolStripMenuItem.Name = "SALESSAMPLEToolStripMenuItem"
        Me.SALESSAMPLEToolStripMenuItem.Text = "SALES SAMPLE"
        '
        'ORIGINALSAMPLEToolStripMenuItem
        '
        Me.ORIGINALSAMPLEToolStripMenuItem.Name = "ORIGINALSAMPLEToolStripMenuItem"
        Me.ORIGINALSAMPLEToolStripMenuItem.Text = "ORIGINAL SAMPLE"
        '
        'OTHERSToolStripMenuItem
        '
        Me.OTHERSToolStripMenuItem.Name = "OTHERSToolStripMenuItem"
        Me.OTHERSToolStripMenuItem.Text = "OTHERS"
        '
        'DORDELIADEVELOPToolStripMenuItem
        '
        Me.DORDELIADEVELOPToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SKETCHToolStripMenuItem1, Me.PHOTOSToolStripMenuItem1, Me.PROTOTYPEToolStripMenuItem1, Me.SALESSAMPLEToolStripMenuItem1, Me.ORIGINALToolStripMenuItem, Me.OTHERSToolStripMenuItem1})
        Me.DORDELIADEVELOPToolStripMenuItem.Name = "DORDELIADEVELOPToolStripMenuItem"
        Me.DORDELIADEVELOPToolStripMenuItem.Text = "DORDELIA DEVELOP"
        '
        'SKETCHToolStripMenuItem1
        '
        Me.SKETCHToolStripMenuItem1.Name = "SKETCHToolStripMenuItem1"
        Me.SKETCHToolStripMenuItem1.Text = "SKETCH"
        '
        'PHOTOSToolStripMenuItem1
        '
        Me.PHOTOSToolStripMenuItem1.Name = "PHOTOSToolStripMenuItem1"
        Me.PHOTOSToolStripMenuItem1.Text = "PHOTOS"
        '
        'PROTOTYPEToolStripMenuItem1
        '
        Me.PROTOTYPEToolStripMenuItem1.Name = "PROTOTYPEToolStripMenuItem1"
        Me.PROTOTYPEToolStripMenuItem1.Text = "PROTOTYPE"
        '
        'SALESSAMPLEToolStripMenuItem1
        '
        Me.SALESSAMPLEToolStripMenuItem1.Name = "SALESSAMPLEToolStripMenuItem1"
        Me.SALESSAMPLEToolStripMenuItem1.Text = "SALES SAMPLE"
        '
        'ORIGINALToolStripMenuItem
        '
        Me.ORIGINALToolStripMenuItem.Name = "ORIGINALToolStripMenuItem"
        Me.ORIGINALToolStripMenuItem.Text = "ORIGINAL"
        '
        'OTHERSToolStripMenuItem1
        '
        Me.OTHERSToolStripMenuItem1.Name = "OTHERSToolStripMenuItem1"
        Me.OTHERSToolStripMenuItem1.Text = "OTHERS"
        '
        'METOOBUSINESSToolStripMenuItem
        '
        Me.METOOBUSINESSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CAPACITYToolStripMenuItem, Me.OFFICIALORDERSToolStripMenuItem, Me.PACKINGToolStripMenuItem, Me.PRODUCTIONSCHEDULEToolStripMenuItem, Me.OTHERSToolStripMenuItem2})
        Me.METOOBUSINESSToolStripMenuItem.Name = "METOOBUSINESSToolStripMenuItem"
        Me.METOOBUSINESSToolStripMenuItem.Text = "METOO BUSINESS"
        '
        'CAPACITYToolStripMenuItem
        '
        Me.CAPACITYToolStripMenuItem.Name = "CAPACITYToolStripMenuItem"
        Me.CAPACITYToolStripMenuItem.Text = "CAPACITY"
        '
        'OFFICIALORDERSToolStripMenuItem
        '
        Me.OFFICIALORDERSToolStripMenuItem.Name = "OFFICIALORDERSToolStripMenuItem"
        Me.OFFICIALORDERSToolStripMenuItem.Text = "OFFICIAL ORDERS"
        '
        'PACKINGToolStripMenuItem
        '
        Me.PACKINGToolStripMenuItem.Name = "PACKINGToolStripMenuItem"
        Me.PACKINGToolStripMenuItem.Text = "PACKING"
        '
        'PRODUCTIONSCHEDULEToolStripMenuItem
        '
        Me.PRODUCTIONSCHEDULEToolStripMenuItem.Name = "PRODUCTIONSCHEDULEToolStripMenuItem"
        Me.PRODUCTIONSCHEDULEToolStripMenuItem.Text = "PRODUCTION SCHEDULE"
        '
        'OTHERSToolStripMenuItem2
        '
        Me.OTHERSToolStripMenuItem2.Name = "OTHERSToolStripMenuItem2"
        Me.OTHERSToolStripMenuItem2.Text = "OTHERS"
        '
        'METOOPREPRODUCTIONToolStripMenuItem
        '
        Me.METOOPREPRODUCTIONToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.COMMERCIALAZITIONREPORTToolStripMenuItem, Me.FITTINGToolStripMenuItem, Me.PRODUCTIONSPECToolStripMenuItem, Me.OTHERSToolStripMenuItem3})
        Me.METOOPREPRODUCTIONToolStripMenuItem.Name = "METOOPREPRODUCTIONToolStripMenuItem"
        Me.METOOPREPRODUCTIONToolStripMenuItem.Text = "METOO PREPRODUCTION"
        '
        'COMMERCIALAZITIONREPORTToolStripMenuItem
        '
        Me.COMMERCIALAZITIONREPORTToolStripMenuItem.Name = "COMMERCIALAZITIONREPORTToolStripMenuItem"
        Me.COMMERCIALAZITIONREPORTToolStripMenuItem.Text = "COMMERCIALAZITION REPORT"
        '
        'FITTINGToolStripMenuItem
        '
        Me.FITTINGToolStripMenuItem.Name = "FITTINGToolStripMenuItem"
        Me.FITTINGToolStripMenuItem.Text = "FITTING"
        '
        'PRODUCTIONSPECToolStripMenuItem
        '
        Me.PRODUCTIONSPECToolStripMenuItem.Name = "PRODUCTIONSPECToolStripMenuItem"
        Me.PRODUCTIONSPECToolStripMenuItem.Text = "PRODUCTION SPEC"
        '
        'OTHERSToolStripMenuItem3
        '
        Me.OTHERSToolStripMenuItem3.Name = "OTHERSToolStripMenuItem3"
        Me.OTHERSToolStripMenuItem3.Text = "OTHERS"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Text = "視窗(&W)"
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Text = "新視窗(&N)"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Text = "重疊顯示(&C)"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Text = "垂直並排(&V)"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Text = "水平並排(&H)"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Text = "全部關閉(&L)"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Text = "排列圖示(&A)"
        '
        '零用金支付申請ToolStripMenuItem
        '
        Me.零用金支付申請ToolStripMenuItem.Name = "零用金支付申請ToolStripMenuItem"
        Me.零用金支付申請ToolStripMenuItem.Text = "零用金支付申請"
        '
        '零用金支付審核ToolStripMenuItem
        '
        Me.零用金支付審核ToolStripMenuItem.Name = "零用金支付審核ToolStripMenuItem"
        Me.零用金支付審核ToolStripMenuItem.Text = "零用金支付審核"
        '
        '零用金支付核准ToolStripMenuItem
        '
        Me.零用金支付核准ToolStripMenuItem.Name = "零用金支付核准ToolStripMenuItem"
        Me.零用金支付核准ToolStripMenuItem.Text = "零用金支付核准"
        '
        '零用金支付單列印ToolStripMenuItem
        '
        Me.零用金支付單列印ToolStripMenuItem.Name = "零用金支付單列印ToolStripMenuItem"
        Me.零用金支付單列印ToolStripMenuItem.Text = "零用金支付單列印"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 707)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1350, 22)
        Me.StatusStrip1.TabIndex = 4
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "處理進度"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(300, 16)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Text = ""
        '
        'ComboBox3
        '
        Me.ComboBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Items.AddRange(New Object() {"主畫面", "系統運作流程邏輯01"})
        Me.ComboBox3.Location = New System.Drawing.Point(1100, 706)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(150, 24)
        Me.ComboBox3.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(1260, 679)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 26)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "計算機"
        Me.ToolTip.SetToolTip(Me.Button1, "開啟計算機")
        Me.Button1.UseVisualStyleBackColor = True
        '
        '除錯_dgv
        '
        Me.除錯_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.除錯_dgv.Location = New System.Drawing.Point(-1000, -1000)
        Me.除錯_dgv.Name = "除錯_dgv"
        Me.除錯_dgv.Size = New System.Drawing.Size(500, 150)
        Me.除錯_dgv.TabIndex = 2
        '
        '合計_TSSL
        '
        Me.合計_TSSL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.合計_TSSL.AutoSize = True
        Me.合計_TSSL.Location = New System.Drawing.Point(980, 710)
        Me.合計_TSSL.Name = "合計_TSSL"
        Me.合計_TSSL.Size = New System.Drawing.Size(60, 16)
        Me.合計_TSSL.TabIndex = 3
        Me.合計_TSSL.Text = "合計 : 0"
        '
        'JALRORIA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1350, 729)
        Me.Controls.Add(Me.合計_TSSL)
        Me.Controls.Add(Me.除錯_dgv)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "JALRORIA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALRORIA 生產管理系統"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.除錯_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
