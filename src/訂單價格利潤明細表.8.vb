' Handles the buttons and grid painting of a form that edits order price and profit details. It
' switches between two sets of data with the 未建檔_ch/已建檔_ch pair, and between two grids depending
' on whether 訂單屬性_cb reads "LANDED BRANDED". Each handler fills form-level fields such as PA, PA1
' to PA24 and WW, calls an SQL_ helper, closes conn, and then reruns the Set_ list, grid and
' summary routines so the screen reflects the change. Lookups read their result through dr.Read
' before conn is closed. Save and modify walk every grid row and drive ProgressBar1 through 進度條,
' whose running total 最終數 is reset to zero after each loop.
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.FileIO

Partial Public Class 訂單價格利潤明細表
    Inherits System.Windows.Forms.Form

#Region "拆資料"

    ''' <summary>
    ''' Adds one more profit-table row for the selected record under a newly numbered serial. The
    ''' 未建檔 branch inserts through the temporary-table helper and refreshes the edit lists. The
    ''' other branch inserts through the detail-table helper and refreshes the order lists. Only the
    ''' 未建檔 branch checks that a record is selected.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles 拆分一筆資料_bt.Click

        If 未建檔_ch.Checked = True Then

            ' If either 資料流水號_tb or 訂單流水號_tb is empty, the split stops with a message and nothing
            ' is written.
            If 資料流水號_tb.Text = "" Or 訂單流水號_tb.Text = "" Then
                MsgBox("沒有選擇將要拆分的資料")
            Else

                SQL_最後一筆利潤表流水號()
                Dim w As Integer
                ' 逐行讀取查詢結果
                If dr.Read() Then
                    ' Takes the last eight characters of the latest serial and converts them to a
                    ' number, so "PR00000123" gives 123. With no row read, w stays 0. A
                    ' non-numeric tail raises a conversion error here.
                    w = Microsoft.VisualBasic.Right(dr.Item("利潤表流水號").ToString, 8)
                End If
                ' The row's value is already in w, so conn is closed before the next SQL_ call.
                conn.Close()
                w = w + 1

                ' Zero-pads w to eight digits after "PR". For example, 123 + 1 = 124 falls in the
                ' 100 to 999 branch and gives "PR00000124". With no previous row, w is 1 and WW
                ' becomes "PR00000001". From 10000000 up, the digits are appended unpadded.
                If w < 10 Then
                    WW = "PR0000000" & w
                ElseIf w > 9 And w < 100 Then
                    WW = "PR000000" & w
                ElseIf w > 99 And w < 1000 Then
                    WW = "PR00000" & w
                ElseIf w > 999 And w < 10000 Then
                    WW = "PR0000" & w
                ElseIf w > 9999 And w < 100000 Then
                    WW = "PR000" & w
                ElseIf w > 99999 And w < 1000000 Then
                    WW = "PR00" & w
                ElseIf w > 999999 And w < 10000000 Then
                    WW = "PR0" & w
                ElseIf w > 9999999 Then
                    WW = "PR" & w
                End If
                SQL_新增訂單價格利潤表暫存檔2()
                conn.Close()
                ' Both edit lists and both grids are reloaded, so whichever grid is showing
                ' includes the added row before Set_自動彙總1 runs.
                Set_編輯清單1()
                Set_編輯清單2()
                Set_grid()
                Set_grid3()
                Set_自動彙總1()
            End If


        ElseIf 未建檔_ch.Checked = False Then

            ' Uses the same numbering as the 未建檔 branch, but the last serial comes from
            ' SQL_最後一筆利潤表流水號1. No selection check is made before the insert.
            SQL_最後一筆利潤表流水號1()
            Dim w As Integer
            ' 逐行讀取查詢結果
            If dr.Read() Then
                w = Microsoft.VisualBasic.Right(dr.Item("利潤表流水號").ToString, 8)
            End If
            conn.Close()
            w = w + 1
            If w < 10 Then
                WW = "PR0000000" & w
            ElseIf w > 9 And w < 100 Then
                WW = "PR000000" & w
            ElseIf w > 99 And w < 1000 Then
                WW = "PR00000" & w
            ElseIf w > 999 And w < 10000 Then
                WW = "PR0000" & w
            ElseIf w > 9999 And w < 100000 Then
                WW = "PR000" & w
            ElseIf w > 99999 And w < 1000000 Then
                WW = "PR00" & w
            ElseIf w > 999999 And w < 10000000 Then
                WW = "PR0" & w
            ElseIf w > 9999999 Then
                WW = "PR" & w
            End If
            SQL_新增訂單價格利潤明細表()
            conn.Close()
            Set_訂單清單1()
            Set_訂單清單2()
            Set_grid()
            Set_grid3()
            Set_自動彙總1()
        End If
    End Sub

    ''' <summary>
    ''' Deletes split rows through the helper that matches the checkbox state. It then reloads the
    ''' same lists as the matching branch of the split handler: edit lists for 未建檔, order lists
    ''' otherwise.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles 刪除拆分資料_bt.Click

        If 未建檔_ch.Checked = True Then

            SQL_刪除拆分資料()
            conn.Close()
            Set_編輯清單1()
            Set_編輯清單2()
            Set_grid()
            Set_grid3()
            Set_自動彙總1()


        ElseIf 未建檔_ch.Checked = False Then

            SQL_刪除拆分資料1()
            conn.Close()
            Set_訂單清單1()
            Set_訂單清單2()
            Set_grid()
            Set_grid3()
            Set_自動彙總1()

        End If

    End Sub

#End Region

#Region "Grid"
    ''' <summary>
    ''' Draws a 2-pixel blue line under a row whenever its column-2 value differs from the next
    ''' row's, so rows that share that value read as one group. The last row has no successor to
    ''' compare with, so it is skipped.
    ''' </summary>
    Private Sub DataGridView1_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 清單1_dgv.RowPostPaint
        Using p As Pen = New Pen(Color.Blue, 2)
        If e.RowIndex = 清單1_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If 清單1_dgv.Item(2, e.RowIndex).Value.ToString <> 清單1_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
            '要判別是否更換顏色的欄位!!
            Dim v_rowheaderwidth As Integer = IIf(清單1_dgv.RowHeadersVisible, 清單1_dgv.RowHeadersWidth, 0)
            ' v_H is the bottom pixel of the row. v_W ends the line at the right edge of the
            ' visible columns, shifted left by the horizontal scroll offset so the line follows
            ' the scrolled cells.
            Dim v_H As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim v_W As Integer = v_rowheaderwidth + 清單1_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 清單1_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(p, v_rowheaderwidth, v_H, v_W, v_H)
        Else
            Exit Sub
        End If
        End Using

    End Sub
    ''' <summary>
    ''' Applies the same group separator as 清單1_dgv, here to 清單2_dgv.
    ''' </summary>
    Private Sub DataGridView3_RowPostPaint(sender As Object, e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles 清單2_dgv.RowPostPaint
        Using p As Pen = New Pen(Color.Blue, 2)
        If e.RowIndex = 清單2_dgv.Rows.Count - 1 Then
            Exit Sub
        End If
        If 清單2_dgv.Item(2, e.RowIndex).Value.ToString <> 清單2_dgv.Item(2, e.RowIndex + 1).Value.ToString Then
            '要判別是否更換顏色的欄位!!
            Dim v_rowheaderwidth As Integer = IIf(清單2_dgv.RowHeadersVisible, 清單2_dgv.RowHeadersWidth, 0)
            Dim v_H As Integer = e.RowBounds.Top + e.RowBounds.Height - 1
            Dim v_W As Integer = v_rowheaderwidth + 清單2_dgv.Columns.GetColumnsWidth(DataGridViewElementStates.Visible) - 清單2_dgv.HorizontalScrollingOffset
            e.Graphics.DrawLine(p, v_rowheaderwidth, v_H, v_W, v_H)
        Else
            Exit Sub
        End If
        End Using

    End Sub

#End Region

#Region "返回"
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 返回_bt.Click

        ' Clearing PA drops any earlier keyword before the lists are rebuilt, since the list
        ' queries splice it into their patterns. The form also returns to 已建檔, stops Timer1 and
        ' disables the save and fill buttons.
        PA = ""
        未建檔_ch.Checked = False
        已建檔_ch.Checked = True
        訂單流水號_tb.Text = ""
        Timer1.Enabled = False

        資料尚未存檔_lb.Visible = False
        存檔_bt.Enabled = False
        刪除_bt.Enabled = True
        修改_bt.Enabled = True
        等於訂單數_bt.Enabled = False
        等於零_bt.Enabled = False
        匯率為1_bt.Enabled = False
        Set_訂單清單1()
        Set_訂單清單2()
        Set_grid()
        Set_grid3()
        Set_未建檔清單()
        Set_grid1()
        Set_自動彙總1()
    End Sub
#End Region

#Region "分頁"

    ''' <summary>
    ''' Each of the three page buttons disables itself and enables the other two, so the current
    ''' page cannot be pressed again. The flags in BB are set before Set_grid and Set_grid3 rerun.
    ''' Only one of BB(0) to BB(2) is True at a time, and BB(3) is always False in these handlers.
    ''' </summary>
    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles 成本組成_bt.Click
        成本組成_bt.Enabled = False
        利潤拆分_bt.Enabled = True
        匯總分頁_bt.Enabled = True
        BB(0) = True
        BB(1) = False
        BB(2) = False
        BB(3) = False
        Set_grid()
        Set_grid3()

    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles 利潤拆分_bt.Click
        成本組成_bt.Enabled = True
        利潤拆分_bt.Enabled = False
        匯總分頁_bt.Enabled = True
        BB(0) = False
        BB(1) = True
        BB(2) = False
        BB(3) = False
        Set_grid()
        Set_grid3()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 匯總分頁_bt.Click
        成本組成_bt.Enabled = True
        利潤拆分_bt.Enabled = True
        匯總分頁_bt.Enabled = False
        BB(0) = False
        BB(1) = False
        BB(2) = True
        BB(3) = False
        Set_grid()
        Set_grid3()

    End Sub

