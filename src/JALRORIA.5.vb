Partial Public Class JALRORIA
    ''' <summary>新畫面加入主畫面時，先還原已最大化的其他畫面：在 Mono 上，另一個子畫面最大化時加入新的子畫面會卡住。</summary>
    Private Sub 子畫面加入(sender As Object, e As ControlEventArgs)
        For Each 畫面 In MdiChildren
            If 畫面 IsNot e.Control AndAlso 畫面.WindowState = FormWindowState.Maximized Then 畫面.WindowState = FormWindowState.Normal
        Next
    End Sub
End Class
