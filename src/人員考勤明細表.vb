''' <summary>人員考勤明細表: pick a person and a year and month to see each day's clock-ins, leave, make-up entries and hours, or see the whole year.</summary>
Public Class 人員考勤明細表

    Private Sub Set_人員清單()
        Dim 表 As New DataTable
        Call SQL_人事系統管理.SQL_員工清單()
        da.Fill(表)
        員工_dgv.DataSource = 表
        conn.Close()
        For i = 0 To 4
            員工_dgv.Columns(i).Visible = i = 1
        Next
    End Sub

    Private Sub Set_考勤明細(整年 As Boolean)
        If 編號 = "" Then
            MsgBox("請先選擇人員")
            Exit Sub
        End If
        Dim 表 As New DataTable
        If 整年 Then SQL_人事系統管理.SQL_年度考勤明細清單() Else SQL_人事系統管理.SQL_考勤明細清單()
        da.Fill(表)
        conn.Close()
        計算工時(表)
        日期_dgv.DataSource = 表
        日期_dgv.Columns("員工編號").Visible = False
    End Sub

    ''' <summary>Counts morning hours from the clock-in to 12:00 and afternoon hours from 13:30 to the clock-out, and writes the morning/afternoon/whole-day hour columns.</summary>
    Friend Shared Sub 計算工時(表 As DataTable)
        For Each 列 As DataRow In 表.Rows
            Dim 合計 As Integer = 0
            If 列("上午上班").ToString <> "" Then
                列("上午下班") = "12:00:00"
                Dim 秒 As Integer = DateDiff("s", 列("上午上班").ToString, "12:00:00")
                列("上午工時") = 時分秒(秒)
                合計 += 秒
            End If
            If 列("下午下班").ToString <> "" Then
                列("下午上班") = "13:30:00"
                Dim 秒 As Integer = DateDiff("s", "13:30:00", 列("下午下班").ToString)
                列("下午工時") = 時分秒(秒)
                合計 += 秒
            End If
            If 合計 <> 0 Then 列("整日工時") = 時分秒(合計)
        Next
    End Sub

    ''' <summary>Writes seconds as "3時44分30秒", leaving out hours and minutes that are zero.</summary>
    Private Shared Function 時分秒(秒 As Integer) As String
        Return If(秒 \ 3600 = 0, "", 秒 \ 3600 & "時") & If((秒 Mod 3600) \ 60 = 0, "", (秒 Mod 3600) \ 60 & "分") & 秒 Mod 60 & "秒"
    End Function

    Private Sub 人員考勤明細表_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MdiParent = JALRORIA
        WindowState = FormWindowState.Maximized
        姓名_tb.Enabled = False
        Call Set_人員清單()
        Call SQL_人事系統管理.SQL_年份查詢()
        年份_cb.Items.Clear()
        While dr.Read
            年份_cb.Items.Add(dr("年份").ToString)
        End While
        conn.Close()
        年份_cb.Text = Year(Today)
        月份_cb.SelectedIndex = Month(Today) - 1
        ' Users without CC(49) can only see their own attendance.
        編號 = ""
        If CC(49) = False Then
            員工_dgv.Enabled = False
            編號 = 員工編號
            姓名_tb.Text = gUserName
            Call Set_考勤明細(False)
        End If
    End Sub

    Private Sub 員工_dgv_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles 員工_dgv.CellClick
        If e.RowIndex = -1 Then Exit Sub
        編號 = 員工_dgv.Item(0, e.RowIndex).Value.ToString
        姓名_tb.Text = 員工_dgv.Item(1, e.RowIndex).Value.ToString
        Call Set_考勤明細(False)
    End Sub

    Private Sub 查詢_bt_Click(sender As Object, e As EventArgs) Handles 查詢_bt.Click
        Call Set_考勤明細(False)
    End Sub

    Private Sub 年度_bt_Click(sender As Object, e As EventArgs) Handles 年度_bt.Click
        Call Set_考勤明細(True)
    End Sub
End Class
