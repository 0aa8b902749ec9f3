Public Class 樣品標籤批量列印
End Class
