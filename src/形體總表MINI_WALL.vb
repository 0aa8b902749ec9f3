Partial Class 形體總表MINI_WALL
    ''' <summary>Mono's DataGridView makes no column for a Byte() field: the picture column is added, so settings by column order and the picture display work as usual.</summary>
    Private Sub 補圖片欄(sender As Object, e As EventArgs) Handles 楦頭清單_dgv.DataSourceChanged, 鞋樣素描圖清單_dgv.DataSourceChanged
        Dim 表格 As DataGridView = sender
        Dim 表 = TryCast(表格.DataSource, DataTable)
        If 表 Is Nothing Then Exit Sub
        For Each 欄 As DataColumn In 表.Columns
            If 欄.DataType Is GetType(Byte()) AndAlso Not 表格.Columns.Contains(欄.ColumnName) Then
                表格.Columns.Insert(欄.Ordinal, New DataGridViewImageColumn With {.Name = 欄.ColumnName, .DataPropertyName = 欄.ColumnName, .HeaderText = 欄.ColumnName})
            End If
        Next
    End Sub

    ''' <summary>A row with no picture (LEFT JOIN) has DBNull in the picture column, which Mono's image cell cannot make an image of: an empty picture cell is shown.</summary>
    Private Sub 空圖片(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles 楦頭清單_dgv.CellFormatting, 鞋樣素描圖清單_dgv.CellFormatting
        If e.Value Is DBNull.Value AndAlso TypeOf CType(sender, DataGridView).Columns(e.ColumnIndex) Is DataGridViewImageColumn Then e.Value = Nothing : e.FormattingApplied = True
    End Sub
End Class
