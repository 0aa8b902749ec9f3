''' <summary>驗貨報告圖片導入資料庫: search orders, import the report pictures on the FTP, mark the order and delete the files; a repeated report is not imported, a non-picture file only deleted.</summary>
<TestFixture>
Public Class 驗貨報告圖片導入資料庫測試
    Inherits 採購人事測試

    Private Function 開啟() As 驗貨報告圖片導入資料庫
        登入.管理員().驗貨報告圖片導入資料庫ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.驗貨報告圖片導入資料庫
    End Function

    ''' <summary>An unshipped, uninspected production order; returns the customer order number (style name 跑鞋).</summary>
    Private Function 訂單() As String
        ' Shipped quantity 0 and an empty 驗貨報告圖片 make the order still waiting for inspection; the
        ' same value serves as both the order serial and the customer order number.
        Dim 單 = 唯一("PO")
        測試環境.執行("INSERT INTO 訂單控制表 (訂單流水號, 年份季度, 客戶訂單號, GOODBOX, 型體號碼, APMA確認, 訂單數量, 出貨數量, CXL, 驗貨報告圖片, 資料流水號) VALUES (@P1, N'24Q3', @P1, N'跑鞋', N'ST-1', N'黑', 10, 0, 0, N'', @P2)", 單, 單 & "-D")
        Return 單
    End Function

    ''' <summary>
    ''' The reports are kept in the separate BRINOMEX-PIC-01 database, not in the order database.
    ''' </summary>
    Private Function 報告(單 As String) As DataTable
        Return 測試環境.查詢("SELECT 驗貨報告編號, 型體名稱, 操作人, 驗貨報告 FROM [BRINOMEX-PIC-01].dbo.驗貨報告圖庫 WHERE 客戶訂單號 = @P1", 單)
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.驗貨報告圖片導入資料庫.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 搜尋訂單後導入報告圖片並標記訂單與刪除FTP檔案()
        Dim 單 = 訂單()
        ' 放入FTP returns the file's path, which is later used to check that the file was deleted.
        Dim 檔 = 放入FTP(13, 唯一("r") & ".png", 圖檔(Color.Blue))
        Dim f = 開啟()
        對話框.回答(單)
        f.查詢_bt.PerformClick()
        Assert.AreEqual({單}, 欄值(f.主表單_dgv, "客戶訂單號"))
        點選列(f.主表單_dgv, "客戶訂單號", 單)
        拖放(f.檔案名稱_tb, 檔)
        f.確認儲存_bt.PerformClick()
        Dim 列 = 報告(單).Rows.Cast(Of DataRow).Single
        ' A new report number is QC followed by eight digits.
        Assert.That(列("驗貨報告編號").ToString, Does.Match("^QC\d{8}$"))
        ' The style name is taken from the order's GOODBOX column, and the operator is the
        ' logged-in administrator.
        Assert.AreEqual({"跑鞋", "系統管理員"}, {列("型體名稱"), 列("操作人")})
        Assert.AreEqual(圖檔(Color.Blue), 列("驗貨報告"))
        Dim 單列 = 測試環境.查詢("SELECT 驗貨報告圖片, 驗報圖庫, 驗貨時間 FROM 訂單控制表 WHERE 客戶訂單號 = @P1", 單).Rows(0)
        ' The order row gets the new report number, the picture database name and today's date as
        ' yyyy/MM/dd.
        Assert.AreEqual({列("驗貨報告編號"), "BRINOMEX-PIC-01", Format(Today, "yyyy/MM/dd")}, 單列.ItemArray)
        Assert.IsFalse(File.Exists(檔))
        ' Once marked, the order is no longer waiting for inspection and drops out of the list.
        Assert.That(欄值(f.主表單_dgv, "客戶訂單號"), Has.No.Member(單))
    End Sub

    <Test>
    Public Sub 重複報告不導入_非圖片檔只刪除()
        Dim 重複 = 訂單(), 文件 = 訂單()
        測試環境.執行("INSERT INTO [BRINOMEX-PIC-01].dbo.驗貨報告圖庫 (客戶訂單號, 型體名稱, 驗貨報告編號, 操作人) VALUES (@P1, N'跑鞋', N'QCT0000001', N'')", 重複)
        Dim 圖 = 放入FTP(13, 唯一("r") & ".png", 圖檔()), 非圖 = 放入FTP(13, 唯一("r") & ".pdf", New Byte() {1})
        Dim f = 開啟()
        點選列(f.主表單_dgv, "客戶訂單號", 重複)
        拖放(f.檔案名稱_tb, 圖)
        ' The duplicate is refused and the picture file stays on the FTP.
        f.確認儲存_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("資料重複，請從新輸入或檢查"))
        Assert.IsTrue(File.Exists(圖))
        點選列(f.主表單_dgv, "客戶訂單號", 文件)
        拖放(f.檔案名稱_tb, 非圖)
        ' A non-picture file imports nothing and is deleted, with a message saying so.
        f.確認儲存_bt.PerformClick()
        Assert.AreEqual(0, 報告(文件).Rows.Count)
        Assert.IsFalse(File.Exists(非圖))
        Assert.That(對話框.訊息, Has.Member("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。"))
    End Sub
End Class
