' Shows the audited petty cash payment slips of the chosen ledger and, when one is clicked, loads
' its header fields, detail lines and signature image so it can be printed. It also saves the
' cashier-paid tick of every listed slip. Each data step sets shared parameters such as PA19, PA
' or PA1, calls a routine on SQL_財務管理系統, then reads the shared da or dr and closes conn. PA19 must
' hold the ledger number before the list is loaded, and the slip number box must be filled before
' the detail lines are loaded.
Imports System.Data.SqlClient
Imports System.IO

Public Class 零用金支付單一覽表

    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim ds2 As New DataSet
    Dim ds3 As New DataSet
    Dim ds4 As New DataSet
    Dim 已超出 As Boolean

    ''' <summary>
    ''' Loads the detail lines of the slip whose number is in 零用金單號_tb, passed as PA1, and totals
    ''' their 金額 column into 總金額_tb.
    ''' </summary>
    Private Sub Set_財務單清單()
        明細_dgv.DataSource = Nothing
        ds.Clear()
        明細_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        明細_dgv.ColumnHeadersHeight = 25
        明細_dgv.AllowUserToAddRows = False '新增列

        PA1 = 零用金單號_tb.Text
        Call SQL_財務管理系統.SQL_財務帳清單()
        ' The SQL1 text left after the query is kept for printing only when a slip number is
        ' present. An empty number blanks 列印用SQL2, so the print button refuses.
        If 零用金單號_tb.Text <> "" Then 列印用SQL2 = SQL1 Else 列印用SQL2 = ""
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)  '連結清單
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
        ' The running total stays unformatted until after the loop, because Val stops at the first
        ' comma of text such as "1,234.00". For example, rows of 100 and 250.5 end as "350.50".
        For i = 0 To 明細_dgv.Rows.Count - 1
            總金額_tb.Text = Val(總金額_tb.Text) + 明細_dgv.Rows(i).Cells("金額").Value
        Next
        總金額_tb.Text = Format(Val(總金額_tb.Text), "#,##0.00")
    End Sub

    ''' <summary>
    ''' Loads the audited slips of the ledger in PA19 into 已審核_dgv, then applies the column layout.
    ''' </summary>
    Private Sub Set_清單3()
        已審核_dgv.DataSource = Nothing
        ds3.Clear()
        已審核_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        已審核_dgv.ColumnHeadersHeight = 25
        已審核_dgv.AllowUserToAddRows = False '新增列
        Call SQL_財務管理系統.SQL_已審核清單1()
        da.Fill(ds3)
        已審核_dgv.DataSource = ds3.Tables(0)  '連結清單
        conn.Close()
        已審核_dgv.Columns(2).Visible = False
        Set_grid3()
    End Sub

    Private Sub Set_grid3()
        已審核_dgv.Columns(0).Width = 120
        已審核_dgv.Columns(1).Width = 114
        已審核_dgv.Columns(2).Visible = False
        已審核_dgv.Columns(3).Width = 115
        已審核_dgv.Columns(4).Width = 115
        已審核_dgv.Columns(5).Width = 115
        已審核_dgv.Columns(6).Width = 115
        已審核_dgv.Columns(7).Width = 115
        已審核_dgv.Columns(8).Visible = False
        已審核_dgv.Columns(9).Visible = False
        已審核_dgv.Columns(10).Width = 113

        For i = 0 To 已審核_dgv.Rows.Count - 1
            ' Empty 已出納 cells become False, so the checkbox column and the save loop read a
            ' Boolean rather than DBNull.
            If 已審核_dgv.Rows(i).Cells("已出納").Value Is DBNull.Value Then 已審核_dgv.Rows(i).Cells("已出納").Value = False
        Next
    End Sub

    ''' <summary>
    ''' Both combo boxes are filled row by row in the same order. An index in one therefore names
    ''' the same ledger in the other, which the two SelectedIndexChanged handlers rely on.
    ''' </summary>
    Private Sub ComboBox1下拉表單資料載入() '帳本編號下拉
        Call SQL_財務管理系統.SQL_帳本下拉清單()
        帳本名稱_cb.Items.Clear()
        帳本編號_cb.Items.Clear()
        While dr.Read()
            帳本名稱_cb.Items.Add(dr("帳本名稱"))
            帳本編號_cb.Items.Add(dr("編號"))
        End While
        conn.Close()
    End Sub

    Private Sub 零用金支付單列印_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True

        總經理已核准的零用金支付單_tb.Visible = False
        帳本編號_cb.Visible = False
        ComboBox1下拉表單資料載入()
        帳本名稱_cb.SelectedIndex = 0
        PA19 = 帳本編號_cb.Text

        Call Set_清單3()
    End Sub

    Private Sub DataGridView4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已審核_dgv.CellClick
        ' A header click has row index -1 and would fail the cell reads below.
        If (e.RowIndex = -1) Then
            'do nothing, clicked row header, 列選擇
        Else
            零用金單號_tb.Text = 已審核_dgv.Item(0, e.RowIndex).Value.ToString
            申請部門_tb.Text = 已審核_dgv.Item(1, e.RowIndex).Value.ToString
            申請人_tb.Text = 已審核_dgv.Item(2, e.RowIndex).Value.ToString
            審核_tb.Text = 已審核_dgv.Item(4, e.RowIndex).Value.ToString
            核准_tb.Text = 已審核_dgv.Item(6, e.RowIndex).Value.ToString
            驗證碼_tb.Text = 已審核_dgv.Item(9, e.RowIndex).Value.ToString
            總經理已核准的零用金支付單_tb.Text = 已審核_dgv.Item(8, e.RowIndex).Value.ToString
            打勾_ch.Checked = 已審核_dgv.Item(10, e.RowIndex).Value
            ' The cell text is converted to a Date implicitly, so it must parse under the current
            ' culture.
            DateTimePicker1.Value = 已審核_dgv.Item(3, e.RowIndex).Value.ToString
            DateTimePicker2.Value = 已審核_dgv.Item(5, e.RowIndex).Value.ToString
            DateTimePicker3.Value = 已審核_dgv.Item(7, e.RowIndex).Value.ToString

            列印用SQL = 已審核_dgv.Item(0, e.RowIndex).Value.ToString
            簽核圖片編號 = 總經理已核准的零用金支付單_tb.Text
            ' This must follow the assignment of 零用金單號_tb above, because the detail query reads
            ' its number.
            Call Set_財務單清單()

            ' Column 8 identifies the approved slip and is used as the key for its signature
            ' image.
            PA = 已審核_dgv.Item(8, e.RowIndex).Value.ToString
            Call SQL_財務管理系統.SQL_簽名檔管理3()
            Dim imgByte() As Byte
            ' Each returned row replaces the picture, so the last one wins. With no rows, no
            ' signature is shown.
            PictureBox1.Image = Nothing
            While dr.Read
                imgByte = New Byte() {}
                imgByte = dr("簽名檔圖片")
                ' The stream is not disposed, because an image made by Image.FromStream needs its
                ' stream for as long as it is used.
                Dim MStream As New System.IO.MemoryStream(imgByte) '記憶體檔案
                PictureBox1.Image = Image.FromStream(MStream) '記憶體檔案叫圖片檔
            End While
            conn.Close()
            '將圖片調適成符合控制項大小
            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom
        End If
    End Sub

    ''' <summary>
    ''' Printing needs a slip loaded through Set_財務單清單. Both print texts are cleared afterwards, so
    ''' another print needs a new selection.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 列印_bt.Click
        If 列印用SQL2 = "" Then
            MsgBox("沒有選擇零用金支付單")
        Else
            列印_零用金支付單.ShowDialog()
            列印用SQL = ""
            列印用SQL2 = ""
        End If
    End Sub

    Private Sub Set_日期格式轉換()
        ' Sets the shared DTP to today's date in yyyy/MM/dd form before the save loop runs.
        DTP = Format(Today, "yyyy/MM/dd")

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 出納確認_bt.Click
        Set_日期格式轉換()

        ' Each listed slip is written back: PA carries its 已出納 tick and PA1 its 流水號, and both
        ' update routines run for every row.
        For i As Integer = 0 To 已審核_dgv.Rows.Count - 1
            資料數 = 已審核_dgv.Rows.Count
            ' 資料數 holds the row count for the shared progress bar, which is reset to 0 after the
            ' loop.
            Call MyModule1.進度條()
            PA = 已審核_dgv.Rows(i).Cells("已出納").Value
            PA1 = 已審核_dgv.Rows(i).Cells("流水號").Value

            Call SQL_財務管理系統.SQL_修改零用金支付明細2()
            conn.Close()

            Call SQL_財務管理系統.SQL_修改零用金支付表3()
            conn.Close()
        Next
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
        MsgBox("存檔完成")
    End Sub

    Private Sub 帳本名稱_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 帳本名稱_cb.SelectedIndexChanged
        帳本編號_cb.SelectedIndex = 帳本名稱_cb.SelectedIndex
        PA19 = 帳本編號_cb.Text
        Call Set_清單3()
        審核_tb.Text = ""
        核准_tb.Text = ""
        驗證碼_tb.Text = ""
        總經理已核准的零用金支付單_tb.Text = ""
        零用金單號_tb.Text = ""
        申請部門_tb.Text = ""
        申請人_tb.Text = ""
        ' The slip number box was just blanked, so this clears the detail grid and total and
        ' disables printing.
        Call Set_財務單清單()
    End Sub

    Private Sub 帳本編號_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 帳本編號_cb.SelectedIndexChanged
        帳本名稱_cb.SelectedIndex = 帳本編號_cb.SelectedIndex
        PA19 = 帳本編號_cb.Text
        Call Set_清單3()
        審核_tb.Text = ""
        核准_tb.Text = ""
        驗證碼_tb.Text = ""
        總經理已核准的零用金支付單_tb.Text = ""
        零用金單號_tb.Text = ""
        申請部門_tb.Text = ""
        申請人_tb.Text = ""
        Call Set_財務單清單()
    End Sub

    ''' <summary>
    ''' A selection with any cell outside the amount column sets 已超出, and the status total then
    ''' shows 0.00. The flag is worked out afresh for each selection.
    ''' </summary>
    Private Sub 明細_dgv_MouseUp(sender As Object, e As MouseEventArgs) Handles 明細_dgv.MouseUp
        Dim i As Integer
        Dim sum As Double
        已超出 = False
        For i = 0 To 明細_dgv.SelectedCells.Count - 1
            If 明細_dgv.SelectedCells(i).ColumnIndex <> 3 Then 已超出 = True
        Next
        If 明細_dgv.SelectedCells.Count > 0 Then
            If 明細_dgv.SelectedCells(0).ColumnIndex = 3 Then
                If 已超出 = False Then
                    sum = 0
                    For i = 0 To 明細_dgv.SelectedCells.Count - 1
                        ' Each selected amount is read through Val. For example, selecting 100 and
                        ' 250.5 in column 3 shows "合計 : 350.50".
                        sum = sum + Val(明細_dgv.Rows(明細_dgv.SelectedCells(i).RowIndex).Cells(明細_dgv.SelectedCells(i).ColumnIndex).Value)
                    Next
                    JALRORIA.合計_TSSL.Text = "合計 : " + Format(sum, "#,##0.00")
                Else
                    JALRORIA.合計_TSSL.Text = "合計 : " + Format(0, "#,##0.00")
                End If
            Else
                已超出 = True
                JALRORIA.合計_TSSL.Text = "合計 : " + Format(0, "#,##0.00")
            End If
        End If
    End Sub


End Class
