Public Class 供應商管理_製鞋樣品
End Class
