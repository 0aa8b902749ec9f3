''' <summary>部件清單控制表 (dialog): part list and two category menus, add (duplicate check), delete, select all/none and saving the sample-order choice.</summary>
<TestFixture>
Public Class 部件清單控制表測試
    ''' <summary>
    ''' Runs after each test so that 對話框 answers and messages from one test cannot reach the next
    ''' test's message assertions.
    ''' </summary>
    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Opens the dialog from the administrator's menu and runs 步驟 on it through 在對話中.
    ''' </summary>
    Private Sub 在畫面中(步驟 As Action(Of 部件清單控制表))
        在對話中(Of 部件清單控制表)(Sub() 登入.管理員().部件清單控制表ToolStripMenuItem1.PerformClick(), 步驟)
        ' Setting the form's default instance to Nothing makes the next test's menu click get a
        ' new instance, not the one this test left behind.
        Global.JALRORIA.My.MyProject.Forms.部件清單控制表 = Nothing
    End Sub

    <Test>
    Public Sub 新增部件且重複者不新增()
        在畫面中(Sub(畫面)
                 ' Both category menus must have been filled when the dialog opened, or the
                 ' selections below would find no items.
                 Assert.That(Math.Min(畫面.部件大項分類_cb.Items.Count, 畫面.貼標對應名稱_cb.Items.Count), [Is].GreaterThan(0))
                 ' The same part is entered twice. The first pass adds it and the second hits the
                 ' duplicate check, which is why two messages are expected at the end.
                 For i = 1 To 2
                     畫面.新增_bt.PerformClick()
                     畫面.部件大項分類_cb.SelectedItem = "C.配件"
                     畫面.部件1_cb.Text = "H5鞋扣"
                     畫面.貼標對應名稱_cb.SelectedItem = "BUCKLE"
                     畫面.確認新增_bt.PerformClick()
                 Next
             End Sub)
        ' The stored name is the category's letter prefix joined to the typed name: C.配件 with H5鞋扣
        ' becomes C.H5鞋扣, and it must be stored exactly once.
        Assert.That(測試環境.查詢("SELECT 貼標對應名稱 FROM 部件清單 WHERE 部件 = N'C.H5鞋扣'").Rows.Cast(Of DataRow).Select(Function(r) r(0)), [Is].EqualTo({"BUCKLE"}))
        Assert.That(對話框.訊息, [Is].EqualTo({"新增完成", "資料重複，請從新輸入或檢查"}))
    End Sub

    <Test>
    Public Sub 刪除選中的部件()
        測試環境.執行("INSERT INTO 部件清單 (部件, 貼標對應名稱, 樣品單用選擇) VALUES (N'F.H5待刪', N'OTHER', 0)")
        在畫面中(Sub(畫面)
                 點選列(畫面.清單_dgv, "部件", "F.H5待刪")
                 ' Selecting the row fills the category box from the part's letter prefix, so
                 ' F.H5待刪 maps to F.其他.
                 Assert.That(畫面.部件大項分類_cb.Text, [Is].EqualTo("F.其他"))
                 對話框.回答("OK")
                 畫面.刪除_bt.PerformClick()
             End Sub)
        Assert.That(測試環境.查詢("SELECT 1 FROM 部件清單 WHERE 部件 = N'F.H5待刪'").Rows.Count, [Is].EqualTo(0))
    End Sub

    ''' <summary>A part name with an apostrophe is added; deleting a part named with an underscore keeps the part its name would match as a pattern.</summary>
    <Test>
    Public Sub 含撇號與底線的部件名稱()
        測試環境.執行("INSERT INTO 部件清單 (部件, 貼標對應名稱, 樣品單用選擇) VALUES (N'F.H5_刪', N'OTHER', 0), (N'F.H5A刪', N'OTHER', 0)")
        在畫面中(Sub(畫面)
                 畫面.新增_bt.PerformClick()
                 畫面.部件大項分類_cb.SelectedItem = "C.配件"
                 畫面.部件1_cb.Text = "H5 O'Neil扣"
                 畫面.貼標對應名稱_cb.SelectedItem = "BUCKLE"
                 畫面.確認新增_bt.PerformClick()
                 點選列(畫面.清單_dgv, "部件", "F.H5_刪")
                 對話框.回答("OK")
                 畫面.刪除_bt.PerformClick()
             End Sub)
        ' The doubled apostrophe is SQL literal escaping, so this matches the stored name C.H5
        ' O'Neil扣.
        Assert.That(測試環境.查詢("SELECT 1 FROM 部件清單 WHERE 部件 = N'C.H5 O''Neil扣'").Rows.Count, [Is].EqualTo(1))
        ' The LIKE pattern matches both seeded parts. Only F.H5A刪 remaining shows that the delete
        ' matched F.H5_刪 exactly and did not treat _ as a single-character wildcard.
        Assert.That(測試環境.查詢("SELECT 部件 FROM 部件清單 WHERE 部件 LIKE N'F.H5%刪'").Rows.Cast(Of DataRow).Select(Function(r) r(0)), [Is].EqualTo({"F.H5A刪"}))
    End Sub

    <Test>
    Public Sub 全選全不選後儲存()
        測試環境.執行("INSERT INTO 部件清單 (部件, 貼標對應名稱) VALUES (N'A.H5鞋舌', N'UPPER')")
        在畫面中(Sub(畫面)
                 畫面.全部選擇_bt.PerformClick()
                 畫面.儲存修改_bt.PerformClick()
                 ' This is checked inside the dialog, between the two saves, because the test then
                 ' clears every box and saves again.
                 Assert.That(測試環境.查詢("SELECT 樣品單用選擇 FROM 部件清單 WHERE 部件 = N'A.H5鞋舌'").Rows(0)(0), [Is].True)
                 畫面.全部取消選_bt.PerformClick()
                 畫面.儲存修改_bt.PerformClick()
             End Sub)
        ' No row at all may stay selected, so rows seeded by other tests are covered too.
        Assert.That(測試環境.查詢("SELECT 1 FROM 部件清單 WHERE 樣品單用選擇 = 1").Rows.Count, [Is].EqualTo(0))
    End Sub
End Class
