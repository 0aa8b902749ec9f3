Public Class 列印_零用金支付單
End Class
