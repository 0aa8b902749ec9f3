''' <summary>
''' Builds SQL statement text for sample orders, forecast orders, METOO progress imports, sample
''' invoices and sample labels. Every routine calls ConnOpen, writes its statement into the shared
''' SQL1, then hands it to CmdSet_For_DGV or CmdSet_For_dr. The inputs come from form controls and
''' from module-level values such as PA to PA11, 新項次, 新流水號1, 新流水號4, KKOO, SSDD, file_name and the
''' DTP values, so callers must set these before the call. Control rows are joined to list rows by
''' SO plus 版次, and list rows are joined to part rows and invoice rows by 流水號.
''' </summary>
Module SQL_樣品訂單管理
    ''' <summary>
    ''' Builds a LIKE pattern that matches the typed value literally. It takes SqlText's output,
    ''' then turns [, % and _ into bracket classes. [ is escaped first, because the brackets added
    ''' for % and _ would otherwise be escaped again. For example, "S_01%" becomes "S[_]01[%]".
    ''' Deletes and updates use this helper, so a typed _ matches only "_" and not any single
    ''' character. The SELECTs use SqlText alone, so wildcards typed into those fields still act as
    ''' wildcards.
    ''' </summary>
    Private Function SqlLikeText(ByVal s As String) As String
        Return SqlText(s).Replace("[", "[[]").Replace("%", "[%]").Replace("_", "[_]")
    End Function
#Region "樣品單資料庫除錯_1"
    Friend Sub SQL_除錯清單()
        Call ConnOpen()
        ' Lists part rows that have no list row with the same 流水號, 版次 and SO. The left join leaves
        ' 樣品訂單清單.SO null for exactly those rows. GROUP BY folds repeated part lines into one row
        ' per SO and 流水號.
        SQL1 = "SELECT    樣品訂單部件表.SO, 樣品訂單部件表.流水號, 樣品訂單清單.流水號 AS 流水號2, 樣品訂單清單.SO AS SO2
               FROM       樣品訂單部件表 LEFT OUTER JOIN
                          樣品訂單清單 ON 樣品訂單部件表.流水號 = 樣品訂單清單.流水號 AND 
                          樣品訂單部件表.版次 = 樣品訂單清單.版次 AND 樣品訂單部件表.SO = 樣品訂單清單.SO
               WHERE     (樣品訂單清單.SO IS NULL)
               GROUP BY   樣品訂單部件表.SO, 樣品訂單部件表.流水號, 樣品訂單清單.流水號, 樣品訂單清單.SO
               ORDER BY   SO2"
        Call CmdSet_For_DGV()
    End Sub
    ''' <summary>
    ''' Removes the part rows for the SO in PA and the 流水號 in PA1. Both values go straight into the
    ''' LIKE, so any % or _ in them acts as a wildcard.
    ''' </summary>
    Friend Sub SQL_刪除樣品訂單部件表()
        Call ConnOpen()
        SQL1 = "DELETE FROM 樣品訂單部件表 WHERE (SO LIKE N'" & PA & "' AND 流水號 LIKE N'" & PA1 & "')"
        Call CmdSet_For_dr()
    End Sub
