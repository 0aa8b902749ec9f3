''' <summary>
''' A leave-request form that opens maximized inside the JALRORIA MDI parent and lists employees.
''' For a chosen employee it loads attendance rows into 日期_dgv and writes morning, afternoon and
''' whole-day worked durations into each row. It then files a leave request for a clicked date.
''' Every query goes through an SQL_人事系統管理 routine that prepares the shared da, dr and conn, and
''' each caller reads or fills its result and then closes conn. Both Load and the employee-row click
''' assign 編號 before calling Set_考勤明細.
''' </summary>
Public Class 人事請假申請

    Private ReadOnly ds As DataSet = New DataSet
    Private Sub Set_考勤明細()
        日期_dgv.DataSource = Nothing
        ' The grid is detached and the same DataSet is cleared rather than replaced, so each Fill
        ' below reloads Tables(0) instead of adding a second table.
        ds.Clear()
        日期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        日期_dgv.ColumnHeadersHeight = 25
        日期_dgv.AllowUserToAddRows = False
        SQL_人事系統管理.SQL_日期查詢()
        da.Fill(ds)
        日期_dgv.DataSource = ds.Tables(0)
        conn.Close()
        日期_dgv.Columns(0).FillWeight = 85
        日期_dgv.Columns(1).FillWeight = 60
        日期_dgv.Columns(2).FillWeight = 90
        日期_dgv.Columns(3).FillWeight = 180
        日期_dgv.Columns(4).FillWeight = 80
        日期_dgv.Columns(5).FillWeight = 65
        日期_dgv.Columns(6).FillWeight = 90
        日期_dgv.Columns(7).FillWeight = 75
        日期_dgv.Columns(8).FillWeight = 75
        日期_dgv.Columns(9).FillWeight = 80
        日期_dgv.Columns(10).FillWeight = 75
        日期_dgv.Columns(11).FillWeight = 75
        日期_dgv.Columns(12).FillWeight = 80
        日期_dgv.Columns(13).FillWeight = 90
        日期_dgv.Columns(14).FillWeight = 70
        日期_dgv.Columns(15).FillWeight = 70
        日期_dgv.Columns(16).FillWeight = 150
        日期_dgv.Columns(17).Visible = False

        Dim 上午累計秒 As Integer
        Dim 下午累計秒 As Integer
        ' 資料數 is reset to the row count on every pass, and MyModule1.進度條 is called once per row.
        For 整天行數 = 0 To (日期_dgv.Rows.Count - 1)
            資料數 = 日期_dgv.Rows.Count
            MyModule1.進度條()
            Dim 整天加總 As Integer = 0
            ' A morning clock-in always gets its end forced to 12:00:00. For example, an 08:15:30
            ' clock-in gives 13470 seconds: 0 days, 3 hours, 2670 left, 44 minutes and 30 seconds.
            ' That is shown as "3時44分30秒", because zero days, hours or minutes are dropped but
            ' seconds are always shown.
            If 日期_dgv.Rows(整天行數).Cells("上午上班").Value.ToString <> "" Then
                日期_dgv.Rows(整天行數).Cells("上午下班").Value = "12:00:00"
                Dim 上午相隔秒 As Integer = DateDiff("s", 日期_dgv.Rows(整天行數).Cells("上午上班").Value.ToString, 日期_dgv.Rows(整天行數).Cells("上午下班").Value)
                Dim 上午相隔天 As Integer = 上午相隔秒 \ 86400
                Dim 上午餘天 As Integer = 上午相隔秒 Mod 86400
                Dim 上午相隔時 As Integer = 上午餘天 \ 3600
                Dim 上午餘時 As Integer = 上午餘天 Mod 3600
                Dim 上午相隔分 As Integer = 上午餘時 \ 60
                Dim 上午餘分 As Integer = 上午餘時 Mod 60
                Dim 上午工時天 As String
                Dim 上午工時時 As String
                Dim 上午工時分 As String
                Dim 上午工時秒 As String
                If 上午相隔天 = 0 Then 上午工時天 = "" Else 上午工時天 = 上午相隔天 & "天"
                If 上午相隔時 = 0 Then 上午工時時 = "" Else 上午工時時 = 上午相隔時 & "時"
                If 上午相隔分 = 0 Then 上午工時分 = "" Else 上午工時分 = 上午相隔分 & "分"
                上午工時秒 = 上午餘分 & "秒"
                日期_dgv.Rows(整天行數).Cells("上午工時").Value = 上午工時天 & 上午工時時 & 上午工時分 & 上午工時秒
                整天加總 = 整天加總 + 上午相隔秒
                上午累計秒 = 上午累計秒 + 上午相隔秒
            End If
            ' An afternoon clock-out always gets its start forced to 13:30:00. For example, a
            ' 17:45:00 clock-out gives 15300 seconds, shown as "4時15分0秒".
            If 日期_dgv.Rows(整天行數).Cells("下午下班").Value.ToString <> "" Then
                日期_dgv.Rows(整天行數).Cells("下午上班").Value = "13:30:00"
                Dim 下午相隔秒 As Integer = DateDiff("s", 日期_dgv.Rows(整天行數).Cells("下午上班").Value.ToString, 日期_dgv.Rows(整天行數).Cells("下午下班").Value)
                Dim 下午相隔天 As Integer = 下午相隔秒 \ 86400
                Dim 下午餘天 As Integer = 下午相隔秒 Mod 86400
                Dim 下午相隔時 As Integer = 下午餘天 \ 3600
                Dim 下午餘時 As Integer = 下午餘天 Mod 3600
                Dim 下午相隔分 As Integer = 下午餘時 \ 60
                Dim 下午餘分 As Integer = 下午餘時 Mod 60
                Dim 下午工時天 As String
                Dim 下午工時時 As String
                Dim 下午工時分 As String
                Dim 下午工時秒 As String
                If 下午相隔天 = 0 Then 下午工時天 = "" Else 下午工時天 = 下午相隔天 & "天"
                If 下午相隔時 = 0 Then 下午工時時 = "" Else 下午工時時 = 下午相隔時 & "時"
                If 下午相隔分 = 0 Then 下午工時分 = "" Else 下午工時分 = 下午相隔分 & "分"
                下午工時秒 = 下午餘分 & "秒"
                日期_dgv.Rows(整天行數).Cells("下午工時").Value = 下午工時天 & 下午工時時 & 下午工時分 & 下午工時秒
                整天加總 = 整天加總 + 下午相隔秒
                下午累計秒 = 下午累計秒 + 下午相隔秒
            End If
            ' The whole-day cell is written only when at least one half had a time. Using the two
            ' examples above, 13470 + 15300 = 28770 seconds, which becomes "7時59分30秒". Here + on
            ' strings concatenates.
            If 整天加總 <> 0 Then
                Dim 相隔天 As Integer = 整天加總 \ 86400
                Dim 餘天 As Integer = 整天加總 Mod 86400
                Dim 相隔時 As Integer = 餘天 \ 3600
                Dim 餘時 As Integer = 餘天 Mod 3600
                Dim 相隔分 As Integer = 餘時 \ 60
                Dim 餘分 As Integer = 餘時 Mod 60
                Dim 整日工時天 As String
                Dim 整日工時時 As String
                Dim 整日工時分 As String
                Dim 整日工時秒 As String
                If 相隔天 = 0 Then 整日工時天 = "" Else 整日工時天 = 相隔天 & "天"
                If 相隔時 = 0 Then 整日工時時 = "" Else 整日工時時 = 相隔時 & "時"
                If 相隔分 = 0 Then 整日工時分 = "" Else 整日工時分 = 相隔分 & "分"
                整日工時秒 = 餘分 & "秒"
                日期_dgv.Rows(整天行數).Cells("整日工時").Value = 整日工時天 + 整日工時時 + 整日工時分 + 整日工時秒
            End If
        Next

        ' The parent's progress bar and 最終數 are reset after the loop so the next load starts from
        ' zero.
        My.Forms.JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    Private ReadOnly ds1 As DataSet = New DataSet
    Private Sub Set_人員清單()
        員工_dgv.DataSource = Nothing
        ds1.Clear()
        員工_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        員工_dgv.ColumnHeadersHeight = 25
        員工_dgv.AllowUserToAddRows = False
        SQL_人事系統管理.SQL_員工清單()
        da.Fill(ds1)
        員工_dgv.DataSource = ds1.Tables(0)
        conn.Close()
        員工_dgv.Columns(0).Visible = False
        員工_dgv.Columns(1).FillWeight = 150
        員工_dgv.Columns(2).Visible = False
        員工_dgv.Columns(3).Visible = False
        員工_dgv.Columns(4).Visible = False
    End Sub
    Private Sub ComboBox1下拉表單資料載入()
        SQL_人事系統管理.SQL_年份查詢()
        年份_cb.Items.Clear()
        ' Each row of the shared reader becomes one combo item, and conn is closed only after the
        ' reader is exhausted.
        While dr.Read
            年份_cb.Items.Add(dr("年份"))
        End While
        conn.Close()
    End Sub
    Private Sub ComboBox3下拉表單資料載入()
        SQL_人事系統管理.SQL_請假()
        請假_cb.Items.Clear()
        While dr.Read
            請假_cb.Items.Add(dr("請假類別"))
        End While
        conn.Close()
    End Sub
    Private Sub 人事請假申請_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.MdiParent = My.Forms.JALRORIA
        Me.WindowState = FormWindowState.Maximized
        Me.AutoScroll = True
        Set_人員清單()
        ComboBox1下拉表單資料載入()
        ComboBox3下拉表單資料載入()
        年份_cb.Text = Year(Today)
        月份_cb.SelectedIndex = Month(Today) - 1
        ' With CC(49) set, the user may pick any employee. Otherwise the employee grid is
        ' disabled, and the form is filled with the logged-in user's own number, name and
        ' department. That user's attendance is loaded at once.
        If CC(49) = True Then
            員工_dgv.Enabled = True
        Else
            員工_dgv.Enabled = False
            編號 = 員工編號
            Set_考勤明細()
            員工編號_tb.Text = 員工編號
            申請人_tb.Text = gUserName
            員工部門_tb.Text = 登入人部門
        End If
        '調整字體大小
        日期_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        員工_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
    End Sub

    ''' <summary>
    ''' Clicks on the header row report RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 日期_dgv.CellClick
        '判斷是否點到有資料的欄位
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        請假_tb.Text = 日期_dgv.Item(0, e.RowIndex).Value.ToString
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 員工_dgv.CellClick
        '判斷是否點到有資料的欄位
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        編號 = 員工_dgv.Item(0, e.RowIndex).Value.ToString
        員工編號_tb.Text = 員工_dgv.Item(0, e.RowIndex).Value.ToString
        ' The hire date is replaced only when column 3 is non-empty. Otherwise the picker keeps
        ' its previous value, and that value drives the day count below.
        If 員工_dgv.Item(3, e.RowIndex).Value.ToString <> "" Then 入職日期_dtp.Value = 員工_dgv.Item(3, e.RowIndex).Value.ToString
        申請人_tb.Text = 員工_dgv.Item(1, e.RowIndex).Value.ToString
        Set_考勤明細()
        ' DateDiff with "d" counts whole calendar days from the hire date to today.
        Dim 在職_天數 As Integer = DateDiff("d", 入職日期_dtp.Value, Today)
        在職天數_tb.Text = 在職_天數
        ' The department comes from the first row of the permission query, and the textbox is left
        ' unchanged when there is no row.
        SQL_人事系統管理.SQL_使用者權限()
        If dr.Read Then
            員工部門_tb.Text = dr("部門").ToString
        End If
        conn.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 開立請假單_bt.Click
        ' All four fields must be filled: applicant, leave date, reason and leave category.
        If 申請人_tb.Text = "" Or 請假_tb.Text = "" Or 事由_tb.Text = "" Or 請假_cb.Text = "" Then
            MsgBox("請檢查資料是否有填選完畢")
        Else
            SQL_人事系統管理.SQL_人事請假()
            ' Any row returned by the lookup means a request already exists for that date, so
            ' nothing is inserted.
            If dr.Read Then
                MsgBox("該日期已有寫過請假單")
            Else
                ' After inserting, the attendance grid is reloaded.
                SQL_人事系統管理.SQL_人事請假新增()
                Set_考勤明細()
            End If
        End If
    End Sub
End Class
