' Lets a user open, fill in, edit and delete petty-cash payment requests for the ledger picked in
' the combo box, and browse requests in four status grids. Every database step follows one
' pattern: it puts parameters into shared variables such as PA, PA1–PA5 and PA19, calls an SQL_
' routine, reads the result through da or dr, then closes conn. Opening a request writes its
' header at once under the next free number. Detail rows are then added, renumbered and saved
' through the 明細 grid until 申請完成_bt ends the session. That button's Enabled state marks a request
' as open, so closing the form then removes the unfinished request.
Imports System.Drawing.Color
Public Class 零用金支付申請
    ''' <summary>
    ''' Each status grid and the detail grid has its own DataSet, so clearing one on reload leaves
    ''' the other grids' rows intact.
    ''' </summary>
    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim ds2 As New DataSet
    Dim ds3 As New DataSet
    Dim ds4 As New DataSet
    Dim DTP1 As String
    ''' <summary>
    ''' Set when a multi-cell selection starts outside column 3, so the status-bar sum shows 0 until
    ''' the selection is reset to a single cell.
    ''' </summary>
    Dim 已超出 As Boolean
    Dim NUM1 As Integer
    ''' <summary>
    ''' Number of the request opened by 開立零用金支付單_bt, kept so the Closing handler can delete it if
    ''' the request is never completed.
    ''' </summary>
    Dim 新單號 As String
    ''' <summary>
    ''' Reloads the detail rows of the request whose number is in 零用金單號_tb, passed through PA1, and
    ''' recomputes the total; it runs after every change to the details.
    ''' </summary>
    Private Sub Set_財務單清單()

        明細_dgv.DataSource = Nothing
        ds.Clear()

        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 25
        明細_dgv.AllowUserToAddRows = False
        明細_dgv.RowTemplate.Height = 35

        PA1 = 零用金單號_tb.Text
        SQL_財務帳清單()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()


        明細_dgv.Columns(0).Visible = False

        明細_dgv.Columns(1).Width = 80
        明細_dgv.Columns(2).Width = 342
        明細_dgv.Columns(3).Width = 140
        明細_dgv.Columns(4).Width = 350

        明細_dgv.Columns(3).DefaultCellStyle.Format = "#,##0.00"
        明細_dgv.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        明細_dgv.Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

        明細_dgv.EditMode = DataGridViewEditMode.EditOnEnter

        總金額_tb.Text = "0.00"
        ' The text box is the running sum: + between a string and a number adds numerically. For
        ' example, rows of 100 and 250.5 leave 350.5, which the next line formats as 350.50.
        For i = 0 To 明細_dgv.Rows.Count - 1
            總金額_tb.Text += Val(明細_dgv.Rows(i).Cells("金額").Value)
        Next
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0.00")
    End Sub
    ''' <summary>
    ''' The four list loaders differ only in the status written to PA before SQL_財務單據; columns 8 and
    ''' 9 come back with the data but are hidden.
    ''' </summary>
    Private Sub Set_清單1()
        一級未審核_dgv.DataSource = Nothing
        ds1.Clear()

        一級未審核_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        一級未審核_dgv.ColumnHeadersHeight = 25
        一級未審核_dgv.AllowUserToAddRows = False

        PA = "一級未審核"
        SQL_財務單據()
        da.Fill(ds1)
        一級未審核_dgv.DataSource = ds1.Tables(0)
        conn.Close()

        一級未審核_dgv.Columns(0).Width = 120
        一級未審核_dgv.Columns(1).Width = 114
        一級未審核_dgv.Columns(2).Width = 114
        一級未審核_dgv.Columns(3).Width = 115
        一級未審核_dgv.Columns(4).Width = 115
        一級未審核_dgv.Columns(5).Width = 115
        一級未審核_dgv.Columns(6).Width = 115
        一級未審核_dgv.Columns(7).Width = 115
        一級未審核_dgv.Columns(8).Visible = False
        一級未審核_dgv.Columns(9).Visible = False
    End Sub

    Private Sub Set_清單2()
        一級作廢_dgv.DataSource = Nothing
        ds2.Clear()

        一級作廢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        一級作廢_dgv.ColumnHeadersHeight = 25
        一級作廢_dgv.AllowUserToAddRows = False

        PA = "一級作廢"
        SQL_財務單據()
        da.Fill(ds2)
        一級作廢_dgv.DataSource = ds2.Tables(0)
        conn.Close()

        一級作廢_dgv.Columns(0).Width = 120
        一級作廢_dgv.Columns(1).Width = 114
        一級作廢_dgv.Columns(2).Width = 114
        一級作廢_dgv.Columns(3).Width = 115
        一級作廢_dgv.Columns(4).Width = 115
        一級作廢_dgv.Columns(5).Width = 115
        一級作廢_dgv.Columns(6).Width = 115
        一級作廢_dgv.Columns(7).Width = 115
        一級作廢_dgv.Columns(8).Visible = False
        一級作廢_dgv.Columns(9).Visible = False
    End Sub
    Private Sub Set_清單3()
        二級未核准_dgv.DataSource = Nothing
        ds3.Clear()

        二級未核准_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        二級未核准_dgv.ColumnHeadersHeight = 25
        二級未核准_dgv.AllowUserToAddRows = False

        PA = "二級未核准"
        SQL_財務單據()
        da.Fill(ds3)
        二級未核准_dgv.DataSource = ds3.Tables(0)
        conn.Close()

        二級未核准_dgv.Columns(0).Width = 120
        二級未核准_dgv.Columns(1).Width = 114
        二級未核准_dgv.Columns(2).Width = 114
        二級未核准_dgv.Columns(3).Width = 115
        二級未核准_dgv.Columns(4).Width = 115
        二級未核准_dgv.Columns(5).Width = 115
        二級未核准_dgv.Columns(6).Width = 115
        二級未核准_dgv.Columns(7).Width = 115
        二級未核准_dgv.Columns(8).Visible = False
        二級未核准_dgv.Columns(9).Visible = False
    End Sub
    Private Sub Set_清單4()
        二級作廢_dgv.DataSource = Nothing
        ds4.Clear()

        二級作廢_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        二級作廢_dgv.ColumnHeadersHeight = 25
        二級作廢_dgv.AllowUserToAddRows = False

        PA = "二級作廢"
        SQL_財務單據()
        da.Fill(ds4)
        二級作廢_dgv.DataSource = ds4.Tables(0)
        conn.Close()

        二級作廢_dgv.Columns(0).Width = 120
        二級作廢_dgv.Columns(1).Width = 114
        二級作廢_dgv.Columns(2).Width = 114
        二級作廢_dgv.Columns(3).Width = 115
        二級作廢_dgv.Columns(4).Width = 115
        二級作廢_dgv.Columns(5).Width = 115
        二級作廢_dgv.Columns(6).Width = 115
        二級作廢_dgv.Columns(7).Width = 115
        二級作廢_dgv.Columns(8).Visible = False
        二級作廢_dgv.Columns(9).Visible = False
    End Sub
    Private Sub Set_日期格式轉換()
        ' DTP1 (yyyyMMdd) becomes the date part of the request number.
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        DTP1 = Format(Today, "yyyyMMdd")
    End Sub
    ''' <summary>
    ''' Fills the visible name list and the hidden id list from the same reader rows, so one index
    ''' refers to the same ledger in both boxes.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入()
        SQL_帳本下拉清單()
        帳本名稱_cb.Items.Clear()
        帳本編號_cb.Items.Clear()

        Do While dr.Read
            帳本名稱_cb.Items.Add(dr("帳本名稱"))
            帳本編號_cb.Items.Add(dr("編號"))
        Loop
        conn.Close()
    End Sub
    Private Sub 零用金支付申請_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        申請完成_bt.Enabled = False
        新增_bt.Enabled = False
        刪除_bt.Enabled = False
        修改_bt.Enabled = False
        修改存檔_bt.Enabled = False
        刪除1_bt.Enabled = False

        零用金單號_tb.Enabled = False
        申請部門_tb.Enabled = False
        申請人_tb.Enabled = False
        選擇_tb.Enabled = False

        帳本編號_cb.Visible = False

        ' The ledgers must be loaded before index 0 is selected, and selecting it also raises the
        ' name box's SelectedIndexChanged handler.
        ComboBox1下拉表單資料載入()
        帳本名稱_cb.SelectedIndex = 0
        ' PA19 carries the chosen ledger id into shared state before the four lists are loaded.
        PA19 = 帳本編號_cb.Text


        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
    End Sub
    Private Sub 零用金支付申請_Unload(sender As Object, e As EventArgs) Handles MyBase.Closing
        ' 申請完成_bt is enabled only between opening a request and completing it. This branch
        ' therefore removes a header and details that were never finished.
        If 申請完成_bt.Enabled = True Then
            PA = 新單號
            零用金單號_tb.Text = 新單號 ' SQL_刪除零用金支付明細1 reads the box
            SQL_財務單據刪除()
            conn.Close()
            SQL_刪除零用金支付明細1()
            conn.Close()
        End If
    End Sub
    ''' <summary>
    ''' Blinks the unsaved-data label while a request is open; 申請完成_bt stops the timer and hides the
    ''' label.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If 資料尚未存檔_lb.Visible = True Then
            資料尚未存檔_lb.Visible = False
        Else
            資料尚未存檔_lb.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Column 1 of the clicked detail row goes into 選擇_tb, which the row delete requires.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 明細_dgv.CellClick
        If e.RowIndex = -1 Then Return
        選擇_tb.Text = 明細_dgv.Item(1, e.RowIndex).Value.ToString
    End Sub
    ''' <summary>
    ''' Only requests in the first-level unreviewed list can be edited or deleted; the other three
    ''' grids' handlers disable those buttons.
    ''' </summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 一級未審核_dgv.CellClick
        If e.RowIndex = -1 Then Return

        零用金單號_tb.Text = 一級未審核_dgv.Item(0, e.RowIndex).Value.ToString
        申請部門_tb.Text = 一級未審核_dgv.Item(1, e.RowIndex).Value.ToString
        申請人_tb.Text = 一級未審核_dgv.Item(2, e.RowIndex).Value.ToString
        修改_bt.Enabled = True
        刪除1_bt.Enabled = True

        Set_財務單清單()
    End Sub
    Private Sub DataGridView3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 一級作廢_dgv.CellClick
        If e.RowIndex = -1 Then Return

        零用金單號_tb.Text = 一級作廢_dgv.Item(0, e.RowIndex).Value.ToString
        申請部門_tb.Text = 一級作廢_dgv.Item(1, e.RowIndex).Value.ToString
        申請人_tb.Text = 一級作廢_dgv.Item(2, e.RowIndex).Value.ToString
        修改_bt.Enabled = False
        刪除1_bt.Enabled = False

        Set_財務單清單()
    End Sub
    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 二級未核准_dgv.CellClick
        If e.RowIndex = -1 Then Return

        零用金單號_tb.Text = 二級未核准_dgv.Item(0, e.RowIndex).Value.ToString
        申請部門_tb.Text = 二級未核准_dgv.Item(1, e.RowIndex).Value.ToString
        申請人_tb.Text = 二級未核准_dgv.Item(2, e.RowIndex).Value.ToString
        修改_bt.Enabled = False
        刪除1_bt.Enabled = False

        Set_財務單清單()
    End Sub
    Private Sub DataGridView5_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 二級作廢_dgv.CellClick
        If e.RowIndex = -1 Then Return

        零用金單號_tb.Text = 二級作廢_dgv.Item(0, e.RowIndex).Value.ToString
        申請部門_tb.Text = 二級作廢_dgv.Item(1, e.RowIndex).Value.ToString
        申請人_tb.Text = 二級作廢_dgv.Item(2, e.RowIndex).Value.ToString
        修改_bt.Enabled = False
        刪除1_bt.Enabled = False

        Set_財務單清單()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 開立零用金支付單_bt.Click

        Timer1.Enabled = True
        開立零用金支付單_bt.Enabled = False
        申請完成_bt.Enabled = True
        新增_bt.Enabled = True
        刪除_bt.Enabled = True
        Set_日期格式轉換()

        Dim NUM As Integer
        ' Tries suffixes from 001 upward. When the lookup finds no row, the number is free, and
        ' setting i to 999 lets Next end the loop with that number left in the box. For example,
        ' if -001 and -002 exist, the new number is PC-yyyyMMdd-003.
        For i = 1 To 999
            NUM = 0 + i

            ' Pads to three digits: 7 gives -007, 42 gives -042 and 123 gives -123.
            If NUM < 10 Then
                零用金單號_tb.Text = "PC-" & DTP1 & "-00" & NUM


            ElseIf NUM > 9 And NUM < 100 Then
                零用金單號_tb.Text = "PC-" & DTP1 & "-0" & NUM

            ElseIf NUM > 99 Then
                零用金單號_tb.Text = "PC-" & DTP1 & "-" & NUM
            End If

            PA = 零用金單號_tb.Text
            SQL_零用金支付表最後一筆資料()
            If dr.Read Then
            Else
                i = 999
                conn.Close()
            End If
            conn.Close()
        Next

        ' The header row is written now, before any detail exists, which is why closing the form
        ' deletes it if the request is not completed.
        SQL_新增零用金支付表1()
        新單號 = 零用金單號_tb.Text

        申請部門_tb.Text = 登入人部門
        申請人_tb.Text = gUserName

        明細_dgv.DataSource = Nothing
        ds.Clear()
        conn.Close()
    End Sub
    ''' <summary>
    ''' For each row, writes the grid's 用途, 金額 and 備註 back, keyed by its 項次 in PA5. 資料數 and 進度條
    ''' drive the parent form's progress bar, which is reset afterwards.
    ''' </summary>
    Private Sub 存檔()
        For i = 0 To 明細_dgv.Rows.Count - 1
            資料數 = 明細_dgv.Rows.Count
            MyModule1.進度條()
            PA2 = 明細_dgv.Rows(i).Cells("用途").Value
            PA3 = 明細_dgv.Rows(i).Cells("金額").Value
            PA4 = 明細_dgv.Rows(i).Cells("備註").Value
            PA5 = 明細_dgv.Rows(i).Cells("項次").Value
            SQL_修改零用金支付明細()
            conn.Close()
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    ''' <summary>
    ''' Adds a detail row. Current edits are saved first because the reload at the end would discard
    ''' them; then the last 項次 is read and incremented.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles 新增_bt.Click
        存檔()

        SQL_最後一筆項次1()
        If dr.Read Then
            新項次 = dr("項次")
        Else
            新項次 = "00"
        End If
        conn.Close()

        ' Two-digit item number: none found gives 00 and then 01, 07 gives 08, and 09 gives 10.
        NUM1 = Double.Parse(新項次) + 1

        If NUM1 < 10 Then
            新項次 = "0" & NUM1
        ElseIf NUM1 > 9 And NUM1 < 100 Then
            新項次 = NUM1
        End If

        SQL_新增零用金支付明細1()
        conn.Close()

        Set_財務單清單()
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles 刪除_bt.Click

        ' 選擇_tb is filled by clicking a detail row.
        If 選擇_tb.Text = "" Then
            MsgBox("未選擇需要刪除的資料")
            Exit Sub
        End If

        存檔()

        SQL_刪除零用金支付明細()
        conn.Close()

        Set_財務單清單()

        Dim num As Integer

        num = 0

        ' Renumbers the remaining rows 01, 02 and so on in grid order, each keyed by its old 項次 in
        ' PA5. For example, after 02 is deleted from 01, 02, 03, row 03 becomes 02, and the final
        ' reload shows the new numbers.
        For i = 0 To 明細_dgv.Rows.Count - 1

            num = num + 1

            If num < 10 Then
                新項次 = "0" & num
            ElseIf num > 9 And num < 100 Then
                新項次 = num
            End If

            PA5 = 明細_dgv.Rows(i).Cells("項次").Value

            SQL_修改零用金支付明細1()
            conn.Close()

        Next

        Set_財務單清單()
    End Sub
    ''' <summary>
    ''' Ends the open request: once 申請完成_bt is disabled, the Closing handler no longer deletes it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 申請完成_bt.Click

        Timer1.Enabled = False
        資料尚未存檔_lb.Visible = False
        開立零用金支付單_bt.Enabled = True
        申請完成_bt.Enabled = False
        新增_bt.Enabled = False
        刪除_bt.Enabled = False

        明細_dgv.EndEdit() ' commit a cell still being edited so 存檔 saves it
        存檔()

        零用金單號_tb.Text = ""
        申請部門_tb.Text = ""
        申請人_tb.Text = ""
        選擇_tb.Text = ""

        明細_dgv.DataSource = Nothing
        ds.Clear()

        MsgBox("申請完成，請通知主管審核。")

        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()

    End Sub

    ''' <summary>
    ''' Unlocks detail editing for the selected unreviewed request; 修改存檔_bt saves the edits and
    ''' locks them again.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles 修改_bt.Click
        修改_bt.Enabled = False
        修改存檔_bt.Enabled = True
        新增_bt.Enabled = True
        刪除_bt.Enabled = True
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles 修改存檔_bt.Click
        修改_bt.Enabled = True
        修改存檔_bt.Enabled = False
        新增_bt.Enabled = False
        刪除_bt.Enabled = False

        ' Same save loop as 存檔, run for the request being modified.
        For i = 0 To 明細_dgv.Rows.Count - 1
            資料數 = 明細_dgv.Rows.Count
            MyModule1.進度條()
            PA2 = 明細_dgv.Rows(i).Cells("用途").Value
            PA3 = 明細_dgv.Rows(i).Cells("金額").Value
            PA4 = 明細_dgv.Rows(i).Cells("備註").Value
            PA5 = 明細_dgv.Rows(i).Cells("項次").Value
            SQL_修改零用金支付明細()
            conn.Close()
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    ''' <summary>
    ''' After confirmation, deletes the header and all detail rows of the selected request, then
    ''' clears the form and reloads the four lists.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles 刪除1_bt.Click

        Dim ans As Integer
        ans = MsgBox("確定要刪除該筆資料?", vbOKCancel)
        If ans <> vbOK Then Exit Sub

        SQL_刪除零用金支付表()
        conn.Close()

        SQL_刪除零用金支付明細1()
        conn.Close()

        零用金單號_tb.Text = ""
        申請部門_tb.Text = ""
        申請人_tb.Text = ""
        選擇_tb.Text = ""

        明細_dgv.DataSource = Nothing
        ds.Clear()

        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
    End Sub
    ''' <summary>
    ''' The hidden id box mirrors the name box by index. Changing the ledger reloads every list and
    ''' reloads the detail grid with the cleared request number.
    ''' </summary>
    Private Sub 帳本名稱_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 帳本名稱_cb.SelectedIndexChanged
        帳本編號_cb.SelectedIndex = 帳本名稱_cb.SelectedIndex
        PA19 = 帳本編號_cb.Text

        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        零用金單號_tb.Text = ""
        申請部門_tb.Text = ""
        申請人_tb.Text = ""

        Set_財務單清單()
    End Sub
    ''' <summary>
    ''' Mirrors the name box handler for changes made on the hidden id box.
    ''' </summary>
    Private Sub 帳本編號_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 帳本編號_cb.SelectedIndexChanged
        帳本名稱_cb.SelectedIndex = 帳本編號_cb.SelectedIndex
        PA19 = 帳本編號_cb.Text

        Set_清單1()
        Set_清單2()
        Set_清單3()
        Set_清單4()
        零用金單號_tb.Text = ""
        申請部門_tb.Text = ""
        申請人_tb.Text = ""

        Set_財務單清單()
    End Sub
    ''' <summary>
    ''' Shows the sum of the selected cells in the amount column on the parent's status bar; for
    ''' example, cells of 100 and 250 give 合計 : 350.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        If 明細_dgv.SelectedCells.Count = 1 Then
            已超出 = False
        End If
        If 明細_dgv.SelectedCells.Count > 0 Then

            ' Only the first selected cell's column is checked. 已超出 stays set after the selection
            ' touches another column, so extending back into column 3 still shows 0 until a single
            ' cell is clicked.
            If 明細_dgv.SelectedCells(0).ColumnIndex = 3 Then
                If Not 已超出 Then
                    Dim 合計 As Double = 0

                    For i As Integer = 0 To 明細_dgv.SelectedCells.Count - 1
                        合計 += Val(明細_dgv.Rows(明細_dgv.SelectedCells(i).RowIndex).Cells(明細_dgv.SelectedCells(i).ColumnIndex).Value)
                    Next

                    JALRORIA.合計_TSSL.Text = "合計 : " & Format(合計, "#,##0")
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
