' Handles the delete button and several bulk-edit controls on an order price and profit form. The
' delete path asks for confirmation, runs two SQL routines on the shared conn, then rebuilds every
' list and grid. The other handlers overwrite one column (Quantity, Exchange, Currency or 年份) in
' every row of a single grid, picked by the text of 訂單屬性_cb.
Partial Public Class 訂單價格利潤明細表
    Inherits System.Windows.Forms.Form

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刪除_bt.Click

        ' An empty serial box means no order is selected; the delete is skipped, but the refresh
        ' below still runs.
        If 訂單流水號_tb.Text = "" Then
            MsgBox("請選擇要刪除的資料")
        Else
            Dim da As MsgBoxResult
            da = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
            If da = vbOK Then
                ' The two SQL routines run in this fixed order, and the shared conn is closed
                ' after each one.
                SQL_更改訂單控制表6()
                conn.Close()
                SQL_刪除訂單價格利潤明細表1()
                conn.Close()
                MsgBox("刪除完成")
            End If
        End If

        ' This refresh runs on every click, even when nothing was selected or the user cancelled,
        ' so all lists and grids are rebuilt each time.
        Set_訂單清單1()
        Set_訂單清單2()
        Set_grid()
        Set_grid3()
        Set_未建檔清單()
        Set_grid1()
        Set_自動彙總1()
        Set_格式()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 等於零_bt.Click

        ' "LANDED BRANDED" orders are edited in 清單1_dgv and any other text targets 清單2_dgv; every
        ' handler below uses the same split.
        If 訂單屬性_cb.Text = "LANDED BRANDED" Then
            For A = 0 To Me.清單1_dgv.Rows.Count - 1
                Me.清單1_dgv.Rows(A).Cells("Quantity").Value = 0
            Next
        Else
            For A = 0 To Me.清單2_dgv.Rows.Count - 1
                Me.清單2_dgv.Rows(A).Cells("Quantity").Value = 0
            Next
        End If

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 等於訂單數_bt.Click

        If 訂單屬性_cb.Text = "LANDED BRANDED" Then
            For A = 0 To Me.清單1_dgv.Rows.Count - 1
                ' Copies each row's 訂單數量 into Quantity as it is, so an empty source cell also
                ' leaves Quantity empty.
                Me.清單1_dgv.Rows(A).Cells("Quantity").Value = Me.清單1_dgv.Rows(A).Cells("訂單數量").Value
            Next
        Else
            For A = 0 To Me.清單2_dgv.Rows.Count - 1
                Me.清單2_dgv.Rows(A).Cells("Quantity").Value = Me.清單2_dgv.Rows(A).Cells("訂單數量").Value
            Next
        End If

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 匯率為1_bt.Click
        If 訂單屬性_cb.Text = "LANDED BRANDED" Then
            For A = 0 To Me.清單1_dgv.Rows.Count - 1
                Me.清單1_dgv.Rows(A).Cells("Exchange").Value = 1
            Next
        Else
            For A = 0 To Me.清單2_dgv.Rows.Count - 1
                Me.清單2_dgv.Rows(A).Cells("Exchange").Value = 1
            Next
        End If
    End Sub
    ''' <summary>
    ''' Fires on every index change and overwrites any per-row currency edits in the chosen grid.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Currency_cb.SelectedIndexChanged
        If 訂單屬性_cb.Text = "LANDED BRANDED" Then
            For a = 0 To Me.清單1_dgv.Rows.Count - 1
                Me.清單1_dgv.Rows(a).Cells("Currency").Value = Me.Currency_cb.Text
            Next
        Else
            For A = 0 To Me.清單2_dgv.Rows.Count - 1
                Me.清單2_dgv.Rows(A).Cells("Currency").Value = Me.Currency_cb.Text
            Next
        End If
    End Sub

    ''' <summary>
    ''' Like the currency handler, this stamps the selected year text onto every row of the chosen
    ''' grid.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 年份_cb.SelectedIndexChanged
        If 訂單屬性_cb.Text = "LANDED BRANDED" Then
            For a = 0 To Me.清單1_dgv.Rows.Count - 1
                Me.清單1_dgv.Rows(a).Cells("年份").Value = Me.年份_cb.Text
            Next
        Else
            For A = 0 To Me.清單2_dgv.Rows.Count - 1
                Me.清單2_dgv.Rows(A).Cells("年份").Value = Me.年份_cb.Text
            Next
        End If
    End Sub


End Class
