<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 人員考勤明細表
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
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.月份_cb = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        '年份_cb
        '
        Me.年份_cb.Location = New System.Drawing.Point(12, 12)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(150, 23)
        Me.年份_cb.TabIndex = 0
        '
        '月份_cb
        '
        Me.月份_cb.Location = New System.Drawing.Point(12, 43)
        Me.月份_cb.Name = "月份_cb"
        Me.月份_cb.Size = New System.Drawing.Size(150, 23)
        Me.月份_cb.TabIndex = 1
        '
        '人員考勤明細表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.月份_cb)
        Me.Name = "人員考勤明細表"
        Me.Text = "人員考勤明細表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 年份_cb As ComboBox
    Friend WithEvents 月份_cb As ComboBox
End Class
