Public Class 樣品報價控制表
End Class
