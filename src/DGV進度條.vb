Namespace DGV進度條
    ''' <summary>Progress-bar column: draws a bar for the bound value's ratio to 分母, and shows the value with 進度條後墜.</summary>
    Public Class DataGridViewProgressColumn
        Inherits DataGridViewColumn

        Public Sub New()
            MyBase.New(New DataGridViewProgressCell())
        End Sub
    End Class

    ''' <summary>
    ''' Progress-bar cell: green below 分段1, yellow from 分段1, red from 分段3 (分段2 and 分段4 are the upper bound of the band before).
    ''' </summary>
    Public Class DataGridViewProgressCell
        Inherits DataGridViewTextBoxCell

        Protected Overrides Sub Paint(graphics As Graphics, clipBounds As Rectangle, cellBounds As Rectangle, rowIndex As Integer,
                                      cellState As DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String,
                                      cellStyle As DataGridViewCellStyle, advancedBorderStyle As DataGridViewAdvancedBorderStyle, paintParts As DataGridViewPaintParts)
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, cellState, value, "", errorText, cellStyle, advancedBorderStyle, paintParts)
            Dim 數值 As Double = If(IsNumeric(value), CDbl(value), 0)
            Dim 比例 As Double = If(分母 > 0, Math.Min(1, 數值 / 分母), 0)
            Dim 顏色 As Color = If(比例 >= 分段3, Color.Red, If(比例 >= 分段1, Color.Gold, Color.LimeGreen))
            Dim 長條 As New Rectangle(cellBounds.X + 2, cellBounds.Y + 2, CInt((cellBounds.Width - 4) * 比例), cellBounds.Height - 5)
            Using 筆刷 As New SolidBrush(顏色)
                graphics.FillRectangle(筆刷, 長條)
            End Using
            TextRenderer.DrawText(graphics, Format(數值, "#,##0.0") & 進度條後墜, cellStyle.Font, cellBounds, cellStyle.ForeColor,
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class
End Namespace
