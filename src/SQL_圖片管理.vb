''' <summary>
''' Builds SQL text for the shoe-style picture table (鞋型圖片資料庫) and the last picture table (楦頭圖片庫)
''' and their lookup lists, drawing values from 全域變數.PA, 全域變數.gUserName or the text boxes of the
''' picture forms. Each routine calls ConnOpen, stores its statement in the shared SQL1 and then
''' hands it to CmdSet_For_DGV or CmdSet_For_dr. Every interpolated value goes through SQL文字, and
''' every file path goes through 圖片檔案路徑. Picture bytes are never sent from the client; OPENROWSET
''' BULK SINGLE_BLOB has the database server read the file itself.
''' </summary>
Module SQL_圖片管理

    ''' <summary>
    ''' Doubles each single quote so the value stays inside its quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil.
    ''' </summary>
    Private Function SQL文字(ByVal 值 As String) As String
        Return Replace(值, "'", "''")
    End Function

    ''' <summary>
    ''' Returns the combined folder\name path unchanged, but first resolves it to a full path and
    ''' throws unless it still lies under the folder, e.g. folder C:\img with name ..\x.jpg resolves
    ''' to C:\x.jpg and throws ArgumentException.
    ''' </summary>
    Private Function 圖片檔案路徑(ByVal 資料夾 As String, ByVal 檔名 As String) As String
        Dim 路徑 As String = 資料夾 & "\" & 檔名
        ' The appended backslash keeps a sibling such as C:\img2\a.jpg from passing the prefix
        ' test for C:\img.
        Dim 基底 As String = System.IO.Path.GetFullPath(資料夾) & "\"
        If Not System.IO.Path.GetFullPath(路徑).StartsWith(基底, StringComparison.OrdinalIgnoreCase) Then
            Throw New ArgumentException("檔案名稱不在圖片資料夾內。", "檔名")
        End If
        Return 路徑
    End Function

    Friend Sub SQL_鞋型圖片導入資料庫表()
        ConnOpen()
        SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 ORDER BY 客戶簡稱"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_鞋型圖片導入資料庫表1()
        ConnOpen()
        ' An empty PA lists every colour; otherwise PA is matched as a substring.
        If 全域變數.PA = "" Then
            SQL1 = "SELECT 顏色 FROM 顏色清單 ORDER BY 顏色"
        Else
            SQL1 = "SELECT 顏色 FROM 顏色清單 WHERE 顏色 LIKE N'%" & SQL文字(全域變數.PA) & "%' ORDER BY 顏色"
        End If
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_型體控制表5()
        ConnOpen()
        ' LIKE without % matches the whole value, and GROUP BY returns each 型體號碼 once.
        SQL1 = "SELECT 型體號碼 FROM 型體控制表 WHERE (客戶簡稱 LIKE N'" & SQL文字(全域變數.PA) & "') GROUP BY 型體號碼 ORDER BY 型體號碼"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_型體控制表6()
        ConnOpen()
        SQL1 = "SELECT 型體名稱 FROM 型體控制表 WHERE (型體號碼 LIKE N'" & SQL文字(全域變數.PA) & "') GROUP BY 型體名稱 ORDER BY 型體名稱"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_查詢鞋型圖片資料庫()
        ConnOpen()
        ' Matches all five form fields, so it finds a picture already stored under the same
        ' combination.
        SQL1 = "SELECT 圖片編號 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SQL文字(鞋型圖片導入資料庫.客戶_tb.Text) & "' AND 形體號 LIKE N'" & SQL文字(鞋型圖片導入資料庫.形體號碼_tb.Text) & "' AND 
                          形體名 LIKE N'" & SQL文字(鞋型圖片導入資料庫.形體名稱_tb.Text) & "' AND 顏色 LIKE N'" & SQL文字(鞋型圖片導入資料庫.Color_tb.Text) & "' AND 類別 LIKE N'" & SQL文字(鞋型圖片導入資料庫.Category_cb.Text) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增鞋型圖片資料庫()
        ConnOpen()

        ' The path from FTP實體位置 & AA(1) is opened by the SQL Server service, so it must be
        ' reachable from the server; if 圖片檔案路徑 throws, SQL1 is never assigned and no command runs.
        SQL1 = "INSERT INTO 鞋型圖片資料庫 (客戶, 形體號, 形體名, 顏色, 類別, 入圖者, 圖片編號, 圖片) SELECT N'" & SQL文字(鞋型圖片導入資料庫.客戶_tb.Text) & "',
                 N'" & SQL文字(鞋型圖片導入資料庫.形體號碼_tb.Text) & "',N'" & SQL文字(鞋型圖片導入資料庫.形體名稱_tb.Text) & "',
                 N'" & SQL文字(鞋型圖片導入資料庫.Color_tb.Text) & "',N'" & SQL文字(鞋型圖片導入資料庫.Category_cb.Text) & "',N'" & SQL文字(全域變數.gUserName) & "',N'" & SQL文字(鞋型圖片導入資料庫.圖片編號_tb.Text) & "', 
                 BULKCOLUMN FROM OPENROWSET ( BULK '" & SQL文字(圖片檔案路徑(FTP實體位置 & AA(1), 鞋型圖片導入資料庫.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"

        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_查詢最後一筆鞋型圖片資料庫()
        ConnOpen()
        ' Returns at most one row, the largest 圖片編號, and no row when the table is empty.
        SQL1 = "SELECT TOP (1) 圖片編號 FROM 鞋型圖片資料庫 ORDER BY 圖片編號 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_鞋型圖片資料庫表單()
        ConnOpen()
        If 全域變數.PA = "" Then

            SQL1 = "SELECT 客戶, 形體號, 形體名, 顏色, 類別, 入圖者, 圖片編號 FROM 鞋型圖片資料庫 ORDER BY 客戶, 類別, 形體號, 形體名, 顏色"

        Else

            ' PA is searched as a substring in six columns joined by OR, so a match in any one
            ' column returns the row.
            SQL1 = "SELECT 客戶, 形體號, 形體名, 顏色, 類別, 入圖者, 圖片編號 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'%" & SQL文字(全域變數.PA) & "%' OR 形體號 LIKE N'%" & SQL文字(全域變數.PA) & "%' OR 形體名 LIKE N'%" & SQL文字(全域變數.PA) & "%' OR 顏色 LIKE N'%" & SQL文字(全域變數.PA) & "%' OR 類別 LIKE N'%" & SQL文字(全域變數.PA) & "%' OR 入圖者 LIKE N'%" & SQL文字(全域變數.PA) & "%' ORDER BY 客戶, 類別, 形體號, 形體名, 顏色"

        End If
        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL_鞋型圖片資料庫6()
        ConnOpen()
        ' Same statement as the next routine; the two differ only in which command routine
        ' receives it.
        SQL1 = "SELECT 圖片 FROM 鞋型圖片資料庫 WHERE 圖片編號 LIKE N'" & SQL文字(鞋型圖片資料庫.圖片編號_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_鞋型圖片資料庫7()
        ConnOpen()

        SQL1 = "SELECT 圖片 FROM 鞋型圖片資料庫 WHERE 圖片編號 LIKE N'" & SQL文字(鞋型圖片資料庫.圖片編號_tb.Text) & "'"


        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_刪除鞋型圖片資料庫()
        ConnOpen()

        ' Uses = rather than LIKE, so only an exact 圖片編號 is deleted.
        SQL1 = "DELETE FROM 鞋型圖片資料庫 WHERE (圖片編號 = '" & SQL文字(鞋型圖片資料庫.圖片編號_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改鞋型圖片資料庫()
        ConnOpen()

        ' Replaces only the 圖片 bytes of the matching row; the descriptive columns stay as they
        ' are.
        SQL1 = "UPDATE 鞋型圖片資料庫 SET 圖片 = BULKCOLUMN FROM OPENROWSET ( BULK '" & SQL文字(圖片檔案路徑(FTP實體位置 & AA(1), 鞋型圖片資料庫.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE WHERE (圖片編號 = '" & SQL文字(鞋型圖片資料庫.圖片編號_tb.Text) & "')"

        CmdSet_For_dr()

    End Sub
    Friend Sub SQL_楦頭圖片導入資料庫表單()

        ConnOpen()

        ' The LEFT JOIN with these conditions keeps 楦頭編號 values that have no picture row or an
        ' empty 楦頭圖片編號.
        SQL1 = "SELECT 楦頭規格控制表.楦頭編號, 楦頭圖片庫.楦頭圖片編號 FROM 楦頭規格控制表 LEFT OUTER JOIN 楦頭圖片庫 ON 楦頭規格控制表.楦頭編號 = 楦頭圖片庫.楦頭編號 WHERE (楦頭圖片庫.楦頭圖片編號 IS NULL or 楦頭圖片庫.楦頭圖片編號 LIKE N'') ORDER BY 楦頭規格控制表.楦頭編號"

        CmdSet_For_DGV()

    End Sub
    Friend Sub SQL_楦頭圖片導入資料庫查詢()

        ConnOpen()

        ' Unlike the list above, this treats only NULL as missing, so rows with an empty picture
        ' number drop out, and it adds a substring filter on PA.
        SQL1 = "SELECT 楦頭規格控制表.楦頭編號, 楦頭圖片庫.楦頭圖片編號 FROM 楦頭規格控制表 LEFT OUTER JOIN 楦頭圖片庫 ON 楦頭規格控制表.楦頭編號 = 楦頭圖片庫.楦頭編號 WHERE (楦頭圖片庫.楦頭圖片編號 IS NULL) AND (楦頭規格控制表.楦頭編號 LIKE N'%" & SQL文字(全域變數.PA) & "%') ORDER BY   楦頭規格控制表.楦頭編號"

        CmdSet_For_DGV()

    End Sub
    Friend Sub SQL_查詢楦頭圖片庫()

        ConnOpen()

        SQL1 = "SELECT 楦頭編號 FROM 楦頭圖片庫 WHERE 楦頭編號 LIKE N'" & SQL文字(楦頭圖片導入資料庫.楦頭編號_tb.Text) & "'"

        CmdSet_For_dr()

    End Sub
    Friend Sub SQL_最後一筆楦頭圖片編號()
        ConnOpen()
        SQL1 = "SELECT TOP (1) 楦頭圖片編號 FROM 楦頭圖片庫 ORDER BY 楦頭圖片編號 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增楦頭圖片庫()
        ConnOpen()

        ' Reads from the AA(13) folder, not AA(1).
        SQL1 = "INSERT INTO 楦頭圖片庫 (楦頭編號, 楦頭圖片編號, 楦頭圖片) SELECT '" & SQL文字(楦頭圖片導入資料庫.楦頭編號_tb.Text) & "','" & SQL文字(楦頭圖片導入資料庫.楦頭圖片編號_tb.Text) & "', BULKCOLUMN FROM OPENROWSET ( BULK '" & SQL文字(圖片檔案路徑(FTP實體位置 & AA(13), 楦頭圖片導入資料庫.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"

        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改楦頭規格控制表1()
        ConnOpen()

        ' Copies the picture number into 楦頭規格控制表.楦頭圖號碼 for the same 楦頭編號.
        SQL1 = "UPDATE 楦頭規格控制表 SET  楦頭圖號碼 = '" & SQL文字(楦頭圖片導入資料庫.楦頭圖片編號_tb.Text) & "' WHERE (楦頭編號 = '" & SQL文字(楦頭圖片導入資料庫.楦頭編號_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_楦頭圖片資料庫表單()
        ConnOpen()
        SQL1 = "SELECT 楦頭編號, 楦頭圖片編號 FROM 楦頭圖片庫 ORDER BY 楦頭圖片編號"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_讀取楦頭圖片庫()
        ConnOpen()
        SQL1 = "SELECT 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭圖片編號 LIKE N'" & SQL文字(楦頭圖片資料庫.楦頭圖片編號_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_查詢楦頭圖片資料庫()

        ConnOpen()
        SQL1 = "SELECT 楦頭編號, 楦頭圖片編號 FROM 楦頭圖片庫 WHERE (楦頭編號 LIKE N'%" & SQL文字(全域變數.PA) & "%') ORDER BY   楦頭圖片編號"

        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_更改楦頭圖片庫()

        ConnOpen()

        ' Both 楦頭圖片編號 and 楦頭編號 must match for the row to be updated.
        SQL1 = "UPDATE 楦頭圖片庫 SET  楦頭圖片 = BULKCOLUMN FROM OPENROWSET ( BULK '" & SQL文字(圖片檔案路徑(FTP實體位置 & AA(13), 楦頭圖片資料庫.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE WHERE (楦頭圖片編號 = '" & SQL文字(楦頭圖片資料庫.楦頭圖片編號_tb.Text) & "') AND (楦頭編號 = '" & SQL文字(楦頭圖片資料庫.楦頭編號_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_讀取楦頭圖片庫1()
        ConnOpen()
        ' Same query as SQL_讀取楦頭圖片庫, sent to CmdSet_For_DGV instead of CmdSet_For_dr.
        SQL1 = "SELECT 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭圖片編號 LIKE N'" & SQL文字(楦頭圖片資料庫.楦頭圖片編號_tb.Text) & "'"
        CmdSet_For_DGV()
    End Sub

End Module