#End Region
#Region "公用樣品表單"
    Friend Sub SQL_樣品單()
        Call ConnOpen()
        ' An empty PA shows every order whose 狀態 matches 樣品進度表分類3. Otherwise PA is searched as a
        ' substring in nine columns. For example, PA "23" matches any row with "23" anywhere in
        ' SO, ISS_DATE, ETA and the other listed columns.
        If PA = "" Then
            ' LEFT(制單時間, 10) keeps only the first ten characters of the stored creation time. The
            ' order puts the highest SO first and, within one SO, the highest 版次.
            SQL1 = "SELECT   SO, 季節, 客戶, 型體號碼, 型體名稱, 國家, 狀態, ISS_DATE, ETA, 數量, 制單人, LEFT(制單時間, 10) AS 制單時間, 版次, 工廠, REQ, C_N, 中底, 楦頭編號, 模具編號 
                    FROM     樣品訂單控制表 
                    WHERE    狀態 LIKE N'" & 樣品進度表分類3 & "' 
                    ORDER BY SO DESC, 版次 DESC"
        Else
            SQL1 = "SELECT   SO, 季節, 客戶, 型體號碼, 型體名稱, 國家, 狀態, ISS_DATE, ETA, 數量, 制單人, LEFT(制單時間, 10) AS 制單時間, 版次, 工廠, REQ, C_N, 中底, 楦頭編號, 模具編號 
                    FROM     樣品訂單控制表 
                    WHERE  ((SO LIKE N'%" & PA & "%') OR (季節 LIKE N'%" & PA & "%') OR (客戶 LIKE N'%" & PA & "%') OR (型體號碼 LIKE N'%" & PA & "%') 
                             OR (型體名稱 LIKE N'%" & PA & "%') OR (國家 LIKE N'%" & PA & "%') OR (狀態 LIKE N'%" & PA & "%') OR (ISS_DATE LIKE N'%" & PA & "%') OR (ETA LIKE N'%" & PA & "%')) 
                    ORDER BY SO DESC, 版次 DESC"
        End If
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品清單()
        Call ConnOpen()
        ' Loads the list lines of the SO and 版次 now shown on 樣品單控制表, in 項次 order.
        SQL1 = "SELECT 項次, 顏色, 架號, 借出者, 數量, SIZE, KEEP, 流水號, 版次 FROM 樣品訂單清單 WHERE (SO LIKE N'" & SqlText(樣品單控制表.SO_tb.Text) & "' AND 版次 LIKE N'" & SqlText(樣品單控制表.版次_tb.Text) & "') ORDER BY 項次"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品訂單清單2()
        Call ConnOpen()
        ' The join uses 流水號 alone, so each part row attaches to the list line that owns it. The
        ' line's 項次 appears next to the part's own 項次, which is renamed 排列. 材料說明 is shown under
        ' the heading 顏色.
        SQL1 = "SELECT 樣品訂單清單.項次, 樣品訂單部件表.部件, 樣品訂單部件表.材料名稱, 樣品訂單部件表.材料說明 AS 顏色, 樣品訂單部件表.廠商, 樣品訂單部件表.備註, 樣品訂單部件表.版次, 樣品訂單部件表.流水號, 樣品訂單部件表.項次 AS 排列 FROM 樣品訂單部件表 INNER JOIN 樣品訂單清單 ON 樣品訂單部件表.流水號 = 樣品訂單清單.流水號 WHERE (樣品訂單部件表.SO LIKE N'" & SqlText(樣品單控制表.SO_tb.Text) & "') AND (樣品訂單部件表.版次 LIKE N'" & SqlText(樣品單控制表.版次_tb.Text) & "') 
                ORDER BY   樣品訂單部件表.流水號, 樣品訂單部件表.項次, 樣品訂單部件表.部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品訂單清單3()
        Call ConnOpen()
        ' GROUP BY returns each distinct part name once for the current SO and 版次.
        SQL1 = "SELECT 部件 FROM 樣品訂單部件表 WHERE (SO LIKE N'" & SqlText(樣品單控制表.SO_tb.Text) & "') AND (版次 LIKE N'" & SqlText(樣品單控制表.版次_tb.Text) & "') GROUP BY 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品訂單清單4()
        Call ConnOpen()
        SQL1 = "SELECT 項次, 備註 FROM 樣品訂單清單 WHERE (SO LIKE N'" & SqlText(樣品單控制表.SO_tb.Text) & "' AND 版次 LIKE N'" & SqlText(樣品單控制表.版次_tb.Text) & "') ORDER BY 項次"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_國家清單()
        Call ConnOpen()
        SQL1 = "SELECT 國家 FROM 國家清單 ORDER BY 國家"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_客戶控制表清單()
        Call ConnOpen()
        SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 ORDER BY 客戶簡稱"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_PURPOSE清單()
        Call ConnOpen()
        SQL1 = "SELECT  狀態 FROM PURPOSE清單 ORDER BY 狀態"
        Call CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' A dependent dropdown that lists the style numbers of the customer in CUST_cb. SQL_型體控制表清單1
    ''' below narrows this in turn to the names of the chosen style.
    ''' </summary>
    Friend Sub SQL_型體控制表清單()
        Call ConnOpen()
        SQL1 = "SELECT 型體號碼 FROM 型體控制表 WHERE 客戶簡稱 LIKE N'" & SqlText(樣品單控制表.CUST_cb.Text) & "' ORDER BY 型體號碼"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_型體控制表清單1()
        Call ConnOpen()
        SQL1 = "SELECT 型體名稱 FROM 型體控制表 WHERE 型體號碼 LIKE N'" & SqlText(樣品單控制表.STYLE_cb.Text) & "' ORDER BY 型體名稱"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_部件清單1()
        Call ConnOpen()
        ' The typed text is followed by %, so this is a prefix match: typing "A." lists every part
        ' starting with "A.". Only parts whose 樣品單用選擇 is '1' appear.
        SQL1 = "SELECT 部件 FROM 部件清單 WHERE 部件 LIKE N'" & SqlText(樣品單控制表.新增_cb.Text) & "%' AND 樣品單用選擇 LIKE '1' ORDER BY 部件"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_工廠控制表()
        Call ConnOpen()
        SQL1 = "SELECT 工廠 FROM 工廠控制表 ORDER BY 工廠"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_港口清單()
        Call ConnOpen()
        SQL1 = "SELECT  FOB FROM 港口清單 ORDER BY FOB"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_供應商清單1()
        Call ConnOpen()
        ' 公司傳真3 serves as the supplier category here, using the values listed by SQL_供應商清單4. Rows
        ' with 停用 set to 0 are the only ones returned.
        SQL1 = "SELECT 廠商 FROM 供應商清單 WHERE 公司傳真3 LIKE '" & 樣品單控制表.廠商類別_cb.Text & "' AND 停用 = 0 ORDER BY 廠商"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_供應商清單2()
        Call ConnOpen()
        ' The WHERE on 供應商清單.廠商 drops every detail row that has no matching header and supplier,
        ' so only one supplier's rows remain. GROUP BY yields each distinct (規格, 名稱) pair once.
        SQL1 = "SELECT 樣品物料調料單明細.規格, 樣品物料調料單明細.名稱 
                    FROM 供應商清單 INNER JOIN 樣品物料調料單抬頭 ON 供應商清單.供應商編碼 = 樣品物料調料單抬頭.供應商編號 RIGHT OUTER JOIN 樣品物料調料單明細 ON 樣品物料調料單抬頭.調料單號 = 
                         樣品物料調料單明細.調料單號
                    WHERE (供應商清單.廠商 LIKE N'" & 樣品單控制表.供應商_cb.Text & "') GROUP BY 樣品物料調料單明細.規格, 樣品物料調料單明細.名稱 ORDER BY 樣品物料調料單明細.規格, 樣品物料調料單明細.名稱"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_供應商清單3()
        Call ConnOpen()
        ' Same join and supplier filter as SQL_供應商清單2, but it returns each distinct 顏色 once.
        SQL1 = "SELECT 樣品物料調料單明細.顏色 
                    FROM 供應商清單 INNER JOIN 樣品物料調料單抬頭 ON 供應商清單.供應商編碼 = 樣品物料調料單抬頭.供應商編號 RIGHT OUTER JOIN 樣品物料調料單明細 ON 樣品物料調料單抬頭.調料單號 = 
                         樣品物料調料單明細.調料單號
                    WHERE (供應商清單.廠商 LIKE N'" & 樣品單控制表.供應商_cb.Text & "') GROUP BY 樣品物料調料單明細.顏色 ORDER BY 樣品物料調料單明細.顏色"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_底台()
        Call ConnOpen()
        SQL1 = "SELECT 底台 FROM 中皮結構 ORDER BY 底台"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_中底()
        Call ConnOpen()
        SQL1 = "SELECT 中底 FROM 中底做法 ORDER BY 中底"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_楦頭編號()
        Call ConnOpen()
        SQL1 = "SELECT 楦頭編號 FROM 楦頭規格控制表 ORDER BY 楦頭編號"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_模具開發控制表1()
        Call ConnOpen()
        ' Lists each distinct (CN, 模具編號) pair, sorted by mold and then by CN.
        SQL1 = "SELECT CN, 模具編號 FROM 模具開發控制表 GROUP BY CN, 模具編號 ORDER BY 模具編號, CN"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_供應商清單4()
        Call ConnOpen()
        SQL1 = "SELECT 公司傳真3 AS 類別 FROM 供應商清單 GROUP BY 公司傳真3 ORDER BY 公司傳真3"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_模具開發控制表2()
        Call ConnOpen()
        ' Returns the CN values stored for the mold chosen in 模具編號_cb.
        SQL1 = "SELECT CN FROM 模具開發控制表 WHERE 模具編號 LIKE N'" & SqlText(樣品單控制表.模具編號_cb.Text) & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_下拉清單顏色()
        Call ConnOpen()
        SQL1 = "SELECT 顏色 FROM 顏色清單 ORDER BY 顏色"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_下拉廠商()
        Call ConnOpen()
        SQL1 = "SELECT 廠商 FROM 供應商清單 ORDER BY 廠商"
        Call CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' This routine and the two after it each delete the rows of one table for the current SO and
    ''' 版次: the control row, the list lines and the part rows. Each one runs as its own statement.
    ''' </summary>
    Friend Sub SQL_刪除樣品訂單控制表()
        Call ConnOpen()
        SQL1 = "DELETE FROM 樣品訂單控制表 WHERE (SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 版次 LIKE N'" & SqlLikeText(樣品單控制表.版次_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_刪除樣品訂單清單()
        Call ConnOpen()
        SQL1 = "DELETE FROM 樣品訂單清單 WHERE (SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 版次 LIKE N'" & SqlLikeText(樣品單控制表.版次_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_刪除樣品訂單部件表1()
        Call ConnOpen()
        SQL1 = "DELETE FROM 樣品訂單部件表 WHERE (SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 版次 LIKE N'" & SqlLikeText(樣品單控制表.版次_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_第一筆圖片()
        Call ConnOpen()
        ' Takes the first 設計圖 image whose customer, style number and style name match PA7, PA8 and
        ' PA9.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA7) & "' AND 形體號 LIKE N'" & SqlText(PA8) & "' AND 形體名 LIKE N'" & SqlText(PA9) & "' AND 類別 LIKE N'設計圖'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_第一筆圖片1()
        Call ConnOpen()
        ' Matches only customer and style number, with no 類別 filter. Its result set includes every
        ' row SQL_第一筆圖片 could return, and more.
        SQL1 = "SELECT TOP(1) 圖片 FROM 鞋型圖片資料庫 WHERE 客戶 LIKE N'" & SqlText(PA7) & "' AND 形體號 LIKE N'" & SqlText(PA8) & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_圖片()
        Call ConnOpen()
        SQL1 = "SELECT 圖片 FROM 鞋樣素描圖控制表 WHERE 型體編號 LIKE N'" & SqlText(PA8) & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改樣品訂單清單()
        Call ConnOpen()
        ' Rewrites one list line with the values in PA to PA6. The line is found by the escaped
        ' SO, the 項次 in PA10 and the 版次 in PA11. All nine values must be filled before the call.
        SQL1 = "UPDATE 樣品訂單清單 SET 顏色 = N'" & PA & "',架號 = N'" & PA1 & "',數量 = N'" & PA2 & "',SIZE = N'" & PA3 & "',KEEP = N'" & PA4 & "', 借出者 = N'" & PA5 & "',備註 = N'" & PA6 & "' 
                    WHERE (SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 項次 LIKE N'" & PA10 & "' AND 版次 LIKE N'" & PA11 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改樣品訂單部件表()
        Call ConnOpen()
        ' Rewrites one part row. It is found by SO, the 流水號 in PA5, 版次 and the part name in PA6.
        ' PA to PA4 supply the new material name, description, remark, supplier and 項次.
        SQL1 = "UPDATE 樣品訂單部件表 SET  材料名稱 = N'" & PA & "', 材料說明 = N'" & PA1 & "', 
                                           備註 = N'" & PA2 & "', 廠商 = N'" & PA3 & "', 項次 = N'" & PA4 & "' WHERE (SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 流水號 LIKE N'" & PA5 & "' AND 版次 LIKE N'" & SqlLikeText(樣品單控制表.版次_tb.Text) & "'  AND 部件 LIKE N'" & PA6 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_最後一筆流水號2()
        Call ConnOpen()
        ' Returns the highest 流水號 across the whole list table, not just within one SO.
        SQL1 = "SELECT TOP(1) 流水號 FROM 樣品訂單清單 ORDER BY 流水號 DESC"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_最後一筆項次()
        Call ConnOpen()
        ' Returns the highest 項次 among the lines of the current SO and 版次.
        SQL1 = "SELECT TOP(1) 項次 FROM 樣品訂單清單 WHERE SO LIKE N'" & SqlText(樣品單控制表.SO_tb.Text) & "' AND (版次 LIKE N'" & SqlText(樣品單控制表.版次_tb.Text) & "') ORDER BY 項次 DESC"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增樣品訂單清單()
        Call ConnOpen()
        ' Adds a blank list line. 數量 is set to '0', 項次 comes from 新項次, the line key comes from
        ' 新流水號1 and 備註 comes from 樣品備註. All three must be set beforehand.
        SQL1 = "INSERT INTO 樣品訂單清單 (SO, 項次, 架號, 數量, SIZE, KEEP, 顏色, 流水號, 版次, 借出者, 備註) VALUES (N'" & SqlText(樣品單控制表.SO_tb.Text) & "', N'" & 新項次 & "', N'', N'0', N'', N'', N'', N'" & 新流水號1 & "', N'" & SqlText(樣品單控制表.版次_tb.Text) & "', N'', N'" & 樣品備註 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增樣品訂單部件表()
        Call ConnOpen()
        ' Adds an empty part row named PA. It is tied to the new line through 新流水號1, and its 項次 is
        ' left blank.
        SQL1 = "INSERT INTO 樣品訂單部件表 (SO, 項次, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號) VALUES (N'" & SqlText(樣品單控制表.SO_tb.Text) & "', N'', N'" & PA & "', N'', N'', N'', N'', N'" & SqlText(樣品單控制表.版次_tb.Text) & "', N'" & 新流水號1 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_刪除樣品訂單清單1()
        Call ConnOpen()
        ' Deletes one list line, picked by the 項次 in 選擇第_tb. The companion routine below deletes
        ' part rows by the 流水號 in 項_tb.
        SQL1 = "DELETE FROM 樣品訂單清單 WHERE (SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 項次 LIKE N'" & SqlLikeText(樣品單控制表.選擇第_tb.Text) & "' AND (版次 LIKE N'" & SqlLikeText(樣品單控制表.版次_tb.Text) & "'))"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_刪除樣品訂單部件表2()
        Call ConnOpen()
        SQL1 = "DELETE FROM 樣品訂單部件表 WHERE (SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 流水號 LIKE N'" & SqlLikeText(樣品單控制表.項_tb.Text) & "' AND (版次 LIKE N'" & SqlLikeText(樣品單控制表.版次_tb.Text) & "'))"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改樣品訂單清單1()
        Call ConnOpen()
        ' Renumbers one line. For example, PA2 '03' with 新項次 '02' moves that line of version PA3
        ' from 03 to 02.
        SQL1 = "UPDATE 樣品訂單清單 SET 項次 = N'" & 新項次 & "' WHERE (SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 項次 LIKE N'" & PA2 & "' AND 版次 LIKE N'" & PA3 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_查詢部件()
        Call ConnOpen()
        ' Returns a row only if the part in 新增1_cb already exists for this SO and 版次. This lets a
        ' caller detect a duplicate before calling SQL_新增樣品訂單部件表3.
        SQL1 = "SELECT 部件 FROM 樣品訂單部件表 WHERE (SO LIKE N'" & SqlText(樣品單控制表.SO_tb.Text) & "' AND 版次 LIKE N'" & SqlText(樣品單控制表.版次_tb.Text) & "' AND 部件 LIKE N'" & SqlText(樣品單控制表.新增1_cb.Text) & "') GROUP BY 部件"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增樣品訂單部件表3()
        Call ConnOpen()
        ' Adds the part in 新增1_cb to the line whose 流水號 is in PA. 項次 is not listed, so it takes
        ' the column's default.
        SQL1 = "INSERT INTO 樣品訂單部件表 (SO, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號) VALUES (N'" & SqlText(樣品單控制表.SO_tb.Text) & "', N'" & SqlText(樣品單控制表.新增1_cb.Text) & "', N'', N'', N'', N'', N'" & SqlText(樣品單控制表.版次_tb.Text) & "', N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_刪除樣品訂單部件表3()
        Call ConnOpen()
        ' Removes the named part from every line of the current SO and 版次, not from a single line.
        SQL1 = "DELETE FROM 樣品訂單部件表 WHERE (SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 部件 LIKE N'" & SqlLikeText(樣品單控制表.選擇_tb.Text) & "' AND 版次 LIKE N'" & SqlLikeText(樣品單控制表.版次_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_最後一筆SO號()
        Call ConnOpen()
        ' Returns the highest SO in the control table.
        SQL1 = "SELECT TOP(1) SO FROM 樣品訂單控制表 ORDER BY SO DESC"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增樣品訂單控制表()
        Call ConnOpen()
        ' Inserts a new order header with 版次 fixed at 'V01'. 制單人 is gUserName, and ISS_DATE, ETA
        ' and 制單時間 come from DTP1, DTP2 and DTP3. The 中皮_cb value is stored in C_N.
        SQL1 = "INSERT INTO 樣品訂單控制表 (SO, 季節, 客戶, 型體號碼, 型體名稱, 國家, 狀態, ISS_DATE, ETA, 數量, 制單人, 制單時間, 版次, 工廠, REQ, C_N, 中底, 楦頭編號, 模具編號) VALUES (N'" & SqlText(樣品單控制表.SO_tb.Text) & "', N'" & SqlText(樣品單控制表.SEASON_cb.Text) & "', N'" & SqlText(樣品單控制表.CUST_cb.Text) & "', N'" & SqlText(樣品單控制表.STYLE_cb.Text) & "', N'" & SqlText(樣品單控制表.STYLEname_cb.Text) & "', N'" & SqlText(樣品單控制表.COUNTRY1_cb.Text) & "', N'" & SqlText(樣品單控制表.PURPOSE_cb.Text) & "', N'" & DTP1 & "', N'" & DTP2 & "', N'" & SqlText(樣品單控制表.QTY_tb.Text) & "', N'" & gUserName & "', N'" & DTP3 & "', N'V01', N'" & SqlText(樣品單控制表.FACTORY_tb.Text) & "', N'" & SqlText(樣品單控制表.REQBY_tb.Text) & "', N'" & SqlText(樣品單控制表.中皮_cb.Text) & "', N'" & SqlText(樣品單控制表.中底_cb.Text) & "', N'" & SqlText(樣品單控制表.楦頭編號_cb.Text) & "', N'" & SqlText(樣品單控制表.模具編號_cb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增樣品訂單清單3()
        Call ConnOpen()
        ' Inserts the first line of an order with 項次 fixed at '01'. The other fields match
        ' SQL_新增樣品訂單清單.
        SQL1 = "INSERT INTO 樣品訂單清單 (SO, 項次, 架號, 數量, SIZE, KEEP, 顏色, 流水號, 版次, 借出者, 備註) VALUES (N'" & SqlText(樣品單控制表.SO_tb.Text) & "', N'01', N'', N'0', N'', N'', N'', N'" & 新流水號1 & "', N'" & SqlText(樣品單控制表.版次_tb.Text) & "', N'', N'" & 樣品備註 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增樣品訂單清單1()
        Call ConnOpen()
        ' Inserts a line that carries values over. 項次 is PA6, 架號 is PA1, 數量 is PA2, SIZE is PA3,
        ' KEEP is PA4 and 顏色 is PA5, under the new key 新流水號1.
        SQL1 = "INSERT INTO 樣品訂單清單 (SO, 項次, 架號, 數量, SIZE, KEEP, 顏色, 流水號, 版次, 借出者, 備註) VALUES (N'" & SqlText(樣品單控制表.SO_tb.Text) & "', N'" & PA6 & "', N'" & PA1 & "', N'" & PA2 & "', N'" & PA3 & "', N'" & PA4 & "', N'" & PA5 & "', N'" & 新流水號1 & "', N'" & SqlText(樣品單控制表.版次_tb.Text) & "', N'', N'" & 樣品備註 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增樣品訂單部件表1()
        Call ConnOpen()
        ' Inserts a part row from PA7 to PA11 under the line key in PA. SQL_新增樣品訂單清單1 is its
        ' counterpart for the line.
        SQL1 = "INSERT INTO  樣品訂單部件表 (SO, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號) VALUES (N'" & SqlText(樣品單控制表.SO_tb.Text) & "', N'" & PA7 & "',
                                             N'" & PA8 & "', N'" & PA9 & "', N'" & PA10 & "', N'" & PA11 & "', N'" & SqlText(樣品單控制表.版次_tb.Text) & "', N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_查詢最後一筆版次()
        Call ConnOpen()
        ' Returns the highest 版次 stored for the SO. With values shaped like V01, sorting in
        ' descending order puts V02 ahead of V01.
        SQL1 = "SELECT TOP (1) 版次 FROM 樣品訂單控制表 WHERE (SO LIKE N'" & SqlText(樣品單控制表.SO_tb.Text) & "') ORDER BY   版次 DESC"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_版本更新()
        Call ConnOpen()
        ' Returns a row only if this exact SO and 版次 pair already exists.
        SQL1 = "SELECT 版次 FROM 樣品訂單控制表 WHERE (SO LIKE N'" & SqlText(樣品單控制表.SO_tb.Text) & "' AND 版次 LIKE N'" & SqlText(樣品單控制表.版次_tb.Text) & "') ORDER BY  版次 DESC"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改樣品訂單控制表()
        Call ConnOpen()
        ' Updates the header fields for the current SO and 版次. 制單人, 制單時間 and 版次 stay as they were.
        SQL1 = "UPDATE 樣品訂單控制表 SET 季節 = N'" & SqlText(樣品單控制表.SEASON_cb.Text) & "', 客戶 = N'" & SqlText(樣品單控制表.CUST_cb.Text) & "', 型體號碼 = N'" & SqlText(樣品單控制表.STYLE_cb.Text) & "', 型體名稱 = N'" & SqlText(樣品單控制表.STYLEname_cb.Text) & "', 國家 = N'" & SqlText(樣品單控制表.COUNTRY1_cb.Text) & "', 狀態 = N'" & SqlText(樣品單控制表.PURPOSE_cb.Text) & "', ISS_DATE = N'" & DTP1 & "', ETA = N'" & DTP2 & "', 數量 = N'" & SqlText(樣品單控制表.QTY_tb.Text) & "', 工廠 = N'" & SqlText(樣品單控制表.FACTORY_tb.Text) & "', REQ = N'" & SqlText(樣品單控制表.REQBY_tb.Text) & "', C_N = N'" & SqlText(樣品單控制表.中皮_cb.Text) & "', 中底 = N'" & SqlText(樣品單控制表.中底_cb.Text) & "' , 楦頭編號 = N'" & SqlText(樣品單控制表.楦頭編號_cb.Text) & "' , 
                   模具編號 = N'" & SqlText(樣品單控制表.模具編號_cb.Text) & "' 
                   WHERE SO LIKE N'" & SqlLikeText(樣品單控制表.SO_tb.Text) & "' AND 版次  LIKE N'" & SqlLikeText(樣品單控制表.版次_tb.Text) & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_最後一筆PAO()
        Call ConnOpen()
        ' Finds the highest PAO ending in the last two characters of ComboBox10. For example,
        ' "AB12" gives the pattern %12.
        SQL1 = "SELECT TOP(1) PAO FROM 預告訂單控制表 WHERE PAO LIKE N'%" & Right(樣品單控制表.ComboBox10.Text, 2) & "' ORDER BY PAO DESC"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_最後一筆流水號()
        Call ConnOpen()
        SQL1 = "SELECT TOP(1) 流水號 FROM 預告訂單清單 ORDER BY 流水號 DESC"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_預告訂單清單()
        Call ConnOpen()
        ' Lists the lines of the forecast order in 新流水號4 at version V01.
        SQL1 = "SELECT PAO, 項次, 顏色, 雙數, SPLS, BUYING, SELLING, 流水號, 版次, 備註 FROM 預告訂單清單 WHERE (PAO LIKE N'" & 新流水號4 & "' AND 版次 LIKE N'V01') ORDER BY 項次"
        Call CmdSet_For_DGV()
    End Sub
    ''' <summary>
    ''' Creates a forecast header keyed by 新流水號4, copying season, customer, factory and style from
    ''' the sample form. 總數量 starts at '0'. FOB comes from COUNTRY_cb, not COUNTRY1_cb.
    ''' </summary>
    Friend Sub SQL_新增預告訂單控制表()
        Call ConnOpen()
        SQL1 = "INSERT INTO 預告訂單控制表 (PAO, SO, 季節, 客戶, BUYER, 工廠, 型體號碼, 型體名稱, 總數量, ETD, ISSUE_DATE, FOB, ConstructionName, PS, 制單人, 制單時間, 版次) VALUES (N'" & 新流水號4 & "', N'" & SqlText(樣品單控制表.SO_tb.Text) & "', N'" & SqlText(樣品單控制表.SEASON_cb.Text) & "', N'" & SqlText(樣品單控制表.CUST_cb.Text) & "', N'', N'" & SqlText(樣品單控制表.FACTORY_tb.Text) & "', N'" & SqlText(樣品單控制表.STYLE_cb.Text) & "', N'" & SqlText(樣品單控制表.STYLEname_cb.Text) & "', N'0', N'" & DTP4 & "', N'" & DTP5 & "', N'" & SqlText(樣品單控制表.COUNTRY_cb.Text) & "', N'', N'', N'" & gUserName & "', N'" & DTP3 & "', N'V01')"
        Call CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' Adds a forecast line to PAO 新流水號4 with 項次 PA, color PA1 and 流水號 新流水號5. Every quantity and
    ''' price starts at '0'.
    ''' </summary>
    Friend Sub SQL_新增預告訂單清單()
        Call ConnOpen()
        SQL1 = "INSERT INTO 預告訂單清單 (PAO, 項次, 顏色, 雙數, SPLS, BUYING, SELLING, 流水號, 版次, 備註) VALUES (N'" & 新流水號4 & "', N'" & PA & "', N'" & PA1 & "', N'0', N'0', N'0', N'0', N'" & 新流水號5 & "', N'V01', N'')"
        Call CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' Adds a forecast part row under PAO 新流水號4. It takes part PA1, material fields PA2 to PA5 and
    ''' line key PA, and its 項次 is blank.
    ''' </summary>
    Friend Sub SQL_新增預告訂單部件表()
        Call ConnOpen()
        SQL1 = "INSERT INTO  預告訂單部件表 (PAO, 項次, 部件, 材料名稱, 材料說明, 備註, 廠商, 版次, 流水號) VALUES (N'" & 新流水號4 & "',
                            N'', N'" & PA1 & "', N'" & PA2 & "',  N'" & PA3 & "', N'" & PA4 & "', N'" & PA5 & "', N'V01', N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub

    ''' <summary>
    ''' Looks up 中皮 and 結構 for the 底台 chosen in 中皮_cb, which lists values from the same 中皮結構 table.
    ''' </summary>
    Friend Sub SQL_中皮下拉選單()
        Call ConnOpen()
        SQL1 = "SELECT 中皮, 結構 FROM 中皮結構 WHERE 底台 LIKE N'" & SqlText(樣品單控制表.中皮_cb.Text) & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_做法()
        Call ConnOpen()
        SQL1 = "SELECT 做法 FROM 中底做法 WHERE 中底 LIKE N'" & SqlText(樣品單控制表.中底_cb.Text) & "'"
        Call CmdSet_For_dr()
    End Sub
#End Region
#Region "樣品表單"
    ''' <summary>
    ''' The inner joins on SO keep only orders that have at least one list line and one part row.
    ''' GROUP BY then folds the multiplied join rows back to one row per SO and 版次. 型體號碼 is grouped
    ''' as well so it can lead the sort.
    ''' </summary>
    Friend Sub SQL_樣品訂單控制表1()
        Call ConnOpen()
        SQL1 = "SELECT   樣品訂單控制表.SO, 樣品訂單控制表.版次
                FROM     樣品訂單控制表 INNER JOIN
                         樣品訂單清單 ON 樣品訂單控制表.SO = 樣品訂單清單.SO INNER JOIN
                         樣品訂單部件表 ON 樣品訂單控制表.SO = 樣品訂單部件表.SO
                WHERE   (樣品訂單控制表.季節 LIKE N'" & 樣品進度表.SEASON_cb.Text & "') AND (樣品訂單控制表.客戶 LIKE N'" & 樣品進度表.CUST_cb.Text & "') AND 
                        (樣品訂單控制表.狀態 LIKE N'" & 樣品進度表分類1 & "')
                GROUP BY 樣品訂單控制表.型體號碼, 樣品訂單控制表.SO, 樣品訂單控制表.版次
                ORDER BY 樣品訂單控制表.型體號碼, 樣品訂單控制表.SO, 樣品訂單控制表.版次 DESC"
        Call CmdSet_For_DGV()
    End Sub
    ''' <summary>
    ''' This query and the next five are identical except for the 部件 prefix A. to F. Each returns
    ''' one group of parts for the SO in PA and the 版次 in PA1.
    ''' </summary>
    Friend Sub SQL_樣品訂單控制表2()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'A.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品訂單控制表3()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'B.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品訂單控制表4()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'C.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品訂單控制表5()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'D.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品訂單控制表6()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'E.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品訂單控制表7()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'F.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_進度表清單()
        Call ConnOpen()
        ' Builds one row per list line. The line's 流水號 is repeated under six headings, from UPPER
        ' to OTHER, and SO appears again as 序號. The WHERE tests control-table columns, so rows
        ' from the full outer join without a control row drop out. 選擇 is null when METOO選擇按鈕 has
        ' no row for the SO.
        SQL1 = "SELECT      樣品訂單控制表.SO AS 序號, 鞋樣素描圖控制表.圖片, 樣品訂單控制表.SO, 樣品訂單控制表.版次, 
                            樣品訂單控制表.型體號碼, 樣品訂單控制表.型體名稱 AS STYLE, 樣品訂單控制表.工廠, 樣品訂單控制表.ISS_DATE, 
                            樣品訂單控制表.ETA, 樣品訂單清單.顏色, 樣品訂單清單.數量, 樣品訂單清單.SIZE, 樣品訂單清單.KEEP, 
                            樣品訂單清單.流水號, 樣品訂單清單.流水號 AS UPPER, 樣品訂單清單.流水號 AS LINING, 
                            樣品訂單清單.流水號 AS BUCKLE, 樣品訂單清單.流水號 AS [SOCK LINING], 樣品訂單清單.流水號 AS BOTTOM, 
                            樣品訂單清單.流水號 AS OTHER, METOO選擇按鈕.選擇
                FROM        樣品訂單控制表 LEFT OUTER JOIN
                            METOO選擇按鈕 ON 樣品訂單控制表.SO = METOO選擇按鈕.對應 LEFT OUTER JOIN
                            鞋樣素描圖控制表 ON 樣品訂單控制表.型體號碼 = 鞋樣素描圖控制表.型體編號 AND 
                            樣品訂單控制表.型體名稱 = 鞋樣素描圖控制表.型體名稱 FULL OUTER JOIN
                            樣品訂單清單 ON 樣品訂單控制表.SO = 樣品訂單清單.SO AND 樣品訂單控制表.版次 = 樣品訂單清單.版次
                 WHERE      (樣品訂單控制表.季節 LIKE N'" & 樣品進度表.SEASON_cb.Text & "') AND (樣品訂單控制表.客戶 LIKE N'" & 樣品進度表.CUST_cb.Text & "') 
                            AND (樣品訂單控制表.狀態 LIKE N'" & 樣品進度表分類1 & "') AND 
                            (樣品訂單控制表.SO LIKE '" & PA & "') AND 
                            (樣品訂單控制表.版次 LIKE '" & PA1 & "')
                 ORDER BY   樣品訂單控制表.型體號碼, 序號, 樣品訂單控制表.版次 DESC"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品訂單控制表()
        Call ConnOpen()
        ' Lists each season and customer pair that has orders in status 樣品進度表分類1.
        SQL1 = "SELECT 季節, 客戶 FROM 樣品訂單控制表 WHERE (狀態 LIKE '" & 樣品進度表分類1 & "') GROUP BY 季節, 客戶 ORDER BY 客戶, 季節"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_客戶簡稱()
        Call ConnOpen()
        SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 ORDER BY 客戶簡稱"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_圖片導入2()
        Call ConnOpen()
        ' Takes the first sketch image whose 型體編號 matches SSDD.
        SQL1 = "SELECT TOP (1) 圖片 FROM 鞋樣素描圖控制表 WHERE  型體編號  LIKE N'" & SSDD & "'"
        Call CmdSet_For_dr()
    End Sub
#End Region
#Region "樣品表單_英文版_"
    ''' <summary>
    ''' Unlike SQL_樣品訂單控制表1, there are no joins here, so orders without lines or parts are listed
    ''' too.
    ''' </summary>
    Friend Sub SQL_英文版次()
        Call ConnOpen()
        SQL1 = "SELECT SO, 版次 FROM 樣品訂單控制表 WHERE 季節 LIKE N'" & 樣品進度表_英文版_.SEASON_cb.Text & "' AND 客戶 LIKE N'" & 樣品進度表_英文版_.CUST_cb.Text & "' AND 狀態 LIKE N'" & 樣品進度表分類2 & "' ORDER BY 型體號碼, SO, 版次 DESC"
        Call CmdSet_For_DGV()
    End Sub
    ''' <summary>
    ''' Returns the A. part group for PA and PA1. SQL_部件B to SQL_部件F below do the same for B. to F.
    ''' </summary>
    Friend Sub SQL_讀取清單2()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'A.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_英文進度表()
        Call ConnOpen()
        ' The same row shape as SQL_進度表清單 without the 選擇 column, filtered by 樣品進度表分類2.
        SQL1 = "SELECT 樣品訂單控制表.SO AS 序號, 鞋樣素描圖控制表.圖片, 樣品訂單控制表.SO, 樣品訂單控制表.版次, 樣品訂單控制表.型體號碼, 樣品訂單控制表.型體名稱 AS STYLE, 樣品訂單控制表.工廠, 
                       樣品訂單控制表.ISS_DATE, 樣品訂單控制表.ETA, 樣品訂單清單.顏色, 樣品訂單清單.數量, 樣品訂單清單.SIZE, 樣品訂單清單.KEEP, 樣品訂單清單.流水號, 樣品訂單清單.流水號 AS UPPER, 
                       樣品訂單清單.流水號 AS LINING, 樣品訂單清單.流水號 AS BUCKLE, 樣品訂單清單.流水號 AS [SOCK LINING], 樣品訂單清單.流水號 AS BOTTOM, 樣品訂單清單.流水號 AS OTHER
                FROM 樣品訂單控制表 LEFT OUTER JOIN 鞋樣素描圖控制表 ON 樣品訂單控制表.型體號碼 = 鞋樣素描圖控制表.型體編號 AND 樣品訂單控制表.型體名稱 = 鞋樣素描圖控制表.型體名稱 FULL OUTER JOIN
                     樣品訂單清單 ON 樣品訂單控制表.SO = 樣品訂單清單.SO AND 樣品訂單控制表.版次 = 樣品訂單清單.版次
                WHERE (樣品訂單控制表.季節 LIKE N'" & 樣品進度表_英文版_.SEASON_cb.Text & "') AND (樣品訂單控制表.客戶 LIKE N'" & 樣品進度表_英文版_.CUST_cb.Text & "') AND 
                      (樣品訂單控制表.狀態 LIKE N'" & 樣品進度表分類2 & "') AND (樣品訂單控制表.SO LIKE '" & PA & "') AND 
                      (樣品訂單控制表.版次 LIKE '" & PA1 & "')
                ORDER BY   型體號碼, 樣品訂單控制表.SO, 樣品訂單控制表.版次 DESC"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_季節客戶()
        Call ConnOpen()
        SQL1 = "SELECT 季節, 客戶 FROM 樣品訂單控制表 WHERE (狀態 LIKE '" & 樣品進度表分類2 & "') GROUP BY 季節, 客戶 ORDER BY 客戶, 季節"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_圖片2()
        Call ConnOpen()
        ' The same query as SQL_圖片導入2, but it is passed to CmdSet_For_DGV.
        SQL1 = "SELECT TOP (1) 圖片 FROM 鞋樣素描圖控制表 WHERE  型體編號  LIKE N'" & SSDD & "'"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_部件B()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'B.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_部件C()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'C.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_部件D()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'D.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_部件E()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'E.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_部件F()
        Call ConnOpen()
        SQL1 = "SELECT 部件, 材料名稱, 材料說明, 備註, 廠商, 流水號
                FROM 樣品訂單部件表
                WHERE (SO LIKE '" & PA & "') AND (版次 LIKE '" & PA1 & "') AND (部件 LIKE N'F.%')
                ORDER BY   SO, 版次, 流水號, 部件"
        Call CmdSet_For_DGV()
    End Sub
#End Region
#Region "樣品標籤批量列印"
    Friend Sub SQL_主表單()
        Call ConnOpen()
        ' The inner joins drop orders with no sketch record matching both style number and style
        ' name, and orders with no list lines. 面料 and 大底 both start as the SO. The customer filter
        ' reads 季節1_cb.
        SQL1 = "SELECT METOO選擇按鈕.選擇, 樣品訂單控制表.型體號碼, 樣品訂單控制表.型體名稱, 樣品訂單控制表.ETA AS ETD, 鞋樣素描圖控制表.楦頭編號, 鞋樣素描圖控制表.模具編號, 樣品訂單清單.顏色, 樣品訂單清單.數量, 
                       樣品訂單清單.SIZE, 樣品訂單控制表.SO AS 面料, 樣品訂單控制表.SO AS 大底, 樣品訂單清單.流水號
                FROM 樣品訂單控制表 INNER JOIN 鞋樣素描圖控制表 ON 樣品訂單控制表.型體號碼 = 鞋樣素描圖控制表.型體編號 AND 樣品訂單控制表.型體名稱 = 鞋樣素描圖控制表.型體名稱 INNER JOIN
                     樣品訂單清單 ON 樣品訂單控制表.SO = 樣品訂單清單.SO AND 樣品訂單控制表.版次 = 樣品訂單清單.版次 LEFT OUTER JOIN METOO選擇按鈕 ON 樣品訂單控制表.SO = METOO選擇按鈕.對應
                WHERE (樣品訂單控制表.狀態 LIKE N'" & 樣品進度表分類5 & "') AND (樣品訂單控制表.季節 LIKE N'" & 樣品標籤批量列印.季節_cb.Text & "') AND (樣品訂單控制表.客戶 LIKE N'" & 樣品標籤批量列印.季節1_cb.Text & "')
                ORDER BY 樣品訂單控制表.型體號碼, 樣品訂單清單.顏色"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_一筆材料名稱()
        Call ConnOpen()
        ' Takes the first A. group part whose name ends in 面料A or 面料, for the line in PA.
        SQL1 = "SELECT TOP (1) 材料名稱 FROM 樣品訂單部件表 
                    WHERE (流水號 LIKE N'" & PA & "') AND (部件 LIKE 'A.%') AND (部件 LIKE '%面料A' OR 部件 LIKE '%面料')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_一筆材料名稱1()
        Call ConnOpen()
        ' The pattern has no wildcard, so it matches the part named E.OUTSOLE 大底 exactly.
        SQL1 = "SELECT TOP (1) 材料名稱 FROM 樣品訂單部件表 
                    WHERE (流水號 LIKE N'" & PA & "') AND (部件 LIKE N'E.OUTSOLE 大底')"
        Call CmdSet_For_dr()
    End Sub
#End Region
#Region "樣品標籤批量列印啟用METOO專用"
    Friend Sub SQL_樣品進度控制表METOO專用()
        Call ConnOpen()
        ' Lists imported METOO rows for the season and customer on the import form. 流水號 is
        ' returned twice, once renamed 序號.
        SQL1 = "SELECT 流水號 AS 序號, 流水號, 季節, 客戶, S_N AS Style, C_N, COLOR_NO AS Col_No, COLOR, LOTS, 檔案名稱
                FROM 樣品進度控制表METOO專用 WHERE 季節 LIKE N'" & 樣品進度表FOR_ZENBEVIK_PAG導入.SEASON_cb.Text & "' AND 客戶 LIKE N'" & 樣品進度表FOR_ZENBEVIK_PAG導入.CUST_cb.Text & "' ORDER BY S_N, COLOR_NO"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品進度控制表METOO專用1()
        Call ConnOpen()
        ' Loads the imported rows that belong to the file named in file_name.
        SQL1 = "SELECT 流水號, 季節, 客戶, S_N, C_N, COLOR_NO, COLOR, LOTS, 檔案名稱
                FROM 樣品進度控制表METOO專用 WHERE 檔案名稱 LIKE N'" & file_name & "' ORDER BY COLOR_NO"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品進度控制表METOO專用2()
        Call ConnOpen()
        ' The upper data is joined on both 流水號 and COLOR_NO. The WHERE on the control table's 檔案名稱
        ' drops upper rows that have no control row.
        SQL1 = "SELECT 樣品進度控制表METOO專用.流水號, 樣品進度控制表METOO專用.COLOR_NO, 樣品進度表UPPER資料METOO專用.UPPER_NO, 樣品進度表UPPER資料METOO專用.UPPER, 樣品進度表UPPER資料METOO專用.ARTIDE, 
                       樣品進度表UPPER資料METOO專用.COLOR 
                FROM 樣品進度控制表METOO專用 RIGHT OUTER JOIN 樣品進度表UPPER資料METOO專用 ON 樣品進度控制表METOO專用.流水號 = 樣品進度表UPPER資料METOO專用.流水號 AND 
                            樣品進度控制表METOO專用.COLOR_NO = 樣品進度表UPPER資料METOO專用.COLOR_NO
                WHERE (樣品進度控制表METOO專用.檔案名稱 LIKE N'" & file_name & "')
                ORDER BY 樣品進度控制表METOO專用.COLOR_NO"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品進度控制表METOO專用3()
        Call ConnOpen()
        ' Inner join on 流水號 and COLOR_NO, so only color rows with other-part data appear.
        SQL1 = "SELECT 樣品進度控制表METOO專用.流水號, 樣品進度控制表METOO專用.COLOR_NO, 樣品進度表其他部件資料METOO專用.Descriptin_N, 樣品進度表其他部件資料METOO專用.Description
                FROM 樣品進度控制表METOO專用 INNER JOIN 樣品進度表其他部件資料METOO專用 ON 樣品進度控制表METOO專用.流水號 = 樣品進度表其他部件資料METOO專用.流水號 AND 
                     樣品進度控制表METOO專用.COLOR_NO = 樣品進度表其他部件資料METOO專用.COLOR_NO
                WHERE (樣品進度控制表METOO專用.檔案名稱 LIKE N'" & file_name & "')
                ORDER BY 樣品進度控制表METOO專用.COLOR_NO"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_一筆檔案名稱()
        Call ConnOpen()
        ' Returns a row only if file_name has already been imported.
        SQL1 = "SELECT TOP (1) 檔案名稱 FROM 樣品進度控制表METOO專用 WHERE 檔案名稱 LIKE N'" & file_name & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_流水號()
        Call ConnOpen()
        SQL1 = "SELECT TOP (1) 流水號 FROM 樣品進度控制表METOO專用 ORDER BY 流水號 DESC"
        Call CmdSet_For_dr()
    End Sub
#End Region
#Region "樣品Invoice表單"
    Friend Sub SQL_樣品INVOICE表單2()
        Call ConnOpen()
        ' The right join keeps every invoice row, and 客戶 is null where no list line matches 對應流水號.
        ' GROUP BY gives one row per shipment, and the newest UPS comes first.
        SQL1 = "SELECT 樣品訂單控制表.客戶, INVOICE樣品單.UPS, INVOICE樣品單.ATTN, INVOICE樣品單.CARTON, INVOICE樣品單.DATE
                FROM 樣品訂單控制表 INNER JOIN 樣品訂單清單 ON 樣品訂單控制表.SO = 樣品訂單清單.SO AND 樣品訂單控制表.版次 = 樣品訂單清單.版次 RIGHT OUTER JOIN
                     INVOICE樣品單 ON 樣品訂單清單.流水號 = INVOICE樣品單.對應流水號
                WHERE INVOICE樣品單.狀態 LIKE N'" & 樣品進度表分類4 & "'
                GROUP BY 樣品訂單控制表.客戶, INVOICE樣品單.UPS, INVOICE樣品單.ATTN, INVOICE樣品單.CARTON, INVOICE樣品單.DATE
                ORDER BY   INVOICE樣品單.UPS DESC"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_樣品INVOICE表單1()
        Call ConnOpen()
        ' TTL is PAIRS times UNIT. For example, 3 pairs with UNIT 2 give 6. Both material columns
        ' start as the SO.
        SQL1 = "SELECT 樣品訂單控制表.客戶 AS Customer, 樣品訂單控制表.狀態 AS [Sample type], INVOICE樣品單.HTS_CODE AS [Hts Code], 樣品訂單控制表.型體號碼 AS [Styie Number], 
                       樣品訂單清單.顏色 AS Colorway, 樣品訂單清單.SO AS [Upper Material], 樣品訂單清單.SO AS [Outsole Material], INVOICE樣品單.G_S_F, INVOICE樣品單.PAIRS, 
                       INVOICE樣品單.UNIT AS [UNIT], INVOICE樣品單.PAIRS * INVOICE樣品單.UNIT AS [TTL], INVOICE樣品單.對應流水號
                FROM 樣品訂單控制表 INNER JOIN 樣品訂單清單 ON 樣品訂單控制表.SO = 樣品訂單清單.SO AND 樣品訂單控制表.版次 = 樣品訂單清單.版次 RIGHT OUTER JOIN INVOICE樣品單 ON 
                     樣品訂單清單.流水號 = INVOICE樣品單.對應流水號
                WHERE (INVOICE樣品單.UPS LIKE N'" & SqlText(樣品INVOICE.UPS_tb.Text) & "')
                ORDER BY   [Styie Number], Colorway"
        Call CmdSet_For_DGV()
    End Sub
    ''' <summary>
    ''' The same lookups as SQL_一筆材料名稱 and SQL_一筆材料名稱1, keyed by the line in PA.
    ''' </summary>
    Friend Sub SQL_第一筆材料名稱()
        Call ConnOpen()
        SQL1 = "SELECT TOP (1) 材料名稱 FROM 樣品訂單部件表 
                    WHERE (流水號 LIKE N'" & PA & "') AND (部件 LIKE 'A.%') AND (部件 LIKE '%面料A' OR 部件 LIKE '%面料')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_第一筆材料名稱1()
        Call ConnOpen()
        SQL1 = "SELECT TOP (1) 材料名稱 FROM 樣品訂單部件表 
                    WHERE (流水號 LIKE N'" & PA & "') AND (部件 LIKE N'E.OUTSOLE 大底')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_樣品INVOICE表單3()
        Call ConnOpen()
        ' Lists lines that still have pairs left to ship: 數量 minus KEEP minus 寄出 must be above
        ' zero. For example, 10, '2' and 5 leave 3, so the line appears. A null 寄出 or a
        ' non-numeric KEEP makes the difference null, which drops the line.
        SQL1 = "SELECT 樣品訂單控制表.季節, 樣品訂單控制表.客戶, 樣品訂單控制表.SO, 樣品訂單控制表.版次, 樣品訂單控制表.型體號碼, 
                       樣品訂單控制表.型體名稱, 樣品訂單清單.顏色, 樣品訂單清單.數量, Try_CONVERT(float, 樣品訂單清單.KEEP) AS KEEP, 
                       樣品訂單清單.寄出, 樣品訂單清單.流水號
                FROM 樣品訂單清單 LEFT OUTER JOIN 樣品訂單控制表 ON 樣品訂單清單.SO = 樣品訂單控制表.SO AND 樣品訂單清單.版次 = 樣品訂單控制表.版次
                WHERE (樣品訂單清單.數量 - Try_CONVERT(float,樣品訂單清單.KEEP) - 樣品訂單清單.寄出 > 0) AND (樣品訂單控制表.狀態 LIKE N'" & 樣品進度表分類4 & "')
                ORDER BY   樣品訂單控制表.型體號碼, 樣品訂單控制表.型體名稱, 樣品訂單清單.顏色"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_下拉ATTN()
        Call ConnOpen()
        SQL1 = "SELECT  ATTN FROM INVOICE用客戶資料 ORDER BY ATTN"
        Call CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' Turns empty KEEP values into '0'. The next routine turns null 寄出 values into '0'. Running
    ''' both first keeps such lines countable in SQL_樣品INVOICE表單3.
    ''' </summary>
    Friend Sub SQL_修改樣品訂單清單3()
        Call ConnOpen()
        SQL1 = "UPDATE 樣品訂單清單 SET KEEP = N'0' WHERE (KEEP LIKE N'')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改樣品訂單清單4()
        Call ConnOpen()
        SQL1 = "UPDATE 樣品訂單清單 SET 寄出 = N'0' WHERE (寄出 IS NULL)"
        Call CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' Deletes every line of the shipment whose UPS equals UPS_tb exactly.
    ''' </summary>
    Friend Sub SQL_刪除INVOICE樣品單()
        Call ConnOpen()
        SQL1 = "DELETE FROM INVOICE樣品單 WHERE (UPS = N'" & SqlText(樣品INVOICE.UPS_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_INVOICE用客戶資料()
        Call ConnOpen()
        ' Returns the telephone number stored for the contact chosen in ATTN_cb.
        SQL1 = "SELECT  TEL FROM INVOICE用客戶資料 WHERE ATTN LIKE N'" & SqlText(樣品INVOICE.ATTN_cb.Text) & "' ORDER BY ATTN"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_最後一筆UPS()
        Call ConnOpen()
        ' Returns a row only if the UPS in UPS_tb already exists.
        SQL1 = "SELECT TOP(1) UPS FROM INVOICE樣品單 WHERE UPS LIKE N'" & SqlText(樣品INVOICE.UPS_tb.Text) & "'  ORDER BY ATTN"
        Call CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' Reads the shipped count of line PA. SQL_修改樣品訂單清單5 then writes KKOO back, so KKOO must hold
    ''' the new total before that call.
    ''' </summary>
    Friend Sub SQL_讀取寄出()
        Call ConnOpen()
        SQL1 = "SELECT 寄出 FROM 樣品訂單清單 WHERE 流水號 LIKE N'" & PA & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改樣品訂單清單5()
        Call ConnOpen()
        SQL1 = "UPDATE 樣品訂單清單 SET  寄出 = N'" & KKOO & "' WHERE (流水號 LIKE N'" & PA & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_讀取INVOICE樣品單()
        Call ConnOpen()
        ' Returns a row only if this shipment already contains the line in 流水號_tb.
        SQL1 = "SELECT  UPS FROM INVOICE樣品單 WHERE UPS LIKE N'" & SqlText(樣品INVOICE.UPS_tb.Text) & "' AND 對應流水號 LIKE N'" & SqlText(樣品INVOICE.流水號_tb.Text) & "' ORDER BY ATTN"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增INVOICE樣品單()
        Call ConnOpen()
        ' Adds one invoice line. PAIRS comes from 本次寄出數_tb, UNIT is fixed at '2', HTS_CODE is GGHH
        ' and 狀態 is 樣品進度表分類4. DATE is taken from DTP.
        SQL1 = "INSERT INTO INVOICE樣品單 (UPS, ATTN, DATE, CARTON, G_S_F, PAIRS, UNIT, 對應流水號, HTS_CODE, 狀態) 
                            VALUES (N'" & SqlText(樣品INVOICE.UPS_tb.Text) & "', N'" & SqlText(樣品INVOICE.ATTN_cb.Text) & "', N'" & DTP & "', N'" & SqlText(樣品INVOICE.Custon_cb.Text) & "', N'" & SqlText(樣品INVOICE.GenderSizeFoot_cb.Text) & "', N'" & SqlText(樣品INVOICE.本次寄出數_tb.Text) & "', N'2', N'" & SqlText(樣品INVOICE.流水號_tb.Text) & "', N'" & GGHH & "', N'" & 樣品進度表分類4 & "')"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_刪除INVOICE樣品單1()
        Call ConnOpen()
        ' Removes a single line, matched exactly on UPS and 對應流水號.
        SQL1 = "DELETE FROM INVOICE樣品單 WHERE (UPS = N'" & SqlText(樣品INVOICE.UPS_tb.Text) & "') AND (對應流水號 = N'" & SqlText(樣品INVOICE.流水號_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
    ''' <summary>
    ''' The same read-then-write pair as 讀取寄出 and 修改樣品訂單清單5, keyed on 流水號_tb instead of PA.
    ''' </summary>
    Friend Sub SQL_讀取寄出1()
        Call ConnOpen()
        SQL1 = "SELECT 寄出 FROM 樣品訂單清單 WHERE 流水號 LIKE N'" & SqlText(樣品INVOICE.流水號_tb.Text) & "'"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改樣品訂單清單6()
        Call ConnOpen()
        SQL1 = "UPDATE 樣品訂單清單 SET  寄出 = N'" & KKOO & "' WHERE (流水號 LIKE N'" & SqlLikeText(樣品INVOICE.流水號_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
#End Region
    ''' <summary>
    ''' Deletes part rows by the SO and 流水號 typed on 樣品單資料庫除錯_1. These are the two columns that
    ''' SQL_除錯清單 lists.
    ''' </summary>
    Friend Sub SQL_刪除樣品訂單部件表4()
        Call ConnOpen()
        SQL1 = "DELETE FROM 樣品訂單部件表 WHERE (SO LIKE N'" & SqlLikeText(樣品單資料庫除錯_1.so_tb.Text) & "' AND 流水號 LIKE N'" & SqlLikeText(樣品單資料庫除錯_1.流水號_tb.Text) & "')"
        Call CmdSet_For_dr()
    End Sub
#Region "列印樣品貼標"
    Friend Sub SQL_標籤1清單()
        Call ConnOpen()
        ' Loads the order header for the label, using the SO in 列印用SQL and the 版次 in 列印用SQL2.
        SQL1 = "SELECT SO, 季節, 客戶, 型體號碼, 型體名稱, 國家, 狀態, ISS_DATE, ETA, 數量, 制單人, LEFT(制單時間, 10) AS 制單時間, 版次, 工廠, REQ FROM 樣品訂單控制表 WHERE SO LIKE N'" & SqlText(列印用SQL) & "' AND 版次 LIKE N'" & SqlText(列印用SQL2) & "' ORDER BY SO DESC, 版次 DESC"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_標籤2清單()
        Call ConnOpen()
        ' The inner join to 部件清單 keeps only parts whose 貼標對應名稱 matches 大項_cb. Here METOO選擇按鈕 is
        ' joined on the part name rather than the SO.
        SQL1 = "SELECT METOO選擇按鈕.選擇, 樣品訂單部件表.材料名稱, 樣品訂單部件表.材料說明 FROM 樣品訂單部件表 INNER JOIN 部件清單 ON 樣品訂單部件表.部件 = 部件清單.部件 LEFT OUTER JOIN METOO選擇按鈕 ON 樣品訂單部件表.部件 = METOO選擇按鈕.對應 WHERE (SO LIKE N'" & SqlText(列印用SQL) & "') AND (版次 LIKE N'" & SqlText(列印用SQL2) & "') AND (流水號 LIKE N'" & 列印_樣品貼標.流水號_tb.Text & "') AND (部件清單.貼標對應名稱 LIKE N'" & 列印_樣品貼標.大項_cb.Text & "') ORDER BY   樣品訂單部件表.項次, 樣品訂單部件表.部件"
        Call CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_顏色下拉清單()
        Call ConnOpen()
        ' Fills the color dropdown in line order. SQL_樣品訂單清單連動 then gets SIZE and 流水號 for the
        ' color chosen.
        SQL1 = "SELECT 顏色 FROM 樣品訂單清單 WHERE (SO LIKE N'" & SqlText(列印用SQL) & "' AND 版次 LIKE N'" & SqlText(列印用SQL2) & "') ORDER BY 項次"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_貼標對應名稱下拉()
        Call ConnOpen()
        SQL1 = "SELECT 貼標對應名稱 FROM 貼標對應名稱清單"
        Call CmdSet_For_dr()
    End Sub
    Friend Sub SQL_樣品訂單清單連動()
        Call ConnOpen()
        SQL1 = "SELECT SIZE, 流水號 FROM 樣品訂單清單 WHERE (SO LIKE N'" & SqlText(列印用SQL) & "' AND 版次 LIKE N'" & SqlText(列印用SQL2) & "' AND 顏色 LIKE N'" & 列印_樣品貼標.Color_cb.Text & "') ORDER BY 項次"
        Call CmdSet_For_dr()
    End Sub
#End Region
End Module
