Public Class 清單修改2
End Class
