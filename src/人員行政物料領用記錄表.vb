Public Class 人員行政物料領用記錄表
End Class
