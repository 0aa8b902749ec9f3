''' <summary>
''' Builds and runs the SQL statements behind the cost-management, profit-detail, sample-quote and
''' historical-price forms, one statement per Sub. Each Sub follows the same three steps: ConnOpen,
''' assign the statement text to SQL1, then call CmdSet_For_DGV or CmdSet_For_dr. Neither call takes
''' arguments, so each Sub depends on SQL1 holding its own statement at the moment of that call.
''' Inputs come either from controls on the named forms or from shared values such as PA to PA24,
''' WW, DTP1 and DTP2, so a caller has to fill the exact slots a Sub reads before calling it. Every
''' such value passes through SqlText before being placed in a quoted literal, except 條件變更, which is
''' inserted as raw clause text.
''' </summary>
Module SQL_成本管理系統
    '單引號轉義
    '刷新訂單資料
    Sub SQL_成本資料庫管理表單()
        ConnOpen()
        ' Only orders with a row in 訂單價格利潤表暫存檔 appear, because of the INNER JOIN, so this list
        ' shows whatever the 暫存檔 currently holds; SQL_刪除訂單價格利潤表暫存檔 empties it and the 新增暫存檔 Subs
        ' refill it. Although 明細表 is LEFT joined, the 年份 LIKE test is not true for a NULL 年份, so
        ' orders with no detail row drop out as well. Any nonzero CXL excludes the order. The six
        ' columns 客戶付款 through 實際收款 all repeat Price under new headings, so each starts equal to
        ' Price in the result.
        SQL1 = "SELECT     訂單控制表.BUYER, 訂單控制表.年份季度, 訂單控制表.訂單流水號, 訂單控制表.客戶訂單號, 訂單控制表.型體號碼, 訂單控制表.GOODBOX AS 型體名稱, 
                           訂單控制表.APMA確認 AS 顏色, 訂單控制表.TVW AS 楦型, 訂單控制表.訂單數量, 訂單控制表.客戶交期 AS 交期開始, 訂單控制表.客戶交期1 AS 交期結束, 訂單控制表.單價, 
                           訂單控制表.總金額 AS 銷售金額, 訂單控制表.備註, 訂單控制表.生產工廠, 訂單控制表.資料流水號, 訂單價格利潤明細表.Quantity, 訂單價格利潤明細表.Currency, 
                           訂單價格利潤明細表.Exchange, 訂單價格利潤明細表.Price, 訂單價格利潤明細表.Discount_price AS [Discount price], 
                           訂單價格利潤明細表.Commercial_invoice AS [Commercial invoice], 訂單價格利潤明細表.Overage_invoice AS [Overage invoice], 
                           訂單價格利潤明細表.Selling_price AS [Selling price], 訂單價格利潤明細表.HTS_code AS [HTS code], 訂單價格利潤明細表.Remark1, 
                           訂單價格利潤明細表.Fty_price AS [Fty price], 訂單價格利潤明細表.Mold_cost AS [Mold cost], 訂單價格利潤明細表.Collected_mold_cost AS [Collected mold cost], 
                           訂單價格利潤明細表.Amortization_qty AS [Amortization qty], 訂單價格利潤明細表.Profit, 訂單價格利潤明細表.Commission, 訂單價格利潤明細表.Remark2, 
                           訂單價格利潤明細表.Price AS 客戶付款, 訂單價格利潤明細表.Price AS 未收款項, 訂單價格利潤明細表.Price AS 預收款項, 訂單價格利潤明細表.Price AS 成本金額, 
                           訂單價格利潤明細表.Price AS 利潤, 訂單價格利潤明細表.Price AS 實際收款, 訂單價格利潤明細表.年份, 訂單價格利潤表暫存檔.利潤表流水號, 訂單價格利潤明細表.審核
                FROM       訂單控制表 INNER JOIN 訂單價格利潤表暫存檔 ON 訂單控制表.資料流水號 = 訂單價格利潤表暫存檔.資料流水號 LEFT OUTER JOIN
                           訂單價格利潤明細表 ON 訂單控制表.資料流水號 = 訂單價格利潤明細表.資料流水號
                WHERE (訂單價格利潤明細表.年份 LIKE '" & SqlText(成本資料庫管理.年份_cb.Text) & "') AND (訂單控制表.CXL IS NULL OR 訂單控制表.CXL = 0) AND (訂單控制表.訂單流水號 IS NULL) 
                ORDER BY   訂單控制表.訂單流水號 DESC"
        CmdSet_For_DGV()
    End Sub
    '利潤表流水號
    Sub SQL_訂單價格利潤明細表()
        ConnOpen()
        ' With no wildcard in the pattern, LIKE compares against the whole value, so this returns
        ' the detail rows of one profit-sheet number, the same key SQL_刪除訂單價格利潤明細表 deletes by.
        SQL1 = "SELECT 資料流水號, 訂單流水號, 客戶流水號, 年份, 利潤表流水號 FROM 訂單價格利潤明細表 WHERE (利潤表流水號 LIKE '" & SqlText(成本資料庫管理.利潤表流水號_tb.Text) & "')"
        CmdSet_For_DGV()
    End Sub

    '訂單價格利潤表明細表 '天盾訂單號
    Sub SQL_訂單價格利潤明細表1()
        ConnOpen()
        ' Matches the detail column 天盾訂單號 against the order-number box; detail rows with no
        ' matching 訂單控制表 row still come back with NULL style, colour and last, and SQL Server
        ' sorts those NULLs first in ascending order.
        SQL1 = "SELECT 訂單價格利潤明細表.資料流水號, 訂單價格利潤明細表.天盾訂單號, 訂單價格利潤明細表.客戶流水號, 訂單價格利潤明細表.年份, 訂單價格利潤明細表.利潤表流水號, 訂單控制表.形體號, 訂單控制表.顏色, 訂單控制表.楦型 FROM 訂單價格利潤明細表 LEFT OUTER JOIN 訂單控制表 ON 訂單價格利潤明細表.資料流水號 = 訂單控制表.資料流水號 WHERE (訂單價格利潤明細表.天盾訂單號 LIKE '" & SqlText(成本資料庫管理.訂單流水號_tb.Text) & "') ORDER BY 訂單控制表.形體號, 訂單控制表.顏色, 訂單控制表.楦型"
        CmdSet_For_DGV()
    End Sub

    '訂單控制表 '天盾訂單號
    Sub SQL_訂單控制表單1()
        ConnOpen()
        ' Same columns and sort keys as SQL_訂單控制表, but keyed on the order number rather than on
        ' 資料流水號.
        SQL1 = "SELECT 訂單流水號, 年份季度, 客戶訂單號, 形體號, 顏色, 楦型 FROM 訂單控制表 WHERE (訂單流水號 LIKE '" & SqlText(成本資料庫管理.訂單流水號_tb.Text) & "') ORDER BY   形體號, 顏色, 楦型"
        CmdSet_For_DGV()
    End Sub

    '訂單明細表 '天盾訂單號
    Sub SQL_訂單明細表()
        ConnOpen()
        ' Reads the same order-number box as the two queries above, but 訂單明細表 is keyed by 天盾流水號
        ' and sorted by ProductName, Color, DM.
        SQL1 = "SELECT 天盾流水號, 客戶訂單號, ItemNumber, ProductName, ProductDescription, Color, DM FROM 訂單明細表 WHERE (天盾流水號 LIKE '" & SqlText(成本資料庫管理.訂單流水號_tb.Text) & "') ORDER BY   ProductName, Color, DM"
        CmdSet_For_DGV()
    End Sub

    '訂單控制表 '資料流水號
    Sub SQL_訂單控制表()
        ConnOpen()
        SQL1 = "SELECT 訂單流水號, 年份季度, 客戶訂單號, 形體號, 顏色, 楦型 FROM 訂單控制表 WHERE (資料流水號 LIKE '" & SqlText(成本資料庫管理.資料流水號_tb.Text) & "') ORDER BY   形體號, 顏色, 楦型"
        CmdSet_For_DGV()
    End Sub

    '刪除訂單價格利潤明細表
    Sub SQL_刪除訂單價格利潤明細表()
        ConnOpen()
        ' Removes every detail row sharing the profit-sheet number in the box; here = is used,
        ' whereas SQL_刪除拆分資料1 matches the same key with LIKE, where % and _ act as wildcards.
        SQL1 = "DELETE FROM 訂單價格利潤明細表 WHERE (利潤表流水號 = '" & SqlText(成本資料庫管理.利潤表流水號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '刪除訂單價格利潤表暫存檔
    Sub SQL_刪除訂單價格利潤表暫存檔()
        ConnOpen()
        ' No WHERE clause, so every row of 訂單價格利潤表暫存檔 is removed, which also empties the list
        ' built by SQL_成本資料庫管理表單 until rows are inserted again.
        SQL1 = "DELETE FROM 訂單價格利潤表暫存檔"
        CmdSet_For_dr()
    End Sub

    '查詢最後一筆訂單價格利潤明細表
    Sub SQL_最後一筆筆訂單價格利潤明細表()
        ConnOpen()
        ' Returns at most one row, the greatest 利潤表流水號 under the column's sort order; on an empty
        ' table no row comes back.
        SQL1 = "SELECT TOP (1) 利潤表流水號 FROM 訂單價格利潤明細表 ORDER BY 利潤表流水號 DESC"
        CmdSet_For_dr()
    End Sub

    '新增訂單價格利潤表暫存檔
    Sub SQL_新增訂單價格利潤表暫存檔()
        ConnOpen()
        ' Column order 資料流水號, 利潤表流水號, 訂單流水號 pairs with PA4, WW, PA5; the 1 variant reads PA6 and
        ' PA7, the 2 variant reads the detail form's boxes, and all three take WW as the
        ' profit-sheet number.
        SQL1 = "INSERT INTO 訂單價格利潤表暫存檔 (資料流水號, 利潤表流水號, 訂單流水號) VALUES ('" & SqlText(PA4) & "','" & SqlText(WW) & "', '" & SqlText(PA5) & "')"
        CmdSet_For_dr()
    End Sub

    '新增訂單價格利潤表暫存檔
    Sub SQL_新增訂單價格利潤表暫存檔1()
        ConnOpen()
        SQL1 = "INSERT INTO 訂單價格利潤表暫存檔 (資料流水號, 利潤表流水號, 訂單流水號) VALUES ('" & SqlText(PA6) & "','" & SqlText(WW) & "', '" & SqlText(PA7) & "')"
        CmdSet_For_dr()
    End Sub

    '訂單價格利潤明細表'顯示未建檔清單
    Sub SQL_未建檔清單()
        ConnOpen()
        ' FULL OUTER JOIN plus the 明細表.資料流水號 IS NULL test keeps control rows that have no detail
        ' row; detail-only rows fall out because their NULL CFMSPEC fails the LIKE. GROUP BY
        ' collapses the result to one row per order number, so an order with three such 資料流水號 rows
        ' appears once.
        SQL1 = "SELECT          訂單控制表.訂單流水號
                FROM            訂單控制表 FULL OUTER JOIN 訂單價格利潤明細表 ON 訂單控制表.資料流水號 = 訂單價格利潤明細表.資料流水號
                WHERE          (訂單控制表.CXL IS NULL OR 訂單控制表.CXL = 0) AND (訂單控制表.CFMSPEC LIKE '" & SqlText(訂單價格利潤明細表.訂單屬性_cb.Text) & "') AND 
                               (訂單價格利潤明細表.資料流水號 IS NULL) AND (訂單控制表.CFMSPEC LIKE '" & SqlText(訂單價格利潤明細表.訂單屬性_cb.Text) & "')
                GROUP BY        訂單控制表.訂單流水號
                ORDER BY        訂單控制表.訂單流水號 DESC"
        CmdSet_For_DGV()
    End Sub

    '查詢最後一筆利潤表流水號
    Sub SQL_最後一筆利潤表流水號()
        ConnOpen()
        ' Same maximum lookup as SQL_最後一筆筆訂單價格利潤明細表 but over the 暫存檔; the 暫存檔 inserts take their
        ' 利潤表流水號 from WW, not from this result.
        SQL1 = "Select Top(1) 利潤表流水號 FROM 訂單價格利潤表暫存檔 ORDER BY 利潤表流水號 DESC"
        CmdSet_For_dr()
    End Sub

    '新增訂單價格利潤表暫存檔
    Sub SQL_新增訂單價格利潤表暫存檔2()
        ConnOpen()
        SQL1 = "INSERT INTO 訂單價格利潤表暫存檔 (資料流水號, 利潤表流水號, 訂單流水號) VALUES ('" & SqlText(訂單價格利潤明細表.資料流水號_tb.Text) & "','" & SqlText(WW) & "', '" & SqlText(訂單價格利潤明細表.訂單流水號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '訂單價格利潤明細表 顯示最後一筆利潤表流水號 
    Sub SQL_最後一筆利潤表流水號1()
        ConnOpen()
        SQL1 = "SELECT TOP (1) 利潤表流水號 FROM 訂單價格利潤明細表 ORDER BY 利潤表流水號 DESC"
        CmdSet_For_dr()
    End Sub

    '新增訂單價格利潤明細表
    Sub SQL_新增訂單價格利潤明細表()
        ConnOpen()
        ' Creates a blank detail row: numeric fields are seeded with N'0' and HTS_code, Remark1
        ' and Remark2 with N''; only the keys, 年份, 類型 (from 訂單屬性_cb) and Currency carry form
        ' values. Values are positional, so adding a column means adding its value at the same
        ' position in VALUES.
        SQL1 = "INSERT INTO 訂單價格利潤明細表 (資料流水號, 訂單流水號, 客戶訂單號, 利潤表流水號, 年份, Quantity, Exchange, 審核, 類型, Price, 
                            Discount_price, Commercial_invoice, Overage_invoice, Selling_price, HTS_code, Remark1, Fty_price, Mold_cost, 
                            Collected_mold_cost, Amortization_qty, Profit, Commission, Remark2, Currency) VALUES ('" & SqlText(訂單價格利潤明細表.資料流水號_tb.Text) & "', '" & SqlText(訂單價格利潤明細表.訂單流水號_tb.Text) & "', '" & SqlText(訂單價格利潤明細表.客戶訂單號_tb.Text) & "', '" & SqlText(WW) & "', '" & SqlText(訂單價格利潤明細表.年份_cb.Text) & "', N'0', N'0', N'0', '" & SqlText(訂單價格利潤明細表.訂單屬性_cb.Text) & "', N'0', N'0', N'0', N'0', N'0', N'', N'', N'0', N'0', N'0', N'0', N'0', N'0', N'', '" & SqlText(訂單價格利潤明細表.Currency_cb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '刪除訂單價格利潤表暫存檔 '數量
    Sub SQL_刪除拆分資料()
        ConnOpen()
        ' Removes the 暫存檔 rows for the profit-sheet number on the detail form; SQL_刪除拆分資料1 removes
        ' detail rows by the same box, so running both clears that number from both tables.
        SQL1 = "DELETE FROM 訂單價格利潤表暫存檔 WHERE 利潤表流水號 LIKE '" & SqlText(訂單價格利潤明細表.利潤表流水號_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    '刪除訂單價格利潤明細表 '數量
    Sub SQL_刪除拆分資料1()
        ConnOpen()
        SQL1 = "DELETE FROM 訂單價格利潤明細表 WHERE 利潤表流水號 LIKE '" & SqlText(訂單價格利潤明細表.利潤表流水號_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    '查詢利潤表流水號 '總金額
    Sub SQL_查閱利潤表流水號()
        ConnOpen()
        ' Returns every profit-sheet number attached to the 資料流水號 in PA; a 資料流水號 with several
        ' detail rows yields several rows.
        SQL1 = "SELECT 利潤表流水號 FROM 訂單價格利潤明細表 WHERE (資料流水號 LIKE '" & SqlText(PA) & "')"
        CmdSet_For_dr()
    End Sub

    '修改訂單控制表
    Sub SQL_更改訂單控制表5()
        ConnOpen()
        ' Writes PA3 to 單價 and PA1 to 總金額 for the row whose 資料流水號 is PA. The slot layout differs
        ' from SQL_修改訂單控制表4 (PA, PA1, PA2), SQL_更改訂單控制表7 (PA22, PA23, PA24) and SQL_更改訂單控制表8 (PA,
        ' PA1, PA3), so a caller must fill the slots of the Sub it calls.
        SQL1 = "UPDATE 訂單控制表 SET  單價 = '" & SqlText(PA3) & "', 總金額 = '" & SqlText(PA1) & "' WHERE (資料流水號 LIKE '" & SqlText(PA) & "')"
        CmdSet_For_dr()
    End Sub

    '新增訂單價格利潤明細表
    Sub SQL_新增訂單價格利潤明細表1()
        ConnOpen()
        ' Positional mapping: PA, PA2, PA4 and PA5 fill the four key columns, PA6 to PA8 fill
        ' Quantity, Exchange and 審核, and PA9 through PA22 fill Price through Remark2 in listed
        ' order; PA1 and PA3 are not read. 年份, 類型 and Currency come from the detail form.
        SQL1 = "INSERT INTO 訂單價格利潤明細表 (資料流水號, 訂單流水號, 客戶訂單號, 利潤表流水號, 年份, Quantity, Exchange, 審核, 類型, Price, 
                            Discount_price, Commercial_invoice, Overage_invoice, Selling_price, HTS_code, Remark1, Fty_price, Mold_cost, 
                            Collected_mold_cost, Amortization_qty, Profit, Commission, Remark2, Currency) VALUES ('" & SqlText(PA) & "', '" & SqlText(PA2) & "', '" & SqlText(PA4) & "', '" & SqlText(PA5) & "', '" & SqlText(訂單價格利潤明細表.年份_cb.Text) & "', '" & SqlText(PA6) & "', '" & SqlText(PA7) & "', '" & SqlText(PA8) & "', '" & SqlText(訂單價格利潤明細表.訂單屬性_cb.Text) & "', '" & SqlText(PA9) & "', '" & SqlText(PA10) & "', '" & SqlText(PA11) & "', '" & SqlText(PA12) & "', '" & SqlText(PA13) & "', '" & SqlText(PA14) & "', '" & SqlText(PA15) & "', '" & SqlText(PA16) & "', '" & SqlText(PA17) & "', '" & SqlText(PA18) & "', '" & SqlText(PA19) & "', '" & SqlText(PA20) & "', '" & SqlText(PA21) & "', '" & SqlText(PA22) & "', '" & SqlText(訂單價格利潤明細表.Currency_cb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '查詢利潤表流水號
    Sub SQL_查詢利潤表流水號()
        ConnOpen()
        SQL1 = "SELECT 利潤表流水號 FROM 訂單價格利潤明細表 WHERE (資料流水號 LIKE '" & SqlText(PA) & "')"
        CmdSet_For_dr()
    End Sub

    '新增訂單價格利潤明細表    
    Sub SQL_新增訂單價格利潤明細表2()
        ConnOpen()
        ' Same column list as SQL_新增訂單價格利潤明細表1, with the slots shifted: PA3 to PA6 for the keys,
        ' PA7 to PA9 for Quantity, Exchange and 審核, and PA10 to PA23 for Price through Remark2.
        SQL1 = "INSERT INTO 訂單價格利潤明細表 (資料流水號, 訂單流水號, 客戶訂單號, 利潤表流水號, 年份, Quantity, Exchange, 審核, 類型, Price, 
                            Discount_price, Commercial_invoice, Overage_invoice, Selling_price, HTS_code, Remark1, Fty_price, Mold_cost, 
                            Collected_mold_cost, Amortization_qty, Profit, Commission, Remark2, Currency) VALUES ('" & SqlText(PA3) & "', '" & SqlText(PA4) & "', '" & SqlText(PA5) & "', '" & SqlText(PA6) & "', '" & SqlText(訂單價格利潤明細表.年份_cb.Text) & "', '" & SqlText(PA7) & "', '" & SqlText(PA8) & "', '" & SqlText(PA9) & "', '" & SqlText(訂單價格利潤明細表.訂單屬性_cb.Text) & "', '" & SqlText(PA10) & "', '" & SqlText(PA11) & "', '" & SqlText(PA12) & "', '" & SqlText(PA13) & "', '" & SqlText(PA14) & "', '" & SqlText(PA15) & "', '" & SqlText(PA16) & "', '" & SqlText(PA17) & "', '" & SqlText(PA18) & "', '" & SqlText(PA19) & "', '" & SqlText(PA20) & "', '" & SqlText(PA21) & "', '" & SqlText(PA22) & "', '" & SqlText(PA23) & "', '" & SqlText(訂單價格利潤明細表.Currency_cb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '修改訂單控制表 單價歸零 總金額歸零
    Sub SQL_更改訂單控制表6()
        ConnOpen()
        ' Keys on 訂單流水號, not 資料流水號, so every control row under that order number has 單價 and 總金額
        ' reset to '0.00' in one statement.
        SQL1 = "UPDATE 訂單控制表 SET  單價 = '0.00', 總金額 = '0.00' WHERE (訂單流水號 LIKE '" & SqlText(訂單價格利潤明細表.訂單流水號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '修改訂單控制表
    Sub SQL_修改訂單控制表4()
        ConnOpen()
        SQL1 = "UPDATE 訂單控制表 SET  單價 = '" & SqlText(PA) & "', 總金額 = '" & SqlText(PA1) & "' WHERE (資料流水號 LIKE '" & SqlText(PA2) & "')"
        CmdSet_For_dr()
    End Sub

    '修改訂單價格利潤明細表
    Sub SQL_更改訂單價格利潤明細表()
        ConnOpen()
        ' Updates all detail rows whose 利潤表流水號 matches PA21; PA3 to PA20 map in SET order from 年份
        ' to Remark2, so 審核 is overwritten with PA6 on each call, while Currency comes from the
        ' form.
        SQL1 = "UPDATE 訂單價格利潤明細表 SET  年份 = '" & SqlText(PA3) & "', Quantity = '" & SqlText(PA4) & "', Exchange = '" & SqlText(PA5) & "', 審核 = '" & SqlText(PA6) & "', Price = '" & SqlText(PA7) & "', Discount_price = '" & SqlText(PA8) & "', Commercial_invoice = '" & SqlText(PA9) & "', Overage_invoice = '" & SqlText(PA10) & "', Selling_price = '" & SqlText(PA11) & "', HTS_code = '" & SqlText(PA12) & "', Remark1 = '" & SqlText(PA13) & "', Fty_price = '" & SqlText(PA14) & "', Mold_cost = '" & SqlText(PA15) & "', Collected_mold_cost = '" & SqlText(PA16) & "', Amortization_qty = '" & SqlText(PA17) & "' , Profit = '" & SqlText(PA18) & "', Commission = '" & SqlText(PA19) & "', Remark2 = '" & SqlText(PA20) & "', Currency = '" & SqlText(訂單價格利潤明細表.Currency_cb.Text) & "'
                        WHERE (利潤表流水號 LIKE '" & SqlText(PA21) & "')"
        CmdSet_For_dr()
    End Sub

    '修改訂單控制表
    Sub SQL_更改訂單控制表7()
        ConnOpen()
        SQL1 = "UPDATE 訂單控制表 SET  單價 = '" & SqlText(PA22) & "', 總金額 = '" & SqlText(PA23) & "' WHERE (資料流水號 LIKE '" & SqlText(PA24) & "')"
        CmdSet_For_dr()
    End Sub

    '修改訂單控制表
    Sub SQL_更改訂單控制表8()
        ConnOpen()
        SQL1 = "UPDATE 訂單控制表 SET  單價 = '" & SqlText(PA) & "', 總金額 = '" & SqlText(PA1) & "' WHERE (資料流水號 LIKE '" & SqlText(PA3) & "')"
        CmdSet_For_dr()
    End Sub

    '更改訂單價格利潤明細表
    Sub SQL_更改訂單價格利潤明細表1()
        ConnOpen()
        ' Same SET list with the slots starting at PA for 年份 and ending at PA17 for Remark2; the
        ' row key is PA18.
        SQL1 = "UPDATE 訂單價格利潤明細表 SET  年份 = '" & SqlText(PA) & "', Quantity = '" & SqlText(PA1) & "', Exchange = '" & SqlText(PA2) & "', 審核 = '" & SqlText(PA3) & "', Price = '" & SqlText(PA4) & "', Discount_price = '" & SqlText(PA5) & "', Commercial_invoice = '" & SqlText(PA6) & "', Overage_invoice = '" & SqlText(PA7) & "', Selling_price = '" & SqlText(PA8) & "', HTS_code = '" & SqlText(PA9) & "', Remark1 = '" & SqlText(PA10) & "', Fty_price = '" & SqlText(PA11) & "', Mold_cost = '" & SqlText(PA12) & "', Collected_mold_cost = '" & SqlText(PA13) & "', Amortization_qty = '" & SqlText(PA14) & "' , Profit = '" & SqlText(PA15) & "', Commission = '" & SqlText(PA16) & "', Remark2 = '" & SqlText(PA17) & "', Currency = '" & SqlText(訂單價格利潤明細表.Currency_cb.Text) & "'
                        WHERE (利潤表流水號 LIKE '" & SqlText(PA18) & "')"
        CmdSet_For_dr()
    End Sub

    '刪除訂單價格利潤明細表1 '總金額歸零  
    Sub SQL_刪除訂單價格利潤明細表1()
        ConnOpen()
        ' Deletes all detail rows for the order number on the form; SQL_更改訂單控制表6 zeroes the
        ' control-table totals for the same box.
        SQL1 = "DELETE FROM 訂單價格利潤明細表 WHERE (訂單流水號 = '" & SqlText(訂單價格利潤明細表.訂單流水號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '樣品報價控制表 顯示
    Sub SQL_樣品報價控制表單1()
        ConnOpen()
        ' 條件變更 is inserted unescaped between the join and ORDER BY, so it must be empty or a
        ' complete WHERE clause. The join needs both SO and 版次 to match, and list items with no
        ' control row keep NULL season, customer and style columns.
        SQL1 = "SELECT 樣品訂單控制表.季節, 樣品訂單控制表.客戶, 樣品訂單控制表.工廠, 樣品訂單清單.SO, 樣品訂單清單.版次, 
                            樣品訂單清單.項次, 樣品訂單控制表.型體號碼, 樣品訂單控制表.型體名稱, 樣品訂單清單.顏色, 樣品訂單清單.數量, 
                            樣品訂單清單.已報價 AS 已建立報價, 樣品訂單清單.流水號
                            FROM 樣品訂單清單 LEFT OUTER JOIN
                            樣品訂單控制表 ON 樣品訂單清單.SO = 樣品訂單控制表.SO AND 樣品訂單清單.版次 = 樣品訂單控制表.版次
                            " & 條件變更 & "
                            ORDER BY   樣品訂單清單.SO, 樣品訂單清單.版次, 樣品訂單清單.項次"
        CmdSet_For_DGV()
    End Sub

    '樣品單價控制表  '顯示所有資料-關鍵字
    Sub SQL_樣品報價控制表單2()
        ConnOpen()
        ' An empty PA skips filtering and returns the whole table.
        If PA = "" Then
            SQL1 = "SELECT SEASON, CUST, FCTY, STYLE, STYLENAME, COLOR, SO, 版次, 項次, MATERIALS, MATERIAL_CLASS, 
                       OUTSOLE, INSOLE, FC, REMARK
                       FROM 樣品單價控制表 ORDER BY SO DESC, 版次, 項次"
        Else
            ' PA is matched as a substring against fourteen columns joined by OR; FC is the only
            ' selected column not searched. For PA = 'RED', a row whose COLOR is 'DARK RED' is
            ' returned.
            SQL1 = "SELECT SEASON, CUST, FCTY, STYLE, STYLENAME, COLOR, SO, 版次, 項次, MATERIALS, MATERIAL_CLASS, 
                       OUTSOLE, INSOLE, FC, REMARK
                       FROM 樣品單價控制表 
                       WHERE SEASON LIKE N'%" & SqlText(PA) & "%' OR CUST LIKE N'%" & SqlText(PA) & "%' OR FCTY LIKE N'%" & SqlText(PA) & "%' OR STYLE LIKE N'%" & SqlText(PA) & "%' OR STYLENAME LIKE N'%" & SqlText(PA) & "%' OR 
                       COLOR LIKE N'%" & SqlText(PA) & "%' OR SO LIKE N'%" & SqlText(PA) & "%' OR 版次 LIKE N'%" & SqlText(PA) & "%' OR 項次 LIKE N'%" & SqlText(PA) & "%' OR MATERIALS LIKE N'%" & SqlText(PA) & "%' OR 
                       MATERIAL_CLASS LIKE N'%" & SqlText(PA) & "%' OR OUTSOLE LIKE N'%" & SqlText(PA) & "%' OR INSOLE LIKE N'%" & SqlText(PA) & "%' OR REMARK LIKE N'%" & SqlText(PA) & "%' ORDER BY SO DESC, 版次, 項次"
        End If
        CmdSet_For_DGV()
    End Sub

    '樣品訂單部件表 顯示
    Sub SQL_樣品報價控制表單3()
        ConnOpen()
        ' Only parts whose 部件 starts with A or E are listed. METOO選擇按鈕 is LEFT joined on SO = 對應,
        ' so 選擇 is NULL when no entry exists; the part's own 項次 is returned as 排列, while the
        ' list's 項次 is what 項次_tb filters.
        SQL1 = "SELECT METOO選擇按鈕.選擇, 樣品訂單清單.項次, 樣品訂單部件表.部件, 樣品訂單部件表.材料名稱, 
                            樣品訂單部件表.材料說明 AS 顏色, 樣品訂單部件表.廠商, 樣品訂單部件表.備註, 樣品訂單部件表.版次, 
                            樣品訂單部件表.流水號, 樣品訂單部件表.項次 AS 排列
                            FROM 樣品訂單部件表 INNER JOIN
                            樣品訂單清單 ON 樣品訂單部件表.流水號 = 樣品訂單清單.流水號 LEFT OUTER JOIN
                            METOO選擇按鈕 ON 樣品訂單部件表.SO = METOO選擇按鈕.對應 WHERE (樣品訂單部件表.SO LIKE N'" & SqlText(樣品報價控制表.SO_tb.Text) & "') AND (樣品訂單部件表.版次 LIKE N'" & SqlText(樣品報價控制表.版次_tb.Text) & "') AND (樣品訂單清單.項次 LIKE N'" & SqlText(樣品報價控制表.項次_tb.Text) & "') AND (LEFT(樣品訂單部件表.部件,1) LIKE N'A' OR LEFT(樣品訂單部件表.部件,1) LIKE N'E') ORDER BY   樣品訂單部件表.流水號, 樣品訂單部件表.項次, 樣品訂單部件表.部件"
        CmdSet_For_DGV()
    End Sub

    '樣品訂單清單 修改
    Sub SQL_修改樣品訂單清單2()
        ConnOpen()
        ' Touches every row whose flag is NULL, with no form input, so items never flagged read as
        ' '0' just like items reset by SQL_更改樣品訂單清單2.
        SQL1 = "UPDATE 樣品訂單清單 SET 已報價 = N'0' WHERE (已報價 IS NULL)"
        CmdSet_For_dr()
    End Sub

    '顯示圖片資料庫
    Sub SQL_最後一張鞋型圖片資料庫()
        ConnOpen()
        ' TOP(1) without ORDER BY returns one matching picture with no fixed choice among several;
        ' the category is fixed to 設計圖 and colour is not filtered. SQL_最後一張鞋型圖片資料庫1 sends the
        ' identical statement.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA) & "' AND 形體號 LIKE N'" & SqlText(PA1) & "' AND 形體名 LIKE N'" & SqlText(PA2) & "' AND 類別 LIKE N'設計圖'"
        CmdSet_For_dr()
    End Sub

    Sub SQL_最後一張鞋型圖片資料庫1()
        ConnOpen()
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA) & "' AND 形體號 LIKE N'" & SqlText(PA1) & "' AND 形體名 LIKE N'" & SqlText(PA2) & "' AND 類別 LIKE N'設計圖'"
        CmdSet_For_dr()
    End Sub

    '新增樣品單價控制表
    Sub SQL_新增樣品單價控制表()
        ConnOpen()
        ' MATERIAL_CLASS and INSOLE are inserted empty, FC as '0.0' and REMARK empty;
        ' SQL_修改樣品單價控制表 sets them later, matching on the same SO, 版次 and 項次.
        SQL1 = "INSERT INTO 樣品單價控制表 (SEASON, CUST, FCTY, STYLE, STYLENAME, COLOR, SO, 版次, 項次, MATERIALS, MATERIAL_CLASS, OUTSOLE, INSOLE, FC, REMARK) VALUES (N'" & SqlText(樣品報價控制表.SEASON_tb.Text) & "', N'" & SqlText(樣品報價控制表.CUST_tb.Text) & "', N'" & SqlText(樣品報價控制表.FACTORY_tb.Text) & "', N'" & SqlText(樣品報價控制表.STYLE_tb.Text) & "', N'" & SqlText(樣品報價控制表.STYLENAME_tb.Text) & "', N'" & SqlText(樣品報價控制表.COLOR_tb.Text) & "', N'" & SqlText(樣品報價控制表.SO_tb.Text) & "', N'" & SqlText(樣品報價控制表.版次_tb.Text) & "', N'" & SqlText(樣品報價控制表.項次_tb.Text) & "', N'" & SqlText(樣品報價控制表.Materials_tb.Text) & "', N'" & "" & "', N'" & SqlText(樣品報價控制表.Outsole_tb.Text) & "', N'" & "" & "', N'0.0', N'')"
        CmdSet_For_dr()
    End Sub

    '更改樣品訂單清單 
    Sub SQL_更改樣品訂單清單()
        ConnOpen()
        ' Sets the quoted flag to '1' for one list item by 流水號; SQL_更改樣品訂單清單2 sets it back to '0'
        ' by SO, 版次 and 項次, the same key SQL_刪除樣品單價控制表 deletes by.
        SQL1 = "UPDATE 樣品訂單清單 SET 已報價 = N'1' WHERE (流水號 LIKE N'" & SqlText(PA) & "')"
        CmdSet_For_dr()
    End Sub

    '修改樣品單價控制表
    Sub SQL_修改樣品單價控制表()
        ConnOpen()
        ' PA through PA8 map in order to MATERIAL_CLASS, INSOLE, FC, REMARK, MATERIALS and
        ' OUTSOLE, then to the SO, 版次 and 項次 key.
        SQL1 = "UPDATE 樣品單價控制表 SET MATERIAL_CLASS = N'" & SqlText(PA) & "', INSOLE = N'" & SqlText(PA1) & "', FC = N'" & SqlText(PA2) & "', REMARK = N'" & SqlText(PA3) & "', MATERIALS = N'" & SqlText(PA4) & "', OUTSOLE = N'" & SqlText(PA5) & "' WHERE (SO LIKE N'" & SqlText(PA6) & "' AND 版次 LIKE N'" & SqlText(PA7) & "' AND 項次 LIKE N'" & SqlText(PA8) & "')"
        CmdSet_For_dr()
    End Sub

    '刪除樣品單價控制表
    Sub SQL_刪除樣品單價控制表()
        ConnOpen()
        SQL1 = "DELETE FROM 樣品單價控制表 WHERE (SO LIKE N'" & SqlText(樣品報價控制表.SO_tb.Text) & "' AND 版次 LIKE N'" & SqlText(樣品報價控制表.版次_tb.Text) & "' AND 項次 LIKE N'" & SqlText(樣品報價控制表.項次_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '更改樣品訂單清單
    Sub SQL_更改樣品訂單清單2()
        ConnOpen()
        SQL1 = "UPDATE 樣品訂單清單 SET 已報價 = N'0' WHERE (SO LIKE N'" & SqlText(樣品報價控制表.SO_tb.Text) & "' AND 版次 LIKE N'" & SqlText(樣品報價控制表.版次_tb.Text) & "' AND 項次 LIKE N'" & SqlText(樣品報價控制表.項次_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '歷史單價紀錄表資料表單-關鍵字
    Sub SQL_歷史單價紀錄表1()
        ConnOpen()
        ' An empty PA returns every history row.
        If PA = "" Then
            SQL1 = "SELECT 流水號, 客戶簡稱, 客戶備註 AS 客戶, XF1, XF2, 工廠, 形體號, 形體名, 鞋面, 顏色, 工廠價, 客戶價, 備註, 鞋圖編號 FROM 歷史單價紀錄表 ORDER BY 客戶簡稱, 形體號, 形體名,顏色"
        Else
            ' Substring search over six columns; 客戶備註 (shown as 客戶), both prices and 備註 are not
            ' searched.
            SQL1 = "SELECT 流水號, 客戶簡稱, 客戶備註 AS 客戶, XF1, XF2, 工廠, 形體號, 形體名, 鞋面, 顏色, 工廠價, 客戶價, 備註, 鞋圖編號 FROM 歷史單價紀錄表 WHERE (客戶簡稱 LIKE N'%" & SqlText(PA) & "%') OR (工廠 LIKE N'%" & SqlText(PA) & "%') OR (形體號 LIKE N'%" & SqlText(PA) & "%') OR (形體名 LIKE N'%" & SqlText(PA) & "%') OR (鞋面 LIKE N'%" & SqlText(PA) & "%') OR (顏色 LIKE N'%" & SqlText(PA) & "%') ORDER BY 客戶簡稱, 形體號, 形體名,顏色"
        End If
        CmdSet_For_DGV()
    End Sub

    '顯示顏色清單
    Sub SQL_顏色清單()
        ConnOpen()
        SQL1 = "SELECT 顏色 FROM 顏色清單 ORDER BY 顏色"
        CmdSet_For_dr()
    End Sub

    '顯示形體額號碼清單'客戶
    Sub SQL_型體控制表3()
        ConnOpen()
        ' Style numbers for the customer in 客戶簡稱_cb; SQL_型體控制表4 narrows further to names for the
        ' number picked in 形體號碼_cb.
        SQL1 = "SELECT 型體號碼 FROM 型體控制表 WHERE 客戶簡稱 LIKE N'" & SqlText(歷史單價紀錄表.客戶簡稱_cb.Text) & "' "
        CmdSet_For_dr()
    End Sub

    '顯示形體額名稱清單'客戶
    Sub SQL_型體控制表4()
        ConnOpen()
        SQL1 = "SELECT 型體名稱 FROM 型體控制表 WHERE 型體號碼 LIKE N'" & SqlText(歷史單價紀錄表.形體號碼_cb.Text) & "' "
        CmdSet_For_dr()
    End Sub

    '刪除歷史單價紀錄表
    Sub SQL_刪除歷史單價紀錄表()
        ConnOpen()
        ' Deletes by 資料編碼_tb matched against 流水號; SQL_刪除歷史單價紀錄表1 sends the same statement.
        SQL1 = "DELETE FROM 歷史單價紀錄表 WHERE (流水號 = '" & SqlText(歷史單價紀錄表.資料編碼_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '顯示鞋型圖片資料庫
    Sub SQL_鞋型圖片資料庫5()
        ConnOpen()
        ' Unlike the TOP(1) picture lookups, this filters on colour rather than category and can
        ' return several pictures.
        SQL1 = "SELECT 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA) & "' AND 形體號 LIKE N'" & SqlText(PA1) & "' AND 形體名 LIKE N'" & SqlText(PA2) & "' AND 顏色 LIKE N'" & SqlText(PA3) & "'"
        CmdSet_For_dr()
    End Sub


    '顯示圖片資料庫
    Sub SQL_一筆鞋型圖片資料庫()
        ConnOpen()
        ' Same statement as SQL_最後一張鞋型圖片資料庫, but reading customer, style number and style name
        ' from PA4 to PA6.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA4) & "' AND 形體號 LIKE N'" & SqlText(PA5) & "' AND 形體名 LIKE N'" & SqlText(PA6) & "' AND 類別 LIKE N'設計圖'"
        CmdSet_For_dr()
    End Sub

    '查詢最後一筆流水號
    Sub SQL_最後一筆流水號3()
        ConnOpen()
        ' Returns the current highest 流水號, or no row on an empty table; the insert below does not
        ' read this result itself but takes 流水號 from 資料編碼_tb.
        SQL1 = "SELECT TOP(1) 流水號 FROM 歷史單價紀錄表 ORDER BY 流水號 DESC"
        CmdSet_For_dr()
    End Sub

    '新增歷史單價紀錄表
    Sub SQL_新增歷史單價紀錄表()
        ConnOpen()
        ' DTP1 and DTP2 go into XF1 and XF2 as plain quoted literals, while the text fields use
        ' N'...' so Chinese text reaches the server as Unicode.
        SQL1 = "INSERT INTO 歷史單價紀錄表 ( 流水號, 客戶簡稱, 客戶備註, XF1, XF2, 工廠, 形體號, 形體名, 鞋面, 顏色, 工廠價, 客戶價, 備註, 鞋圖編號) VALUES (N'" & SqlText(歷史單價紀錄表.資料編碼_tb.Text) & "',N'" & SqlText(歷史單價紀錄表.客戶簡稱_cb.Text) & "',N'" & SqlText(歷史單價紀錄表.客戶備註_tb.Text) & "','" & SqlText(DTP1) & "','" & SqlText(DTP2) & "', N'" & SqlText(歷史單價紀錄表.工廠_cb.Text) & "', N'" & SqlText(歷史單價紀錄表.形體號碼_cb.Text) & "', N'" & SqlText(歷史單價紀錄表.形體名稱_cb.Text) & "', N'" & SqlText(歷史單價紀錄表.鞋面_tb.Text) & "', N'" & SqlText(歷史單價紀錄表.顏色_cb.Text) & "', N'" & SqlText(歷史單價紀錄表.工廠價_tb.Text) & "', N'" & SqlText(歷史單價紀錄表.客戶價_tb.Text) & "', N'" & SqlText(歷史單價紀錄表.備註_tb.Text) & "', N'" & SqlText(歷史單價紀錄表.鞋圖編號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '更改歷史單價紀錄表
    Sub SQL_更改歷史單價紀錄表()
        ConnOpen()
        ' Rewrites every column the insert sets except 流水號, which stays the row key taken from
        ' 資料編碼_tb.
        SQL1 = "UPDATE 歷史單價紀錄表 SET 客戶簡稱 = N'" & SqlText(歷史單價紀錄表.客戶簡稱_cb.Text) & "', 客戶備註 = N'" & SqlText(歷史單價紀錄表.客戶備註_tb.Text) & "', XF1 = '" & SqlText(DTP1) & "', XF2 = '" & SqlText(DTP2) & "', 工廠 = N'" & SqlText(歷史單價紀錄表.工廠_cb.Text) & "', 形體號 = N'" & SqlText(歷史單價紀錄表.形體號碼_cb.Text) & "', 形體名 = N'" & SqlText(歷史單價紀錄表.形體名稱_cb.Text) & "', 鞋面 = N'" & SqlText(歷史單價紀錄表.鞋面_tb.Text) & "', 顏色 = N'" & SqlText(歷史單價紀錄表.顏色_cb.Text) & "', 工廠價 = N'" & SqlText(歷史單價紀錄表.工廠價_tb.Text) & "', 客戶價 = N'" & SqlText(歷史單價紀錄表.客戶價_tb.Text) & "', 備註 = N'" & SqlText(歷史單價紀錄表.備註_tb.Text) & "', 鞋圖編號 = N'" & SqlText(歷史單價紀錄表.鞋圖編號_tb.Text) & "' WHERE (流水號 = '" & SqlText(歷史單價紀錄表.資料編碼_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    '刪除歷史單價紀錄資料
    Sub SQL_刪除歷史單價紀錄表1()
        ConnOpen()
        SQL1 = "DELETE FROM 歷史單價紀錄表 WHERE (流水號 = '" & SqlText(歷史單價紀錄表.資料編碼_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

End Module
