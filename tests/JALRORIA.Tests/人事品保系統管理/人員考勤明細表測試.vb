''' <summary>人員考勤明細表: pick a person and month to see clock-ins, leave and hours, see the whole year; a prompt when no person is chosen.</summary>
<TestFixture>
Public Class 人員考勤明細表測試
    Inherits 採購人事測試

    ''' <summary>
    ''' Each test closes the screen it opened and empties the dialog queue and log, so a later test
    ''' never inherits a half-filled form or leftover answers.
    ''' </summary>
    <TearDown>
    Public Sub 關閉()
        ' Closing the default instance means the next access to My.Forms gets a new form rather
        ' than one still holding this test's selections.
        Global.JALRORIA.My.MyProject.Forms.人員考勤明細表.Close()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 選人員與月份看打卡請假與工時_再看整年()
        Dim 姓名 = 唯一("考勤")
        Dim 編號 = 新員工(姓名)
        測試環境.執行("INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) VALUES (@P1, N'2024/05/06', N'', N'08:15:30', N'17:30:00'), (@P1, N'2024/05/07', N'事假', N'', N'')", 編號)
        測試環境.執行("INSERT INTO 人事請假單 (員工編號, 日期, 請假類別, 事由, 是否生效) VALUES (@P1, N'2024/05/07', N'事假', N'搬家', N'已核准')", 編號)
        登入.管理員().人員考勤明細表ToolStripMenuItem.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.人員考勤明細表
        ' No person has been picked yet, so the query must stop with a prompt instead of loading
        ' an empty month.
        f.查詢_bt.PerformClick()
        Assert.That(對話框.訊息, Has.Member("請先選擇人員"))
        f.年份_cb.Text = "2024"
        f.月份_cb.Text = "05"
        點選列(f.員工_dgv, "系統登入姓名", 姓名)
        ' The grid holds one row for every calendar day of May 2024 (31 days), including days with
        ' no clock-in or leave record.
        Assert.AreEqual(31, f.日期_dgv.Rows.Count)
        Dim 日 = f.日期_dgv.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) r.Cells("日期").Value.ToString)
        ' Worked numbers for 08:15:30 to 17:30:00: the morning is 3h44m30s and the afternoon 4h,
        ' giving 7h44m30s in all; a zero minute part is left out, as in 4時0秒.
        Assert.AreEqual({"3時44分30秒", "4時0秒", "7時44分30秒"}, {"上午工時", "下午工時", "整日工時"}.Select(Function(c) 日("2024/05/06").Cells(c).Value.ToString))
        ' The leave type comes from the attendance row, while the reason 搬家 can only come from the
        ' matching 人事請假單 row for the same date.
        Assert.AreEqual({"事假", "搬家"}, {日("2024/05/07").Cells("請假類別").Value, 日("2024/05/07").Cells("事由").Value})
        f.年度_bt.PerformClick()
        ' 2024 is a leap year, so the whole-year view lists 366 days.
        Assert.AreEqual(366, f.日期_dgv.Rows.Count)
        Assert.AreEqual("7時44分30秒", f.日期_dgv.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("日期").Value.ToString = "2024/05/06").Cells("整日工時").Value)
    End Sub
End Class
