Public Class 量產生產進度表
End Class
