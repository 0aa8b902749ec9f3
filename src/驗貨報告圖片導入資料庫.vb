Public Class 驗貨報告圖片導入資料庫
End Class
