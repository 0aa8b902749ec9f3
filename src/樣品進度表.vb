Partial Public Class 樣品進度表
    Private ReadOnly ds As New DataSet
    Private ReadOnly ds1 As New DataSet
    Private ReadOnly ds2 As New DataSet
    Private ReadOnly ds3 As New DataSet
    Private ReadOnly ds4 As New DataSet
    Private ReadOnly ds5 As New DataSet
    Private ReadOnly ds6 As New DataSet
    Private ReadOnly ds7 As New DataSet
    ''' <summary>N1：進度表_dgv 的列計數；N2：版本_dgv 中所選版本的列號。</summary>
    Private N1, N2 As Integer
End Class
