Public Class 個人帳號管理
End Class