#End Region

#Region "查詢資料"
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 關鍵字查詢_bt.Click
        ' Quotes are doubled here, since the list queries splice PA into their LIKE patterns.
        PA = InputBox("請輸入要查詢的資料").Replace("'", "''")
        訂單流水號_tb.Text = ""
        ' Only the list and grid for the current 訂單屬性_cb value are rebuilt. The other grid keeps
        ' its previous contents.
        If 訂單屬性_cb.Text = "LANDED BRANDED" Then
            Set_訂單清單1()
            Set_grid()
            Set_自動彙總1()
        Else
            Set_訂單清單2()
            Set_grid3()
            Set_自動彙總1()
        End If

    End Sub
#End Region

#Region "未建檔"
    ''' <summary>
    ''' These handlers respond to Click rather than CheckedChanged and force the two boxes to be
    ''' mutually exclusive. Setting Checked from code does not raise Click, so the two handlers do
    ''' not retrigger each other.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles 未建檔_ch.Click
        未建檔_ch.Checked = True
        已建檔_ch.Checked = False
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles 已建檔_ch.Click
        未建檔_ch.Checked = False
        已建檔_ch.Checked = True
    End Sub
#End Region

#Region "自動查詢"
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles 重新讀取_bt.Click
        ' Reloads only the unsaved list and its grid. The order lists and totals are left
        ' unchanged.
        Set_未建檔清單()
        Set_grid1()
    End Sub
