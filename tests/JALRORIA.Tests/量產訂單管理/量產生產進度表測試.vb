''' <summary>量產生產進度表: lists the production progress of open orders by a filter column (factory etc.) or keyword; prints a factory's production progress table to Excel.</summary>
<TestFixture>
Public Class 量產生產進度表測試
    Private 畫面 As 量產生產進度表
    Private 工廠, 訂單, 另一訂單 As String

    <SetUp>
    Public Sub 開啟()
        台灣地區()
        工廠 = 唯一("F")
        訂單 = 建立訂單(工廠, "紅")
        另一訂單 = 建立訂單(唯一("F"), "黑")
        登入.管理員().量產進度表ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.量產生產進度表
    End Sub

    <TearDown>
    Public Sub 關閉()
        關閉畫面(畫面)
        對話框.清除()
    End Sub

    <Test>
    Public Sub 依工廠篩選與關鍵字搜尋()
        Assert.That(欄值(畫面.主表單_dgv, "訂單流水號"), Has.Member(訂單).And.Member(另一訂單))
        畫面.工廠_cb.Text = 工廠
        Assert.That(欄值(畫面.主表單_dgv, "訂單流水號"), [Is].EqualTo({訂單}))
        畫面.工廠_cb.Text = ""
        對話框.回答(另一訂單)
        畫面.搜尋_bt.PerformClick()
        Assert.That(欄值(畫面.主表單_dgv, "訂單流水號"), [Is].EqualTo({另一訂單}))
    End Sub

    <Test>
    Public Sub 列印工廠生產進度表到Excel()
        畫面.列印_bt.PerformClick()
        Dim 列印 = Global.JALRORIA.My.MyProject.Forms.列印_生產進度表
        點選列(列印.工廠_DGV, "生產工廠", 工廠)
        列印.Button11.PerformClick()
        Dim 表 = 最新活頁簿().Worksheets(工廠)
        Assert.That({CStr(表.Cells(3, 2).Value), CStr(表.Cells(4, 2).Value), CStr(表.Cells(4, 8).Value)}, [Is].EqualTo({"巨益PO#", 訂單, "紅"}))
        Assert.That(對話框.訊息, [Is].EqualTo({"列印完成"}))
        Assert.That(列印.Visible, [Is].False)
    End Sub
End Class
