''' <summary>考勤打卡資料補登: a morning make-up then an afternoon one, changing an existing clock-in, a business-trip entry; all recorded in the make-up log, refused without a date or for a repeated business trip.</summary>
<TestFixture>
Public Class 考勤打卡資料補登測試
    Inherits 採購人事測試

    ''' <summary>
    ''' Set by 開啟 and used by 考勤 and 補登紀錄 to find this test's rows.
    ''' </summary>
    Private 編號, 姓名 As String

    Private Function 開啟() As 考勤打卡資料補登
        姓名 = 唯一("補登")
        編號 = 新員工(姓名)
        登入.管理員().考勤打卡資料補登ToolStripMenuItem.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.考勤打卡資料補登
        ' Year and month are set before the employee is picked, so the date grid loads May 2024
        ' for that person.
        f.年份_cb.Text = "2024"
        f.月份_cb.Text = "05"
        點選列(f.員工_dgv, "系統登入姓名", 姓名)
        Return f
    End Function

    ''' <summary>
    ''' 值 holds five comma-separated parts for hour, tens of minutes, minutes, tens of seconds and
    ''' seconds; for example, "08,3,0,0,5" gives 08:30:05, and fewer than five parts throws.
    ''' </summary>
    Private Sub 設時間(框 As ComboBox(), 值 As String)
        For i = 0 To 4
            框(i).Text = 值.Split(","c)(i)
        Next
    End Sub

    Private Function 考勤() As DataTable
        Return 測試環境.查詢("SELECT 上午上班, 下午下班 FROM 人事考勤明細表 WHERE 員工編號 = @P1 AND 日期 = N'2024/05/10'", 編號)
    End Function

    Private Function 補登紀錄() As DataTable
        Return 測試環境.查詢("SELECT 上午補登, 下午補登, 公出事由 FROM 人事漏打卡補登紀錄 WHERE 員工編號 = @P1 AND 日期 = N'2024/05/10'", 編號)
    End Function

    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.考勤打卡資料補登.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 補登上午後再補登下午_未選日期時提示()
        Dim f = 開啟()
        ' Without a chosen date the make-up is refused with a prompt.
        f.上午補登_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("請選擇人員與補登日期"))
        點選列(f.日期_dgv, "日期", "2024/05/10")
        設時間({f.上午小時_cb, f.上午分鐘1_cb, f.上午分鐘2_cb, f.上午秒數1_cb, f.上午秒數2_cb}, "08,3,0,0,5")
        f.上午補登_bt.PerformClick()
        設時間({f.下午小時_cb, f.下午分鐘1_cb, f.下午分鐘2_cb, f.下午秒數1_cb, f.下午秒數2_cb}, "17,4,5,1,0")
        f.下午補登_bt.PerformClick()
        ' The afternoon make-up "17,4,5,1,0" (17:45:10) fills the same attendance row that the
        ' morning make-up created, so there is exactly one row.
        Assert.AreEqual({"08:30:05", "17:45:10"}, 考勤().Rows.Cast(Of DataRow).Single.ItemArray)
        ' Both make-ups also land on one log row: each flag is "1" and the reason defaults to 漏打卡.
        Assert.AreEqual({"1", "1", "漏打卡"}, 補登紀錄().Rows.Cast(Of DataRow).Single.ItemArray)
        Assert.AreEqual("17:45:10", f.日期_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("日期").Value.ToString = "2024/05/10").Cells("下午下班").Value)
    End Sub

    <Test>
    Public Sub 更改已有的上午打卡()
        Dim f = 開啟()
        測試環境.執行("INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) VALUES (@P1, N'2024/05/10', N'', N'09:10:00', N'18:00:00')", 編號)
        點選列(f.日期_dgv, "日期", "2024/05/10")
        設時間({f.上午小時_cb, f.上午分鐘1_cb, f.上午分鐘2_cb, f.上午秒數1_cb, f.上午秒數2_cb}, "08,0,0,0,0")
        f.上午補登_bt.PerformClick()
        ' Only the morning time is replaced; the existing afternoon time 18:00:00 is kept.
        Assert.AreEqual({"08:00:00", "18:00:00"}, 考勤().Rows.Cast(Of DataRow).Single.ItemArray)
        ' Only the morning flag is set; the afternoon flag stays an empty string.
        Assert.AreEqual({"1", "", "漏打卡"}, 補登紀錄().Rows.Cast(Of DataRow).Single.ItemArray)
    End Sub

    <Test>
    Public Sub 公差補登記錄事由_同日不可重複()
        Dim f = 開啟()
        點選列(f.日期_dgv, "日期", "2024/05/10")
        對話框.回答("拜訪客戶")
        f.公差補登_bt.PerformClick()
        Assert.AreEqual({"", "", "拜訪客戶"}, 補登紀錄().Rows.Cast(Of DataRow).Single.ItemArray)
        ' A second business-trip entry for the same date is refused, and the log still holds one
        ' row.
        f.公差補登_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("該日期已有補登紀錄"))
        Assert.AreEqual(1, 補登紀錄().Rows.Count)
    End Sub
End Class