#End Region

#Region "存檔"
    ''' <summary>
    ''' Writes every grid row not yet in the profit table. Each row's 資料流水號 is looked up first. Only
    ''' rows with no match update the order control table and insert a detail row, so running save
    ''' twice does not add the same row again.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 存檔_bt.Click


        ' Nothing is written unless both a year and a currency are chosen.
        If 年份_cb.Text = "" Or Currency_cb.Text = "" Then
            MsgBox("年份或幣別沒有選擇")
            Exit Sub
        End If

        If 訂單屬性_cb.Text = "LANDED BRANDED" Then
            Dim i As Integer
            ' 資料數 is reassigned on each pass with the same count. 進度條 runs before the row is
            ' processed, so the bar is full when the last row starts.
            For i = 0 To 清單1_dgv.Rows.Count - 1
                資料數 = 清單1_dgv.Rows.Count
                進度條()

                PA = 清單1_dgv.Rows(i).Cells("資料流水號").Value

                SQL_查閱利潤表流水號()
                If dr.Read() Then
                    '資料已存
                    conn.Close()
                Else
                    '資料未存
                    PA1 = 清單1_dgv.Rows(i).Cells("銷售金額").Value
                    PA = 清單1_dgv.Rows(i).Cells("資料流水號").Value
                    PA3 = 清單1_dgv.Rows(i).Cells("單價").Value
                    SQL_更改訂單控制表5()
                    conn.Close()

                    PA2 = 清單1_dgv.Rows(i).Cells("訂單流水號").Value
                    PA4 = 清單1_dgv.Rows(i).Cells("客戶訂單號").Value
                    PA5 = 清單1_dgv.Rows(i).Cells("利潤表流水號").Value
                    PA6 = 清單1_dgv.Rows(i).Cells("Quantity").Value
                    PA7 = 清單1_dgv.Rows(i).Cells("Exchange").Value
                    PA8 = 清單1_dgv.Rows(i).Cells("審核").Value
                    PA9 = 清單1_dgv.Rows(i).Cells("Price").Value
                    PA10 = 清單1_dgv.Rows(i).Cells("Discount price").Value
                    PA11 = 清單1_dgv.Rows(i).Cells("Commercial invoice").Value
                    PA12 = 清單1_dgv.Rows(i).Cells("Overage invoice").Value
                    PA13 = 清單1_dgv.Rows(i).Cells("Selling price").Value
                    PA14 = 清單1_dgv.Rows(i).Cells("HTS code").Value
                    PA15 = 清單1_dgv.Rows(i).Cells("Remark1").Value
                    PA16 = 清單1_dgv.Rows(i).Cells("Fty price").Value
                    PA17 = 清單1_dgv.Rows(i).Cells("Mold cost").Value
                    PA18 = 清單1_dgv.Rows(i).Cells("Collected mold cost").Value
                    PA19 = 清單1_dgv.Rows(i).Cells("Amortization qty").Value
                    PA20 = 清單1_dgv.Rows(i).Cells("Profit").Value
                    PA21 = 清單1_dgv.Rows(i).Cells("Commission").Value
                    PA22 = 清單1_dgv.Rows(i).Cells("Remark2").Value
                    SQL_新增訂單價格利潤明細表1()
                    conn.Close()
                End If
            Next
            ' Resetting 最終數 lets the next call of 進度條 start from zero.
            ProgressBar1.Value = 0
            最終數 = 0
        Else

            Dim ii As Integer
            For ii = 0 To 清單2_dgv.Rows.Count - 1
                資料數 = 清單2_dgv.Rows.Count
                進度條()

                PA = 清單2_dgv.Rows(ii).Cells("資料流水號").Value

                SQL_查詢利潤表流水號()
                If dr.Read() Then
                    '資料已存
                    conn.Close()
                Else
                    ' In this branch the PA fields carry different columns than in the LANDED
                    ' BRANDED branch. PA is reused for 單價 after the lookup, and PA3 holds 資料流水號.
                    ' SQL_更改訂單控制表8 and SQL_新增訂單價格利潤明細表2 therefore stay paired with this mapping.
                    PA = 清單2_dgv.Rows(ii).Cells("單價").Value         '利潤表  成本組成用
                    PA1 = 清單2_dgv.Rows(ii).Cells("銷售金額").Value
                    PA3 = 清單2_dgv.Rows(ii).Cells("資料流水號").Value  '訂單控制表  利潤表用
                    SQL_更改訂單控制表8()
                    conn.Close()

                    PA4 = 清單2_dgv.Rows(ii).Cells("訂單流水號").Value
                    PA5 = 清單2_dgv.Rows(ii).Cells("客戶訂單號").Value
                    PA6 = 清單2_dgv.Rows(ii).Cells("利潤表流水號").Value
                    PA7 = 清單2_dgv.Rows(ii).Cells("Quantity").Value
                    PA8 = 清單2_dgv.Rows(ii).Cells("Exchange").Value
                    PA9 = 清單2_dgv.Rows(ii).Cells("審核").Value
                    PA10 = 清單2_dgv.Rows(ii).Cells("Price").Value
                    PA11 = 清單2_dgv.Rows(ii).Cells("Discount price").Value
                    PA12 = 清單2_dgv.Rows(ii).Cells("Commercial invoice").Value
                    PA13 = 清單2_dgv.Rows(ii).Cells("Overage invoice").Value
                    PA14 = 清單2_dgv.Rows(ii).Cells("Selling price").Value
                    PA15 = 清單2_dgv.Rows(ii).Cells("HTS code").Value
                    PA16 = 清單2_dgv.Rows(ii).Cells("Remark1").Value
                    PA17 = 清單2_dgv.Rows(ii).Cells("Fty price").Value
                    PA18 = 清單2_dgv.Rows(ii).Cells("Mold cost").Value
                    PA19 = 清單2_dgv.Rows(ii).Cells("Collected mold cost").Value
                    PA20 = 清單2_dgv.Rows(ii).Cells("Amortization qty").Value
                    PA21 = 清單2_dgv.Rows(ii).Cells("Profit").Value
                    PA22 = 清單2_dgv.Rows(ii).Cells("Commission").Value
                    PA23 = 清單2_dgv.Rows(ii).Cells("Remark2").Value
                    SQL_新增訂單價格利潤明細表2()
                    conn.Close()
                End If
            Next
            ProgressBar1.Value = 0
            最終數 = 0

        End If

        ' After saving, the form switches to 已建檔 and reloads both order lists, both grids, the
        ' unsaved list, the summary and the formatting.
        MsgBox("存檔完成")

        未建檔_ch.Checked = False
        已建檔_ch.Checked = True

        Set_訂單清單1()
        Set_訂單清單2()
        Set_grid()
        Set_grid3()
        Set_未建檔清單()
        Set_grid1()
        Set_自動彙總1()
        Set_格式()

    End Sub
