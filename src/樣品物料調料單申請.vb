Public Class 樣品物料調料單申請
End Class
