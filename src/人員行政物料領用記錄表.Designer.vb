<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 人員行政物料領用記錄表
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
        Me.選擇行政物料_cb = New System.Windows.Forms.ComboBox()
        Me.選擇資料流水號_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        '選擇行政物料_cb
        '
        Me.選擇行政物料_cb.Location = New System.Drawing.Point(12, 12)
        Me.選擇行政物料_cb.Name = "選擇行政物料_cb"
        Me.選擇行政物料_cb.Size = New System.Drawing.Size(150, 23)
        Me.選擇行政物料_cb.TabIndex = 0
        '
        '選擇資料流水號_tb
        '
        Me.選擇資料流水號_tb.Location = New System.Drawing.Point(12, 43)
        Me.選擇資料流水號_tb.Name = "選擇資料流水號_tb"
        Me.選擇資料流水號_tb.Size = New System.Drawing.Size(150, 23)
        Me.選擇資料流水號_tb.TabIndex = 1
        '
        '人員行政物料領用記錄表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.選擇行政物料_cb)
        Me.Controls.Add(Me.選擇資料流水號_tb)
        Me.Name = "人員行政物料領用記錄表"
        Me.Text = "人員行政物料領用記錄表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 選擇行政物料_cb As ComboBox
    Friend WithEvents 選擇資料流水號_tb As TextBox
End Class
