<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 考勤打卡資料補登
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.請假日期_tb = New System.Windows.Forms.TextBox()
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.月份_cb = New System.Windows.Forms.ComboBox()
        Me.上午小時_cb = New System.Windows.Forms.ComboBox()
        Me.上午分鐘1_cb = New System.Windows.Forms.ComboBox()
        Me.上午分鐘2_cb = New System.Windows.Forms.ComboBox()
        Me.上午秒數1_cb = New System.Windows.Forms.ComboBox()
        Me.上午秒數2_cb = New System.Windows.Forms.ComboBox()
        Me.下午小時_cb = New System.Windows.Forms.ComboBox()
        Me.下午分鐘1_cb = New System.Windows.Forms.ComboBox()
        Me.下午分鐘2_cb = New System.Windows.Forms.ComboBox()
        Me.下午秒數1_cb = New System.Windows.Forms.ComboBox()
        Me.下午秒數2_cb = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        '請假日期_tb
        '
        Me.請假日期_tb.Location = New System.Drawing.Point(12, 12)
        Me.請假日期_tb.Name = "請假日期_tb"
        Me.請假日期_tb.Size = New System.Drawing.Size(150, 23)
        Me.請假日期_tb.TabIndex = 0
        '
        '年份_cb
        '
        Me.年份_cb.Location = New System.Drawing.Point(12, 43)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(150, 23)
        Me.年份_cb.TabIndex = 1
        '
        '月份_cb
        '
        Me.月份_cb.Location = New System.Drawing.Point(12, 74)
        Me.月份_cb.Name = "月份_cb"
        Me.月份_cb.Size = New System.Drawing.Size(150, 23)
        Me.月份_cb.TabIndex = 2
        '
        '上午小時_cb
        '
        Me.上午小時_cb.Location = New System.Drawing.Point(12, 105)
        Me.上午小時_cb.Name = "上午小時_cb"
        Me.上午小時_cb.Size = New System.Drawing.Size(150, 23)
        Me.上午小時_cb.TabIndex = 3
        '
        '上午分鐘1_cb
        '
        Me.上午分鐘1_cb.Location = New System.Drawing.Point(12, 136)
        Me.上午分鐘1_cb.Name = "上午分鐘1_cb"
        Me.上午分鐘1_cb.Size = New System.Drawing.Size(150, 23)
        Me.上午分鐘1_cb.TabIndex = 4
        '
        '上午分鐘2_cb
        '
        Me.上午分鐘2_cb.Location = New System.Drawing.Point(12, 167)
        Me.上午分鐘2_cb.Name = "上午分鐘2_cb"
        Me.上午分鐘2_cb.Size = New System.Drawing.Size(150, 23)
        Me.上午分鐘2_cb.TabIndex = 5
        '
        '上午秒數1_cb
        '
        Me.上午秒數1_cb.Location = New System.Drawing.Point(12, 198)
        Me.上午秒數1_cb.Name = "上午秒數1_cb"
        Me.上午秒數1_cb.Size = New System.Drawing.Size(150, 23)
        Me.上午秒數1_cb.TabIndex = 6
        '
        '上午秒數2_cb
        '
        Me.上午秒數2_cb.Location = New System.Drawing.Point(12, 229)
        Me.上午秒數2_cb.Name = "上午秒數2_cb"
        Me.上午秒數2_cb.Size = New System.Drawing.Size(150, 23)
        Me.上午秒數2_cb.TabIndex = 7
        '
        '下午小時_cb
        '
        Me.下午小時_cb.Location = New System.Drawing.Point(12, 260)
        Me.下午小時_cb.Name = "下午小時_cb"
        Me.下午小時_cb.Size = New System.Drawing.Size(150, 23)
        Me.下午小時_cb.TabIndex = 8
        '
        '下午分鐘1_cb
        '
        Me.下午分鐘1_cb.Location = New System.Drawing.Point(12, 291)
        Me.下午分鐘1_cb.Name = "下午分鐘1_cb"
        Me.下午分鐘1_cb.Size = New System.Drawing.Size(150, 23)
        Me.下午分鐘1_cb.TabIndex = 9
        '
        '下午分鐘2_cb
        '
        Me.下午分鐘2_cb.Location = New System.Drawing.Point(12, 322)
        Me.下午分鐘2_cb.Name = "下午分鐘2_cb"
        Me.下午分鐘2_cb.Size = New System.Drawing.Size(150, 23)
        Me.下午分鐘2_cb.TabIndex = 10
        '
        '下午秒數1_cb
        '
        Me.下午秒數1_cb.Location = New System.Drawing.Point(12, 353)
        Me.下午秒數1_cb.Name = "下午秒數1_cb"
        Me.下午秒數1_cb.Size = New System.Drawing.Size(150, 23)
        Me.下午秒數1_cb.TabIndex = 11
        '
        '下午秒數2_cb
        '
        Me.下午秒數2_cb.Location = New System.Drawing.Point(12, 384)
        Me.下午秒數2_cb.Name = "下午秒數2_cb"
        Me.下午秒數2_cb.Size = New System.Drawing.Size(150, 23)
        Me.下午秒數2_cb.TabIndex = 12
        '
        '考勤打卡資料補登
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.請假日期_tb)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.月份_cb)
        Me.Controls.Add(Me.上午小時_cb)
        Me.Controls.Add(Me.上午分鐘1_cb)
        Me.Controls.Add(Me.上午分鐘2_cb)
        Me.Controls.Add(Me.上午秒數1_cb)
        Me.Controls.Add(Me.上午秒數2_cb)
        Me.Controls.Add(Me.下午小時_cb)
        Me.Controls.Add(Me.下午分鐘1_cb)
        Me.Controls.Add(Me.下午分鐘2_cb)
        Me.Controls.Add(Me.下午秒數1_cb)
        Me.Controls.Add(Me.下午秒數2_cb)
        Me.Name = "考勤打卡資料補登"
        Me.Text = "考勤打卡資料補登"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 請假日期_tb As TextBox
    Friend WithEvents 年份_cb As ComboBox
    Friend WithEvents 月份_cb As ComboBox
    Friend WithEvents 上午小時_cb As ComboBox
    Friend WithEvents 上午分鐘1_cb As ComboBox
    Friend WithEvents 上午分鐘2_cb As ComboBox
    Friend WithEvents 上午秒數1_cb As ComboBox
    Friend WithEvents 上午秒數2_cb As ComboBox
    Friend WithEvents 下午小時_cb As ComboBox
    Friend WithEvents 下午分鐘1_cb As ComboBox
    Friend WithEvents 下午分鐘2_cb As ComboBox
    Friend WithEvents 下午秒數1_cb As ComboBox
    Friend WithEvents 下午秒數2_cb As ComboBox
End Class
