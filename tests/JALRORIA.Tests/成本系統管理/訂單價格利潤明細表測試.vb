''' <summary>訂單價格利潤明細表: create and save, split and delete a split, edit, delete, quick fill, three views, keyword search, print to Excel.</summary>
<TestFixture>
Public Class 訂單價格利潤明細表測試
    ''' <summary>
    ''' Set by 新訂單 and read by 明細 and the tests. Every test except the view test calls 新訂單 first.
    ''' </summary>
    Private 訂單, 資料 As String

    Private Function 開啟() As 訂單價格利潤明細表
        登入.管理員().訂單價格利潤明細表ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.訂單價格利潤明細表
    End Function

    ''' <summary>A LANDED BRANDED order: unit price 20, 100 pairs; once filed, also a profit detail of this year.</summary>
    Private Sub 新訂單(已建檔 As Boolean, Optional 前綴 As String = "OR")
        訂單 = 唯一(前綴)
        資料 = 唯一("DA")
        測試環境.執行("INSERT INTO 訂單控制表 (訂單流水號, 資料流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX, APMA確認, TVW, 訂單數量, 客戶交期, 客戶交期1, 單價, 總金額, BUYER, CFMSPEC, CXL) VALUES (@P1, @P2, N'SS26', @P1, N'ST-1', N'跑鞋', N'黑', N'T1', 100, N'2026/03/01', N'2026/03/31', 20, 0, N'BUY', N'LANDED BRANDED', 0)", 訂單, 資料)
        ' A filed order also gets a profit row whose 類型 equals the order's CFMSPEC, with Exchange
        ' 1, zero prices, this year, and 利潤表流水號 made of "PR7" plus seven random digits.
        If 已建檔 Then
            測試環境.執行("INSERT INTO 訂單價格利潤明細表 (資料流水號, 訂單流水號, 客戶訂單號, 利潤表流水號, 年份, Quantity, Exchange, 審核, 類型, Price, Fty_price, Mold_cost, Currency) VALUES (@P1, @P2, @P2, @P3, @P4, 100, 1, 0, N'LANDED BRANDED', 0, 0, 0, N'USD')",
                      資料, 訂單, "PR7" & New Random().Next(1000000, 9999999), Year(Today).ToString)
        End If
    End Sub

    Private Function 明細() As DataTable
        ' Sorted by 利潤表流水號. The split test takes Rows(1) as the new split, so it expects the
        ' split's number to sort after the original's.
        Return 測試環境.查詢("SELECT * FROM 訂單價格利潤明細表 WHERE 資料流水號 = @P1 ORDER BY 利潤表流水號", 資料)
    End Function

    ''' <summary>
    ''' Returns one column's value as a string for every grid row.
    ''' </summary>
    Private Function 流水號們(表格 As DataGridView, 欄 As String) As String()
        Return 表格.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(欄).Value.ToString).ToArray
    End Function

    <TearDown>
    Public Sub 關閉()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 選未建檔訂單建立利潤表並存檔()
        新訂單(False)
        Dim f = 開啟()
        點選列(f.未完成流水號清單_dgv, "訂單流水號", 訂單)
        ' Picking an unfiled order switches to the 未建檔 view and shows only that order in 清單1.
        Assert.IsTrue(f.未建檔_ch.Checked)
        Assert.AreEqual({訂單}, 流水號們(f.清單1_dgv, "訂單流水號"))
        f.存檔_bt.PerformClick()
        Dim 列 = 明細().Rows(0)
        Assert.AreEqual({"LANDED BRANDED", "USD", Year(Today).ToString}, {列("類型"), 列("Currency"), 列("年份")})
        ' Saving derives Discount_price from the unit price (20) and Commission from 100 pairs ×
        ' 20 = 2000. The order's 總金額 is also set to 2000.
        Assert.AreEqual({100D, 1D, 20D, 2000D}, {CDec(列("Quantity")), 列("Exchange"), 列("Discount_price"), 列("Commission")})
        Assert.AreEqual(2000D, 測試環境.查詢("SELECT 總金額 FROM 訂單控制表 WHERE 資料流水號 = @P1", 資料).Rows(0)(0))
        ' The saved order leaves the unfinished list, and the view flips to 已建檔.
        Assert.IsFalse(流水號們(f.未完成流水號清單_dgv, "訂單流水號").Contains(訂單))
        Assert.IsTrue(f.已建檔_ch.Checked)
    End Sub

    <Test>
    Public Sub 選流水號含單引號的未建檔訂單()
        新訂單(False, "O'R")
        Dim f = 開啟()
        點選列(f.未完成流水號清單_dgv, "訂單流水號", 訂單)
        Assert.AreEqual({訂單}, 流水號們(f.清單1_dgv, "訂單流水號"))
    End Sub

    <Test>
    Public Sub 已建檔訂單拆分一筆再刪除拆分資料()
        新訂單(True)
        Dim f = 開啟()
        點選列(f.清單1_dgv, "資料流水號", 資料)
        ' The split adds a second profit row that copies the type, currency and order number.
        f.拆分一筆資料_bt.PerformClick()
        Dim 兩筆 = 明細()
        Assert.AreEqual(2, 兩筆.Rows.Count)
        Dim 拆出 = 兩筆.Rows(1)("利潤表流水號").ToString
        Assert.AreEqual({"LANDED BRANDED", "USD", 訂單}, {兩筆.Rows(1)("類型"), 兩筆.Rows(1)("Currency"), 兩筆.Rows(1)("訂單流水號")})
        點選列(f.清單1_dgv, "利潤表流水號", 拆出)
        f.刪除拆分資料_bt.PerformClick()
        Assert.AreEqual(1, 明細().Rows.Count)
        Assert.AreNotEqual(拆出, 明細().Rows(0)("利潤表流水號"))
    End Sub

    <Test>
    Public Sub 修改已建檔的利潤明細()
        新訂單(True)
        Dim f = 開啟()
        ' 點選列 returns the selected row's index, which is used here to reach the row.
        Dim 列 = f.清單1_dgv.Rows(點選列(f.清單1_dgv, "資料流水號", 資料))
        列.Cells("Fty price").Value = 12
        列.Cells("Remark1").Value = "改價"
        f.修改_bt.PerformClick()
        Assert.AreEqual({12D, "改價"}, {明細().Rows(0)("Fty_price"), 明細().Rows(0)("Remark1")})
        Assert.That(對話框.訊息, Has.Member("修改完成"))
    End Sub

    <Test>
    Public Sub 刪除利潤表需先選擇並確認()
        新訂單(True)
        Dim f = 開啟()
        ' With nothing selected only the prompt appears. A confirmed delete removes the row,
        ' zeroes the order's 單價 and returns the order to the unfinished list.
        f.刪除_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("請選擇要刪除的資料"))
        點選列(f.清單1_dgv, "資料流水號", 資料)
        對話框.回答("OK")
        f.刪除_bt.PerformClick()
        Assert.AreEqual(0, 明細().Rows.Count)
        Assert.AreEqual(0D, 測試環境.查詢("SELECT 單價 FROM 訂單控制表 WHERE 資料流水號 = @P1", 資料).Rows(0)(0))
        Assert.IsTrue(流水號們(f.未完成流水號清單_dgv, "訂單流水號").Contains(訂單))
    End Sub

    <Test>
    Public Sub 快速填入數量匯率與幣別()
        新訂單(False)
        Dim f = 開啟()
        點選列(f.未完成流水號清單_dgv, "訂單流水號", 訂單)
        Dim 列 = f.清單1_dgv.Rows(0)
        ' 等於零 sets Quantity to 0, 等於訂單數 sets it to the order's 100, 匯率為1 resets Exchange from 32
        ' to 1, and the currency combo writes into the row.
        f.等於零_bt.PerformClick()
        Assert.AreEqual(0, 列.Cells("Quantity").Value)
        f.等於訂單數_bt.PerformClick()
        Assert.AreEqual(100, 列.Cells("Quantity").Value)
        列.Cells("Exchange").Value = 32
        f.匯率為1_bt.PerformClick()
        Assert.AreEqual(1, 列.Cells("Exchange").Value)
        f.Currency_cb.SelectedItem = "NTD"
        Assert.AreEqual("NTD", 列.Cells("Currency").Value)
    End Sub

    <Test>
    Public Sub 切換成本組成利潤拆分與匯總檢視()
        Dim f = 開啟()
        Dim 欄 = f.清單1_dgv.Columns
        ' Each view shows its own columns: 利潤拆分 shows Fty price, 匯總分頁 shows 客戶付款, and 成本組成 shows
        ' Currency. The active view's button is disabled.
        f.利潤拆分_bt.PerformClick()
        Assert.AreEqual({False, True, False}, {欄("Currency").Visible, 欄("Fty price").Visible, 欄("客戶付款").Visible})
        f.匯總分頁_bt.PerformClick()
        Assert.AreEqual({False, False, True}, {欄("Currency").Visible, 欄("Fty price").Visible, 欄("客戶付款").Visible})
        f.成本組成_bt.PerformClick()
        Assert.AreEqual({True, False, False}, {欄("Currency").Visible, 欄("Fty price").Visible, 欄("客戶付款").Visible})
        Assert.IsFalse(f.成本組成_bt.Enabled)
    End Sub

    <Test>
    Public Sub 關鍵字查詢後列印三張工作表()
        新訂單(True)
        Dim f = 開啟()
        對話框.回答(訂單)
        f.關鍵字查詢_bt.PerformClick()
        Assert.AreEqual({訂單}, 流水號們(f.清單1_dgv, "訂單流水號"))
        ' Printing makes three sheets: LANDED BRANDED with the order at C4, FIRST COST, and 彙總,
        ' whose row 4 holds the type and the quantity as the text "100".
        f.列印_bt.PerformClick()
        Dim 簿 = 最新活頁簿()
        Assert.AreEqual(訂單, 簿.Worksheets("LANDED BRANDED").Cells(4, 3).Value)
        Assert.AreEqual("FIRST COST", 簿.Worksheets("FIRST COST").Cells(1, 1).Value)
        Assert.AreEqual({"LANDED BRANDED", "100"}, {簿.Worksheets("彙總").Cells(4, 1).Value, 簿.Worksheets("彙總").Cells(4, 3).Value})
        Assert.That(對話框.訊息, Has.Member("列印完成"))
    End Sub
End Class
