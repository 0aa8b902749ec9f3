Public Class 考勤打卡資料補登
End Class
