''' <summary>人員行政物料領用記錄表: pick a person to list the issue records (optionally only the chosen material), add an issue, change quantity and unit, delete, and maintain the office-supply list.</summary>
Public Class 人員行政物料領用記錄表

    Private Sub Set_領用紀錄()
        Dim 表 As New DataTable
        KKKJJ3 = ""
        If 篩選_ch.Checked Then
            KKKJJ3 = " AND (物料 = @P1)"
            cmd.Parameters.AddWithValue("@P1", 選擇行政物料_cb.Text)
        End If
        Call SQL_人事系統管理.SQL_人員行政物料領用紀錄表()
        da.Fill(表)
        cmd.Parameters.Clear()
        conn.Close()
        紀錄_dgv.DataSource = 表
        ' Locks the key columns, so only 數量 and 單位 can be edited; those are the two columns 存檔
        ' writes back.
        For Each 欄 In {"流水號", "人員", "日期", "物料"}
            紀錄_dgv.Columns(欄).ReadOnly = True
        Next
    End Sub

    ''' <summary>
    ''' Called on load and again after the list-edit dialog closes, so new materials appear at once.
    ''' </summary>
    Private Sub 行政物料下拉清單載入()
        選擇行政物料_cb.Items.Clear()
        Call SQL_人事系統管理.SQL_人員行政物料表()
        While dr.Read
            選擇行政物料_cb.Items.Add(dr("行政物料").ToString)
        End While
        conn.Close()
    End Sub

    Private Sub 人員行政物料領用記錄表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        人員_tb.Enabled = False
        選擇資料流水號_tb.Enabled = False
        ' An empty XXCC means no person is chosen. The filter handler and 新增 both check it.
        XXCC = ""
        Dim 表 As New DataTable
        Call SQL_人事系統管理.SQL_人員清單()
        da.Fill(表)
        人員_dgv.DataSource = 表
        conn.Close()
        ' Of the first five columns, only column 1 stays visible.
        For i = 0 To 4
            人員_dgv.Columns(i).Visible = i = 1
        Next
        Call 行政物料下拉清單載入()
    End Sub

    Private Sub 人員_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 人員_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' XXCC takes column 1, the visible column, not column 0.
        XXCC = 人員_dgv.Item(1, e.RowIndex).Value.ToString
        人員_tb.Text = XXCC
        選擇資料流水號_tb.Text = ""
        Call Set_領用紀錄()
    End Sub

    ''' <summary>
    ''' Both the checkbox and the material choice re-run the query, but only once a person is
    ''' chosen.
    ''' </summary>
    Private Sub 篩選_Changed(sender As Object, e As EventArgs) Handles 篩選_ch.CheckedChanged, 選擇行政物料_cb.SelectedIndexChanged
        If XXCC <> "" Then Call Set_領用紀錄()
    End Sub

    Private Sub 紀錄_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 紀錄_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        選擇資料流水號_tb.Text = 紀錄_dgv.Item("流水號", e.RowIndex).Value.ToString
    End Sub

    Private Sub 新增_bt_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If XXCC = "" Or 選擇行政物料_cb.Text = "" Then
            MsgBox("請選擇人員與行政物料")
            Exit Sub
        End If
        Call SQL_人事系統管理.SQL_查詢最後一筆流水號()
        編號 = 下一個編號("AM", If(dr.Read, dr("流水號").ToString, ""), 8)
        conn.Close()
        ' DTP holds only the date in yyyy/MM/dd form.
        DTP = Format(Today, "yyyy/MM/dd")
        Call SQL_人事系統管理.SQL_新增人員行政物料領用紀錄表()
        conn.Close()
        Call Set_領用紀錄()
    End Sub

    ''' <summary>Writes back the quantity and unit of every row in the table.</summary>
    Private Sub 存檔_bt_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click
        ' Every row is rewritten, not just edited ones. Val turns text that is not a number into
        ' 0.
        For Each 列 As DataGridViewRow In 紀錄_dgv.Rows
            PA = Val(列.Cells("數量").Value.ToString)
            PA1 = 列.Cells("單位").Value.ToString
            PA2 = 列.Cells("流水號").Value.ToString
            Call SQL_人事系統管理.SQL_更改人員行政物料領用紀錄表()
            conn.Close()
        Next
        PA = ""
        Call Set_領用紀錄()
        MsgBox("存檔完成")
    End Sub

    Private Sub 刪除_bt_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 選擇資料流水號_tb.Text = "" Then
            MsgBox("未選擇需要刪除的資料")
            Exit Sub
        End If
        ' Anything but OK cancels the delete.
        If MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub
        Call SQL_人事系統管理.SQL_刪除人員行政物料領用紀錄表()
        conn.Close()
        選擇資料流水號_tb.Text = ""
        Call Set_領用紀錄()
    End Sub

    ''' <summary>
    ''' Closing first makes ShowDialog open the dialog fresh. 行政物料 is True only while the dialog is
    ''' open, then the dropdown is reloaded.
    ''' </summary>
    Private Sub 清單修改_bt_Click(sender As Object, e As EventArgs) Handles 清單修改_bt.Click
        清單修改.Close()
        行政物料 = True
        清單修改.ShowDialog()
        行政物料 = False
        Call 行政物料下拉清單載入()
    End Sub
End Class
