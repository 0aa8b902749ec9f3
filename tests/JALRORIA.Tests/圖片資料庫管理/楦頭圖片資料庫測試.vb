''' <summary>楦頭圖片資料庫: list, search, show, download, and replacing a picture with an FTP file, then deleting that file.</summary>
<TestFixture>
Public Class 楦頭圖片資料庫測試
    ''' <summary>
    ''' SetUp opens the screen anew for every test, and TearDown only clears dialogs.
    ''' </summary>
    Private 畫面 As 楦頭圖片資料庫

    ''' <summary>
    ''' Rows from earlier runs with the H5P- prefix are deleted first, so the two inserts always
    ''' leave exactly one row for each last.
    ''' </summary>
    <SetUp>
    Public Sub 開啟()
        測試環境.執行("DELETE FROM 楦頭圖片庫 WHERE 楦頭編號 LIKE N'H5P-%'")
        測試環境.執行("INSERT INTO 楦頭圖片庫 (楦頭編號, 楦頭圖片編號, 楦頭圖片) VALUES (N'H5P-1', N'SP90000201', @P1), (N'H5P-2', N'SP90000202', @P1)", 圖檔(Color.Black))
        登入.管理員().楦頭圖片資料庫ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.楦頭圖片資料庫
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 查詢楦頭圖片()
        ' At least two rows, because lasts from other fixtures may also be listed.
        Assert.That(畫面.主表單_dgv.Rows.Count, [Is].GreaterThanOrEqualTo(2))
        對話框.回答("H5P-2")
        畫面.查詢_bt.PerformClick()
        Assert.That(畫面.主表單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString), [Is].EqualTo({"H5P-2"}))
    End Sub

    <Test>
    Public Sub 顯示並下載圖片()
        點選列(畫面.主表單_dgv, "楦頭編號", "H5P-1")
        Assert.That(畫面.PictureBox1.Image, [Is].Not.Null)
        ' The download name is the picture number followed by the last number.
        Dim 檔案 = 下載存檔(畫面.下載圖片_bt, 畫面.SaveFileDialog1, "SP90000201-H5P-1.jpg")
        Assert.That(File.ReadAllBytes(檔案), [Is].EqualTo(圖檔(Color.Black)))
        File.Delete(檔案)
    End Sub

    <Test>
    Public Sub 以FTP檔案替換圖片()
        點選列(畫面.主表單_dgv, "楦頭編號", "H5P-2")
        Dim 新圖 = 圖檔(Color.Yellow)
        Dim 路徑 = 放入FTP資料夾(13, "h5楦替換.png", 新圖)
        拖放(畫面.檔案名稱_tb, 路徑)
        畫面.圖片修改存檔_bt.PerformClick()
        ' The replaced picture is found by its picture number SP90000202, the row of last H5P-2.
        Assert.That(測試環境.查詢("SELECT 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭圖片編號 = N'SP90000202'").Rows(0)(0), [Is].EqualTo(新圖))
        Assert.That(File.Exists(路徑), [Is].False)
    End Sub
End Class
