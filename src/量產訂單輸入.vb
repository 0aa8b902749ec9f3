Public Class 量產訂單輸入
End Class
