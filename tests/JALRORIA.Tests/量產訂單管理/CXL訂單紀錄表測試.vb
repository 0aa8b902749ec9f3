''' <summary>CXL訂單紀錄表: list and search the CXL orders, open 訂單明細表, sum selected cells to the main window.</summary>
<TestFixture>
Public Class CXL訂單紀錄表測試
    Private 畫面 As CXL訂單紀錄表
    Private 訂單 As String

    ''' <summary>
    ''' Every test gets its own order, marked CXL = 1 before the screen opens, so the list loads it
    ''' on opening.
    ''' </summary>
    <SetUp>
    Public Sub 開啟()
        台灣地區()
        訂單 = 建立訂單(唯一("F"), "紅", "黑")
        測試環境.執行("UPDATE 訂單控制表 SET CXL = 1 WHERE 訂單流水號 = @P1", 訂單)
        登入.管理員().量產CXL訂單紀錄表ToolStripMenuItem.PerformClick()
        畫面 = Global.JALRORIA.My.MyProject.Forms.CXL訂單紀錄表
    End Sub

    <TearDown>
    Public Sub 關閉()
        關閉畫面(畫面)
        對話框.清除()
    End Sub

    <Test>
    Public Sub 列出與搜尋CXL訂單()
        Assert.That(欄值(畫面.主表單_dgv, "訂單流水號"), Has.Member(訂單))
        對話框.回答(訂單)
        畫面.搜尋_bt.PerformClick()
        Assert.That(欄值(畫面.主表單_dgv, "顏色"), [Is].EquivalentTo({"紅", "黑"}))
    End Sub

    <Test>
    Public Sub 開啟選取訂單的明細表()
        畫面.開啟訂單明細表_bt.PerformClick()
        ' With no row clicked, the button only shows a message.
        Assert.That(對話框.訊息, [Is].EqualTo({"請先選擇訂單資料"}))
        點選列(畫面.主表單_dgv, "訂單流水號", 訂單)
        ' Clearing the default instance makes the click create a new 量產訂單明細表, so the check reads
        ' the window that this click opened.
        Global.JALRORIA.My.MyProject.Forms.量產訂單明細表 = Nothing
        畫面.開啟訂單明細表_bt.PerformClick()
        Dim 明細 = Global.JALRORIA.My.MyProject.Forms.量產訂單明細表
        Try
            Assert.That(明細.Number_tb.Text, [Is].EqualTo(訂單 & "PO"))
        Finally
            關閉畫面(明細)
        End Try
    End Sub

    <Test>
    Public Sub 選取訂單數量加總到主畫面()
        對話框.回答(訂單)
        畫面.搜尋_bt.PerformClick()
        畫面.主表單_dgv.ClearSelection()
        畫面.主表單_dgv.Rows(0).Cells(7).Selected = True
        畫面.主表單_dgv.Rows(1).Cells(7).Selected = True
        呼叫(畫面.主表單_dgv, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' Selecting the column-7 cells of both rows and raising MouseUp puts their sum, 200, on
        ' the main window's status label.
        Assert.That(登入.管理員().合計_TSSL.Text, [Is].EqualTo("合計 : 200"))
        畫面.主表單_dgv.ClearSelection()
        畫面.主表單_dgv.Rows(0).Cells(2).Selected = True
        畫面.主表單_dgv.Rows(0).Cells(7).Selected = True
        呼叫(畫面.主表單_dgv, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' When a column-2 cell is in the selection, the screen's own total box shows 0.
        Assert.That(畫面.加總_tb.Text, [Is].EqualTo("0"))
    End Sub
End Class
