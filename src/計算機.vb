''' <summary>
''' Runs a four-function calculator on a single display box. Digit keys build the number shown, and
''' operator keys fold that number into a running total. 累計 holds the total, 運算 holds the operator
''' still waiting for its right operand, and 新數字 marks whether the next digit starts a new number.
''' Operations apply strictly left to right, so 2 + 3 × 4 = computes 2 + 3 = 5 on ×, then 5 × 4 = 20
''' on =.
''' </summary>
Public Class 計算機
    Dim 累計 As Double
    Dim 運算 As String = ""
    Dim 新數字 As Boolean = True

    Private Sub 數字_Click(sender As Object, e As EventArgs) Handles 數字0_bt.Click, 數字1_bt.Click, 數字2_bt.Click, 數字3_bt.Click, 數字4_bt.Click,
            數字5_bt.Click, 數字6_bt.Click, 數字7_bt.Click, 數字8_bt.Click, 數字9_bt.Click, 小數點_bt.Click
        Dim 鍵 As String = CType(sender, Button).Text
        If 新數字 Then
            顯示_tb.Text = "0"
            新數字 = False
        End If
        If 鍵 = "." Then
            If Not 顯示_tb.Text.Contains(".") Then 顯示_tb.Text &= "."
        ElseIf 顯示_tb.Text = "0" Then
            顯示_tb.Text = 鍵
        Else
            顯示_tb.Text &= 鍵
        End If
    End Sub

    ''' <summary>An operator key first works out the previous operation (left to right), then records this one; = only shows the result.</summary>
    Private Sub 運算_Click(sender As Object, e As EventArgs) Handles 加_bt.Click, 減_bt.Click, 乘_bt.Click, 除_bt.Click, 等於_bt.Click
        ' Pressing operators in a row with no digit between them skips the calculation and only
        ' swaps the pending operator.
        If Not 新數字 Then
            Dim 數值 As Double = Val(顯示_tb.Text)
            Select Case 運算
                Case "+" : 累計 += 數值
                Case "−" : 累計 -= 數值
                Case "×" : 累計 *= 數值
                Case "÷"
                    If 數值 = 0 Then
                        清除_bt.PerformClick()
                        顯示_tb.Text = "無法除以零"
                        Exit Sub
                    End If
                    累計 /= 數值
                ' With no pending operator, as at start, after clear or after =, the shown number
                ' becomes the new total.
                Case Else : 累計 = 數值
            End Select
            顯示_tb.Text = 累計.ToString("G15", Globalization.CultureInfo.InvariantCulture)
        End If
        運算 = If(CType(sender, Button) Is 等於_bt, "", CType(sender, Button).Text)
        新數字 = True
    End Sub

    Private Sub 清除_bt_Click(sender As Object, e As EventArgs) Handles 清除_bt.Click
        累計 = 0
        運算 = ""
        新數字 = True
        顯示_tb.Text = "0"
    End Sub
End Class
