''' <summary>型體控制表 (dialog): customer and style lists, search, add (duplicate check), edit, delete styles, and editing the customer list through 清單修改.</summary>
<TestFixture>
Public Class 型體控制表測試
    ''' <summary>
    ''' Runs once for the fixture. 在畫面中 selects H5型客 in every test, so all styles the tests add or
    ''' read belong to this customer.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub 準備客戶()
        測試環境.執行("INSERT INTO 客戶控制表 (客戶簡稱) VALUES (N'H5型客')")
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Selecting H5型客 in 清單1_dgv comes before the test's steps, so 清單2_dgv lists that customer's
    ''' styles and new styles are filed under it. The default instance is then reset, so each test
    ''' opens a fresh form.
    ''' </summary>
    Private Sub 在畫面中(步驟 As Action(Of 型體控制表))
        在對話中(Of 型體控制表)(Sub() 登入.管理員().型體控制表ToolStripMenuItem1.PerformClick(),
                            Sub(畫面)
                                點選列(畫面.清單1_dgv, "客戶簡稱", "H5型客")
                                步驟(畫面)
                            End Sub)
        Global.JALRORIA.My.MyProject.Forms.型體控制表 = Nothing
    End Sub

    ''' <summary>
    ''' Returns every 型體名稱 stored under H5型客 for the number. An empty array means the style is gone,
    ''' and more than one element would reveal a duplicate row.
    ''' </summary>
    Private Function 型體名稱(型體號碼 As String) As String()
        Return 測試環境.查詢("SELECT 型體名稱 FROM 型體控制表 WHERE 客戶簡稱 = N'H5型客' AND 型體號碼 = @P1", 型體號碼).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray
    End Function

    <Test>
    Public Sub 新增型體且重複者不新增()
        在畫面中(Sub(畫面)
                 畫面.型體號碼_tb.Text = "H5-300"
                 畫面.型體名稱_tb.Text = "登山"
                 畫面.新增_bt.PerformClick()
                 畫面.新增_bt.PerformClick()
                 ' After two adds with the same number, the grid still shows it only once.
                 Assert.That(畫面.清單2_dgv.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells("型體號碼").Value.ToString = "H5-300"), [Is].EqualTo(1))
             End Sub)
        Assert.That(型體名稱("H5-300"), [Is].EqualTo({"登山"}))
        Assert.That(對話框.訊息, [Is].EqualTo({"新增完成", "資料重複，請從新輸入或檢查"}))
    End Sub

    <Test>
    Public Sub 修改型體()
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (N'H5型客', N'H5-310', N'舊名')")
        在畫面中(Sub(畫面)
                 點選列(畫面.清單2_dgv, "型體號碼", "H5-310")
                 畫面.型體名稱_tb.Text = "新名"
                 畫面.修改_bt.PerformClick()
             End Sub)
        Assert.That(型體名稱("H5-310"), [Is].EqualTo({"新名"}))
    End Sub

    <Test>
    Public Sub 刪除型體()
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (N'H5型客', N'H5-320', N'待刪')")
        在畫面中(Sub(畫面)
                 點選列(畫面.清單2_dgv, "型體號碼", "H5-320")
                 對話框.回答("OK")
                 畫面.刪除_bt.PerformClick()
             End Sub)
        Assert.That(型體名稱("H5-320"), [Is].Empty)
    End Sub

    <Test>
    Public Sub 新增與修改含撇號的型體名稱()
        在畫面中(Sub(畫面)
                 畫面.型體號碼_tb.Text = "H5-340"
                 畫面.型體名稱_tb.Text = "O'Neil"
                 畫面.新增_bt.PerformClick()
                 點選列(畫面.清單2_dgv, "型體號碼", "H5-340")
                 畫面.型體名稱_tb.Text = "O'Neil's Runner"
                 畫面.修改_bt.PerformClick()
             End Sub)
        ' The apostrophes must survive both the insert and the later update. The read-back passes
        ' the number as a parameter and compares the exact stored text.
        Assert.That(型體名稱("H5-340"), [Is].EqualTo({"O'Neil's Runner"}))
    End Sub

    ''' <summary>The underscore in the deleted style's number matches no other style.</summary>
    <Test>
    Public Sub 刪除型體只刪選中的型體號碼()
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (N'H5型客', N'H5-35_', N'同名'), (N'H5型客', N'H5-351', N'同名')")
        在畫面中(Sub(畫面)
                 點選列(畫面.清單2_dgv, "型體號碼", "H5-35_")
                 對話框.回答("OK")
                 畫面.刪除_bt.PerformClick()
             End Sub)
        Assert.That(型體名稱("H5-35_"), [Is].Empty)
        ' H5-351 differs from H5-35_ only at the underscore, so it remains only if the delete
        ' matched the selected number exactly.
        Assert.That(型體名稱("H5-351"), [Is].EqualTo({"同名"}))
    End Sub

    <Test>
    Public Sub 搜尋客戶與型體()
        測試環境.執行("INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (N'H5型客', N'H5-331', N'甲'), (N'H5型客', N'H5-332', N'乙')")
        在畫面中(Sub(畫面)
                 對話框.回答("H5-332")
                 畫面.搜尋1_bt.PerformClick()
                 ' Each search button takes its word from the answer given just before the click.
                 ' "H5-332" narrows the style grid to that single row, leaving out H5-331.
                 Assert.That(畫面.清單2_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("型體號碼").Value.ToString), [Is].EqualTo({"H5-332"}))
                 對話框.回答("H5型")
                 畫面.搜尋_bt.PerformClick()
                 ' The customer search with "H5型" leaves only H5型客 in the customer grid.
                 Assert.That(畫面.清單1_dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString), [Is].EqualTo({"H5型客"}))
             End Sub)
    End Sub

    <Test>
    Public Sub 清單修改新增修改刪除客戶()
        在畫面中(Sub(畫面)
                 在對話中(Of 清單修改)(Sub() 畫面.新增客戶清單_bt.PerformClick(),
                                   Sub(清單)
                                       清單.TextBox1.Text = "H5新客"
                                       清單.Button2.PerformClick()
                                       點選列(清單.DataGridView1, "客戶簡稱", "H5新客")
                                       清單.TextBox1.Text = "H5改客"
                                       對話框.回答("OK")
                                       清單.Button4.PerformClick()
                                       ' In 清單修改, Button2 adds the text-box value, and Button4,
                                       ' after the "OK" answer, renames the selected row. Here
                                       ' H5新客 becomes H5改客.
                                       Assert.That(測試環境.查詢("SELECT 1 FROM 客戶控制表 WHERE 客戶簡稱 = N'H5改客'").Rows.Count, [Is].EqualTo(1))
                                       點選列(清單.DataGridView1, "客戶簡稱", "H5改客")
                                       對話框.回答("OK")
                                       清單.Button3.PerformClick()
                                       清單.TextBox1.Text = "H5留客"
                                       清單.Button2.PerformClick()
                                   End Sub)
                 ' After 清單修改 closes, the main customer grid already lists the name that was added
                 ' last.
                 Assert.That(畫面.清單1_dgv.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells(0).Value.ToString = "H5留客"), [Is].True)
             End Sub)
        ' The filter leaves out the fixture customer H5型客 and H5鞋客, so only names made in this
        ' test count. Just H5留客 remains, which shows that the rename left no H5新客 and that Button3
        ' removed H5改客.
        Assert.That(測試環境.查詢("SELECT 客戶簡稱 FROM 客戶控制表 WHERE 客戶簡稱 LIKE N'H5%客' AND 客戶簡稱 <> N'H5型客' AND 客戶簡稱 <> N'H5鞋客'").Rows.Cast(Of DataRow).Select(Function(r) r(0)), [Is].EqualTo({"H5留客"}))
        ' The flag reads False once the list dialog has closed.
        Assert.That(客戶清單修改, [Is].False)
    End Sub
End Class
