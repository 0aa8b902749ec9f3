' Two linked grids. Clicking a row in the first grid copies its first column into 客戶簡稱_tb and
' reloads the second grid. Clicking a row in the second grid copies its second and third columns
' into the edit boxes. Each reload calls an SOL_ routine, fills a DataSet through da and then
' closes conn, so da and conn must be ready before Fill. The search buttons set PA just before a
' reload, and the add, change and delete buttons reload the second grid after their SQL_ call.
Imports System.Data.SqlClient
Public Class 型體控制表
    ''' <summary>
    ''' ds backs 清單1_dgv and ds1 backs 清單2_dgv; each is cleared and refilled on every reload rather
    ''' than recreated.
    ''' </summary>
    ReadOnly ds As DataSet = New DataSet
    ReadOnly ds1 As DataSet = New DataSet
    Private Sub Set_清單()
        清單1_dgv.DataSource = Nothing
        ds.Clear()
        清單1_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單1_dgv.ColumnHeadersHeight = 25
        清單1_dgv.AllowUserToAddRows = False
        SOL_清單()
        da.Fill(ds)
        清單1_dgv.DataSource = ds.Tables(0)
        conn.Close()
        清單1_dgv.Columns(0).FillWeight = 150
    End Sub
    Private Sub Set_清單1()
        清單2_dgv.DataSource = Nothing
        ds1.Clear()
        清單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單2_dgv.ColumnHeadersHeight = 25
        清單2_dgv.AllowUserToAddRows = False
        SOL_清單1()
        da.Fill(ds1)
        清單2_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        清單2_dgv.Columns(0).Width = 60
        清單2_dgv.Columns(1).Width = 250
        清單2_dgv.Columns(2).Width = 350
        ' After binding, column 0 is overwritten with a 1-based row number, so the third row shows
        ' 3; with no new-row placeholder, only data rows get numbered.
        For i = 0 To 清單2_dgv.Rows.Count - 1
            清單2_dgv.Item(0, i).Value = i + 1
        Next
    End Sub
    Private Sub 型體控制表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Auth As Boolean
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.ControlBox = True
        客戶簡稱_tb.Enabled = False
        ' TextBox4 and TextBox5 stay hidden and hold copies of the selected row's second and third
        ' columns.
        TextBox4.Visible = False
        TextBox5.Visible = False
        Set_清單()
        ' If CC(15) is False, add and modify are disabled; if CC(16) is False, delete is disabled.
        Auth = 全域變數.CC(15)
        If Auth = False Then
            新增_bt.Enabled = False
            修改_bt.Enabled = False
        End If
        Auth = 全域變數.CC(16)
        If Auth = False Then
            刪除_bt.Enabled = False
        End If

    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單1_dgv.CellClick
        ' A click on the column header gives RowIndex -1, which has no data row to read.
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            客戶簡稱_tb.Text = 清單1_dgv.Item(0, e.RowIndex).Value.ToString
            Set_清單1()
        End If
    End Sub
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單2_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            型體號碼_tb.Text = 清單2_dgv.Item(1, e.RowIndex).Value.ToString
            型體名稱_tb.Text = 清單2_dgv.Item(2, e.RowIndex).Value.ToString
            TextBox4.Text = 清單2_dgv.Item(1, e.RowIndex).Value.ToString
            TextBox5.Text = 清單2_dgv.Item(2, e.RowIndex).Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' 客戶清單修改 is True only while the dialog is shown modally, then the first grid is reloaded.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 新增客戶清單_bt.Click
        清單修改.Close()
        客戶清單修改 = True
        清單修改.ShowDialog()
        客戶清單修改 = False
        Set_清單()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        ' PA is reset to empty after the reload, so later reloads run without the keyword.
        PA = InputBox("請輸入要查詢的關鍵字")
        Set_清單()
        PA = ""
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 搜尋1_bt.Click
        ' This repeats Set_清單1 with PA set, so any grid layout change must be made in both places.
        PA = InputBox("請輸入要查詢的關鍵字")
        清單2_dgv.DataSource = Nothing
        ds1.Clear()
        清單2_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        清單2_dgv.ColumnHeadersHeight = 25
        清單2_dgv.AllowUserToAddRows = False
        SOL_清單1()
        da.Fill(ds1)
        清單2_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        清單2_dgv.Columns(0).Width = 60
        清單2_dgv.Columns(1).Width = 250
        清單2_dgv.Columns(2).Width = 350
        For i = 0 To 清單2_dgv.Rows.Count - 1
            清單2_dgv.Item(0, i).Value = i + 1
        Next
        PA = ""
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        ' Adding needs only customer and number, while modifying also needs the name.
        If 客戶簡稱_tb.Text = "" Or 型體號碼_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            SQL_查詢資料重複()
            ' Any returned row counts as a duplicate; conn is closed on both branches.
            If dr.Read Then
                MsgBox("資料重複，請從新輸入或檢查")
                conn.Close()
            Else
                SQL_新增型體控制表()
                MsgBox("新增完成")
                conn.Close()
            End If
        End If
        ' The reload runs even when validation failed.
        Set_清單1()
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        If 客戶簡稱_tb.Text = "" Or 型體號碼_tb.Text = "" Or 型體名稱_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
        Else
            SQL_更改型體控制表()
            MsgBox("修改完成")
            conn.Close()
        End If
        Set_清單1()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        Dim b As MsgBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        ' Only OK deletes, but the grid reloads either way.
        If b = MsgBoxResult.Ok Then
            SQL_刪除型體控制表()
            MsgBox("刪除完成")
            conn.Close()
        End If
        Set_清單1()
    End Sub
End Class
