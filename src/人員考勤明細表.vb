Public Class 人員考勤明細表
End Class
