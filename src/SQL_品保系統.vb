' Builds SQL text for the quality-assurance screens: advance-order lists and details, shoe-style
' pictures, open orders, and inspection-report images kept in a separate picture database. Every
' method follows one order: open a connection, assign the shared SQL1 string, then hand off to
' SQL_Module.CmdSet_For_DGV for grid results or CmdSet_For_dr for a reader or a write. Inputs come
' from module-level PA… variables or from textboxes on open forms, so callers must fill those
' before calling. Picture-database methods first copy PA1 into 圖片庫, then build the connection
' string and open ConnOpen_工程圖庫SQL instead of the main connection.
Imports System.Data.SqlClient
Module SQL_品保系統

    ''' <summary>
    ''' Doubling single quotes only makes a value fit inside a '...' literal. In LIKE, % and _ in
    ''' the value still act as wildcards, so "A_1" also matches "AB1".
    ''' </summary>
    ''' <summary>
    ''' Doubling ] lets a value sit inside [...] as an identifier, such as a database name.
    ''' </summary>
    Private Function SqlName(value As String) As String
        ' For example, "Report]DB" becomes "Report]]DB", so "[Report]]DB]" still reads as one
        ' bracketed name.
        Return Replace(value, "]", "]]")
    End Function

    Friend Sub SQL_預告訂單控制表單()

        SQL_Module.ConnOpen()
        ' An empty PA lists every advance order; newest PAO comes first, and within one PAO the
        ' highest 版次 comes first.
        If PA = "" Then
            SQL1 = ("SELECT PAO, SO, 季節, 客戶, BUYER, 工廠, 型體號碼, 型體名稱, 總數量, ETD, ISSUE_DATE, FOB, ConstructionName, PS, 制單人, 制單時間, 版次 FROM 預告訂單控制表 " &
                    "ORDER BY PAO DESC, 版次 DESC")
        Else
            ' The same PA is wrapped as %PA% in every column, so a row is returned when any one
            ' column contains it; PA "AB" matches a customer "XABY" or a style number "AB-12".
            SQL1 = ("SELECT PAO, SO, 季節, 客戶, BUYER, 工廠, 型體號碼, 型體名稱, 總數量, ETD, ISSUE_DATE, FOB, ConstructionName, PS, 制單人, 制單時間, 版次 FROM 預告訂單控制表 " &
                    "WHERE (SO LIKE N'%" & SqlText(PA) & "%') OR (季節 LIKE N'%" & SqlText(PA) & "%') OR (客戶 LIKE N'%" & SqlText(PA) & "%') OR (型體號碼 LIKE N'%" & SqlText(PA) & "%') OR (型體名稱 LIKE N'%" & SqlText(PA) & "%') OR (ISSUE_DATE LIKE N'%" & SqlText(PA) & "%') OR (ETD LIKE N'%" & SqlText(PA) & "%') OR (FOB LIKE N'%" & SqlText(PA) & "%') OR (ConstructionName LIKE N'%" & SqlText(PA) & "%') OR (PS LIKE N'%" & SqlText(PA) & "%') OR (制單人 LIKE N'%" & SqlText(PA) & "%') " &
                    "ORDER BY   PAO DESC, 版次 DESC")
        End If

        SQL_Module.CmdSet_For_DGV()

    End Sub

    Friend Sub SQL_明細1()
        SQL_Module.ConnOpen()
        ' The join on both PAO and 版次 keeps list rows tied to the exact revision on the form.
        ' GROUP BY lists every selected column, so it only drops duplicate rows. 顏色 is returned
        ' twice, as COLOR and as MATERIAL_DESCRIPTION.
        SQL1 = ("SELECT 預告訂單控制表.PAO, 預告訂單控制表.版次, 預告訂單控制表.季節, 預告訂單控制表.客戶, " & vbCrLf &
                "                       預告訂單控制表.型體名稱 AS STYLE_NAME, 預告訂單清單.顏色 AS COLOR, " & vbCrLf &
                "                       預告訂單清單.顏色 AS MATERIAL_DESCRIPTION, 預告訂單控制表.ETD AS XF, " & vbCrLf &
                "                       預告訂單控制表.SO AS [REFERENCE SAMPL], 預告訂單清單.FITTING_COMMENTS AS [FITTING COMMENTS], " & vbCrLf &
                "                       預告訂單清單.MATERAIL_COMMENTS AS [MATERAL COMMENTS], 預告訂單清單.FITTING回簽確認, 預告訂單清單.FITTING回簽日期, " & vbCrLf &
                "                       預告訂單清單.MATERAIL回簽確認 AS MATERAIL回簽確認, 預告訂單清單.MATERAIL回簽日期 AS MATERAIL回簽日期, 預告訂單清單.流水號, 預告訂單控制表.型體號碼" & vbCrLf &
                "                FROM 預告訂單控制表 INNER JOIN" & vbCrLf &
                "                     預告訂單清單 ON 預告訂單控制表.PAO = 預告訂單清單.PAO AND 預告訂單控制表.版次 = 預告訂單清單.版次" & vbCrLf &
                "                WHERE (預告訂單控制表.PAO LIKE '" & SqlText(試穿_訂料授權書.預告訂單單號_tb.Text) & "') AND (預告訂單控制表.版次 LIKE '" & SqlText(試穿_訂料授權書.版次_tb.Text) & "')" & vbCrLf &
                "                GROUP BY 預告訂單控制表.PAO, 預告訂單控制表.版次, 預告訂單控制表.SO, 預告訂單控制表.季節, 預告訂單控制表.客戶, " & vbCrLf &
                "                         預告訂單清單.顏色, 預告訂單控制表.ETD, 預告訂單控制表.型體名稱, 預告訂單清單.FITTING_COMMENTS, " & vbCrLf &
                "                         預告訂單清單.MATERAIL_COMMENTS, 預告訂單清單.FITTING回簽確認, 預告訂單清單.FITTING回簽日期, " & vbCrLf &
                "                         預告訂單清單.MATERAIL回簽確認 , 預告訂單清單.MATERAIL回簽日期, 預告訂單清單.流水號, 預告訂單控制表.型體號碼")

        SQL_Module.CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_明細2()
        SQL_Module.ConnOpen()
        ' 部件 LIKE 'A%' keeps only parts whose code starts with A, so "A01" is listed and "B01" is
        ' not. The PAO/版次 filters use no % and need the full values.
        SQL1 = ("SELECT 預告訂單清單.PAO, 預告訂單部件表.部件, 預告訂單部件表.材料名稱, 預告訂單部件表.材料說明, " & vbCrLf &
                "                       預告訂單部件表.備註, 預告訂單部件表.流水號" & vbCrLf &
                "                FROM 預告訂單清單 INNER JOIN" & vbCrLf &
                "                     預告訂單部件表 ON 預告訂單清單.PAO = 預告訂單部件表.PAO AND " & vbCrLf &
                "                     預告訂單清單.版次 = 預告訂單部件表.版次" & vbCrLf &
                "                WHERE (預告訂單清單.PAO LIKE '" & SqlText(試穿_訂料授權書.預告訂單單號_tb.Text) & "') AND (預告訂單清單.版次 LIKE '" & SqlText(試穿_訂料授權書.版次_tb.Text) & "') AND (預告訂單部件表.部件 LIKE 'A%')" & vbCrLf &
                "                GROUP BY 預告訂單清單.PAO, 預告訂單部件表.部件, 預告訂單部件表.材料名稱, 預告訂單部件表.材料說明, " & vbCrLf &
                "                            預告訂單部件表.備註, 預告訂單部件表.流水號")

        SQL_Module.CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_鞋型圖片資料庫()
        SQL_Module.ConnOpen()
        ' TOP(1) with no ORDER BY returns one picture when several rows match, and no ORDER BY
        ' decides which one.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA) & "' AND 形體號 LIKE N'" & SqlText(PA1) & "'"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_鞋型圖片資料庫1()
        SQL_Module.ConnOpen()
        ' Narrows the picture lookup to customer, style number, style name and color, all from PA
        ' through PA3.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA) & "' AND 形體號 LIKE N'" & SqlText(PA1) & "' AND 形體名 LIKE N'" & SqlText(PA2) & "' AND 顏色 LIKE N'" & SqlText(PA3) & "'"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_鞋型圖片資料庫2()
        SQL_Module.ConnOpen()
        ' Reads customer and style from PA4/PA5 rather than PA/PA1, so a caller can keep a second
        ' customer/style pair without overwriting the first.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA4) & "' AND 形體號 LIKE N'" & SqlText(PA5) & "'"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改預告訂單清單()
        SQL_Module.ConnOpen()
        ' Overwrites all six comment and sign-off columns at once from PA through PA5. The
        ' sign-off dates are sent as N'' string literals, and the row is picked by 流水號 from PA6.
        SQL1 = "UPDATE  預告訂單清單 SET FITTING_COMMENTS = N'" & SqlText(PA) & "',MATERAIL_COMMENTS = N'" & SqlText(PA1) & "'," & vbCrLf &
                                         "                                         FITTING回簽確認 = N'" & SqlText(PA2) & "', FITTING回簽日期 = N'" & SqlText(PA3) & "', " & vbCrLf &
                                         "                                         MATERAIL回簽確認 = N'" & SqlText(PA4) & "', MATERAIL回簽日期 = N'" & SqlText(PA5) & "' WHERE (流水號 LIKE N'" & SqlText(PA6) & "')"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_鞋型圖片資料庫3()
        SQL_Module.ConnOpen()
        ' Same statement as SQL_鞋型圖片資料庫1.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA) & "' AND 形體號 LIKE N'" & SqlText(PA1) & "' AND 形體名 LIKE N'" & SqlText(PA2) & "' AND 顏色 LIKE N'" & SqlText(PA3) & "'"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_鞋型圖片資料庫4()
        SQL_Module.ConnOpen()
        ' Same statement as SQL_鞋型圖片資料庫2.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA4) & "' AND 形體號 LIKE N'" & SqlText(PA5) & "'"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_資料庫選擇()
        SQL_Module.ConnOpen()
        ' Picks the first 圖片資料庫 by name order among rows whose 是否可用 is 0; no row comes back when
        ' none has 0.
        SQL1 = "SELECT  TOP (1) 圖片資料庫  FROM  圖片資料庫管理  WHERE  (是否可用 = 0)  ORDER BY  圖片資料庫"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_訂單控制表單()
        SQL_Module.ConnOpen()
        ' Lists open orders still waiting for a report. CXL must be 0 or NULL, and ordered minus
        ' shipped must be nonzero, so 500 ordered with 500 shipped drops out. 驗貨報告圖片 LIKE ''
        ' matches only an empty string, so NULL rows also drop out. The LEFT JOIN keeps orders
        ' with no METOO選擇按鈕 row, leaving 選擇 NULL.
        SQL1 = ("SELECT      訂單控制表.訂單流水號, 訂單控制表.年份季度, 訂單控制表.客戶訂單號, " & vbCrLf &
                "                            訂單控制表.GOODBOX AS 型體名稱, 訂單控制表.型體號碼, 訂單控制表.APMA確認 AS 顏色, " & vbCrLf &
                "                            訂單控制表.訂單數量, 訂單控制表.CFMSPEC AS 訂單屬性, 訂單控制表.工廠回復交期 AS 工廠交期, " & vbCrLf &
                "                            METOO選擇按鈕.選擇, 訂單控制表.資料流水號" & vbCrLf &
                "                FROM        訂單控制表 LEFT OUTER JOIN" & vbCrLf &
                "                            METOO選擇按鈕 ON 訂單控制表.訂單流水號 = METOO選擇按鈕.對應" & vbCrLf &
                "                WHERE      (訂單控制表.CXL = 0 OR" & vbCrLf &
                "                            訂單控制表.CXL IS NULL) AND (訂單控制表.訂單數量 - 訂單控制表.出貨數量 <> 0) AND (訂單控制表.驗貨報告圖片 LIKE '')" & vbCrLf &
                "                ORDER BY   訂單控制表.訂單流水號, 訂單控制表.客戶訂單號, 型體名稱")
        SQL_Module.CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_訂單控制表查詢()
        SQL_Module.ConnOpen()
        ' Uses the same fixed filters as SQL_訂單控制表單. The PA search terms sit in their own
        ' parentheses, so a keyword match cannot bring back cancelled, fully shipped or
        ' already-reported orders.
        SQL1 = ("SELECT      訂單控制表.訂單流水號, 訂單控制表.年份季度, 訂單控制表.客戶訂單號, " & vbCrLf &
                "                            訂單控制表.GOODBOX AS 型體名稱, 訂單控制表.型體號碼, 訂單控制表.APMA確認 AS 顏色, " & vbCrLf &
                "                            訂單控制表.訂單數量, 訂單控制表.CFMSPEC AS 訂單屬性, 訂單控制表.工廠回復交期 AS 工廠交期, " & vbCrLf &
                "                            METOO選擇按鈕.選擇, 訂單控制表.資料流水號" & vbCrLf &
                "                FROM        訂單控制表 LEFT OUTER JOIN" & vbCrLf &
                "                            METOO選擇按鈕 ON 訂單控制表.訂單流水號 = METOO選擇按鈕.對應" & vbCrLf &
                "                WHERE      (訂單控制表.CXL = 0 OR" & vbCrLf &
                "                            訂單控制表.CXL IS NULL) AND (訂單控制表.訂單數量 - 訂單控制表.出貨數量 <> 0) AND " & vbCrLf &
                "                           (訂單控制表.驗貨報告圖片 LIKE '') AND (訂單流水號 LIKE '%" & SqlText(PA) & "%' OR 訂單控制表.年份季度 LIKE '%" & SqlText(PA) & "%' OR " & vbCrLf &
                "                            訂單控制表.客戶訂單號 LIKE '%" & SqlText(PA) & "%' OR 訂單控制表.型體號碼 LIKE '%" & SqlText(PA) & "%' OR 訂單控制表.生產工廠 LIKE '%" & SqlText(PA) & "%' OR " & vbCrLf &
                "                           訂單控制表.GOODBOX LIKE '%" & SqlText(PA) & "%' OR 訂單控制表.APMA確認 LIKE '%" & SqlText(PA) & "%')" & vbCrLf &
                "                ORDER BY   訂單控制表.訂單流水號, 訂單控制表.客戶訂單號, 型體名稱")
        SQL_Module.CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_驗貨報告圖庫()
        圖片庫 = PA1
        SQL_連線字串_圖片資料庫()
        SQL_Module.ConnOpen_工程圖庫SQL()
        ' Checks whether a report already exists for the customer order and style name typed on
        ' the import form; no % is added, so the full values must match.
        SQL1 = "SELECT 客戶訂單號 FROM 驗貨報告圖庫 WHERE 客戶訂單號 LIKE '" & SqlText(驗貨報告圖片導入資料庫.客戶訂單號_tb.Text) & "' AND 型體名稱 LIKE '" & SqlText(驗貨報告圖片導入資料庫.型體名稱_tb.Text) & "'"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_驗貨報告最後一筆編碼()
        圖片庫 = PA1
        SQL_連線字串_圖片資料庫()
        SQL_Module.ConnOpen_工程圖庫SQL()
        ' TOP (1) with DESC returns the highest existing 驗貨報告編號, or no row on an empty table.
        SQL1 = "SELECT TOP (1) 驗貨報告編號 FROM 驗貨報告圖庫 ORDER BY 驗貨報告編號 DESC"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增驗貨報告圖庫()
        圖片庫 = PA1
        SQL_連線字串_圖片資料庫()
        SQL_Module.ConnOpen_工程圖庫SQL()
        ' INSERT…SELECT over OPENROWSET BULK with SINGLE_BLOB reads the whole file as one
        ' BULKCOLUMN value. SQL Server opens the path itself, so the file must be reachable from
        ' the server. GetFileName keeps only the file name, so "C:\tmp\r.jpg" becomes "r.jpg"
        ' under FTP實體位置 & AA(13).
        SQL1 = "INSERT INTO 驗貨報告圖庫 (客戶訂單號, 型體名稱, 驗貨報告編號, 操作人, 驗貨報告) SELECT '" & SqlText(驗貨報告圖片導入資料庫.客戶訂單號_tb.Text) & "'," & vbCrLf &
                                          "                                          '" & SqlText(驗貨報告圖片導入資料庫.型體名稱_tb.Text) & "','" & SqlText(驗貨報告圖片導入資料庫.TextBox3.Text) & "','" & SqlText(gUserName) & "', " & vbCrLf &
                "                BULKCOLUMN FROM OPENROWSET ( BULK '" & SqlText(FTP實體位置 & AA(13) & "\" & System.IO.Path.GetFileName(驗貨報告圖片導入資料庫.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改訂單控制表2()
        圖片庫 = PA1
        SQL_連線字串_圖片資料庫()
        SQL_Module.ConnOpen_工程圖庫SQL()
        ' Stamps the order with the inspection time, report number and picture database name. It
        ' runs over the picture-library connection opened just above and matches on exact 客戶訂單號
        ' and GOODBOX.
        SQL1 = "UPDATE 訂單控制表 SET 驗貨時間 = '" & SqlText(DTP) & "', 驗貨報告圖片 = '" & SqlText(驗貨報告圖片導入資料庫.TextBox3.Text) & "', 驗報圖庫 = '" & SqlText(圖片庫) & "' " & vbCrLf &
                "                WHERE (客戶訂單號 = '" & SqlText(驗貨報告圖片導入資料庫.客戶訂單號_tb.Text) & "' AND GOODBOX = '" & SqlText(驗貨報告圖片導入資料庫.型體名稱_tb.Text) & "')"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_最後一筆驗貨報告編號()
        圖片庫 = PA1
        SQL_連線字串_圖片資料庫()
        SQL_Module.ConnOpen_工程圖庫SQL()
        ' Same query as SQL_驗貨報告最後一筆編碼.
        SQL1 = "SELECT TOP (1) 驗貨報告編號 FROM 驗貨報告圖庫 ORDER BY 驗貨報告編號 DESC"
        SQL_Module.CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改訂單控制表3()
        SQL_Module.ConnOpen()
        ' Unlike SQL_修改訂單控制表2, this uses the main connection and picks the row by 資料流水號 from PA.
        ' It does not set 圖片庫, so it writes whatever value an earlier call left there.
        SQL1 = "UPDATE 訂單控制表 SET 驗貨時間 = '" & SqlText(DTP) & "', 驗貨報告圖片 = '" & SqlText(驗貨報告圖片導入資料庫.TextBox3.Text) & "', 驗報圖庫 = '" & SqlText(圖片庫) & "' " & vbCrLf &
                "                WHERE (資料流水號 = '" & SqlText(PA) & "')"
        SQL_Module.CmdSet_For_dr()
    End Sub

    Friend Sub SQL_驗貨報告圖庫表單()
        SQL_Module.ConnOpen()
        ' PA20 supplies the picture database name for three-part [db].dbo names, so one
        ' main-connection query can join reports to 訂單控制表. The IS NOT NULL filter keeps only
        ' reports whose 客戶訂單號 matched an order. GROUP BY merges duplicates when several order rows
        ' share that number.
        SQL1 = "SELECT    訂單控制表.訂單流水號, 訂單控制表.年份季度, [" & SqlName(PA20) &
        "].dbo.驗貨報告圖庫.客戶訂單號, [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.型體名稱, 訂單控制表.APMA確認 AS 顏色,  " & vbCrLf &
                          "                          [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.驗貨報告編號" & vbCrLf &
                "                FROM      [" & SqlName(PA20) & "].dbo.驗貨報告圖庫 LEFT OUTER JOIN 訂單控制表 ON [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.客戶訂單號 = 訂單控制表.客戶訂單號" & vbCrLf &
                "                WHERE    (訂單控制表.訂單流水號 IS NOT NULL)" & vbCrLf &
                "                GROUP BY  訂單控制表.訂單流水號, 訂單控制表.年份季度, [" & SqlName(PA20) &
        "].dbo.驗貨報告圖庫.客戶訂單號, [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.型體名稱, 訂單控制表.APMA確認,  " & vbCrLf &
                          "                          [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.驗貨報告編號"
        SQL_Module.CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_驗貨報告圖庫3()
        圖片庫 = PA1
        SQL_連線字串_圖片資料庫()
        SQL_Module.ConnOpen_工程圖庫SQL()
        ' Same statement as SQL_驗貨報告圖庫1, but read through a data reader.
        SQL1 = "SELECT 驗貨報告 FROM 驗貨報告圖庫 WHERE 驗貨報告編號 LIKE '" & SqlText(驗貨報告資料庫.驗貨報告編號_tb.Text) & "'"
        SQL_Module.CmdSet_For_dr()
    End Sub
    Friend Sub SQL_驗貨報告圖庫查詢()
        SQL_Module.ConnOpen()
        ' There is no IS NOT NULL filter here, so a report with no matching order can still appear
        ' through a 客戶訂單號 or 型體名稱 match, with NULL order columns.
        SQL1 = "SELECT    訂單控制表.訂單流水號, 訂單控制表.年份季度, [" & SqlName(PA20) &
        "].dbo.驗貨報告圖庫.客戶訂單號, [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.型體名稱, 訂單控制表.APMA確認 AS 顏色,  " & vbCrLf &
                          "                          [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.驗貨報告編號 " & vbCrLf &
                "                FROM      [" & SqlName(PA20) & "].dbo.驗貨報告圖庫 LEFT OUTER JOIN 訂單控制表 ON [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.客戶訂單號 = 訂單控制表.客戶訂單號 " & vbCrLf &
                "                WHERE     訂單控制表.訂單流水號 LIKE '%" & SqlText(PA) & "%' OR 訂單控制表.年份季度 LIKE '%" & SqlText(PA) & "%' OR [" & SqlName(PA20) &
        "].dbo.驗貨報告圖庫.客戶訂單號 LIKE '%" & SqlText(PA) & "%' OR " & vbCrLf &
                         "                          [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.型體名稱 LIKE '%" & SqlText(PA) & "%'" & vbCrLf &
                "                GROUP BY  訂單控制表.訂單流水號, 訂單控制表.年份季度, [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.客戶訂單號, [" & SqlName(PA20) &
        "].dbo.驗貨報告圖庫.型體名稱, 訂單控制表.APMA確認, " & vbCrLf &
                          "                          [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.驗貨報告編號 " & vbCrLf &
                "                ORDER BY  [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.客戶訂單號, [" & SqlName(PA20) & "].dbo.驗貨報告圖庫.型體名稱"
        SQL_Module.CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_驗貨報告圖庫1()
        圖片庫 = PA1
        SQL_連線字串_圖片資料庫()
        SQL_Module.ConnOpen_工程圖庫SQL()
        ' Same statement as SQL_驗貨報告圖庫3, but loaded into a grid.
        SQL1 = "SELECT 驗貨報告 FROM 驗貨報告圖庫 WHERE 驗貨報告編號 LIKE '" & SqlText(驗貨報告資料庫.驗貨報告編號_tb.Text) & "'"
        SQL_Module.CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_修改驗貨報告圖庫()
        圖片庫 = PA1
        SQL_連線字串_圖片資料庫()
        SQL_Module.ConnOpen_工程圖庫SQL()
        ' UPDATE…FROM over the one-row OPENROWSET result replaces the stored image of the report
        ' whose number equals the textbox. If no number matches, nothing changes.
        SQL1 = "UPDATE 驗貨報告圖庫 SET  驗貨報告 = BULKCOLUMN FROM OPENROWSET ( BULK '" & SqlText(FTP實體位置 & AA(13) & "\" & System.IO.Path.GetFileName(驗貨報告資料庫.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE WHERE (驗貨報告編號 = '" & SqlText(驗貨報告資料庫.驗貨報告編號_tb.Text) & "')"
        SQL_Module.CmdSet_For_dr()
    End Sub
    Friend Sub SQL_驗貨報告大圖()
        ' Does not assign 圖片庫 first, so the connection is built with whatever value an earlier
        ' picture-database call left in it.
        SQL_連線字串_圖片資料庫()
        SQL_Module.ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT TOP(1) 驗貨報告 FROM 驗貨報告圖庫 WHERE 驗貨報告編號 LIKE '" & SqlText(驗貨報告) & "'"
        SQL_Module.CmdSet_For_dr()
    End Sub

End Module
