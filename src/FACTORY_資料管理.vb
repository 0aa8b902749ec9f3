''' <summary>
''' Shows the rows returned by SQL_基本資料管理.SQL_FACTORY_資料管理清單 in 主表單_dgv and copies a clicked row's
''' first three columns into the text boxes. The add, modify and delete buttons each run one
''' SQL_基本資料管理 routine, close conn, then reload the grid and reapply its column weights. Set_grid1
''' indexes columns 0 to 2, so it must run after Set_FACTORY清單 has bound a table with at least three
''' columns.
''' </summary>
Public Class FACTORY_資料管理
    ReadOnly ds As New DataSet
    Dim OO As Boolean

    Private Sub Set_FACTORY清單()
        主表單_dgv.DataSource = Nothing
        ' Clearing the reused DataSet first keeps Fill from appending the new rows to the previous
        ' load's rows.
        ds.Clear()
        主表單_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        主表單_dgv.ColumnHeadersHeight = 25
        主表單_dgv.AllowUserToAddRows = False
        ' Fill on the next line uses da as this call leaves it, and conn is closed only after the
        ' grid is bound.
        Call SQL_基本資料管理.SQL_FACTORY_資料管理清單()
        da.Fill(ds)
        主表單_dgv.DataSource = ds.Tables(0)
        conn.Close()
    End Sub

    Private Sub Set_grid1()
        主表單_dgv.Columns(0).FillWeight = 125   'Key index
        主表單_dgv.Columns(1).FillWeight = 300  'Vendor Name
        主表單_dgv.Columns(2).FillWeight = 885   '備註
    End Sub

    Private Sub FACTORY_資料管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FormBorderStyle = Windows.Forms.FormBorderStyle.SizableToolWindow
        ControlBox = False
        Call Set_FACTORY清單()
        Call Set_grid1()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 主表單_dgv.CellClick
        ' A header click reports RowIndex -1, which Item cannot index.
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            ' A DBNull cell becomes an empty string here.
            FactoryCode_tb.Text = 主表單_dgv.Item(0, e.RowIndex).Value.ToString
            VendorName_tb.Text = 主表單_dgv.Item(1, e.RowIndex).Value.ToString
            備註_tb.Text = 主表單_dgv.Item(2, e.RowIndex).Value.ToString
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 關閉_bt.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 新增_bt.Click '新增
        If FactoryCode_tb.Text <> "" Then
            Call SQL_基本資料管理.SQL_工廠控制表3()
            ' Any row read means the key already exists, so nothing is inserted and the grid is
            ' not reloaded.
            If dr.Read() = True Then
                OO = True
                MsgBox("資料重複")
                conn.Close()
            Else
                OO = False
                conn.Close()
                If OO = False Then
                    Call SQL_基本資料管理.SQL_新增工廠控制表()
                    conn.Close()
                End If
                ' The grid is rebound from scratch, so the column weights have to be reapplied
                ' afterwards.
                Call Set_FACTORY清單()
                Call Set_grid1()
                MsgBox("新增完成")
            End If
        Else
            MsgBox("Key index 不可空白")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改_bt.Click '修改
        If FactoryCode_tb.Text <> "" Then
            Call SQL_基本資料管理.SQL_修改供應商資料()
            conn.Close()
            Call Set_FACTORY清單()
            Call Set_grid1()
            MsgBox("修改完成")
        Else
            MsgBox("Key index 不可空白")
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 刪除_bt.Click '刪除
        Dim aa As MsgBoxResult
        aa = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)
        If aa = MsgBoxResult.Ok Then  '如果選擇的是OK,則執行以下代碼
            Call SQL_基本資料管理.SQL_刪除工廠控制表()
            conn.Close()
            Call Set_FACTORY清單()
            Call Set_grid1()
            MsgBox("刪除完成")
        End If
    End Sub

End Class
