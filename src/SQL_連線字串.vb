''' <summary>
''' Builds SQL Server connection strings from the server address in 登入人IP and stores them in
''' SQL_Module. The test and production variants both write ConString, so whichever runs last wins,
''' while the image variant writes ConString2.
''' </summary>
Module SQL_連線字串


    Friend Sub SQL_連線字串_測試()
        SQL_Module.ConString = "Data Source=" & 登入人IP & ";Initial Catalog=BRINOMEX-MES-SYS;" &
       "Persist Security Info=True;User ID=<SQL_USER>;Password=<SQL_PASSWORD_TEST>;" &
       "Max pool size = 200;Connection Timeout=0"
    End Sub

    Friend Sub SQL_連線字串_正式()
        SQL_Module.ConString = "Data Source=" & 登入人IP & ";Initial Catalog=BRINOMEX-MES-SYS;" &
       "Persist Security Info=True;User ID=<SQL_USER>;Password=<SQL_PASSWORD>;" &
       "Max pool size = 200;Connection Timeout=0"
    End Sub
    Friend Sub SQL_連線字串_圖片資料庫()
        ' Unlike the other two, the database name and password here come from 圖片庫 and SQL密碼.
        SQL_Module.ConString2 = "Data Source=" & 登入人IP & ";Initial Catalog=" & 圖片庫 & ";" &
       "Persist Security Info=True;User ID=<SQL_USER>;Password=" & SQL密碼 & ";" &
       "Max pool size = 200;Connection Timeout=0"
    End Sub

End Module
