Public Class 零用金支付_對帳表
End Class
