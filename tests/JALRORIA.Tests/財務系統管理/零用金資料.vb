''' <summary>Data for the finance tests: a test ledger (LN000, first in the ledger list) and petty-cash payment slips requested by the administrator.</summary>
Public Module 零用金資料
    Public Const 帳本 As String = "LN000"

    Public Sub 準備帳本()
        If 測試環境.查詢("SELECT 編號 FROM 財務帳本編號 WHERE 編號 = @P1", 帳本).Rows.Count = 0 Then
            測試環境.執行("INSERT INTO 財務帳本編號 (編號, 帳本名稱) VALUES (@P1, N'測試帳本'), (N'LN998', N'其他帳本')", 帳本)
        End If
    End Sub

    ''' <summary>A slip the administrator requested today (line amounts in order for lines 01, 02...); returns the slip number.</summary>
    Public Function 新單(審核人 As String, 核准人 As String, 部門 As String, ParamArray 金額() As Decimal) As String
        準備帳本()
        Dim 單號 = 唯一("PC-T")
        測試環境.執行("INSERT INTO 零用金支付表 (流水號, 部門, 申請人, 申請日期, 審核人, 審核日期, 核准人, 核准日期, 會計, 作帳日期, 出納, 出納日期, 核准圖檔, 簽名編碼, 備註, 帳本編號) VALUES (@P1, @P2, N'系統管理員', @P3, @P4, @P3, @P5, @P3, N'', N'', N'', N'', N'', N'', N'', @P6)",
                  單號, 部門, Format(Today, "yyyy/MM/dd") & "-09:00:00", 審核人, 核准人, 帳本)
        For i = 0 To 金額.Length - 1
            測試環境.執行("INSERT INTO 零用金支付明細 (流水號, 用途, 金額, 備註, 項次) VALUES (@P1, @P2, @P3, N'', @P4)", 單號, "用途" & (i + 1), 金額(i), Format(i + 1, "00"))
        Next
        Return 單號
    End Function

    Public Function 單頭(單號 As String) As DataRow
        Return 測試環境.查詢("SELECT * FROM 零用金支付表 WHERE 流水號 = @P1", 單號).Rows.Cast(Of DataRow).SingleOrDefault
    End Function

    Public Function 明細(單號 As String) As DataTable
        Return 測試環境.查詢("SELECT * FROM 零用金支付明細 WHERE 流水號 = @P1 ORDER BY 項次", 單號)
    End Function

    Public Function 單號們(表格 As DataGridView) As String()
        Return 表格.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString).ToArray
    End Function

    Public Function 簽名檔() As String
        Dim 編號 = 唯一("SG")
        測試環境.執行("INSERT INTO 簽名檔管理 (圖片流水號, 簽名檔人名, 簽名檔圖片) VALUES (@P1, N'系統管理員', @P2)", 編號, 圖檔())
        Return 編號
    End Function
End Module
