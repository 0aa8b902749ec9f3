' Records an employee's daily clock-in or clock-out in the table 人事考勤明細表. On load, the form shows
' today's date and time and any earlier punches for today. It disables punching on a full-day
' leave or when no employee number is set, and picks morning-in or afternoon-out from the current
' hour. The punch button then looks for today's row, inserts a new row or updates the chosen time
' column, and closes the form. Every query goes through the shared SQL1, conn, cmd and dr, with
' ConnOpen before each statement and conn.Close after it.
Imports System.Data.SqlClient

Public Class 人事考勤打卡

    Private DTP As String '原始日期在轉換時需要的變數
    ''' <summary>
    ''' Holds the employee number read from today's row; an empty value means no row exists yet,
    ''' which sends the click handler to an INSERT instead of an UPDATE.
    ''' </summary>
    Dim 有無資料判別 As String = ""

    Private Sub 考勤打卡_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '==調整表單屬性
        Me.FormBorderStyle = FormBorderStyle.SizableToolWindow
        Me.ControlBox = False

        '取得日期與時間
        年_lb.Text = Year(Today)
        月_lb.Text = Month(Today)
        ' Takes the last two characters of the yyyy/MM/dd text, so the day stays zero-padded, for
        ' example "05".
        Label5.Text = Microsoft.VisualBasic.Right(Format(Today, "yyyy/MM/dd"), 2) '日只要後面兩碼
        Label7.Text = Format(TimeOfDay, "HH:mm:ss") 'TimeOfDay, "時:分:秒"

        '影動早上打卡時抓取到請假情況
        Dim 查當日是否有請假情況 As String = ""
        ConnOpen()
        SQL1 = "SELECT 請假類別 FROM 人事考勤明細表 WHERE 員工編號 LIKE '" & Replace(員工編號, "'", "''") & "' AND 日期 LIKE '" & Format(Today, "yyyy/MM/dd") & "'"
        CmdSet_For_dr()
        If dr.Read Then
            查當日是否有請假情況 = dr("請假類別").ToString
        End If
        conn.Close()

        ' Only a leave type ending in "一天" (one full day) blocks punching; any other leave value
        ' leaves the button enabled.
        If Microsoft.VisualBasic.Right(查當日是否有請假情況, 2) = "一天" Then
            打卡_bt.Enabled = False
            打卡_bt.Text = "本日請假中，無法打卡"
        End If

        '抓是否在當日有曾經打過卡
        ConnOpen()
        SQL1 = "SELECT 上午上班, 下午下班 FROM 人事考勤明細表 WHERE 員工編號 LIKE '" & Replace(員工編號, "'", "''") & "' AND 日期 LIKE '" & Format(Today, "yyyy/MM/dd") & "'"
        CmdSet_For_dr()
        If dr.Read Then
            Label10.Text = dr("上午上班").ToString
            Label12.Text = dr("下午下班").ToString
        End If
        conn.Close()

        ' A stored "XXX" and an empty column are both shown as not yet punched.
        If Label10.Text = "XXX" Or Label10.Text = "" Then
            Label10.Text = "未打卡"
        End If

        If Label12.Text = "XXX" Or Label12.Text = "" Then
            Label12.Text = "未打卡"
        End If

        '現在時間，小於12點則為上午上班，大於12點則為下午下班
        If Val(Microsoft.VisualBasic.Left(Label7.Text, 2)) < 12 Then
            Label14.Text = "上午上班"
        Else
            Label14.Text = "下午下班"
        End If

        ' Runs after the leave check, so its button text replaces the leave message.
        If 員工編號 = "" Then
            打卡_bt.Text = "該帳號持有人無需打卡"
            打卡_bt.Enabled = False
        End If

    End Sub


    Private Sub Set_日期格式轉換() '日期格式:YYYY/MM/DD
        DTP = Format(Today, "yyyy/MM/dd")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles 打卡_bt.Click
        Set_日期格式轉換() '日期格式轉換

        '查找資料庫裡面有無當日資料
        ConnOpen()
        SQL1 = "SELECT 員工編號 FROM 人事考勤明細表 WHERE 員工編號 LIKE '" & Replace(員工編號, "'", "''") & "' AND 日期 LIKE '" & DTP & "'"
        CmdSet_For_dr()
        If dr.Read Then
            有無資料判別 = dr("員工編號").ToString
        End If
        conn.Close()

        ' Four branches combine whether a row exists with the mode in Label14. An insert writes
        ' the current time into the chosen column and empty strings into the leave type and the
        ' other time column.
        If 有無資料判別 = "" And Label14.Text = "上午上班" Then
            ConnOpen()
            SQL1 = "INSERT INTO 人事考勤明細表 " _
            & "(員工編號, 日期, 請假類別, 上午上班, 下午下班) " _
            & "SELECT " _
            & "N'" & Replace(員工編號, "'", "''") & "',N'" & DTP & "',N'','" & Format(TimeOfDay, "HH:mm:ss") & "',''" '員工_Load事件處理時取得的資料
            cmd.Connection = conn
            cmd.CommandText = SQL1
            cmd.ExecuteNonQuery() '新增當前系統時間到上午上班
            conn.Close()

        ElseIf 有無資料判別 = "" And Label14.Text = "下午下班" Then
            ConnOpen()
            SQL1 = "INSERT INTO 人事考勤明細表 " _
            & "(員工編號, 日期, 請假類別, 上午上班, 下午下班) " _
            & "SELECT " _
            & "N'" & Replace(員工編號, "'", "''") & "',N'" & DTP & "',N'',''," & "'" & Format(TimeOfDay, "HH:mm:ss") & "'" '員工_Load事件處理時取得的資料
            cmd.Connection = conn
            cmd.CommandText = SQL1
            cmd.ExecuteNonQuery() '新增當前系統時間到下午下班
            conn.Close()

        ElseIf 有無資料判別 <> "" And Label14.Text = "上午上班" Then
            ConnOpen()
            ' Overwrites only the morning column, so a repeated morning punch replaces the earlier
            ' time and leaves the afternoon value as it is.
            SQL1 = "UPDATE 人事考勤明細表 " _
             & "SET  上午上班 = '" & Format(TimeOfDay, "HH:mm:ss") & "' " _
             & "WHERE (員工編號 = '" & Replace(員工編號, "'", "''") & "') AND (日期 LIKE '" & DTP & "')"

            cmd.CommandText = SQL1
            cmd.ExecuteNonQuery() '員工發放時間 <資料庫欄位'
            conn.Close()
        ElseIf 有無資料判別 <> "" And Label14.Text = "下午下班" Then
            ConnOpen()
            ' Overwrites only the afternoon column and leaves the morning value unchanged.
            SQL1 = "UPDATE 人事考勤明細表 " _
             & "SET  下午下班 = '" & Format(TimeOfDay, "HH:mm:ss") & "' " _
             & "WHERE (員工編號 = '" & Replace(員工編號, "'", "''") & "') AND (日期 LIKE '" & DTP & "')"

            cmd.CommandText = SQL1
            cmd.ExecuteNonQuery() '員工發放時間 <資料庫欄位'
            conn.Close()
        End If

        ' Runs after whichever branch was taken, then closes the form.
        MsgBox("打卡完成")
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles 關閉_bt.Click
        Me.Close()
    End Sub

End Class
