Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>樣品INVOICE (DEVELOPMENT): open a new INVOICE, add samples and save, edit an existing INVOICE, print, an unsaved INVOICE deleted on close, checks on adding details.</summary>
<TestFixture>
Public Class 樣品INVOICE測試
    Private 畫面 As 樣品INVOICE
    ''' <summary>
    ''' Set in SetUp before each test; 流水號 is the sample line whose 寄出 the tests read.
    ''' </summary>
    Private UPS, ATTN, SO, 型體, 流水號 As String

    <SetUp>
    Public Sub 開啟()
        ' An ATTN row with phone 02-1234 and a DEVELOPMENT sample order with two parts are
        ' prepared before the screen opens.
        UPS = 唯一("UPS") : ATTN = 唯一("ATTN") : SO = 唯一("SO") : 型體 = 唯一("IV")
        測試環境.執行("INSERT INTO INVOICE用客戶資料 (ATTN, TEL) VALUES (@P1, N'02-1234')", ATTN)
        流水號 = 樣品測試.樣品單(SO, "V01", "SS24", 唯一("C"), "DEVELOPMENT", 型體)
        樣品測試.部件(SO, "V01", 流水號, "A.面料", "牛皮Leather")
        樣品測試.部件(SO, "V01", 流水號, "E.OUTSOLE 大底", "橡膠Rubber")
        登入.管理員().樣品INVOICEDEVELOPMENTToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.樣品INVOICE
    End Sub

    <TearDown>
    Public Sub 關閉()
        樣品測試.關閉(畫面)
    End Sub

    ''' <summary>
    ''' Fills the INVOICE header and starts a new one; passing NA as the carton count makes the
    ''' header incomplete.
    ''' </summary>
    Private Sub 準備(Optional 箱數 As String = "2 CARTONS")
        畫面.UPS_tb.Text = UPS
        畫面.ATTN_cb.Text = ATTN
        畫面.Custon_cb.Text = 箱數
        畫面.準備新增_bt.PerformClick()
    End Sub

    ''' <summary>
    ''' Picks the prepared order in 表單3_dgv and sets the quantity to send, the material and the
    ''' size.
    ''' </summary>
    Private Sub 選樣品(雙數 As String)
        點選列(畫面.表單3_dgv, "SO", SO)
        畫面.本次寄出數_tb.Text = 雙數
        畫面.材質_cb.Text = "皮"
        畫面.GenderSizeFoot_cb.Text = "WS 5#"
    End Sub

    Private Function 寄出() As Decimal
        Return 測試環境.查詢("SELECT 寄出 FROM 樣品訂單清單 WHERE 流水號 = @P1", 流水號).Rows(0)(0)
    End Function

    <Test>
    Public Sub 開新INVOICE加入樣品並存檔()
        準備()
        ' TEL is looked up from the ATTN row inserted in SetUp.
        Assert.That(畫面.TEL_tb.Text, [Is].EqualTo("02-1234"))
        Assert.That(畫面.新增1_bt.Visible And 畫面.表單3_dgv.Visible, [Is].True)
        選樣品("4")
        Assert.That(畫面.可寄出數_tb.Text, [Is].EqualTo("10.0"))
        畫面.新增1_bt.PerformClick()
        ' Only the English part of each material name is kept: 牛皮Leather gives Leather and
        ' 橡膠Rubber gives Rubber.
        Assert.That(欄值(畫面.表單1_dgv, "Upper Material"), [Is].EqualTo({"Leather"}))
        Assert.That(欄值(畫面.表單1_dgv, "Outsole Material"), [Is].EqualTo({"Rubber"}))
        ' For a new INVOICE, 寄出 stays 0 until 資料存檔 adds the 4 pairs.
        Assert.That(寄出(), [Is].EqualTo(0))
        畫面.資料存檔_bt.PerformClick()
        Dim 列 = 測試環境.查詢("SELECT ATTN, CARTON, G_S_F, PAIRS, HTS_CODE, 狀態 FROM INVOICE樣品單 WHERE UPS = @P1 AND 對應流水號 = @P2", UPS, 流水號).Rows(0)
        ' The saved row carries the header values, the size, 4 pairs, status DEVELOPMENT and the
        ' HTS code the screen filled in.
        Assert.That(列.ItemArray, [Is].EqualTo({ATTN, "2 CARTONS", "WS 5#", 4D, "6403990090", "DEVELOPMENT"}))
        Assert.That(寄出(), [Is].EqualTo(4))
        Assert.That(欄值(畫面.表單2_dgv, "UPS"), Has.Member(UPS))
    End Sub

    <Test>
    Public Sub 修改既有INVOICE時逐筆調整寄出()
        測試環境.執行("INSERT INTO INVOICE樣品單 (UPS, ATTN, DATE, CARTON, G_S_F, PAIRS, UNIT, 對應流水號, HTS_CODE, 狀態) VALUES (@P1, @P2, N'2024/05/01', N'1 CARTONS', N'NA', 1, 2, N'OTHER', N'', N'DEVELOPMENT')", UPS, ATTN)
        準備()
        ' An existing row under this UPS puts the screen in edit mode, with 新增_bt in place of
        ' 新增1_bt and 修改存檔_bt enabled.
        Assert.That(畫面.新增_bt.Visible And 畫面.修改存檔_bt.Enabled, [Is].True)
        選樣品("3")
        畫面.新增_bt.PerformClick()
        ' In edit mode each add and delete changes 寄出 at once: it is 3 after the add and back to 0
        ' after the delete, and only the OTHER row remains.
        Assert.That(寄出(), [Is].EqualTo(3))
        點選列(畫面.表單1_dgv, "Styie Number", 型體)
        畫面.刪除_bt.PerformClick()
        Assert.That(寄出(), [Is].EqualTo(0))
        Assert.That(測試環境.查詢("SELECT 對應流水號 FROM INVOICE樣品單 WHERE UPS = @P1", UPS).Rows.Cast(Of DataRow).Select(Function(r) r(0)), [Is].EqualTo({"OTHER"}))
        畫面.修改存檔_bt.PerformClick()
        Assert.That(畫面.準備新增_bt.Enabled, [Is].True)
    End Sub

    <Test>
    Public Sub 列印INVOICE()
        測試環境.執行("INSERT INTO INVOICE樣品單 (UPS, ATTN, DATE, CARTON, G_S_F, PAIRS, UNIT, 對應流水號, HTS_CODE, 狀態) VALUES (@P1, @P2, N'2024/05/01', N'1 CARTONS', N'WS 6#', 2, 2, @P3, N'6404199000', N'DEVELOPMENT')", UPS, ATTN, 流水號)
        登入.管理員().樣品INVOICEDEVELOPMENTToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.樣品INVOICE
        點選列(畫面.表單2_dgv, "UPS", UPS)
        畫面.列印_bt.PerformClick()
        ' A saved line of 2 pairs for the prepared sample is opened from the list and printed; row
        ' 13 holds the line, I15 totals I13:I14 by formula, and A18 shows the UPS number.
        Dim 表 As Excel.Worksheet = 最新活頁簿().Worksheets(1)
        Assert.That(表.Cells(6, 2).Value, [Is].EqualTo(ATTN))
        Assert.That(表.Cells(13, 3).Value, [Is].EqualTo("6404199000"))
        Assert.That(表.Cells(13, 6).Value, [Is].EqualTo("Leather"))
        Assert.That(表.Cells(13, 11).Value, [Is].EqualTo(4D))
        Assert.That(表.Cells(15, 9).Value, [Is].EqualTo("=SUM(I13:I14)"))
        Assert.That(表.Cells(18, 1).Value, [Is].EqualTo("UPS " & UPS))
    End Sub

    <Test>
    Public Sub 未存檔的INVOICE關閉時刪除()
        準備()
        選樣品("2")
        畫面.新增1_bt.PerformClick()
        ' 新增1 writes the row at once, so an INVOICE closed without 資料存檔 is deleted and 寄出 stays 0.
        Assert.That(測試環境.查詢("SELECT 1 FROM INVOICE樣品單 WHERE UPS = @P1", UPS).Rows.Count, [Is].EqualTo(1))
        畫面.Close()
        Assert.That(測試環境.查詢("SELECT 1 FROM INVOICE樣品單 WHERE UPS = @P1", UPS).Rows.Count, [Is].EqualTo(0))
        Assert.That(寄出(), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub 加入明細的檢查()
        準備("NA")
        準備()
        點選列(畫面.表單3_dgv, "SO", SO)
        畫面.新增1_bt.PerformClick()
        選樣品("11")
        畫面.新增1_bt.PerformClick()
        畫面.本次寄出數_tb.Text = ""
        畫面.新增1_bt.PerformClick()
        畫面.本次寄出數_tb.Text = "5"
        畫面.新增1_bt.PerformClick()
        畫面.新增1_bt.PerformClick()
        ' The five messages match five refused attempts in order: an NA carton, no material
        ' chosen, 11 pairs over the available count, a blank count, and the same 5 pairs added a
        ' second time; only the first 5-pair add is stored.
        Assert.That(對話框.訊息, [Is].EqualTo({"資料不齊全，請檢查UPS號、ATTN、CARTON等位置不可空白或NA", "材質不可為NA", "寄出數不可大於可寄數，哪來的鞋子?",
                                           "寄出數不可為零，快遞公司無法寄幽靈?", "本單號中已有新增過該資料，如有錯誤請刪除後從新添加。"}))
        Assert.That(測試環境.查詢("SELECT PAIRS FROM INVOICE樣品單 WHERE UPS = @P1", UPS).Rows.Cast(Of DataRow).Select(Function(r) r(0)), [Is].EqualTo({5D}))
    End Sub
End Class
