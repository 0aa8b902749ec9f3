''' <summary>Base class of the purchasing, personnel and QA tests: grid column values, dropping files, putting files on the FTP, making employees and slips.</summary>
Public MustInherit Class 採購人事測試
    Private Shared ReadOnly 亂數 As New Random

    ''' <summary>Adds an active employee (account and personnel data with a photo); returns the employee number; the name is the system login name.</summary>
    Protected Shared Function 新員工(姓名 As String) As String
        Dim 編號 = "EN" & 亂數.Next(10000000, 99999999)
        測試環境.執行("INSERT INTO 使用者權限管理表 (姓名, 帳號, 密碼, 部門, 職稱, 員工編號, ID卡號, CC49) VALUES (@P1, @P2, N'pw', N'業務部', N'專員', @P3, N'', 0)", 姓名, 編號, 編號)
        測試環境.執行("INSERT INTO 人事資料表 (員工編號, 系統登入姓名, 姓名, 入職日期, 離職日期, 人事表圖片) VALUES (@P1, @P2, @P2, N'2020/01/02', N'在職', @P3)", 編號, 姓名, 圖檔())
        Return 編號
    End Function

    ''' <summary>Puts a file into the FTP folder AA(序號) (as a user upload would); returns the local path.</summary>
    Protected Shared Function 放入FTP(序號 As Integer, 檔名 As String, 內容 As Byte()) As String
        Dim 路徑 = Path.Combine(測試環境.FTP資料夾, AA(序號), 檔名)
        File.WriteAllBytes(路徑, 內容)
        Return 路徑
    End Function

    Protected Shared Function 請購單明細(單號 As String) As DataTable
        Return 測試環境.查詢("SELECT 項次, 品名, 數量, 單價, 用途 FROM 一般物料請購單明細表 WHERE 請購單號 = @P1 ORDER BY 項次", 單號)
    End Function

    Protected Shared Function 請購單控制表(單號 As String) As DataTable
        Return 測試環境.查詢("SELECT * FROM 一般物料請購單控制表 WHERE 請購單號 = @P1", 單號)
    End Function

    ''' <summary>A purchase request of the system administrator, two detail lines (筆 2x10, 紙 1x50).</summary>
    Protected Shared Function 請購單(核准人 As String) As String
        Dim 單號 = 唯一("RE-T")
        測試環境.執行("INSERT INTO 一般物料請購單控制表 (請購單號, 申請人, 申請日期, 核准人, 核准日期, 已採購, 轉請款, 零用金單號) VALUES (@P1, N'系統管理員', N'2024/05/02-09:00:00', @P2, N'', 0, 0, N'')", 單號, 核准人)
        測試環境.執行("INSERT INTO 一般物料請購單明細表 (請購單號, 項次, 品名, 規格, 備註, 數量, 單價, 用途) VALUES (@P1, N'01', N'筆', N'', N'', 2, 10, N'文具'), (@P1, N'02', N'紙', N'A4', N'', 1, 50, N'影印')", 單號)
        Return 單號
    End Function

    Protected Shared Function 調料單抬頭(單號 As String) As DataTable
        Return 測試環境.查詢("SELECT * FROM 樣品物料調料單抬頭 WHERE 調料單號 = @P1", 單號)
    End Function

    Protected Shared Function 調料單明細(單號 As String) As DataTable
        Return 測試環境.查詢("SELECT * FROM 樣品物料調料單明細 WHERE 調料單號 = @P1 ORDER BY 項次", 單號)
    End Function

    ''' <summary>A supplier in use (company name 調料公司, phone 02-1234); returns the number.</summary>
    Protected Shared Function 調料供應商(類別 As String) As String
        Dim 編號 = 唯一("SA")
        測試環境.執行("INSERT INTO 供應商清單 (供應商編碼, 廠商, 公司名, 公司電話1, 聯繫人1, 公司傳真3, 停用) VALUES (@P1, @P1, N'調料公司', N'02-1234', N'林小姐', @P2, 0)", 編號, 類別)
        Return 編號
    End Function

    ''' <summary>A transfer slip (two detail lines); with 簽名 it is approved (verification code 簽名-CODE).</summary>
    Protected Shared Function 調料單(簽名 As String, 供應商編號 As String, Optional 客戶 As String = "客A") As String
        Dim 單號 = 唯一("MR-T")
        測試環境.執行("INSERT INTO 樣品物料調料單抬頭 (調料單號, 日期, 發件人, 收件人, 客戶, 制表人, 核准簽名, 供應商編號, SHOW年, SHOW月, 驗證碼) VALUES (@P1, N'2024/05/02', N'系統管理員', N'張三', @P5, N'系統管理員', @P2, @P3, N'2024', N'05', @P4)",
                  單號, 簽名, 供應商編號, If(簽名 = "", "", 簽名 & "-CODE"), 客戶)
        測試環境.執行("INSERT INTO 樣品物料調料單明細 (調料單號, 項次, 名稱, 規格, 顏色, 單位, 數量, 單價, 備註) VALUES (@P1, N'01', N'鞋帶', N'', N'黑', N'雙', 4, 2.5, N''), (@P1, N'02', N'鞋墊', N'', N'', N'片', 1, 8, N'')", 單號)
        Return 單號
    End Function
End Class
