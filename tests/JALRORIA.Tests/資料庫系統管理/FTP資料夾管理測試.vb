''' <summary>FTP資料夾管理: add, edit after clicking a row, delete folder entries after confirming.</summary>
<TestFixture>
Public Class FTP資料夾管理測試
    ''' <summary>
    ''' Closes the screen after each test, so each 開啟 gets the form the menu click opens afresh.
    ''' </summary>
    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.FTP資料夾管理.Close()
        對話框.清除()
    End Sub

    Private Function 開啟() As Global.JALRORIA.FTP資料夾管理
        登入.管理員().FTP資料夾管理ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.FTP資料夾管理
    End Function

    ''' <summary>
    ''' Seeds an entry with the known values 頁, 舊備註 and 98 for the edit and delete tests.
    ''' </summary>
    Private Function 新資料夾() As String
        Dim 名稱 = 唯一("f")
        測試環境.執行("INSERT INTO FTP資料夾管理 (資料夾名稱, 指定頁面, 備註, 指定) VALUES (@P1, N'頁', N'舊備註', N'98')", 名稱)
        Return 名稱
    End Function

    Private Function 資料(名稱 As String) As DataTable
        Return 測試環境.查詢("SELECT 指定頁面, 備註, 指定 FROM FTP資料夾管理 WHERE 資料夾名稱 = @P1", 名稱)
    End Function

    <Test>
    Public Sub 新增資料夾項目()
        Dim 名稱 = 唯一("f")
        Dim f = 開啟()
        f.資料夾名稱_tb.Text = 名稱
        f.指定頁面_tb.Text = "測試頁"
        f.備註_tb.Text = "備註"
        f.指定_tb.Text = "99"
        f.新增_bt.PerformClick()
        ' Every typed field is stored, and the new name is listed in the grid.
        Assert.AreEqual({"測試頁", "備註", "99"}, 資料(名稱).Rows(0).ItemArray)
        Assert.That(f.主表單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value), Has.Member(名稱))
    End Sub

    <Test>
    Public Sub 點選列後修改()
        Dim 名稱 = 新資料夾()
        Dim f = 開啟()
        點選列(f.主表單_dgv, "資料夾名稱", 名稱)
        ' Clicking the row loads its fields into the text boxes.
        Assert.AreEqual("舊備註", f.備註_tb.Text)
        f.備註_tb.Text = "新備註"
        f.修改_bt.PerformClick()
        ' Only 備註 changes; 指定頁面 and 指定 keep their seeded values.
        Assert.AreEqual({"頁", "新備註", "98"}, 資料(名稱).Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub 刪除須確認()
        Dim 名稱 = 新資料夾()
        Dim f = 開啟()
        點選列(f.主表單_dgv, "資料夾名稱", 名稱)
        對話框.回答("Cancel")
        f.刪除_bt.PerformClick()
        ' Cancel keeps the entry, and OK below removes it.
        Assert.AreEqual(1, 資料(名稱).Rows.Count)
        對話框.回答("OK")
        f.刪除_bt.PerformClick()
        Assert.AreEqual(0, 資料(名稱).Rows.Count)
    End Sub
End Class
