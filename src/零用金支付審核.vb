''' <summary>
''' Reviews the petty-cash slips of one ledger, showing pending and voided slips in two lists and
''' the lines of the chosen slip with their total. Choosing a ledger sets PA19 and calls 重新整理, which
''' reloads both lists, clears the selection and disables the action buttons. Clicking a slip fills
''' its number, department and applicant and loads its lines. Only a pending slip enables review and
''' void, which stamp DTP with date and time, run their update and refresh everything.
''' </summary>
Public Class 零用金支付審核
    ''' <summary>
    ''' ds holds the slip lines, ds1 the pending list and ds2 the voided list.
    ''' </summary>
    ReadOnly ds As New DataSet, ds1 As New DataSet, ds2 As New DataSet

    Private Sub Set_財務單清單()
        明細_dgv.DataSource = Nothing
        ds.Clear()
        明細_dgv.AllowUserToAddRows = False
        ' The slip number goes through PA1. After 重新整理 it is empty, so the lines grid reloads with
        ' that empty number.
        PA1 = 零用金單號_tb.Text
        SQL_財務帳清單()
        da.Fill(ds)
        明細_dgv.DataSource = ds.Tables(0)
        conn.Close()
        明細_dgv.Columns(0).Visible = False
        明細_dgv.Columns(3).DefaultCellStyle.Format = "#,##0.00"
        Dim 總金額 As Double = 0
        For Each 列 As DataRow In ds.Tables(0).Rows
            總金額 += Val(列("金額").ToString)
        Next
        總金額_tb.Text = Format(總金額, "#,##0.00")
    End Sub

    ''' <summary>Selects by PA the pending or voided slips for the review screen; the ledger is given by PA19.</summary>
    Private Sub Set_清單(grid As DataGridView, 資料 As DataSet, 狀態 As String)
        ' The status string in PA picks the pending or voided set.
        grid.DataSource = Nothing
        資料.Clear()
        grid.AllowUserToAddRows = False
        PA = 狀態
        SQL_財務單據()
        da.Fill(資料)
        grid.DataSource = 資料.Tables(0)
        conn.Close()
    End Sub

    Private Sub 重新整理()
        Set_清單(一級未審核_dgv, ds1, "審核介面_一級未審核")
        Set_清單(一級作廢_dgv, ds2, "審核介面_一級作廢")
        零用金單號_tb.Text = ""
        申請部門_tb.Text = ""
        申請人_tb.Text = ""
        審核_bt.Enabled = False
        作廢_bt.Enabled = False
        Set_財務單清單()
    End Sub

    Private Sub 零用金支付審核_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        ' Selecting index 0 at the end of Load raises the ledger handler, which loads the lists.
        SQL_帳本下拉清單()
        帳本名稱_cb.Items.Clear()
        帳本編號_cb.Items.Clear()
        Do While dr.Read
            帳本名稱_cb.Items.Add(dr("帳本名稱"))
            帳本編號_cb.Items.Add(dr("編號"))
        Loop
        conn.Close()
        帳本名稱_cb.SelectedIndex = 0
    End Sub

    Private Sub 帳本名稱_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 帳本名稱_cb.SelectedIndexChanged
        帳本編號_cb.SelectedIndex = 帳本名稱_cb.SelectedIndex
        PA19 = 帳本編號_cb.Text
        重新整理()
    End Sub

    ''' <summary>Only pending slips can be reviewed or voided.</summary>
    Private Sub 單據_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 一級未審核_dgv.CellClick, 一級作廢_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        Dim grid = CType(sender, DataGridView)
        零用金單號_tb.Text = grid.Item(0, e.RowIndex).Value.ToString
        申請部門_tb.Text = grid.Item(1, e.RowIndex).Value.ToString
        申請人_tb.Text = grid.Item(2, e.RowIndex).Value.ToString
        審核_bt.Enabled = grid Is 一級未審核_dgv
        作廢_bt.Enabled = grid Is 一級未審核_dgv
        Set_財務單清單()
    End Sub

    Private Sub 審核_bt_Click(sender As Object, e As EventArgs) Handles 審核_bt.Click
        If 零用金單號_tb.Text = "" Then
            MsgBox("沒有選擇零用金支付單")
            Exit Sub
        End If
        ' The stamp has the form "yyyy/MM/dd-HH:mm:ss".
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        SQL_零用金支付表3()
        conn.Close()
        MsgBox("單據  " & 零用金單號_tb.Text & "  審核完成")
        重新整理()
    End Sub

    ''' <summary>The reason typed when voiding goes into the remarks through PA; without a reason nothing is voided.</summary>
    Private Sub 作廢_bt_Click(sender As Object, e As EventArgs) Handles 作廢_bt.Click
        If 零用金單號_tb.Text = "" Then
            MsgBox("沒有選擇零用金支付單")
            Exit Sub
        End If
        PA = InputBox("請輸入作廢原因", "作廢")
        ' Cancelling the InputBox also returns an empty string, so it aborts the void too.
        If PA = "" Then Exit Sub
        DTP = Format(Today, "yyyy/MM/dd") & "-" & Format(TimeOfDay, "HH:mm:ss")
        SQL_修改零用金支付表1()
        conn.Close()
        MsgBox("單據  " & 零用金單號_tb.Text & "  已作廢")
        重新整理()
    End Sub
End Class
