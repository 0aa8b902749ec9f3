Partial Public Class 訂單價格利潤明細表
    Inherits System.Windows.Forms.Form

    Private Sub 清單1_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 清單1_dgv.MouseUp


        ' The flag is worked out afresh for each selection; it is set when any selected cell
        ' lies outside the summable columns.
        已超出 = False
        For Each 儲存格 As DataGridViewCell In 清單1_dgv.SelectedCells
            If 儲存格.ColumnIndex <> 12 And 儲存格.ColumnIndex <> 8 Then
                已超出 = True
            End If
        Next

        If 清單1_dgv.SelectedCells.Count > 0 Then
            ' The first selected cell's column is checked here; the other selected cells are
            ' covered by the flag above.
            If 清單1_dgv.SelectedCells(0).ColumnIndex = 12 Or 清單1_dgv.SelectedCells(0).ColumnIndex = 8 Then
                If Not 已超出 Then
                    Dim 合計 As Double = 0.0
                    For i = 0 To 清單1_dgv.SelectedCells.Count - 1
                        合計 += Val(清單1_dgv.Rows(清單1_dgv.SelectedCells(i).RowIndex).Cells(清單1_dgv.SelectedCells(i).ColumnIndex).Value)
                    Next
                    My.Forms.JALRORIA.合計_TSSL.Text = "合計 : " & Format(合計, "#,##0.00")
                Else
                    My.Forms.JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0.00")
                End If
            Else
                已超出 = True
                My.Forms.JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0.00")
            End If

        End If

    End Sub
End Class
