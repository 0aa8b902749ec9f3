Module SQL_製鞋系統管理

#Region "製鞋技術資料庫狀態"
    Friend Sub SQL_楦頭規格控制表查詢()
        ConnOpen()
        ' 楦頭名 is selected five times under different aliases, so the grid gets four extra columns
        ' headed 模具資料, 素描圖片, MINI WALL and 樣品單 that all hold the same last name.
        SQL1 = "SELECT 資料流水號, 楦頭編號, 楦頭圖號碼, 鞋圖號碼, 楦頭名, 楦頭名 AS 模具資料, 楦頭名 AS 素描圖片, 楦頭名 AS [MINI WALL], 楦頭名 AS 樣品單 " &
            "FROM 楦頭規格控制表 " &
            "ORDER BY 楦頭編號"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_模具清單()
        ConnOpen()
        ' LIKE without % or _ in the text behaves as an exact match, so only molds whose last
        ' number equals the text box are listed; an empty box matches only empty values.
        SQL1 = "SELECT 楦頭編號, 模具開發單號, 結構, 材質, 模具編號, 品牌 FROM 模具開發控制表 WHERE (楦頭編號 LIKE '" & 製鞋技術資料庫狀態.楦頭編號_tb.Text & "')"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_鞋樣素描清單()
        ConnOpen()
        SQL1 = "SELECT 楦頭編號, 鞋樣素描圖編號,模具編號,型體編號,型體名稱,品牌 FROM 鞋樣素描圖控制表 WHERE (楦頭編號 LIKE '" & 製鞋技術資料庫狀態.楦頭編號_tb.Text & "')"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_MINIWAL_()
        ConnOpen()
        ' 楦頭編號 appears twice in the select list, so the grid gets two columns for it; GROUP BY
        ' folds detail rows that share MW number, maker, season, brand and last into one.
        SQL1 = "SELECT      MINI_WALL_明細表.楦頭編號, MINI_WALL_明細表.MW編號, MINI_WALL_明細表.製造, MINI_WALL_控制表.季節, MINI_WALL_控制表.品牌, MINI_WALL_明細表.楦頭編號
                FROM        MINI_WALL_明細表 LEFT OUTER JOIN MINI_WALL_控制表 ON MINI_WALL_明細表.MW編號 = MINI_WALL_控制表.MW編號
                WHERE      (MINI_WALL_明細表.楦頭編號 LIKE '" & 製鞋技術資料庫狀態.楦頭編號_tb.Text & "')
                GROUP BY    MINI_WALL_明細表.MW編號, MINI_WALL_明細表.製造, MINI_WALL_控制表.季節, MINI_WALL_控制表.品牌, MINI_WALL_明細表.楦頭編號
                ORDER BY    MINI_WALL_明細表.MW編號"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_樣品訂單()
        ConnOpen()
        SQL1 = "SELECT 楦頭編號, SO, 季節, 客戶, 型體號碼, 型體名稱 FROM 樣品訂單控制表 WHERE (楦頭編號 LIKE '" & 製鞋技術資料庫狀態.楦頭編號_tb.Text & "') ORDER BY SO"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_模具規格()
        ConnOpen()
        ' 模具廠 is selected a second time as 鞋樣素描, giving the grid an extra column that carries the
        ' mold factory value.
        SQL1 = "SELECT 模具開發單號, 結構, 材質, 楦頭編號, 模具編號, 品牌, 大底廠, 尺寸, 季節, 制表, 制表日期, 模具廠, 模具廠 AS 鞋樣素描 FROM 模具開發控制表 ORDER BY 模具編號"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_鞋樣素描1清單()
        ConnOpen()
        ' Unlike the sketch list above, this one is keyed by mold number from 模具規格_tb, not by last
        ' number.
        SQL1 = "SELECT 鞋樣素描圖編號, 型體編號, 型體名稱, 品牌 FROM 鞋樣素描圖控制表 WHERE (模具編號 LIKE '" & 製鞋技術資料庫狀態.模具規格_tb.Text & "')"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_型體資訊()
        ConnOpen()
        ' The six extra aliases of 型體名稱 give the grid one column per linked view, each holding the
        ' style name.
        SQL1 = "SELECT 客戶簡稱, 型體號碼, 型體名稱, 型體名稱 AS 鞋樣素描, 型體名稱 AS 鞋型圖片, 型體名稱 AS 樣品訂單, 型體名稱 AS 量產控制, 型體名稱 AS 量產明細, 型體名稱 AS 出貨明細
                FROM 型體控制表 ORDER BY 客戶簡稱, 型體號碼, 型體名稱"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_鞋樣素描2()
        ConnOpen()
        SQL1 = "SELECT 型體名稱, 型體編號, 鞋樣素描圖編號, 楦頭編號, 模具編號, 品牌 FROM 鞋樣素描圖控制表 WHERE 型體編號 LIKE @P1 AND 型體名稱 LIKE @P2"
        ' The two text boxes go in unchanged as @P1 and @P2, so any wildcards come from what the
        ' user typed; an empty box matches only empty values.
        CmdSet_For_DGV(製鞋技術資料庫狀態.編號_tb.Text, 製鞋技術資料庫狀態.名稱_tb.Text)
    End Sub

    Friend Sub SQL_鞋型圖片()
        ConnOpen()
        SQL1 = "SELECT 客戶, 形體號, 形體名, 顏色, 類別, 入圖者, 圖片編號 FROM 鞋型圖片資料庫 
                WHERE 客戶 LIKE @P1 AND 形體號 LIKE @P2 AND 形體名 LIKE @P3"
        ' Three arguments fill @P1 (customer), @P2 (style number) and @P3 (style name) in that
        ' order.
        CmdSet_For_DGV(製鞋技術資料庫狀態.客戶_tb.Text, 製鞋技術資料庫狀態.編號_tb.Text, 製鞋技術資料庫狀態.名稱_tb.Text)
    End Sub
    Friend Sub SQL_樣品訂單1()
        ConnOpen()
        ' 型體號碼 and 型體名稱 are each selected twice, so they show as duplicated columns in the grid.
        SQL1 = "SELECT 型體號碼, 型體名稱, SO, 季節, 型體號碼, 型體名稱, 制單人, 版次 FROM  樣品訂單控制表 
                WHERE  型體號碼 LIKE @P1 AND 型體名稱 LIKE @P2"
        CmdSet_For_DGV(製鞋技術資料庫狀態.編號_tb.Text, 製鞋技術資料庫狀態.名稱_tb.Text)
    End Sub


    Friend Sub SQL_量產控制()
        ConnOpen()
        ' GOODBOX is shown under the header 形體名稱 and APMA確認 under 顏色, and 型體號碼 appears twice.
        SQL1 = "SELECT 型體號碼, GOODBOX, 訂單流水號, 年份季度, 客戶訂單號, 型體號碼, GOODBOX AS 形體名稱, APMA確認 AS 顏色 FROM 訂單控制表
                WHERE (型體號碼 LIKE @P1) AND (GOODBOX LIKE @P2)"
        CmdSet_For_DGV(製鞋技術資料庫狀態.編號_tb.Text, 製鞋技術資料庫狀態.名稱_tb.Text)
    End Sub


    Friend Sub SQL_量產明細()
        ConnOpen()
        SQL1 = "SELECT ItemNumber, ProductName, 訂單流水號, 客戶訂單號, Color AS 顏色, 資料流水號 FROM 訂單明細表 
                WHERE  ItemNumber LIKE @P1 AND ProductName LIKE @P2"
        CmdSet_For_DGV(製鞋技術資料庫狀態.編號_tb.Text, 製鞋技術資料庫狀態.名稱_tb.Text)
    End Sub

    Friend Sub SQL_出貨明細()
        ConnOpen()
        SQL1 = "SELECT 形體號, 貨款流水號, 資料流水號, 訂單流水號, 年份季度, 客戶訂單號 FROM 貨款匯入出款明細表 WHERE 形體號 LIKE @P1"
        CmdSet_For_DGV(製鞋技術資料庫狀態.名稱_tb.Text)
    End Sub

    Friend Sub SQL_楦模轉換()
        ConnOpen()
        ' The FULL OUTER JOIN keeps molds with no matching last spec and last specs with no mold.
        ' The LEFT JOIN adds 選擇 from METOO選擇按鈕 where 對應 equals the mold's last. Rows with no mold
        ' have a NULL 模具編號, which SQL Server sorts after all values in DESC order.
        SQL1 = "SELECT   模具開發控制表.模具開發單號, 模具開發控制表.模具編號, 模具開發控制表.楦頭編號 AS 模具對應楦頭, 模具開發控制表.CN AS NCN, 楦頭規格控制表.楦頭編號, 
                         楦頭規格控制表.楦頭名 AS OCN, 楦頭規格控制表.資料流水號, METOO選擇按鈕.選擇
                FROM     模具開發控制表 LEFT OUTER JOIN METOO選擇按鈕 ON 模具開發控制表.楦頭編號 = METOO選擇按鈕.對應 FULL OUTER JOIN 楦頭規格控制表 ON 模具開發控制表.楦頭編號 = 
                         楦頭規格控制表.楦頭編號
                ORDER BY 模具開發控制表.模具編號 DESC"
        CmdSet_For_DGV()
    End Sub
