''' <summary>
''' Global variables: the user and FTP data filled in at login, query parameters passed between screens, print hand-over values and list-edit flags.
''' </summary>
Module 全域變數
#Region "登入與連線"
    ''' <summary>
    ''' Every flag starts False until some screen sets it.
    ''' </summary>
    Public gUserName As String
    Public g_conn_type As String
    Public Const 版本 As String = "01.00.0000"
    Public 登入人IP As String
    Public SQL密碼 As String
    Public 登入人部門 As String
    Public 員工編號 As String
    ''' <summary>
    ''' These are 96 slots, CC(0) to CC(95), the same count as the CC00–CC95 columns in 登入權限.
    ''' </summary>
    Public CC(95) As Boolean
    ''' <summary>
    ''' The list ends with FROM, so a query built from it must append the table name right after it.
    ''' </summary>
    Public ReadOnly 登入權限 As String = "姓名, 帳號, 密碼, 部門, 職稱, 員工編號, ID卡號, CC00, CC01, CC02, CC03, CC04, CC05, CC06, CC07, CC08, CC09, CC10, CC11, CC12, CC13, CC14, CC15, CC16, CC17, CC18, CC19, CC20, CC21, CC22, CC23, CC24, CC25, CC26, CC27, CC28, CC29, CC30, CC31, CC32, CC33, CC34, CC35, CC36, CC37, CC38, CC39, CC40, CC41, CC42, CC43, CC44, CC45, CC46, CC47, CC48, CC49, CC50, CC51, CC52, CC53, CC54, CC55, CC56, CC57, CC58, CC59, CC60, CC61, CC62, CC63, CC64, CC65, CC66, CC67, CC68, CC69, CC70, CC71, CC72, CC73, CC74, CC75, CC76, CC77, CC78, CC79, CC80, CC81, CC82, CC83, CC84, CC85, CC86, CC87, CC88, CC89, CC90, CC91, CC92, CC93, CC94, CC95 FROM"
    Public AA(14) As String
    Public Target As String
    Public Target1 As String
    Public Target2 As String
    Public 圖片庫 As String
    Public FTP帳號 As String
    Public FTP密碼 As String
    Public FTP實體位置 As String
#End Region

#Region "查詢參數"
    ''' <summary>
    ''' When one As clause closes a comma list, every name in the list gets that type, so all of
    ''' these are String.
    ''' </summary>
    Public PA, PA1, PA2, PA3, PA4, PA5, PA6, PA7, PA8, PA9, PA10, PA11, PA12, PA13, PA14, PA15, PA16 As String
    Public PA17, PA18, PA19, PA20, PA21, PA22, PA23, PA24, PA25, PA26, PA27, PA28, PA29, PA30, PA31, PA32, PA33 As String
    Public OD(45) As String
    Public DTPs(6) As String
    Public DTP, DTP1, DTP2, DTP3, DTP4, DTP5 As String
    Public 新流水號1, 新流水號4, 新流水號5, 新項次, 編號 As String
    Public WW, WWW, ESTR, EDFR, EDRW, XXCC, WWD1, WWD2, WWD3, AASS, SSDD, GGHH As String
    Public KKOO As Integer
    Public 驗貨報告, 簽核圖片編號, file_name As String
    Public KKKJJ, KKKJJ2, KKKJJ3, kkk1, kkk2, kkk3, kkk4, kkk5, kkk6, DDFF, 條件變更 As String
    Public gUnion_SQL_查詢字串 As String = ""
#End Region

#Region "列印與選單交接"
    ''' <summary>
    ''' 列印_樣品單 uses 列印用SQL and 列印用SQL2 as the SO and 版次 filters in its parts query.
    ''' </summary>
    Public 列印用SQL, 列印用SQL1, 列印用SQL2 As String
    Public 樣品進度表分類1, 樣品進度表分類2, 樣品進度表分類3, 樣品進度表分類4, 樣品進度表分類5, 樣品備註 As String
#End Region

#Region "清單修改旗標"
    Public 季節清單修改, 客戶清單修改, 工廠清單修改, 顏色清單修改, 模具用結構, 模具用材質, 楦頭編碼修改 As Boolean
    Public 部門清單修改, 職稱清單修改, 港口清單修改, 供應商清單修改, 國家清單修改, PURPOSE清單修改, 部件清單修改 As Boolean
    Public 交貨條件修改, 到港清單修改, 交貨管道修改, 行政物料, 訂單顏色修改, 廠商類別修改, INVOICE用客戶資料 As Boolean
#End Region

#Region "進度條"
    ''' <summary>
    ''' 進度條 only ever adds to 最終數, so 最終數 must be set back to 0, and 資料數 set, before each counted
    ''' loop.
    ''' </summary>
    Public 資料數, 最終數, 分母, 圖庫限制 As Integer
    Public 分段1, 分段2, 分段3, 分段4 As Double
    Public 進度條後墜 As String

    Public Class MyModule1
        ''' <summary>Called once per record of a loop: adds one to 最終數, and the main window's progress bar shows 最終數 / 資料數.</summary>
        Public Shared Sub 進度條()
            最終數 += 1
            ' The \ operator floors the percentage, and Math.Min caps it at 100 if 最終數 runs past
            ' 資料數. Example: 7 of 20 records gives 35. A 資料數 of 0 skips the update instead of
            ' dividing by zero.
            If 資料數 > 0 Then My.Forms.JALRORIA.ToolStripProgressBar1.Value = Math.Min(100, 最終數 * 100 \ 資料數)
        End Sub
    End Class
#End Region
End Module
