' Computes per-row pricing, cost and profit figures for two order grids and sums them into LAND,
' FIRST/COST and combined total text boxes. Load makes the form a maximized MDI child, fills the
' grids and lists through the other Set_ routines, then runs Set_自動彙總1 and Set_格式 in that order.
' Any cell edit in either grid reruns the whole summary. The total text boxes double as running
' accumulators: each sum is written as text and read back with Val on the next step. Clicking an
' unfinished-order row switches the form into entry mode, with Timer1 blinking an unsaved-data
' label until Set_格式 switches it back.
Partial Public Class 訂單價格利潤明細表
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds every derived column in both grids and every total from scratch. It runs on every
    ''' cell edit, so all totals are reset to "0" first. Otherwise the loops, which add onto the
    ''' existing text, would keep growing the sums on each call.
    ''' </summary>
    Private Sub Set_自動彙總1()

        LAND總雙數_tb.Text = "0"
        FIRST總雙數_tb.Text = "0"
        合計總雙數_tb.Text = "0"
        LAND銷售金額_tb.Text = "0"
        FIRST銷售金額_tb.Text = "0"
        合計銷售金額_tb.Text = "0"
        LAND客戶付款_tb.Text = "0"
        COST客戶付款_tb.Text = "0"
        合計客戶付款_tb.Text = "0"
        LAND未收款項_tb.Text = "0"
        COST未收款項_tb.Text = "0"
        合計未收款項_tb.Text = "0"
        LAND預收款項_tb.Text = "0"
        COST預收款項_tb.Text = "0"
        合計預收款項_tb.Text = "0"
        LAND成本金額_tb.Text = "0"
        COST成本金額_tb.Text = "0"
        合計成本金額_tb.Text = "0"
        LAND利潤_tb.Text = "0"
        COST利潤_tb.Text = "0"
        合計利潤_tb.Text = "0"
        LAND實際收款_tb.Text = "0"
        COST實際收款_tb.Text = "0"
        總實際收款_tb.Text = "0"
        ' Empty input cells are set to 0 so the Double.Parse calls below do not fail on "". 單價 and
        ' 訂單數量 get no such default, so they must already hold numbers.
        For i As Integer = 0 To 清單1_dgv.Rows.Count - 1
            ''無資料的欄位初始點為零
            If 清單1_dgv.Item("Discount price", i).Value.ToString = "" Then
                清單1_dgv.Item("Discount price", i).Value = 0
            End If
            ' Commercial invoice feeds both Overage invoice and 客戶付款 in this grid.
            If 清單1_dgv.Item("Commercial invoice", i).Value.ToString = "" Then
                清單1_dgv.Item("Commercial invoice", i).Value = 0
            End If
            ' Mold cost is used in Profit, Commission, Collected mold cost and 成本金額, so it needs a
            ' numeric default.
            If 清單1_dgv.Item("Mold cost", i).Value.ToString = "" Then
                清單1_dgv.Item("Mold cost", i).Value = 0
            End If
            ' Fty price enters the margin and 成本金額. An empty value would break both.
            If 清單1_dgv.Item("Fty price", i).Value.ToString = "" Then
                清單1_dgv.Item("Fty price", i).Value = 0
            End If

            ''開始計算金額並填入表格
            清單1_dgv.Item("銷售金額", i).Value = Double.Parse(清單1_dgv.Item("單價", i).Value.ToString) * Double.Parse(清單1_dgv.Item("訂單數量", i).Value)
            清單1_dgv.Item("Discount price", i).Value = Double.Parse(清單1_dgv.Item("單價", i).Value.ToString)
            清單1_dgv.Item("Overage invoice", i).Value = Double.Parse(清單1_dgv.Item("Discount price", i).Value.ToString) - Double.Parse(清單1_dgv.Item("Commercial invoice", i).Value)
            清單1_dgv.Item("Collected mold cost", i).Value = Double.Parse(清單1_dgv.Item("Mold cost", i).Value.ToString) * Double.Parse(清單1_dgv.Item("訂單數量", i).Value)

            ' Profit is a margin percent: (Discount − Mold) minus Fty, over (Discount − Mold),
            ' times 100. A zero denominator is caught and stored as 0 instead of dividing.
            ' Example: Discount 20, Mold 2, Fty 12 gives (18 − 12) / 18 × 100 = 33.33. Discount
            ' price has just been overwritten with 單價, so its empty-cell default never reaches
            ' this formula.
            If (Double.Parse(清單1_dgv.Item("Discount price", i).Value.ToString) - Double.Parse(清單1_dgv.Item("Mold cost", i).Value)) = 0 Then
                清單1_dgv.Item("Profit", i).Value = 0
            Else
                清單1_dgv.Item("Profit", i).Value = (Double.Parse(清單1_dgv.Item("Discount price", i).Value.ToString) - Double.Parse(清單1_dgv.Item("Mold cost", i).Value) - Double.Parse(清單1_dgv.Item("Fty price", i).Value)) / (Double.Parse(清單1_dgv.Item("Discount price", i).Value.ToString) - Double.Parse(清單1_dgv.Item("Mold cost", i).Value)) * 100
            End If

            清單1_dgv.Item("Commission", i).Value = (Double.Parse(清單1_dgv.Item("單價", i).Value.ToString) - Double.Parse(清單1_dgv.Item("Fty price", i).Value) - Double.Parse(清單1_dgv.Item("Mold cost", i).Value)) * Double.Parse(清單1_dgv.Item("訂單數量", i).Value)
            清單1_dgv.Item("客戶付款", i).Value = Double.Parse(清單1_dgv.Item("Commercial invoice", i).Value.ToString) * Double.Parse(清單1_dgv.Item("訂單數量", i).Value)
            清單1_dgv.Item("未收款項", i).Value = Double.Parse(清單1_dgv.Item("Overage invoice", i).Value.ToString) * Double.Parse(清單1_dgv.Item("訂單數量", i).Value)
            清單1_dgv.Item("預收款項", i).Value = 0
            清單1_dgv.Item("成本金額", i).Value = (Double.Parse(清單1_dgv.Item("Fty price", i).Value.ToString) + Double.Parse(清單1_dgv.Item("Mold cost", i).Value)) * Double.Parse(清單1_dgv.Item("訂單數量", i).Value)
            清單1_dgv.Item("利潤", i).Value = Double.Parse(清單1_dgv.Item("銷售金額", i).Value.ToString) - Double.Parse(清單1_dgv.Item("成本金額", i).Value)
            清單1_dgv.Item("實際收款", i).Value = Double.Parse(清單1_dgv.Item("利潤", i).Value.ToString) - Double.Parse(清單1_dgv.Item("未收款項", i).Value)

            ''開始彙總
            LAND總雙數_tb.Text = Val(LAND總雙數_tb.Text) + Double.Parse(清單1_dgv.Item("訂單數量", i).Value)
            ' Val reads the running total back from the text box. Val stops at the first comma, so
            ' "1,234.00" would read as 1. For this reason the #,##0 formatting is applied only
            ' after all arithmetic is done.
            LAND銷售金額_tb.Text = Val(LAND銷售金額_tb.Text) + Double.Parse(清單1_dgv.Item("銷售金額", i).Value)
            LAND客戶付款_tb.Text = Val(LAND客戶付款_tb.Text) + Double.Parse(清單1_dgv.Item("客戶付款", i).Value)
            LAND未收款項_tb.Text = Val(LAND未收款項_tb.Text) + Double.Parse(清單1_dgv.Item("未收款項", i).Value)
            LAND預收款項_tb.Text = Val(LAND預收款項_tb.Text) + Double.Parse(清單1_dgv.Item("預收款項", i).Value)
            LAND成本金額_tb.Text = Val(LAND成本金額_tb.Text) + Double.Parse(清單1_dgv.Item("成本金額", i).Value)
            LAND利潤_tb.Text = Val(LAND利潤_tb.Text) + Double.Parse(清單1_dgv.Item("利潤", i).Value)
            ' Each row's 實際收款 is 利潤 minus 未收款項. Example: qty 100, 單價 20, Fty 12, Mold 2 and
            ' Commercial invoice 15 give 銷售金額 2000, 成本金額 1400, 利潤 600, 未收款項 500 and 實際收款 100.
            LAND實際收款_tb.Text = Val(LAND實際收款_tb.Text) + Double.Parse(清單1_dgv.Item("實際收款", i).Value)

        Next
        ''第二鋪基價
        For i As Integer = 0 To 清單2_dgv.Rows.Count - 1
            ''無資料的欄位初始點為零
            If 清單2_dgv.Item("Discount price", i).Value.ToString = "" Then
                清單2_dgv.Item("Discount price", i).Value = 0
            End If
            ' The second grid gets the same empty-to-zero defaults, plus Selling price, which only
            ' this grid uses.
            If 清單2_dgv.Item("Commercial invoice", i).Value.ToString = "" Then
                清單2_dgv.Item("Commercial invoice", i).Value = 0
            End If
            ' Mold cost default, needed by the same formulas as in the first grid.
            If 清單2_dgv.Item("Mold cost", i).Value.ToString = "" Then
                清單2_dgv.Item("Mold cost", i).Value = 0
            End If
            ' Fty price default for the margin and cost columns.
            If 清單2_dgv.Item("Fty price", i).Value.ToString = "" Then
                清單2_dgv.Item("Fty price", i).Value = 0
            End If
            ' Selling price drives 客戶付款 and 預收款項 below. It must be numeric before the test further
            ' down compares it with 0.
            If 清單2_dgv.Item("Selling price", i).Value.ToString = "" Then
                清單2_dgv.Item("Selling price", i).Value = 0
            End If


            ''開始計算金額並填入表格
            清單2_dgv.Item("銷售金額", i).Value = Double.Parse(清單2_dgv.Item("單價", i).Value.ToString) * Double.Parse(清單2_dgv.Item("訂單數量", i).Value)
            清單2_dgv.Item("Discount price", i).Value = Double.Parse(清單2_dgv.Item("單價", i).Value.ToString)
            清單2_dgv.Item("Overage invoice", i).Value = Double.Parse(清單2_dgv.Item("Discount price", i).Value.ToString) - Double.Parse(清單2_dgv.Item("Commercial invoice", i).Value)
            清單2_dgv.Item("Collected mold cost", i).Value = Double.Parse(清單2_dgv.Item("Mold cost", i).Value.ToString) * Double.Parse(清單2_dgv.Item("訂單數量", i).Value)
            ' Same margin formula and zero guard as in the first grid. Here, however, 客戶付款 uses
            ' Selling price, 未收款項 is always 0, and 實際收款 adds 預收款項 instead of subtracting 未收款項.
            If (Double.Parse(清單2_dgv.Item("Discount price", i).Value.ToString) - Double.Parse(清單2_dgv.Item("Mold cost", i).Value)) = 0 Then
                清單2_dgv.Item("Profit", i).Value = 0
            Else
                清單2_dgv.Item("Profit", i).Value = (Double.Parse(清單2_dgv.Item("Discount price", i).Value.ToString) - Double.Parse(清單2_dgv.Item("Mold cost", i).Value) - Double.Parse(清單2_dgv.Item("Fty price", i).Value)) / (Double.Parse(清單2_dgv.Item("Discount price", i).Value.ToString) - Double.Parse(清單2_dgv.Item("Mold cost", i).Value)) * 100
            End If

            清單2_dgv.Item("Commission", i).Value = (Double.Parse(清單2_dgv.Item("單價", i).Value.ToString) - Double.Parse(清單2_dgv.Item("Fty price", i).Value) - Double.Parse(清單2_dgv.Item("Mold cost", i).Value)) * Double.Parse(清單2_dgv.Item("訂單數量", i).Value)
            清單2_dgv.Item("客戶付款", i).Value = Double.Parse(清單2_dgv.Item("Selling price", i).Value.ToString) * Double.Parse(清單2_dgv.Item("訂單數量", i).Value)
            清單2_dgv.Item("未收款項", i).Value = 0
            ' A Selling price of 0, including one defaulted from an empty cell, means no advance.
            ' Otherwise 預收款項 is (Selling − Discount) × qty. Example: Selling 22, Discount 20, qty
            ' 100 gives 200. With 利潤 600 that makes 實際收款 800.
            If 清單2_dgv.Item("Selling price", i).Value = 0 Then
                清單2_dgv.Item("預收款項", i).Value = 0
            Else
                清單2_dgv.Item("預收款項", i).Value = (Double.Parse(清單2_dgv.Item("Selling price", i).Value.ToString) - Double.Parse(清單2_dgv.Item("Discount price", i).Value)) * Double.Parse(清單2_dgv.Item("訂單數量", i).Value)
            End If
            清單2_dgv.Item("成本金額", i).Value = (Double.Parse(清單2_dgv.Item("Fty price", i).Value.ToString) + Double.Parse(清單2_dgv.Item("Mold cost", i).Value)) * Double.Parse(清單2_dgv.Item("訂單數量", i).Value)
            清單2_dgv.Item("利潤", i).Value = Double.Parse(清單2_dgv.Item("銷售金額", i).Value.ToString) - Double.Parse(清單2_dgv.Item("成本金額", i).Value)
            清單2_dgv.Item("實際收款", i).Value = Double.Parse(清單2_dgv.Item("利潤", i).Value.ToString) + Double.Parse(清單2_dgv.Item("預收款項", i).Value)

            ''開始彙總
            FIRST總雙數_tb.Text = Val(FIRST總雙數_tb.Text) + Double.Parse(清單2_dgv.Item("訂單數量", i).Value)
            ' Quantity and sales from the second grid go into the FIRST boxes, while every later
            ' column goes into the COST boxes. The combined totals below pair them the same way.
            FIRST銷售金額_tb.Text = Val(FIRST銷售金額_tb.Text) + Double.Parse(清單2_dgv.Item("銷售金額", i).Value)
            ' 客戶付款 here is Selling price × qty rather than Commercial invoice × qty.
            COST客戶付款_tb.Text = Val(COST客戶付款_tb.Text) + Double.Parse(清單2_dgv.Item("客戶付款", i).Value)
            ' This always adds 0, because the second grid's 未收款項 is fixed at 0, so COST未收款項 stays
            ' 0.
            COST未收款項_tb.Text = Val(COST未收款項_tb.Text) + Double.Parse(清單2_dgv.Item("未收款項", i).Value)
            ' COST預收款項 is the only source of advance amounts. The first grid writes 0 to every
            ' 預收款項 cell.
            COST預收款項_tb.Text = Val(COST預收款項_tb.Text) + Double.Parse(清單2_dgv.Item("預收款項", i).Value)
            COST成本金額_tb.Text = Val(COST成本金額_tb.Text) + Double.Parse(清單2_dgv.Item("成本金額", i).Value)
            COST利潤_tb.Text = Val(COST利潤_tb.Text) + Double.Parse(清單2_dgv.Item("利潤", i).Value)
            ' COST實際收款 already includes 預收款項 through each row's 利潤 + 預收款項.
            COST實際收款_tb.Text = Val(COST實際收款_tb.Text) + Double.Parse(清單2_dgv.Item("實際收款", i).Value)

        Next
        ''總合計的累計
        合計總雙數_tb.Text = Val(FIRST總雙數_tb.Text) + Val(LAND總雙數_tb.Text)
        合計銷售金額_tb.Text = Val(LAND銷售金額_tb.Text) + Val(FIRST銷售金額_tb.Text)
        合計客戶付款_tb.Text = Val(LAND客戶付款_tb.Text) + Val(COST客戶付款_tb.Text)
        合計未收款項_tb.Text = Val(LAND未收款項_tb.Text) + Val(COST未收款項_tb.Text)
        合計預收款項_tb.Text = Val(LAND預收款項_tb.Text) + Val(COST預收款項_tb.Text)
        合計成本金額_tb.Text = Val(LAND成本金額_tb.Text) + Val(COST成本金額_tb.Text)
        合計利潤_tb.Text = Val(LAND利潤_tb.Text) + Val(COST利潤_tb.Text)
        總實際收款_tb.Text = Val(LAND實際收款_tb.Text) + Val(COST實際收款_tb.Text)
        ''應收應付總額
        應收應付_tb.Text = Val(合計預收款項_tb.Text) - Val(合計未收款項_tb.Text)
        ''加入正負號關卡
        If Val(LAND實際收款_tb.Text) >= 0 Then
            ' A non-negative balance is shown in blue and a negative one in red. The test reads
            ' the unformatted sum, before the formatting section rewrites the text.
            LAND實際收款_tb.ForeColor = System.Drawing.Color.Blue
        Else
            LAND實際收款_tb.ForeColor = System.Drawing.Color.Red
        End If
        ' Same sign colouring for the COST side.
        If Val(COST實際收款_tb.Text) >= 0 Then
            COST實際收款_tb.ForeColor = System.Drawing.Color.Blue
        Else
            COST實際收款_tb.ForeColor = System.Drawing.Color.Red
        End If
        ' Same sign colouring for the combined actual receipts.
        If Val(總實際收款_tb.Text) >= 0 Then
            總實際收款_tb.ForeColor = System.Drawing.Color.Blue
        Else
            總實際收款_tb.ForeColor = System.Drawing.Color.Red
        End If
        ' 應收應付 is total 預收款項 minus total 未收款項, so a positive value (blue) means advances exceed
        ' amounts still owed.
        If Val(應收應付_tb.Text) >= 0 Then
            應收應付_tb.ForeColor = System.Drawing.Color.Blue
        Else
            應收應付_tb.ForeColor = System.Drawing.Color.Red
        End If

        ''格式整理區
        LAND總雙數_tb.Text = Format(Val(LAND總雙數_tb.Text), "#,##0")
        ' Quantities get no decimals, while money boxes get two. From here on the text contains
        ' commas, so it must not be fed back into Val for further sums.
        FIRST總雙數_tb.Text = Format(Val(FIRST總雙數_tb.Text), "#,##0")
        合計總雙數_tb.Text = Format(Val(合計總雙數_tb.Text), "#,##0")
        合計銷售金額_tb.Text = Format(Val(合計銷售金額_tb.Text), "#,##0.00")
        LAND銷售金額_tb.Text = Format(Val(LAND銷售金額_tb.Text), "#,##0.00")
        FIRST銷售金額_tb.Text = Format(Val(FIRST銷售金額_tb.Text), "#,##0.00")
        LAND客戶付款_tb.Text = Format(Val(LAND客戶付款_tb.Text), "#,##0.00")
        COST客戶付款_tb.Text = Format(Val(COST客戶付款_tb.Text), "#,##0.00")
        LAND未收款項_tb.Text = Format(Val(LAND未收款項_tb.Text), "#,##0.00")
        COST未收款項_tb.Text = Format(Val(COST未收款項_tb.Text), "#,##0.00")
        合計未收款項_tb.Text = Format(Val(合計未收款項_tb.Text), "#,##0.00")
        合計客戶付款_tb.Text = Format(Val(合計客戶付款_tb.Text), "#,##0.00")
        LAND預收款項_tb.Text = Format(Val(LAND預收款項_tb.Text), "#,##0.00")
        COST預收款項_tb.Text = Format(Val(COST預收款項_tb.Text), "#,##0.00")
        合計預收款項_tb.Text = Format(Val(合計預收款項_tb.Text), "#,##0.00")
        合計成本金額_tb.Text = Format(Val(合計成本金額_tb.Text), "#,##0.00")
        LAND成本金額_tb.Text = Format(Val(LAND成本金額_tb.Text), "#,##0.00")
        COST成本金額_tb.Text = Format(Val(COST成本金額_tb.Text), "#,##0.00")
        LAND利潤_tb.Text = Format(Val(LAND利潤_tb.Text), "#,##0.00")
        COST利潤_tb.Text = Format(Val(COST利潤_tb.Text), "#,##0.00")
        合計利潤_tb.Text = Format(Val(合計利潤_tb.Text), "#,##0.00")
        總實際收款_tb.Text = Format(Val(總實際收款_tb.Text), "#,##0.00")
        LAND實際收款_tb.Text = Format(Val(LAND實際收款_tb.Text), "#,##0.00")
        COST實際收款_tb.Text = Format(Val(COST實際收款_tb.Text), "#,##0.00")
        應收應付_tb.Text = Format(Val(應收應付_tb.Text), "#,##0.00")

    End Sub

    ''' <summary>
    ''' Puts the form in browse mode. Header fields are read-only, the serial boxes are hidden,
    ''' saving is off, and delete/modify are on. This is the reverse of the entry mode set when an
    ''' unfinished-order row is clicked.
    ''' </summary>
    Private Sub Set_格式()
        訂單流水號_tb.Enabled = False
        客戶訂單號_tb.Enabled = False
        形體號碼_tb.Enabled = False
        顏色_tb.Enabled = False
        楦型_tb.Enabled = False
        資料流水號_tb.Visible = False
        利潤表流水號_tb.Visible = False
        存檔_bt.Enabled = False
        ' Stopping the timer before hiding the label keeps a pending tick from making it visible
        ' again.
        Timer1.Enabled = False
        資料尚未存檔_lb.Visible = False
        刪除_bt.Enabled = True
        修改_bt.Enabled = True
        等於訂單數_bt.Enabled = False
        等於零_bt.Enabled = False
        匯率為1_bt.Enabled = False
    End Sub


    ''' <summary>
    ''' Order matters. The grids and lists are filled before Set_自動彙總1 reads their rows, and Set_格式
    ''' runs last to leave the form in browse mode.
    ''' </summary>
    Private Sub 訂單價格利潤明細表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The parent form is maximized and made the MDI parent before this form maximizes inside
        ' it.
        My.Forms.JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = My.Forms.JALRORIA
        Me.WindowState = FormWindowState.Maximized
        AutoScroll = True
        年份_cb.Text = Year(Today)
        訂單屬性_cb.SelectedIndex = 0
        Currency_cb.SelectedIndex = 0
        BB(0) = True
        BB(1) = False
        BB(2) = False
        BB(3) = False
        成本組成_bt.Enabled = False
        TextBox18.Visible = False
        Set_訂單清單1()
        Set_訂單清單2()
        Set_grid()
        Set_grid3()
        Set_未建檔清單()
        Set_grid1()
        Set_自動彙總1()
        Set_格式()
    End Sub


    ''' <summary>
    ''' Runs on TextChanged, not on selection alone. Only the exact text "LANDED BRANDED" shows the
    ''' first grid; any other text shows the second. The unfinished list and totals are then
    ''' recomputed.
    ''' </summary>
    Private Sub ComboBox10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 訂單屬性_cb.TextChanged
        If 訂單屬性_cb.Text = "LANDED BRANDED" Then
            清單1_dgv.Visible = True
            清單2_dgv.Visible = False
        Else
            清單1_dgv.Visible = False
            清單2_dgv.Visible = True
        End If
        Set_未建檔清單()
        Set_自動彙總1()
    End Sub

    ''' <summary>
    ''' Each tick flips the unsaved label's visibility, which makes it blink while Timer1 is
    ''' enabled.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If 資料尚未存檔_lb.Visible = True Then
            資料尚未存檔_lb.Visible = False
        Else
            資料尚未存檔_lb.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Any edit triggers a full recompute of both grids and all totals, not just the edited row.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles 清單1_dgv.CellEndEdit
        Set_自動彙總1()
    End Sub

    ''' <summary>
    ''' Same full recompute for edits in the second grid.
    ''' </summary>
    Private Sub DataGridView3_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles 清單2_dgv.CellEndEdit
        Set_自動彙總1()
    End Sub

    ''' <summary>
    ''' A RowIndex of -1 is the column header row, which has no data to copy.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單1_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub


        訂單流水號_tb.Text = 清單1_dgv.Item("訂單流水號", e.RowIndex).Value.ToString
        客戶訂單號_tb.Text = 清單1_dgv.Item("客戶訂單號", e.RowIndex).Value.ToString
        形體號碼_tb.Text = 清單1_dgv.Item("型體號碼", e.RowIndex).Value.ToString
        顏色_tb.Text = 清單1_dgv.Item("顏色", e.RowIndex).Value.ToString
        楦型_tb.Text = 清單1_dgv.Item("楦型", e.RowIndex).Value.ToString
        資料流水號_tb.Text = 清單1_dgv.Item("資料流水號", e.RowIndex).Value.ToString
        年份_cb.Text = 清單1_dgv.Item("年份", e.RowIndex).Value.ToString
        ' Copying Currency and 年份 also changes these combo boxes' text, so the header reflects the
        ' clicked row.
        Currency_cb.Text = 清單1_dgv.Item("Currency", e.RowIndex).Value.ToString
        利潤表流水號_tb.Text = 清單1_dgv.Item("利潤表流水號", e.RowIndex).Value.ToString

    End Sub

    ''' <summary>
    ''' Mirrors the first grid's click handler, reading the same column names from the second grid.
    ''' </summary>
    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 清單2_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub


        訂單流水號_tb.Text = 清單2_dgv.Item("訂單流水號", e.RowIndex).Value.ToString
        客戶訂單號_tb.Text = 清單2_dgv.Item("客戶訂單號", e.RowIndex).Value.ToString
        形體號碼_tb.Text = 清單2_dgv.Item("型體號碼", e.RowIndex).Value.ToString
        顏色_tb.Text = 清單2_dgv.Item("顏色", e.RowIndex).Value.ToString
        楦型_tb.Text = 清單2_dgv.Item("楦型", e.RowIndex).Value.ToString
        資料流水號_tb.Text = 清單2_dgv.Item("資料流水號", e.RowIndex).Value.ToString
        年份_cb.Text = 清單2_dgv.Item("年份", e.RowIndex).Value.ToString
        Currency_cb.Text = 清單2_dgv.Item("Currency", e.RowIndex).Value.ToString
        利潤表流水號_tb.Text = 清單2_dgv.Item("利潤表流水號", e.RowIndex).Value.ToString

    End Sub

    ''' <summary>
    ''' Enters entry mode for an order not yet in the profit table. Save and the quick-fill buttons
    ''' are enabled, delete/modify are disabled, and Timer1 starts blinking the unsaved label.
    ''' </summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未完成流水號清單_dgv.CellClick

        ' Header clicks carry no row and are ignored.
        If e.RowIndex = -1 Then Exit Sub

        訂單流水號_tb.Text = 未完成流水號清單_dgv.Item(0, e.RowIndex).Value.ToString
        ' Set_格式 later turns the timer off and hides the label again.
        Timer1.Enabled = True
        存檔_bt.Enabled = True
        未建檔_ch.Checked = True
        已建檔_ch.Checked = False
        刪除_bt.Enabled = False
        修改_bt.Enabled = False
        等於訂單數_bt.Enabled = True
        等於零_bt.Enabled = True
        匯率為1_bt.Enabled = True

        ' Both order grids are reloaded after the serial number and checkboxes change.
        Set_訂單清單1()
        Set_訂單清單2()

    End Sub


End Class
