Public Class 樣品物料調料單一覽表
End Class
