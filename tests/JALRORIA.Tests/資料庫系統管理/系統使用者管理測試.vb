''' <summary>系統使用者管理: list and search, add (CheckBoxN is CC(N-1)), edit after clicking a row, delete after confirming; duplicate and blank accounts refused.</summary>
<TestFixture>
Public Class 系統使用者管理測試
    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.系統使用者管理.Close()
        對話框.清除()
    End Sub

    Private Function 開啟() As Global.JALRORIA.系統使用者管理
        登入.管理員().系統使用者管理ToolStripMenuItem.PerformClick()
        Return Global.JALRORIA.My.MyProject.Forms.系統使用者管理
    End Function

    ''' <summary>
    ''' Inserts a user with CC00 = 0 and CC02 set to 權限. 權限 is pasted into the SQL as written, so
    ''' only numeric literals such as 0 or 1 fit.
    ''' </summary>
    Private Function 新使用者(Optional 權限 As String = "0") As String
        Dim 帳號 = 唯一("U")
        測試環境.執行("INSERT INTO 使用者權限管理表 (姓名, 帳號, 密碼, 部門, 職稱, 員工編號, ID卡號, CC00, CC02) VALUES (@P1, @P1, N'pw', N'業務部', N'專員', N'', N'', 0, " & 權限 & ")", 帳號)
        Return 帳號
    End Function

    Private Function 資料(帳號 As String) As DataRow
        Return 測試環境.查詢("SELECT 密碼, 部門, 職稱, CC00, CC01, CC02, CC95 FROM 使用者權限管理表 WHERE 帳號 = @P1", 帳號).Rows.Cast(Of DataRow).SingleOrDefault
    End Function

    <Test>
    Public Sub 搜尋只列出符合的使用者()
        Dim 帳號 = 新使用者()
        Dim f = 開啟()
        ' The list starts with more than one user: the new one and at least one other.
        Assert.That(f.主表單_dgv.Rows.Count, [Is].GreaterThan(1))
        f.搜尋_tb.Text = 帳號
        f.搜尋_bt.PerformClick()
        ' A search on the unique account leaves only that user in the list.
        Assert.AreEqual({帳號}, f.主表單_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("姓名").Value).ToArray)
    End Sub

    <Test>
    Public Sub 新增使用者與權限()
        Dim 帳號 = 唯一("U")
        Dim f = 開啟()
        Assert.That(f.部門_cb.Items, Has.Member("業務部"))
        f.姓名_tb.Text = 帳號
        f.帳號_tb.Text = 帳號
        f.密碼_tb.Text = "pw1"
        f.部門_cb.Text = "業務部"
        f.職稱_cb.Text = "經理"
        ' CheckBox2 maps to CC01 and CheckBox96 to CC95. CheckBox1 is left unticked, so CC00 must
        ' be False.
        f.CheckBox2.Checked = True
        f.CheckBox96.Checked = True
        f.新增_bt.PerformClick()
        Dim 列 = 資料(帳號)
        Assert.AreEqual({"pw1", "業務部", "經理"}, {列("密碼"), 列("部門"), 列("職稱")})
        Assert.AreEqual({False, True, True}, {列("CC00"), 列("CC01"), 列("CC95")})
    End Sub

    <Test>
    Public Sub 點選列帶出權限後修改()
        ' CC02 = 1 must tick CheckBox3, and CC00 = 0 must leave CheckBox1 unticked.
        Dim 帳號 = 新使用者("1")
        Dim f = 開啟()
        點選列(f.主表單_dgv, "帳號", 帳號)
        Assert.AreEqual("pw", f.密碼_tb.Text)
        Assert.IsTrue(f.CheckBox3.Checked)
        Assert.IsFalse(f.CheckBox1.Checked)
        f.密碼_tb.Text = "pw2"
        f.CheckBox3.Checked = False
        f.CheckBox1.Checked = True
        f.修改_bt.PerformClick()
        Dim 列 = 資料(帳號)
        ' Flipping the two boxes swaps the stored flags: CC00 becomes True and CC02 False, and the
        ' password changes too.
        Assert.AreEqual({"pw2", True, False}, {列("密碼"), 列("CC00"), 列("CC02")})
    End Sub

    <Test>
    Public Sub 刪除須確認()
        Dim 帳號 = 新使用者()
        Dim f = 開啟()
        點選列(f.主表單_dgv, "帳號", 帳號)
        對話框.回答("Cancel")
        f.刪除_bt.PerformClick()
        Assert.IsNotNull(資料(帳號))
        對話框.回答("OK")
        f.刪除_bt.PerformClick()
        Assert.IsNull(資料(帳號))
    End Sub

    <Test>
    Public Sub 重複或空白的帳號不新增()
        Dim 帳號 = 新使用者()
        Dim f = 開啟()
        f.姓名_tb.Text = 唯一("另")
        f.帳號_tb.Text = 帳號
        f.密碼_tb.Text = "x"
        f.新增_bt.PerformClick()
        f.帳號_tb.Text = ""
        f.新增_bt.PerformClick()
        ' The duplicate is reported first and the blank account second.
        Assert.AreEqual({"資料重複，請從新輸入或檢查", "資料有缺或有誤，請重新檢查"}, 對話框.訊息)
        ' The duplicate attempt added no second row for the account.
        Assert.AreEqual(1, 測試環境.查詢("SELECT 姓名 FROM 使用者權限管理表 WHERE 帳號 = @P1", 帳號).Rows.Count)
    End Sub

    <Test>
    Public Sub 修改後CheckBox46至50存入CC45至CC49()
        Dim 帳號 = 新使用者()
        Dim f = 開啟()
        點選列(f.主表單_dgv, "帳號", 帳號)
        ' Ticks CheckBox46 to CheckBox50, which must be stored as CC45 to CC49, one column lower.
        For Each 框 In {f.CheckBox46, f.CheckBox47, f.CheckBox48, f.CheckBox49, f.CheckBox50}
            框.Checked = True
        Next
        f.修改_bt.PerformClick()
        Assert.AreEqual({True, True, True, True, True}, 測試環境.查詢("SELECT CC45, CC46, CC47, CC48, CC49 FROM 使用者權限管理表 WHERE 帳號 = @P1", 帳號).Rows(0).ItemArray)
    End Sub
End Class
