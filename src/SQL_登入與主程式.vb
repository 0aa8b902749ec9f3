''' <summary>
''' Each Sub calls ConnOpen, stores one login-related query in the shared SQL1, then calls
''' CmdSet_For_DGV or CmdSet_For_dr to run it; text from LoginForm1 is embedded with single quotes
''' doubled.
''' </summary>
Module SQL_登入與主程式
    ''' <summary>
    ''' FTP資料夾名稱清單
    ''' </summary>
    Friend Sub SQL_資料夾名稱清單()
        ConnOpen()
        ' With no wildcards, NOT LIKE 'NA' drops only the rows whose 指定 equals NA.
        SQL1 = "SELECT " & "資料夾名稱, 指定" & " FROM " & "FTP資料夾管理" & " WHERE (指定 NOT LIKE 'NA') ORDER BY 指定"
        CmdSet_For_DGV()
    End Sub
    ''' <summary>
    ''' 系統認證版本號
    ''' </summary>
    Friend Sub SQL_系統認證版本號()
        ConnOpen()
        SQL1 = "SELECT 系統認證版本號 FROM 版本號管理 "
        CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' FTP資料庫管理
    ''' </summary>
    Friend Sub SQL_FTP資料庫管理()
        ConnOpen()
        ' Doubling quotes turns O'x into O''x, and the N prefix marks the region literal as
        ' Unicode.
        SQL1 = "SELECT " & " FTP地址, FTP帳號, FTP密碼, FTP實體位置 FROM FTP資料庫管理" & " WHERE 地區 LIKE N'" & Replace(LoginForm1.伺服器區域選擇_cb.Text, "'", "''") & "'"
        CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' 讀取使用者權限管理表
    ''' </summary>
    Friend Sub SQL_讀取使用者權限管理表()
        ConnOpen()
        ' 登入權限 has to end with FROM, because the next literal starts at the table name.
        SQL1 = "SELECT " & 登入權限 & " 使用者權限管理表" & " WHERE (帳號 = '" & Replace(LoginForm1.UsernameTextBox.Text, "'", "''") & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_用員工編號分辨()
        ConnOpen()
        SQL1 = "SELECT " & "員工編號" & " FROM 使用者權限管理表" & " WHERE (帳號 = '" & Replace(LoginForm1.UsernameTextBox.Text, "'", "''") & "')"
        CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' 讀取ID卡號 
    ''' </summary>
    Friend Sub SQL_讀取ID卡號()
        ConnOpen()
        ' Here the username box is matched against ID卡號 rather than 帳號.
        SQL1 = "SELECT 帳號, 密碼 FROM 使用者權限管理表" & " WHERE (ID卡號 = '" & Replace(LoginForm1.UsernameTextBox.Text, "'", "''") & "')"
        CmdSet_For_dr()
    End Sub
End Module
