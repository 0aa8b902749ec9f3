''' <summary>量產訂單控制表: open-order list and search, open 訂單明細表, ship (one row adding up, a whole order), CXL (one row, whole order), delete a whole order, print the control table.</summary>
<TestFixture>
Public Class 量產訂單控制表測試
    Private 畫面 As 量產訂單控制表
    Private 訂單 As String

    <SetUp>
    Public Sub 開啟()
        台灣地區()
        訂單 = 建立訂單(唯一("F"), "紅", "黑")
        登入.管理員().量產訂單控制表ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.量產訂單控制表
    End Sub

    <TearDown>
    Public Sub 關閉()
        關閉畫面(畫面)
        對話框.清除()
    End Sub

    Private Function 控制(欄 As String) As List(Of String)
        Return 測試環境.查詢("SELECT " & 欄 & " FROM 訂單控制表 WHERE 訂單流水號 = @P1 ORDER BY 資料流水號", 訂單).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToList
    End Function

    <Test>
    Public Sub 清單只列開放訂單_搜尋關鍵字()
        Dim 已CXL = 建立訂單("F1", "藍")
        測試環境.執行("UPDATE 訂單控制表 SET CXL = 1 WHERE 訂單流水號 = @P1", 已CXL)
        關閉畫面(畫面)
        登入.管理員().量產訂單控制表ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.量產訂單控制表
        Assert.That(欄值(畫面.主表單_dgv, "訂單流水號"), Has.Member(訂單).And.No.Member(已CXL))
        對話框.回答(訂單)
        畫面.搜尋_bt.PerformClick()
        Assert.That(欄值(畫面.主表單_dgv, "顏色"), [Is].EquivalentTo({"紅", "黑"}))
    End Sub

    <Test>
    Public Sub 開啟選取訂單的明細表()
        Global.JALRORIA.My.MyProject.Forms.量產訂單明細表 = Nothing
        點選列(畫面.主表單_dgv, "訂單流水號", 訂單)
        畫面.開啟訂單明細表_bt.PerformClick()
        Dim 明細 = Global.JALRORIA.My.MyProject.Forms.量產訂單明細表
        Try
            Assert.That(明細.訂單號_tb.Text, [Is].EqualTo(訂單))
            Assert.That(明細.Number_tb.Text, [Is].EqualTo(訂單 & "PO"))
            Assert.That(欄值(明細.表單2_dgv, "顏色"), [Is].EqualTo({"紅", "黑"}))
        Finally
            關閉畫面(明細)
        End Try
    End Sub

    <Test>
    Public Sub 單筆出貨累加到出貨數量_出完離開清單()
        點選列(畫面.主表單_dgv, "資料流水號", 訂單 & "-0")
        畫面.時間_dtp.Value = #5/6/2024#
        畫面.出貨數量_tb.Text = "30"
        畫面.出貨_bt.PerformClick()
        Dim 貨款 = 測試環境.查詢("SELECT 出貨數量, 實際離廠日, 訂單數量, 形體號, 顏色 FROM 貨款匯入出款明細表 WHERE 資料流水號 = @P1", 訂單 & "-0")
        Assert.That(貨款.Rows(0).ItemArray, [Is].EqualTo({30, "2024/05/06", 100, 訂單 & "S", "紅"}))
        Assert.That(控制("出貨數量"), [Is].EqualTo({"30", "0"}))
        點選列(畫面.主表單_dgv, "資料流水號", 訂單 & "-0")
        畫面.出貨數量_tb.Text = "70"
        畫面.出貨_bt.PerformClick()
        Assert.That(控制("出貨數量"), [Is].EqualTo({"100", "0"}))
        Assert.That(控制("實際離廠日")(0), [Is].EqualTo("2024/05/06"))
        Assert.That(欄值(畫面.主表單_dgv, "資料流水號"), Has.No.Member(訂單 & "-0"))
        畫面.出貨數量_tb.Text = ""
        點選列(畫面.主表單_dgv, "資料流水號", 訂單 & "-1")
        畫面.出貨_bt.PerformClick()
        Assert.That(對話框.訊息.Last, [Is].EqualTo("請輸入出貨數量"))
    End Sub

    <Test>
    Public Sub 整張訂單出貨補足未出數量()
        測試環境.執行("UPDATE 訂單控制表 SET 出貨數量 = 40 WHERE 資料流水號 = @P1", 訂單 & "-1")
        關閉畫面(畫面)
        登入.管理員().量產訂單控制表ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.量產訂單控制表
        點選列(畫面.主表單_dgv, "資料流水號", 訂單 & "-1")
        對話框.回答("OK")
        畫面.整張出貨_bt.PerformClick()
        Dim 貨款 = 測試環境.查詢("SELECT 出貨數量 FROM 貨款匯入出款明細表 WHERE 訂單流水號 = @P1 ORDER BY 資料流水號", 訂單)
        Assert.That(貨款.Rows.Cast(Of DataRow).Select(Function(r) r(0)), [Is].EqualTo({100, 60}))
        Assert.That(控制("出貨數量"), [Is].EqualTo({"100", "100"}))
        Assert.That(欄值(畫面.主表單_dgv, "訂單流水號"), Has.No.Member(訂單))
    End Sub

    <Test>
    Public Sub CXL單筆或整張訂單()
        點選列(畫面.主表單_dgv, "資料流水號", 訂單 & "-0")
        對話框.回答("OK")
        畫面.CXL_bt.PerformClick()
        Assert.That(控制("CXL"), [Is].EqualTo({"True", "False"}))
        Assert.That(控制("CXLTime")(0), [Is].EqualTo(Format(Today, "yyyy/MM/dd")))
        點選列(畫面.主表單_dgv, "資料流水號", 訂單 & "-1")
        畫面.整張訂單CXL_ch.Checked = True
        對話框.回答("OK")
        畫面.CXL_bt.PerformClick()
        Assert.That(控制("CXL"), [Is].EqualTo({"True", "True"}))
        Assert.That(欄值(畫面.主表單_dgv, "訂單流水號"), Has.No.Member(訂單))
    End Sub

    <Test>
    Public Sub 刪除整張訂單()
        點選列(畫面.主表單_dgv, "訂單流水號", 訂單)
        對話框.回答("OK")
        畫面.刪除_bt.PerformClick()
        Assert.That(測試環境.查詢("SELECT 訂單流水號 FROM 訂單明細表抬頭 WHERE 訂單流水號 = @P1 UNION ALL SELECT 訂單流水號 FROM 訂單控制表 WHERE 訂單流水號 = @P1 UNION ALL SELECT 訂單流水號 FROM 訂單明細表 WHERE 訂單流水號 = @P1", 訂單).Rows.Count, [Is].EqualTo(0))
        Assert.That(欄值(畫面.主表單_dgv, "訂單流水號"), Has.No.Member(訂單))
    End Sub

    <Test>
    Public Sub 列印控制表到Excel()
        畫面.列印_bt.PerformClick()
        Dim 列印 = Global.JALRORIA.My.MyProject.Forms.列印_量產訂單控制表
        列印.Button11.PerformClick()
        Dim 表 = Microsoft.Office.Interop.Excel.Application.Instances.Last.Workbooks(1).Worksheets("LANDED BRANDED")
        Dim 列 = Enumerable.Range(4, 2000).First(Function(r) CStr(表.Cells(r, 2).Value) = 訂單)
        Assert.That(CStr(表.Cells(列, 3).Value), [Is].EqualTo("SS24"))
        Assert.That(CStr(表.Cells(2, 2).Value), [Is].EqualTo("Production Schedule - LANDED BRANDED"))
        Assert.That(列印.Visible, [Is].False)
    End Sub
End Class
