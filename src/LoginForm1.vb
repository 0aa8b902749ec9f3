''' <summary>
''' Login screen that checks the entered account against the database and, on success, opens the
''' main window JALRORIA. OK_Click runs its steps in a fixed order: ID-card lookup, version check,
''' permission row, employee number, FTP settings, folder names and picture database. Each step uses
''' SQL_Module's shared conn and dr and closes conn when done. The globals it fills, such as
''' gUserName, CC, AA, the FTP fields and 圖片庫, are left for other screens, and the first failing
''' check shows a message and leaves the form open.
''' </summary>
Public Class LoginForm1
    ''' <summary>
    ''' Only the saved 伺服器區域 is offered here, and OK_Click takes the server address from the 伺服器IP
    ''' setting rather than from this box.
    ''' </summary>
    Private Sub LoginForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        伺服器區域選擇_cb.Items.Clear()
        伺服器區域選擇_cb.Items.Add(My.Settings.伺服器區域)
        伺服器區域選擇_cb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Login: connects to the server of the chosen region, checks the version, account and password (or ID card number),
    ''' loads the permissions, employee number, FTP and picture-database settings, then opens the main window.
    ''' </summary>
    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        登入人IP = My.Settings.伺服器IP
        If Not ConnectTest(登入人IP) Then
            MsgBox("無法連線至伺服器 " & 登入人IP)
            Exit Sub
        End If
        SQL_連線字串_正式()
        g_conn_type = "正式"
        Try
            Dim 密碼 As String = PasswordTextBox.Text
            ' When the ID-card query returns a row, its 帳號 replaces the typed username and its 密碼
            ' becomes the password to compare. With no row, the typed text stays as it is.
            If UsernameTextBox.Text <> "" Then
                SQL_讀取ID卡號()
                If dr.Read Then
                    UsernameTextBox.Text = dr("帳號").ToString
                    密碼 = dr("密碼").ToString
                End If
                conn.Close()
            End If

            SQL_系統認證版本號()
            Dim 資料庫版本 As String = If(dr.Read, dr("系統認證版本號").ToString, "")
            conn.Close()
            If 資料庫版本 <> 版本 Then
                MsgBox("系統版本 " & 版本 & " 與資料庫認證版本 " & 資料庫版本 & " 不符，請更新程式")
                Exit Sub
            End If

            SQL_讀取使用者權限管理表()
            If Not dr.Read Then
                conn.Close()
                MsgBox("查無此帳號")
                Exit Sub
            End If
            ' 密碼 is either the typed password or, after an ID-card match, the stored one.
            If dr("密碼").ToString <> 密碼 Then
                conn.Close()
                MsgBox("密碼錯誤")
                Exit Sub
            End If
            gUserName = dr("姓名").ToString
            登入人部門 = dr("部門").ToString
            ' Reads the columns CC00 to CC95, so for i = 7 the column is "CC07"; a NULL counts as
            ' False. CC must hold indexes 0 to 95.
            For i = 0 To 95
                CC(i) = dr("CC" & Format(i, "00")) IsNot DBNull.Value AndAlso CBool(dr("CC" & Format(i, "00")))
            Next
            conn.Close()

            SQL_用員工編號分辨()
            員工編號 = If(dr.Read, dr("員工編號").ToString, "")
            conn.Close()

            SQL_FTP資料庫管理()
            If dr.Read Then
                Target = dr("FTP地址").ToString
                FTP帳號 = dr("FTP帳號").ToString
                FTP密碼 = dr("FTP密碼").ToString
                FTP實體位置 = dr("FTP實體位置").ToString
            End If
            conn.Close()

            SQL_資料夾名稱清單()
            Dim 資料夾 As New DataSet
            da.Fill(資料夾)
            conn.Close()
            Dim 筆數 As Integer = 資料夾.Tables(0).Rows.Count
            ' AA only grows, and Preserve keeps earlier entries. With 10 slots and 15 folder rows
            ' it becomes AA(0 To 14); slots past the row count keep their old values.
            If 筆數 > AA.Length Then ReDim Preserve AA(筆數 - 1)
            For i = 0 To 筆數 - 1
                AA(i) = 資料夾.Tables(0).Rows(i)("資料夾名稱").ToString
            Next

            SQL_品保系統.SQL_資料庫選擇()
            圖片庫 = If(dr.Read, dr("圖片資料庫").ToString, "")
            conn.Close()
            SQL密碼 = New SqlClient.SqlConnectionStringBuilder(SQL_Module.ConString).Password
        Catch ex As Exception
            ' Any failure closes conn, shows the message and keeps the login form open, so the
            ' main window never opens on a partial load.
            conn.Close()
            MsgBox(ex.Message)
            Exit Sub
        End Try

        Hide()
        JALRORIA.Show()
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Close()
    End Sub
End Class
