''' <summary>人員入職資料表: creates personnel data from an FTP photo and deletes the file, only deletes a non-picture file, changes and shows the photo, records the leaving date.</summary>
<TestFixture>
Public Class 人員入職資料表測試
    Inherits 採購人事測試

    ''' <summary>
    ''' Opens the screen from the admin main form's menu and returns the default instance that the
    ''' menu showed.
    ''' </summary>
    Private Function 開啟() As 人員入職資料表
        登入.管理員().人員入職資料表ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.人員入職資料表
    End Function

    Private Function 人事資料(姓名 As String) As DataTable
        Return 測試環境.查詢("SELECT * FROM 人事資料表 WHERE 系統登入姓名 = @P1", 姓名)
    End Function

    ''' <summary>
    ''' Adds an account with no 人事資料表 row, so it is listed in 未建檔_dgv for the tests to pick.
    ''' </summary>
    Private Function 未建檔帳號() As String
        Dim 姓名 = 唯一("新人")
        測試環境.執行("INSERT INTO 使用者權限管理表 (姓名, 帳號, 密碼, 部門, 職稱, 員工編號, ID卡號, CC49) VALUES (@P1, @P1, N'pw', N'業務部', N'專員', N'', N'', 0)", 姓名)
        Return 姓名
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.人員入職資料表.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 以FTP照片建立人事資料後刪除FTP檔案()
        Dim 姓名 = 未建檔帳號()
        Dim f = 開啟()
        ' Dropping the FTP file on 檔案名稱_tb leaves only its file name in the box.
        Dim 檔 = 放入FTP(14, 唯一("p") & ".png", 圖檔())
        點選列(f.未建檔_dgv, "系統登入姓名", 姓名)
        f.姓名_tb.Text = "陳新人"
        拖放(f.檔案名稱_tb, 檔)
        Assert.AreEqual(Path.GetFileName(檔), f.檔案名稱_tb.Text)
        f.人事資料建檔_bt.PerformClick()
        Dim 列 = 人事資料(姓名).Rows(0)
        ' A new record has 離職日期 set to 在職 and 入職日期 set to today, and keeps the dropped file's
        ' bytes as the photo.
        Assert.AreEqual({"陳新人", "在職", Format(Today, "yyyy/MM/dd")}, {列("姓名"), 列("離職日期"), 列("入職日期")})
        Assert.AreEqual(圖檔(), 列("人事表圖片"))
        ' The 員工編號 given to the personnel row is also written back to the account.
        Assert.AreEqual(列("員工編號"), 測試環境.查詢("SELECT 員工編號 FROM 使用者權限管理表 WHERE 姓名 = @P1", 姓名).Rows(0)(0))
        ' Building the record deletes the FTP file and moves the person into 在職人員_dgv.
        Assert.IsFalse(File.Exists(檔))
        Assert.That(欄值(f.在職人員_dgv, "系統登入姓名"), Has.Member(姓名))
    End Sub

    <Test>
    Public Sub 非圖片檔只刪除不建檔()
        Dim 姓名 = 未建檔帳號()
        Dim f = 開啟()
        Dim 檔 = 放入FTP(14, 唯一("t") & ".txt", New Byte() {1, 2, 3})
        點選列(f.未建檔_dgv, "系統登入姓名", 姓名)
        f.姓名_tb.Text = "文件"
        拖放(f.檔案名稱_tb, 檔)
        ' A .txt file is refused: no record is made, the file is deleted and the message below is
        ' shown.
        f.人事資料建檔_bt.PerformClick()
        Assert.AreEqual(0, 人事資料(姓名).Rows.Count)
        Assert.IsFalse(File.Exists(檔))
        Assert.That(對話框.訊息, Has.Member("上傳文件並非常用圖片格式，文件已自動刪除，請專換成常用圖片檔案再行操作。"))
    End Sub

    <Test>
    Public Sub 更換照片後顯示新照片()
        Dim 姓名 = 唯一("換照")
        新員工(姓名)
        Dim f = 開啟()
        Dim 檔 = 放入FTP(14, 唯一("p") & ".png", 圖檔(Color.Blue))
        點選列(f.在職人員_dgv, "系統登入姓名", 姓名)
        拖放(f.檔案名稱_tb, 檔)
        f.人事資料圖片修改存檔_bt.PerformClick()
        Assert.AreEqual(圖檔(Color.Blue), 人事資料(姓名).Rows(0)("人事表圖片"))
        Assert.IsFalse(File.Exists(檔))
        ' The picture box shows the new blue image, checked by its top-left pixel.
        Assert.AreEqual(Color.Blue.ToArgb, CType(f.相片框_pic.Image, Bitmap).GetPixel(0, 0).ToArgb)
    End Sub

    <Test>
    Public Sub 記錄離職日期後不再列為在職()
        Dim 姓名 = 唯一("離職")
        新員工(姓名)
        Dim f = 開啟()
        點選列(f.在職人員_dgv, "系統登入姓名", 姓名)
        f.人員離職_bt.PerformClick()
        ' Leaving shows GroupBox1 with the date picker; confirming writes the date as yyyy/MM/dd
        ' and drops the person from 在職人員_dgv.
        Assert.IsTrue(f.GroupBox1.Visible)
        f.DateTimePicker2.Value = New Date(2024, 6, 30)
        f.日期確定_bt.PerformClick()
        Assert.AreEqual("2024/06/30", 人事資料(姓名).Rows(0)("離職日期"))
        Assert.That(欄值(f.在職人員_dgv, "系統登入姓名"), Has.No.Member(姓名))
    End Sub

    ''' <summary>
    ''' The menu opens the screen as a child of the main window before its window exists: one window and one Load, the
    ''' panel that Load hid shows in that window, and closing leaves no message for the disposed screen.
    ''' </summary>
    <Test>
    Public Sub 由選單開啟只建一個視窗且關閉後訊息迴圈無例外()
        Dim 姓名 = 唯一("離職")
        新員工(姓名)
        Dim 畫面 = Global.JALRORIA.My.MyProject.Forms.人員入職資料表
        ' Counts Load and HandleCreated on the default instance before the menu opens it; each
        ' must fire once, and 訊息迴圈例外 must collect no exception.
        Dim 載入 = 0, 視窗 = 0
        AddHandler 畫面.Load, Sub() 載入 += 1
        AddHandler 畫面.HandleCreated, Sub() 視窗 += 1
        Assert.IsEmpty(訊息迴圈例外(Sub()
                                  Dim f = 開啟()
                                  點選列(f.在職人員_dgv, "系統登入姓名", 姓名)
                                  f.人員離職_bt.PerformClick()
                                  Application.DoEvents()
                                  ' DoEvents lets the shown panel create its handle inside that
                                  ' window.
                                  Assert.IsTrue(f.GroupBox1.IsHandleCreated)
                                  f.Close()
                              End Sub))
        Assert.AreEqual({1, 1}, {載入, 視窗})
    End Sub
End Class
