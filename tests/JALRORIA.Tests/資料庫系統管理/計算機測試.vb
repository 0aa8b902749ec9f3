''' <summary>計算機 (main window Button1): computes left to right; division by zero and a repeated decimal point.</summary>
<TestFixture>
Public Class 計算機測試
    <TearDown>
    Public Sub 關閉()
        Global.JALRORIA.My.MyProject.Forms.計算機.Close()
    End Sub

    Private Function 按(ParamArray 鍵() As String) As String
        Dim f = Global.JALRORIA.My.MyProject.Forms.計算機
        For Each k In 鍵
            f.Controls.OfType(Of Button).First(Function(b) b.Text = k).PerformClick()
        Next
        Return f.顯示_tb.Text
    End Function

    <Test>
    Public Sub 由左至右計算()
        登入.管理員().Button1.PerformClick()
        ' Operators apply in the order pressed, with no precedence: 12 + 3 gives 15, then × 2
        ' gives 30.
        Assert.AreEqual("30", 按("1", "2", "+", "3", "×", "2", "="))
        ' Pressing − right after = continues from the shown 30: 30 − 22.5 = 7.5.
        Assert.AreEqual("7.5", 按("−", "2", "2", ".", "5", "="))
    End Sub

    <Test>
    Public Sub 除以零與重複小數點()
        登入.管理員().Button1.PerformClick()
        Assert.AreEqual("無法除以零", 按("C", "8", "÷", "0", "="))
        ' The second decimal point is ignored, so 1 . . 5 reads 1.5, and + 1 = then gives 2.5.
        Assert.AreEqual("1.5", 按("1", ".", ".", "5"))
        Assert.AreEqual("2.5", 按("+", "1", "="))
    End Sub
End Class
