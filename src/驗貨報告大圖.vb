Public Class 驗貨報告大圖
End Class
