''' <summary>樣品單資料庫除錯_1 (ShowDialog): lists parts with no matching list row; no delete without a choice; pick one and confirm to delete.</summary>
<TestFixture>
Public Class 樣品單資料庫除錯_1測試
    <TearDown>
    Public Sub 清除()
        樣品測試.關閉(Nothing)
    End Sub

    <Test>
    Public Sub 列出斷開的部件並刪除()
        ' SO's part is attached to a fresh serial that no list row has, while 好's part uses the
        ' serial its list row returned, so only SO should show up as a broken part.
        Dim SO = 唯一("SO"), 好 = 唯一("SO")
        樣品測試.部件(SO, "V01", 唯一("L"), "A.1", "X")
        樣品測試.部件(好, "V01", 樣品測試.樣品單(好, "V01", "SS24", "C", "DEVELOPMENT", "D1"), "A.1", "Y")
        Dim 刪除前, 刪除後 As List(Of String)
        對話框.回答("OK", "OK", "OK")
        在對話中(Of 樣品單資料庫除錯_1)(Sub() 登入.管理員().樣品單資料庫除錯1ToolStripMenuItem.PerformClick(),
            Sub(畫面)
                刪除前 = 欄值(畫面.除錯_dgv, "SO")
                畫面.刪除_bt.PerformClick()
                點選列(畫面.除錯_dgv, "SO", SO)
                畫面.刪除_bt.PerformClick()
                刪除後 = 欄值(畫面.除錯_dgv, "SO")
            End Sub)
        ' This is read before any click, so it shows what the screen found on opening.
        Assert.That(刪除前, Has.Member(SO).And.No.Member(好))
        Assert.That(刪除後, Has.No.Member(SO))
        ' The first click, with no row selected, only warns. After a row is picked, the second
        ' click asks for confirmation and then reports completion, using the queued OK answers.
        Assert.That(對話框.訊息, [Is].EqualTo({"沒有選擇要刪除的資料", "確定要刪除該筆資料?", "刪除完成"}))
        ' Checked in the table itself: only 好's part row is left.
        Assert.That(測試環境.查詢("SELECT SO FROM 樣品訂單部件表 WHERE SO IN (@P1, @P2)", SO, 好).Rows.Cast(Of DataRow).Select(Function(r) r(0)), [Is].EqualTo({好}))
    End Sub
End Class
