''' <summary>
''' Builds the T-SQL text for the mass-production order screens: order headers, per-row order
''' control records, per-size detail records, shipment and payment records, lookup lists and stored
''' pictures. Each Sub except SQL_驗貨報告 calls ConnOpen, leaves the complete statement in the shared
''' SQL1, and then calls CmdSet_For_DGV for grid listings or CmdSet_For_dr for lookups and for
''' inserts, updates and deletes. Values come from controls on the forms 量產訂單輸入, 量產訂單控制表, 量產生產進度表,
''' 量產出貨明細表 and 量產訂單明細表, and from shared fields such as PA, PA1 to PA33, ESTR, EDRW and kkk1 to
''' kkk6, so a caller must fill those before calling. The three order tables are tied together by
''' 訂單流水號 for a whole order and by 資料流水號 for a single row.
''' </summary>
Module SQL_量產訂單管理系統
    ''' <summary>
    ''' Doubles every single quote so that the value stays inside the quoted literal it is
    ''' concatenated into; for example, O'Neil becomes O''Neil, which SQL Server reads as one quote.
    ''' The % and _ characters are left unchanged, so inside a LIKE pattern they still act as
    ''' wildcards.
    ''' </summary>
    Private Function SqlStr(value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Lists order headers, newest 訂單流水號 first. An empty PA leaves DDFF empty and returns every
    ''' header. Otherwise each of the 22 listed columns is tested with LIKE N'%text%' and the tests
    ''' are joined by OR. For example, PA = "A12" keeps any header that has A12 anywhere in any of
    ''' those columns.
    ''' </summary>
    Friend Sub SQL_訂單明細表抬頭清單()
        ConnOpen()

        If PA = "" Then
            DDFF = ""
        Else
            ' DDFF begins with a space and the keyword WHERE, so it can be placed directly between
            ' the FROM clause and ORDER BY.
            DDFF = " WHERE 訂單流水號 LIKE N'%" & SqlStr(PA) & "%' OR 客戶訂單號 LIKE N'%" & SqlStr(PA) & "%' OR ConstructionName LIKE N'%" & SqlStr(PA) & "%' OR ModeOfDelivery LIKE N'%" & SqlStr(PA) & "%' OR 
                           DeliveryTerms LIKE N'%" & SqlStr(PA) & "%' OR OrgShipDate LIKE N'%" & SqlStr(PA) & "%' OR FromPort LIKE N'%" & SqlStr(PA) & "%' OR ToPort LIKE N'%" & SqlStr(PA) & "%' OR 
                           ShippingCarrier LIKE N'%" & SqlStr(PA) & "%' OR VendorReference LIKE N'%" & SqlStr(PA) & "%' OR ModifiedDate LIKE N'%" & SqlStr(PA) & "%' OR CustomerName LIKE N'%" & SqlStr(PA) & "%' OR 
                           ShipDate LIKE N'%" & SqlStr(PA) & "%' OR SalesOrder LIKE N'%" & SqlStr(PA) & "%' OR DeliveryAddress LIKE N'%" & SqlStr(PA) & "%' OR 下單日 LIKE N'%" & SqlStr(PA) & "%' OR 交期 LIKE N'%" & SqlStr(PA) & "%' OR 
                           ETADate LIKE N'%" & SqlStr(PA) & "%' OR CreatedDate LIKE N'%" & SqlStr(PA) & "%' OR Brand LIKE N'%" & SqlStr(PA) & "%' OR CustomerRequisition LIKE N'%" & SqlStr(PA) & "%' OR 工廠 LIKE N'%" & SqlStr(PA) & "%' "
        End If

        SQL1 = "SELECT 訂單流水號, 客戶訂單號, ConstructionName, ModeOfDelivery, DeliveryTerms, OrgShipDate, FromPort, ToPort, 
                       ShippingCarrier, VendorReference, ModifiedDate, CustomerName, ShipDate, SalesOrder, DeliveryAddress, 下單日, 
                       交期, ETADate, CreatedDate, Brand, CustomerRequisition, 工廠
                FROM 訂單明細表抬頭  " & DDFF & " ORDER BY 訂單流水號 DESC"

        CmdSet_For_DGV()
    End Sub



    Friend Sub SQL_訂單顏色清單()
        ConnOpen()
        ' The LEFT OUTER JOIN keeps colours that have no matching METOO選擇按鈕.對應, and 選擇 comes back
        ' NULL for those rows. An empty search box gives the pattern %%, which matches every
        ' colour that is not NULL.
        SQL1 = "SELECT     訂單顏色清單.顏色, METOO選擇按鈕.選擇 FROM  訂單顏色清單 LEFT OUTER JOIN  METOO選擇按鈕 ON 訂單顏色清單.顏色 = METOO選擇按鈕.對應
                WHERE      訂單顏色清單.顏色 LIKE N'%" & SqlStr(量產訂單輸入.搜尋顏色_tb.Text) & "%'
                ORDER BY   訂單顏色清單.顏色"
        CmdSet_For_DGV()
    End Sub



    Friend Sub SQL_訂單控制表清單()
        ConnOpen()
        ' Several columns are renamed for display: GOODBOX as 型體名稱, APMA確認 as 顏色, TVW as 楦型 and
        ' CFMSPEC as 訂單屬性. The LIKE pattern has no wildcards, so only rows whose 訂單流水號 equals the
        ' text box value are returned, unless that value itself contains % or _.
        SQL1 = "SELECT 資料流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX AS 型體名稱, APMA確認 AS 顏色, TVW AS 楦型, 訂單數量, 工廠回復交期 AS  工廠交期, 客戶交期 AS 交期開始, 客戶交期1 AS 交期結束, 
                       單價, 總金額, 備註, 生產工廠, 訂單種類, BUYER, CFMSPEC AS 訂單屬性, CFMSAMPLE, TRIAL1, TRIAL2, TRIAL3, TRIAL4, 包裝確認時間, 貼標時間, 裁斷時間, 針車時間, 成型時間, 驗貨時間, 
                       實際離廠日, 訂單流水號, 明細建檔, LEATHER, LEA_Note, CXL, CXLTime, 出貨數量, PO_S_Date, Requested_XF, Confirm_XF, Revised_XF, Special_Packaging, Remarks, 出貨地, 
                       楦頭號, 材質, 長期試穿, 面料, 副料, 中底, 鞋墊, 大底, 跟, 工廠進度表備註1, 七號模具, 工廠進度表備註2, 國標測試, 客戶包裝確認, 東莞業務備註, 驗貨報告圖片
                FROM 訂單控制表 WHERE 訂單流水號 LIKE N'" & SqlStr(量產訂單輸入.訂單流水號_tb.Text) & "' ORDER BY 資料流水號"
        CmdSet_For_DGV()
    End Sub



    Friend Sub SQL_訂單明細表清單()
        ConnOpen()
        ' Returns the per-size quantity columns, from [4] to [14], for the order in 訂單流水號_tb. The
        ' bracketed names are needed because column names such as 4.5 are not valid bare
        ' identifiers.
        SQL1 = "SELECT 資料流水號, 客戶訂單號, ItemNumber, ProductName, Color, DM, [4], [4.5], [5], [5.5], [6], [6.5], [7], [7.5], [8], [8.5], [9], [9.5], [10], [10.5], [11], [11.5], [12], [12.5], 
                       [13], [14], 訂單流水號
                FROM 訂單明細表 WHERE 訂單流水號 LIKE N'" & SqlStr(量產訂單輸入.訂單流水號_tb.Text) & "' ORDER BY 資料流水號"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_楦型()
        ConnOpen()
        ' The six list queries that follow feed CmdSet_For_dr. Only 楦型, TOPORT and REMARK are
        ' sorted; MODEOFDELIVERY and DELIVERYTERMS come back in whatever order the server returns
        ' them.
        SQL1 = "SELECT 楦型 FROM 訂單控制表楦型清單 ORDER BY 楦型"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_MODEOFDELIVERY()
        ConnOpen()
        SQL1 = "SELECT MODEOFDELIVERY FROM MODEOFDELIVERY"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_DELIVERYTERMS()
        ConnOpen()
        SQL1 = "SELECT DELIVERYTERMS FROM DELIVERYTERMS"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_TOPORT()
        ConnOpen()
        SQL1 = "SELECT TOPORT FROM TOPORT ORDER BY TOPORT"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_REMARK()
        ConnOpen()
        SQL1 = "SELECT REMARK FROM DELIVERYADDRESS  ORDER BY REMARK"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工廠控制表1()
        ConnOpen()
        ' GROUP BY collapses repeated 工廠 values, so each factory appears once even when 工廠控制表
        ' holds several rows for it.
        SQL1 = "SELECT 工廠 FROM 工廠控制表 GROUP BY 工廠 ORDER BY 工廠"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_型體號碼()
        ConnOpen()
        ' SQL_型體號碼 and SQL_型體控制表2 both filter on the same shared PA33, the first against 客戶簡稱 and
        ' the second against 型體號碼. The caller therefore has to set PA33 again before each call.
        SQL1 = "SELECT 型體號碼 FROM 型體控制表 WHERE 客戶簡稱 LIKE N'" & SqlStr(PA33) & "' GROUP BY 型體號碼 ORDER BY 型體號碼"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_型體控制表2()
        ConnOpen()
        SQL1 = "SELECT 型體名稱 FROM 型體控制表 WHERE 型體號碼 LIKE N'" & SqlStr(PA33) & "' GROUP BY 型體名稱 ORDER BY 型體名稱"
        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_模具開發控制表3()
        ConnOpen()
        ' NOT LIKE '' drops rows whose CN is empty text. Rows with a NULL CN fail the test as
        ' well, because a comparison with NULL is never true.
        SQL1 = "SELECT CN FROM 模具開發控制表 WHERE (CN NOT LIKE '') GROUP BY CN ORDER BY   CN"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_MTTOOCUST清單()
        ConnOpen()
        SQL1 = "SELECT  CUST FROM MTTOOCUST清單 ORDER BY CUST"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_DELIVERYADDRESS()

        ConnOpen()
        ' SQL_DELIVERYADDRESS and SQL_DELIVERYADDRESS1 are the two directions of one lookup:
        ' address to REMARK, and REMARK to address. If several rows share the same key, every one
        ' of them is returned.
        SQL1 = "SELECT REMARK FROM DELIVERYADDRESS WHERE DELIVERYADDRESS LIKE '" & SqlStr(量產訂單輸入.備註3_tb.Text) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_DELIVERYADDRESS1()
        ConnOpen()
        SQL1 = "SELECT DELIVERYADDRESS FROM DELIVERYADDRESS WHERE REMARK LIKE '" & SqlStr(量產訂單輸入.Remark_cb.Text) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_工廠控制表2()
        ConnOpen()
        ' Returns the supplier data and address for the factory picked in 工廠_cb.
        SQL1 = "SELECT 工廠, 供應商資料, 供應商地址 FROM 工廠控制表 WHERE 工廠 LIKE '" & SqlStr(量產訂單輸入.工廠_cb.Text) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除訂單控制表()
        ConnOpen()
        ' SQL_刪除訂單控制表 and SQL_刪除訂單明細表 delete by the same 資料流水號_tb value. Running both removes a
        ' row and its size breakdown, because both tables carry that key.
        SQL1 = "DELETE FROM 訂單控制表 WHERE (資料流水號 LIKE N'" & SqlStr(量產訂單輸入.資料流水號_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除訂單明細表()
        ConnOpen()
        SQL1 = "DELETE FROM 訂單明細表 WHERE (資料流水號 LIKE N'" & SqlStr(量產訂單輸入.資料流水號_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_第一筆訂單流水號()
        ConnOpen()
        ' Returns at most one row, so an empty result means that no 訂單控制表 row carries the 訂單流水號 in
        ' the text box.
        SQL1 = "SELECT TOP (1)  訂單流水號 FROM 訂單控制表 WHERE ( 訂單流水號 LIKE '" & SqlStr(量產訂單輸入.訂單流水號_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增訂單明細表抬頭()
        ConnOpen()
        ' Several header columns are filled from the same pickers. 交期_dtp is written to
        ' OrgShipDate, ShipDate and 交期, and 下單日_dtp is written to ModifiedDate, 下單日 and
        ' CreatedDate. ShippingCarrier, VendorReference, SalesOrder, ETADate and
        ' CustomerRequisition start empty. In the .NET format string "yyyy/MM/dd", the slash is
        ' the current culture's date separator.
        SQL1 = "INSERT INTO 訂單明細表抬頭 (客戶訂單號, 訂單流水號, ConstructionName, ModeOfDelivery, DeliveryTerms, OrgShipDate, FromPort, ToPort, 
                            ShippingCarrier, VendorReference, ModifiedDate, CustomerName, ShipDate, SalesOrder, DeliveryAddress, 下單日, 
                            交期, ETADate, CreatedDate, Brand, CustomerRequisition, 工廠) 
                    VALUES (N'" & SqlStr(量產訂單輸入.客戶訂單號_tb.Text) & "', N'" & SqlStr(量產訂單輸入.訂單流水號_tb.Text) & "', N'" & SqlStr(量產訂單輸入.C_N_cb.Text) & "', N'" & SqlStr(量產訂單輸入.ModeOfDelivery_cb.Text) & "', N'" & SqlStr(量產訂單輸入.DeliveryTerms_cb.Text) & "', N'" & Format(量產訂單輸入.交期_dtp.Value, "yyyy/MM/dd") & "', N'" & SqlStr(量產訂單輸入.FromPort_cb.Text) & "', N'" & SqlStr(量產訂單輸入.ToPort_cb.Text) & "', N'', N'', N'" & Format(量產訂單輸入.下單日_dtp.Value, "yyyy/MM/dd") & "', N'" & SqlStr(量產訂單輸入.客戶名稱_cb.Text) & "', N'" & Format(量產訂單輸入.交期_dtp.Value, "yyyy/MM/dd") & "', N'', N'" & SqlStr(量產訂單輸入.備註3_tb.Text) & "', N'" & Format(量產訂單輸入.下單日_dtp.Value, "yyyy/MM/dd") & "', N'" & Format(量產訂單輸入.交期_dtp.Value, "yyyy/MM/dd") & "', N'', N'" & Format(量產訂單輸入.下單日_dtp.Value, "yyyy/MM/dd") & "', N'" & SqlStr(量產訂單輸入.客戶_cb.Text) & "', N'', N'" & SqlStr(量產訂單輸入.工廠_cb.Text) & "')"


        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_資料流水號()
        ConnOpen()
        ' Descending order with TOP (1) returns only the highest 資料流水號, and GROUP BY collapses
        ' duplicates. An empty table returns no row.
        SQL1 = "SELECT TOP (1) 資料流水號 FROM 訂單控制表 GROUP BY 資料流水號 ORDER BY 資料流水號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增訂單控制表()
        ConnOpen()
        ' The new row starts with 訂單數量 0, 出貨數量 0, CXL 0 and 明細建檔 1. 型體名稱_cb goes into GOODBOX,
        ' DM_cb into TVW, PA3 into APMA確認 and DateTimePicker2 into 工廠回復交期. Because 訂單數量 minus 出貨數量
        ' is 0, the row stays out of SQL_控制表清單 and SQL_量產生產進度表清單 until its quantity is changed.
        SQL1 = "INSERT INTO 訂單控制表 (訂單流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX, 訂單數量, 客戶交期, 客戶交期1, 單價, 總金額, 備註, 生產工廠, 訂單種類, BUYER, CFMSPEC, 
                                                    CFMSAMPLE, TRIAL1, TRIAL2, TRIAL3, TRIAL4, 包裝確認時間, 貼標時間, 裁斷時間, 針車時間, 成型時間, 驗貨時間, 實際離廠日, 資料流水號, 明細建檔, 
                                                    LEATHER, LEA_Note, CXL, CXLTime, 出貨數量, PO_S_Date, Requested_XF, Confirm_XF, Revised_XF, Special_Packaging, Remarks, 出貨地, TVW, 楦頭號, 
                                                    材質, 長期試穿, 面料, 副料, 中底, 鞋墊, 大底, 跟, 工廠進度表備註1, 七號模具, 工廠進度表備註2, 國標測試, 客戶包裝確認, 東莞業務備註, APMA確認, 
                                                    驗貨報告圖片, 工廠回復交期) 
                        VALUES (N'" & SqlStr(量產訂單輸入.訂單流水號_tb.Text) & "', N'" & SqlStr(量產訂單輸入.季節_cb.Text) & "', N'" & SqlStr(量產訂單輸入.客戶訂單號_tb.Text) & "', N'" & SqlStr(量產訂單輸入.型體號碼_cb.Text) & "', N'" & SqlStr(量產訂單輸入.型體名稱_cb.Text) & "', N'0', N'" & Format(量產訂單輸入.DateTimePicker3.Value, "yyyy/MM/dd") & "', N'" & Format(量產訂單輸入.DateTimePicker4.Value, "yyyy/MM/dd") & "', N'0', N'0', N'', N'" & SqlStr(量產訂單輸入.工廠_cb.Text) & "', N'', N'" & SqlStr(量產訂單輸入.客戶_cb.Text) & "', N'" & SqlStr(量產訂單輸入.訂單屬性_cb.Text) & "', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'" & SqlStr(量產訂單輸入.資料流水號_tb.Text) & "', N'1', N'', N'', N'0', N'', N'0', N'', N'', N'', N'', N'', N'', N'', N'" & SqlStr(量產訂單輸入.DM_cb.Text) & "', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'', N'0', N'', N'', N'" & SqlStr(PA3) & "', N'', N'" & Format(量產訂單輸入.DateTimePicker2.Value, "yyyy/MM/dd") & "')"


        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增訂單明細表()
        ConnOpen()
        ' All twenty size columns start at 0. The row takes the same 資料流水號_tb value as the control
        ' row inserted by SQL_新增訂單控制表, which is what lets SQL_訂單清單 join the two tables.
        SQL1 = "INSERT INTO 訂單明細表 (訂單流水號, 客戶訂單號, ItemNumber, ProductName, Color, DM, [4], [4.5], [5], [5.5], [6], [6.5], [7], [7.5], [8], [8.5], [9], 
                            [9.5], [10], [10.5], [11], [11.5], [12], [12.5], [13], [14], 資料流水號)
                        VALUES (N'" & SqlStr(量產訂單輸入.訂單流水號_tb.Text) & "', N'" & SqlStr(量產訂單輸入.客戶訂單號_tb.Text) & "', N'" & SqlStr(量產訂單輸入.型體號碼_cb.Text) & "', N'" & SqlStr(量產訂單輸入.型體名稱_cb.Text) & "', N'" & SqlStr(PA3) & "', N'" & SqlStr(量產訂單輸入.DM_cb.Text) & "', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'0', N'" & SqlStr(量產訂單輸入.資料流水號_tb.Text) & "')"


        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改訂單明細表抬頭()
        ConnOpen()
        ' 交期_dtp is written to 交期, ShipDate and OrgShipDate together. Every header row whose 訂單流水號
        ' matches the text box is updated.
        SQL1 = "UPDATE 訂單明細表抬頭 SET ModeOfDelivery = N'" & SqlStr(量產訂單輸入.ModeOfDelivery_cb.Text) & "', DeliveryTerms = N'" & SqlStr(量產訂單輸入.DeliveryTerms_cb.Text) & "', FromPort = N'" & SqlStr(量產訂單輸入.FromPort_cb.Text) & "', 
                                          ToPort = N'" & SqlStr(量產訂單輸入.ToPort_cb.Text) & "', 工廠 = N'" & SqlStr(量產訂單輸入.工廠_cb.Text) & "', DeliveryAddress = N'" & SqlStr(量產訂單輸入.備註3_tb.Text) & "', 
                                          交期 = N'" & Format(量產訂單輸入.交期_dtp.Value, "yyyy/MM/dd") & "', ShipDate =  N'" & Format(量產訂單輸入.交期_dtp.Value, "yyyy/MM/dd") & "', 
                                          OrgShipDate =  N'" & Format(量產訂單輸入.交期_dtp.Value, "yyyy/MM/dd") & "', Brand = N'" & SqlStr(量產訂單輸入.客戶_cb.Text) & "'
                WHERE (訂單流水號 LIKE N'" & SqlStr(量產訂單輸入.訂單流水號_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改訂單控制表()
        ConnOpen()
        ' PA4 to PA10 supply the new values in the order of the SET list, and PA11 selects the row
        ' by 資料流水號. CFMSPEC and 生產工廠 are taken directly from the form's combo boxes, not from the
        ' PA fields.
        SQL1 = "UPDATE 訂單控制表 SET 訂單數量 = N'" & SqlStr(PA4) & "', 客戶交期 = N'" & SqlStr(PA5) & "', 客戶交期1 = N'" & SqlStr(PA6) & "', 備註 = N'" & SqlStr(PA7) & "', 工廠回復交期 = N'" & SqlStr(PA8) & "', BUYER = N'" & SqlStr(PA9) & "', CFMSPEC = N'" & SqlStr(量產訂單輸入.訂單屬性_cb.Text) & "', APMA確認 = N'" & SqlStr(PA10) & "', 生產工廠 = N'" & SqlStr(量產訂單輸入.工廠_cb.Text) & "' 
                    WHERE (資料流水號 LIKE N'" & SqlStr(PA11) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改訂單明細表()
        ConnOpen()
        ' The twenty size columns from [4] to [14] take PA12 to PA31 in order, Color takes PA32,
        ' and PA33 selects the row by 資料流水號.
        SQL1 = "UPDATE 訂單明細表 SET [4] = N'" & SqlStr(PA12) & "', [4.5] = N'" & SqlStr(PA13) & "', [5] = N'" & SqlStr(PA14) & "', [5.5] = N'" & SqlStr(PA15) & "', [6] = N'" & SqlStr(PA16) & "', [6.5] = N'" & SqlStr(PA17) & "', [7] = N'" & SqlStr(PA18) & "', [7.5] = N'" & SqlStr(PA19) & "', [8] = N'" & SqlStr(PA20) & "', [8.5] = N'" & SqlStr(PA21) & "', [9] = N'" & SqlStr(PA22) & "', [9.5] = N'" & SqlStr(PA23) & "', [10] = N'" & SqlStr(PA24) & "', [10.5] = N'" & SqlStr(PA25) & "', [11] = N'" & SqlStr(PA26) & "', [11.5] = N'" & SqlStr(PA27) & "', [12] = N'" & SqlStr(PA28) & "', [12.5] = N'" & SqlStr(PA29) & "', [13] = N'" & SqlStr(PA30) & "', [14] = N'" & SqlStr(PA31) & "', Color = N'" & SqlStr(PA32) & "'
                    WHERE (資料流水號 LIKE N'" & SqlStr(PA33) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改訂單控制表()
        ConnOpen()
        ' SQL_修改訂單控制表 and SQL_修改訂單明細表 write the same style number and name to both tables for one
        ' 資料流水號. In 訂單控制表 the name is stored as GOODBOX; in 訂單明細表 it is stored as ProductName.
        SQL1 = "UPDATE 訂單控制表 SET 型體號碼 = N'" & SqlStr(量產訂單輸入.型體號碼_cb.Text) & "', GOODBOX = N'" & SqlStr(量產訂單輸入.型體名稱_cb.Text) & "' WHERE 資料流水號 LIKE '" & SqlStr(量產訂單輸入.資料流水號_tb.Text) & "'"


        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改訂單明細表()
        ConnOpen()
        SQL1 = "UPDATE 訂單明細表 SET ItemNumber = N'" & SqlStr(量產訂單輸入.型體號碼_cb.Text) & "', ProductName = N'" & SqlStr(量產訂單輸入.型體名稱_cb.Text) & "' WHERE 資料流水號 LIKE '" & SqlStr(量產訂單輸入.資料流水號_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Lists open control rows only: CXL must be 0 or NULL, and ordered quantity minus shipped
    ''' quantity must not be 0. For example, 500 ordered and 500 shipped gives 0 and the row is
    ''' hidden. A NULL 出貨數量 makes the difference NULL, so that row is hidden too.
    ''' </summary>
    Friend Sub SQL_控制表清單()
        ConnOpen()

        If PA = "" Then
            SQL1 = "SELECT  訂單流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX AS 型體名稱, APMA確認 AS 顏色, TVW AS 楦型, 訂單數量, 工廠回復交期 AS 工廠交期, 客戶交期 AS 交期開始, 
                            客戶交期1 AS 交期結束, 單價, 總金額, 備註, 生產工廠, 訂單種類, BUYER, CFMSPEC AS 訂單屬性, 明細建檔, 材質, 東莞業務備註, LEATHER AS 手剪全套, LEA_Note AS 斬刀全套, 
                            面料, 副料, 中底, 鞋墊, 大底, 跟, 包裝確認時間 AS 包裝, 裁斷時間, 針車時間, 成型時間, 驗貨時間, 工廠進度表備註1 AS 驗貨結果, 工廠進度表備註2 AS 工廠備註, 
                            資料流水號, 實際離廠日, 出貨數量, CXL, CXLTime, 驗貨報告圖片,
                            CFMSAMPLE, TRIAL1, TRIAL2, TRIAL3, TRIAL4, 貼標時間, PO_S_Date, Requested_XF, Confirm_XF, Revised_XF, 
                            Special_Packaging, Remarks, 出貨地, 楦頭號, 長期試穿, 七號模具, 國標測試, 客戶包裝確認, 驗報圖庫
                    FROM 訂單控制表  
                    WHERE ((CXL = 0) OR (CXL IS NULL)) AND (訂單數量 - 出貨數量 <> 0)
                    ORDER BY 訂單流水號 DESC, 型體號碼, APMA確認, TVW"

        Else
            ' Applies the same open-row filter as the other branch and adds a %text% match on
            ' fifteen columns, joined by OR. The search list is shorter than the select list, so
            ' text that appears only in columns such as 材質 or 面料 finds nothing.
            SQL1 = "SELECT  訂單流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX AS 型體名稱, APMA確認 AS 顏色, TVW AS 楦型, 訂單數量, 工廠回復交期 AS 工廠交期, 客戶交期 AS 交期開始, 
                            客戶交期1 AS 交期結束, 單價, 總金額, 備註, 生產工廠, 訂單種類, BUYER, CFMSPEC AS 訂單屬性, 明細建檔, 材質, 東莞業務備註, LEATHER AS 手剪全套, LEA_Note AS 斬刀全套, 
                            面料, 副料, 中底, 鞋墊, 大底, 跟, 包裝確認時間 AS 包裝, 裁斷時間, 針車時間, 成型時間, 驗貨時間, 工廠進度表備註1 AS 驗貨結果, 工廠進度表備註2 AS 工廠備註, 
                            資料流水號, 實際離廠日, 出貨數量, CXL, CXLTime, 驗貨報告圖片,
                            CFMSAMPLE, TRIAL1, TRIAL2, TRIAL3, TRIAL4, 貼標時間, PO_S_Date, Requested_XF, Confirm_XF, Revised_XF, 
                            Special_Packaging, Remarks, 出貨地, 楦頭號, 長期試穿, 七號模具, 國標測試, 客戶包裝確認, 驗報圖庫
                    FROM 訂單控制表
                    WHERE ((CXL = 0) OR (CXL IS NULL)) AND (訂單數量 - 出貨數量 <> 0) AND 
                         (訂單流水號 LIKE N'%" & SqlStr(PA) & "%' OR 年份季度 LIKE N'%" & SqlStr(PA) & "%' OR 客戶訂單號 LIKE N'%" & SqlStr(PA) & "%' OR 型體號碼 LIKE N'%" & SqlStr(PA) & "%' OR GOODBOX LIKE N'%" & SqlStr(PA) & "%' OR 
                          APMA確認 LIKE N'%" & SqlStr(PA) & "%' OR TVW LIKE N'%" & SqlStr(PA) & "%' OR 訂單數量 LIKE N'%" & SqlStr(PA) & "%' OR 客戶交期 LIKE N'%" & SqlStr(PA) & "%' OR 客戶交期1 LIKE N'%" & SqlStr(PA) & "%' OR 
                          備註 LIKE N'%" & SqlStr(PA) & "%' OR 生產工廠 LIKE N'%" & SqlStr(PA) & "%' OR 訂單種類 LIKE N'%" & SqlStr(PA) & "%' OR BUYER LIKE N'%" & SqlStr(PA) & "%' OR CFMSPEC LIKE N'%" & SqlStr(PA) & "%')
                    ORDER BY 訂單流水號 DESC, 型體號碼, APMA確認, TVW"
        End If


        CmdSet_For_DGV()

    End Sub

    Friend Sub SQL_刪除貨款匯入出款明細表()
        ConnOpen()
        ' Removes every payment row whose 出貨數量 is exactly 0. Rows with a NULL 出貨數量 are kept.
        SQL1 = "DELETE FROM 貨款匯入出款明細表 WHERE (出貨數量 = 0)"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_鞋型圖片資料庫一張圖片()
        ConnOpen()
        ' TOP(1) without ORDER BY returns one arbitrary matching row when several design pictures
        ' share the same 形體號.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 形體號 LIKE N'" & SqlStr(PA) & "'  AND 類別 LIKE N'設計圖'"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' 圖片庫 is assigned before SQL_連線字串_圖片資料庫 and ConnOpen_工程圖庫SQL run, so the value is already in
    ''' place when they do. This method uses a different connection from the other methods and does
    ''' not call ConnOpen.
    ''' </summary>
    Friend Sub SQL_驗貨報告()
        圖片庫 = PA1
        SQL_連線字串_圖片資料庫()
        ConnOpen_工程圖庫SQL()
        SQL1 = "SELECT TOP(1) 驗貨報告 FROM 驗貨報告圖庫 WHERE 驗貨報告編號 LIKE '" & SqlStr(PA2) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除訂單明細表抬頭()
        ConnOpen()
        ' SQL_刪除訂單明細表抬頭, SQL_刪除訂單控制表1 and SQL_刪除訂單明細表1 all delete by the same 訂單流水號 from 量產訂單控制表.
        ' Together they clear a whole order from the three tables.
        SQL1 = "DELETE FROM 訂單明細表抬頭 WHERE (訂單流水號 LIKE N'" & SqlStr(量產訂單控制表.訂單流水號_tb.Text) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除訂單控制表1()
        ConnOpen()
        SQL1 = "DELETE FROM 訂單控制表 WHERE (訂單流水號 LIKE N'" & SqlStr(量產訂單控制表.訂單流水號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除訂單明細表1()
        ConnOpen()
        SQL1 = "DELETE FROM 訂單明細表 WHERE (訂單流水號 LIKE N'" & SqlStr(量產訂單控制表.訂單流水號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改訂單控制表1()
        ConnOpen()

        ' When the whole-order box is unchecked, only the row named by 資料流水號 is cancelled. When it
        ' is checked, every row of the 訂單流水號 is cancelled. The ElseIf covers every remaining case,
        ' so one of the two statements is always built. Cancelled rows then leave SQL_控制表清單 and
        ' appear in SQL_CXL訂單紀錄表單.
        If Not 量產訂單控制表.整張訂單CXL_ch.Checked Then
            SQL1 = "UPDATE 訂單控制表 SET CXL = '1', CXLTime = '" & Format(Today, "yyyy/MM/dd") & "' WHERE (資料流水號 = '" & SqlStr(量產訂單控制表.資料流水號_tb.Text) & "')"
        ElseIf 量產訂單控制表.整張訂單CXL_ch.Checked Then
            SQL1 = "UPDATE 訂單控制表 SET CXL = '1', CXLTime = '" & Format(Today, "yyyy/MM/dd") & "' WHERE (訂單流水號 = '" & SqlStr(量產訂單控制表.訂單流水號_tb.Text) & "')"
        End If

        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_次清單()
        ConnOpen()
        ' The condition CXL <> 1 also drops rows whose CXL is NULL, because a comparison with NULL
        ' is never true. Only rows with a CXL value other than 1 are returned.
        SQL1 = "SELECT 訂單流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX AS 型體名稱, APMA確認 AS 顏色, TVW AS 楦型, 訂單數量, 客戶交期 AS 交期開始, 客戶交期1 AS 交期結束, 
                                       單價, 總金額, 備註, 生產工廠, 訂單種類, BUYER, CFMSPEC, CFMSAMPLE, TRIAL1, TRIAL2, TRIAL3, TRIAL4, 包裝確認時間, 貼標時間, 裁斷時間, 針車時間, 成型時間, 
                                       驗貨時間, 實際離廠日, 資料流水號, 明細建檔, LEATHER, LEA_Note, CXL, CXLTime, 出貨數量, PO_S_Date, Requested_XF, Confirm_XF, Revised_XF, Special_Packaging, 
                                       Remarks, 出貨地, 楦頭號, 材質, 長期試穿, 面料, 副料, 中底, 鞋墊, 大底, 跟, 工廠進度表備註1, 七號模具, 工廠進度表備註2, 國標測試, 客戶包裝確認, 東莞業務備註, 
                                       驗貨報告圖片 FROM 訂單控制表 
                                WHERE (資料流水號 = '" & SqlStr(量產訂單控制表.資料流水號_tb.Text) & "') AND (CXL <> 1)"
        CmdSet_For_DGV()

    End Sub

    Friend Sub SQL_新增貨款流水號()
        ConnOpen()
        ' SQL_新增貨款流水號 and SQL_貨款流水號 run the same query, which returns the current highest 貨款流水號,
        ' or no row when the table is empty.
        SQL1 = "SELECT TOP (1) 貨款流水號 FROM 貨款匯入出款明細表 ORDER BY 貨款流水號 DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增貨款匯入出款明細表()
        ConnOpen()
        ' The three 貨款匯入出款明細表 inserts differ only in their sources. This one takes PA2 to PA9 and
        ' 出貨數量_tb, the second takes PA10 to PA17 and EDRW, and the third takes PA18 to PA26. 工廠價格,
        ' 匯款時間, 入帳時間 and 貨款備註 start empty, and 實際離廠日 comes from 時間_dtp.
        SQL1 = "INSERT INTO 貨款匯入出款明細表 (貨款流水號, 資料流水號, 訂單流水號, 年份季度, 客戶訂單號, 形體號, 顏色, 楦型, 訂單數量, 出貨數量, 工廠價格, 實際離廠日, 匯款時間, 入帳時間, 貨款備註) VALUES ('" & SqlStr(ESTR) & "','" & SqlStr(PA2) & "','" & SqlStr(PA3) & "','" & SqlStr(PA4) & "','" & SqlStr(PA5) & "','" & SqlStr(PA6) & "','" & SqlStr(PA7) & "','" & SqlStr(PA8) & "','" & SqlStr(PA9) & "','" & SqlStr(量產訂單控制表.出貨數量_tb.Text) & "', '', '" & Format(量產訂單控制表.時間_dtp.Value, "yyyy/MM/dd") & "', '', '', '')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改訂單控制表3()
        ConnOpen()
        ' EDRW is concatenated without SqlStr, so its text goes into the statement unchanged
        ' inside the quotes. It must therefore contain no single quote, as with a plain number.
        SQL1 = "UPDATE 訂單控制表 SET 實際離廠日 = '" & Format(量產訂單控制表.時間_dtp.Value, "yyyy/MM/dd") & "', 出貨數量 = '" & EDRW & "' WHERE (資料流水號 = '" & SqlStr(量產訂單控制表.資料流水號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_貨款流水號()
        ConnOpen()
        SQL1 = "SELECT TOP (1) 貨款流水號 FROM 貨款匯入出款明細表 ORDER BY 貨款流水號 DESC"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增貨款匯入出款明細表2()
        ConnOpen()
        SQL1 = "INSERT INTO 貨款匯入出款明細表 (貨款流水號, 資料流水號, 訂單流水號, 年份季度, 客戶訂單號, 形體號, 顏色, 楦型, 訂單數量, 出貨數量, 工廠價格, 實際離廠日, 匯款時間, 入帳時間, 貨款備註) VALUES ('" & SqlStr(ESTR) & "','" & SqlStr(PA10) & "','" & SqlStr(PA11) & "','" & SqlStr(PA12) & "','" & SqlStr(PA13) & "','" & SqlStr(PA14) & "','" & SqlStr(PA15) & "','" & SqlStr(PA16) & "','" & SqlStr(PA17) & "','" & EDRW & "', '', '" & Format(量產訂單控制表.時間_dtp.Value, "yyyy/MM/dd") & "', '', '', '')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改訂單控制表1()
        ConnOpen()
        ' Sets 出貨數量 equal to 訂單數量 for every row of the order. Each difference then becomes 0, so
        ' the rows drop out of the open-order lists.
        SQL1 = "UPDATE 訂單控制表 SET 實際離廠日 = '" & Format(量產訂單控制表.時間_dtp.Value, "yyyy/MM/dd") & "', 出貨數量 = 訂單數量 WHERE (訂單流水號 = '" & SqlStr(量產訂單控制表.訂單流水號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增貨款匯入出款明細表3()
        ConnOpen()
        SQL1 = "INSERT INTO 貨款匯入出款明細表 (貨款流水號, 資料流水號, 訂單流水號, 年份季度, 客戶訂單號, 形體號, 顏色, 楦型, 訂單數量, 出貨數量, 工廠價格, 實際離廠日, 匯款時間, 入帳時間, 貨款備註) VALUES ('" & SqlStr(ESTR) & "','" & SqlStr(PA18) & "','" & SqlStr(PA19) & "','" & SqlStr(PA20) & "','" & SqlStr(PA21) & "','" & SqlStr(PA22) & "','" & SqlStr(PA23) & "','" & SqlStr(PA24) & "','" & SqlStr(PA25) & "','" & SqlStr(PA26) & "', '', '" & Format(量產訂單控制表.時間_dtp.Value, "yyyy/MM/dd") & "', '', '', '')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改訂單控制表2()
        ConnOpen()
        ' PA27 sets the shipped quantity and PA28 selects the row by 資料流水號. 實際離廠日 takes the same
        ' picker value that SQL_新增貨款匯入出款明細表3 records.
        SQL1 = "UPDATE 訂單控制表 SET 實際離廠日 = '" & Format(量產訂單控制表.時間_dtp.Value, "yyyy/MM/dd") & "', 出貨數量 = '" & SqlStr(PA27) & "' WHERE (資料流水號 = '" & SqlStr(PA28) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_量產生產進度表清單()
        ConnOpen()

        If PA = "" Then
            ' Without a search text, the five combo boxes each add a %text% filter, and all five
            ' must hold. An empty combo box gives %%, which matches any value except NULL, so rows
            ' that are NULL in any of those five columns are left out.
            SQL1 = "SELECT  訂單明細表抬頭.下單日 AS 接單日, 訂單控制表.訂單流水號, 訂單控制表.客戶訂單號, 
                            訂單控制表.GOODBOX AS 型體名稱, 訂單控制表.型體號碼, 訂單控制表.年份季度, 訂單控制表.TVW AS 楦型, 
                            訂單控制表.APMA確認 AS 顏色, 訂單控制表.訂單數量, 訂單控制表.工廠回復交期 AS 最後交期, 訂單控制表.BUYER, 
                            訂單控制表.材質, 訂單控制表.東莞業務備註, 訂單控制表.LEATHER AS 手剪全套, 訂單控制表.LEA_Note AS 斬刀全套, 
                            訂單控制表.面料, 訂單控制表.副料, 訂單控制表.中底, 訂單控制表.鞋墊, 訂單控制表.大底, 訂單控制表.跟, 
                            訂單控制表.包裝確認時間 AS 包裝, 訂單控制表.裁斷時間 AS 裁斷, 訂單控制表.針車時間 AS 針車, 
                            訂單控制表.成型時間 AS 成形, 訂單控制表.驗貨時間 AS 驗貨, 訂單控制表.工廠進度表備註1 AS 驗貨結果, 
                            訂單控制表.工廠進度表備註2 AS 工廠備註, 訂單控制表.驗貨報告圖片, 訂單控制表.驗報圖庫
                    FROM    訂單控制表 LEFT OUTER JOIN
                            訂單明細表抬頭 ON 訂單控制表.客戶訂單號 = 訂單明細表抬頭.客戶訂單號 AND 
                            訂單控制表.訂單流水號 = 訂單明細表抬頭.訂單流水號
                    WHERE  (訂單控制表.CXL = 0 OR 訂單控制表.CXL IS NULL) AND (訂單控制表.訂單數量 - 訂單控制表.出貨數量 <> 0) AND 
                           (訂單控制表.年份季度 LIKE '%" & SqlStr(量產生產進度表.季節_cb.Text) & "%') AND (訂單控制表.型體號碼 LIKE '%" & SqlStr(量產生產進度表.型體號碼_cb.Text) & "%') AND 
                           (訂單控制表.生產工廠 LIKE '%" & SqlStr(量產生產進度表.工廠_cb.Text) & "%') AND (訂單控制表.GOODBOX LIKE '%" & SqlStr(量產生產進度表.型體名稱_cb.Text) & "%') AND 
                           (訂單控制表.BUYER LIKE '%" & SqlStr(量產生產進度表.客戶_cb.Text) & "%')
                    ORDER BY   訂單控制表.訂單流水號 DESC, 訂單控制表.客戶交期1, 訂單控制表.型體號碼, 顏色, 楦型"
        Else
            ' The LEFT OUTER JOIN has to match both 客戶訂單號 and 訂單流水號. When no header matches, the
            ' control row still appears and its 接單日 is NULL.
            SQL1 = "SELECT  訂單明細表抬頭.下單日 AS 接單日, 訂單控制表.訂單流水號, 訂單控制表.客戶訂單號, 
                            訂單控制表.GOODBOX AS 型體名稱, 訂單控制表.型體號碼, 訂單控制表.年份季度, 訂單控制表.TVW AS 楦型, 
                            訂單控制表.APMA確認 AS 顏色, 訂單控制表.訂單數量, 訂單控制表.工廠回復交期 AS 最後交期, 訂單控制表.BUYER, 
                            訂單控制表.材質, 訂單控制表.東莞業務備註, 訂單控制表.LEATHER AS 手剪全套, 訂單控制表.LEA_Note AS 斬刀全套, 
                            訂單控制表.面料, 訂單控制表.副料, 訂單控制表.中底, 訂單控制表.鞋墊, 訂單控制表.大底, 訂單控制表.跟, 
                            訂單控制表.包裝確認時間 AS 包裝, 訂單控制表.裁斷時間 AS 裁斷, 訂單控制表.針車時間 AS 針車, 
                            訂單控制表.成型時間 AS 成形, 訂單控制表.驗貨時間 AS 驗貨, 訂單控制表.工廠進度表備註1 AS 驗貨結果, 
                            訂單控制表.工廠進度表備註2 AS 工廠備註, 訂單控制表.驗貨報告圖片, 訂單控制表.驗報圖庫
                    FROM    訂單控制表 LEFT OUTER JOIN
                            訂單明細表抬頭 ON 訂單控制表.客戶訂單號 = 訂單明細表抬頭.客戶訂單號 AND 
                            訂單控制表.訂單流水號 = 訂單明細表抬頭.訂單流水號
                    WHERE ((訂單控制表.CXL = 0 OR 訂單控制表.CXL IS NULL) AND (訂單控制表.訂單數量 - 訂單控制表.出貨數量 <> 0)) AND ((訂單控制表.訂單流水號 LIKE '%" & SqlStr(PA) & "%') OR 
                           (訂單控制表.年份季度 LIKE '%" & SqlStr(PA) & "%') OR (訂單控制表.客戶訂單號 LIKE '%" & SqlStr(PA) & "%') OR (訂單控制表.型體號碼 LIKE '%" & SqlStr(PA) & "%') OR 
                           (訂單控制表.APMA確認 LIKE '%" & SqlStr(PA) & "%') OR (訂單控制表.TVW LIKE '%" & SqlStr(PA) & "%') OR (訂單控制表.生產工廠 LIKE '%" & SqlStr(PA) & "%') OR (訂單控制表.訂單種類 LIKE '%" & SqlStr(PA) & "%'))
                    ORDER BY   訂單控制表.訂單流水號 DESC, 訂單控制表.客戶交期1, 訂單控制表.型體號碼, 顏色, 楦型"
        End If

        CmdSet_For_DGV()

    End Sub

    Friend Sub SQL_圖片1()
        ConnOpen()
        SQL1 = "SELECT 圖片 FROM 鞋樣素描圖控制表 WHERE 型體編號 LIKE N'" & SqlStr(PA) & "'"
        CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Writes fifteen progress columns, LEATHER through 工廠進度表備註2, from PA to PA14. PA15 to PA20
    ''' give the six match values.
    ''' </summary>
    Friend Sub SQL_森康列印清單()
        ConnOpen()
        ' Rows are found by six field values, not by 資料流水號, so every row matching all six is
        ' updated. 訂單數量 is compared with a quoted value, so PA19 must be a number as text, or
        ' the comparison fails.
        SQL1 = "UPDATE 訂單控制表 Set LEATHER = N'" & SqlStr(PA) & "', LEA_Note = N'" & SqlStr(PA1) & "', 面料 = N'" & SqlStr(PA2) & "', 副料 = N'" & SqlStr(PA3) & "', 中底 = N'" & SqlStr(PA4) & "', 鞋墊 = N'" & SqlStr(PA5) & "', 大底 = N'" & SqlStr(PA6) & "', 跟 = N'" & SqlStr(PA7) & "', 包裝確認時間 = N'" & SqlStr(PA8) & "', 裁斷時間 = N'" & SqlStr(PA9) & "', 針車時間 = N'" & SqlStr(PA10) & "', 成型時間 = N'" & SqlStr(PA11) & "', 驗貨時間 = N'" & SqlStr(PA12) & "', 工廠進度表備註1 = N'" & SqlStr(PA13) & "', 工廠進度表備註2 = N'" & SqlStr(PA14) & "' WHERE (客戶訂單號 LIKE N'" & SqlStr(PA15) & "') AND (GOODBOX LIKE N'" & SqlStr(PA16) & "') AND (APMA確認 LIKE N'" & SqlStr(PA17) & "') AND (TVW LIKE N'" & SqlStr(PA18) & "') AND (訂單數量 = N'" & SqlStr(PA19) & "')  AND (型體號碼 LIKE N'" & SqlStr(PA20) & "')"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_巨益列印清單()
        ConnOpen()
        ' Uses the same six-field match as SQL_森康列印清單, but reads PA23 to PA28, so one set of PA
        ' values can serve both updates without overlap. Only 材質 and 東莞業務備註 are written.
        SQL1 = "UPDATE 訂單控制表 Set 材質 = N'" & SqlStr(PA21) & "', 東莞業務備註 = N'" & SqlStr(PA22) & "'
                        WHERE (客戶訂單號 LIKE N'" & SqlStr(PA23) & "') AND (GOODBOX LIKE N'" & SqlStr(PA24) & "') AND (APMA確認 LIKE N'" & SqlStr(PA25) & "') AND 
                              (TVW LIKE N'" & SqlStr(PA26) & "') AND (訂單數量 = N'" & SqlStr(PA27) & "')  AND (型體號碼 LIKE N'" & SqlStr(PA28) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_CXL訂單紀錄表單()
        ConnOpen()

        If PA = "" Then
            ' TOP(500) applies only when there is no search, and the order is descending, so it
            ' keeps the 500 highest 訂單流水號. The search branch adds no %, so a column must match PA
            ' as a whole.
            SQL1 = "SELECT TOP(500) 訂單流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX AS 型體名稱, APMA確認 AS 顏色, TVW AS 楦型, 訂單數量, 客戶交期 AS 交期開始, 客戶交期1 AS 交期結束, 單價, 總金額, 備註, 生產工廠, 
                       訂單種類, BUYER, CFMSPEC AS 訂單屬性, CFMSAMPLE, TRIAL1, TRIAL2, TRIAL3, TRIAL4, 包裝確認時間, 貼標時間, 裁斷時間, 針車時間, 成型時間, 驗貨時間, 實際離廠日, 資料流水號, 明細建檔, LEATHER, LEA_Note, 
                       CXL, CXLTime, 出貨數量, PO_S_Date, Requested_XF, Confirm_XF, Revised_XF, Special_Packaging, Remarks, 出貨地, 楦頭號, 材質, 長期試穿, 面料, 副料, 中底, 鞋墊, 大底, 跟, 工廠進度表備註1, 
                       七號模具, 工廠進度表備註2, 國標測試, 客戶包裝確認, 東莞業務備註, 驗貨報告圖片
                    FROM 訂單控制表  
                    WHERE  CXL = '1'
                    ORDER BY 訂單流水號 DESC, 型體號碼, APMA確認, TVW"
        Else
            ' This search branch sorts by 訂單流水號 ascending, while the branch without a search sorts
            ' it descending.
            SQL1 = "SELECT 訂單流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX AS 型體名稱, APMA確認 AS 顏色, TVW AS 楦型, 訂單數量, 客戶交期 AS 交期開始, 客戶交期1 AS 交期結束, 單價, 總金額, 備註, 生產工廠, 
                       訂單種類, BUYER, CFMSPEC AS 訂單屬性, CFMSAMPLE, TRIAL1, TRIAL2, TRIAL3, TRIAL4, 包裝確認時間, 貼標時間, 裁斷時間, 針車時間, 成型時間, 驗貨時間, 實際離廠日, 資料流水號, 明細建檔, LEATHER, LEA_Note, 
                       CXL, CXLTime, 出貨數量, PO_S_Date, Requested_XF, Confirm_XF, Revised_XF, Special_Packaging, Remarks, 出貨地, 楦頭號, 材質, 長期試穿, 面料, 副料, 中底, 鞋墊, 大底, 跟, 工廠進度表備註1, 
                       七號模具, 工廠進度表備註2, 國標測試, 客戶包裝確認, 東莞業務備註, 驗貨報告圖片
                    FROM 訂單控制表
                    WHERE (CXL = '1') AND 
                         (訂單流水號 LIKE N'" & SqlStr(PA) & "' OR 年份季度 LIKE N'" & SqlStr(PA) & "' OR 客戶訂單號 LIKE N'" & SqlStr(PA) & "' OR 型體號碼 LIKE N'" & SqlStr(PA) & "' OR GOODBOX LIKE N'" & SqlStr(PA) & "' OR APMA確認 LIKE N'" & SqlStr(PA) & "' OR TVW LIKE N'" & SqlStr(PA) & "' OR 訂單數量 LIKE N'" & SqlStr(PA) & "' OR 客戶交期 LIKE N'" & SqlStr(PA) & "' OR 客戶交期1 LIKE N'" & SqlStr(PA) & "' OR 備註 LIKE N'" & SqlStr(PA) & "' OR 生產工廠 LIKE N'" & SqlStr(PA) & "' OR 訂單種類 LIKE N'" & SqlStr(PA) & "' OR BUYER LIKE N'" & SqlStr(PA) & "' OR CFMSPEC LIKE N'" & SqlStr(PA) & "')
                    ORDER BY 訂單流水號, 型體號碼, APMA確認, TVW"
        End If
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_量產出貨明細表單()
        ConnOpen()


        If PA = "" Then
            ' The kkk1 to kkk6 pieces are placed between the FROM clause and ORDER BY with no
            ' separator after them. Their joined text must therefore end in whitespace or a
            ' closing parenthesis, and may be empty.
            SQL1 = "SELECT  貨款匯入出款明細表.貨款流水號, 貨款匯入出款明細表.訂單流水號, 貨款匯入出款明細表.年份季度, 
                            貨款匯入出款明細表.客戶訂單號, 貨款匯入出款明細表.形體號, 貨款匯入出款明細表.顏色, 
                            貨款匯入出款明細表.楦型, 貨款匯入出款明細表.訂單數量, 貨款匯入出款明細表.出貨數量, 訂單控制表.備註, 
                            訂單控制表.生產工廠, 訂單控制表.訂單種類, 訂單控制表.工廠回復交期, 訂單控制表.客戶交期 AS 交期開始, 
                            訂單控制表.客戶交期1 AS 交期結束, 貨款匯入出款明細表.實際離廠日, 訂單控制表.明細建檔, 
                            訂單控制表.驗貨報告圖片, 貨款匯入出款明細表.資料流水號, 訂單控制表.驗報圖庫
                    FROM    貨款匯入出款明細表 LEFT OUTER JOIN 訂單控制表 ON 貨款匯入出款明細表.資料流水號 = 訂單控制表.資料流水號 
                   " & kkk1 & kkk2 & kkk3 & kkk4 & kkk5 & kkk6 & "ORDER BY 貨款匯入出款明細表.訂單流水號 DESC, 貨款匯入出款明細表.形體號, 貨款匯入出款明細表.顏色, 貨款匯入出款明細表.楦型"
        Else
            ' The search text is appended with AND, so the joined kkk1 to kkk6 text must already
            ' open a WHERE clause, or this statement is not valid.
            SQL1 = "SELECT  貨款匯入出款明細表.貨款流水號, 貨款匯入出款明細表.訂單流水號, 貨款匯入出款明細表.年份季度, 
                            貨款匯入出款明細表.客戶訂單號, 貨款匯入出款明細表.形體號, 貨款匯入出款明細表.顏色, 
                            貨款匯入出款明細表.楦型, 貨款匯入出款明細表.訂單數量, 貨款匯入出款明細表.出貨數量, 訂單控制表.備註, 
                            訂單控制表.生產工廠, 訂單控制表.訂單種類, 訂單控制表.工廠回復交期, 訂單控制表.客戶交期 AS 交期開始, 
                            訂單控制表.客戶交期1 AS 交期結束, 貨款匯入出款明細表.實際離廠日, 訂單控制表.明細建檔, 
                            訂單控制表.驗貨報告圖片, 貨款匯入出款明細表.資料流水號, 訂單控制表.驗報圖庫
                    FROM    貨款匯入出款明細表 LEFT OUTER JOIN 訂單控制表 ON 貨款匯入出款明細表.資料流水號 = 訂單控制表.資料流水號
                   " & kkk1 & kkk2 & kkk3 & kkk4 & kkk5 & kkk6 & "
                     AND (貨款匯入出款明細表.訂單流水號 LIKE '%" & SqlStr(PA) & "%' OR 貨款匯入出款明細表.客戶訂單號 LIKE '%" & SqlStr(PA) & "%' OR 貨款匯入出款明細表.形體號 LIKE '%" & SqlStr(PA) & "%' 
                          OR 貨款匯入出款明細表.顏色 LIKE '%" & SqlStr(PA) & "%' OR 貨款匯入出款明細表.楦型 LIKE '%" & SqlStr(PA) & "%' OR 訂單控制表.備註 LIKE '%" & SqlStr(PA) & "%') ORDER BY 貨款匯入出款明細表.訂單流水號 DESC, 貨款匯入出款明細表.形體號, 貨款匯入出款明細表.顏色, 貨款匯入出款明細表.楦型"
        End If

        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL_季節清單1()
        ConnOpen()
        SQL1 = "SELECT SEASON FROM 季節清單 ORDER BY SEASON DESC"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改訂單控制表4()
        ConnOpen()
        ' SQL_更改訂單控制表4 and SQL_貨款匯入出款明細表 write the same 實際離廠日 for one 資料流水號. Calling both keeps
        ' the control table and the payment table in step.
        SQL1 = "UPDATE 訂單控制表 SET 實際離廠日 = N'" & Format(量產出貨明細表.實際離場_dtp.Value, "yyyy/MM/dd") & "' WHERE 資料流水號 LIKE N'" & SqlStr(量產出貨明細表.資料流水號_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_貨款匯入出款明細表()
        ConnOpen()
        SQL1 = "UPDATE 貨款匯入出款明細表 SET 實際離廠日 = N'" & Format(量產出貨明細表.實際離場_dtp.Value, "yyyy/MM/dd") & "' WHERE 資料流水號 LIKE N'" & SqlStr(量產出貨明細表.資料流水號_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_基本資料載入()
        ConnOpen()
        ' The INNER JOIN drops orders whose 生產工廠 has no row in 工廠控制表. SUM adds 訂單數量 across the
        ' order's rows; for example, 300 and 200 give 500. If 工廠控制表 holds two rows for the same
        ' 工廠, every quantity is counted twice.
        SQL1 = "SELECT 訂單控制表.訂單流水號, 訂單控制表.客戶訂單號, 訂單控制表.生產工廠, 工廠控制表.供應商資料, 工廠控制表.供應商地址, SUM(訂單控制表.訂單數量) AS 訂單數量 FROM 訂單控制表 INNER JOIN 工廠控制表 ON 訂單控制表.生產工廠 = 工廠控制表.工廠 WHERE (訂單控制表.訂單流水號 LIKE '" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "') GROUP BY 訂單控制表.訂單流水號, 訂單控制表.客戶訂單號, 訂單控制表.生產工廠, 工廠控制表.供應商資料, 工廠控制表.供應商地址"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_訂單清單()
        ConnOpen()
        ' ProductName is taken from 訂單控制表.GOODBOX, not from the detail table. TOTAL adds the
        ' twenty size columns, and it is NULL if any one of them is NULL. The WHERE clause tests
        ' only 訂單明細表 columns, so control rows that have no detail row drop out despite the FULL
        ' OUTER JOIN.
        SQL1 = "SELECT      訂單明細表.訂單流水號, 訂單明細表.客戶訂單號, 訂單明細表.ItemNumber, 訂單控制表.GOODBOX AS ProductName, 
                            訂單明細表.Color, 訂單明細表.DM, 訂單明細表.[4], 訂單明細表.[4.5], 訂單明細表.[5], 訂單明細表.[5.5], 
                            訂單明細表.[6], 訂單明細表.[6.5], 訂單明細表.[7], 訂單明細表.[7.5], 訂單明細表.[8], 訂單明細表.[8.5], 訂單明細表.[9], 
                            訂單明細表.[9.5], 訂單明細表.[10], 訂單明細表.[10.5], 訂單明細表.[11], 訂單明細表.[11.5], 訂單明細表.[12], 
                            訂單明細表.[12.5], 訂單明細表.[13], 訂單明細表.[14], 
                            訂單明細表.[4] + 訂單明細表.[4.5] + 訂單明細表.[5] + 訂單明細表.[5.5] + 訂單明細表.[6] + 訂單明細表.[6.5] + 訂單明細表.[7]
                             + 訂單明細表.[7.5] + 訂單明細表.[8] + 訂單明細表.[8.5] + 訂單明細表.[9] + 訂單明細表.[9.5] + 訂單明細表.[10] + 訂單明細表.[10.5]
                             + 訂單明細表.[11] + 訂單明細表.[11.5] + 訂單明細表.[12] + 訂單明細表.[12.5] + 訂單明細表.[13] + 訂單明細表.[14] AS TOTAL,
                            訂單明細表.資料流水號
                FROM        訂單明細表 FULL OUTER JOIN
                            訂單控制表 ON 訂單明細表.資料流水號 = 訂單控制表.資料流水號
                WHERE      (訂單明細表.客戶訂單號 LIKE N'" & SqlStr(量產訂單明細表.Number_tb.Text) & "') AND (訂單明細表.訂單流水號 LIKE N'" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "')
                ORDER BY   資料流水號"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_訂單清單1()
        ConnOpen()
        ' Same as SQL_訂單清單, but it also returns 訂單控制表.備註 and sorts by ProductName and then Color
        ' instead of 資料流水號.
        SQL1 = "SELECT      訂單明細表.訂單流水號, 訂單明細表.客戶訂單號, 訂單明細表.ItemNumber, 訂單控制表.GOODBOX AS ProductName, 
                            訂單明細表.Color, 訂單明細表.DM, 訂單明細表.[4], 訂單明細表.[4.5], 訂單明細表.[5], 訂單明細表.[5.5], 
                            訂單明細表.[6], 訂單明細表.[6.5], 訂單明細表.[7], 訂單明細表.[7.5], 訂單明細表.[8], 訂單明細表.[8.5], 訂單明細表.[9], 
                            訂單明細表.[9.5], 訂單明細表.[10], 訂單明細表.[10.5], 訂單明細表.[11], 訂單明細表.[11.5], 訂單明細表.[12], 
                            訂單明細表.[12.5], 訂單明細表.[13], 訂單明細表.[14], 
                            訂單明細表.[4] + 訂單明細表.[4.5] + 訂單明細表.[5] + 訂單明細表.[5.5] + 訂單明細表.[6] + 訂單明細表.[6.5] + 訂單明細表.[7]
                             + 訂單明細表.[7.5] + 訂單明細表.[8] + 訂單明細表.[8.5] + 訂單明細表.[9] + 訂單明細表.[9.5] + 訂單明細表.[10] + 訂單明細表.[10.5]
                             + 訂單明細表.[11] + 訂單明細表.[11.5] + 訂單明細表.[12] + 訂單明細表.[12.5] + 訂單明細表.[13] + 訂單明細表.[14] AS TOTAL,
                            訂單明細表.資料流水號, 訂單控制表.備註
                FROM        訂單明細表 FULL OUTER JOIN
                            訂單控制表 ON 訂單明細表.資料流水號 = 訂單控制表.資料流水號
                WHERE      (訂單明細表.客戶訂單號 LIKE N'" & SqlStr(量產訂單明細表.Number_tb.Text) & "') AND (訂單明細表.訂單流水號 LIKE N'" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "')
                ORDER BY   ProductName, 訂單明細表.Color"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_訂單附件資料()
        ConnOpen()
        SQL1 = "SELECT 訂單流水號, 附件數 FROM 訂單附件資料 WHERE 訂單流水號 LIKE N'" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "' ORDER BY 附件數"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_訂單控制表1()
        ConnOpen()
        SQL1 = "SELECT  資料流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX AS 型體名稱, APMA確認 AS 顏色, TVW AS 楦型, 訂單數量, 工廠回復交期 AS 工廠交期, 客戶交期 AS 交期開始, 客戶交期1 AS 交期結束, 
                        單價, 總金額, 備註, 生產工廠, 訂單種類, BUYER, CFMSPEC, CFMSAMPLE, TRIAL1, TRIAL2, TRIAL3, TRIAL4, 包裝確認時間, 貼標時間, 裁斷時間, 針車時間, 成型時間, 驗貨時間, 實際離廠日, 
                        訂單流水號, 明細建檔, LEATHER, LEA_Note, CXL, CXLTime, 出貨數量, PO_S_Date, Requested_XF, Confirm_XF, Revised_XF, Special_Packaging, Remarks, 出貨地, 楦頭號, 材質, 長期試穿, 
                        面料, 副料, 中底, 鞋墊, 大底, 跟, 工廠進度表備註1, 七號模具, 工廠進度表備註2, 國標測試, 客戶包裝確認, 東莞業務備註, 驗貨報告圖片
                FROM    訂單控制表 WHERE 訂單流水號 LIKE N'" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "' ORDER BY 資料流水號"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_客戶控制表()

        ConnOpen()
        SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表"


        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_查詢資料()
        ConnOpen()
        ' The INNER JOIN on the address text returns nothing when the header's DeliveryAddress has
        ' no row in DELIVERYADDRESS. It returns one row per match when several rows share that
        ' address.
        SQL1 = "SELECT 訂單明細表抬頭.客戶訂單號, 訂單明細表抬頭.訂單流水號, 訂單明細表抬頭.ModeOfDelivery, 訂單明細表抬頭.DeliveryTerms, 訂單明細表抬頭.OrgShipDate, 訂單明細表抬頭.FromPort, 訂單明細表抬頭.ToPort, 訂單明細表抬頭.ShippingCarrier, 訂單明細表抬頭.VendorReference, 訂單明細表抬頭.ModifiedDate, 訂單明細表抬頭.CustomerName, 訂單明細表抬頭.ShipDate, 訂單明細表抬頭.SalesOrder, 訂單明細表抬頭.DeliveryAddress, 訂單明細表抬頭.下單日, 訂單明細表抬頭.交期, 訂單明細表抬頭.ETADate, 訂單明細表抬頭.CreatedDate, 訂單明細表抬頭.Brand, 訂單明細表抬頭.CustomerRequisition, DELIVERYADDRESS.REMARK FROM 訂單明細表抬頭 INNER JOIN DELIVERYADDRESS ON 訂單明細表抬頭.DeliveryAddress = DELIVERYADDRESS.DELIVERYADDRESS WHERE (訂單明細表抬頭.客戶訂單號 LIKE '" & SqlStr(量產訂單明細表.Number_tb.Text) & "') AND (訂單明細表抬頭.訂單流水號 LIKE '" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_一筆鞋型圖片資料庫1()
        ConnOpen()
        ' SQL_一筆鞋型圖片資料庫1 to 3 read PA5, and SQL_一筆鞋型圖片資料庫4 to 6 run the same three queries on PA6.
        ' Variants 2 and 5 drop the 設計圖 category filter, so any picture of that 形體號 can be
        ' returned.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 形體號 LIKE N'" & SqlStr(PA5) & "'  AND 類別 LIKE N'設計圖'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_一筆鞋型圖片資料庫2()
        ConnOpen()
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 形體號 LIKE N'" & SqlStr(PA5) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_一筆鞋型圖片資料庫3()
        ConnOpen()
        SQL1 = "SELECT 圖片 FROM 鞋樣素描圖控制表 WHERE 型體編號 LIKE N'" & SqlStr(PA5) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_一筆訂單附件資料()
        ConnOpen()
        ' 訂單流水號 and 附件數 must both match, so this returns at most one attachment picture from one
        ' order.
        SQL1 = "SELECT TOP(1) 圖片 FROM 訂單附件資料 WHERE 訂單流水號 LIKE N'" & SqlStr(PA6) & "' AND 附件數 LIKE N'" & SqlStr(PA7) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_一筆鞋型圖片資料庫4()
        ConnOpen()
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 形體號 LIKE N'" & SqlStr(PA6) & "'  AND 類別 LIKE N'設計圖'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_一筆鞋型圖片資料庫5()
        ConnOpen()
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 形體號 LIKE N'" & SqlStr(PA6) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_一筆鞋型圖片資料庫6()
        ConnOpen()
        SQL1 = "SELECT 圖片 FROM 鞋樣素描圖控制表 WHERE 型體編號 LIKE N'" & SqlStr(PA6) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_DELIVERYADDRESS2()
        ConnOpen()
        SQL1 = "SELECT DELIVERYADDRESS FROM DELIVERYADDRESS WHERE REMARK LIKE '" & SqlStr(量產訂單明細表.Remark_cb.Text) & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改訂單明細表抬頭()
        ConnOpen()
        ' The DTPs array must hold at least seven entries. Index 0 goes to CreatedDate, 1 to
        ' OrgShipDate, 2 to ModifiedDate, 3 to ShipDate, 4 to 下單日, 5 to 交期 and 6 to ETADate.
        SQL1 = "UPDATE 訂單明細表抬頭 SET ModeOfDelivery = N'" & SqlStr(量產訂單明細表.Delivery_cb.Text) & "', DeliveryTerms = N'" & SqlStr(量產訂單明細表.Terms_cb.Text) & "', FromPort = N'" & SqlStr(量產訂單明細表.FromPort_cb.Text) & "', ToPort = N'" & SqlStr(量產訂單明細表.ToPort_cb.Text) & "', 
                                          工廠 = N'" & SqlStr(量產訂單明細表.工廠_tb.Text) & "', DeliveryAddress = N'" & SqlStr(量產訂單明細表.DeliveryAddress_tb.Text) & "', CustomerRequisition = N'" & SqlStr(量產訂單明細表.CustomerRequisition_tb.Text) & "', OrgShipDate = N'" & SqlStr(DTPs(1)) & "', 
                                          ShippingCarrier = N'" & SqlStr(量產訂單明細表.ShippingCarrier_tb.Text) & "', VendorReference = N'" & SqlStr(量產訂單明細表.VendorReference_tb.Text) & "', ModifiedDate = N'" & SqlStr(DTPs(2)) & "', ShipDate = N'" & SqlStr(DTPs(3)) & "', 
                                          SalesOrder = N'" & SqlStr(量產訂單明細表.SalesOrder_tb.Text) & "', CustomerName = N'" & SqlStr(量產訂單明細表.CustomerName_tb.Text) & "', 下單日 = N'" & SqlStr(DTPs(4)) & "', 交期 = N'" & SqlStr(DTPs(5)) & "', ETADate = N'" & SqlStr(DTPs(6)) & "', 
                                          CreatedDate = N'" & SqlStr(DTPs(0)) & "', Brand = N'" & SqlStr(量產訂單明細表.Brand_cb.Text) & "'
                WHERE (訂單流水號 LIKE N'" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "')"


        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改訂單控制表5()
        ConnOpen()
        ' PA8 to PA13 supply the values in the order of the SET list, and PA14 selects the row by
        ' 資料流水號.
        SQL1 = "UPDATE 訂單控制表 SET 訂單數量 = N'" & SqlStr(PA8) & "', 客戶交期 = N'" & SqlStr(PA9) & "', 客戶交期1 = N'" & SqlStr(PA10) & "', 備註 = N'" & SqlStr(PA11) & "', 工廠回復交期 = N'" & SqlStr(PA12) & "', BUYER = N'" & SqlStr(PA13) & "'
                    WHERE (資料流水號 LIKE N'" & SqlStr(PA14) & "')"


        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改訂單明細表1()
        ConnOpen()
        ' Sizes [4] to [13] take PA15 to PA33 in order, size [14] takes PA7, and PA4 selects the
        ' row by 資料流水號. The caller must therefore fill PA4 and PA7 as well as PA15 to PA33.
        SQL1 = "UPDATE 訂單明細表 SET [4] = N'" & SqlStr(PA15) & "', [4.5] = N'" & SqlStr(PA16) & "', [5] = N'" & SqlStr(PA17) & "', [5.5] = N'" & SqlStr(PA18) & "', [6] = N'" & SqlStr(PA19) & "', [6.5] = N'" & SqlStr(PA20) & "', [7] = N'" & SqlStr(PA21) & "', [7.5] = N'" & SqlStr(PA22) & "', [8] = N'" & SqlStr(PA23) & "', [8.5] = N'" & SqlStr(PA24) & "', [9] = N'" & SqlStr(PA25) & "', [9.5] = N'" & SqlStr(PA26) & "', [10] = N'" & SqlStr(PA27) & "', [10.5] = N'" & SqlStr(PA28) & "', [11] = N'" & SqlStr(PA29) & "', [11.5] = N'" & SqlStr(PA30) & "', [12] = N'" & SqlStr(PA31) & "', [12.5] = N'" & SqlStr(PA32) & "', [13] = N'" & SqlStr(PA33) & "', [14] = N'" & SqlStr(PA7) & "'
                    WHERE (資料流水號 LIKE N'" & SqlStr(PA4) & "')"


        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_訂單附件資料1()
        ConnOpen()
        ' Descending order puts the largest 附件數 for the order in the first row.
        SQL1 = "SELECT 附件數 FROM 訂單附件資料 WHERE 訂單流水號 LIKE N'" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "' ORDER BY 附件數 DESC"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增訂單附件資料()
        ConnOpen()
        ' OPENROWSET BULK with SINGLE_BLOB reads the whole file as one value, BULKCOLUMN, and that
        ' value is stored in 圖片. The SQL Server process opens the path, so the file must be
        ' reachable from the server. GetFileName keeps only the file name from TextBox4, dropping
        ' its folder.
        SQL1 = "INSERT INTO 訂單附件資料 (訂單流水號, 附件數, 圖片) SELECT N'" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "',N'" & SqlStr(量產訂單明細表.TextBox3.Text) & "',
                                          BULKCOLUMN FROM OPENROWSET ( BULK '" & SqlStr(FTP實體位置 & AA(1) & "\" & System.IO.Path.GetFileName(量產訂單明細表.TextBox4.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        CmdSet_For_dr()

    End Sub

    Friend Sub SQL_訂單附件資料3()
        ConnOpen()
        ' Reads back the picture stored under the same 訂單號_tb and TextBox3 values that
        ' SQL_新增訂單附件資料 writes.
        SQL1 = "SELECT TOP(1) 圖片 FROM 訂單附件資料 WHERE 訂單流水號 LIKE N'" & SqlStr(量產訂單明細表.訂單號_tb.Text) & "' AND 附件數 LIKE N'" & SqlStr(量產訂單明細表.TextBox3.Text) & "'"
        CmdSet_For_dr()

    End Sub

End Module
