''' <summary>DELIVERY_ADDRESS__資料管理 (ShowDialog): list, add (not when REMARK or address repeats), edit an address (not when the address is in use), delete.</summary>
<TestFixture>
Public Class DELIVERY_ADDRESS__資料管理測試
    ''' <summary>
    ''' A new code for each test, so REMARK values never clash with rows left by earlier tests.
    ''' </summary>
    Private 代碼 As String

    <SetUp>
    Public Sub 準備()
        代碼 = 唯一("R")
    End Sub

    <TearDown>
    Public Sub 清除()
        對話框.清除()
    End Sub

    ''' <summary>
    ''' Opens the ShowDialog screen from the menu and runs 步驟 inside its modal loop through 在對話中; a
    ''' failed assert in 步驟 is rethrown after the window closes.
    ''' </summary>
    Private Sub 在畫面中(步驟 As Action(Of DELIVERY_ADDRESS__資料管理))
        在對話中(Of DELIVERY_ADDRESS__資料管理)(Sub() 登入.管理員().DELIVERYADDRESS資料管理ToolStripMenuItem.PerformClick(), 步驟)
    End Sub

    Private Function 地址(REMARK As String) As List(Of String)
        Return 測試環境.查詢("SELECT DELIVERYADDRESS FROM DELIVERYADDRESS WHERE REMARK = @P1", REMARK).Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToList
    End Function

    <Test>
    Public Sub 新增地址_REMARK或地址重複不新增()
        在畫面中(Sub(畫面)
                 畫面.Remark_tb.Text = 代碼
                 畫面.地址_tb.Text = 代碼 & " 地址"
                 畫面.新增_bt.PerformClick()
                 Assert.That(欄值(畫面.主表單_dgv, "REMARK"), Has.Member(代碼))
                 畫面.新增_bt.PerformClick()
                 畫面.Remark_tb.Text = 代碼 & "2"
                 畫面.新增_bt.PerformClick()
             End Sub)
        ' Only the first add is stored: the second repeats the REMARK, and the third reuses the
        ' address under a new REMARK.
        Assert.That(地址(代碼), [Is].EqualTo({代碼 & " 地址"}))
        Assert.That(地址(代碼 & "2"), [Is].Empty)
        ' One message per add, in the same order as the adds.
        Assert.That(對話框.訊息, [Is].EqualTo({"新增完成", "資料重複", "資料重複"}))
    End Sub

    <Test>
    Public Sub 修改地址_地址已被使用不修改()
        測試環境.執行("INSERT INTO DELIVERYADDRESS (REMARK, DELIVERYADDRESS) VALUES (@P1, N'舊址'), (@P2, @P3)", 代碼, 代碼 & "B", 代碼 & " 已用")
        在畫面中(Sub(畫面)
                 點選列(畫面.主表單_dgv, "REMARK", 代碼)
                 畫面.地址_tb.Text = 代碼 & " 已用"
                 畫面.修改_bt.PerformClick()
                 畫面.地址_tb.Text = 代碼 & " 新址"
                 畫面.修改_bt.PerformClick()
             End Sub)
        ' The first edit is refused because the row 代碼B already holds that address; the second
        ' edit goes through.
        Assert.That(地址(代碼), [Is].EqualTo({代碼 & " 新址"}))
        Assert.That(對話框.訊息, [Is].EqualTo({"資料重複", "修改完成"}))
    End Sub

    <Test>
    Public Sub 刪除地址()
        測試環境.執行("INSERT INTO DELIVERYADDRESS (REMARK, DELIVERYADDRESS) VALUES (@P1, N'址')", 代碼)
        在畫面中(Sub(畫面)
                 點選列(畫面.主表單_dgv, "REMARK", 代碼)
                 對話框.回答("OK")
                 畫面.刪除_bt.PerformClick()
             End Sub)
        ' The OK answer confirms the delete.
        Assert.That(地址(代碼), [Is].Empty)
    End Sub
End Class
