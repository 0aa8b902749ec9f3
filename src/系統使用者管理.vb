Public Class 系統使用者管理
End Class
