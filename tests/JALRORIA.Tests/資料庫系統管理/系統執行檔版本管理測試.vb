''' <summary>系統執行檔版本管理: shows and saves the database's system version number (the folder dialogs opened on load are cancelled one by one).</summary>
<TestFixture>
Public Class 系統執行檔版本管理測試
    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.系統執行檔版本管理.Close()
        測試環境.執行("UPDATE 版本號管理 SET 系統認證版本號 = @P1", 版本)
        對話框.清除()
    End Sub

    <Test>
    Public Sub 顯示並修改版本號()
        ' Each folder dialog opened on load runs its own modal loop, so this timer still ticks and
        ' closes every modal window whose type name is DialogForm; the menu click can then return,
        ' and Using disposes the timer afterwards.
        Using 取消 As New Timer With {.Interval = 100}
            AddHandler 取消.Tick, Sub() Application.OpenForms.OfType(Of Form).Where(Function(d) d.Modal AndAlso d.GetType.Name = "DialogForm").ToList.ForEach(Sub(d) d.Close())
            取消.Start()
            登入.管理員().系統執行檔版本管理ToolStripMenuItem.PerformClick()
        End Using
        Dim f = Global.JALRORIA.My.MyProject.Forms.系統執行檔版本管理
        Assert.AreEqual("資料庫版本號 : " & 版本, f.資料庫版本號_lb.Text)
        Assert.AreEqual(版本, f.版本號_tb.Text)
        f.版本號_tb.Text = "09.08.0007"
        ' Saving writes the database and also refreshes the label.
        f.修改_bt.PerformClick()
        Assert.AreEqual("09.08.0007", 測試環境.查詢("SELECT 系統認證版本號 FROM 版本號管理").Rows(0)(0))
        Assert.AreEqual("資料庫版本號 : 09.08.0007", f.資料庫版本號_lb.Text)
    End Sub
End Class
