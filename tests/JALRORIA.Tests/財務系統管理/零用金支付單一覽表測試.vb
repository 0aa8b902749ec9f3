''' <summary>零用金支付單一覽表: details and signature of approved slips, cashier confirmation, print the petty-cash payment slip.</summary>
<TestFixture>
Public Class 零用金支付單一覽表測試
    ''' <summary>
    ''' Set by 開啟 for each test: the slip's number and the signature linked to its approval.
    ''' </summary>
    Private 單號, 簽名 As String

    ''' <summary>
    ''' Creates a signature and a two-line slip for 1200.5 and 300, links them through 核准圖檔 and
    ''' 簽名編碼, then selects the slip.
    ''' </summary>
    Private Function 開啟() As 零用金支付單一覽表
        簽名 = 簽名檔()
        單號 = 新單("主管", "總經理", "管理部", 1200.5D, 300)
        測試環境.執行("UPDATE 零用金支付表 SET 核准圖檔 = @P1, 簽名編碼 = N'AB12' WHERE 流水號 = @P2", 簽名, 單號)
        登入.管理員().零用金支付單列印ToolStripMenuItem4.PerformClick()
        Dim f = Global.JALRORIA.My.MyProject.Forms.零用金支付單一覽表
        f.帳本名稱_cb.SelectedItem = "測試帳本"
        點選列(f.已審核_dgv, "流水號", 單號)
        Return f
    End Function

    <TearDown>
    Public Sub 關閉()
        對話框.清除()
    End Sub

    <Test>
    Public Sub 點選已核准單顯示明細與核准簽名()
        Dim f = 開啟()
        ' 1200.5 + 300 = 1500.5, shown with a thousands separator and two decimals as 1,500.50.
        ' AB12 is the seeded 簽名編碼.
        Assert.AreEqual({"2", "1,500.50", "AB12"}, {f.明細_dgv.Rows.Count.ToString, f.總金額_tb.Text, f.驗證碼_tb.Text})
        Assert.IsNotNull(f.PictureBox1.Image)
    End Sub

    <Test>
    Public Sub 出納確認寫入已出納()
        Dim f = 開啟()
        ' Ticks 已出納 on this slip's row before confirming. Every line must then be marked as paid.
        f.已審核_dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("流水號").Value.ToString = 單號).Cells("已出納").Value = True
        f.出納確認_bt.PerformClick()
        Assert.IsTrue(明細(單號).Rows.Cast(Of DataRow).All(Function(r) CBool(r("出納"))))
        Assert.AreEqual({"系統管理員", Format(Today, "yyyy/MM/dd")}, {單頭(單號)("出納"), 單頭(單號)("出納日期")})
    End Sub

    <Test>
    Public Sub 列印零用金支付單含明細合計與簽名()
        Dim f = 開啟()
        在對話中(Of 列印_零用金支付單)(Sub() f.列印_bt.PerformClick(), Sub(p) p.Button11.PerformClick())
        Dim 表 = 最新活頁簿().Worksheets(1)
        ' Expected layout: slip number in B2, approver in B5, the two purposes in B9 and B10, and
        ' the 合計 label in B11 with 1500.5 in C11.
        Assert.AreEqual({單號, "總經理", "用途1", "用途2", "合計"}, {表.Cells(2, 2).Value, 表.Cells(5, 2).Value, 表.Cells(9, 2).Value, 表.Cells(10, 2).Value, 表.Cells(11, 2).Value})
        Assert.AreEqual(1500.5, 表.Cells(11, 3).Value)
        Assert.AreEqual(1, 表.Pictures().Count)
    End Sub
End Class
