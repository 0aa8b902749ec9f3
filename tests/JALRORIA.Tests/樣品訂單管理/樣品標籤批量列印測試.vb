Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>樣品標籤批量列印 (SHOW): lists sample orders by season and customer with their fabric and outsole, prints each checked one as a label sheet, no printing with none checked.</summary>
<TestFixture>
Public Class 樣品標籤批量列印測試
    ''' <summary>
    ''' The menu click in 開啟 opens this screen, and 關閉 closes it after each test.
    ''' </summary>
    Private 畫面 As 樣品標籤批量列印
    Private 季節, 客戶, SO, 型體 As String

    <SetUp>
    Public Sub 開啟()
        季節 = 唯一("S") : 客戶 = 唯一("C") : SO = 唯一("SO") : 型體 = 唯一("LB")
        測試環境.執行("INSERT INTO 季節清單 (SEASON) VALUES (@P1)", 季節)
        測試環境.執行("INSERT INTO 客戶控制表 (客戶簡稱) VALUES (@P1)", 客戶)
        ' Only this first order gets fabric and outsole parts, tied to its list row's serial. The
        ' second order (style & "2") has none.
        Dim 流水號 = 樣品測試.樣品單(SO, "V01", 季節, 客戶, "SHOW", 型體 & "1")
        樣品測試.部件(SO, "V01", 流水號, "A.面料", "KID SUEDE")
        樣品測試.部件(SO, "V01", 流水號, "E.OUTSOLE 大底", "TPR")
        樣品測試.樣品單(唯一("SO"), "V01", 季節, 客戶, "SHOW", 型體 & "2")
        ' Both styles share last LAST-1 and are named style & "名", which is the value the label's
        ' B1 is expected to show.
        For Each 號碼 In {型體 & "1", 型體 & "2"}
            測試環境.執行("INSERT INTO 鞋樣素描圖控制表 (型體編號, 型體名稱, 楦頭編號) VALUES (@P1, @P2, N'LAST-1')", 號碼, 號碼 & "名")
        Next
        登入.管理員().樣品標籤批量列印SHOWToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.樣品標籤批量列印
        畫面.季節_cb.Text = 季節
        畫面.季節1_cb.Text = 客戶
    End Sub

    <TearDown>
    Public Sub 關閉()
        樣品測試.關閉(畫面)
    End Sub

    <Test>
    Public Sub 列出樣品單並帶出面料與大底()
        Assert.That(欄值(畫面.主表單_dgv, "型體號碼"), [Is].EqualTo({型體 & "1", 型體 & "2"}))
        ' The second row's blanks come from its missing parts, not from a missing row.
        Assert.That(欄值(畫面.主表單_dgv, "面料"), [Is].EqualTo({"KID SUEDE", ""}))
        Assert.That(欄值(畫面.主表單_dgv, "大底"), [Is].EqualTo({"TPR", ""}))
        Assert.That(欄值(畫面.主表單_dgv, "楦頭編號"), [Is].EqualTo({"LAST-1", "LAST-1"}))
    End Sub

    <Test>
    Public Sub 勾選的每筆印成一張標籤()
        畫面.主表單_dgv.CurrentCell = Nothing
        ' Ticks 選擇 in every row, so both orders are printed.
        For Each 列 As DataGridViewRow In 畫面.主表單_dgv.Rows
            列.Cells("選擇").Value = True
        Next
        畫面.列印_bt.PerformClick()
        Dim 活頁簿 = 最新活頁簿()
        ' One worksheet per ticked order: two ticked rows give two sheets.
        Assert.That(活頁簿.Worksheets.Count, [Is].EqualTo(2))
        Dim 表 As Excel.Worksheet = 活頁簿.Worksheets(1)
        Dim 值 = Function(位址 As String) 表.Range(位址).Value
        ' Each expected value traces back to the seed data: style name, style, fabric, outsole,
        ' season, customer, the list row's SIZE and colour, the order's ETA, and SO.
        Assert.That({值("B1"), 值("B2"), 值("B3"), 值("B6"), 值("B7"), 值("B8"), 值("D7"), 值("F2"), 值("F7"), 值("F8")},
                    [Is].EqualTo({型體 & "1名", 型體 & "1", "KID SUEDE", "TPR", 季節, 客戶, "7#", "BLACK", "2024/05/01", SO}))
        Assert.That(表.Range("B3:F3").MergeCells, [Is].True)
        Assert.That(表.PageSetup.PaperSize, [Is].EqualTo(262))
        Dim 表2 As Excel.Worksheet = 活頁簿.Worksheets(2)
        ' The second sheet belongs to the order without parts, in grid order.
        Assert.That(表2.Range("B2").Value, [Is].EqualTo(型體 & "2"))
    End Sub

    <Test>
    Public Sub 未勾選不可列印()
        ' The instance count is taken before the click, so an unchanged count proves no workbook
        ' was started when nothing is ticked.
        Dim 數 = Excel.Application.Instances.Count
        畫面.列印_bt.PerformClick()
        Assert.That(對話框.訊息, [Is].EqualTo({"沒有選擇要列印的資料"}))
        Assert.That(Excel.Application.Instances.Count, [Is].EqualTo(數))
    End Sub
End Class