#End Region

#Region "楦頭規格表"
    Friend Sub SQL_楦頭()
        ConnOpen()
        ' With PA empty the query has no @P1, and the extra argument on the call below is not
        ' referenced by the text.
        If PA = "" Then
            SQL1 = "SELECT  資料流水號, 楦頭編號, 日期, 組別與尺碼, 後卡編號, 前卡編號, 楦底板編號, 涼鞋腳床, 活動中底編號, 鞋墊厚度, 中皮軟墊厚度, 後楦體寬度, 楦後跟高度, 鞋頭翹度, 鞋頭厚度, 第四趾圍,
                    第五指圍, 著地奌圍度, 腰圍, 腳背圍, 長跟周長, 楦底長度, 前掌寬度1, 前掌寬度2, 著地點寬度, 跟座寬度, 備註, 意見, 男鞋女鞋, 楦頭圖號碼, 鞋圖號碼, 楦頭名, 級放基準碼數, 楦頭直量長度 
                    FROM 楦頭規格控制表 ORDER BY 楦頭編號"
        Else
            SQL1 = "SELECT  資料流水號, 楦頭編號, 日期, 組別與尺碼, 後卡編號, 前卡編號, 楦底板編號, 涼鞋腳床, 活動中底編號, 鞋墊厚度, 中皮軟墊厚度, 後楦體寬度, 楦後跟高度, 鞋頭翹度, 鞋頭厚度, 第四趾圍,
                    第五指圍, 著地奌圍度, 腰圍, 腳背圍, 長跟周長, 楦底長度, 前掌寬度1, 前掌寬度2, 著地點寬度, 跟座寬度, 備註, 意見, 男鞋女鞋, 楦頭圖號碼, 鞋圖號碼, 楦頭名, 級放基準碼數, 楦頭直量長度 
                    FROM 楦頭規格控制表 WHERE 楦頭編號 LIKE @P1 ORDER BY 楦頭編號"
        End If

        ' PA is wrapped in % on both sides, so "A1" becomes "%A1%" and matches any last number
        ' containing A1.
        CmdSet_For_DGV("%" & PA & "%")
    End Sub

    Friend Sub SQL_楦頭規格表清單()
        ConnOpen()
        SQL1 = "SELECT 資料流水號, Size, 楦頭直量長度, 楦底板長度, 楦底掌寬度, 掌圍, 腰圍, 背圍 FROM 楦頭規格表清單 WHERE (資料流水號 LIKE @P1) ORDER BY   Size"
        ' 楦頭編號_tb is compared with 資料流水號 here. The insert and delete methods below also treat that
        ' box as the serial key, while 楦頭_tb carries the last code.
        CmdSet_For_DGV(楦頭規格表.楦頭編號_tb.Text)
    End Sub

    Friend Sub SQL_讀取楦頭圖片()
        ConnOpen()
        ' The three image readers run the same query and differ only in which of WWD1, WWD2 or
        ' WWD3 supplies the image number.
        SQL1 = "SELECT 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭圖片編號 LIKE N'" & WWD1 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_讀取楦頭圖片1()
        ConnOpen()
        SQL1 = "SELECT 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭圖片編號 LIKE N'" & WWD2 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_讀取楦頭圖片2()
        ConnOpen()
        SQL1 = "SELECT 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭圖片編號 LIKE N'" & WWD3 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_讀取下拉1()
        ConnOpen()
        If PA = "" Then
            ' Both branches exclude the same six fixed last codes, and rows are ordered by image
            ' number rather than by the last number returned.
            SQL1 = "SELECT 楦頭編號 FROM 楦頭圖片庫 WHERE (楦頭編號 NOT LIKE N'ML001') AND (楦頭編號 NOT LIKE N'ML002') AND (楦頭編號 NOT LIKE N'ML003') AND (楦頭編號 NOT LIKE N'WL001') AND (楦頭編號 NOT LIKE N'WL002') AND (楦頭編號 NOT LIKE N'WL003') ORDER BY 楦頭圖片編號"
        Else
            SQL1 = "SELECT 楦頭編號 FROM 楦頭圖片庫 WHERE (楦頭編號 LIKE @P1) AND (楦頭編號 NOT LIKE N'ML001') AND (楦頭編號 NOT LIKE N'ML002') AND (楦頭編號 NOT LIKE N'ML003') AND (楦頭編號 NOT LIKE N'WL001') AND (楦頭編號 NOT LIKE N'WL002') AND (楦頭編號 NOT LIKE N'WL003') ORDER BY 楦頭圖片編號"
        End If
        ' Only a trailing % is added, so this is a prefix match: "ML" becomes "ML%".
        CmdSet_For_dr(PA & "%")
    End Sub
    Friend Sub SQL_讀取下拉2()
        ConnOpen()
        If PA = "" Then
            ' The unfiltered branch limits rows to 類別 containing 彩圖. The filtered branch drops
            ' that limit and searches customer, style number, style name and color with the same
            ' @P1.
            SQL1 = "SELECT 形體號, 形體名, 顏色, 圖片編號 FROM 鞋型圖片資料庫 WHERE (類別 LIKE N'%彩圖%') ORDER BY 形體號"
        Else
            SQL1 = "SELECT 形體號, 形體名, 顏色, 圖片編號 FROM 鞋型圖片資料庫 
                    WHERE ((客戶 LIKE @P1) OR (形體號 LIKE @P1) OR (形體名 LIKE @P1) OR (顏色 LIKE @P1)) ORDER BY 形體號"
        End If
        CmdSet_For_dr("%" & PA & "%")
    End Sub
    Friend Sub SQL_讀取下拉5()
        ConnOpen()
        SQL1 = "SELECT 縮寫 FROM 楦頭縮寫管理"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除楦頭規格控制表()
        ConnOpen()
        ' The spec row is keyed by serial number from 楦頭編號_tb. The size rows and the image library
        ' rows are removed by the next two methods, each called separately.
        SQL1 = "DELETE FROM 楦頭規格控制表 WHERE (資料流水號 = @P1)"
        CmdSet_For_dr(楦頭規格表.楦頭編號_tb.Text)
    End Sub


    Friend Sub SQL_刪除楦頭規格表清單()
        ConnOpen()
        SQL1 = "DELETE FROM 楦頭規格表清單 WHERE (資料流水號 = @P1)"
        CmdSet_For_dr(楦頭規格表.楦頭編號_tb.Text)
    End Sub

    Friend Sub SQL_刪除楦頭圖片庫()
        ConnOpen()
        SQL1 = "DELETE FROM 楦頭圖片庫 WHERE (楦頭編號 = @P1)"
        ' Image library rows are keyed by the last code in 楦頭_tb, not by the serial number.
        CmdSet_For_dr(楦頭規格表.楦頭_tb.Text)
    End Sub

    Friend Sub SQL_讀取圖片3()
        ConnOpen()
        ' TextBox28 holds the last image number, the same value saved to 楦頭圖號碼 by the update
        ' below.
        SQL1 = "SELECT 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭圖片編號 LIKE N'" & 楦頭規格表.TextBox28.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_讀取圖片4()
        ConnOpen()
        ' TextBox29 holds the shoe image number, which the update below saves to 鞋圖號碼.
        SQL1 = "SELECT 圖片, 圖片編號 FROM 鞋型圖片資料庫 WHERE 圖片編號 LIKE N'" & 楦頭規格表.TextBox29.Text & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_連動下拉1()
        ConnOpen()
        ' ComboBox1 is matched against the last number, so every image row stored for that last
        ' comes back.
        SQL1 = "SELECT 楦頭圖片, 楦頭圖片編號 FROM 楦頭圖片庫 WHERE 楦頭編號 LIKE N'" & 楦頭規格表.ComboBox1.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_連動下拉2()
        ConnOpen()
        SQL1 = "SELECT 圖片, 圖片編號 FROM 鞋型圖片資料庫 WHERE 圖片編號 LIKE N'" & 楦頭規格表.ComboBox3.Text & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改楦頭規格控制表()
        ConnOpen()
        SQL1 = "UPDATE 楦頭規格控制表 SET 日期 = @P1, 組別與尺碼 = @P2, 後卡編號 = @P3, 前卡編號 = @P4, 楦底板編號 = @P5, 涼鞋腳床 = @P6, 活動中底編號 = @P7, 鞋墊厚度 = @P8, 中皮軟墊厚度 = @P9, 後楦體寬度 = @P10, 楦後跟高度 = @P11, 鞋頭翹度 = @P12, 鞋頭厚度 = @P13, 第四趾圍 = @P14, 第五指圍 = @P15, 著地奌圍度 = @P16, 腰圍 = @P17, 腳背圍 = @P18, 長跟周長 = @P19, 楦底長度 = @P20, 前掌寬度1 = @P21, 前掌寬度2 = @P22, 著地點寬度 = @P23, 跟座寬度 = @P24, 備註 = @P25, 意見 = @P26, 男鞋女鞋 = @P27, 楦頭圖號碼 = @P28, 鞋圖號碼 = @P29, 楦頭名 = @P30, 級放基準碼數 = @P31, 楦頭直量長度 = @P32 
               WHERE (資料流水號 = @P33)"
        ' The 33 arguments map one-to-one onto @P1–@P33. DTP fills 日期, and the Boolean
        ' 男鞋_rb.Checked fills 男鞋女鞋. The serial in 楦頭編號_tb is last and selects the row.
        CmdSet_For_dr(DTP, 楦頭規格表.組別_tb.Text, 楦頭規格表.後卡編號_tb.Text, 楦頭規格表.前卡編號_tb.Text, 楦頭規格表.楦底板編號_tb.Text, 楦頭規格表.涼鞋腳床_tb.Text, 楦頭規格表.活動中底編號_cb.Text, 楦頭規格表.鞋底厚度_tb.Text, 楦頭規格表.中皮軟墊厚度_tb.Text, 楦頭規格表.後楦體寬度_tb.Text, 楦頭規格表.楦後跟高度_tb.Text, 楦頭規格表.鞋頭翹度_tb.Text, 楦頭規格表.鞋頭厚度_tb.Text, 楦頭規格表.第四趾圖_tb.Text, 楦頭規格表.第五指圖_tb.Text, 楦頭規格表.地點圍度_tb.Text, 楦頭規格表.腰圍1_tb.Text, 楦頭規格表.腳背圖1_tb.Text, 楦頭規格表.長跟周長1_tb.Text, 楦頭規格表.楦底長度_tb.Text, 楦頭規格表.前掌寬度_tb.Text, 楦頭規格表.前掌寬度1_tb.Text, 楦頭規格表.著地點寬度_tb.Text, 楦頭規格表.跟座寬度_tb.Text, 楦頭規格表.備註_tb.Text, 楦頭規格表.意見_tb.Text, 楦頭規格表.男鞋_rb.Checked, 楦頭規格表.TextBox28.Text, 楦頭規格表.TextBox29.Text, 楦頭規格表.結構名_tb.Text, 楦頭規格表.碼數_cb.Text, 楦頭規格表.楦頭直量長度_tb.Text, 楦頭規格表.楦頭編號_tb.Text)
    End Sub

    Friend Sub SQL_更改楦頭規格表清單()
        ConnOpen()
        SQL1 = "UPDATE 楦頭規格表清單 SET  楦頭直量長度 = @P1, 楦底板長度 = @P2, 楦底掌寬度 = @P3, 
                                           掌圍 = @P4,  腰圍 = @P5, 背圍 = @P6 
                   WHERE (資料流水號 LIKE @P7 AND Size LIKE @P8)"
        ' PA7–PA12 supply the six measurements in column order. The row is located by serial
        ' number plus the size in EDFR, so each serial has one row per size.
        CmdSet_For_dr(PA7, PA8, PA9, PA10, PA11, PA12, 楦頭規格表.楦頭編號_tb.Text, EDFR)
    End Sub

    Friend Sub SQL_查詢最後一筆資料流水號()
        ConnOpen()
        ' TOP (1) with descending order returns only the highest 資料流水號 currently stored.
        SQL1 = "SELECT TOP (1) 資料流水號 FROM 楦頭規格控制表 ORDER BY 資料流水號 DESC"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_查詢楦頭編號()
        ConnOpen()
        SQL1 = "SELECT 楦頭編號 FROM 楦頭規格控制表 WHERE 楦頭編號 LIKE @P1"
        ' This looks for an existing row with the typed last code, checking the code given to the
        ' insert below.
        CmdSet_For_dr(楦頭規格表.楦頭_tb.Text)
    End Sub
    Friend Sub SQL_新增楦頭規格控制表()
        ConnOpen()
        ' Only serial, last code and 男鞋女鞋 are parameters. The other listed columns are inserted as
        ' empty strings, and 楦頭直量長度 is not in the column list, so the row is then completed by the
        ' update above.
        SQL1 = "INSERT INTO 楦頭規格控制表 (資料流水號, 楦頭編號, 日期, 組別與尺碼, 後卡編號, 前卡編號, 楦底板編號, 涼鞋腳床, 活動中底編號, 
                            鞋墊厚度, 中皮軟墊厚度, 後楦體寬度, 楦後跟高度, 鞋頭翹度, 鞋頭厚度, 第四趾圍, 第五指圍, 著地奌圍度, 腰圍, 
                            腳背圍, 長跟周長, 楦底長度, 前掌寬度1, 前掌寬度2, 著地點寬度, 跟座寬度, 備註, 意見, 男鞋女鞋, 楦頭圖號碼, 
                            鞋圖號碼, 楦頭名, 級放基準碼數) VALUES (@P1,@P2,'','','','','','','','','','','','','','','','','','','','','','','','','','',@P3,'','','','')"
        CmdSet_For_dr(楦頭規格表.楦頭編號_tb.Text, 楦頭規格表.楦頭_tb.Text, 楦頭規格表.男鞋_rb.Checked)
    End Sub

    Friend Sub SQL_新增楦頭規格表清單()
        ConnOpen()
        ' A new size row starts with '0.000' in all six measurement columns. It is keyed by serial
        ' and size (EDFR), matching how 更改楦頭規格表清單 finds it.
        SQL1 = "INSERT INTO 楦頭規格表清單 (資料流水號, Size, 楦頭直量長度, 楦底板長度, 楦底掌寬度, 掌圍, 腰圍, 背圍) VALUES (@P1,@P2,'0.000','0.000','0.000','0.000','0.000','0.000')"
        CmdSet_For_dr(楦頭規格表.楦頭編號_tb.Text, EDFR)
    End Sub
