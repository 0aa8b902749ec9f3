''' <summary>
''' Maintains a grid of folder records with add, modify and delete buttons, and shows a web page
''' from Target in the browser at load. Clicking a row copies its first four columns into the text
''' boxes. Each button runs a shared SQL_基本資料管理 routine, closes the shared conn, then calls
''' Set_使用者清單 to reload the grid.
''' </summary>
Public Class FTP資料夾管理
    Private ReadOnly ds As New DataSet()

    Private Sub Set_使用者清單()

        主表單_dgv.DataSource = Nothing
        ' Clearing ds first stops da.Fill from adding new rows to the old ones on each refresh.
        ds.Clear()

        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing  ' 自動調整標題列高度
        主表單_dgv.ColumnHeadersHeight = 25  '標題列行高
        主表單_dgv.AllowUserToAddRows = False  '隱藏最後-行

        ' The call sets up the shared da and conn. The fixed widths below assume the result has at
        ' least four columns.
        SQL_基本資料管理.SQL_使用者清單()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()

        主表單_dgv.Columns(0).Width = 70
        主表單_dgv.Columns(1).Width = 200
        主表單_dgv.Columns(2).Width = 200
        主表單_dgv.Columns(3).Width = 70

    End Sub

    Private Sub FTP資料夾管理_Load(sender As Object, e As EventArgs) Handles Me.Load
        ''視窗最上方
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized       ''視窗最大化
        Me.AutoScroll = True          '軸

        Set_使用者清單()      '**載入清單資料

        Target1 = Target
        WebBrowser1.Url = New Uri(Target1)

    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick

        ' Clicking a header gives RowIndex -1, which would fail as a grid index.
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        資料夾名稱_tb.Text = 主表單_dgv(0, e.RowIndex).Value.ToString
        指定頁面_tb.Text = 主表單_dgv(1, e.RowIndex).Value.ToString
        備註_tb.Text = 主表單_dgv(2, e.RowIndex).Value.ToString
        指定_tb.Text = 主表單_dgv(3, e.RowIndex).Value.ToString

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        SQL_基本資料管理.SQL_新增FTP資料夾管理()
        conn.Close()
        Set_使用者清單()   '刷新
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        SQL_基本資料管理.SQL_修改FTP資料夾管理()
        conn.Close()
        Set_使用者清單()   '刷新
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        Dim bb As MsgBoxResult

        bb = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)

        If bb = MsgBoxResult.Ok Then
            SQL_基本資料管理.SQL_刪除FTP資料夾管理()
            MsgBox("刪除完成")
        End If
        ' Runs even on Cancel, so the grid reloads either way.
        conn.Close()
        Set_使用者清單()   '刷新

    End Sub

End Class
