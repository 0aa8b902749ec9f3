Partial Public Class 樣品進度表_英文版_
    ''' <summary>ds progress table, ds1 versions, ds2-ds7 parts A-F, ds8 season-customers.</summary>
    Private ReadOnly ds As New DataSet
    ''' <summary>
    ''' ds1 to ds7 line up with the 表 array in 讀取進度表. Indexes 2 to 7 there are the parts tables that
    ''' each version's queries keep appending to.
    ''' </summary>
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds3 As New DataSet
    Private ReadOnly ds4 As New DataSet
    Private ReadOnly ds5 As New DataSet
    Private ReadOnly ds6 As New DataSet
    Private ReadOnly ds7 As New DataSet
    Private ReadOnly ds8 As New DataSet

    Private Sub 樣品進度表_英文版__Load(sender As Object, e As EventArgs) Handles MyBase.Load
        JALRORIA.WindowState = FormWindowState.Maximized
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        AutoScroll = True
        Set_季節客戶()
    End Sub

    ''' <summary>This category's season-customer table, the source of the SEASON and CUST drop-down lists.</summary>
    Private Sub Set_季節客戶()
        季節客戶_dgv.DataSource = Nothing
        ' The grid is unbound and ds8 emptied before the refill, so a reload replaces the
        ' season-customer rows instead of adding to them.
        ds8.Clear()
        SQL_季節客戶()
        da.Fill(ds8)
        季節客戶_dgv.DataSource = ds8.Tables(0)
        conn.Close()
        SEASON_cb.Items.Clear()
        CUST_cb.Items.Clear()
        For Each 列 As DataRow In ds8.Tables(0).Rows
            ' Contains drops repeats. Rows (S1,A) and (S1,B) give SEASON [S1] and CUST [A,B].
            If Not SEASON_cb.Items.Contains(列("季節")) Then SEASON_cb.Items.Add(列("季節"))
            If Not CUST_cb.Items.Contains(列("客戶")) Then CUST_cb.Items.Add(列("客戶"))
        Next
    End Sub

    ''' <summary>Reads the versions, the English progress table and A-F parts (only the latest version of each SO, as in the Chinese version), then writes the parts into UPPER, LINING, BUCKLE, SOCK LINING, OTHER.</summary>
    Private Sub 讀取進度表()
        ' Either box changing raises a read, so this exit lets nothing load until both boxes have
        ' text.
        If SEASON_cb.Text = "" Or CUST_cb.Text = "" Then Exit Sub
        ' These three arrays are used by index together and must stay in the same order: 0
        ' versions, 1 progress table, 2 to 7 parts A to F.
        Dim 格 = {版本_dgv, 進度表_dgv, 部件A_dgv, 部件B_dgv, 部件C_dgv, 部件D_dgv, 部件E_dgv, 部件F_dgv}
        Dim 表 = {ds1, ds, ds2, ds3, ds4, ds5, ds6, ds7}
        Dim 查詢 As Action() = {AddressOf SQL_英文版次, AddressOf SQL_英文進度表, AddressOf SQL_讀取清單2, AddressOf SQL_部件B,
                                AddressOf SQL_部件C, AddressOf SQL_部件D, AddressOf SQL_部件E, AddressOf SQL_部件F}
        For i = 0 To 7
            格(i).DataSource = Nothing
            表(i).Clear()
        Next
        查詢(0)()
        da.Fill(ds1)
        conn.Close()
        版本_dgv.DataSource = ds1.Tables(0)
        ' PA and PA1 are set for each version row, and queries 1 to 7 then fill into the same
        ' DataSets, so their rows pile up across every SO read.
        For N = 0 To 版本_dgv.Rows.Count - 1
            PA = 版本_dgv.Rows(N).Cells("SO").Value
            PA1 = 版本_dgv.Rows(N).Cells("版次").Value
            For i = 1 To 7
                查詢(i)()
                da.Fill(表(i))
                conn.Close()
            Next
            ' The two rows after V03 are the same SO's V02 and V01: skipped
            If PA1 <> "V01" Then N += Val(Microsoft.VisualBasic.Right(PA1, 2)) - 1
        Next
        ' If no version rows were read, these tables never got a DataTable and their grids stay
        ' unbound.
        For i = 1 To 7
            If 表(i).Tables.Count > 0 Then 格(i).DataSource = 表(i).Tables(0)
        Next
        If 進度表_dgv.DataSource Is Nothing Then Exit Sub
        進度表_dgv.Columns("流水號").Visible = False
        導入A類料()
        導入B類料()
        導入C類料()
        導入D類料()
        導入F類料()
    End Sub

    Private Sub SEASON_cb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles SEASON_cb.SelectedIndexChanged, CUST_cb.SelectedIndexChanged
        讀取進度表()
    End Sub

    Private Sub 季節客戶_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 季節客戶_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        ' Clearing the customer first means the season change finds CUST empty and exits early.
        ' The read then runs once, when the customer is set.
        CUST_cb.SelectedIndex = -1
        SEASON_cb.Text = 季節客戶_dgv.Rows(e.RowIndex).Cells("季節").Value.ToString
        CUST_cb.Text = 季節客戶_dgv.Rows(e.RowIndex).Cells("客戶").Value.ToString
    End Sub

    Private Sub 重新讀取_bt_Click(sender As Object, e As EventArgs) Handles 重新讀取_bt.Click
        ' Both texts are saved before Set_季節客戶 clears the lists, then written back so the same
        ' selection is read again.
        Dim 季節 = SEASON_cb.Text, 客戶 = CUST_cb.Text
        Set_季節客戶()
        SEASON_cb.Text = 季節
        CUST_cb.Text = 客戶
    End Sub

    Private Sub 關閉_bt_Click(sender As Object, e As EventArgs) Handles 關閉_bt.Click
        Close()
    End Sub
End Class
