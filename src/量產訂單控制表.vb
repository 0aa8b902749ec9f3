Public Class 量產訂單控制表
End Class
