Public Class 零用金支付審核
End Class
