''' <summary>驗貨報告資料庫: pick a picture database to list reports, search, show and rotate pictures, download, replace a picture with an FTP file.</summary>
<TestFixture>
Public Class 驗貨報告資料庫測試
    Inherits 採購人事測試

    ''' <summary>
    ''' Filled by 開啟 and used by the tests to find the order and its report.
    ''' </summary>
    Private 單, 編號 As String

    ''' <summary>An order and its report in the picture database (a 3x2 picture); opens the screen and picks the picture database.</summary>
    Private Function 開啟() As 驗貨報告資料庫
        單 = 唯一("PO") : 編號 = 唯一("QCT")
        測試環境.執行("INSERT INTO 訂單控制表 (訂單流水號, 年份季度, 客戶訂單號, GOODBOX, APMA確認, 驗貨報告圖片) VALUES (@P1, N'24Q3', @P1, N'跑鞋', N'黑', @P2)", 單, 編號)
        測試環境.執行("INSERT INTO [BRINOMEX-PIC-01].dbo.驗貨報告圖庫 (客戶訂單號, 型體名稱, 驗貨報告編號, 操作人, 驗貨報告) VALUES (@P1, N'跑鞋', @P2, N'', @P3)", 單, 編號, 圖檔(Color.Blue))
        登入.管理員().驗貨報告資料庫ToolStripMenuItem.PerformClick()
        ' Picking the picture database row loads the reports from that database into 主表單_dgv.
        Dim f = Global.JALRORIA.My.MyProject.Forms.驗貨報告資料庫
        點選列(f.圖片資料庫管理_dgv, "圖片資料庫", "BRINOMEX-PIC-01")
        Return f
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.驗貨報告資料庫.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 列出報告後顯示並旋轉圖片()
        Dim f = 開啟()
        點選列(f.主表單_dgv, "驗貨報告編號", 編號)
        Assert.AreEqual(單, f.客戶訂單號_tb.Text)
        ' The stored picture is 4 wide; a 90-degree turn swaps width and height, so its height of
        ' 2 becomes the width.
        Assert.AreEqual(4, f.PictureBox1.Image.Width)
        f.順時鐘90度旋轉_bt.PerformClick()
        Assert.AreEqual(2, f.PictureBox1.Image.Width)
    End Sub

    <Test>
    Public Sub 未顯示圖片時旋轉翻轉放大與拖曳都不出錯()
        Dim f = 開啟()
        ' No report has been clicked, so there is no image, and every button and the mouse-up must
        ' run without throwing.
        Assert.IsNull(f.PictureBox1.Image)
        For Each 鈕 In {f.順時鐘90度旋轉_bt, f.逆時鐘90度旋轉_bt, f.水平翻轉_bt, f.垂直翻轉_bt, f.放大_bt}
            鈕.PerformClick()
        Next
        呼叫(f.PictureBox1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
    End Sub

    <Test>
    Public Sub 搜尋報告()
        Dim f = 開啟()
        對話框.回答(單)
        ' The order number answers the search InputBox, which narrows the list to this report.
        f.查詢_bt.PerformClick()
        Assert.AreEqual({編號}, 欄值(f.主表單_dgv, "驗貨報告編號"))
    End Sub

    <Test>
    Public Sub 下載報告圖片()
        Dim f = 開啟()
        點選列(f.主表單_dgv, "驗貨報告編號", 編號)
        ' The expected file name is built from the quarter 24Q3, the order and the style name 跑鞋.
        Dim 檔 = 下載存檔(f.下載圖片_bt, f.SaveFileDialog1, "驗貨報告-24Q3-" & 單 & "-跑鞋.jpg")
        ' The downloaded file is deleted in Finally, so it does not stay behind when an assertion
        ' fails.
        Try
            Assert.AreEqual(圖檔(Color.Blue), File.ReadAllBytes(檔))
            Assert.That(對話框.訊息, Has.Member("下載完成"))
        Finally
            File.Delete(檔)
        End Try
    End Sub

    <Test>
    Public Sub 以FTP檔更換報告圖片後刪除檔案()
        Dim f = 開啟()
        Dim 檔 = 放入FTP(13, 唯一("r") & ".png", 圖檔(Color.Green))
        點選列(f.主表單_dgv, "驗貨報告編號", 編號)
        拖放(f.檔案名稱_tb, 檔)
        ' The replacement reads the dropped FTP file into the report row and then deletes the
        ' file.
        f.圖片修改存檔_bt.PerformClick()
        Assert.AreEqual(圖檔(Color.Green), 測試環境.查詢("SELECT 驗貨報告 FROM [BRINOMEX-PIC-01].dbo.驗貨報告圖庫 WHERE 驗貨報告編號 = @P1", 編號).Rows(0)(0))
        Assert.IsFalse(File.Exists(檔))
    End Sub
End Class
