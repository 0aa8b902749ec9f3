Partial Module SQL_基本資料管理
    ''' <summary>
    ''' Each method in this module opens the connection with ConnOpen, leaves its statement text in
    ''' the shared SQL1 field, and then calls CmdSet_For_DGV or CmdSet_For_dr. The aliases here
    ''' rename the factory columns, so the result set carries the English headings instead of the
    ''' stored column names.
    ''' </summary>
    Friend Sub SQL_FACTORY_資料管理清單()
        ConnOpen()
        SQL1 = "SELECT 工廠 AS Factory_Code, 供應商資料 AS Vendor_Name, 供應商地址 AS Ship_From_Name_Ship_From_Address FROM 工廠控制表"
        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL_工廠控制表3()
        ConnOpen()
        ' The pattern adds no % of its own, so this lookup compares against the whole factory code
        ' that was typed rather than searching for a substring. An empty textbox becomes LIKE '',
        ' which matches only empty codes.
        SQL1 = "SELECT 工廠 FROM 工廠控制表 WHERE 工廠 LIKE '" & SqlText(FACTORY_資料管理.FactoryCode_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增工廠控制表()
        ConnOpen()
        ' The values are taken from three textboxes in the order factory code, vendor name,
        ' remark. The remark textbox is written into the 供應商地址 column.
        SQL1 = "INSERT INTO 工廠控制表 (工廠, 供應商資料, 供應商地址) VALUES ('" & SqlText(FACTORY_資料管理.FactoryCode_tb.Text) & "', '" & SqlText(FACTORY_資料管理.VendorName_tb.Text) & "', '" & SqlText(FACTORY_資料管理.備註_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改供應商資料()
        ConnOpen()
        ' The factory code is used only as the key in the WHERE clause, so the vendor name and
        ' address can change but the code cannot. To rename a code, delete the row and insert it
        ' again.
        SQL1 = "UPDATE 工廠控制表" & " SET 供應商資料 = '" & SqlText(FACTORY_資料管理.VendorName_tb.Text) & "', 供應商地址 = '" & SqlText(FACTORY_資料管理.備註_tb.Text) & "' WHERE (工廠 = '" & SqlText(FACTORY_資料管理.FactoryCode_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除工廠控制表()
        ConnOpen()
        ' Every row whose factory code equals the textbox value is removed. If the value matches
        ' nothing, the statement deletes no rows.
        SQL1 = "DELETE FROM 工廠控制表 WHERE (工廠 = '" & SqlText(FACTORY_資料管理.FactoryCode_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_DELIVERYADDRESS清單()
        ConnOpen()
        SQL1 = "SELECT REMARK, DELIVERYADDRESS FROM DELIVERYADDRESS"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_查詢REMARK()
        ConnOpen()
        ' This lookup matches on REMARK. The next one runs the same kind of lookup against the
        ' address column.
        SQL1 = "SELECT REMARK FROM DELIVERYADDRESS WHERE REMARK LIKE '" & SqlText(DELIVERY_ADDRESS__資料管理.Remark_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_查詢REMARK1()
        ConnOpen()
        ' This builds exactly the same query text as SQL_REMARK地址, so either method returns the
        ' REMARK values whose address matches the address textbox.
        SQL1 = "SELECT REMARK FROM DELIVERYADDRESS WHERE DELIVERYADDRESS LIKE '" & SqlText(DELIVERY_ADDRESS__資料管理.地址_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增DELIVERYADDRESS()
        ConnOpen()
        ' REMARK is the key that the update and delete below match on. Inserting a REMARK that
        ' already exists leaves more than one row that those statements will affect.
        SQL1 = "INSERT INTO DELIVERYADDRESS (REMARK, DELIVERYADDRESS) VALUES ('" & SqlText(DELIVERY_ADDRESS__資料管理.Remark_tb.Text) & "', '" & SqlText(DELIVERY_ADDRESS__資料管理.地址_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_REMARK地址()
        ConnOpen()
        SQL1 = "SELECT REMARK FROM DELIVERYADDRESS WHERE DELIVERYADDRESS LIKE '" & SqlText(DELIVERY_ADDRESS__資料管理.地址_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改REMARK地址()
        ConnOpen()
        ' Only the address is changed, and the row is found by REMARK. The REMARK textbox must
        ' therefore still hold the existing key when this is built.
        SQL1 = "UPDATE DELIVERYADDRESS" &
           " SET DELIVERYADDRESS = '" & SqlText(DELIVERY_ADDRESS__資料管理.地址_tb.Text) &
            "' WHERE (REMARK = '" & SqlText(DELIVERY_ADDRESS__資料管理.Remark_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除DELIVERYADDRESS()
        ConnOpen()
        SQL1 = "DELETE FROM DELIVERYADDRESS WHERE (REMARK = '" & SqlText(DELIVERY_ADDRESS__資料管理.Remark_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_客戶清單()
        ConnOpen()
        SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 ORDER BY 客戶簡稱"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_品牌清單()
        ConnOpen()
        SQL1 = "SELECT CUST FROM MTTOOCUST清單 ORDER BY CUST "
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_縮寫清單()
        ConnOpen()
        SQL1 = "SELECT 縮寫 FROM 楦頭縮寫管理"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_帳本清單()
        ConnOpen()
        SQL1 = "SELECT 編號, 帳本名稱 FROM 財務帳本編號 ORDER BY 編號"
        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL_部門清單()
        ConnOpen()
        SQL1 = "SELECT 部門 FROM METOO部門清單"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_貼標對應名稱清單()
        ConnOpen()
        SQL1 = "SELECT 貼標對應名稱 FROM 貼標對應名稱清單"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_部件大項分類清單()
        ConnOpen()
        SQL1 = "SELECT 部件類別 FROM 部件大項分類 ORDER BY   部件類別"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_METOO職稱()
        ConnOpen()
        SQL1 = "SELECT 職稱 FROM METOO職稱清單 ORDER BY 職稱"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_請假類別清單()
        ConnOpen()
        SQL1 = "SELECT 請假類別 FROM METOO請假類別 ORDER BY 請假類別"
        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL__廠商類別清單()
        ConnOpen()
        SQL1 = "SELECT 廠商類別 FROM 廠商類別 ORDER BY 廠商類別"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_年度清單()
        ConnOpen()
        ' Years are listed in descending order, so the first row returned is the one that sorts
        ' highest.
        SQL1 = "SELECT  年份 FROM 年份清單 ORDER BY 年份 DESC"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_模具開發用材質清單()
        ConnOpen()
        SQL1 = "SELECT  材質 FROM 模具開發用材質清單 ORDER BY 材質"
        CmdSet_For_DGV()
    End Sub
    Friend Sub SQL_模具開發用結構清單()
        ConnOpen()
        SQL1 = "SELECT  結構 FROM 模具開發用結構清單 ORDER BY 結構"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_有無重複部件大項分類()
        ConnOpen()
        ' Lookup for an existing category equal to the textbox value. The N'' literal keeps the
        ' comparison in Unicode, matching how the insert below stores the value.
        SQL1 = "SELECT 部件類別 FROM 部件大項分類 WHERE 部件類別 LIKE N'" & SqlText(系統編碼規則_1.部件大項分類大項_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增部件大項分類()
        ConnOpen()
        SQL1 = "INSERT INTO 部件大項分類 (部件類別) VALUES (N'" & SqlText(系統編碼規則_1.部件大項分類大項_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改部件大項分類()
        ConnOpen()
        ' Rename pattern shared by every 修改 method that uses PA: PA carries the new value and the
        ' textbox carries the current one. For example, with PA = "B" and the textbox holding "A",
        ' every row equal to "A" becomes "B". If the textbox is changed before this runs, no row
        ' matches and nothing is updated.
        SQL1 = "UPDATE 部件大項分類" &
            " SET 部件類別 = N'" & SqlText(PA) &
            "' WHERE 部件類別 = N'" & SqlText(系統編碼規則_1.部件大項分類大項_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除部件大項分類()
        ConnOpen()
        ' Deletes by exact equality rather than LIKE, so only rows equal to the textbox value are
        ' removed.
        SQL1 = "DELETE FROM 部件大項分類 WHERE (部件類別 = N'" & SqlText(系統編碼規則_1.部件大項分類大項_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_有無重複貼標對應名稱清單()
        ConnOpen()
        SQL1 = "SELECT 貼標對應名稱 FROM 貼標對應名稱清單 WHERE 貼標對應名稱 LIKE N'" & SqlText(系統編碼規則_1.貼標對應名稱清單_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增貼標對應名稱清單()
        ConnOpen()
        SQL1 = "INSERT INTO 貼標對應名稱清單 (貼標對應名稱) VALUES (N'" & SqlText(系統編碼規則_1.貼標對應名稱清單_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改貼標對應名稱清單()
        ConnOpen()
        SQL1 = "UPDATE 貼標對應名稱清單" &
            " SET 貼標對應名稱 = N'" & SqlText(PA) &
            "' WHERE 貼標對應名稱 = N'" & SqlText(系統編碼規則_1.貼標對應名稱清單_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除貼標對應名稱清單()
        ConnOpen()
        SQL1 = "DELETE FROM 貼標對應名稱清單 WHERE (貼標對應名稱 = N'" & SqlText(系統編碼規則_1.貼標對應名稱清單_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_有無資料重複年份清單()
        ConnOpen()
        ' Same whole-value lookup as the category check. Here the pattern is a plain literal,
        ' while the insert that follows writes an N'' literal.
        SQL1 = "SELECT 年份 FROM 年份清單 WHERE 年份 LIKE '" & SqlText(系統編碼規則_1.報表及對帳單年份_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增年份清單()
        ConnOpen()
        SQL1 = "INSERT INTO 年份清單 (年份) VALUES (N'" & SqlText(系統編碼規則_1.報表及對帳單年份_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改年份清單()
        ConnOpen()
        ' PA is the new year and the textbox is the year being replaced. This module has no
        ' matching delete for the year list.
        SQL1 = "UPDATE 年份清單" &
            " SET 年份 = N'" & SqlText(PA) &
            "' WHERE 年份 = N'" & SqlText(系統編碼規則_1.報表及對帳單年份_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_有無資料重複部門()
        ConnOpen()
        SQL1 = "SELECT 部門 FROM METOO部門清單 WHERE 部門 LIKE '" & SqlText(系統編碼規則_1.部門清單管理_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增METOO部門清單()
        ConnOpen()
        SQL1 = "INSERT INTO METOO部門清單 (部門) VALUES (N'" & SqlText(系統編碼規則_1.部門清單管理_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改METOO部門清單()
        ConnOpen()
        ' Renames a department using the same PA (new) and textbox (old) convention as the other
        ' 修改 methods.
        SQL1 = "UPDATE METOO部門清單" &
            " SET 部門 = N'" & SqlText(PA) &
            "' WHERE 部門 = N'" & SqlText(系統編碼規則_1.部門清單管理_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除METOO部門清單()
        ConnOpen()
        SQL1 = "DELETE FROM METOO部門清單 WHERE (部門 = N'" & SqlText(系統編碼規則_1.部門清單管理_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_有無重複職稱()
        ConnOpen()
        SQL1 = "SELECT 職稱 FROM METOO職稱清單 WHERE 職稱 LIKE '" & SqlText(系統編碼規則_1.職稱清單管理_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增METOO職稱清單()
        ConnOpen()
        SQL1 = "INSERT INTO METOO職稱清單 (職稱) VALUES (N'" & SqlText(系統編碼規則_1.職稱清單管理_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改METOO職稱清單()
        ConnOpen()
        ' Renames a job title with PA as the new value. No delete method for job titles is shown
        ' in this module.
        SQL1 = "UPDATE METOO職稱清單" &
            " SET 職稱 = N'" & SqlText(PA) &
            "' WHERE 職稱 = N'" & SqlText(系統編碼規則_1.職稱清單管理_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_有無資料重複請假類別()
        ConnOpen()
        SQL1 = "SELECT 請假類別 FROM METOO請假類別 WHERE 請假類別 LIKE '" & SqlText(系統編碼規則_1.請假類別管理_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增METOO請假類別()
        ConnOpen()
        SQL1 = "INSERT INTO METOO請假類別 (請假類別) VALUES (N'" & SqlText(系統編碼規則_1.請假類別管理_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改METOO請假類別()
        ConnOpen()
        SQL1 = "UPDATE METOO請假類別" &
            " SET 請假類別 = N'" & SqlText(PA) &
            "' WHERE 請假類別 = N'" & SqlText(系統編碼規則_1.請假類別管理_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除METOO請假類別()
        ConnOpen()
        SQL1 = "DELETE FROM METOO請假類別 WHERE (請假類別 = N'" & SqlText(系統編碼規則_1.請假類別管理_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_有無重複廠商類別()
        ConnOpen()
        SQL1 = "SELECT 廠商類別 FROM 廠商類別 WHERE 廠商類別 LIKE '" & SqlText(系統編碼規則_1.廠商類別管理類別_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增廠商類別()
        ConnOpen()
        SQL1 = "INSERT INTO 廠商類別 (廠商類別) VALUES (N'" & SqlText(系統編碼規則_1.廠商類別管理類別_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改廠商類別()
        ConnOpen()
        ' The table and its column share the name 廠商類別. The SET and WHERE clauses both refer to
        ' the column.
        SQL1 = "UPDATE 廠商類別" &
            " SET 廠商類別 = N'" & SqlText(PA) &
            "' WHERE 廠商類別 = N'" & SqlText(系統編碼規則_1.廠商類別管理類別_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除廠商類別()
        ConnOpen()
        SQL1 = "DELETE FROM 廠商類別 WHERE (廠商類別 = N'" & SqlText(系統編碼規則_1.廠商類別管理類別_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_有無資料重複結構()
        ConnOpen()
        SQL1 = "SELECT 結構 FROM 模具開發用結構清單 WHERE 結構 LIKE '" & SqlText(系統編碼規則_1.模具開發用結構_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增模具開發用結構清單()
        ConnOpen()
        SQL1 = "INSERT INTO 模具開發用結構清單 (結構) VALUES (N'" & SqlText(系統編碼規則_1.模具開發用結構_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改模具開發用結構清單()
        ConnOpen()
        SQL1 = "UPDATE 模具開發用結構清單" &
            " SET 結構 = N'" & SqlText(PA) &
            "' WHERE 結構 = N'" & SqlText(系統編碼規則_1.模具開發用結構_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除模具開發用結構清單()
        ConnOpen()
        SQL1 = "DELETE FROM 模具開發用結構清單 WHERE (結構 = N'" & SqlText(系統編碼規則_1.模具開發用結構_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_有無資料重複材質()
        ConnOpen()
        SQL1 = "SELECT 材質 FROM 模具開發用材質清單 WHERE 材質 LIKE '" & SqlText(系統編碼規則_1.模具開發用材質_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增模具開發用材質清單()
        ConnOpen()
        SQL1 = "INSERT INTO 模具開發用材質清單 (材質) VALUES (N'" & SqlText(系統編碼規則_1.模具開發用材質_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改模具開發用材質清單()
        ConnOpen()
        SQL1 = "UPDATE 模具開發用材質清單" &
            " SET 材質 = N'" & SqlText(PA) &
            "' WHERE 材質 = N'" & SqlText(系統編碼規則_1.模具開發用材質_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除模具開發用材質清單()
        ConnOpen()
        SQL1 = "DELETE FROM 模具開發用材質清單 WHERE (材質 = N'" & SqlText(系統編碼規則_1.模具開發用材質_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_有無資料重複縮寫()
        ConnOpen()
        SQL1 = "SELECT 縮寫 FROM 楦頭縮寫管理 WHERE 縮寫 LIKE '" & SqlText(系統編碼規則_1.楦頭縮寫管理_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增楦頭縮寫管理()
        ConnOpen()
        SQL1 = "INSERT INTO 楦頭縮寫管理 (縮寫) VALUES (N'" & SqlText(系統編碼規則_1.楦頭縮寫管理_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改楦頭縮寫管理()
        ConnOpen()
        SQL1 = "UPDATE 楦頭縮寫管理" &
            " SET 縮寫 = N'" & SqlText(PA) &
            "' WHERE 縮寫 = N'" & SqlText(系統編碼規則_1.楦頭縮寫管理_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除楦頭縮寫管理()
        ConnOpen()
        SQL1 = "DELETE FROM 楦頭縮寫管理 WHERE (縮寫 = N'" & SqlText(系統編碼規則_1.楦頭縮寫管理_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_有無資料重複客戶簡稱()
        ConnOpen()
        ' A customer short name already present makes this return a row, which gives callers a
        ' duplicate check before SQL_新增客戶控制表.
        SQL1 = "SELECT 客戶簡稱 FROM 客戶控制表 WHERE 客戶簡稱 LIKE '" & SqlText(系統編碼規則_1.客戶_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增客戶控制表()
        ConnOpen()
        SQL1 = "INSERT INTO 客戶控制表 (客戶簡稱) VALUES (N'" & SqlText(系統編碼規則_1.客戶_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改客戶控制表()
        ConnOpen()
        SQL1 = "UPDATE 客戶控制表" &
            " SET 客戶簡稱 = N'" & SqlText(PA) &
            "' WHERE 客戶簡稱 = N'" & SqlText(系統編碼規則_1.客戶_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除客戶控制表()
        ConnOpen()
        SQL1 = "DELETE FROM 客戶控制表 WHERE (客戶簡稱 = N'" & SqlText(系統編碼規則_1.客戶_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_有無資料重複CUST()
        ConnOpen()
        SQL1 = "SELECT CUST FROM MTTOOCUST清單 WHERE CUST LIKE '" & SqlText(系統編碼規則_1.品牌清單_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增MTTOOCUST清單()
        ConnOpen()
        SQL1 = "INSERT INTO MTTOOCUST清單 (CUST) VALUES (N'" & SqlText(系統編碼規則_1.品牌清單_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改MTTOOCUST清單()
        ConnOpen()
        ' Renames a brand with PA as the new value. There is no delete method for MTTOOCUST清單 in
        ' this module.
        SQL1 = "UPDATE MTTOOCUST清單" &
            " SET CUST = N'" & SqlText(PA) &
            "' WHERE CUST = N'" & SqlText(系統編碼規則_1.品牌清單_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_使用者清單()
        ConnOpen()
        ' Despite the method name, this lists the FTP folder table: folder name, page, remark and
        ' the 指定 column.
        SQL1 = "SELECT 資料夾名稱, 指定頁面, 備註, 指定 FROM FTP資料夾管理"
        CmdSet_For_DGV()
    End Sub


    Friend Sub SQL_新增FTP資料夾管理()
        ConnOpen()
        ' All four values are written as N'' Unicode literals in column order. 資料夾名稱 is the key
        ' that the update and delete match on.
        SQL1 = "INSERT INTO FTP資料夾管理 (資料夾名稱, 指定頁面, 備註, 指定) VALUES (N'" & SqlText(FTP資料夾管理.資料夾名稱_tb.Text) & "',N'" & SqlText(FTP資料夾管理.指定頁面_tb.Text) & "',N'" & SqlText(FTP資料夾管理.備註_tb.Text) & "',N'" & SqlText(FTP資料夾管理.指定_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改FTP資料夾管理()
        ConnOpen()
        ' The folder name appears only in the WHERE clause, so the other three fields can change
        ' but the folder name itself cannot.
        SQL1 = "UPDATE FTP資料夾管理" &
            " SET 指定頁面 = N'" & SqlText(FTP資料夾管理.指定頁面_tb.Text) &
            "', 備註 = N'" & SqlText(FTP資料夾管理.備註_tb.Text) &
            "', 指定 = N'" & SqlText(FTP資料夾管理.指定_tb.Text) &
            "' WHERE (資料夾名稱 = N'" & SqlText(FTP資料夾管理.資料夾名稱_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除FTP資料夾管理()
        ConnOpen()
        SQL1 = "DELETE FROM FTP資料夾管理 WHERE (資料夾名稱 = N'" & SqlText(FTP資料夾管理.資料夾名稱_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_查詢系統認證版本號()
        ConnOpen()
        ' No WHERE clause is used, so every stored version value is returned. A reader that takes
        ' only the first row depends on the table holding a single row.
        SQL1 = "SELECT 系統認證版本號 FROM 版本號管理 "
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改版本號管理()
        ConnOpen()
        ' Right(..., 10) keeps the last ten characters of the label. For example, "ABCDEFGHIJKL"
        ' yields "CDEFGHIJKL", and a label shorter than ten characters is used whole. That value
        ' must equal the stored version exactly for the row to be updated to the textbox value.
        SQL1 = "UPDATE 版本號管理 SET 系統認證版本號 = N'" & SqlText(系統執行檔版本管理.版本號_tb.Text) &
            "' WHERE (系統認證版本號 = N'" & SqlText(Right(系統執行檔版本管理.資料庫版本號_lb.Text, 10)) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_修改系統認證版本號()
        ConnOpen()
        ' Despite the name, this runs the same read-only SELECT as SQL_查詢系統認證版本號 and changes
        ' nothing.
        SQL1 = "SELECT 系統認證版本號 FROM 版本號管理 "
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_簽名檔管理清單()
        ConnOpen()
        ' 圖片流水號 is renamed to 圖檔編碼 in the result, and rows are sorted by that number.
        SQL1 = "SELECT 圖片流水號 AS 圖檔編碼, 簽名檔人名 FROM 簽名檔管理 ORDER BY 圖片流水號"
        CmdSet_For_DGV()
    End Sub

    Friend Sub SQL_下拉使用者權限管理表()
        ConnOpen()
        ' Only names are returned, but they are ordered by 職稱, so the list is grouped by title
        ' rather than sorted alphabetically by name.
        SQL1 = "SELECT 姓名 FROM 使用者權限管理表 ORDER BY 職稱"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_讀取簽名檔圖片()
        ConnOpen()
        ' Returns the image column for the matching picture number. The caller reads the binary
        ' value from the resulting row.
        SQL1 = "SELECT 簽名檔圖片 FROM 簽名檔管理 WHERE 圖片流水號 LIKE N'" & SqlText(簽名檔管理.圖檔編號_tb.Text) & "'"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_新增簽名檔管理()
        ConnOpen()
        ' INSERT ... SELECT with OPENROWSET(BULK ..., SINGLE_BLOB) makes the database server read
        ' the whole file as one value in BULKCOLUMN. The path is therefore resolved on the server
        ' and must be reachable from there. Path.GetFileName drops the local folder, so
        ' "C:\tmp\sig.png" becomes "sig.png" and is joined to FTP實體位置 and AA(1) with a backslash.
        SQL1 = "INSERT INTO 簽名檔管理 (圖片流水號, 簽名檔人名, 簽名檔圖片) SELECT '" & SqlText(簽名檔管理.圖檔編號_tb.Text) & "', '" & SqlText(簽名檔管理.簽名檔持有人_cb.Text) & "', BULKCOLUMN FROM OPENROWSET ( BULK '" & SqlText(FTP實體位置 & AA(1) & "\" & System.IO.Path.GetFileName(簽名檔管理.檔案名稱_tb.Text)) & "', SINGLE_BLOB) AS EMPLOYEEPICTURE"
        CmdSet_For_dr()
    End Sub
    'https://stackoverflow.com/questions/2492177/ms-sql-access-denied-when-using-sql-server-bulk-insert

    Friend Sub SQL_最後一筆圖片流水號()
        ConnOpen()
        ' Sorting descending and taking TOP (1) returns the highest picture number. An empty table
        ' returns no row.
        SQL1 = "SELECT TOP (1) 圖片流水號 FROM 簽名檔管理 ORDER BY 圖片流水號 DESC"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_刪除簽名檔管理()
        ConnOpen()
        ' Removes the signature row, including its stored image, by exact picture number.
        SQL1 = "DELETE FROM 簽名檔管理 WHERE (圖片流水號 = N'" & SqlText(簽名檔管理.圖檔編號_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub

    Friend Sub SQL_使用者資料()
        ConnOpen()
        ' The row is selected by the global gUserName rather than by a textbox, so it returns the
        ' account and password of the current user name.
        SQL1 = "SELECT 姓名, 帳號, 密碼 FROM 使用者權限管理表 WHERE (姓名 = '" & SqlText(gUserName) & "')"
        CmdSet_For_dr()
    End Sub


    Friend Sub SQL_修改使用者權限管理表1()
        ConnOpen()
        ' The WHERE clause uses the name textbox, not gUserName, so the row that is updated is
        ' whichever one matches the name shown on the form. Both the account and the password are
        ' overwritten together.
        SQL1 = "UPDATE 使用者權限管理表" &
            " SET 帳號 = '" & SqlText(個人帳號管理.帳號_tb.Text) & "', 密碼 = '" & SqlText(個人帳號管理.密碼_tb.Text) &
            "' WHERE (姓名 = '" & SqlText(個人帳號管理.姓名_tb.Text) & "')"
        CmdSet_For_dr()
    End Sub
End Module
