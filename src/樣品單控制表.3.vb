' Converts a chosen sample order into a forecast order and supports the form's grids, lookups and
' totals. The confirm handler validates the required fields and writes the order header once. It
' then walks the rows of 明細2_dgv: for each row it computes the next "SY" serial, inserts a list
' row, and reloads 明細6_dgv. It then inserts every 明細3_dgv part whose 項次 matches, using the 流水號
' read back from 明細6_dgv. Each database step is followed by conn.Close(), and the helpers share
' form-level fields such as 新流水號5 and ds6.
Partial Public Class 樣品單控制表
    Inherits System.Windows.Forms.Form

    Private Sub 轉預告單準備2()
        Call SQL_最後一筆流水號() '查詢資料庫中目前最後一筆的流水號碼
        ' With no stored row, the base value makes the first computed serial "SY0000000001".
        If dr.Read Then '如果有資料、
            新流水號5 = dr("流水號") '那"新流水號"這組字串會等於資料庫中目前最後一個的那組號碼
        Else '不然(就是從來沒存過東西)
            新流水號5 = "SY0000000000" '"新流水號"這組字串會等於"SY0000000000"
        End If
        ' Closed here so the next SQL_ call in the caller's loop can open the connection again.
        conn.Close() '關閉資料庫連結

        ' Example: a last serial of "SY0000000042" gives "0000000042", which parses to 42, so AA5
        ' = 43. The branches below then pad it back to ten digits as "SY0000000043".
        Dim AA5 As Integer = Double.Parse(Microsoft.VisualBasic.Strings.Right(新流水號5, 10)) + 1 '把資料庫中目前最後一個的那組號碼的0拿掉之後再加"1"
        '如果字串長度大於10的話、就只讀最右邊的10個字，在"AA5"這邊定義新號碼的前面要補的固定格式後再補起來
        If AA5 < 10 Then
            新流水號5 = "SY000000000" & AA5
        ElseIf AA5 > 9 And AA5 < 100 Then
            新流水號5 = "SY00000000" & AA5
        ElseIf AA5 > 99 And AA5 < 1000 Then
            新流水號5 = "SY0000000" & AA5
        ElseIf AA5 > 999 And AA5 < 10000 Then
            新流水號5 = "SY000000" & AA5
        ElseIf AA5 > 9999 And AA5 < 100000 Then
            新流水號5 = "SY00000" & AA5
        ElseIf AA5 > 99999 And AA5 < 1000000 Then
            新流水號5 = "SY0000" & AA5
        ElseIf AA5 > 999999 And AA5 < 10000000 Then
            新流水號5 = "SY000" & AA5
        ElseIf AA5 > 9999999 And AA5 < 100000000 Then
            新流水號5 = "SY00" & AA5
        ElseIf AA5 > 99999999 And AA5 < 1000000000 Then
            新流水號5 = "SY0" & AA5
        ElseIf AA5 > 999999999 Then
            新流水號5 = "SY" & AA5
        End If
    End Sub

    Private Sub Set_DGV6載入前設定()
        明細6_dgv.DataSource = Nothing 'DataGridView 重置，設定之前都建議重置一下
        ' Clearing is needed because Fill in the after-load step adds rows to the existing tables.
        ' Without it, rows from earlier loads would pile up.
        ds6.Clear() 'DataSet 內的資料也要清空
        明細6_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細6_dgv.ColumnHeadersHeight = 25
        明細6_dgv.AllowUserToAddRows = False
    End Sub

    Private Sub Set_DGV6載入後設定()
        ' Runs only after SQL_預告訂單清單 has been called, as in Set_清單5.
        da.Fill(ds6) 'DataAdapter 把 SELECT 出來的東西塞進 DataSet 保管
        明細6_dgv.DataSource = ds6.Tables(0) 'DataGridView 把 DataSet 內的資料載入
        conn.Close()

    End Sub

    Private Sub Set_清單5()
        Call Set_DGV6載入前設定()
        ' Order matters: reset the grid, run the list query, then fill and bind.
        Call SQL_預告訂單清單()
        Call Set_DGV6載入後設定()

    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles 樣品訂單轉制預告訂單_bt.Click

        GroupBox1.Visible = True

    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles 確定轉制訂單_bt.Click

        ' Any one blank field stops the whole conversion, and nothing is written.
        If STYLE_cb.Text = "" Or QTY_tb.Text = "" Or COUNTRY1_cb.Text = "" Or CUST_cb.Text = "" Or PURPOSE_cb.Text = "" Or SEASON_cb.Text = "" Then
            MsgBox("紅字區資料不可空白，請仔細檢查，確定所選擇的樣品單資料正確。")
        Else

            Call 轉預告單準備1()
            Call Set_日期格式轉換()
            '寫入整單
            Call SQL_新增預告訂單控制表()
            conn.Close() '關閉資料庫連結

            '寫入細項
            For i As Integer = 0 To 明細2_dgv.Rows.Count - 1
                資料數 = 明細2_dgv.Rows.Count
                MyModule1.進度條()


                ' Sets a fresh 新流水號5 right before each row's insert.
                Call 轉預告單準備2()


                PA = 明細2_dgv.Rows(i).Cells("項次").Value
                PA1 = 明細2_dgv.Rows(i).Cells("顏色").Value

                Call SQL_新增預告訂單清單()
                conn.Close() '關閉資料庫連結
                ' Reloads 明細6_dgv so the row just inserted, with its 流水號, can be matched by 項次
                ' below.
                Call Set_清單5() '訂單清單


                For j As Integer = 0 To 明細3_dgv.Rows.Count - 1
                    ' Only parts whose 項次 equals the current row's 項次 are written.
                    If 明細3_dgv.Rows(j).Cells("項次").Value = 明細2_dgv.Rows(i).Cells("項次").Value Then

                        For N As Integer = 0 To 明細6_dgv.Rows.Count - 1
                            If 明細6_dgv.Rows(N).Cells("項次").Value = 明細2_dgv.Rows(i).Cells("項次").Value Then


                                ' The part is linked to the list row through the 流水號 read back
                                ' from 明細6_dgv, not through the value computed locally.
                                PA = 明細6_dgv.Rows(N).Cells("流水號").Value
                                PA1 = 明細3_dgv.Rows(j).Cells("部件").Value
                                PA2 = 明細3_dgv.Rows(j).Cells("材料名稱").Value
                                PA3 = 明細3_dgv.Rows(j).Cells("顏色").Value
                                PA4 = 明細3_dgv.Rows(j).Cells("備註").Value
                                PA5 = 明細3_dgv.Rows(j).Cells("廠商").Value

                                Call SQL_新增預告訂單部件表()
                                conn.Close() '關閉資料庫連結

                            End If
                        Next
                    End If
                Next
            Next

            ' Resets the progress bar and counter after all rows are written.
            JALRORIA.ToolStripProgressBar1.Value = 0
            最終數 = 0
            MsgBox("單據轉制完成。")
        End If

        ' Hides the panel both after a failed check and after a completed conversion.
        GroupBox1.Visible = False

    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles 取消_bt.Click

        GroupBox1.Visible = False

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles 清單伸展_ch.Click

        Call Set_grid()

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 搜尋_bt.Click
        PA = InputBox("請輸入要查詢的關鍵字")
        Call Set_清單()
        ' Cleared after the search so the keyword does not carry into later code that reads PA.
        PA = ""
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles 返回_bt.Click
        PA = ""

        Call Set_清單()
    End Sub

    Private Sub TextBox16_TextChanged(sender As Object, e As EventArgs) Handles QTY_tb.Click
        ' Starts from "0" so repeated clicks recompute the total instead of adding to it. Example:
        ' rows with 數量 10 and 25 give "35".
        QTY_tb.Text = "0"

        For i As Integer = 0 To 明細2_dgv.Rows.Count - 1
            QTY_tb.Text = Val(QTY_tb.Text) + 明細2_dgv.Rows(i).Cells("數量").Value

        Next
    End Sub

    Private Sub ComboBox11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 新增_cb.SelectedIndexChanged
        Call ComboBox6下拉表單資料載入()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles 指定資料寫入_bt.Click
        ' The text is a 1-based row number. Example: "3" writes into row index 2.
        If 筆資料中的_tb.Text = "" Then
            MsgBox("資料寫入前須先選擇清單中的哪一筆")
        Else

            明細3_dgv.Rows(Val(筆資料中的_tb.Text) - 1).Cells("廠商").Value = 供應商_cb.Text
            明細3_dgv.Rows(Val(筆資料中的_tb.Text) - 1).Cells("材料名稱").Value = 供應商2_cb.Text
            明細3_dgv.Rows(Val(筆資料中的_tb.Text) - 1).Cells("顏色").Value = 供應商3_cb.Text
        End If
    End Sub

    Private Sub ComboBox12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 供應商_cb.SelectedIndexChanged
        Call ComboBox13下拉表單資料載入()
        Call ComboBox14下拉表單資料載入()
    End Sub

    Private Sub ComboBox15_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 中皮_cb.SelectedIndexChanged
        Call SQL_中皮下拉選單()
        ' Fields are left unchanged when the lookup returns no row.
        If dr.Read Then
            中皮1_tb.Text = dr("中皮")
            中皮2_tb.Text = dr("結構")
        End If

        conn.Close()
    End Sub

    Private Sub ComboBox16_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 中底_cb.SelectedIndexChanged
        Call SQL_做法()
        If dr.Read Then
            中底_tb.Text = dr("做法")
        End If

        conn.Close()
    End Sub

    Private Sub ComboBox18_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles 廠商類別_cb.SelectedIndexChanged
        Call ComboBox12下拉表單資料載入()

    End Sub
    Private Sub 明細2_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細2_dgv.MouseUp

        ' The flag is worked out afresh for each selection; it is set when any selected cell lies
        ' outside column 5.
        已超出 = False
        For Each 儲存格 As DataGridViewCell In 明細2_dgv.SelectedCells
            If 儲存格.ColumnIndex <> 5 Then 已超出 = True
        Next

        If 明細2_dgv.SelectedCells.Count > 0 Then

            ' The sum is shown only when every selected cell is in column 5. Example: cells
            ' holding 1200, 300 and 50 show "合計 : 1,550". A mixed selection shows 0.
            If 明細2_dgv.SelectedCells(0).ColumnIndex = 5 Then
                If 已超出 = False Then
                    Dim 總數 As Double = 0

                    For intI As Integer = 0 To 明細2_dgv.SelectedCells.Count - 1

                        總數 = 總數 + Val(明細2_dgv.Rows(明細2_dgv.SelectedCells(intI).RowIndex).Cells(明細2_dgv.SelectedCells(intI).ColumnIndex).Value)

                    Next

                    ' Val turns empty or non-numeric cells into 0, so they add nothing to the sum.
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(總數, "#,##0")
                Else
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
            End If
        End If
    End Sub

End Class
