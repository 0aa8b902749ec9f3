Public Class 一般物料請購單一覽表
End Class
