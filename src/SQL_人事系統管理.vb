''' <summary>
''' SQL builders for the personnel screens: attendance grids, leave requests and approval,
''' missed-punch make-up, hiring and leaving, ID cards and office-supply issue records. Each routine
''' opens the main connection with ConnOpen and writes SQL1 from form controls and globals such as
''' 編號. Queries that end in CmdSet_For_DGV leave da set for the caller to run da.Fill. Those that
''' end in CmdSet_For_dr run at once into dr, and that is also how the inserts and updates execute.
''' </summary>
Module SQL_人事系統管理
    ''' <summary>
    ''' Only accounts with CC49 = 0 are listed, and the join must match both 員工編號 and the login
    ''' name. An account with no personnel row gets a NULL 員工編號 and is dropped. LIKE '在職' has no
    ''' wildcard, so only rows whose 離職日期 is exactly that text remain.
    ''' </summary>
    Friend Sub SQL_員工清單()
        ConnOpen()
        SQL1 = "SELECT 人事資料表.員工編號, 使用者權限管理表.姓名 AS 系統登入姓名, 人事資料表.姓名, 人事資料表.入職日期, 人事資料表.離職日期
                FROM 使用者權限管理表 LEFT OUTER JOIN
                            人事資料表 ON 使用者權限管理表.員工編號 = 人事資料表.員工編號 AND 
                            使用者權限管理表.姓名 = 人事資料表.系統登入姓名
                WHERE (使用者權限管理表.CC49 = 0) AND (人事資料表.員工編號 IS NOT NULL) AND (人事資料表.離職日期 LIKE '在職')
                ORDER BY 使用者權限管理表.職稱"
        CmdSet_For_DGV()
    End Sub
    ''' <summary>
    ''' Same list as SQL_員工清單, ordered by login name instead of 職稱.
    ''' </summary>
    Friend Sub SQL_考勤打卡人員()
        ConnOpen()
        SQL1 = "SELECT 人事資料表.員工編號, 使用者權限管理表.姓名 AS 系統登入姓名, 人事資料表.姓名, 人事資料表.入職日期, 人事資料表.離職日期
                FROM 使用者權限管理表 LEFT OUTER JOIN
                            人事資料表 ON 使用者權限管理表.員工編號 = 人事資料表.員工編號 AND 
                            使用者權限管理表.姓名 = 人事資料表.系統登入姓名
                WHERE (使用者權限管理表.CC49 = 0) AND (人事資料表.員工編號 IS NOT NULL) AND (人事資料表.離職日期 LIKE '在職')
                ORDER BY 使用者權限管理表.姓名"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_補登打卡明細()
        ConnOpen()
        ' 萬年曆 gives one row per calendar day whose 日期 starts with year/month. The three LEFT JOINs
        ' attach leave (AA), punch (QQ) and make-up (BB) rows, with NULLs on days that have none.
        ' For 年份_cb "2020" and 月份_cb "03", every pattern is '2020/03%', so the combo texts must
        ' match the stored date format, padding included. The aliases 上午下班, 上午工時 and the others
        ' repeat 上午上班 or 下午下班.
        SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, AA.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期, QQ.上午上班, QQ.上午上班 AS 上午下班, QQ.上午上班 AS 上午工時, QQ.下午下班 AS 下午上班, 
                       QQ.下午下班, QQ.下午下班 AS 下午工時, QQ.下午下班 AS 整日工時, BB.上午補登, BB.下午補登, BB.公出事由, QQ.員工編號
                 FROM 萬年曆 LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                       FROM 人事請假單
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 考勤打卡資料補登.年份_cb.Text & "/" & 考勤打卡資料補登.月份_cb.Text & "%')) AS AA ON 萬年曆.日期 = AA.日期 
                             LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 上午上班, 下午下班
                       FROM 人事考勤明細表
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 考勤打卡資料補登.年份_cb.Text & "/" & 考勤打卡資料補登.月份_cb.Text & "%')) AS QQ ON 萬年曆.日期 = QQ.日期
                                                    LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 上午補登, 下午補登, 公出事由
                       FROM 人事漏打卡補登紀錄
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 考勤打卡資料補登.年份_cb.Text & "/" & 考勤打卡資料補登.月份_cb.Text & "%')) AS BB ON 萬年曆.日期 = BB.日期
                                       WHERE (萬年曆.日期 LIKE '" & 考勤打卡資料補登.年份_cb.Text & "/" & 考勤打卡資料補登.月份_cb.Text & "%') ORDER BY 萬年曆.日期"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_補登員工()
        ConnOpen()
        SQL1 = "SELECT 人事資料表.員工編號, 使用者權限管理表.姓名 AS 系統登入姓名, 人事資料表.姓名, 人事資料表.入職日期, 人事資料表.離職日期
                FROM 使用者權限管理表 LEFT OUTER JOIN
                            人事資料表 ON 使用者權限管理表.員工編號 = 人事資料表.員工編號 AND 
                            使用者權限管理表.姓名 = 人事資料表.系統登入姓名
                WHERE (使用者權限管理表.CC49 = 0) AND (人事資料表.員工編號 IS NOT NULL) AND (人事資料表.離職日期 LIKE '在職')
                ORDER BY 使用者權限管理表.姓名"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_日期查詢()
        ConnOpen()
        ' Same month grid as SQL_補登打卡明細, with year and month taken from 人事請假申請.
        SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, AA.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期, QQ.上午上班, QQ.上午上班 AS 上午下班, QQ.上午上班 AS 上午工時, QQ.下午下班 AS 下午上班, 
                       QQ.下午下班, QQ.下午下班 AS 下午工時, QQ.下午下班 AS 整日工時, BB.上午補登, BB.下午補登, BB.公出事由, QQ.員工編號
                 FROM 萬年曆 LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                       FROM 人事請假單
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人事請假申請.年份_cb.Text & "/" & 人事請假申請.月份_cb.Text & "%')) AS AA ON 萬年曆.日期 = AA.日期 
                             LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 上午上班, 下午下班
                       FROM 人事考勤明細表
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人事請假申請.年份_cb.Text & "/" & 人事請假申請.月份_cb.Text & "%')) AS QQ ON 萬年曆.日期 = QQ.日期
                                                    LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 上午補登, 下午補登, 公出事由
                       FROM 人事漏打卡補登紀錄
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人事請假申請.年份_cb.Text & "/" & 人事請假申請.月份_cb.Text & "%')) AS BB ON 萬年曆.日期 = BB.日期
                                       WHERE (萬年曆.日期 LIKE '" & 人事請假申請.年份_cb.Text & "/" & 人事請假申請.月份_cb.Text & "%') ORDER BY 萬年曆.日期"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_日期查詢核准()
        ConnOpen()
        ' Same month grid again, with year and month from 人事請假核准.
        SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, AA.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期, QQ.上午上班, QQ.上午上班 AS 上午下班, QQ.上午上班 AS 上午工時, QQ.下午下班 AS 下午上班, 
                       QQ.下午下班, QQ.下午下班 AS 下午工時, QQ.下午下班 AS 整日工時, BB.上午補登, BB.下午補登, BB.公出事由, QQ.員工編號
                 FROM 萬年曆 LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                       FROM 人事請假單
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人事請假核准.年份_cb.Text & "/" & 人事請假核准.月份_cb.Text & "%')) AS AA ON 萬年曆.日期 = AA.日期 
                             LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 上午上班, 下午下班
                       FROM 人事考勤明細表
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人事請假核准.年份_cb.Text & "/" & 人事請假核准.月份_cb.Text & "%')) AS QQ ON 萬年曆.日期 = QQ.日期
                                                    LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 上午補登, 下午補登, 公出事由
                       FROM 人事漏打卡補登紀錄
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人事請假核准.年份_cb.Text & "/" & 人事請假核准.月份_cb.Text & "%')) AS BB ON 萬年曆.日期 = BB.日期
                                       WHERE (萬年曆.日期 LIKE '" & 人事請假核准.年份_cb.Text & "/" & 人事請假核准.月份_cb.Text & "%') ORDER BY 萬年曆.日期"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_年份查詢()
        ConnOpen()
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_請假()
        ConnOpen()
        SQL1 = "SELECT  請假類別 FROM METOO請假類別 ORDER BY 請假類別 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_使用者權限()
        ConnOpen()
        SQL1 = "SELECT 部門 FROM 使用者權限管理表 WHERE (員工編號 = '" & 編號 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_人事請假()
        ConnOpen()
        ' Existence check for a leave request on that employee and date. With no % in the texts,
        ' LIKE compares the whole value, so a returned row means the day already has a request.
        SQL1 = "SELECT 員工編號 FROM 人事請假單 WHERE (員工編號 LIKE '" & 人事請假申請.員工編號_tb.Text & "') AND (日期 LIKE '" & 人事請假申請.請假_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_人事請假新增()
        ConnOpen()
        ' New requests start with 是否生效 '申請中', and 核准人 and 核准日期 are not set here; SQL_假單核准 fills
        ' them later. SqlText doubles each quote so typed values stay inside their N'...'
        ' literals.
        SQL1 = "INSERT INTO 人事請假單 (員工編號, 日期, 請假類別, 事由, 是否生效) 
                VALUES ( N'" & SqlText(人事請假申請.員工編號_tb.Text) & "',N'" & SqlText(人事請假申請.請假_tb.Text) & "',N'" & SqlText(人事請假申請.請假_cb.Text) & "',N'" & SqlText(人事請假申請.事由_tb.Text) & "','申請中')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_假單核准()
        ConnOpen()
        ' Writes gUserName and DTP's text and sets 是否生效 to '已核准'. Because of the trailing %, every
        ' leave row of the employee whose 日期 begins with 請假日期_tb's text is approved: '2020/03/05'
        ' hits that day, while '2020/03' would hit the whole month.
        SQL1 = "UPDATE 人事請假單 SET 核准人 = N'" & gUserName & "', 核准日期 = N'" & DTP & "', 是否生效 = N'已核准' WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人事請假核准.請假日期_tb.Text & "%')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_讀取員工編號()
        ConnOpen()
        ' Checks for an existing 人事考勤明細表 row on this employee and date. SQL_人事考勤明細表新增 adds a row
        ' with empty punch times, and SQL_人事考勤明細表修改 changes only 請假類別 on an existing row.
        SQL1 = "SELECT 員工編號 FROM 人事考勤明細表 WHERE 員工編號 LIKE '" & 編號 & "' AND 日期 LIKE '" & 人事請假核准.請假日期_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_人事考勤明細表新增()
        ConnOpen()
        SQL1 = "INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) 
                VALUES ( N'" & 編號 & "',N'" & 人事請假核准.請假日期_tb.Text & "',N'" & 人事請假核准.請假類別_cb.Text & "',N'',N'')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_人事考勤明細表修改()
        ConnOpen()
        SQL1 = "UPDATE 人事考勤明細表 SET 請假類別 = N'" & 人事請假核准.請假類別_cb.Text & "' 
                        WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人事請假核准.請假日期_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_員工編號補登()
        ConnOpen()
        ' Make-up work spans two tables: this check looks for the flags row in 人事漏打卡補登紀錄, while
        ' SQL_員工補登 looks for the punch row in 人事考勤明細表.
        SQL1 = "SELECT 員工編號 FROM 人事漏打卡補登紀錄 WHERE 員工編號 LIKE '" & 編號 & "' AND 日期 LIKE '" & 考勤打卡資料補登.請假日期_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_員工補登()
        ConnOpen()
        SQL1 = "SELECT 員工編號 FROM 人事考勤明細表 WHERE 員工編號 LIKE '" & 編號 & "' AND 日期 LIKE '" & 考勤打卡資料補登.請假日期_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_公差補登()
        ConnOpen()
        ' INSERT ... SELECT with no FROM adds exactly one row. An out-of-office entry has both
        ' make-up flags empty and PA's text as 公出事由.
        SQL1 = "INSERT INTO 人事漏打卡補登紀錄 (員工編號, 日期, 上午補登, 下午補登, 公出事由) SELECT N'" & 編號 & "',N'" & 考勤打卡資料補登.請假日期_tb.Text & "',N'',N'','" & PA & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_漏打卡補登()
        ConnOpen()
        ' Marks the afternoon as made up with '1' in 下午補登; SQL_漏打卡補登1 does the same for the
        ' morning.
        SQL1 = "INSERT INTO 人事漏打卡補登紀錄 (員工編號, 日期, 上午補登, 下午補登, 公出事由) SELECT N'" & 編號 & "',N'" & 考勤打卡資料補登.請假日期_tb.Text & "',N'',N'1','漏打卡'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_漏打卡補登1()
        ConnOpen()
        SQL1 = "INSERT INTO 人事漏打卡補登紀錄 (員工編號, 日期, 上午補登, 下午補登, 公出事由) SELECT N'" & 編號 & "',N'" & 考勤打卡資料補登.請假日期_tb.Text & "',N'1',N'','漏打卡'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改上午補登()
        ConnOpen()
        ' Used when the flags row already exists: it sets only 上午補登 and leaves 下午補登 as it was.
        SQL1 = "UPDATE 人事漏打卡補登紀錄 SET 上午補登 = N'1' WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 考勤打卡資料補登.請假日期_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改下午補登()
        ConnOpen()
        SQL1 = "UPDATE 人事漏打卡補登紀錄 SET 下午補登 = N'1' WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 考勤打卡資料補登.請假日期_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_補登上午()
        ConnOpen()
        ' The time text is hour:minute-tens minute-units:second-tens second-units, so 08, 3, 0, 0,
        ' 0 gives '08:30:00'. The new punch row gets only the morning time, and 下午下班 stays empty.
        SQL1 = "INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) SELECT N'" & 編號 & "',N'" & 考勤打卡資料補登.請假日期_tb.Text & "',N'',
                        N'" & 考勤打卡資料補登.上午小時_cb.Text & ":" & 考勤打卡資料補登.上午分鐘1_cb.Text & 考勤打卡資料補登.上午分鐘2_cb.Text & ":" & 考勤打卡資料補登.上午秒數1_cb.Text & 考勤打卡資料補登.上午秒數2_cb.Text & "', N''"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_補登下午()
        ConnOpen()
        ' Afternoon version: 上午上班 stays empty and 下午下班 is built from the afternoon combo boxes.
        SQL1 = "INSERT INTO 人事考勤明細表 (員工編號, 日期, 請假類別, 上午上班, 下午下班) SELECT N'" & 編號 & "',N'" & 考勤打卡資料補登.請假日期_tb.Text & "',N'',
                        N'', N'" & 考勤打卡資料補登.下午小時_cb.Text & ":" & 考勤打卡資料補登.下午分鐘1_cb.Text & 考勤打卡資料補登.下午分鐘2_cb.Text & ":" & 考勤打卡資料補登.下午秒數1_cb.Text & 考勤打卡資料補登.下午秒數2_cb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改上午補登1()
        ConnOpen()
        ' Changes only 上午上班 on an existing punch row, built the same way as in SQL_補登上午.
        SQL1 = "UPDATE 人事考勤明細表 SET 上午上班 = N'" & 考勤打卡資料補登.上午小時_cb.Text & ":" & 考勤打卡資料補登.上午分鐘1_cb.Text & 考勤打卡資料補登.上午分鐘2_cb.Text & ":" & 考勤打卡資料補登.上午秒數1_cb.Text & 考勤打卡資料補登.上午秒數2_cb.Text & "' 
                        WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 考勤打卡資料補登.請假日期_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改下午補登1()
        ConnOpen()
        SQL1 = "UPDATE 人事考勤明細表 SET 下午下班 = N'" & 考勤打卡資料補登.下午小時_cb.Text & ":" & 考勤打卡資料補登.下午分鐘1_cb.Text & 考勤打卡資料補登.下午分鐘2_cb.Text & ":" & 考勤打卡資料補登.下午秒數1_cb.Text & 考勤打卡資料補登.下午秒數2_cb.Text & "' 
                        WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 考勤打卡資料補登.請假日期_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    '以上人事請假

    '------------------------------------------------------------I-----------------------------------------------------------------------
    '以下員工編號
    Friend Sub SQL_未入職人員()
        ConnOpen()
        ' Lists accounts that have no 人事資料表 row yet, found through the NULL 員工編號 that the LEFT
        ' JOIN leaves.
        SQL1 = "SELECT 人事資料表.員工編號, 使用者權限管理表.姓名 AS 系統登入姓名, 人事資料表.姓名, 人事資料表.入職日期
                FROM 使用者權限管理表 LEFT OUTER JOIN
                            人事資料表 ON 使用者權限管理表.員工編號 = 人事資料表.員工編號 AND 
                            使用者權限管理表.姓名 = 人事資料表.系統登入姓名
                WHERE (使用者權限管理表.CC49 = 0) AND (人事資料表.員工編號 IS NULL)
                ORDER BY 使用者權限管理表.職稱"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_在職人員()
        ConnOpen()
        SQL1 = "SELECT 人事資料表.員工編號, 使用者權限管理表.姓名 AS 系統登入姓名, 人事資料表.姓名, 人事資料表.入職日期, 人事資料表.離職日期
                FROM 使用者權限管理表 LEFT OUTER JOIN
                            人事資料表 ON 使用者權限管理表.員工編號 = 人事資料表.員工編號 AND 
                            使用者權限管理表.姓名 = 人事資料表.系統登入姓名
                WHERE (使用者權限管理表.CC49 = 0) AND (人事資料表.員工編號 IS NOT NULL) AND (人事資料表.離職日期 LIKE '在職')
                ORDER BY 使用者權限管理表.職稱"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_讀取圖片()
        ConnOpen()
        SQL1 = "SELECT 人事表圖片 FROM 人事資料表 WHERE 員工編號 LIKE N'" & 人員入職資料表.員工編號_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_查最後一筆員工編號()
        ConnOpen()
        ' Highest 員工編號 by the column's sort order; returns no row when 人事資料表 is empty.
        SQL1 = "SELECT TOP (1) 員工編號 FROM 人事資料表 ORDER BY 員工編號 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增人事資料表()
        ConnOpen()
        ' SQL Server reads the picture itself: OPENROWSET BULK opens FTP實體位置 & AA(14) & "\" & the
        ' file name on the server's side. SINGLE_BLOB gives one row whose BULKCOLUMN holds the
        ' whole file, so exactly one employee row is inserted. GetFileName drops the client
        ' folder, so the file must already sit in that server folder. 離職日期 starts as '在職', which
        ' matches the lists' filter. If the server cannot read the file, the statement raises an
        ' error and no row is added.
        SQL1 = "INSERT INTO 人事資料表 (員工編號, 系統登入姓名, 姓名, 入職日期, 離職日期, 人事表圖片) SELECT N'" & SqlText(人員入職資料表.員工編號_tb.Text) & "',N'" & SqlText(人員入職資料表.登入姓名_tb.Text) & "',N'" & SqlText(人員入職資料表.姓名_tb.Text) & "','" & DTP & "','在職', BULKCOLUMN FROM OPENROWSET ( BULK '" & FTP實體位置 & AA(14) & "\" & SqlText(System.IO.Path.GetFileName(人員入職資料表.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改使用者權限管理表()
        ConnOpen()
        ' Writes the new 員工編號 onto the login account with this name, one of the two keys the
        ' employee-list joins match on.
        SQL1 = "UPDATE 使用者權限管理表 SET  員工編號 = '" & SqlText(人員入職資料表.員工編號_tb.Text) & "' WHERE (姓名 = '" & SqlText(人員入職資料表.登入姓名_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改人事資料表()
        ConnOpen()
        ' Replaces only the picture, read from the same server-side folder as in SQL_新增人事資料表.
        SQL1 = "UPDATE 人事資料表 SET  人事表圖片 = BULKCOLUMN FROM OPENROWSET ( BULK '" & FTP實體位置 & AA(14) & "\" & SqlText(System.IO.Path.GetFileName(人員入職資料表.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE WHERE (員工編號 = '" & SqlText(人員入職資料表.員工編號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_使用者權限管理表()
        ConnOpen()
        SQL1 = "SELECT 姓名, 帳號, 部門, 職稱, 員工編號, ID卡號 FROM 使用者權限管理表 ORDER BY 職稱"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_修改使用者權限管理表()
        ConnOpen()
        ' The ID card is set only where both 帳號 and 姓名 match the text boxes; otherwise nothing is
        ' updated.
        SQL1 = "UPDATE 使用者權限管理表 SET ID卡號 = N'" & SqlText(人員ID卡系統配置設定.ID卡號_tb.Text) & "' WHERE (帳號 = N'" & SqlText(人員ID卡系統配置設定.帳號_tb.Text) & "') AND (姓名 = N'" & SqlText(人員ID卡系統配置設定.姓名_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_人員清單()
        ConnOpen()
        SQL1 = "SELECT 人事資料表.員工編號, 使用者權限管理表.姓名 AS 系統登入姓名, 人事資料表.姓名, 人事資料表.入職日期, 人事資料表.離職日期
                FROM 使用者權限管理表 LEFT OUTER JOIN
                            人事資料表 ON 使用者權限管理表.員工編號 = 人事資料表.員工編號 AND 
                            使用者權限管理表.姓名 = 人事資料表.系統登入姓名
                WHERE (使用者權限管理表.CC49 = 0) AND (人事資料表.員工編號 IS NOT NULL) AND (人事資料表.離職日期 LIKE '在職')
                ORDER BY 使用者權限管理表.職稱"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_人員行政物料領用紀錄表()
        ConnOpen()
        ' XXCC is a LIKE pattern for 人員. KKKJJ3 goes in as raw SQL after that condition and before
        ' ORDER BY, so it must be empty or a complete extra condition, such as one beginning with
        ' AND.
        SQL1 = "SELECT 流水號, 人員, 日期, 物料, 數量, 單位 FROM 人員行政物料領用紀錄表 WHERE (人員 LIKE N'" & XXCC & "') " & KKKJJ3 & "
                ORDER BY 日期"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_人員行政物料表()
        ConnOpen()
        SQL1 = "SELECT  行政物料 FROM 人員行政物料表 ORDER BY 行政物料"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_查詢最後一筆流水號()
        ConnOpen()
        ' Highest existing 流水號; the insert below takes its 流水號 from 編號, not from this query.
        SQL1 = "SELECT TOP (1) 流水號 FROM 人員行政物料領用紀錄表 ORDER BY 流水號 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增人員行政物料領用紀錄表()
        ConnOpen()
        ' A new record starts with 數量 '0' and an empty 單位. SQL_更改人員行政物料領用紀錄表 later writes PA and
        ' PA1 into those columns, matching 流水號 by LIKE against PA2.
        SQL1 = "INSERT INTO 人員行政物料領用紀錄表 (流水號, 人員, 日期, 物料, 數量, 單位) VALUES (N'" & 編號 & "',N'" & XXCC & "',N'" & DTP & "',N'" & 人員行政物料領用記錄表.選擇行政物料_cb.Text & "','0','')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_刪除人員行政物料領用紀錄表()
        ConnOpen()
        SQL1 = "DELETE FROM 人員行政物料領用紀錄表 WHERE (流水號 = '" & SqlText(人員行政物料領用記錄表.選擇資料流水號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改人員行政物料領用紀錄表()
        ConnOpen()
        SQL1 = "UPDATE 人員行政物料領用紀錄表 SET  數量 = '" & PA & "', 單位 = '" & PA1 & "' WHERE (流水號 LIKE N'" & PA2 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改人事資料表1()
        ConnOpen()
        ' Writing DTP1 into 離職日期 replaces '在職', so the employee drops out of every list that
        ' filters on 離職日期 LIKE '在職'.
        SQL1 = "UPDATE 人事資料表 SET  離職日期 = '" & DTP1 & "' WHERE (員工編號 = '" & 人員入職資料表.員工編號_tb.Text & "')"
        CmdSet_For_dr()
    End Sub
    '---------------------------------------t----------------------------------------------------
    Friend Sub SQL_考勤明細清單()
        ConnOpen()
        ' Same month grid as SQL_補登打卡明細, except 請假類別 comes from the punch rows (QQ) rather than
        ' the leave requests (AA); year and month come from 人員考勤明細表.
        SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, QQ.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期, QQ.上午上班, QQ.上午上班 AS 上午下班, QQ.上午上班 AS 上午工時, QQ.下午下班 AS 下午上班, 
                       QQ.下午下班, QQ.下午下班 AS 下午工時, QQ.下午下班 AS 整日工時, BB.上午補登, BB.下午補登, BB.公出事由, QQ.員工編號
                 FROM 萬年曆 LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                       FROM 人事請假單
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人員考勤明細表.年份_cb.Text & "/" & 人員考勤明細表.月份_cb.Text & "%')) AS AA ON 萬年曆.日期 = AA.日期 
                             LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 上午上班, 下午下班
                       FROM 人事考勤明細表
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人員考勤明細表.年份_cb.Text & "/" & 人員考勤明細表.月份_cb.Text & "%')) AS QQ ON 萬年曆.日期 = QQ.日期
                                                    LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 上午補登, 下午補登, 公出事由
                       FROM 人事漏打卡補登紀錄
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人員考勤明細表.年份_cb.Text & "/" & 人員考勤明細表.月份_cb.Text & "%')) AS BB ON 萬年曆.日期 = BB.日期
                                       WHERE (萬年曆.日期 LIKE '" & 人員考勤明細表.年份_cb.Text & "/" & 人員考勤明細表.月份_cb.Text & "%') ORDER BY 萬年曆.日期"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_年度考勤明細清單()
        ConnOpen()
        ' Val reads the leading digits of the year text. Above 2019 the pattern is the year
        ' prefix, so '2021%' covers the whole year. Exactly 2019 uses the fixed range '2019/11/01'
        ' to '2019/12/31'. A smaller year, or text with no leading digits (Val gives 0), sets no
        ' SQL1, so CmdSet_For_DGV gets whatever SQL1 held before. These yearly queries select no
        ' 公出事由.
        If Val(人員考勤明細表.年份_cb.Text) > 2019 Then
            SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, QQ.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期, QQ.上午上班, QQ.上午上班 AS 上午下班, QQ.上午上班 AS 上午工時, QQ.下午下班 AS 下午上班, 
                       QQ.下午下班, QQ.下午下班 AS 下午工時, QQ.下午下班 AS 整日工時, BB.上午補登, BB.下午補登, QQ.員工編號
                 FROM 萬年曆 LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                       FROM 人事請假單
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人員考勤明細表.年份_cb.Text & "%')) AS AA ON 萬年曆.日期 = AA.日期 
                             LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 上午上班, 下午下班
                       FROM 人事考勤明細表
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人員考勤明細表.年份_cb.Text & "%')) AS QQ ON 萬年曆.日期 = QQ.日期
                                                    LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 上午補登, 下午補登
                       FROM 人事漏打卡補登紀錄
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 LIKE '" & 人員考勤明細表.年份_cb.Text & "%')) AS BB ON 萬年曆.日期 = BB.日期
                                       WHERE (萬年曆.日期 LIKE '" & 人員考勤明細表.年份_cb.Text & "%') ORDER BY 萬年曆.日期"
        ElseIf Val(人員考勤明細表.年份_cb.Text) = 2019 Then
            SQL1 = "SELECT 萬年曆.日期, 萬年曆.星期, QQ.請假類別, AA.事由, AA.是否生效, AA.核准人, AA.核准日期, QQ.上午上班, QQ.上午上班 AS 上午下班, QQ.上午上班 AS 上午工時, QQ.下午下班 AS 下午上班, 
                       QQ.下午下班, QQ.下午下班 AS 下午工時, QQ.下午下班 AS 整日工時, BB.上午補登, BB.下午補登, QQ.員工編號
                 FROM 萬年曆 LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 事由, 是否生效, 核准人, 核准日期
                       FROM 人事請假單
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 BETWEEN '2019/11/01' AND '2019/12/31')) AS AA ON 萬年曆.日期 = AA.日期 
                             LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 請假類別, 上午上班, 下午下班
                       FROM 人事考勤明細表
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 BETWEEN '2019/11/01' AND '2019/12/31')) AS QQ ON 萬年曆.日期 = QQ.日期
                                                    LEFT OUTER JOIN
                      (SELECT 員工編號, 日期, 上午補登, 下午補登
                       FROM 人事漏打卡補登紀錄
                       WHERE (員工編號 LIKE '" & 編號 & "') AND (日期 BETWEEN '2019/11/01' AND '2019/12/31')) AS BB ON 萬年曆.日期 = BB.日期
                                       WHERE (萬年曆.日期 BETWEEN '2019/11/01' AND '2019/12/31') ORDER BY 萬年曆.日期"
        End If
        CmdSet_For_DGV()
    End Sub
End Module
