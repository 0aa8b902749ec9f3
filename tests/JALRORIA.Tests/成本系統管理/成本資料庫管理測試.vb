''' <summary>成本資料庫管理 (ShowDialog): lists profit data by year, views one, deletes its profit details.</summary>
<TestFixture>
Public Class 成本資料庫管理測試
    ''' <summary>
    ''' Set fresh for each test by SetUp; 利潤表 is PR6 followed by a random seven-digit number.
    ''' </summary>
    Private 利潤表, 資料, 訂單 As String

    ''' <summary>The list shows the orders in 暫存檔 whose order serial is blank, with this year's profit details.</summary>
    <SetUp>
    Public Sub 準備()
        利潤表 = "PR6" & New Random().Next(1000000, 9999999)
        資料 = 唯一("DA")
        訂單 = 唯一("OR")
        測試環境.執行("INSERT INTO 訂單控制表 (資料流水號, 客戶訂單號, 形體號, 顏色, 楦型, CXL) VALUES (@P1, N'PO-1', N'ST-1', N'黑', N'T1', 0)", 資料)
        測試環境.執行("INSERT INTO 訂單價格利潤表暫存檔 (資料流水號, 利潤表流水號) VALUES (@P1, @P2)", 資料, 利潤表)
        測試環境.執行("INSERT INTO 訂單價格利潤明細表 (資料流水號, 訂單流水號, 利潤表流水號, 年份, 天盾訂單號, Currency) VALUES (@P1, @P2, @P3, @P4, @P2, N'USD')", 資料, 訂單, 利潤表, Year(Today).ToString)
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' The form is shown with ShowDialog, so 在對話中 clicks the menu item and runs 動作 while the modal
    ''' form is open.
    ''' </summary>
    Private Sub 操作(動作 As Action(Of 成本資料庫管理))
        在對話中(Of 成本資料庫管理)(Sub() 登入.管理員().成本資料庫管理ToolStripMenuItem.PerformClick(), 動作)
    End Sub

    <Test>
    Public Sub 依年份列出並檢視一筆利潤資料()
        操作(Sub(f)
               點選列(f.表單1_dgv, "利潤表流水號", 利潤表)
               ' Clicking the profit row fills the three serial boxes from the temp-file row and
               ' the detail row.
               Assert.AreEqual({利潤表, 訂單, 資料}, {f.利潤表流水號_tb.Text, f.訂單流水號_tb.Text, f.資料流水號_tb.Text})
               Assert.AreEqual(1, f.表單3_dgv.Rows.Count)
               ' Column 3 of 表單6 shows the order's style number.
               Assert.AreEqual("ST-1", f.表單6_dgv.Item(3, 0).Value)
               ' The detail row's year is the current year, so choosing 2018 lists no row for this
               ' profit table.
               f.年份_cb.SelectedItem = "2018"
               Assert.IsFalse(f.表單1_dgv.Rows.Cast(Of DataGridViewRow).Any(Function(r) r.Cells("利潤表流水號").Value.ToString = 利潤表))
           End Sub)
    End Sub

    <Test>
    Public Sub 刪除利潤明細需確認()
        操作(Sub(f)
               點選列(f.表單1_dgv, "利潤表流水號", 利潤表)
               對話框.回答("Cancel")
               ' The queued Cancel declines the delete confirmation, so the detail row is kept.
               f.刪除_bt.PerformClick()
               Assert.AreEqual(1, 測試環境.查詢("SELECT * FROM 訂單價格利潤明細表 WHERE 利潤表流水號 = @P1", 利潤表).Rows.Count)
               對話框.回答("OK")
               f.刪除_bt.PerformClick()
               Assert.AreEqual(0, 測試環境.查詢("SELECT * FROM 訂單價格利潤明細表 WHERE 利潤表流水號 = @P1", 利潤表).Rows.Count)
               ' After the delete, the profit serial box is cleared.
               Assert.AreEqual("", f.利潤表流水號_tb.Text)
           End Sub)
    End Sub
End Class
