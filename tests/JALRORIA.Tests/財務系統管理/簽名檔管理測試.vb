''' <summary>簽名檔管理: imports signature pictures from the FTP folder (deleting the FTP file after), click to show, delete, blank not saved.</summary>
<TestFixture>
Public Class 簽名檔管理測試
    ''' <summary>
    ''' Opens the screen from the administrator's menu and returns its default form instance.
    ''' </summary>
    Private Function 開啟() As 簽名檔管理
        登入.管理員().簽名檔管理ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.簽名檔管理
    End Function

    <TearDown>
    Public Sub 關閉()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 拖放FTP上的圖檔後存入簽名檔並刪除FTP檔()
        Dim f = 開啟()
        Dim 檔名 = 唯一("sig") & ".png"
        Dim 檔案 = Path.Combine(測試環境.FTP資料夾, AA(1), 檔名)
        Dim 圖 = 圖檔()
        File.WriteAllBytes(檔案, 圖)
        拖放(f.檔案名稱_tb, "/home/user/ftp/" & 檔名)
        ' Only the bare file name must remain in the box, although a full path was dropped.
        Assert.AreEqual(檔名, f.檔案名稱_tb.Text)
        f.簽名檔持有人_cb.Text = "系統管理員"
        f.新增_bt.PerformClick()
        ' The new picture number is read from 圖檔編號_tb after saving and is used to find the stored
        ' row.
        Dim 列 = 測試環境.查詢("SELECT * FROM 簽名檔管理 WHERE 圖片流水號 = @P1", f.圖檔編號_tb.Text).Rows(0)
        Assert.AreEqual("系統管理員", 列("簽名檔人名"))
        Assert.AreEqual(圖, 列("簽名檔圖片"))
        ' The file written into the FTP folder must be gone once the signature is saved.
        Assert.IsFalse(File.Exists(檔案))
        Assert.That(f.簽名檔_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString), Has.Member(f.圖檔編號_tb.Text))
    End Sub

    <Test>
    Public Sub 檔名或持有人空白不存檔()
        Dim f = 開啟()
        f.新增_bt.PerformClick()
        ' Nothing is filled in, so exactly one message is expected.
        Assert.AreEqual({"檔案名稱或簽名檔持有人不可空白"}, 對話框.訊息.ToArray)
    End Sub

    <Test>
    Public Sub 點選顯示簽名後確認刪除()
        Dim 編號 = 簽名檔()
        Dim f = 開啟()
        點選列(f.簽名檔_dgv, "圖檔編碼", 編號)
        Assert.IsNotNull(f.PictureBox1.Image)
        對話框.回答("Cancel")
        f.刪除_bt.PerformClick()
        ' Cancel on the confirmation keeps the row. Answering OK below removes it.
        Assert.AreEqual(1, 測試環境.查詢("SELECT * FROM 簽名檔管理 WHERE 圖片流水號 = @P1", 編號).Rows.Count)
        對話框.回答("OK")
        f.刪除_bt.PerformClick()
        Assert.AreEqual(0, 測試環境.查詢("SELECT * FROM 簽名檔管理 WHERE 圖片流水號 = @P1", 編號).Rows.Count)
    End Sub
End Class
