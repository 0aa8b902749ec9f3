''' <summary>FACTORY_資料管理 (ShowDialog): list, add (not for blank or repeated codes), edit, delete factories.</summary>
<TestFixture>
Public Class FACTORY_資料管理測試
    ''' <summary>
    ''' A new factory code for each test, so the rows it adds never clash with existing factories.
    ''' </summary>
    Private 代碼 As String

    <SetUp>
    Public Sub 準備()
        代碼 = 唯一("F")
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Runs 步驟 inside the modal screen through 在對話中; asserts made there are rethrown once the
    ''' window has closed.
    ''' </summary>
    Private Sub 在畫面中(步驟 As Action(Of FACTORY_資料管理))
        在對話中(Of FACTORY_資料管理)(Sub() 登入.管理員().FACTORY資料管理ToolStripMenuItem.PerformClick(), 步驟)
    End Sub

    ''' <summary>
    ''' Reads the vendor name and address for this test's code, one row per stored factory.
    ''' </summary>
    Private Function 工廠資料() As DataTable
        Return 測試環境.查詢("SELECT 供應商資料, 供應商地址 FROM 工廠控制表 WHERE 工廠 = @P1", 代碼)
    End Function

    <Test>
    Public Sub 新增工廠_空白或重複代碼不新增()
        在畫面中(Sub(畫面)
                 畫面.FactoryCode_tb.Text = 代碼
                 畫面.VendorName_tb.Text = "供應商甲"
                 畫面.備註_tb.Text = "地址甲"
                 畫面.新增_bt.PerformClick()
                 Assert.That(欄值(畫面.主表單_dgv, "Factory_Code"), Has.Member(代碼))
                 畫面.新增_bt.PerformClick()
                 畫面.FactoryCode_tb.Text = ""
                 畫面.新增_bt.PerformClick()
             End Sub)
        ' Exactly one row holds the first add's values; 備註_tb is stored as 供應商地址.
        Assert.That(工廠資料.Rows.Cast(Of DataRow).Select(Function(r) r.ItemArray), [Is].EqualTo({New Object() {"供應商甲", "地址甲"}}))
        ' The repeat is reported as a duplicate, and the blank code is refused before it is
        ' stored.
        Assert.That(對話框.訊息, [Is].EqualTo({"新增完成", "資料重複", "Key index 不可空白"}))
    End Sub

    <Test>
    Public Sub 修改工廠資料()
        測試環境.執行("INSERT INTO 工廠控制表 (工廠, 供應商資料, 供應商地址) VALUES (@P1, N'舊名', N'舊址')", 代碼)
        在畫面中(Sub(畫面)
                 點選列(畫面.主表單_dgv, "Factory_Code", 代碼)
                 ' Clicking a row loads its stored fields into the boxes.
                 Assert.That(畫面.VendorName_tb.Text, [Is].EqualTo("舊名"))
                 畫面.VendorName_tb.Text = "新名"
                 畫面.修改_bt.PerformClick()
             End Sub)
        ' Only the vendor name changes; the address read on the click is saved back unchanged.
        Assert.That(工廠資料.Rows(0).ItemArray, [Is].EqualTo({"新名", "舊址"}))
    End Sub

    <Test>
    Public Sub 刪除工廠()
        測試環境.執行("INSERT INTO 工廠控制表 (工廠, 供應商資料, 供應商地址) VALUES (@P1, N'名', N'址')", 代碼)
        在畫面中(Sub(畫面)
                 點選列(畫面.主表單_dgv, "Factory_Code", 代碼)
                 對話框.回答("OK")
                 畫面.刪除_bt.PerformClick()
                 ' The grid is refreshed before the window closes.
                 Assert.That(欄值(畫面.主表單_dgv, "Factory_Code"), Has.No.Member(代碼))
             End Sub)
        Assert.That(工廠資料.Rows.Count, [Is].EqualTo(0))
    End Sub
End Class
