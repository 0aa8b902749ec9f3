Public Class 計算機
End Class
