' Runs the WinForms screen for raising and editing general-material purchase requisitions.
' Requests are shown in two lists, unreviewed and unapproved, with the selected request's line
' items in 明細_dgv. Every database step goes through an SQL_採購系統管理 routine, then reads back through
' the shared da, dr and conn and closes conn. Values pass to those routines through shared
' variables such as DTP1, PA to PA9, 新項次 and the form's text boxes. A new request's records exist
' before they are completed, and closing the form while one is open deletes them.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Data.OleDb

Public Class 一般物料請購單申請
    ''' <summary>
    ''' ds backs the detail grid, ds1 the unreviewed list and ds3 the unapproved list. Each is
    ''' cleared before refilling, because Fill appends rows to an existing table.
    ''' </summary>
    ReadOnly ds As New DataSet
    ReadOnly ds1 As New DataSet
    ReadOnly ds2 As New DataSet
    ReadOnly ds3 As New DataSet
    ReadOnly ds4 As New DataSet
    ''' <summary>
    ''' Next item number, computed in the add handler from the highest existing 項次.
    ''' </summary>
    Dim NUM1 As Integer
    ''' <summary>
    ''' Set by the MouseUp handler when the selected cells cannot be summed as one column.
    ''' </summary>
    Dim 已超出 As Boolean

    ''' <summary>
    ''' Reloads the detail grid, formats its columns and recomputes the total. Add, delete and row
    ''' selection all end by calling it, so grid edits not yet saved by 存檔 are discarded here.
    ''' </summary>
    Private Sub Set_使用者清單()
        明細_dgv.DataSource = Nothing
        ds.Clear()
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 25
        明細_dgv.AllowUserToAddRows = False
        明細_dgv.RowTemplate.Height = 35

        ' Reads back through the shared da and then closes the shared conn.
        Call SQL_採購系統管理.SQL_一般物料請購單明細表()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)

        '=====關閉連線=====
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
        ' Sums 金額 as plain numbers and applies the thousands format only after the loop. Val stops
        ' at a comma, so it would read "1,234.00" as 1.
        For xRow As Integer = 0 To 明細_dgv.Rows.Count - 1
            總金額_tb.Text = Val(總金額_tb.Text) + 明細_dgv.Rows(xRow).Cells("金額").Value
        Next
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0.00")
    End Sub
    ''' <summary>
    ''' Fills the unreviewed-request list. Columns 0 to 2 supply the request number, applicant and
    ''' date that the cell-click handler reads.
    ''' </summary>
    Private Sub Set_清單1()

        未審核_dgv.DataSource = Nothing
        ds1.Clear()
        未審核_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        未審核_dgv.ColumnHeadersHeight = 25
        未審核_dgv.AllowUserToAddRows = False

        Call SQL_採購系統管理.SQL_未審核清單()
        da.Fill(ds1)
        未審核_dgv.DataSource = ds1.Tables(0)
        conn.Close()

        未審核_dgv.Columns(0).FillWeight = 185
        未審核_dgv.Columns(1).FillWeight = 115
        未審核_dgv.Columns(2).FillWeight = 115
        未審核_dgv.Columns(3).Visible = False
        未審核_dgv.Columns(4).Visible = False

    End Sub

    ''' <summary>
    ''' Same as Set_清單1, but fills the unapproved list from its own query.
    ''' </summary>
    Private Sub Set_清單3()

        未核准_dgv.DataSource = Nothing
        ds3.Clear()
        未核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        未核准_dgv.ColumnHeadersHeight = 25
        未核准_dgv.AllowUserToAddRows = False

        Call SQL_採購系統管理.SQL_未核准清單()
        da.Fill(ds3)
        未核准_dgv.DataSource = ds3.Tables(0)
        conn.Close()

        未核准_dgv.Columns(0).FillWeight = 185
        未核准_dgv.Columns(1).FillWeight = 115
        未核准_dgv.Columns(2).FillWeight = 115
        未核准_dgv.Columns(3).Visible = False
        未核准_dgv.Columns(4).Visible = False

    End Sub

    ''' <summary>
    ''' DTP holds a date-time stamp, and DTP1 holds the yyyyMMdd stamp used inside new request
    ''' numbers.
    ''' </summary>
    Private Sub Set_日期格式轉換()
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        DTP1 = Format(Today, "yyyyMMdd")
    End Sub

    Private Sub 一般物料請購單申請_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opens the form as a maximized child of the JALRORIA MDI window.
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        申請完成_bt.Enabled = False
        新增_bt.Enabled = False
        刪除_bt.Enabled = False
        修改_bt.Enabled = False
        修改存檔_bt.Enabled = False
        刪除1_bt.Enabled = False
        一般物料請購單號_tb.Enabled = False
        申請人_tb.Enabled = False
        項次_tb.Enabled = False

        ' Only the two request lists load at start. The detail grid stays empty until a request is
        ' opened or selected.
        Call Set_清單1()
        Call Set_清單3()

        明細_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        未審核_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        未核准_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)

    End Sub

    ''' <summary>
    ''' 申請完成_bt is enabled only between opening a request and completing it. Closing in that window
    ''' deletes the half-made control and detail records.
    ''' </summary>
    Private Sub 一般物料請購單申請_Unload(sender As Object, e As EventArgs) Handles MyBase.Closing
        If 申請完成_bt.Enabled = True Then
            Call SQL_採購系統管理.SQL_刪除尚未存檔請購單控制表()
            Call SQL_採購系統管理.SQL_刪除尚未存檔請購單明細表()
            conn.Close()
        End If
    End Sub

    ''' <summary>
    ''' While the timer runs, the unsaved-data label blinks on each tick. The timer runs from
    ''' opening a request until it is completed.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        If 資料尚未存檔_lb.Visible = True Then
            資料尚未存檔_lb.Visible = False
        Else
            資料尚未存檔_lb.Visible = True
        End If
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellClick

        If e.RowIndex = -1 Then
            Exit Sub
        Else
            項次_tb.Text = 明細_dgv.Item(1, e.RowIndex).Value.ToString()
        End If

    End Sub

    ''' <summary>
    ''' Despite its name, this handles CellEndEdit and recomputes 金額 = 數量 × 單價 for every row, for
    ''' example 3 × 12.5 = 37.5. Val turns blank or non-numeric text into 0. The total box is not
    ''' updated here.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellEndEdit
        For k As Integer = 0 To 明細_dgv.Rows.Count - 1
            明細_dgv.Rows(k).Cells("金額").Value = Val(明細_dgv.Rows(k).Cells("數量").Value) * Val(明細_dgv.Rows(k).Cells("單價").Value)
        Next

    End Sub

    ''' <summary>
    ''' An unreviewed request can still be edited or deleted, so the modify and delete buttons are
    ''' enabled.
    ''' </summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未審核_dgv.CellClick

        If e.RowIndex = -1 Then
            Exit Sub
        Else
            一般物料請購單號_tb.Text = 未審核_dgv.Item(0, e.RowIndex).Value.ToString()
            申請人_tb.Text = 未審核_dgv.Item(1, e.RowIndex).Value.ToString()
            申請日期_dtp.Value = 未審核_dgv.Item(2, e.RowIndex).Value.ToString()
            修改_bt.Enabled = True
            刪除1_bt.Enabled = True

            Call Set_使用者清單()

        End If

    End Sub

    ''' <summary>
    ''' An unapproved request is view-only, so the same buttons are disabled before its details
    ''' load.
    ''' </summary>
    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 未核准_dgv.CellClick

        If e.RowIndex = -1 Then
            Exit Sub
        Else
            一般物料請購單號_tb.Text = 未核准_dgv.Item(0, e.RowIndex).Value.ToString()
            申請人_tb.Text = 未核准_dgv.Item(1, e.RowIndex).Value.ToString()
            申請日期_dtp.Value = 未核准_dgv.Item(2, e.RowIndex).Value.ToString()
            修改_bt.Enabled = False
            刪除1_bt.Enabled = False

            Call Set_使用者清單()
        End If

    End Sub

    ''' <summary>
    ''' Opens a new request. It finds a free number, creates its control record and clears the
    ''' detail grid.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 開立一般物料請購單_bt.Click
        Timer1.Enabled = True
        開立一般物料請購單_bt.Enabled = False
        申請完成_bt.Enabled = True
        新增_bt.Enabled = True
        刪除_bt.Enabled = True

        Call Set_日期格式轉換()

        ' 取得一般物料請購單號 -----------------------------------

        Dim A1, Kount As Integer

        ' Tries suffixes 001 to 999 for the current date and keeps the first that the lookup does
        ' not find.
        For A1 = 1 To 999
            Kount = 0 + A1

            ' Pads to three digits: 7 gives "RE-yyyyMMdd-007", 42 gives "-042" and 123 gives
            ' "-123".
            If Kount < 10 Then
                一般物料請購單號_tb.Text = "RE-" & DTP1 & "-" & "00" & Kount
            ElseIf Kount > 9 And Kount < 100 Then
                一般物料請購單號_tb.Text = "RE-" & DTP1 & "-" & "0" & Kount
            ElseIf Kount > 99 Then
                一般物料請購單號_tb.Text = "RE-" & DTP1 & "-" & Kount
            End If

            Call SQL_採購系統管理.SQL_查詢請購單號()

            ' A row read means the number is taken. With no row, A1 = 999 makes Next end the loop,
            ' leaving the free number in the text box.
            If dr.Read Then
            Else
                A1 = 999
                conn.Close()
            End If
            conn.Close()

        Next

        ' ------------------------------------------------------------

        Call SQL_採購系統管理.SQL_新增一般物料請購單控制表()
        申請人_tb.Text = gUserName

        明細_dgv.DataSource = Nothing
        ds.Clear()

        '=====關閉連線=====
        conn.Close()

    End Sub

    ''' <summary>
    ''' 申請完成_bt is disabled before saving, so a later close no longer deletes this request.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 申請完成_bt.Click
        Timer1.Enabled = False
        資料尚未存檔_lb.Visible = False
        開立一般物料請購單_bt.Enabled = True
        申請完成_bt.Enabled = False
        新增_bt.Enabled = False
        刪除_bt.Enabled = False

        Call 存檔()

        一般物料請購單號_tb.Text = ""
        申請人_tb.Text = ""
        項次_tb.Text = ""

        明細_dgv.DataSource = Nothing
        ds.Clear()

        MsgBox("申請完成，請通知總經理審核。")

        Call Set_清單1()
        Call Set_清單3()

    End Sub

    ''' <summary>
    ''' Writes each grid row back through the shared PA to PA6 variables, keyed by its 項次. 資料數
    ''' carries the row count for the progress bar.
    ''' </summary>
    Private Sub 存檔()
        For k As Integer = 0 To 明細_dgv.Rows.Count - 1
            資料數 = 明細_dgv.Rows.Count
            Call MyModule1.進度條()

            PA = 明細_dgv.Rows(k).Cells("品名").Value
            PA1 = 明細_dgv.Rows(k).Cells("規格").Value
            PA2 = 明細_dgv.Rows(k).Cells("備註").Value
            PA3 = 明細_dgv.Rows(k).Cells("數量").Value
            PA4 = 明細_dgv.Rows(k).Cells("單價").Value
            PA5 = 明細_dgv.Rows(k).Cells("用途").Value
            PA6 = 明細_dgv.Rows(k).Cells("項次").Value
            Call SQL_採購系統管理.SQL_修改一般物料請購單明細表()
            conn.Close()

        Next
        ' Resets the progress bar and its counter after the last row.
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0

    End Sub
    ''' <summary>
    ''' Saves pending edits first, because Set_使用者清單 reloads the grid from the database.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        Call 存檔()
        Call SQL_採購系統管理.SQL_查詢最後一筆項次()
        If dr.Read Then
            新項次 = dr("項次")
        Else
            新項次 = "00"
        End If
        conn.Close()
        ' Next number is the last item number + 1. "07" gives "08", "09" gives "10", and no rows
        ' ("00") gives "01".
        NUM1 = Double.Parse(新項次) + 1
        If NUM1 < 10 Then
            新項次 = "0" & NUM1
        ElseIf NUM1 > 9 And NUM1 < 100 Then
            新項次 = NUM1
        End If

        Call SQL_採購系統管理.SQL_新增一般物料請購單明細表()
        Call Set_使用者清單()

    End Sub

    ''' <summary>
    ''' Deletes the selected item and then renumbers the remaining items as 01, 02, … in grid order.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click
        If 項次_tb.Text = "" Then
            MsgBox("未選擇需要刪除的資料")
        Else
            Call 存檔()

            Call SQL_採購系統管理.SQL_刪除一般物料請購單明細表()
            conn.Close()
            Call Set_使用者清單()

            ' For example, after deleting 02 from 01, 02, 03, the row read with PA9 = "03" is
            ' renumbered to 02.
            Dim x As Integer
            x = 0
            For k As Integer = 0 To 明細_dgv.Rows.Count - 1
                x = x + 1
                If x < 10 Then
                    新項次 = "0" & x
                ElseIf x > 9 And x < 100 Then
                    新項次 = x
                End If

                PA9 = 明細_dgv.Rows(k).Cells("項次").Value
                Call SQL_採購系統管理.SQL_修改項次()
                conn.Close()
            Next
            Call Set_使用者清單()

        End If
    End Sub

    ''' <summary>
    ''' Turns on the add and delete buttons for an unreviewed request chosen from the list.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        修改_bt.Enabled = False
        修改存檔_bt.Enabled = True
        新增_bt.Enabled = True
        刪除_bt.Enabled = True
    End Sub

    ''' <summary>
    ''' Leaves edit mode and writes the grid rows back.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 修改存檔_bt.Click
        修改_bt.Enabled = True
        修改存檔_bt.Enabled = False
        新增_bt.Enabled = False
        刪除_bt.Enabled = False
        Call 存檔()
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the whole request, first its control record and then its detail
    ''' rows, and refreshes both lists.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 刪除1_bt.Click
        Dim response As MsgBoxResult
        response = MsgBox("確定要刪除該筆資料?", MsgBoxStyle.OkCancel)

        If response = MsgBoxResult.Ok Then
            Call SQL_採購系統管理.SQL_刪除一般物料請購單控制表()
            conn.Close()
            Call SQL_採購系統管理.SQL_刪除一般物料請購單明細表1()
            conn.Close()

            一般物料請購單號_tb.Text = ""
            申請人_tb.Text = ""
            項次_tb.Text = ""

            明細_dgv.DataSource = Nothing
            ds.Clear()

            Call Set_清單1()
            Call Set_清單3()
        End If

    End Sub

    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        已超出 = False

        If 明細_dgv.SelectedCells.Count > 0 Then
            ' Sums the selection only when all its cells are in column 5 or all in column 7. Any
            ' other column, or a selection spanning several columns, sets 已超出 and the status
            ' bar shows 0.
            If 明細_dgv.SelectedCells(0).ColumnIndex = 5 Or 明細_dgv.SelectedCells(0).ColumnIndex = 7 Then
                For k = 0 To 明細_dgv.SelectedCells.Count - 1
                    If 明細_dgv.SelectedCells(k).ColumnIndex <> 明細_dgv.SelectedCells(0).ColumnIndex Then 已超出 = True
                Next
                If 已超出 = False Then
                    Dim Gsm As Double
                    For k = 0 To 明細_dgv.SelectedCells.Count - 1
                        ' Each value is read through Val, so blank cells add 0.
                        Gsm = Gsm + Val(明細_dgv.Rows(明細_dgv.SelectedCells(k).RowIndex).Cells(明細_dgv.SelectedCells(k).ColumnIndex).Value)
                    Next
                    ' "#,##0.00" keeps the cents, as the columns show them.
                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(Gsm, "#,##0.00")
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
