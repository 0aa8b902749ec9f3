<TestFixture>
Public Class 暫時測試
    <Test>
    Public Sub 兩個子視窗()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("zh-TW")
        登入.管理員().量產訂單控制表ToolStripMenuItem.PerformClick()
        Console.WriteLine("DBG1")
        登入.管理員().量產CXL訂單紀錄表ToolStripMenuItem.PerformClick()
        Console.WriteLine("DBG2")
        PA = ""
        Global.JALRORIA.My.MyProject.Forms.量產訂單明細表.Show()
        Console.WriteLine("DBG3")
    End Sub
End Class
