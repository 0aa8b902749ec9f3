''' <summary>人事請假核准: approves leave and writes the attendance (adds a row when the day has none, else changes the leave type).</summary>
<TestFixture>
Public Class 人事請假核准測試
    Inherits 採購人事測試

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.人事請假核准.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 核准請假寫入考勤_新增或改寫當日考勤列()
        Dim 姓名 = 唯一("核假")
        Dim 編號 = 新員工(姓名)
        測試環境.執行("INSERT INTO 人事請假單 (員工編號, 日期, 請假類別, 事由, 是否生效) VALUES (@P1, N'2024/05/09', N'事假', N'辦事', N'申請中'), (@P1, N'2024/05/10', N'病假', N'感冒', N'申請中')", 編號)
        測試環境.執行("INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) VALUES (@P1, N'2024/05/10', N'', N'08:00:00', N'')", 編號)
        登入.管理員().請假核准ToolStripMenuItem.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.人事請假核准
        ' Year and month choose the month whose dates 日期_dgv lists before the employee and each
        ' day are picked.
        f.年份_cb.Text = "2024"
        f.月份_cb.Text = "05"
        點選列(f.員工_dgv, "系統登入姓名", 姓名)
        ' 05/09 has no attendance row, so approving adds one with an empty 上午上班; 05/10 has one, so
        ' only its 請假類別 changes and 08:00:00 stays.
        For Each 日 In {"2024/05/09", "2024/05/10"}
            點選列(f.日期_dgv, "日期", 日)
            f.核准_bt.PerformClick()
        Next
        Dim 假 = 測試環境.查詢("SELECT 是否生效, 核准人 FROM 人事請假單 WHERE 員工編號 = @P1 ORDER BY 日期", 編號)
        ' Both requests must end 已核准 with the admin as approver.
        Assert.AreEqual({"已核准", "系統管理員", "已核准", "系統管理員"}, 假.Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray))
        Dim 考勤 = 測試環境.查詢("SELECT 日期, 請假類別, 上午上班 FROM 人事考勤明細表 WHERE 員工編號 = @P1 ORDER BY 日期", 編號)
        Assert.AreEqual({"2024/05/09", "事假", "", "2024/05/10", "病假", "08:00:00"}, 考勤.Rows.Cast(Of DataRow).SelectMany(Function(r) r.ItemArray))
    End Sub
End Class
