Module SQL_採購系統管理

    '一般物料請購單明細表

    Sub SQL_一般物料請購單明細表()

        ConnOpen()

        ' 金額 is computed for each row as 數量 * 單價 rather than read from the table, so 3 and 12.5
        ' give 37.5. Lines come back in 項次 order for the number on the application form.
        SQL1 = "SELECT 請購單號, 項次, 品名, 規格, 備註, 數量, 單價, 數量 * 單價 AS 金額, 用途 FROM 一般物料請購單明細表 
                WHERE 請購單號 LIKE N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "' ORDER BY 項次"

        '顯示完整表
        CmdSet_For_DGV()

    End Sub
    '一般物料請購單明細表
    Sub SQL_一般物料請購單明細表1()

        ConnOpen()

        ' This is the same line query as the application version, but it is keyed by the number on
        ' the approval form.
        SQL1 = "SELECT 請購單號, 項次, 品名, 規格, 備註, 數量, 單價, 數量 * 單價 AS 金額, 用途 FROM 一般物料請購單明細表 
                WHERE 請購單號 LIKE N'" & 一般物料請購單核准.一般物料請購單號_tb.Text & "' ORDER BY 項次"

        '顯示完整表
        CmdSet_For_DGV()

    End Sub
    '查詢一般物料請購單明細
    Sub SQL_查詢明細()

        ConnOpen()

        ' This copy of the line query reads the requisition number from the overview form.
        SQL1 = "SELECT 請購單號, 項次, 品名, 規格, 備註, 數量, 單價, 數量 * 單價 AS 金額, 用途 FROM 一般物料請購單明細表 
                WHERE 請購單號 LIKE N'" & 一般物料請購單一覽表.一般物料請購單號_tb.Text & "' ORDER BY 項次"

        '顯示完整表
        CmdSet_For_DGV()

    End Sub

    '一般物料請購單控制表

    '未審核清單
    Sub SQL_未審核清單()

        ConnOpen()

        ' A department value of "NA" lists every applicant's requisitions; any other value limits
        ' the list to rows whose 申請人 matches gUserName.
        If 登入人部門 = "NA" Then

            ' 核准人 holds the approval state as text. Empty means not yet reviewed, a value starting
            ' with 作廢 means voided, and anything else is the approver's name. LIKE N'' with no
            ' wildcard matches only the empty string. LEFT(...,10) keeps the first ten characters
            ' of the stored date text.
            SQL1 = "SELECT 請購單號, 申請人, LEFT(申請日期, 10) AS 申請日期, 核准人, LEFT(核准日期, 10) AS 核准日期 FROM 一般物料請購單控制表 WHERE (核准人 LIKE N'') ORDER BY 請購單號 DESC"

        Else

            SQL1 = "SELECT 請購單號, 申請人, LEFT(申請日期, 10) AS 申請日期, 核准人, LEFT(核准日期, 10) AS 核准日期 FROM 一般物料請購單控制表 WHERE (申請人 LIKE N'" & gUserName & "') AND (核准人 LIKE N'') ORDER BY 請購單號 DESC"

        End If
        '顯示完整表
        CmdSet_For_DGV()

    End Sub
    '未批準清單
    Sub SQL_未核准清單()

        ConnOpen()

        If 登入人部門 = "NA" Then

            ' This matches the 作廢- prefix written by SQL_一般物料作廢, so voided requisitions are listed
            ' whoever voided them.
            SQL1 = "SELECT 請購單號, 申請人, LEFT(申請日期, 10) AS 申請日期, 核准人, LEFT(核准日期, 10) AS 核准日期 FROM 一般物料請購單控制表 WHERE (核准人 LIKE N'作廢%') ORDER BY 請購單號 DESC"

        Else

            SQL1 = "SELECT 請購單號, 申請人, LEFT(申請日期, 10) AS 申請日期, 核准人, LEFT(核准日期, 10) AS 核准日期 FROM 一般物料請購單控制表 WHERE (申請人 LIKE N'" & gUserName & "') AND (核准人 LIKE N'作廢%') ORDER BY 請購單號 DESC"

        End If

        '顯示完整表
        CmdSet_For_DGV()

    End Sub
    '已審核
    Sub SQL_審核清單()

        ConnOpen()

        If 登入人部門 = "NA" Then

            ' Approved means 核准人 is neither empty nor voided. This list also returns the purchase
            ' flag, the payment flag and the linked petty-cash number.
            SQL1 = "SELECT 請購單號, 申請人, LEFT(申請日期, 10) AS 申請日期, 核准人, LEFT(核准日期, 10) AS 核准日期, 已採購, 轉請款, 零用金單號 FROM 一般物料請購單控制表 WHERE (核准人 NOT LIKE N'') AND (核准人 NOT LIKE N'作廢%') ORDER BY 請購單號 DESC"

        Else

            SQL1 = "SELECT 請購單號, 申請人, LEFT(申請日期, 10) AS 申請日期, 核准人, LEFT(核准日期, 10) AS 核准日期, 已採購, 轉請款, 零用金單號 FROM 一般物料請購單控制表 WHERE (申請人 LIKE N'" & gUserName & "') AND (核准人 NOT LIKE N'') AND (核准人 NOT LIKE N'作廢%') ORDER BY 請購單號 DESC"

        End If

        '顯示完整表
        CmdSet_For_DGV()

    End Sub
    '刪除尚未存檔請購單
    Sub SQL_刪除尚未存檔請購單控制表()

        ConnOpen()

        ' This removes only the header row. The lines are removed by SQL_刪除尚未存檔請購單明細表, so
        ' discarding an unsaved requisition takes both calls.
        SQL1 = "DELETE FROM 一般物料請購單控制表 WHERE (請購單號 LIKE N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    Sub SQL_刪除尚未存檔請購單明細表()

        ConnOpen()

        ' This is the detail counterpart of the header delete above. With no wildcard in the
        ' number, LIKE acts as an exact match.
        SQL1 = "DELETE FROM 一般物料請購單明細表 WHERE (請購單號 LIKE N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '新增
    Sub SQL_查詢請購單號()

        ConnOpen()

        ' TOP (1) returns at most one row, which is enough to tell whether this requisition number
        ' already exists before SQL_新增一般物料請購單控制表 inserts it.
        SQL1 = "SELECT TOP (1)  請購單號 FROM 一般物料請購單控制表 WHERE ( 請購單號 LIKE N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    Sub SQL_新增一般物料請購單控制表()

        ConnOpen()

        ' The new header starts with an empty 核准人, which puts it in SQL_未審核清單. 已採購 and 轉請款 start
        ' at '0' and are set to '1' later by SQL_一般物料已採購 and SQL_修改請購單控制表.
        SQL1 = "INSERT INTO 一般物料請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 已採購, 轉請款, 零用金單號) VALUES (N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "',N'" & gUserName & "',N'" & DTP & "',N'',N'',N'0',N'0',N'')"

        CmdSet_For_dr()

    End Sub
    '修改（變更內容後存檔）
    Sub SQL_修改一般物料請購單明細表()

        ConnOpen()

        SQL1 = "UPDATE 一般物料請購單明細表 SET  品名 = @P1, 規格 = @P2, 
                                                 備註 = @P3, 數量 = @P4, 
                                                 單價 = @P5, 用途 = @P6 
                   WHERE (請購單號 LIKE @P7 AND 項次 LIKE @P8)"

        ' Arguments follow placeholder order. PA through PA5 fill @P1–@P6 (品名 to 用途), the form's
        ' requisition number fills @P7, and PA6 fills @P8, the 項次 that picks the row.
        CmdSet_For_dr(PA, PA1, PA2, PA3, PA4, PA5, 一般物料請購單申請.一般物料請購單號_tb.Text, PA6)

    End Sub
    '新增時查詢最後一行項次
    Sub SQL_查詢最後一筆項次()

        ConnOpen()

        ' Sorting 項次 descending and taking one row gives the highest line number of this
        ' requisition, or no row when it has no lines yet.
        SQL1 = "SELECT TOP(1) 項次 FROM 一般物料請購單明細表 WHERE 請購單號 LIKE N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "' ORDER BY 項次 DESC"

        CmdSet_For_dr()

    End Sub
    '新增或刪除時項次重排
    Sub SQL_新增一般物料請購單明細表()

        ConnOpen()

        ' This adds an empty line under 新項次 with 數量 and 單價 set to '0', so its computed 金額 is 0
        ' until it is edited through SQL_修改一般物料請購單明細表.
        SQL1 = "INSERT INTO 一般物料請購單明細表 (請購單號, 品名, 規格, 備註, 數量, 單價, 用途, 項次) VALUES (N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "',N'',N'',N'',N'0',N'0',N'',N'" & 新項次 & "')"

        CmdSet_For_dr()

    End Sub
    Sub SQL_刪除一般物料請購單明細表()

        ConnOpen()

        ' This deletes only the line whose 項次 is in the form's 項次 box. The statement does not
        ' renumber the remaining lines.
        SQL1 = "DELETE FROM 一般物料請購單明細表 WHERE (請購單號 LIKE N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "' AND 項次 LIKE N'" & 一般物料請購單申請.項次_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    Sub SQL_修改項次()

        ConnOpen()

        SQL1 = "UPDATE 一般物料請購單明細表 SET 項次 = N'" & 新項次 & "' WHERE (請購單號 LIKE N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "' AND 項次 LIKE N'" & PA9 & "')"

        CmdSet_For_dr()

    End Sub
    '刪除單頭
    Sub SQL_刪除一般物料請購單控制表()

        ConnOpen()

        ' This statement matches SQL_刪除尚未存檔請購單控制表. It removes only the header; SQL_刪除一般物料請購單明細表1
        ' removes the lines.
        SQL1 = "DELETE FROM 一般物料請購單控制表 WHERE (請購單號 LIKE N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '刪除單身
    Sub SQL_刪除一般物料請購單明細表1()

        ConnOpen()

        SQL1 = "DELETE FROM 一般物料請購單明細表 WHERE (請購單號 LIKE N'" & 一般物料請購單申請.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '一般物料核准
    Sub SQL_一般物料核准()

        ConnOpen()

        ' This writes the current user and DTP into the header, which moves the requisition from
        ' SQL_未審核清單 to SQL_審核清單. It matches the number with = rather than LIKE.
        SQL1 = "UPDATE 一般物料請購單控制表 SET 核准人 = N'" & gUserName & "', 核准日期 = N'" & DTP & "' WHERE (請購單號 = N'" & 一般物料請購單核准.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '一般物料作廢
    Sub SQL_一般物料作廢()

        ConnOpen()

        ' Voiding also fills 核准人, but with 作廢- before the user name. SQL_未核准清單 matches that prefix
        ' and SQL_審核清單 excludes it.
        SQL1 = "UPDATE 一般物料請購單控制表 SET 核准人 = N'作廢-" & gUserName & "', 核准日期 = N'" & DTP & "' WHERE (請購單號 = N'" & 一般物料請購單核准.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '查詢已採購
    Sub SQL_查詢已採購()

        ConnOpen()

        ' This reads the purchase flag, '0' or '1' as written by this module, for the number on
        ' the overview form.
        SQL1 = "SELECT 已採購 FROM 一般物料請購單控制表 WHERE ( 請購單號 LIKE N'" & 一般物料請購單一覽表.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '一般物料已採購
    Sub SQL_一般物料已採購()

        ConnOpen()

        ' This sets the flag to '1'. Nothing in this module sets it back to '0'.
        SQL1 = "UPDATE 一般物料請購單控制表 SET 已採購 = N'1' WHERE (請購單號 = N'" & 一般物料請購單一覽表.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub

    '轉請款判斷是否已寫入零用金單號
    Sub SQL_查詢轉請款()

        ConnOpen()

        ' 轉請款 is set to '1' by SQL_修改請購單控制表 when a petty-cash record is linked.
        SQL1 = "SELECT 轉請款 FROM 一般物料請購單控制表 WHERE ( 請購單號 LIKE N'" & 一般物料請購單一覽表.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '查詢單號是否有曾經生成過
    Sub SQL_流水號新增()

        ConnOpen()

        ' This checks whether the serial number in WWW is already used in 零用金支付表; at most one row
        ' comes back.
        SQL1 = "SELECT TOP (1)  流水號 FROM 零用金支付表 WHERE ( 流水號 LIKE N'" & WWW & "')"

        CmdSet_For_dr()

    End Sub
    '新增零用金單頭
    Sub SQL_新增零用金支付表()

        ConnOpen()

        ' This creates the petty-cash header under WWW with the user's department, the user's name
        ' and DTP. The review, approval, accounting and cashier fields start empty, and the ledger
        ' number comes from the overview form's combo box.
        SQL1 = "INSERT INTO 零用金支付表 (流水號, 部門, 申請人, 申請日期, 審核人, 審核日期, 核准人, 核准日期, 會計, 作帳日期, 出納, 出納日期, 核准圖檔, 簽名編碼, 備註,帳本編號) VALUES (N'" & WWW & "',N'" & 登入人部門 & "',N'" & gUserName & "',N'" & DTP & "',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'" & 一般物料請購單一覽表.帳本編號_cb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '新增零用金單身
    Sub SQL_新增零用金支付明細()

        ConnOpen()


        SQL1 = "INSERT INTO 零用金支付明細 (流水號, 用途, 金額, 備註, 項次) VALUES (@P1,@P2,@P3,@P4,@P5)"

        ' WWW fills @P1 (流水號), tying each line to the header from SQL_新增零用金支付表. PA to PA3 then
        ' fill 用途, 金額, 備註 and 項次 in that order.
        CmdSet_For_dr(WWW, PA, PA1, PA2, PA3)

    End Sub
    '一般物料請購單標記是否轉請款,零用金單號並記錄流水號
    Sub SQL_修改請購單控制表()

        ConnOpen()

        ' This links the requisition to the petty-cash record by storing WWW in 零用金單號 and setting
        ' 轉請款 to '1'. SQL_審核清單 returns both columns.
        SQL1 = "UPDATE 一般物料請購單控制表 SET 轉請款 = N'1', 零用金單號 = '" & WWW & "' WHERE (請購單號 = N'" & 一般物料請購單一覽表.一般物料請購單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub

    '下拉選單廠商類別清單
    Sub SQL_廠商類別()

        ConnOpen()

        ' In 供應商清單 this module uses 公司傳真3 as the vendor category (see SQL_公司傳真 and SQL_新增供應商清單).
        ' This query therefore lists active vendors (停用 = 0) of the category chosen on the slip
        ' form.
        SQL1 = "SELECT 廠商, 供應商編碼 FROM 供應商清單 WHERE 公司傳真3 LIKE '" & 樣品物料調料單申請.廠商類別_cb.Text & "' AND 停用 = 0 ORDER BY 廠商"

        CmdSet_For_dr()

    End Sub
    Sub SQL_廠商停用()

        ConnOpen()

        ' This lists all vendors whose 停用 is 0, whatever their category.
        SQL1 = "SELECT 廠商, 供應商編碼 FROM 供應商清單 WHERE 停用 = 0 ORDER BY 廠商"

        CmdSet_For_dr()

    End Sub
    '關聯人員表單
    Sub SQL_權限表()

        ConnOpen()


        ' This returns names whose CC49 value is 0. SQL_使用者表 runs the same query.
        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 WHERE (CC49 = 0) ORDER BY 姓名"

        CmdSet_For_dr()

    End Sub
    '客戶清單為關聯表
    Sub SQL_客戶表()

        ConnOpen()


        SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 ORDER BY 客戶簡稱"

        CmdSet_For_dr()

    End Sub
    '元件類型清單
    Sub SQL_公司傳真()


        ConnOpen()


        ' GROUP BY returns each distinct 公司傳真3 value once, under the alias 類別.
        SQL1 = "SELECT 公司傳真3 AS 類別 FROM 供應商清單 GROUP BY 公司傳真3 ORDER BY 公司傳真3"
        CmdSet_For_dr()

    End Sub
    '聯繫人
    Sub SQL_查詢公司電話()

        ConnOpen()


        ' This looks up the company name, phone and first contact for the chosen vendor code.
        ' SQL_供應商清單, SQL_聯繫人 and SQL_公司電話1 run the same lookup for other controls.
        SQL1 = "SELECT 公司名, 公司電話1, 聯繫人1 FROM 供應商清單 WHERE (供應商編碼 LIKE '" & 樣品物料調料單申請.供應商編碼_cb.Text & "') ORDER BY 廠商"

        CmdSet_For_dr()

    End Sub

    'DGV顯示

    '審核清單
    Sub SQL_調料單清單()

        ConnOpen()

        ' An empty PA returns every slip still awaiting a signature. Otherwise the text is wrapped
        ' as %PA% and tested against each listed column, so '05' finds slips whose number, vendor,
        ' month, date or names contain 05.
        If PA = "" Then

            ' The INNER JOIN drops headers whose 供應商編號 has no match in 供應商清單. A header just
            ' inserted by SQL_新增樣品物料調料單抬頭 carries an empty code, so it joins only after a code
            ' found in 供應商清單 is saved.
            SQL1 = "SELECT 樣品物料調料單抬頭.調料單號, 供應商清單.廠商, 樣品物料調料單抬頭.客戶, 樣品物料調料單抬頭.SHOW年, 
                           樣品物料調料單抬頭.SHOW月, 樣品物料調料單抬頭.日期, 樣品物料調料單抬頭.發件人, 樣品物料調料單抬頭.收件人, 
                           樣品物料調料單抬頭.制表人, 樣品物料調料單抬頭.核准簽名, 樣品物料調料單抬頭.供應商編號
                    FROM 樣品物料調料單抬頭 INNER JOIN
                         供應商清單 ON 樣品物料調料單抬頭.供應商編號 = 供應商清單.供應商編碼
                    WHERE (樣品物料調料單抬頭.核准簽名 LIKE '')
                    ORDER BY 樣品物料調料單抬頭.SHOW年, 樣品物料調料單抬頭.SHOW月"

        Else

            SQL1 = "SELECT 樣品物料調料單抬頭.調料單號, 供應商清單.廠商, 樣品物料調料單抬頭.客戶, 樣品物料調料單抬頭.SHOW年, 
                           樣品物料調料單抬頭.SHOW月, 樣品物料調料單抬頭.日期, 樣品物料調料單抬頭.發件人, 樣品物料調料單抬頭.收件人, 
                           樣品物料調料單抬頭.制表人, 樣品物料調料單抬頭.核准簽名, 樣品物料調料單抬頭.供應商編號
                    FROM 樣品物料調料單抬頭 INNER JOIN
                         供應商清單 ON 樣品物料調料單抬頭.供應商編號 = 供應商清單.供應商編碼
                    WHERE (樣品物料調料單抬頭.核准簽名 LIKE '') AND ((樣品物料調料單抬頭.調料單號 LIKE @P1) OR (供應商清單.廠商 LIKE @P1) OR 
                          (樣品物料調料單抬頭.客戶 LIKE @P1) OR 
                          (樣品物料調料單抬頭.SHOW年 LIKE @P1) OR (樣品物料調料單抬頭.SHOW月 LIKE @P1) OR (樣品物料調料單抬頭.日期 LIKE @P1) OR 
                          (樣品物料調料單抬頭.發件人 LIKE @P1) OR (樣品物料調料單抬頭.收件人 LIKE @P1) OR (樣品物料調料單抬頭.制表人 LIKE @P1)) 
                    ORDER BY 樣品物料調料單抬頭.SHOW年, 樣品物料調料單抬頭.SHOW月"

        End If

        ' The wildcard argument is passed in both branches, but only the filtered text contains
        ' @P1 to receive it.
        CmdSet_For_DGV("%" & PA & "%")

    End Sub
    '明細
    Sub SQL_明細清單()

        ConnOpen()

        ' This returns the slip lines for the application form, with 金額 computed as 數量 * 單價 and
        ' rows in item order.
        SQL1 = "SELECT 調料單號, 項次, 名稱, 規格, 顏色, 單位, 數量, 單價, 數量 * 單價 AS 金額, 備註 FROM  樣品物料調料單明細 WHERE 調料單號 LIKE N'" & 樣品物料調料單申請.樣品物料調料單單號_tb.Text & "' ORDER BY 項次"

        CmdSet_For_DGV()

    End Sub
    '刪除所有沒編輯
    Sub SQL_刪除樣品物料調料單抬頭()

        ConnOpen()

        ' This removes the header for the slip number on the application form. SQL_刪除樣品物料調料單明細
        ' removes its lines in a separate statement.
        SQL1 = "DELETE FROM 樣品物料調料單抬頭 WHERE (調料單號 LIKE N'" & 樣品物料調料單申請.樣品物料調料單單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    Sub SQL_刪除樣品物料調料單明細()

        ConnOpen()

        SQL1 = "DELETE FROM 樣品物料調料單明細 WHERE (調料單號 LIKE N'" & 樣品物料調料單申請.樣品物料調料單單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub

    '查詢年份清單
    Sub SQL_年份清單()

        ConnOpen()


        SQL1 = "SELECT 年份 FROM 年份清單 ORDER BY 年份"

        CmdSet_For_dr()

    End Sub
    '聯繫人
    Sub SQL_供應商清單()

        ConnOpen()


        SQL1 = "SELECT 公司名, 公司電話1, 聯繫人1 FROM 供應商清單 WHERE (供應商編碼 LIKE '" & 樣品物料調料單申請.供應商編碼_cb.Text & "') ORDER BY 廠商"

        CmdSet_For_dr()

    End Sub

    '確認單號是否有曾經生成過
    Sub SQL_新增調料單號()

        ConnOpen()

        ' This is the existence check for the slip number before SQL_新增樣品物料調料單抬頭 inserts it; at
        ' most one row returns.
        SQL1 = "SELECT TOP (1)  調料單號 FROM 樣品物料調料單抬頭 WHERE ( 調料單號 LIKE N'" & 樣品物料調料單申請.樣品物料調料單單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub

    Sub SQL_新增樣品物料調料單抬頭()

        ConnOpen()

        ' The new header gets only its number and DTP. Every other field, including 核准簽名 and
        ' 供應商編號, starts empty.
        SQL1 = "INSERT INTO 樣品物料調料單抬頭 (調料單號, 日期, 發件人, 收件人, 客戶, 制表人, 核准簽名, 供應商編號, SHOW年, SHOW月) VALUES (N'" & 樣品物料調料單申請.樣品物料調料單單號_tb.Text & "',N'" & DTP & "',N'',N'',N'',N'',N'',N'',N'',N'')"

        CmdSet_For_dr()

    End Sub

    '修改（變更內容後存檔）
    Sub SQL_修改樣品物料調料單抬頭()

        ConnOpen()

        SQL1 = "UPDATE 樣品物料調料單抬頭 SET  日期 = @P1, 發件人 = @P2, 收件人 = @P3, 客戶 = @P4, 制表人 = @P5, 供應商編號 = @P6, SHOW年 = @P7, SHOW月 = @P8 WHERE (調料單號 LIKE @P9)"
        ' Arguments match @P1–@P9 in order: DTP to 日期, 發件人_cb to 發件人, 提取人_cb to 收件人, for_cb to 客戶,
        ' and gUserName to 制表人, so each save overwrites 制表人. The vendor code, year and month
        ' follow, then the slip number for the WHERE.
        CmdSet_For_dr(DTP, 樣品物料調料單申請.發件人_cb.Text, 樣品物料調料單申請.提取人_cb.Text, 樣品物料調料單申請.for_cb.Text, gUserName, 樣品物料調料單申請.供應商編碼_cb.Text, 樣品物料調料單申請.年份_cb.Text, 樣品物料調料單申請.月份_cb.Text, 樣品物料調料單申請.樣品物料調料單單號_tb.Text)

    End Sub
    Sub SQL_修改樣品物料調料單明細()

        ConnOpen()

        SQL1 = "UPDATE 樣品物料調料單明細 SET  名稱 = @P1, 規格 = @P2, 顏色 = @P3, 單位 = @P4, 數量 = @P5, 單價 = @P6, 備註 = @P7 WHERE (調料單號 = @P8 AND 項次 = @P9)"

        ' PA5 to PA11 fill 名稱 through 備註, the slip number fills @P8, and PA12 fills @P9, the 項次
        ' that picks the row. Both keys match with =.
        CmdSet_For_dr(PA5, PA6, PA7, PA8, PA9, PA10, PA11, 樣品物料調料單申請.樣品物料調料單單號_tb.Text, PA12)

    End Sub

    '新增時查詢最後一行項次
    Sub SQL_查詢最後一筆項次1()

        ConnOpen()

        ' This returns the highest 項次 of the slip, or no row when it has none, like SQL_查詢最後一筆項次.
        SQL1 = "SELECT TOP(1) 項次 FROM 樣品物料調料單明細 WHERE 調料單號 LIKE N'" & 樣品物料調料單申請.樣品物料調料單單號_tb.Text & "' ORDER BY 項次 DESC"

        CmdSet_For_dr()

    End Sub

    '新增行
    Sub SQL_新增樣品物料調料單明細()

        ConnOpen()

        ' This adds a blank line under 新項次 with 數量 and 單價 set to '0', so 金額 starts at 0.
        SQL1 = "INSERT INTO 樣品物料調料單明細 (調料單號, 項次, 名稱, 規格, 顏色, 單位, 數量, 單價, 備註) VALUES (N'" & 樣品物料調料單申請.樣品物料調料單單號_tb.Text & "',N'" & 新項次 & "',N'',N'',N'',N'',N'0',N'0',N'')"
        CmdSet_For_dr()

    End Sub
    '刪除行
    Sub SQL_刪除樣品物料調料單明細2()

        ConnOpen()

        ' This deletes the one line named in the form's 項次 box and leaves the rest unrenumbered.
        SQL1 = "DELETE FROM 樣品物料調料單明細 WHERE (調料單號 LIKE N'" & 樣品物料調料單申請.樣品物料調料單單號_tb.Text & "' AND 項次 LIKE N'" & 樣品物料調料單申請.項次_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '重新排序項次
    Sub SQL_修改項次1()

        ConnOpen()

        ' This moves the line numbered PA16 to 新項次, one row per call, like SQL_修改項次.
        SQL1 = "UPDATE 樣品物料調料單明細 SET 項次 = N'" & 新項次 & "' WHERE (調料單號 LIKE N'" & 樣品物料調料單申請.樣品物料調料單單號_tb.Text & "' AND 項次 LIKE N'" & PA16 & "')"

        CmdSet_For_dr()

    End Sub

    '清單顯示
    Sub SQL_清單查詢()

        ConnOpen()

        ' This is the same pending-slip query and %PA% filtering as SQL_調料單清單.
        If PA = "" Then

            SQL1 = "SELECT 樣品物料調料單抬頭.調料單號, 供應商清單.廠商, 樣品物料調料單抬頭.客戶, 樣品物料調料單抬頭.SHOW年, 
                           樣品物料調料單抬頭.SHOW月, 樣品物料調料單抬頭.日期, 樣品物料調料單抬頭.發件人, 樣品物料調料單抬頭.收件人, 
                           樣品物料調料單抬頭.制表人, 樣品物料調料單抬頭.核准簽名, 樣品物料調料單抬頭.供應商編號
                    FROM 樣品物料調料單抬頭 INNER JOIN
                         供應商清單 ON 樣品物料調料單抬頭.供應商編號 = 供應商清單.供應商編碼
                    WHERE (樣品物料調料單抬頭.核准簽名 LIKE '')
                    ORDER BY 樣品物料調料單抬頭.SHOW年, 樣品物料調料單抬頭.SHOW月"

        Else

            SQL1 = "SELECT 樣品物料調料單抬頭.調料單號, 供應商清單.廠商, 樣品物料調料單抬頭.客戶, 樣品物料調料單抬頭.SHOW年, 
                           樣品物料調料單抬頭.SHOW月, 樣品物料調料單抬頭.日期, 樣品物料調料單抬頭.發件人, 樣品物料調料單抬頭.收件人, 
                           樣品物料調料單抬頭.制表人, 樣品物料調料單抬頭.核准簽名, 樣品物料調料單抬頭.供應商編號
                    FROM 樣品物料調料單抬頭 INNER JOIN
                         供應商清單 ON 樣品物料調料單抬頭.供應商編號 = 供應商清單.供應商編碼
                    WHERE (樣品物料調料單抬頭.核准簽名 LIKE '') AND ((樣品物料調料單抬頭.調料單號 LIKE @P1) OR (供應商清單.廠商 LIKE @P1) OR (樣品物料調料單抬頭.客戶 LIKE @P1) OR 
                          (樣品物料調料單抬頭.SHOW年 LIKE @P1) OR (樣品物料調料單抬頭.SHOW月 LIKE @P1) OR (樣品物料調料單抬頭.日期 LIKE @P1) OR 
                          (樣品物料調料單抬頭.發件人 LIKE @P1) OR (樣品物料調料單抬頭.收件人 LIKE @P1) OR (樣品物料調料單抬頭.制表人 LIKE @P1)) 
                    ORDER BY 樣品物料調料單抬頭.SHOW年, 樣品物料調料單抬頭.SHOW月"

        End If

        CmdSet_For_DGV("%" & PA & "%")

    End Sub
    '明細查詢

    Sub SQL_明細查詢()

        ConnOpen()

        ' This is the line query for the slip number on the approval form.
        SQL1 = "SELECT 調料單號, 項次, 名稱, 規格, 顏色, 單位, 數量, 單價, 數量 * 單價 AS 金額, 備註 FROM  樣品物料調料單明細 WHERE 調料單號 LIKE N'" & 樣品物料調料單核準.樣品物料調料單單號_tb.Text & "' ORDER BY 項次"

        CmdSet_For_DGV()

    End Sub

    '核准頁面

    Sub SQL_廠商表單()

        ConnOpen()


        ' Unlike SQL_廠商停用, this list includes disabled vendors.
        SQL1 = "SELECT 廠商, 供應商編碼 FROM 供應商清單 ORDER BY 廠商"

        CmdSet_For_dr()

    End Sub
    '使用者表
    Sub SQL_使用者表()

        ConnOpen()

        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 WHERE (CC49 = 0) ORDER BY 姓名"

        CmdSet_For_dr()

    End Sub
    '顯示簽名檔清單
    Sub SQL_圖片流水號()

        ConnOpen()

        ' One specific user name sees every signature image code. Every other user sees only rows
        ' whose 簽名檔人名 equals their own name.
        If gUserName = "王小明" Then

            SQL1 = "SELECT 圖片流水號 AS 圖檔編碼, 簽名檔人名 FROM 簽名檔管理 ORDER BY 圖片流水號"

        Else

            SQL1 = "SELECT 圖片流水號 AS 圖檔編碼, 簽名檔人名 FROM 簽名檔管理 WHERE 簽名檔人名 LIKE N'" & gUserName & "' ORDER BY 圖片流水號"


        End If

        CmdSet_For_DGV()

    End Sub
    '顯示圖片
    Sub SQL_簽名檔圖片()

        ConnOpen()

        ' This returns the stored image for the code in the approval form's 圖片編碼 box. SQL_簽名檔管理
        ' does the same for the overview form.
        SQL1 = "SELECT 簽名檔圖片 FROM 簽名檔管理 WHERE 圖片流水號 LIKE N'" & 樣品物料調料單核準.圖片編碼_tb.Text & "'"

        CmdSet_For_dr()

    End Sub
    '填入驗證碼
    Sub SQL_填入驗證碼()

        ConnOpen()

        ' This returns any header that already carries this 驗證碼, so an empty result means the code
        ' is not yet in use.
        SQL1 = "SELECT 驗證碼 FROM 樣品物料調料單抬頭 WHERE 驗證碼 = @P1"

        CmdSet_For_dr(樣品物料調料單核準.驗證碼_tb.Text)

    End Sub
    '聯繫人
    Sub SQL_聯繫人()

        ConnOpen()


        SQL1 = "SELECT 公司名, 公司電話1, 聯繫人1 FROM 供應商清單 WHERE (供應商編碼 LIKE '" & 樣品物料調料單核準.供應商編碼_cb.Text & "') ORDER BY 廠商"

        CmdSet_For_dr()

    End Sub
    '上傳核准檔名
    Sub SQL_更改核准簽名()

        ConnOpen()

        ' Approval stores the chosen signature code and 驗證碼 on the header. A non-empty 核准簽名 moves
        ' the slip out of the pending lists and into SQL_已審核清單.
        SQL1 = "UPDATE 樣品物料調料單抬頭 SET  核准簽名 = N'" & 樣品物料調料單核準.圖片編碼_tb.Text & "', 驗證碼 = N'" & 樣品物料調料單核準.驗證碼_tb.Text & "' WHERE (調料單號 LIKE N'" & 樣品物料調料單核準.樣品物料調料單單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '都要刪
    Sub SQL_刪除樣品物料調料單抬頭1()

        ConnOpen()

        ' This deletes the header from the approval form. SQL_刪除樣品物料調料單明細1 removes its lines
        ' separately.
        SQL1 = "DELETE FROM 樣品物料調料單抬頭 WHERE (調料單號 LIKE N'" & 樣品物料調料單核準.樣品物料調料單單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub
    '都要刪
    Sub SQL_刪除樣品物料調料單明細1()

        ConnOpen()

        SQL1 = "DELETE FROM 樣品物料調料單明細 WHERE (調料單號 LIKE N'" & 樣品物料調料單核準.樣品物料調料單單號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub

    '已審核清單
    Sub SQL_已審核清單()

        ConnOpen()

        If PA = "" Then

            ' This lists signed slips only and adds 驗證碼. Unfiltered results show the newest
            ' SHOW年/SHOW月 first, while the filtered branch below sorts ascending.
            SQL1 = "SELECT 樣品物料調料單抬頭.調料單號, 供應商清單.廠商, 樣品物料調料單抬頭.客戶, 樣品物料調料單抬頭.SHOW年, 
                           樣品物料調料單抬頭.SHOW月, 樣品物料調料單抬頭.日期, 樣品物料調料單抬頭.發件人, 樣品物料調料單抬頭.收件人, 
                           樣品物料調料單抬頭.制表人, 樣品物料調料單抬頭.核准簽名, 樣品物料調料單抬頭.供應商編號, 樣品物料調料單抬頭.驗證碼
                    FROM 樣品物料調料單抬頭 INNER JOIN
                         供應商清單 ON 樣品物料調料單抬頭.供應商編號 = 供應商清單.供應商編碼
                    WHERE (樣品物料調料單抬頭.核准簽名 NOT LIKE '')
                    ORDER BY 樣品物料調料單抬頭.SHOW年 DESC, 樣品物料調料單抬頭.SHOW月 DESC"

        Else

            SQL1 = "SELECT 樣品物料調料單抬頭.調料單號, 供應商清單.廠商, 樣品物料調料單抬頭.客戶, 樣品物料調料單抬頭.SHOW年, 
                           樣品物料調料單抬頭.SHOW月, 樣品物料調料單抬頭.日期, 樣品物料調料單抬頭.發件人, 樣品物料調料單抬頭.收件人, 
                           樣品物料調料單抬頭.制表人, 樣品物料調料單抬頭.核准簽名, 樣品物料調料單抬頭.供應商編號, 樣品物料調料單抬頭.驗證碼
                    FROM 樣品物料調料單抬頭 INNER JOIN
                         供應商清單 ON 樣品物料調料單抬頭.供應商編號 = 供應商清單.供應商編碼
                    WHERE (樣品物料調料單抬頭.核准簽名 NOT LIKE '') AND ((樣品物料調料單抬頭.調料單號 LIKE @P1) OR (供應商清單.廠商 LIKE @P1) OR (樣品物料調料單抬頭.客戶 LIKE @P1) OR 
                          (樣品物料調料單抬頭.SHOW年 LIKE @P1) OR (樣品物料調料單抬頭.SHOW月 LIKE @P1) OR (樣品物料調料單抬頭.日期 LIKE @P1) OR 
                          (樣品物料調料單抬頭.發件人 LIKE @P1) OR (樣品物料調料單抬頭.收件人 LIKE @P1) OR (樣品物料調料單抬頭.制表人 LIKE @P1)) 
                    ORDER BY 樣品物料調料單抬頭.SHOW年, 樣品物料調料單抬頭.SHOW月"

        End If

        CmdSet_For_DGV("%" & PA & "%")

    End Sub
    Sub SQL_明細清單1()

        ConnOpen()

        ' This is the line query for the slip number on the overview form.
        SQL1 = "SELECT 調料單號, 項次, 名稱, 規格, 顏色, 單位, 數量, 單價, 數量 * 單價 AS 金額, 備註 
                FROM  樣品物料調料單明細 WHERE 調料單號 LIKE N'" & 樣品物料調料單一覽表.樣品物料調料單單號_tb.Text & "' ORDER BY 項次"
        CmdSet_For_DGV()

    End Sub
    Sub SQL_簽名檔管理()

        ConnOpen()

        SQL1 = "SELECT 簽名檔圖片 FROM 簽名檔管理 WHERE 圖片流水號 LIKE N'" & 樣品物料調料單一覽表.圖片編碼_tb.Text & "'"

        CmdSet_For_dr()

    End Sub

    Sub SQL_公司電話1()

        ConnOpen()

        SQL1 = "SELECT 公司名, 公司電話1, 聯繫人1 FROM 供應商清單 WHERE (供應商編碼 LIKE '" & 樣品物料調料單一覽表.供應商編碼_cb.Text & "') ORDER BY 廠商"
        CmdSet_For_dr()

    End Sub

    '使用者供應商新增
    Sub SQL_查詢最後一碼()
        ConnOpen()

        ' This returns the highest existing code in 供應商清單_一般物料, or no row when the table is empty.
        SQL1 = "SELECT TOP (1) 供應商編碼 FROM 供應商清單_一般物料 ORDER BY 供應商編碼 DESC"
        CmdSet_For_dr()
    End Sub
    Sub SQL_新增供應商清單_一般物料()
        ConnOpen()

        SQL1 = "INSERT INTO 供應商清單_一般物料 (供應商編碼, 廠商, 公司名, 公司地址, 公司電話1, 公司電話2, 公司電話3, 公司傳真1, 公司傳真2, 公司傳真3, 聯繫人1, 聯繫人2, 聯繫人3, 聯繫人1職稱, 聯繫人2職稱, 聯繫人3職稱, 聯繫人1電話, 聯繫人2電話, 聯繫人3電話, 聯繫人1郵箱, 聯繫人2郵箱, 聯繫人3郵箱) VALUES (@P1,@P2,@P3,@P4,@P5,@P6,@P7,@P8,@P9,@P10,@P11,@P12,@P13,@P14,@P15,@P16,@P17,@P18,@P19,@P20,@P21,@P22)"
        ' Twenty-two form values fill @P1–@P22 in column order, with the form's 信箱 boxes feeding
        ' the 郵箱 columns.
        CmdSet_For_dr(供應商_一般物料.供應商編號_tb.Text, 供應商_一般物料.供應商簡稱_tb.Text, 供應商_一般物料.公司名_tb.Text, 供應商_一般物料.公司地址_tb.Text, 供應商_一般物料.公司電話1_tb.Text, 供應商_一般物料.公司電話2_tb.Text, 供應商_一般物料.公司電話3_tb.Text, 供應商_一般物料.公司傳真1_tb.Text, 供應商_一般物料.公司傳真2_tb.Text, 供應商_一般物料.公司傳真3_tb.Text, 供應商_一般物料.聯繫人1_tb.Text, 供應商_一般物料.聯繫人2_tb.Text, 供應商_一般物料.聯繫人3_tb.Text, 供應商_一般物料.聯繫人1職稱_tb.Text, 供應商_一般物料.聯繫人2職稱_tb.Text, 供應商_一般物料.聯繫人3職稱_tb.Text, 供應商_一般物料.聯繫人1電話_tb.Text, 供應商_一般物料.聯繫人2電話_tb.Text, 供應商_一般物料.聯繫人3電話_tb.Text, 供應商_一般物料.聯繫人1信箱_tb.Text, 供應商_一般物料.聯繫人2信箱_tb.Text, 供應商_一般物料.聯繫人3信箱_tb.Text)
    End Sub

    Sub SQL_讀取供應商料表清單()

        ConnOpen()

        ' An empty PA lists all general-material vendors. Otherwise %PA% is tested against the
        ' code, short name, company name, address and the three contacts.
        If PA = "" Then

            SQL1 = "SELECT 供應商編碼, 廠商, 公司名, 公司地址, 公司電話1, 公司電話2, 公司電話3, 公司傳真1, 公司傳真2, 公司傳真3, 聯繫人1, 聯繫人2, 聯繫人3, 聯繫人1職稱, 聯繫人2職稱, 聯繫人3職稱, 聯繫人1電話, 聯繫人2電話, 聯繫人3電話, 聯繫人1郵箱, 聯繫人2郵箱, 聯繫人3郵箱 FROM 供應商清單_一般物料 ORDER BY 供應商編碼"

        Else

            SQL1 = "SELECT 供應商編碼, 廠商, 公司名, 公司地址, 公司電話1, 公司電話2, 公司電話3, 公司傳真1, 公司傳真2, 公司傳真3, 聯繫人1, 聯繫人2, 聯繫人3, 聯繫人1職稱, 聯繫人2職稱, 聯繫人3職稱, 聯繫人1電話, 聯繫人2電話, 聯繫人3電話, 聯繫人1郵箱, 聯繫人2郵箱, 聯繫人3郵箱 FROM 供應商清單_一般物料 WHERE 供應商編碼 LIKE @P1 OR 廠商 LIKE @P1 OR 公司名 LIKE @P1 OR 公司地址 LIKE @P1 OR 聯繫人1 LIKE @P1 OR 聯繫人2 LIKE @P1 OR 聯繫人3 LIKE @P1 ORDER BY 供應商編碼"
        End If
        CmdSet_For_DGV("%" & PA & "%")

    End Sub
    Sub SQL_更改供應商清單_一般物料()

        ConnOpen()

        SQL1 = "UPDATE   供應商清單_一般物料 SET 廠商 = @P1, 公司名 = @P2, 公司地址 = @P3, 公司電話1 = @P4, 公司電話2 = @P5, 公司電話3 = @P6, 公司傳真1 = @P7, 公司傳真2 = @P8, 公司傳真3 = @P9, 聯繫人1 = @P10, 聯繫人2 = @P11, 聯繫人3 = @P12, 聯繫人1職稱 = @P13, 聯繫人2職稱 = @P14, 聯繫人3職稱 = @P15, 聯繫人1電話 = @P16, 聯繫人2電話 = @P17, 聯繫人3電話 = @P18, 聯繫人1郵箱 = @P19, 聯繫人2郵箱 = @P20, 聯繫人3郵箱 = @P21 WHERE (供應商編碼 = @P22)"
        ' The code box is passed last to fill @P22 in the WHERE, so this update never changes the
        ' code itself.
        CmdSet_For_dr(供應商_一般物料.供應商簡稱_tb.Text, 供應商_一般物料.公司名_tb.Text, 供應商_一般物料.公司地址_tb.Text, 供應商_一般物料.公司電話1_tb.Text, 供應商_一般物料.公司電話2_tb.Text, 供應商_一般物料.公司電話3_tb.Text, 供應商_一般物料.公司傳真1_tb.Text, 供應商_一般物料.公司傳真2_tb.Text, 供應商_一般物料.公司傳真3_tb.Text, 供應商_一般物料.聯繫人1_tb.Text, 供應商_一般物料.聯繫人2_tb.Text, 供應商_一般物料.聯繫人3_tb.Text, 供應商_一般物料.聯繫人1職稱_tb.Text, 供應商_一般物料.聯繫人2職稱_tb.Text, 供應商_一般物料.聯繫人3職稱_tb.Text, 供應商_一般物料.聯繫人1電話_tb.Text, 供應商_一般物料.聯繫人2電話_tb.Text, 供應商_一般物料.聯繫人3電話_tb.Text, 供應商_一般物料.聯繫人1信箱_tb.Text, 供應商_一般物料.聯繫人2信箱_tb.Text, 供應商_一般物料.聯繫人3信箱_tb.Text, 供應商_一般物料.供應商編號_tb.Text)

    End Sub
    Sub SQL_刪除供應商清單()

        ConnOpen()

        ' This deletes one general-material vendor by exact code.
        SQL1 = "DELETE FROM 供應商清單_一般物料 WHERE (供應商編碼 = '" & 供應商_一般物料.供應商編號_tb.Text & "')"
        CmdSet_For_dr()

    End Sub

    '使用者管理

    Sub SQL_查閱讀取商表()

        ConnOpen()

        ' This uses the same search pattern as SQL_讀取供應商料表清單, but on 供應商清單, and it also returns
        ' 停用.
        If PA = "" Then

            SQL1 = "SELECT 供應商編碼, 廠商, 公司名, 公司地址, 公司電話1, 公司電話2, 公司電話3, 公司傳真1, 公司傳真2, 公司傳真3 AS 廠商類別, 聯繫人1, 聯繫人2, 聯繫人3, 聯繫人1職稱, 聯繫人2職稱, 聯繫人3職稱, 聯繫人1電話, 聯繫人2電話, 聯繫人3電話, 聯繫人1郵箱, 聯繫人2郵箱, 聯繫人3郵箱, 停用 FROM 供應商清單 ORDER BY 供應商編碼"

        Else

            SQL1 = "SELECT 供應商編碼, 廠商, 公司名, 公司地址, 公司電話1, 公司電話2, 公司電話3, 公司傳真1, 公司傳真2, 公司傳真3, 聯繫人1, 聯繫人2, 聯繫人3, 聯繫人1職稱, 聯繫人2職稱, 聯繫人3職稱, 聯繫人1電話, 聯繫人2電話, 聯繫人3電話, 聯繫人1郵箱, 聯繫人2郵箱, 聯繫人3郵箱, 停用 FROM 供應商清單 WHERE 供應商編碼 LIKE @P1 OR 廠商 LIKE @P1 OR 公司名 LIKE @P1 OR 公司地址 LIKE @P1 OR 聯繫人1 LIKE @P1 OR 聯繫人2 LIKE @P1 OR 聯繫人3 LIKE @P1 ORDER BY 供應商編碼"

        End If

        CmdSet_For_DGV("%" & PA & "%")

    End Sub
    Sub SQL_廠商下拉清單()


        ConnOpen()


        ' This returns the category names stored in 廠商類別. The category chosen on the vendor form
        ' is written to 公司傳真3 by SQL_新增供應商清單.
        SQL1 = "SELECT 廠商類別 FROM 廠商類別 ORDER BY 廠商類別"
        CmdSet_For_dr()

    End Sub
    Sub SQL_查詢供應商編碼()

        ConnOpen()


        ' This returns the largest existing 供應商編碼 in 供應商清單, or no row when the table is empty.
        SQL1 = "SELECT TOP (1) 供應商編碼 FROM 供應商清單 ORDER BY 供應商編碼 DESC"
        CmdSet_For_dr()

    End Sub

    Sub SQL_新增供應商清單()
        ConnOpen()


        ' Only @P1–@P22 come from the form, and 停用 is fixed at '0'. New vendors therefore start
        ' active and appear in SQL_廠商停用 and SQL_廠商類別.
        SQL1 = "INSERT INTO 供應商清單 (供應商編碼, 廠商, 公司名, 公司地址, 公司電話1, 公司電話2, 公司電話3, 公司傳真1, 公司傳真2, 公司傳真3, 聯繫人1, 聯繫人2, 聯繫人3, 聯繫人1職稱, 聯繫人2職稱, 聯繫人3職稱, 聯繫人1電話, 聯繫人2電話, 聯繫人3電話, 聯繫人1郵箱, 聯繫人2郵箱, 聯繫人3郵箱, 停用) VALUES (@P1,@P2,@P3,@P4,@P5,@P6,@P7,@P8,@P9,@P10,@P11,@P12,@P13,@P14,@P15,@P16,@P17,@P18,@P19,@P20,@P21,@P22, N'0')"

        ' The 廠商類別 combo fills @P10, which is the 公司傳真3 column.
        CmdSet_For_dr(供應商管理_製鞋樣品.供應商編號_tb.Text, 供應商管理_製鞋樣品.供應商簡稱_tb.Text, 供應商管理_製鞋樣品.公司名_tb.Text, 供應商管理_製鞋樣品.公司地址_tb.Text, 供應商管理_製鞋樣品.公司電話1_tb.Text, 供應商管理_製鞋樣品.公司電話2_tb.Text, 供應商管理_製鞋樣品.公司電話3_tb.Text, 供應商管理_製鞋樣品.公司傳真1_tb.Text, 供應商管理_製鞋樣品.公司傳真2_tb.Text, 供應商管理_製鞋樣品.廠商類別_cb.Text, 供應商管理_製鞋樣品.聯繫人1_tb.Text, 供應商管理_製鞋樣品.聯繫人2_tb.Text, 供應商管理_製鞋樣品.聯繫人3_tb.Text, 供應商管理_製鞋樣品.聯繫人1職稱_tb.Text, 供應商管理_製鞋樣品.聯繫人2職稱_tb.Text, 供應商管理_製鞋樣品.聯繫人3職稱_tb.Text, 供應商管理_製鞋樣品.聯繫人1電話_tb.Text, 供應商管理_製鞋樣品.聯繫人2電話_tb.Text, 供應商管理_製鞋樣品.聯繫人3電話_tb.Text, 供應商管理_製鞋樣品.聯繫人1信箱_tb.Text, 供應商管理_製鞋樣品.聯繫人2信箱_tb.Text, 供應商管理_製鞋樣品.聯繫人3信箱_tb.Text)

    End Sub

    Sub SQL_修改供應商清單()

        ConnOpen()

        ' The short name 廠商 is not in the SET list, so this update cannot change it. 停用 takes the
        ' checkbox state, and the code fills @P22 in the WHERE.
        SQL1 = "UPDATE    供應商清單 SET 公司名 = @P1, 公司地址 = @P2, 公司電話1 = @P3, 公司電話2 = @P4, 公司電話3 = @P5, 公司傳真1 = @P6, 公司傳真2 = @P7, 公司傳真3 = @P8, 聯繫人1 = @P9, 聯繫人2 = @P10, 聯繫人3 = @P11, 聯繫人1職稱 = @P12, 聯繫人2職稱 = @P13, 聯繫人3職稱 = @P14, 聯繫人1電話 = @P15, 聯繫人2電話 = @P16, 聯繫人3電話 = @P17, 聯繫人1郵箱 = @P18, 聯繫人2郵箱 = @P19, 聯繫人3郵箱 = @P20, 停用 = @P21 WHERE (供應商編碼 = @P22)"
        CmdSet_For_dr(供應商管理_製鞋樣品.公司名_tb.Text, 供應商管理_製鞋樣品.公司地址_tb.Text, 供應商管理_製鞋樣品.公司電話1_tb.Text, 供應商管理_製鞋樣品.公司電話2_tb.Text, 供應商管理_製鞋樣品.公司電話3_tb.Text, 供應商管理_製鞋樣品.公司傳真1_tb.Text, 供應商管理_製鞋樣品.公司傳真2_tb.Text, 供應商管理_製鞋樣品.廠商類別_cb.Text, 供應商管理_製鞋樣品.聯繫人1_tb.Text, 供應商管理_製鞋樣品.聯繫人2_tb.Text, 供應商管理_製鞋樣品.聯繫人3_tb.Text, 供應商管理_製鞋樣品.聯繫人1職稱_tb.Text, 供應商管理_製鞋樣品.聯繫人2職稱_tb.Text, 供應商管理_製鞋樣品.聯繫人3職稱_tb.Text, 供應商管理_製鞋樣品.聯繫人1電話_tb.Text, 供應商管理_製鞋樣品.聯繫人2電話_tb.Text, 供應商管理_製鞋樣品.聯繫人3電話_tb.Text, 供應商管理_製鞋樣品.聯繫人1信箱_tb.Text, 供應商管理_製鞋樣品.聯繫人2信箱_tb.Text, 供應商管理_製鞋樣品.聯繫人3信箱_tb.Text, 供應商管理_製鞋樣品.停用_ch.Checked, 供應商管理_製鞋樣品.供應商編號_tb.Text)

    End Sub

    Sub SQL_查詢廠商()

        ConnOpen()


        ' This returns rows in 樣品訂單部件表 that reference the vendor by its short name. Any row means
        ' the vendor is still used there.
        SQL1 = "SELECT 廠商 FROM 樣品訂單部件表 WHERE (廠商 = @P1)"

        CmdSet_For_dr(供應商管理_製鞋樣品.供應商簡稱_tb.Text)

    End Sub
    Sub SQL_刪除供應商清單1()

        ConnOpen()


        ' This deletes one vendor from 供應商清單 by exact code.
        SQL1 = "DELETE FROM 供應商清單 WHERE (供應商編碼 = '" & 供應商管理_製鞋樣品.供應商編號_tb.Text & "')"

        CmdSet_For_dr()

    End Sub

End Module
