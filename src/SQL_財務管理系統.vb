''' <summary>
''' Builds SQL text for a petty-cash payment workflow and hands it to shared command helpers. Every
''' routine calls ConnOpen, writes its statement into the shared SQL1, then calls CmdSet_For_DGV for
''' grid results or CmdSet_For_dr for the rest, so SQL1 must be set before those helpers run. Inputs
''' come from shared values (PA, PA1 to PA5, PA19, KKKJJ, DTP, 新項次, login name and department) and
''' from form text boxes. A slip in 零用金支付表 moves through states kept as text. An empty 審核人 means
''' unreviewed and a value starting with 作廢 means voided. 核准人 passes through the same states,
''' followed by accounting and cashier marks.
''' </summary>
Module SQL_財務管理系統

    Friend Sub SQL_財務帳清單()
        ConnOpen()
        ' Lists one slip's line items by 項次; because PA1 carries no wildcard, the LIKE acts as an
        ' equality test unless PA1 itself holds % or _.
        SQL1 = "SELECT 流水號, 項次, 用途, 金額, 備註 FROM 零用金支付明細 WHERE 流水號 LIKE N'" & PA1 & "' ORDER BY 項次"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_財務單據()
        ' PA picks which filter goes into KKKJJ, and department "NA" drops the applicant or
        ' department restriction to show every slip in ledger PA19. If PA matches none of the six
        ' values, KKKJJ keeps whatever text it already held.
        If PA = "一級未審核" Then
            If 登入人部門 = "NA" Then
                KKKJJ = " WHERE (零用金支付表.審核人 LIKE N'') AND (零用金支付表.帳本編號 LIKE '" & PA19 & "') ORDER BY 零用金支付表.流水號 DESC"
            Else
                ' Non-NA users see only slips they applied for; LIKE N'' matches the empty
                ' reviewer that SQL_新增零用金支付表1 writes.
                KKKJJ = " WHERE (零用金支付表.申請人 LIKE N'" & gUserName & "') AND (零用金支付表.審核人 LIKE N'') AND (零用金支付表.帳本編號 LIKE '" & PA19 &
                          "') 
                          ORDER BY 零用金支付表.流水號 DESC"
            End If
        ElseIf PA = "一級作廢" Then
            If 登入人部門 = "NA" Then
                ' 作廢% matches the "作廢-" plus name values written by SQL_修改零用金支付表1.
                KKKJJ = " WHERE (零用金支付表.審核人 LIKE N'作廢%') AND (零用金支付表.帳本編號 LIKE '" & PA19 & "') ORDER BY 零用金支付表.流水號 DESC"
            Else
                KKKJJ = " WHERE (零用金支付表.申請人 LIKE N'" & gUserName & "') AND (零用金支付表.審核人 LIKE N'作廢%') AND (零用金支付表.帳本編號 LIKE '" & PA19 &
                          "') 
                          ORDER BY 零用金支付表.流水號 DESC"
            End If
        ElseIf PA = "二級未核准" Then
            If 登入人部門 = "NA" Then
                ' Second level means the reviewer is neither empty nor voided while the approver
                ' is still empty.
                KKKJJ = " WHERE (審核人 NOT LIKE N'作廢%') AND (審核人 NOT LIKE N'') AND (核准人 LIKE N'') AND (帳本編號 LIKE '" & PA19 & "') ORDER BY 流水號 DESC"
            Else
                KKKJJ = " WHERE (零用金支付表.申請人 LIKE N'" & gUserName & "') AND (零用金支付表.審核人 NOT LIKE N'作廢%') AND (零用金支付表.審核人 NOT LIKE N'')  AND 
                                (零用金支付表.核准人 LIKE N'') AND (零用金支付表.帳本編號 LIKE '" & PA19 &
                          "') 
                          ORDER BY 零用金支付表.流水號 DESC"
            End If
        ElseIf PA = "二級作廢" Then
            If 登入人部門 = "NA" Then
                ' Voided at second level means the reviewer had passed the slip and the approver
                ' value was written with the 作廢- prefix by SQL_修改零用金支付表2.
                KKKJJ = " WHERE (零用金支付表.審核人 NOT LIKE N'作廢%') AND (零用金支付表.審核人 NOT LIKE N'')  AND (零用金支付表.核准人 LIKE N'作廢%') AND 
                                (零用金支付表.帳本編號 LIKE '" & PA19 & "') ORDER BY 流水號 DESC"
            Else
                KKKJJ = " WHERE (零用金支付表.申請人 LIKE N'" & gUserName & "') AND (零用金支付表.審核人 NOT LIKE N'作廢%') AND (零用金支付表.審核人 NOT LIKE N'')  AND 
                                (零用金支付表.核准人 LIKE N'作廢%') AND (零用金支付表.帳本編號 LIKE '" & PA19 &
                          "') 
                          ORDER BY 零用金支付表.流水號 DESC"
            End If
        ElseIf PA = "審核介面_一級未審核" Then
            If 登入人部門 = "NA" Then
                KKKJJ = " WHERE (零用金支付表.審核人 LIKE N'') AND (零用金支付表.帳本編號 LIKE '" & PA19 & "') ORDER BY 零用金支付表.流水號 DESC"
            Else
                ' The review screen filters by department prefix instead of applicant, so
                ' department "A" with the trailing % also matches "AB".
                KKKJJ = " WHERE (零用金支付表.部門 LIKE N'" & 登入人部門 & "%') AND (零用金支付表.審核人 LIKE N'') AND (零用金支付表.帳本編號 LIKE '" & PA19 &
                          "') 
                          ORDER BY 零用金支付表.流水號 DESC"
            End If
        ElseIf PA = "審核介面_一級作廢" Then
            If 登入人部門 = "NA" Then
                KKKJJ = " WHERE (零用金支付表.審核人 LIKE N'作廢%') AND (零用金支付表.帳本編號 LIKE '" & PA19 & "') ORDER BY 零用金支付表.流水號 DESC"
            Else
                KKKJJ = " WHERE (零用金支付表.部門 LIKE N'" & 登入人部門 & "%') AND (零用金支付表.審核人 LIKE N'作廢%') AND (零用金支付表.帳本編號 LIKE '" & PA19 &
                          "') 
                          ORDER BY 零用金支付表.流水號 DESC"
            End If
        End If
        ConnOpen()
        ' LEFT(..., 10) keeps only the first ten characters of each stored date. The INNER JOIN
        ' supplies the ledger name, and any slip whose 帳本編號 has no matching 編號 drops out.
        SQL1 = "SELECT      零用金支付表.流水號, 零用金支付表.部門, 零用金支付表.申請人, LEFT(零用金支付表.申請日期, 10) 
                            AS 申請日期, 零用金支付表.審核人, LEFT(零用金支付表.審核日期, 10) AS 審核日期, 
                            零用金支付表.核准人, LEFT(零用金支付表.核准日期, 10) AS 核准日期, 零用金支付表.備註, 
                            財務帳本編號.帳本名稱 AS 帳本
                FROM        零用金支付表 INNER JOIN
                            財務帳本編號 ON 零用金支付表.帳本編號 = 財務帳本編號.編號 " & KKKJJ & ""
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_帳本下拉清單()
        ConnOpen()
        SQL1 = "SELECT 編號, 帳本名稱 FROM 財務帳本編號 ORDER BY 編號"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_財務單據刪除()
        ConnOpen()
        ' Removes only the header row; detail rows in 零用金支付明細 are not touched here.
        SQL1 = "DELETE FROM 零用金支付表 WHERE (流水號 LIKE N'" & PA & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_零用金支付表最後一筆資料()
        ConnOpen()
        ' Returns at most one row, the serial itself, when a header with serial PA exists.
        SQL1 = "SELECT TOP (1)  流水號 FROM 零用金支付表 WHERE ( 流水號 LIKE N'" & PA & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增零用金支付表1()
        ConnOpen()
        ' A new header fills only serial, department, applicant, date and ledger. Review,
        ' approval, accounting, cashier and signature columns start as empty strings, which the
        ' LIKE N'' filters treat as pending.
        SQL1 = "INSERT INTO 零用金支付表 (流水號, 部門, 申請人, 申請日期, 審核人, 審核日期, 核准人, 核准日期, 會計, 作帳日期, 出納, 出納日期, 核准圖檔, 簽名編碼, 備註, 帳本編號) VALUES (N'" & PA &
                "',N'" & 登入人部門 &
                "',N'" & gUserName &
                "',N'" & DTP &
                "',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'',N'" & SqlText(零用金支付申請.帳本編號_cb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改零用金支付明細()
        ConnOpen()
        ' Edits one line, keyed by the slip number in the form and item PA5, replacing purpose,
        ' amount and remark.
        SQL1 = "UPDATE 零用金支付明細 SET  用途 = N'" & SqlText(PA2) &
                "', 金額 = N'" & SqlText(PA3) &
                "', 備註 = N'" & SqlText(PA4) &
                "' WHERE (流水號 LIKE N'" & SqlText(零用金支付申請.零用金單號_tb.Text) & "' AND 項次 LIKE N'" & SqlText(PA5) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_最後一筆項次1()
        ConnOpen()
        ' Returns the highest 項次 of the slip shown on the form, or no row when the slip has no
        ' lines yet.
        SQL1 = "SELECT TOP(1) 項次 FROM 零用金支付明細 WHERE 流水號 LIKE N'" & 零用金支付申請.零用金單號_tb.Text & "' ORDER BY 項次 DESC"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增零用金支付明細1()
        ConnOpen()
        ' Adds a blank line with amount '0' at item number 新項次, which must be set before the call.
        SQL1 = "INSERT INTO 零用金支付明細 (流水號, 用途, 金額, 備註, 項次) VALUES (N'" & 零用金支付申請.零用金單號_tb.Text & "',N'',N'0',N'',N'" & 新項次 & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除零用金支付明細()
        ConnOpen()
        SQL1 = "DELETE FROM 零用金支付明細 WHERE (流水號 = N'" & SqlText(零用金支付申請.零用金單號_tb.Text) & "' AND 項次 = N'" & SqlText(零用金支付申請.選擇_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改零用金支付明細1()
        ConnOpen()
        ' Moves line PA5 of the current slip to number 新項次.
        SQL1 = "UPDATE 零用金支付明細 SET 項次 = N'" & 新項次 &
                "' WHERE (流水號 LIKE N'" & 零用金支付申請.零用金單號_tb.Text & "' AND 項次 LIKE N'" & PA5 & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除零用金支付表()
        ConnOpen()
        ' Deletes the header only; SQL_刪除零用金支付明細1 removes the lines under the same serial.
        SQL1 = "DELETE FROM 零用金支付表 WHERE (流水號 = N'" & SqlText(零用金支付申請.零用金單號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除零用金支付明細1()
        ConnOpen()
        SQL1 = "DELETE FROM 零用金支付明細 WHERE (流水號 = N'" & SqlText(零用金支付申請.零用金單號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_簽名檔管理1()
        ConnOpen()
        ' One specific login name sees every signature record, and all other users see only the
        ' records whose 簽名檔人名 equals their own login name.
        If gUserName = "陳大文" Then
            SQL1 = "SELECT 圖片流水號 AS 圖檔編碼, 簽名檔人名 FROM 簽名檔管理 ORDER BY 圖片流水號"
        Else
            SQL1 = "SELECT 圖片流水號 AS 圖檔編碼, 簽名檔人名 FROM 簽名檔管理 WHERE 簽名檔人名 LIKE N'" & gUserName & "' ORDER BY 圖片流水號"
        End If
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_簽名檔管理2()
        ConnOpen()
        SQL1 = "SELECT 簽名檔圖片 FROM 簽名檔管理 WHERE 圖片流水號 = N'" & SqlText(零用金支付核准.圖片編碼_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_零用金支付表()
        ConnOpen()
        ' A returned row means some slip already carries the verification code typed on the
        ' approval form.
        SQL1 = "SELECT 簽名編碼 FROM 零用金支付表 WHERE 簽名編碼 = N'" & SqlText(零用金支付核准.驗證碼_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改零用金支付表()
        ConnOpen()
        ' Approval writes the approver, date, signature image code and verification code in one
        ' statement.
        SQL1 = "UPDATE 零用金支付表 SET 核准人 = N'" & gUserName & "', 核准日期 = N'" & DTP & "', 核准圖檔 = N'" & SqlText(零用金支付核准.圖片編碼_tb.Text) & "', 簽名編碼 = N'" & SqlText(零用金支付核准.驗證碼_tb.Text) & "' WHERE (流水號 = N'" & SqlText(零用金支付核准.零用金單號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改零用金支付表2()
        ConnOpen()
        ' Voiding at approval prefixes the approver name with 作廢-, which the 二級作廢 filter matches.
        SQL1 = "UPDATE 零用金支付表 SET 核准人 = N'作廢-" & gUserName & "', 核准日期 = N'" & DTP & "' WHERE (流水號 = N'" & SqlText(零用金支付核准.零用金單號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_零用金支付表3()
        ConnOpen()
        ' Setting a non-empty reviewer moves the slip into the 二級未核准 list.
        SQL1 = "UPDATE 零用金支付表 SET 審核人 = N'" & gUserName & "', 審核日期 = N'" & DTP & "' WHERE (流水號 = N'" & 零用金支付審核.零用金單號_tb.Text & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改零用金支付表1()
        ConnOpen()
        ' Voiding at review also overwrites 備註 with PA, replacing any earlier remark.
        SQL1 = "UPDATE 零用金支付表 SET 審核人 = N'作廢-" & gUserName & "', 審核日期 = N'" & DTP & "', 備註 = N'" & SqlText(PA) & "' WHERE (流水號 = N'" & SqlText(零用金支付審核.零用金單號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_已審核清單1()
        ConnOpen()
        ' The ledger (@P1) and user name (@P2) are passed as parameters to CmdSet_For_DGV, and
        ' this branch uses only @P1. The join gives one row per line, and GROUP BY merges lines
        ' that share the same 出納. A slip with lines marked '0' and '1' therefore appears twice.
        If 登入人部門 = "NA" Then
            SQL1 = "SELECT 零用金支付表.流水號, 零用金支付表.部門, 零用金支付表.申請人, LEFT(零用金支付表.申請日期, 10) AS 申請日期, 
                           零用金支付表.審核人, LEFT(零用金支付表.審核日期, 10) AS 審核日期, 零用金支付表.核准人, 
                           LEFT(零用金支付表.核准日期, 10) AS 核准日期, 零用金支付表.核准圖檔, 零用金支付表.簽名編碼, 
                           零用金支付明細.出納 AS 已出納
                    FROM 零用金支付表 INNER JOIN
                           零用金支付明細 ON 零用金支付表.流水號 = 零用金支付明細.流水號
                    WHERE (零用金支付表.審核人 NOT LIKE N'作廢%') AND (零用金支付表.審核人 NOT LIKE N'') AND 
                            (零用金支付表.核准人 NOT LIKE N'作廢%') AND (零用金支付表.核准人 NOT LIKE N'') AND (帳本編號 = @P1)
                    GROUP BY 零用金支付表.流水號, 零用金支付表.部門, 零用金支付表.申請人, LEFT(零用金支付表.申請日期, 10), 
                            零用金支付表.審核人, LEFT(零用金支付表.審核日期, 10), 零用金支付表.核准人, LEFT(零用金支付表.核准日期, 10), 
                            零用金支付表.核准圖檔, 零用金支付表.簽名編碼, 零用金支付明細.出納
                    ORDER BY 零用金支付表.流水號 DESC"
        Else
            SQL1 = "SELECT 零用金支付表.流水號, 零用金支付表.部門, 零用金支付表.申請人, LEFT(零用金支付表.申請日期, 10) AS 申請日期, 
                           零用金支付表.審核人, LEFT(零用金支付表.審核日期, 10) AS 審核日期, 零用金支付表.核准人, 
                           LEFT(零用金支付表.核准日期, 10) AS 核准日期, 零用金支付表.核准圖檔, 零用金支付表.簽名編碼, 
                           零用金支付明細.出納 AS 已出納
                    FROM 零用金支付表 INNER JOIN
                           零用金支付明細 ON 零用金支付表.流水號 = 零用金支付明細.流水號
                    WHERE (零用金支付表.申請人 LIKE @P2) AND (零用金支付表.審核人 NOT LIKE N'作廢%') AND (零用金支付表.審核人 NOT LIKE N'') AND 
                          (零用金支付表.核准人 NOT LIKE N'作廢%') AND (零用金支付表.核准人 NOT LIKE N'') AND (帳本編號 = @P1)
                    GROUP BY 零用金支付表.流水號, 零用金支付表.部門, 零用金支付表.申請人, LEFT(零用金支付表.申請日期, 10), 
                            零用金支付表.審核人, LEFT(零用金支付表.審核日期, 10), 零用金支付表.核准人, LEFT(零用金支付表.核准日期, 10), 
                            零用金支付表.核准圖檔, 零用金支付表.簽名編碼, 零用金支付明細.出納
                    ORDER BY 零用金支付表.流水號 DESC"
        End If
        CmdSet_For_DGV(零用金支付單一覽表.帳本編號_cb.Text, gUserName)
    End Sub

    Friend Sub SQL_簽名檔管理3()
        ConnOpen()
        ' Fetches the signature image whose serial matches PA.
        SQL1 = "SELECT 簽名檔圖片 FROM 簽名檔管理 WHERE 圖片流水號 LIKE N'" & PA & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改零用金支付明細2()
        ConnOpen()
        ' Sets the cashier flag PA on every line of slip PA1 at once.
        SQL1 = "UPDATE 零用金支付明細 SET 出納 = N'" & PA & "' WHERE 流水號 LIKE N'" & PA1 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改零用金支付表3()
        ConnOpen()
        ' Stamps the header with the cashier's name and date for slip PA1.
        SQL1 = "UPDATE 零用金支付表 SET 出納 = N'" & gUserName & "', 出納日期 = '" & DTP & "' WHERE 流水號 LIKE N'" & PA1 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_零用金支付_對帳表()
        ConnOpen()
        ' Reconciliation view. The RIGHT OUTER JOIN keeps detail rows, but the WHERE tests on
        ' header columns drop any line without a header, because NULL fails NOT LIKE. KKKJJ3,
        ' KKKJJ and KKKJJ2 are appended in that order, so each must be empty or begin with " AND".
        SQL1 = "SELECT 零用金支付表.流水號, 零用金支付表.部門, 零用金支付表.申請人, LEFT(零用金支付表.申請日期, 10) AS 申請日期, 零用金支付表.審核人, LEFT(零用金支付表.審核日期, 10) AS 審核日期, 零用金支付表.核准人, LEFT(零用金支付表.核准日期, 10) AS 核准日期, 零用金支付明細.項次, 零用金支付明細.用途, 零用金支付明細.金額, 零用金支付明細.會計 AS 會計作業, 零用金支付明細.出納 AS 出納作業, 零用金支付明細.備註, 零用金支付表.會計, 零用金支付表.作帳日期, 零用金支付表.出納, 零用金支付表.出納日期, 零用金支付明細.現金, 零用金支付明細.備用金, 零用金支付明細.公帳 FROM 零用金支付表 RIGHT OUTER JOIN 零用金支付明細 ON 零用金支付表.流水號 = 零用金支付明細.流水號 WHERE (零用金支付表.審核人 NOT LIKE N'作廢%') AND (零用金支付表.核准人 NOT LIKE N'') AND (零用金支付表.核准人 NOT LIKE N'作廢%')  " & KKKJJ3 & KKKJJ & KKKJJ2 & " ORDER BY   零用金支付表.流水號 DESC, 零用金支付明細.項次"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_更改零用金支付明細()
        ConnOpen()
        ' This and the next four routines each replace NULL in one flag column with '0', so that
        ' rows never given a flag read as '0' like every other unset one.
        SQL1 = "UPDATE 零用金支付明細 SET 會計 = N'0' WHERE (會計 IS NULL)"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改零用金支付明細1()
        ConnOpen()
        SQL1 = "UPDATE 零用金支付明細 SET 出納 = N'0' WHERE (出納 IS NULL)"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改零用金支付明細2()
        ConnOpen()
        SQL1 = "UPDATE 零用金支付明細 SET 現金 = N'0' WHERE (現金 IS NULL)"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改零用金支付明細3()
        ConnOpen()
        SQL1 = "UPDATE 零用金支付明細 SET 備用金 = N'0' WHERE (備用金 IS NULL)"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改零用金支付明細4()
        ConnOpen()
        SQL1 = "UPDATE 零用金支付明細 SET 公帳 = N'0' WHERE (公帳 IS NULL)"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_零用金支付明細2()
        ConnOpen()
        ' Reads the accounting and cashier flags of line PA1 on slip PA.
        SQL1 = "SELECT 會計, 出納 FROM 零用金支付明細 WHERE 流水號 LIKE N'" & PA & "' AND 項次  LIKE N'" & PA1 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更新零用金支付明細()
        ConnOpen()
        ' Marks line PA1 of slip PA as handled by accounting ('1').
        SQL1 = "UPDATE 零用金支付明細 SET 會計 = N'1' WHERE 流水號 LIKE N'" & PA & "' AND 項次  LIKE N'" & PA1 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更新零用金支付表()
        ConnOpen()
        ' Records the accountant and date on the header of slip PA.
        SQL1 = "UPDATE 零用金支付表 SET 會計 = N'" & gUserName & "', 作帳日期 = '" & DTP & "' WHERE 流水號 LIKE N'" & PA & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更新零用金支付明細1()
        ConnOpen()
        ' Marks line PA1 of slip PA as paid by the cashier ('1').
        SQL1 = "UPDATE 零用金支付明細 SET 出納 = N'1' WHERE 流水號 LIKE N'" & PA & "' AND 項次  LIKE N'" & PA1 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更新零用金支付表1()
        ConnOpen()
        ' Records the cashier and date on the header of slip PA.
        SQL1 = "UPDATE 零用金支付表 SET 出納 = N'" & gUserName & "', 出納日期 = '" & DTP & "' WHERE 流水號 LIKE N'" & PA & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改零用金支付明細3()
        ConnOpen()
        ' Stores the cash, reserve-fund and company-account values from PA2, PA3 and PA4 for one
        ' line.
        SQL1 = "UPDATE 零用金支付明細 SET 現金 = '" & PA2 & "', 備用金 = '" & PA3 & "', 公帳 = '" & PA4 & "' WHERE 流水號 LIKE N'" & PA & "' AND 項次  LIKE N'" & PA1 & "'"
        CmdSet_For_dr()
    End Sub

End Module
