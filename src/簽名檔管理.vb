Public Class 簽名檔管理
End Class
