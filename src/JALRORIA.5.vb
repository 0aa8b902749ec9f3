Partial Public Class JALRORIA
    ''' <summary>When a new screen joins the main window, other maximized screens are restored first: on Mono, adding a new child while another child is maximized hangs.</summary>
    Private Sub 子畫面加入(sender As Object, e As ControlEventArgs)
        For Each 畫面 In MdiChildren
            If 畫面 IsNot e.Control AndAlso 畫面.WindowState = FormWindowState.Maximized Then 畫面.WindowState = FormWindowState.Normal
        Next
    End Sub
End Class
