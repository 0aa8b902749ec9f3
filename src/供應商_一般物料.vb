Public Class 供應商_一般物料
End Class
