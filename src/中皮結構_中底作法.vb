' Keeps two lookup lists on one form, each shown in its own grid with its own text boxes. On load,
' both grids are filled from the shared SQL module's da adapter. Clicking a row copies its cells
' into the text boxes. The add, modify and delete buttons run module queries on those boxes and
' then reload only the affected grid. The SQL_ helpers, da, dr and conn are shared module state,
' and each handler closes conn once its query is done.
Imports JALRORIA.SQL_Module

Public Class 中皮結構_中底作法
    ''' <summary>
    ''' ds holds the 中皮 list and ds1 the 中底 list; both live as long as the form and are cleared
    ''' before each refill.
    ''' </summary>
    Dim ds As New DataSet
    Dim ds1 As New DataSet

    ''' <summary>
    ''' Unbinding and clearing ds first makes a refill replace the old rows instead of appending to
    ''' them. Columns 1 and 2 are hidden, but their values stay readable for the click handler.
    ''' </summary>
    Private Sub Set_清單()
        中皮_dgv.DataSource = Nothing
        ds.Clear()
        中皮_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        中皮_dgv.ColumnHeadersHeight = 25
        中皮_dgv.AllowUserToAddRows = False
        ' The list query runs first; da.Fill then loads its result into ds, and the grid binds to
        ' the first table.
        SQL_中皮清單()
        da.Fill(ds)
        中皮_dgv.DataSource = ds.Tables(0)
        conn.Close()
        中皮_dgv.Columns(0).FillWeight = 150
        中皮_dgv.Columns(1).Visible = False
        中皮_dgv.Columns(2).Visible = False
    End Sub
    ''' <summary>
    ''' Same refill as Set_清單, for the 中底 grid, where only column 1 is hidden.
    ''' </summary>
    Private Sub Set_清單1()
        中底_dgv.DataSource = Nothing
        ds1.Clear()
        中底_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        中底_dgv.ColumnHeadersHeight = 25
        中底_dgv.AllowUserToAddRows = False
        SQL_中底清單()
        da.Fill(ds1)
        中底_dgv.DataSource = ds1.Tables(0)
        conn.Close()

        中底_dgv.Columns(0).FillWeight = 150
        中底_dgv.Columns(1).Visible = False
    End Sub
    ''' <summary>
    ''' Both lists load once at start-up; after that, only the edited grid is reloaded.
    ''' </summary>
    Private Sub 中皮結構_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Set_清單()
        Set_清單1()
    End Sub
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 中皮_dgv.CellClick
        ' A row index of -1 is a header click, which selects no record.
        If e.RowIndex = -1 Then
            '點擊欄位
        Else
            中皮_tb.Text = 中皮_dgv.Item(0, e.RowIndex).Value.ToString
            結構_tb.Text = 中皮_dgv.Item(1, e.RowIndex).Value.ToString
            作法1_tb.Text = 中皮_dgv.Item(2, e.RowIndex).Value.ToString
        End If
    End Sub
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 中底_dgv.CellClick
        If e.RowIndex = -1 Then
            '點擊欄位
        Else
            中底_tb.Text = 中底_dgv.Item(0, e.RowIndex).Value.ToString
            作法_tb.Text = 中底_dgv.Item(1, e.RowIndex).Value.ToString
        End If
    End Sub

    ''' <summary>
    ''' All three boxes must be non-empty. The duplicate query runs before the insert, and if dr
    ''' reads a row the record already exists, so nothing is inserted.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        If 中皮_tb.Text = "" Or 結構_tb.Text = "" Or 作法1_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
            Exit Sub
        End If
        SQL_查詢中皮結構()
        If dr.Read() = True Then
            MsgBox("資料重複，請從新輸入或檢查")
            conn.Close()
            dr.Close()
        Else
            SQL_新增中皮結構()
            MsgBox("新增完成")
            conn.Close()
            dr.Close()
        End If
        Set_清單()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        If 中皮_tb.Text = "" Or 結構_tb.Text = "" Or 作法1_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
            Exit Sub
        End If
        SQL_修改中皮結構()
        MsgBox("修改完成")
        conn.Close()
        Set_清單()
    End Sub

    ''' <summary>
    ''' MsgBox returns 1 for OK, so only OK deletes; Cancel leaves the data untouched.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        Dim result As MsgBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        If result = 1 Then
            SQL_刪除中皮結構()
            conn.Close()
            dr.Close()
            MsgBox("刪除完成")
            Set_清單()
        Else
            '取消鍵
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the 中皮 add, but only two boxes are required.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 新增1_bt.Click
        If 中底_tb.Text = "" Or 作法_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
            Exit Sub
        End If
        SQL_查詢中底()
        If dr.Read() = True Then
            MsgBox("資料重複，請從新輸入或檢查")
            conn.Close()
            dr.Close()
        Else
            SQL_新增中底做法()
            MsgBox("新增完成")
            conn.Close()
            dr.Close()
        End If
        Set_清單1()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 修改1_bt.Click
        If 中底_tb.Text = "" Or 作法_tb.Text = "" Then
            MsgBox("資料有缺或有誤，請重新檢查")
            Exit Sub
        End If
        SQL_更改中底()
        dr.Close()
        MsgBox("修改完成")
        conn.Close()
        Set_清單1()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 刪除1_bt.Click
        Dim result As MsgBoxResult = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        If result = 1 Then
            SQL_刪除中底做法()
            dr.Close()
            conn.Close()
            MsgBox("刪除完成")
            Set_清單1()
        Else
            '取消鍵
        End If
    End Sub
End Class
