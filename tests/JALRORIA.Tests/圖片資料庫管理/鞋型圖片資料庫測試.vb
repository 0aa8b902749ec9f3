''' <summary>鞋型圖片資料庫: list, search, all/color/design filters, show, download, delete, and replacing a picture with an FTP file.</summary>
<TestFixture>
Public Class 鞋型圖片資料庫測試
    ''' <summary>
    ''' A new screen is opened for every test.
    ''' </summary>
    Private 畫面 As 鞋型圖片資料庫

    <SetUp>
    Public Sub 開啟()
        測試環境.執行("DELETE FROM 鞋型圖片資料庫 WHERE 客戶 = N'H5庫客'")
        ' Each test starts with two pictures of one style, one 彩圖 and one 設計圖; the rows from the
        ' last run are deleted first.
        For Each 列 In {({"PN90000101", "彩圖"}), ({"PN90000102", "設計圖"})}
            測試環境.執行("INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 顏色, 類別, 入圖者, 圖片編號, 圖片) VALUES (N'H5庫客', N'H5-200', N'休閒', N'黑', @P1, N'x', @P2, @P3)",
                      列(1), 列(0), 圖檔(Color.Black))
        Next
        登入.管理員().鞋型圖片資料庫ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.鞋型圖片資料庫
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    Private Function 圖片編號們() As List(Of String)
        ' Only this fixture's PN900001 numbers are kept, because other pictures may be in the
        ' list.
        Return 畫面.主表單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("圖片編號").Value.ToString).Where(Function(n) n.StartsWith("PN900001")).ToList
    End Function

    <Test>
    Public Sub 查詢與類別篩選()
        ' EquivalentTo ignores order, since the list's row order is not checked.
        Assert.That(圖片編號們, [Is].EquivalentTo({"PN90000101", "PN90000102"}))
        模擬點按(畫面.設計圖_ch)
        ' Clicking 設計圖 lists only the design picture.
        Assert.That(圖片編號們, [Is].EqualTo({"PN90000102"}))
        模擬點按(畫面.彩圖_ch)
        Assert.That(圖片編號們, [Is].EqualTo({"PN90000101"}))
        ' The filter boxes act one at a time: choosing 彩圖 clears 全部資料 and 設計圖.
        Assert.That(畫面.全部資料_ch.Checked Or 畫面.設計圖_ch.Checked, [Is].False)
        模擬點按(畫面.全部資料_ch)
        Assert.That(圖片編號們.Count, [Is].EqualTo(2))
        對話框.回答("休閒")
        畫面.查詢_bt.PerformClick()
        ' Searching by style name keeps only rows whose 形體名 contains the text.
        Assert.That(畫面.主表單_dgv.Rows.Cast(Of DataGridViewRow).All(Function(r) r.Cells("形體名").Value.ToString.Contains("休閒")), [Is].True)
    End Sub

    <Test>
    Public Sub 顯示並下載圖片()
        點選列(畫面.主表單_dgv, "圖片編號", "PN90000101")
        Assert.That(畫面.PictureBox1.Image, [Is].Not.Null)
        ' The download name joins customer, category, style name, style number and color with " -
        ' ".
        Dim 檔案 = 下載存檔(畫面.下載圖片_bt, 畫面.SaveFileDialog1, "H5庫客 - 彩圖 - 休閒 - H5-200 - 黑.jpg")
        Assert.That(File.ReadAllBytes(檔案), [Is].EqualTo(圖檔(Color.Black)))
        File.Delete(檔案)
    End Sub

    <Test>
    Public Sub 刪除圖片()
        點選列(畫面.主表單_dgv, "圖片編號", "PN90000102")
        對話框.回答("OK")
        畫面.刪除_bt.PerformClick()
        ' The confirmed delete removes the row from the table and from the grid.
        Assert.That(測試環境.查詢("SELECT 1 FROM 鞋型圖片資料庫 WHERE 圖片編號 = N'PN90000102'").Rows.Count, [Is].EqualTo(0))
        Assert.That(圖片編號們, [Is].EqualTo({"PN90000101"}))
    End Sub

    <Test>
    Public Sub 以FTP檔案替換圖片須先確認()
        點選列(畫面.主表單_dgv, "圖片編號", "PN90000101")
        Dim 新圖 = 圖檔(Color.Yellow)
        Dim 路徑 = 放入FTP資料夾(1, "h5替換.png", 新圖)
        拖放(畫面.檔案名稱_tb, 路徑)
        畫面.圖片修改存檔_bt.PerformClick()
        ' While 修改前確認_ch is unchecked, saving changes nothing and the file stays.
        Assert.That(File.Exists(路徑), [Is].True)
        畫面.修改前確認_ch.Checked = True
        畫面.圖片修改存檔_bt.PerformClick()
        ' Once the box is checked, the picture is replaced and the FTP file is deleted.
        Assert.That(測試環境.查詢("SELECT 圖片 FROM 鞋型圖片資料庫 WHERE 圖片編號 = N'PN90000101'").Rows(0)(0), [Is].EqualTo(新圖))
        Assert.That(File.Exists(路徑), [Is].False)
    End Sub
End Class
