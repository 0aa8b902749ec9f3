''' <summary>
''' Leave-approval form. On load it fills the employee grid and the year and leave-category combos,
''' then either lets the user pick an employee (when CC(49) is True) or locks the form to the
''' logged-in employee and loads that employee's records at once. Both paths set 編號 before calling
''' Set_考勤明細, which refills the attendance grid and writes morning, afternoon and full-day work
''' durations into each row. Clicking an attendance row copies its date, category and reason into
''' the entry fields. The approve button then runs the approval query, inserts or updates the
''' attendance detail record, and reloads the grid.
''' </summary>
Public Class 人事請假核准
    Private ReadOnly ds As New System.Data.DataSet()
    Private ReadOnly ds1 As New System.Data.DataSet()
    Private Sub Set_考勤明細()
        日期_dgv.DataSource = Nothing
        ' The grid is detached first and the reused DataSet emptied, so the new Fill does not add
        ' rows on top of the previous result.
        ds.Clear()
        '--------固定表單格式--------
        日期_dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        日期_dgv.ColumnHeadersHeight = 25
        日期_dgv.AllowUserToAddRows = False
        '-----------------------------
        SQL_人事系統管理.SQL_日期查詢核准()
        ' da and conn are shared objects prepared by the SQL helper call above, and the connection
        ' is closed once the data is loaded.
        da.Fill(ds)
        日期_dgv.DataSource = ds.Tables(0)
        conn.Close()

        '設定格式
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

        ' These work variables are shared by all three duration breakdowns below, and each
        ' breakdown overwrites them.
        Dim d, h, m As Integer '除出來的天數
        Dim day1, h1, m1, s1 As Integer '餘數
        Dim D2 As String 'Day2
        Dim H2 As String 'Hour2
        Dim M2 As String 'Minute2
        Dim S2 As String 'Second2
        Dim kb, xb As Integer
        For i = 0 To 日期_dgv.Rows.Count - 1
            資料數 = 日期_dgv.Rows.Count
            ' 資料數 is set to the row count on every pass before the shared progress routine runs.
            MyModule1.進度條()
            ' TotalSecond restarts at zero for each row, so 整日工時 covers only that row's morning
            ' and afternoon.
            Dim TotalSecond As Integer = 0
            '上午時段-----------------------
            If 日期_dgv.Rows(i).Cells("上午上班").Value.ToString <> "" Then
                '設定上午下班時間
                日期_dgv.Rows(i).Cells("上午下班").Value = "12:00:00"
                '計算上午工作時間
                Dim 工作_s As Integer = DateDiff("s", 日期_dgv.Rows(i).Cells("上午上班").Value.ToString, 日期_dgv.Rows(i).Cells("上午下班").Value)         '算"秒數"差
                ' Breaks the seconds into days, hours, minutes and seconds. Example: clock-in
                ' 08:30:00 with the fixed 12:00:00 end gives 12600 s, so d=0, h=3, m=30, s1=0,
                ' which displays as "3時30分0秒".
                d = 工作_s \ 86400   '取得1天＝86400秒
                day1 = 工作_s Mod 86400  '算出餘數
                h = day1 \ 3600   '取得一小時＝3600秒
                h1 = day1 Mod 3600  '算出餘數
                m = h1 \ 60   '取得一分鐘＝60秒
                s1 = h1 Mod 60  '算出餘數
                ' Zero days, hours or minutes are left out of the text, but seconds are always
                ' shown, even "0秒".
                If d = 0 Then
                    D2 = ""
                Else
                    D2 = d & "天"
                End If
                If h = 0 Then
                    H2 = ""
                Else
                    H2 = h & "時"
                End If
                If m = 0 Then
                    M2 = ""
                Else
                    M2 = m & "分"
                End If
                S2 = s1 & "秒"
                日期_dgv.Rows(i).Cells("上午工時").Value = D2 & H2 & M2 & S2
                TotalSecond = TotalSecond + 工作_s
                kb = kb + 工作_s

            End If
            '-----------------------------------------------
            '下午時段-----------------------
            If 日期_dgv.Rows(i).Cells("下午下班").Value.ToString <> "" Then
                '設定下午上班時間
                日期_dgv.Rows(i).Cells("下午上班").Value = "13:30:00"
                '計算下午工作時間
                Dim 工作_s As Integer = DateDiff("s", 日期_dgv.Rows(i).Cells("下午上班").Value.ToString, 日期_dgv.Rows(i).Cells("下午下班").Value)         '算"秒數"差
                ' Same breakdown for the afternoon, which is only computed when a clock-out exists
                ' and always starts at the fixed 13:30:00. Example: clock-out 17:45:00 gives 15300
                ' s, displayed as "4時15分0秒".
                d = 工作_s \ 86400   '取得1天＝86400秒
                day1 = 工作_s Mod 86400  '算出餘數
                h = day1 \ 3600   '取得一小時＝3600秒
                h1 = day1 Mod 3600  '算出餘數
                m = h1 \ 60   '取得一分鐘＝60秒
                s1 = h1 Mod 60  '算出餘數
                If d = 0 Then
                    D2 = ""
                Else
                    D2 = d & "天"
                End If
                If h = 0 Then
                    H2 = ""
                Else
                    H2 = h & "時"
                End If
                If m = 0 Then
                    M2 = ""
                Else
                    M2 = m & "分"
                End If
                S2 = s1 & "秒"
                日期_dgv.Rows(i).Cells("下午工時").Value = D2 & H2 & M2 & S2
                TotalSecond = TotalSecond + 工作_s
                xb = xb + 工作_s
            End If
            '-----------------------------------------------
            '-------------------------
            If TotalSecond <> 0 Then
                d = TotalSecond \ 86400   '取得1天＝86400秒
                day1 = TotalSecond Mod 86400  '算出餘數
                h = day1 \ 3600   '取得一小時＝3600秒
                h1 = day1 Mod 3600  '算出餘數
                m = h1 \ 60   '取得一分鐘＝60秒
                s1 = h1 Mod 60  '算出餘數
                If d = 0 Then
                    D2 = ""
                Else
                    D2 = d & "天"
                End If
                If h = 0 Then
                    H2 = ""
                Else
                    H2 = h & "時"
                End If
                If m = 0 Then
                    M2 = ""
                Else
                    M2 = m & "分"
                End If
                S2 = s1 & "秒"
                日期_dgv.Rows(i).Cells("整日工時").Value = D2 & H2 & M2 & S2
            End If
        Next
        ' The progress bar and counter are reset only after every row has been processed.
        JALRORIA.ToolStripProgressBar1.Value = 0
        最終數 = 0
    End Sub
    Private Sub Set_人員清單()
        員工_dgv.DataSource = Nothing
        ' Uses the same detach-and-clear pattern as the attendance grid.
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
        Me.年份_cb.Items.Clear()   '將cb原有項目清除   
        ' Reads every row of the shared reader into the combo, and the connection is closed
        ' afterwards.
        While dr.Read()
            年份_cb.Items.Add(dr("年份"))
        End While
        conn.Close()

    End Sub
    Private Sub ComboBox3下拉表單資料載入()
        SQL_人事系統管理.SQL_請假()
        ' Clearing first keeps repeated loads from duplicating the leave categories.
        Me.請假類別_cb.Items.Clear()   '將cb原有項目清除   
        While dr.Read()
            請假類別_cb.Items.Add(dr("請假類別"))
        End While
        conn.Close()

    End Sub
    Private Sub 人事請假核准_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Opens as a maximized child of the JALRORIA MDI window.
        Me.MdiParent = JALRORIA
        Me.WindowState = FormWindowState.Maximized
        AutoScroll = True
        Set_人員清單()
        ComboBox1下拉表單資料載入()
        ComboBox3下拉表單資料載入()

        年份_cb.Text = Year(Today)
        月份_cb.SelectedIndex = Month(Today) - 1

        ' When permission flag CC(49) is not set, the employee grid is disabled and the form works
        ' only on the logged-in user's 員工編號.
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
        '----------文字大小----------
        日期_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        員工_dgv.RowsDefaultCellStyle.Font = New Font("微軟正黑體", 7.6)
        '----------------------------
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 日期_dgv.CellClick
        ' RowIndex -1 is the header row, so clicks there do nothing.
        If e.RowIndex = -1 Then '標題列
        Else
            請假日期_tb.Text = 日期_dgv.Item(0, e.RowIndex).Value.ToString
            請假類別_cb.Text = 日期_dgv.Item(2, e.RowIndex).Value.ToString
            事由_tb.Text = 日期_dgv.Item(3, e.RowIndex).Value.ToString
        End If
    End Sub


    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles 員工_dgv.CellClick
        If e.RowIndex = -1 Then '標題列
        Else
            編號 = 員工_dgv.Item(0, e.RowIndex).Value.ToString                   '編號帶值
            員工編號_tb.Text = 員工_dgv.Item(0, e.RowIndex).Value.ToString       '員工編號帶值
            ' With an empty start date, 日期_dtp keeps its previous value, and the day count below
            ' is then computed from that earlier date.
            If 員工_dgv.Item(3, e.RowIndex).Value.ToString <> "" Then 日期_dtp.Value = 員工_dgv.Item(3, e.RowIndex).Value.ToString         '入職日帶值
            申請人_tb.Text = 員工_dgv.Item(1, e.RowIndex).Value.ToString         '員工名稱帶值
            ' 編號 was set just above, so the reload shows the clicked employee.
            Set_考勤明細()
            Dim d As Integer
            ' DateDiff "d" counts the days from start date to today. A start date 30 days back
            ' gives 30.
            d = DateDiff("d", 日期_dtp.Value, Today)   '計算在職天數
            在職天數_tb.Text = d       '在職天數帶值
            SQL_人事系統管理.SQL_使用者權限()
            ' Only the first returned row supplies the department. If there is none, the textbox
            ' keeps its old text.
            If dr.Read Then
                員工部門_tb.Text = dr("部門").ToString
            End If
            conn.Close()
        End If
    End Sub
    Private Sub Set_日期格式轉換()
        ' DTP holds today's date as yyyy/MM/dd, set just before the approval query.
        DTP = Format(Today, "yyyy/MM/dd")
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 核准_bt.Click
        ' Or evaluates every condition, and any single empty field blocks the whole approval.
        If 申請人_tb.Text = "" Or 請假日期_tb.Text = "" Or 事由_tb.Text = "" Or 請假類別_cb.Text = "" Then
            MsgBox("請檢查資料是否有填選完畢")
        Else
            Set_日期格式轉換()
            SQL_人事系統管理.SQL_假單核准()

            Dim 員工編號stx As String = ""
            ' The approval query runs first, then the employee-number lookup decides whether the
            ' detail record already exists.
            SQL_人事系統管理.SQL_讀取員工編號()
            If dr.Read Then
                員工編號stx = dr("員工編號").ToString
            End If
            conn.Close()
            ' An empty result means no detail row was found, so one is inserted. Otherwise the
            ' existing row is updated.
            If 員工編號stx = "" Then
                SQL_人事系統管理.SQL_人事考勤明細表新增()
            Else
                SQL_人事系統管理.SQL_人事考勤明細表修改()
            End If
            ' The grid is reloaded so the approved entry shows with recalculated durations.
            Set_考勤明細()
            MsgBox("核准完成")
        End If
    End Sub
End Class
