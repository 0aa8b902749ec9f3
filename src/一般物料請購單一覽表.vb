''' <summary>Approved general-material purchase requests: view the details, mark as purchased, turn into a petty-cash payment slip.</summary>
Public Class 一般物料請購單一覽表

    ''' <summary>
    ''' Reloads the approved-request grid; it is called on load and again after every action that
    ''' changes a request, so the list shows the new state. The SQL_ call leaves its result in the
    ''' shared adapter da, and conn is closed once the fill is done.
    ''' </summary>
    Private Sub Set_審核清單()
        Dim 表 As New DataTable
        Call SQL_採購系統管理.SQL_審核清單()
        da.Fill(表)
        已審核_dgv.DataSource = 表
        conn.Close()
    End Sub

    ''' <summary>
    ''' Loads the lines of the chosen request into 明細_dgv. 转請款 later walks that grid to build the
    ''' payment lines, so it must show the request in 一般物料請購單號_tb.
    ''' </summary>
    Private Sub Set_明細()
        Dim 表 As New DataTable
        Call SQL_採購系統管理.SQL_查詢明細()
        da.Fill(表)
        明細_dgv.DataSource = 表
        conn.Close()
    End Sub

    Private Sub 一般物料請購單一覽表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        一般物料請購單號_tb.Enabled = False
        Call SQL_財務管理系統.SQL_帳本下拉清單()
        帳本編號_cb.Items.Clear()
        While dr.Read
            帳本編號_cb.Items.Add(dr("編號").ToString)
        End While
        conn.Close()
        ' Preselects the first ledger so the 帳本編號_cb.Text check in 轉請款 passes. When no ledgers
        ' load, the text stays empty and conversion is refused.
        If 帳本編號_cb.Items.Count > 0 Then 帳本編號_cb.SelectedIndex = 0
        Call Set_審核清單()
    End Sub

    Private Sub 已審核_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 已審核_dgv.CellClick
        ' A click on the header row gives -1.
        If e.RowIndex = -1 Then Exit Sub
        一般物料請購單號_tb.Text = 已審核_dgv.Item(0, e.RowIndex).Value.ToString
        Call Set_明細()
    End Sub

    Private Sub 已採購_bt_Click(sender As Object, e As EventArgs) Handles 已採購_bt.Click
        If 一般物料請購單號_tb.Text = "" Then
            MsgBox("沒有選擇請購單據")
            Exit Sub
        End If
        Call SQL_採購系統管理.SQL_查詢已採購()
        ' With AndAlso, dr is read only when a row exists, so a missing row counts as not
        ' purchased. The flag is matched as the text "True", which is what a Boolean column gives
        ' from ToString.
        Dim 已採購 As Boolean = dr.Read AndAlso dr("已採購").ToString = "True"
        conn.Close()
        If 已採購 Then
            MsgBox("該請購單已採購")
            Exit Sub
        End If
        ' Each SQL_ call is followed by conn.Close, because the next call reuses the same
        ' connection.
        Call SQL_採購系統管理.SQL_一般物料已採購()
        conn.Close()
        Call Set_審核清單()
        MsgBox("單據  " & 一般物料請購單號_tb.Text & "  已採購")
    End Sub

    ''' <summary>Opens a petty-cash payment slip numbered PC-date-sequence, writes each request line as a payment line, and records the slip number on the request.</summary>
    Private Sub 轉請款_bt_Click(sender As Object, e As EventArgs) Handles 轉請款_bt.Click
        If 一般物料請購單號_tb.Text = "" Or 帳本編號_cb.Text = "" Then
            MsgBox("請選擇請購單據與帳本編號")
            Exit Sub
        End If
        Call SQL_採購系統管理.SQL_查詢轉請款()
        Dim 已轉 As Boolean = dr.Read AndAlso dr("轉請款").ToString = "True"
        conn.Close()
        If 已轉 Then
            MsgBox("該請購單已轉請款")
            Exit Sub
        End If
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        ' Tries PC-yyyyMMdd-001, -002 and so on. dr.Read is true when that number already exists.
        ' The first free number stays in WWW; for example, if 001 and 002 exist, WWW ends as
        ' PC-…-003.
        For i = 1 To 999
            WWW = "PC-" & Format(Today, "yyyyMMdd") & "-" & Format(i, "000")
            Call SQL_採購系統管理.SQL_流水號新增()
            Dim 已用 As Boolean = dr.Read
            conn.Close()
            If Not 已用 Then Exit For
        Next
        ' The slip header is written before its lines, after WWW is fixed.
        Call SQL_採購系統管理.SQL_新增零用金支付表()
        conn.Close()
        ' Each row of the detail grid becomes one payment line. PA to PA3 are shared fields that
        ' carry the row's values into the SQL call.
        For Each 列 As DataGridViewRow In 明細_dgv.Rows
            PA = 列.Cells("品名").Value.ToString
            PA1 = 列.Cells("金額").Value.ToString
            PA2 = 列.Cells("用途").Value.ToString
            PA3 = 列.Cells("項次").Value.ToString
            Call SQL_採購系統管理.SQL_新增零用金支付明細()
            conn.Close()
        Next
        PA = ""
        ' The request is updated only after every line is written.
        Call SQL_採購系統管理.SQL_修改請購單控制表()
        conn.Close()
        Call Set_審核清單()
        MsgBox("已轉成零用金支付單  " & WWW)
    End Sub
End Class