#End Region

    ''' <summary>
    ''' Advances ProgressBar1 by an equal share of 10000 on each call. With 資料數 = 3, each step adds
    ''' 3333.33 and the total reaches 10000 after the third call. The cap keeps rounding from
    ''' pushing the value past 10000.
    ''' </summary>
    Private Sub 進度條()

        平均數 = 10000 / 資料數

        最終數 = 最終數 + 平均數

        If 最終數 > 10000 Then
            最終數 = 10000
        End If

        ProgressBar1.Value = 最終數
    End Sub

#Region "自動更改資料"
    ''' <summary>
    ''' Rewrites every row in the current grid, whether or not it changed. It updates the order
    ''' control table first, then the profit detail row, passing the row's 利潤表流水號 last. Unlike save,
    ''' this runs no existence check.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click

        If 年份_cb.Text = "" Or Currency_cb.Text = "" Then
            MsgBox("年份或幣別沒有選擇")
            Exit Sub
        End If

        If 訂單屬性_cb.Text = "LANDED BRANDED" Then

            Dim ii As Integer
            For ii = 0 To 清單1_dgv.Rows.Count - 1
                資料數 = 清單1_dgv.Rows.Count

                進度條()

                PA = 清單1_dgv.Rows(ii).Cells("單價").Value     '利潤表計算了成本組成用
                PA1 = 清單1_dgv.Rows(ii).Cells("銷售金額").Value     '控制表計算了利潤表用
                PA2 = 清單1_dgv.Rows(ii).Cells("資料流水號").Value    '資料流水號==訂單控制表資料流水號==成本組成資料流水號
                SQL_修改訂單控制表4()
                conn.Close()

                PA3 = 清單1_dgv.Rows(ii).Cells("年份").Value
                PA4 = 清單1_dgv.Rows(ii).Cells("Quantity").Value
                PA5 = 清單1_dgv.Rows(ii).Cells("Exchange").Value
                PA6 = 清單1_dgv.Rows(ii).Cells("審核").Value
                PA7 = 清單1_dgv.Rows(ii).Cells("Price").Value
                PA8 = 清單1_dgv.Rows(ii).Cells("Discount price").Value
                PA9 = 清單1_dgv.Rows(ii).Cells("Commercial invoice").Value
                PA10 = 清單1_dgv.Rows(ii).Cells("Overage invoice").Value
                PA11 = 清單1_dgv.Rows(ii).Cells("Selling price").Value
                PA12 = 清單1_dgv.Rows(ii).Cells("HTS code").Value
                PA13 = 清單1_dgv.Rows(ii).Cells("Remark1").Value
                PA14 = 清單1_dgv.Rows(ii).Cells("Fty price").Value
                PA15 = 清單1_dgv.Rows(ii).Cells("Mold cost").Value
                PA16 = 清單1_dgv.Rows(ii).Cells("Collected mold cost").Value
                PA17 = 清單1_dgv.Rows(ii).Cells("Amortization qty").Value
                PA18 = 清單1_dgv.Rows(ii).Cells("Profit").Value
                PA19 = 清單1_dgv.Rows(ii).Cells("Commission").Value
                PA20 = 清單1_dgv.Rows(ii).Cells("Remark2").Value
                PA21 = 清單1_dgv.Rows(ii).Cells("利潤表流水號").Value
                SQL_更改訂單價格利潤明細表()
                conn.Close()
                ' Shows progress as a share of the last row index. With 5 rows, ii = 2 gives 2 / 4
                ' * 100 = 50.0%, and the last row gives 100.0%.
                TextBox18.Text = Format(Val(ii / (清單1_dgv.Rows.Count - 1) * 100), "#,##0.0") & "%"

            Next
            ProgressBar1.Value = 0
            最終數 = 0
        Else

            Dim i As Integer
            For i = 0 To 清單2_dgv.Rows.Count - 1
                資料數 = 清單2_dgv.Rows.Count

                進度條()

                ' Here the control-table values go through PA22 to PA24, and the detail values
                ' start at PA. This is the reverse of the LANDED BRANDED branch, so the helpers of
                ' the two branches are not interchangeable.
                PA22 = 清單2_dgv.Rows(i).Cells("單價").Value
                PA23 = 清單2_dgv.Rows(i).Cells("銷售金額").Value
                PA24 = 清單2_dgv.Rows(i).Cells("資料流水號").Value
                SQL_更改訂單控制表7()
                conn.Close()

                PA = 清單2_dgv.Rows(i).Cells("年份").Value
                PA1 = 清單2_dgv.Rows(i).Cells("Quantity").Value
                PA2 = 清單2_dgv.Rows(i).Cells("Exchange").Value
                PA3 = 清單2_dgv.Rows(i).Cells("審核").Value
                PA4 = 清單2_dgv.Rows(i).Cells("Price").Value
                PA5 = 清單2_dgv.Rows(i).Cells("Discount price").Value
                PA6 = 清單2_dgv.Rows(i).Cells("Commercial invoice").Value
                PA7 = 清單2_dgv.Rows(i).Cells("Overage invoice").Value
                PA8 = 清單2_dgv.Rows(i).Cells("Selling price").Value
                PA9 = 清單2_dgv.Rows(i).Cells("HTS code").Value
                PA10 = 清單2_dgv.Rows(i).Cells("Remark1").Value
                PA11 = 清單2_dgv.Rows(i).Cells("Fty price").Value
                PA12 = 清單2_dgv.Rows(i).Cells("Mold cost").Value
                PA13 = 清單2_dgv.Rows(i).Cells("Collected mold cost").Value
                PA14 = 清單2_dgv.Rows(i).Cells("Amortization qty").Value
                PA15 = 清單2_dgv.Rows(i).Cells("Profit").Value
                PA16 = 清單2_dgv.Rows(i).Cells("Commission").Value
                PA17 = 清單2_dgv.Rows(i).Cells("Remark2").Value
                PA18 = 清單2_dgv.Rows(i).Cells("利潤表流水號").Value
                SQL_更改訂單價格利潤明細表1()
                conn.Close()

                TextBox18.Text = Format(Val(i / (清單2_dgv.Rows.Count - 1) * 100), "#,##0.0") & "%"
            Next
            ProgressBar1.Value = 0
            最終數 = 0

        End If


        MsgBox("修改完成")


        未建檔_ch.Checked = False
        已建檔_ch.Checked = True

        ' Like save, this ends in 已建檔 mode with every list, grid, summary and format rebuilt, so
        ' the edited values show at once.
        Set_訂單清單1()
        Set_訂單清單2()
        Set_grid()
        Set_grid3()
        Set_未建檔清單()
        Set_grid1()
        Set_自動彙總1()
        Set_格式()
    End Sub
#End Region

End Class
