''' <summary>人事請假申請: pick dates on the calendar to open a leave request; refused when fields are missing or the same day repeats.</summary>
<TestFixture>
Public Class 人事請假申請測試
    Inherits 採購人事測試

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.人事請假申請.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 開立請假單_欄位不全或同日重複時拒絕()
        Dim 姓名 = 唯一("請假")
        Dim 編號 = 新員工(姓名)
        登入.管理員().請假申請ToolStripMenuItem.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.人事請假申請
        f.年份_cb.Text = "2024"
        f.月份_cb.Text = "05"
        點選列(f.員工_dgv, "系統登入姓名", 姓名)
        點選列(f.日期_dgv, "日期", "2024/05/08")
        ' This first click has no leave type or reason, so it is refused with the missing-data
        ' message.
        f.開立請假單_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("請檢查資料是否有填選完畢"))
        f.請假_cb.Text = "病假"
        f.事由_tb.Text = "看醫生"
        f.開立請假單_bt.PerformClick()
        ' The second click for the same day is refused as a repeat; the query below must find one
        ' row, still 申請中.
        f.開立請假單_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("該日期已有寫過請假單"))
        Dim 假 = 測試環境.查詢("SELECT 請假類別, 事由, 是否生效 FROM 人事請假單 WHERE 員工編號 = @P1 AND 日期 = N'2024/05/08'", 編號)
        Assert.AreEqual(1, 假.Rows.Count)
        Assert.AreEqual({"病假", "看醫生", "申請中"}, 假.Rows(0).ItemArray)
        ' The day's row in 日期_dgv now shows the leave type.
        Assert.AreEqual("病假", f.日期_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("日期").Value.ToString = "2024/05/08").Cells("請假類別").Value)
    End Sub
End Class
