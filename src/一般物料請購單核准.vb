''' <summary>
''' Approves or voids general material purchase requests. On load, the pending list (未審核_dgv) and
''' the second list (作廢_dgv) are filled from their SQL routines. Clicking a row copies its order
''' number, applicant and date into the header fields and loads that order's line items into 明細_dgv.
''' Only a pending row enables the approve and void buttons. Each button runs its SQL routine,
''' reloads both lists and clears the header and details. Mouse selections in the detail grid post a
''' running sum to the JALRORIA status label.
''' </summary>
Public Class 一般物料請購單核准
    ''' <summary>
    ''' One DataSet per grid (details, pending, second list), kept for the form's lifetime and
    ''' cleared before each refill.
    ''' </summary>
    ReadOnly ds As New DataSet
    ReadOnly ds1 As New DataSet
    ReadOnly ds3 As New DataSet
    ''' <summary>
    ''' Set by 明细 mouse-up when the selection is not a single summable column.
    ''' </summary>
    Private 已超出 As Boolean
    Private Sub Set_使用者清單()
        明細_dgv.DataSource = Nothing
        ' Fill appends rows to an existing table, so clearing first stops a reload from doubling
        ' the items.
        ds.Clear()
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 25
        明細_dgv.AllowUserToAddRows = False
        明細_dgv.RowTemplate.Height = 35
        ' The SQL routine runs before da.Fill, and conn is closed only once the grid is bound.
        SQL_一般物料請購單明細表1()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(1).FillWeight = 80
        明細_dgv.Columns(2).FillWeight = 200
        明細_dgv.Columns(3).FillWeight = 200
        明細_dgv.Columns(5).FillWeight = 80
        明細_dgv.Columns(6).FillWeight = 80
        明細_dgv.Columns(7).FillWeight = 80
        明細_dgv.Columns(8).FillWeight = 305
        明細_dgv.Columns(4).FillWeight = 200
        明細_dgv.Columns(5).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(6).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(7).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(5).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(6).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(7).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter
        明細_dgv.Columns("項次").ReadOnly = True
        明細_dgv.Columns("金額").ReadOnly = True

        總金額_tb.Text = "0.00"
        ' Sums column 金額 into the textbox as plain numbers and formats once at the end. Val stops
        ' at a comma, so formatting inside the loop would break the sum. Amounts 100.5 and 20 give
        ' "120.50".
        For i = 0 To 明細_dgv.Rows.Count - 1
            總金額_tb.Text = Val(總金額_tb.Text) + 明細_dgv.Rows(i).Cells("金額").Value
        Next
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0.00")
    End Sub
    Private Sub Set_清單1()
        未審核_dgv.DataSource = Nothing
        ' Clearing ds1 keeps each reload from appending to the previous rows.
        ds1.Clear()
        未審核_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        未審核_dgv.ColumnHeadersHeight = 25
        未審核_dgv.AllowUserToAddRows = False
        SQL_未審核清單()
        da.Fill(ds1)
        未審核_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        未審核_dgv.Columns(0).FillWeight = 150
        未審核_dgv.Columns(1).FillWeight = 115
        未審核_dgv.Columns(2).FillWeight = 115
        未審核_dgv.Columns(3).Visible = False
        未審核_dgv.Columns(4).Visible = False
    End Sub
    Private Sub Set_清單3()
        作廢_dgv.DataSource = Nothing
        ' Same clear-then-fill pattern as ds1, for the second list.
        ds3.Clear()
        作廢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        作廢_dgv.ColumnHeadersHeight = 25
        作廢_dgv.AllowUserToAddRows = False
        SQL_未核准清單()
        da.Fill(ds3)
        作廢_dgv.DataSource = ds3.Tables(0)
        conn.Close()
        作廢_dgv.Columns(0).FillWeight = 150
        作廢_dgv.Columns(1).FillWeight = 115
        作廢_dgv.Columns(2).FillWeight = 115
        作廢_dgv.Columns(3).Visible = False
        作廢_dgv.Columns(4).Visible = False
    End Sub
    Private Sub Set_日期格式轉換()

        ' HH is a 24-hour clock, so 15:05:09 gives "15:05:09".
        DTP = Format(Today(), "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        ' DTP1 is the date alone as eight digits, while DTP adds the time after a hyphen.
        DTP1 = Format(Today(), "yyyyMMdd")

    End Sub

    Private Sub 一般物料請購單核准_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opens as a maximized child window inside the JALRORIA form.
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True


        ' Only the two lists load at start. The detail grid stays empty until a row is clicked.
        Set_清單1()
        Set_清單3()

        Me.明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        Me.未審核_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        Me.作廢_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
    End Sub

    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未審核_dgv.CellClick
        ' A header click gives RowIndex -1 and is ignored.
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            一般物料請購單號_tb.Text = 未審核_dgv.Item(0, e.RowIndex).Value.ToString
            申請人_tb.Text = 未審核_dgv.Item(1, e.RowIndex).Value.ToString
            申請日期_dtp.Value = 未審核_dgv.Item(2, e.RowIndex).Value.ToString
            請購單核准_bt.Enabled = True
            請購單作廢_bt.Enabled = True
            ' The header fields are set before the detail reload runs.
            Set_使用者清單()
        End If
    End Sub
    ''' <summary>
    ''' Rows from the second list are view-only, so both action buttons are disabled.
    ''' </summary>
    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 作廢_dgv.CellClick
        If e.RowIndex = -1 Then
            Exit Sub
        Else
            一般物料請購單號_tb.Text = 作廢_dgv.Item(0, e.RowIndex).Value.ToString
            申請人_tb.Text = 作廢_dgv.Item(1, e.RowIndex).Value.ToString
            申請日期_dtp.Value = 作廢_dgv.Item(2, e.RowIndex).Value.ToString
            請購單核准_bt.Enabled = False
            請購單作廢_bt.Enabled = False
            Set_使用者清單()
        End If
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 請購單核准_bt.Click
        ' Refreshes DTP and DTP1 before the SQL call, so it sees the current timestamp.
        Set_日期格式轉換()
        ' An empty order number means no row has been chosen since the last action cleared the
        ' fields.
        If 一般物料請購單號_tb.Text = "" Then
            MsgBox("沒有選擇請購單據")

        Else
            SQL_一般物料核准()
            conn.Close()
            MsgBox("單據" & "  " & 一般物料請購單號_tb.Text & "  " & "核准完成")
            ' Reloading both lists moves the approved order out of the pending view the query
            ' returns.
            Set_清單1()
            Set_清單3()
            一般物料請購單號_tb.Text = ""
            總金額_tb.Text = ""
            申請人_tb.Text = ""
            明細_dgv.DataSource = Nothing
            ' Unbinding before ds.Clear empties the detail grid along with its data.
            ds.Clear()
        End If
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 請購單作廢_bt.Click
        Set_日期格式轉換()
        If 一般物料請購單號_tb.Text = "" Then
            MsgBox("沒有選擇請購單據")
        Else
            Dim t As MsgBoxResult
            ' Only OK proceeds. Cancel exits with nothing changed.
            t = MsgBox("確定要作廢該筆資料?", MsgBoxStyle.OkCancel)
            If t = vbOK Then
                SQL_一般物料作廢()
                conn.Close()
                MsgBox("單據" & "  " & 一般物料請購單號_tb.Text & "  " & "已作廢")
                Set_清單1()
                Set_清單3()
                一般物料請購單號_tb.Text = ""
                總金額_tb.Text = ""
                申請人_tb.Text = ""
                明細_dgv.DataSource = Nothing
                ds.Clear()
            Else
                Exit Sub
            End If
        End If
    End Sub
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        ' Every mouse-up clears 已超出, so each selection is judged on its own.
        已超出 = False
        ' With nothing selected, the status label keeps its previous text.
        If Me.明細_dgv.SelectedCells.Count > 0 Then
            ' 5 and 7 are the summable columns, and all selected cells must share one column.
            ' Any other column, or a selection spanning several columns, sets 已超出 and the
            ' total shows 0.
            If ((Me.明細_dgv.SelectedCells.Item(0).ColumnIndex = 5) Or (Me.明細_dgv.SelectedCells.Item(0).ColumnIndex = 7)) Then
                For i = 0 To Me.明細_dgv.SelectedCells.Count - 1
                    ' One cell outside the first cell's column flags the whole selection.
                    If Me.明細_dgv.SelectedCells.Item(i).ColumnIndex <> Me.明細_dgv.SelectedCells.Item(0).ColumnIndex Then
                        已超出 = True
                    End If
                Next
                If 已超出 <> True Then
                    Dim sums As Double = 0
                    For i = 0 To Me.明細_dgv.SelectedCells.Count - 1
                        ' Val tolerates non-numeric values. Column 5 cells 10 and 2.5 give "合計 :
                        ' 12.50".
                        sums = sums + Val(Me.明細_dgv.Rows(Me.明細_dgv.SelectedCells.Item(i).RowIndex).Cells(Me.明細_dgv.SelectedCells.Item(i).ColumnIndex).Value)
                    Next
                    ' "#,##0.00" keeps the decimals, so 1234.56 shows as "合計 : 1,234.56".
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(sums, "#,##0.00")
                Else
                    ' "#,##0" shows the zero total as "0" without decimals.
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
                End If
            Else
                已超出 = True
                JALRORIA.合計_TSSL.Text = "合計 : " & Format(0, "#,##0")
            End If
        End If
    End Sub
End Class
