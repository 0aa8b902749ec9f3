Public Class 樣品物料調料單核準
End Class