#End Region

#Region "模具開發控制表"

    Friend Sub SQL_模具開發控制表清單()
        ConnOpen()
        If PA = "" Then
            SQL1 = "SELECT   模具開發單號, 結構, 材質, 楦頭編號, 模具編號, 參考原樣鞋編號, 品牌, 大底廠, 尺寸, 季節, 備註1 AS 備註, 制表, 制表日期, 模具廠, CN
                    FROM     模具開發控制表 
                    ORDER BY 楦頭編號"

        Else
            ' PA is placed inside %...% for ten columns joined by OR, so a row matches if any of
            ' them contains the text. 備註1 is shown under the header 備註.
            SQL1 = "SELECT   模具開發單號, 結構, 材質, 楦頭編號, 模具編號, 參考原樣鞋編號, 品牌, 大底廠, 尺寸, 季節, 備註1 AS 備註, 制表, 制表日期, 模具廠, CN
                    FROM     模具開發控制表 
                    WHERE    模具開發單號 LIKE N'%" & PA & "%' OR 結構 LIKE N'%" & PA & "%' OR 材質 LIKE N'%" & PA & "%' OR 楦頭編號 LIKE N'%" & PA & "%' OR 
                             模具編號 LIKE N'%" & PA & "%' OR 參考原樣鞋編號 LIKE N'%" & PA & "%' OR 品牌 LIKE N'%" & PA & "%' OR 大底廠 LIKE N'%" & PA & "%' OR 
                             尺寸 LIKE N'%" & PA & "%' OR 季節 LIKE N'%" & PA & "%'
                    ORDER BY 楦頭編號"
        End If

        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_下拉清單1()
        ConnOpen()
        ' Mold factories and sole factories (下拉清單6) both come from 供應商清單 and differ only in the
        ' 公司傳真3 value they filter on.
        SQL1 = "SELECT 廠商 FROM 供應商清單 WHERE (公司傳真3 LIKE '模具廠')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_下拉清單2()
        ConnOpen()
        SQL1 = "SELECT 結構 FROM 模具開發用結構清單"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_下拉清單3()
        ConnOpen()
        SQL1 = "SELECT 材質 FROM 模具開發用材質清單"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_下拉清單4()
        ConnOpen()
        SQL1 = "SELECT 楦頭編號 FROM 楦頭規格控制表 ORDER BY 楦頭編號 DESC"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_下拉清單5()
        ConnOpen()
        SQL1 = "SELECT  CUST FROM MTTOOCUST清單 ORDER BY CUST"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_下拉清單6()
        ConnOpen()
        SQL1 = "SELECT 廠商 FROM 供應商清單 WHERE (公司傳真3 LIKE '大底廠')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_下拉清單7()
        ConnOpen()
        SQL1 = "SELECT SEASON FROM 季節清單 ORDER BY SEASON"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_圖片導入()
        ConnOpen()
        ' Reads the stored 圖片 of the mold development order named in 模具開發單編碼_tb.
        SQL1 = "SELECT 圖片 FROM 模具開發控制表 WHERE 模具開發單號 LIKE @P1"
        CmdSet_For_dr(模具開發控制表.模具開發單編碼_tb.Text)
    End Sub
    Friend Sub SQL_最後一筆模具開發單號()
        ConnOpen()
        ' Returns only the highest 模具開發單號 present.
        SQL1 = "SELECT TOP (1) 模具開發單號 FROM 模具開發控制表 ORDER BY 模具開發單號 DESC"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_模具開發控制表()
        ConnOpen()
        ' Finds orders that already pair this last with this mold number.
        SQL1 = "SELECT 模具開發單號 FROM 模具開發控制表 WHERE 楦頭編號 LIKE @P1 AND 模具編號 LIKE @P2"
        CmdSet_For_dr(模具開發控制表.楦頭編號_cb.Text, 模具開發控制表.模具編號_tb.Text)
    End Sub
    Friend Sub SQL_查詢最後一筆模具開發單號()
        ConnOpen()
        ' Without ORDER BY, TOP (1) returns at most one matching row, and which row is not fixed.
        SQL1 = "SELECT TOP (1) 模具開發單號 FROM 模具開發控制表 WHERE 模具開發單號 LIKE @P1"
        CmdSet_For_dr(模具開發控制表.模具開發單編碼_tb.Text)
    End Sub
    Friend Sub SQL_新增模具開發控制表()
        ConnOpen()
        ' OPENROWSET(BULK ..., SINGLE_BLOB) makes SQL Server read the file itself and return one
        ' row whose BULKCOLUMN holds the file's bytes, which goes into 圖片. The path joins FTP實體位置,
        ' AA(13), a backslash and the file-name part of 檔案名稱_tb. For example, "C:\x\m1.jpg"
        ' contributes "m1.jpg". The file must be reachable from the server, not only from the
        ' client.
        SQL1 = "INSERT INTO 模具開發控制表 (模具開發單號, 模具廠, 結構, 材質, 楦頭編號, 模具編號, 參考原樣鞋編號, 品牌, 大底廠, 尺寸, 季節, 備註1, 制表, 制表日期, CN, 圖片) 
                            SELECT @P1,@P2,@P3,@P4,@P5,@P6,
                                   @P7,@P8,@P9,@P10,@P11,@P12,
                                   @P13,@P14, @P15, 
                                   BULKCOLUMN FROM OPENROWSET ( BULK '" & FTP實體位置 & AA(13) & "\" & System.IO.Path.GetFileName(模具開發控制表.檔案名稱_tb.Text) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"

        ' Fifteen arguments fill @P1–@P15. gUserName and DTP fill 制表 and 制表日期.
        CmdSet_For_dr(模具開發控制表.模具開發單編碼_tb.Text, 模具開發控制表.模具廠_cb.Text, 模具開發控制表.結構_cb.Text, 模具開發控制表.材質_cb.Text, 模具開發控制表.楦頭編號_cb.Text, 模具開發控制表.模具編號_tb.Text, 模具開發控制表.參考漾鞋編號_tb.Text, 模具開發控制表.品牌_cb.Text, 模具開發控制表.大底廠_cb.Text, 模具開發控制表.尺寸_tb.Text, 模具開發控制表.季節_cb.Text, 模具開發控制表.備註_tb.Text, gUserName, DTP, 模具開發控制表.CN_tb.Text)
    End Sub

    Friend Sub SQL_修改模具開發控制表()
        ConnOpen()
        ' Every editable column is updated except 圖片. The order number, passed last as @P15,
        ' selects the row.
        SQL1 = "UPDATE 模具開發控制表 SET 模具廠 = @P1, 結構 = @P2, 材質 = @P3, 楦頭編號 = @P4, 模具編號 = @P5, 參考原樣鞋編號 = @P6, 品牌 = @P7, 大底廠 = @P8, 尺寸 = @P9, 季節 = @P10, 備註1 = @P11, 制表 = @P12, 制表日期 = @P13, CN = @P14 
               WHERE 模具開發單號 = @P15"
        CmdSet_For_dr(模具開發控制表.模具廠_cb.Text, 模具開發控制表.結構_cb.Text, 模具開發控制表.材質_cb.Text, 模具開發控制表.楦頭編號_cb.Text, 模具開發控制表.模具編號_tb.Text, 模具開發控制表.參考漾鞋編號_tb.Text, 模具開發控制表.品牌_cb.Text, 模具開發控制表.大底廠_cb.Text, 模具開發控制表.尺寸_tb.Text, 模具開發控制表.季節_cb.Text, 模具開發控制表.備註_tb.Text, gUserName, DTP, 模具開發控制表.CN_tb.Text, 模具開發控制表.模具開發單編碼_tb.Text)
    End Sub

    Friend Sub SQL_修改模具開發控制表1()

        ConnOpen()
        ' The one-row rowset from OPENROWSET joins to the row chosen by the WHERE, replacing only
        ' its image and stamping 制表 and 制表日期.
        SQL1 = "UPDATE 模具開發控制表 SET 制表 = @P1, 制表日期 = @P2, 
                           圖片 = BULKCOLUMN FROM OPENROWSET ( BULK '" & FTP實體位置 & AA(13) & "\" & System.IO.Path.GetFileName(模具開發控制表.檔案名稱_tb.Text) & "', SINGLE_BLOB) AS 
                    EMPLOYEEPICTURE WHERE (模具開發單號 = @P3)"
        CmdSet_For_dr(gUserName, DTP, 模具開發控制表.模具開發單編碼_tb.Text)
    End Sub
    Friend Sub SQL_楦頭規格控制表()
        ConnOpen()
        If PA = "" Then
            SQL1 = "SELECT 楦頭編號, 楦頭名 FROM 楦頭規格控制表 ORDER BY 楦頭編號"
        Else
            ' PA is placed inside %...%, so any last number containing the text is listed.
            SQL1 = "SELECT 楦頭編號, 楦頭名 FROM 楦頭規格控制表 WHERE 楦頭編號 LIKE N'%" & PA & "%' ORDER BY 楦頭編號"
        End If
        CmdSet_For_DGV()
    End Sub

#End Region

#Region "鞋樣素描控制表"
    Friend Sub SQL_模具開發表清單()
        ConnOpen()
        SQL1 = "SELECT 模具編號, 結構, 材質 FROM 模具開發控制表 WHERE (楦頭編號 LIKE N'" & 鞋樣素描控制表.楦頭編號_tb.Text & "')"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_型體表清單()
        ConnOpen()
        ' Customer must equal the brand combo text, while the style number only has to contain the
        ' last-number text.
        SQL1 = "SELECT 型體號碼, 型體名稱 FROM 型體控制表 WHERE (客戶簡稱 LIKE N'" & 鞋樣素描控制表.品牌_cb.Text & "') AND (型體號碼 LIKE N'%" & 鞋樣素描控制表.楦頭編號_tb.Text & "%') ORDER BY 型體號碼"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_鞋樣素描圖控制表()
        ConnOpen()
        If PA = "" Then
            SQL1 = "SELECT 品牌, 鞋樣素描圖編號, 楦頭編號, 模具編號, 型體編號, 型體名稱 FROM 鞋樣素描圖控制表"
        Else
            ' No % is added, so each of the six columns is matched exactly unless PA itself holds
            ' wildcards. This differs from the %-wrapped search in the mold list.
            SQL1 = "SELECT 品牌, 鞋樣素描圖編號, 楦頭編號, 模具編號, 型體編號, 型體名稱 FROM 鞋樣素描圖控制表 WHERE 品牌 LIKE N'" & PA & "' OR 鞋樣素描圖編號 LIKE N'" & PA & "' OR 楦頭編號 LIKE N'" & PA & "' OR 模具編號 LIKE N'" & PA & "' OR 型體編號 LIKE N'" & PA & "' OR 型體名稱 LIKE N'" & PA & "'"
        End If
        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL_下拉表單1()
        ConnOpen()
        ' GROUP BY returns each 客戶簡稱 once.
        SQL1 = "SELECT 客戶簡稱 FROM 型體控制表 GROUP BY   客戶簡稱 ORDER BY   客戶簡稱"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_鞋樣素描圖控制表1()
        ConnOpen()
        SQL1 = "SELECT 圖片 FROM 鞋樣素描圖控制表 WHERE 鞋樣素描圖編號 LIKE N'" & 鞋樣素描控制表.鞋樣素描圖編號_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_查詢鞋樣素描圖編號()
        ConnOpen()
        ' All four fields must match exactly, so this only finds a sketch number already stored
        ' for that exact combination.
        SQL1 = "SELECT 鞋樣素描圖編號 FROM 鞋樣素描圖控制表 
                WHERE 楦頭編號 LIKE N'" & 鞋樣素描控制表.楦頭編號_tb.Text & "' AND 模具編號 LIKE N'" & 鞋樣素描控制表.模具編號_tb.Text & "' AND 型體編號 LIKE N'" & 鞋樣素描控制表.型體編號_tb.Text & "' AND 型體名稱 LIKE N'" & 鞋樣素描控制表.型體名稱_tb.Text & "'"

        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_查詢鞋樣素描圖編號1()
        ConnOpen()
        SQL1 = "SELECT 鞋樣素描圖編號 FROM 鞋樣素描圖控制表 WHERE 鞋樣素描圖編號 LIKE N'" & 鞋樣素描控制表.鞋樣素描圖編號_tb.Text & "'"
        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_查詢最後一筆鞋樣素描圖編號()
        ConnOpen()
        ' Returns only the highest sketch number present; 最後一筆鞋樣素描圖編號 below runs the same query.
        SQL1 = "SELECT TOP (1) 鞋樣素描圖編號 FROM 鞋樣素描圖控制表 ORDER BY 鞋樣素描圖編號 DESC"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增鞋樣素描圖控制表()
        ConnOpen()
        ' Inserts six text fields plus the file bytes read by the server through OPENROWSET, built
        ' from the same path pieces as the mold insert.
        SQL1 = "INSERT INTO 鞋樣素描圖控制表 (鞋樣素描圖編號, 品牌, 楦頭編號, 模具編號, 型體編號, 型體名稱, 圖片) SELECT N'" & 鞋樣素描控制表.鞋樣素描圖編號_tb.Text & "',N'" & 鞋樣素描控制表.品牌_cb.Text & "',N'" & 鞋樣素描控制表.楦頭編號_tb.Text & "',N'" & 鞋樣素描控制表.模具編號_tb.Text & "',N'" & 鞋樣素描控制表.型體編號_tb.Text & "',N'" & 鞋樣素描控制表.型體名稱_tb.Text & "', BULKCOLUMN FROM OPENROWSET ( BULK '" & FTP實體位置 & AA(13) & "\" & System.IO.Path.GetFileName(鞋樣素描控制表.檔案名稱_tb.Text) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        CmdSet_For_dr()

    End Sub
    Friend Sub SQL_修改鞋樣素描圖控制表()
        ConnOpen()
        ' Updates the descriptive fields only; the image is replaced separately by 修改圖片存檔.
        SQL1 = "UPDATE 鞋樣素描圖控制表 SET 品牌 = N'" & 鞋樣素描控制表.品牌_cb.Text & "', 楦頭編號 = N'" & 鞋樣素描控制表.楦頭編號_tb.Text & "', 模具編號 = N'" & 鞋樣素描控制表.模具編號_tb.Text & "', 型體編號 = N'" & 鞋樣素描控制表.型體編號_tb.Text & "', 型體名稱 = N'" & 鞋樣素描控制表.型體名稱_tb.Text & "' WHERE 鞋樣素描圖編號 LIKE N'" & 鞋樣素描控制表.鞋樣素描圖編號_tb.Text & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改圖片存檔()
        ConnOpen()
        SQL1 = "UPDATE 鞋樣素描圖控制表 SET 圖片 = BULKCOLUMN FROM OPENROWSET ( BULK '" & FTP實體位置 & AA(13) & "\" & System.IO.Path.GetFileName(鞋樣素描控制表.檔案名稱_tb.Text) & "', SINGLE_BLOB) AS 
                    EMPLOYEEPICTURE WHERE (鞋樣素描圖編號 = '" & 鞋樣素描控制表.鞋樣素描圖編號_tb.Text & "')"
        CmdSet_For_dr()
    End Sub

#End Region

#Region "形體總表MINI_WALL"
    Friend Sub SQL_草圖表清單()
        ConnOpen()
        ' AASS supplies the last number, and the brand combo filters sketches. 選擇 comes from
        ' METOO選擇按鈕 when 對應 equals the sketch's last.
        SQL1 = "SELECT 鞋樣素描圖控制表.模具編號, 鞋樣素描圖控制表.型體編號, 鞋樣素描圖控制表.型體名稱, METOO選擇按鈕.選擇 , 鞋樣素描圖控制表.鞋樣素描圖編號
                FROM 鞋樣素描圖控制表 LEFT OUTER JOIN METOO選擇按鈕 ON 鞋樣素描圖控制表.楦頭編號 = METOO選擇按鈕.對應
                WHERE (鞋樣素描圖控制表.品牌 LIKE '" & 形體總表MINI_WALL.品牌_cb.Text & "') AND (鞋樣素描圖控制表.楦頭編號 LIKE '" & AASS & "')"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_清單2()
        ConnOpen()
        ' Both joins are on last number, so a last with several images in 楦頭圖片庫 yields one row per
        ' image.
        SQL1 = "SELECT 楦頭規格控制表.楦頭名, 楦頭圖片庫.楦頭圖片, 楦頭規格控制表.楦頭編號, MINI_WALL_明細表.製造, MINI_WALL_明細表.選擇
                FROM MINI_WALL_明細表 LEFT OUTER JOIN 楦頭規格控制表 ON MINI_WALL_明細表.楦頭編號 = 楦頭規格控制表.楦頭編號 LEFT OUTER JOIN 楦頭圖片庫 ON MINI_WALL_明細表.楦頭編號 = 楦頭圖片庫.楦頭編號
                WHERE (MINI_WALL_明細表.MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "')"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_楦頭清單()
        ConnOpen()
        ' 楦頭編號 is taken from 楦頭規格控制表, so sketches whose last has no spec row group into a single
        ' NULL entry.
        SQL1 = "SELECT 楦頭規格控制表.楦頭編號, METOO選擇按鈕.選擇
                FROM 鞋樣素描圖控制表 LEFT OUTER JOIN METOO選擇按鈕 ON 鞋樣素描圖控制表.楦頭編號 = METOO選擇按鈕.對應 LEFT OUTER JOIN 楦頭規格控制表 ON 鞋樣素描圖控制表.楦頭編號 = 楦頭規格控制表.楦頭編號
                WHERE (鞋樣素描圖控制表.品牌 LIKE '" & 形體總表MINI_WALL.品牌_cb.Text & "') GROUP BY 楦頭規格控制表.楦頭編號, METOO選擇按鈕.選擇"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_清單3()
        ConnOpen()
        ' Lists the sketches saved for one MW number and last (AASS), with their images and 選擇
        ' flags.
        SQL1 = "SELECT 鞋樣素描圖控制表.楦頭編號, 鞋樣素描圖控制表.模具編號, 鞋樣素描圖控制表.型體編號, 鞋樣素描圖控制表.型體名稱, 
                       鞋樣素描圖控制表.圖片, MINI_WALL_草圖明細.選擇, MINI_WALL_草圖明細.鞋樣素描圖編號
                FROM MINI_WALL_草圖明細 LEFT OUTER JOIN 鞋樣素描圖控制表 ON MINI_WALL_草圖明細.鞋樣素描圖編號 = 鞋樣素描圖控制表.鞋樣素描圖編號
                WHERE (MINI_WALL_草圖明細.MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "') AND (MINI_WALL_草圖明細.楦頭編號 LIKE N'" & AASS & "')"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_清單1()
        ConnOpen()
        SQL1 = "SELECT MW編號, 季節, 品牌 FROM MINI_WALL_控制表 ORDER BY MW編號"
        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL_型體控制表()
        ConnOpen()
        SQL1 = "SELECT 客戶簡稱 FROM 型體控制表 GROUP BY   客戶簡稱 ORDER BY   客戶簡稱"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_季節清單()
        ConnOpen()
        SQL1 = "SELECT SEASON FROM 季節清單 ORDER BY SEASON"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_楦頭圖片庫()
        ConnOpen()
        SQL1 = "SELECT 楦頭圖片 FROM 楦頭圖片庫 WHERE 楦頭編號 LIKE N'" & AASS & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_楦頭圖片庫1()
        ConnOpen()
        SQL1 = "SELECT 圖片 FROM 鞋樣素描圖控制表 WHERE 鞋樣素描圖編號 LIKE N'" & SSDD & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_查詢MW編號()
        ConnOpen()
        ' GROUP BY then descending TOP (1) returns only the highest MW number.
        SQL1 = "SELECT TOP (1) MW編號 FROM MINI_WALL_控制表 GROUP BY MW編號 ORDER BY MW編號 DESC"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增MINI_WALL_控制表()
        ConnOpen()
        SQL1 = "INSERT INTO  MINI_WALL_控制表 (MW編號, 季節, 品牌) VALUES (N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "', N'" & 形體總表MINI_WALL.季節_cb.Text & "', N'" & 形體總表MINI_WALL.品牌_cb.Text & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_查閱MW編號()
        ConnOpen()
        ' Looks for an existing detail row for this MW number and AASS before one is added by the
        ' next method.
        SQL1 = "SELECT MW編號 FROM MINI_WALL_明細表 WHERE MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "' AND 楦頭編號 LIKE N'" & AASS & "'"
        CmdSet_For_dr()
    End Sub

    '明細表==>新增   MINI_WALL_草圖明細 
    Friend Sub SQL_新增MINI_WALL_明細表()
        ConnOpen()
        SQL1 = "INSERT INTO  MINI_WALL_明細表 (MW編號, 楦頭編號) VALUES (N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "', N'" & AASS & "')"
        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_讀取MW編號()
        ConnOpen()
        ' PA7 supplies the sketch number. The three-field match checks for an existing row before
        ' 新增MINI_WALL_草圖明細 adds one.
        SQL1 = "SELECT MW編號 FROM MINI_WALL_草圖明細 
                                WHERE MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "' AND 楦頭編號 LIKE N'" & AASS & "' AND 鞋樣素描圖編號 LIKE N'" & PA7 & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增MINI_WALL_草圖明細()
        ConnOpen()
        SQL1 = "INSERT INTO  MINI_WALL_草圖明細 (MW編號, 楦頭編號, 鞋樣素描圖編號) 
                                    VALUES (N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "', N'" & AASS & "', N'" & PA7 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_修改MINI_WALL_明細表()
        ConnOpen()
        ' PA8 and PA9 become 選擇 and 製造 for the row whose last is PA10 within the current MW
        ' number.
        SQL1 = "UPDATE MINI_WALL_明細表 SET  選擇 = N'" & PA8 & "', 製造 = N'" & PA9 & "' 
                    WHERE (MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "' AND 楦頭編號 LIKE N'" & PA10 & "')"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_更改MINI_WALL_草圖明細()
        ConnOpen()
        ' PA8 sets 選擇 on the sketch row whose number is PA9.
        SQL1 = "UPDATE  MINI_WALL_草圖明細 SET  選擇 = N'" & PA8 & "' 
                    WHERE (MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "' AND 鞋樣素描圖編號 LIKE N'" & PA9 & "')"
        CmdSet_For_dr()
    End Sub

    '刪除資料
    Friend Sub SQL_刪除MINI_WALL_控制表()
        ConnOpen()
        ' Removing an MW sheet takes this call plus the two below, one per table, and nothing here
        ' chains them.
        SQL1 = "DELETE FROM MINI_WALL_控制表 WHERE (MW編號 = @P1)"
        CmdSet_For_dr(形體總表MINI_WALL.MiniWall編號_tb.Text)
    End Sub

    Friend Sub SQL_MINI_WALL_明細表()
        ConnOpen()
        SQL1 = "DELETE FROM MINI_WALL_明細表  WHERE (MW編號 = @P1)"
        CmdSet_For_dr(形體總表MINI_WALL.MiniWall編號_tb.Text)
    End Sub

    Friend Sub SQL_MINI_WALL_草圖明細()
        ConnOpen()
        SQL1 = "DELETE FROM MINI_WALL_草圖明細 WHERE (MW編號 = @P1)"
        CmdSet_For_dr(形體總表MINI_WALL.MiniWall編號_tb.Text)
    End Sub

    Friend Sub SQL_刪除MINI_WALL明細表()
        ConnOpen()
        ' Removes one last from the MW sheet, keyed by 選中要刪除的楦頭_tb; the next method removes that
        ' last's sketch rows.
        SQL1 = "DELETE FROM MINI_WALL_明細表  WHERE (MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "' AND 楦頭編號 LIKE N'" & 形體總表MINI_WALL.選中要刪除的楦頭_tb.Text & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除MINI_WALL_楦頭()
        ConnOpen()
        SQL1 = "DELETE FROM MINI_WALL_草圖明細 WHERE (MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "' AND 楦頭編號 LIKE N'" & 形體總表MINI_WALL.選中要刪除的楦頭_tb.Text & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除素描資料()
        ConnOpen()
        ' Removes a single sketch from the MW sheet, keyed by 選中要刪除的鞋樣素描_tb.
        SQL1 = "DELETE FROM MINI_WALL_草圖明細 WHERE (MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "' AND 鞋樣素描圖編號 LIKE N'" & 形體總表MINI_WALL.選中要刪除的鞋樣素描_tb.Text & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_列印清單()
        ConnOpen()
        ' Same query as 清單3, but the last comes from PA12. 列印清單1 repeats it with PA13.
        SQL1 = "SELECT 鞋樣素描圖控制表.楦頭編號, 鞋樣素描圖控制表.模具編號, 鞋樣素描圖控制表.型體編號, 鞋樣素描圖控制表.型體名稱, 
                               鞋樣素描圖控制表.圖片, MINI_WALL_草圖明細.選擇, MINI_WALL_草圖明細.鞋樣素描圖編號
                        FROM MINI_WALL_草圖明細 LEFT OUTER JOIN 鞋樣素描圖控制表 ON MINI_WALL_草圖明細.鞋樣素描圖編號 = 鞋樣素描圖控制表.鞋樣素描圖編號
                        WHERE (MINI_WALL_草圖明細.MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "') AND (MINI_WALL_草圖明細.楦頭編號 LIKE N'" & PA12 & "')"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_列印清單1()
        ConnOpen()
        SQL1 = "SELECT 鞋樣素描圖控制表.楦頭編號, 鞋樣素描圖控制表.模具編號, 鞋樣素描圖控制表.型體編號, 鞋樣素描圖控制表.型體名稱, 
                               鞋樣素描圖控制表.圖片, MINI_WALL_草圖明細.選擇, MINI_WALL_草圖明細.鞋樣素描圖編號
                        FROM MINI_WALL_草圖明細 LEFT OUTER JOIN 鞋樣素描圖控制表 ON MINI_WALL_草圖明細.鞋樣素描圖編號 = 鞋樣素描圖控制表.鞋樣素描圖編號
                        WHERE (MINI_WALL_草圖明細.MW編號 LIKE N'" & 形體總表MINI_WALL.MiniWall編號_tb.Text & "') AND (MINI_WALL_草圖明細.楦頭編號 LIKE N'" & PA13 & "')"
        CmdSet_For_DGV()
    End Sub
#End Region

#Region "型體控制表"
    Friend Sub SOL_清單()
        ConnOpen()
        If PA = "" Then
            SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 ORDER BY 客戶簡稱"
        Else
            SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 WHERE (客戶簡稱 LIKE @P1) ORDER BY 客戶簡稱"
        End If

        ' PA is wrapped in %...% for the filtered branch, and the unfiltered branch does not
        ' reference @P1.
        CmdSet_For_DGV("%" & PA & "%")
    End Sub
    Friend Sub SOL_清單1()
        ConnOpen()
        If PA = "" Then
            ' Without search text, the list is every style of the customer in 客戶簡稱_tb, ordered by
            ' customer.
            SQL1 = "SELECT 客戶簡稱 AS 項次, 型體號碼, 型體名稱 FROM 型體控制表 WHERE (客戶簡稱 LIKE @P1) ORDER BY 客戶簡稱"
        Else
            ' With search text, @P2 is matched against either style number or style name, and the
            ' order switches to style number descending.
            SQL1 = "SELECT 客戶簡稱 AS 項次, 型體號碼, 型體名稱 FROM 型體控制表 WHERE (客戶簡稱 LIKE @P1) AND (型體號碼 LIKE @P2 OR 型體名稱 LIKE @P2) ORDER BY 型體號碼 DESC"
        End If

        CmdSet_For_DGV(型體控制表.客戶簡稱_tb.Text, "%" & PA & "%")
    End Sub

    Friend Sub SQL_查詢資料重複()
        ConnOpen()
        ' Exact three-field match unless the boxes hold wildcards; a returned row means the style
        ' already exists.
        SQL1 = "SELECT 客戶簡稱, 型體號碼, 型體名稱 FROM 型體控制表 WHERE 客戶簡稱 LIKE @P1 AND 型體號碼 LIKE @P2 AND 型體名稱 LIKE @P3"

        CmdSet_For_dr(型體控制表.客戶簡稱_tb.Text, 型體控制表.型體號碼_tb.Text, 型體控制表.型體名稱_tb.Text)
    End Sub

    Friend Sub SQL_新增型體控制表()
        ConnOpen()
        SQL1 = "INSERT INTO 型體控制表 (客戶簡稱, 型體號碼, 型體名稱) VALUES (@P1, @P2, @P3)"
        CmdSet_For_dr(型體控制表.客戶簡稱_tb.Text, 型體控制表.型體號碼_tb.Text, 型體控制表.型體名稱_tb.Text)
    End Sub
    Friend Sub SQL_更改型體控制表()
        ConnOpen()
        SQL1 = "UPDATE 型體控制表 SET 型體號碼 = @P1, 型體名稱 = @P2 WHERE 客戶簡稱 = @P3 AND 型體號碼 = @P4 AND 型體名稱 = @P5"
        ' The new number and name come from 型體號碼_tb and 型體名稱_tb. TextBox4 and TextBox5 hold the
        ' old values that locate the row.
        CmdSet_For_dr(型體控制表.型體號碼_tb.Text, 型體控制表.型體名稱_tb.Text, 型體控制表.客戶簡稱_tb.Text, 型體控制表.TextBox4.Text, 型體控制表.TextBox5.Text)
    End Sub
    Friend Sub SQL_刪除型體控制表()
        ConnOpen()
        SQL1 = "DELETE FROM 型體控制表 WHERE 客戶簡稱 = @P1 AND 型體號碼 = @P2 AND 型體名稱 = @P3"
        CmdSet_For_dr(型體控制表.客戶簡稱_tb.Text, 型體控制表.型體號碼_tb.Text, 型體控制表.型體名稱_tb.Text)
    End Sub
#End Region

#Region "部件清單控制表"
    Friend Sub SQL_部件清單()
        ConnOpen()
        SQL1 = "SELECT 部件, 貼標對應名稱,樣品單用選擇 FROM 部件清單 ORDER BY 部件"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_下拉部件類別1()
        ConnOpen()
        SQL1 = "SELECT 部件類別 FROM 部件大項分類 ORDER BY 部件類別"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_下拉部件類別2()
        ConnOpen()
        SQL1 = "SELECT 貼標對應名稱 FROM 貼標對應名稱清單"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_讀取部件大項分類()
        ConnOpen()
        SQL1 = "SELECT 部件類別 FROM 部件大項分類 WHERE 部件類別 LIKE @P1 ORDER BY 部件類別"
        ' Only a trailing % is added, so categories starting with the combo text are returned.
        CmdSet_For_dr(部件清單控制表.部件_cb.Text & "%")
    End Sub
    Friend Sub SQL_查閱部件清單()
        ConnOpen()
        SQL1 = "SELECT 部件 FROM 部件清單 WHERE 部件 LIKE @P1"
        ' The part name is the two combo texts joined, e.g. "A" & "B" gives "AB". The insert and
        ' delete below build it the same way.
        CmdSet_For_dr(部件清單控制表.部件_cb.Text & 部件清單控制表.部件1_cb.Text)
    End Sub
    Friend Sub SQL_新增部件清單()
        ConnOpen()
        SQL1 = "INSERT INTO 部件清單 (部件, 貼標對應名稱) VALUES (@P1, @P2)"
        CmdSet_For_dr(部件清單控制表.部件_cb.Text & 部件清單控制表.部件1_cb.Text, 部件清單控制表.貼標對應名稱_cb.Text)
    End Sub
    Friend Sub SQL_刪除部件清單()
        ConnOpen()
        SQL1 = "DELETE FROM 部件清單 WHERE (部件 = @P1)"
        CmdSet_For_dr(部件清單控制表.部件_cb.Text & 部件清單控制表.部件1_cb.Text)
    End Sub
    Friend Sub SQL_更改部件清單()
        ConnOpen()
        ' PA5 becomes 樣品單用選擇 for the part whose name matches PA6.
        SQL1 = "UPDATE 部件清單 SET  樣品單用選擇 = N'" & PA5 & "' WHERE (部件 LIKE N'" & PA6 & "')"
        CmdSet_For_dr()
    End Sub
#End Region

#Region "中皮結構_中底作法"
    Friend Sub SQL_中皮清單()
        ConnOpen()
        ' The aliases shift the headers: 底台 shows as 中皮, 中皮 as 結構, 結構 as 作法. The insert below
        ' fills the columns in that same shifted order.
        SQL1 = "SELECT 底台 AS 中皮, 中皮 AS 結構, 結構 AS 作法 FROM 中皮結構 ORDER BY 底台"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_中底清單()
        ConnOpen()
        SQL1 = "SELECT  中底, 做法 FROM 中底做法 ORDER BY 中底"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_查詢中皮結構()
        ConnOpen()
        SQL1 = "SELECT 底台 FROM 中皮結構 WHERE 底台 LIKE N'" & 中皮結構_中底作法.中皮_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增中皮結構()
        ConnOpen()
        ' 中皮_tb goes to 底台, 結構_tb to 中皮 and 作法1_tb to 結構, matching the grid headers above.
        SQL1 = "INSERT INTO 中皮結構 (底台, 中皮, 結構) VALUES (N'" & 中皮結構_中底作法.中皮_tb.Text & "', N'" & 中皮結構_中底作法.結構_tb.Text & "', N'" & 中皮結構_中底作法.作法1_tb.Text & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改中皮結構()
        ConnOpen()
        ' Rows are located by 底台 from 中皮_tb, which acts as the key for update, delete and the
        ' existence check.
        SQL1 = "UPDATE 中皮結構 SET 中皮 = N'" & 中皮結構_中底作法.結構_tb.Text & "', 結構 = N'" & 中皮結構_中底作法.作法1_tb.Text & "' WHERE 底台 LIKE N'" & 中皮結構_中底作法.中皮_tb.Text & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除中皮結構()
        ConnOpen()
        SQL1 = "DELETE FROM 中皮結構 WHERE 底台 LIKE N'" & 中皮結構_中底作法.中皮_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_查詢中底()
        ConnOpen()
        SQL1 = "SELECT 中底 FROM 中底做法 WHERE 中底 LIKE N'" & 中皮結構_中底作法.中底_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_新增中底做法()
        ConnOpen()
        ' 中底_tb is the key column 中底, also used by 查詢中底 for the duplicate check and by the update
        ' and delete below.
        SQL1 = "INSERT INTO 中底做法 (中底, 做法) VALUES (N'" & 中皮結構_中底作法.中底_tb.Text & "', N'" & 中皮結構_中底作法.作法_tb.Text & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_更改中底()
        ConnOpen()
        SQL1 = "UPDATE 中底做法 SET 做法 = N'" & 中皮結構_中底作法.作法_tb.Text & "' WHERE 中底 LIKE N'" & 中皮結構_中底作法.中底_tb.Text & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除中底做法()
        ConnOpen()
        SQL1 = "DELETE FROM 中底做法 WHERE 中底 LIKE N'" & 中皮結構_中底作法.中底_tb.Text & "'"
        CmdSet_For_dr()
    End Sub
#End Region

#Region "員工CN對照"


    Friend Sub SQL_更改模具開發控制表()
        ConnOpen()
        ' Sets CN to PA on the mold development order whose number matches PA1.
        SQL1 = "UPDATE 模具開發控制表 SET CN = N'" & PA & "' WHERE 模具開發單號 LIKE N'" & PA1 & "'"
        CmdSet_For_dr()
    End Sub
    Friend Sub SQL_最後一筆鞋樣素描圖編號()
        ConnOpen()
        SQL1 = "SELECT TOP (1) 鞋樣素描圖編號 FROM 鞋樣素描圖控制表 ORDER BY 鞋樣素描圖編號 DESC"
        CmdSet_For_dr()
    End Sub
#End Region

End Module
