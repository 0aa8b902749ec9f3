<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 量產訂單控制表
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
        Me.訂單流水號_tb = New System.Windows.Forms.TextBox()
        Me.資料流水號_tb = New System.Windows.Forms.TextBox()
        Me.整張訂單CXL_ch = New System.Windows.Forms.CheckBox()
        Me.出貨數量_tb = New System.Windows.Forms.TextBox()
        Me.時間_dtp = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        '訂單流水號_tb
        '
        Me.訂單流水號_tb.Location = New System.Drawing.Point(12, 12)
        Me.訂單流水號_tb.Name = "訂單流水號_tb"
        Me.訂單流水號_tb.Size = New System.Drawing.Size(150, 23)
        Me.訂單流水號_tb.TabIndex = 0
        '
        '資料流水號_tb
        '
        Me.資料流水號_tb.Location = New System.Drawing.Point(12, 43)
        Me.資料流水號_tb.Name = "資料流水號_tb"
        Me.資料流水號_tb.Size = New System.Drawing.Size(150, 23)
        Me.資料流水號_tb.TabIndex = 1
        '
        '整張訂單CXL_ch
        '
        Me.整張訂單CXL_ch.Location = New System.Drawing.Point(12, 74)
        Me.整張訂單CXL_ch.Name = "整張訂單CXL_ch"
        Me.整張訂單CXL_ch.Size = New System.Drawing.Size(150, 23)
        Me.整張訂單CXL_ch.TabIndex = 2
        '
        '出貨數量_tb
        '
        Me.出貨數量_tb.Location = New System.Drawing.Point(12, 105)
        Me.出貨數量_tb.Name = "出貨數量_tb"
        Me.出貨數量_tb.Size = New System.Drawing.Size(150, 23)
        Me.出貨數量_tb.TabIndex = 3
        '
        '時間_dtp
        '
        Me.時間_dtp.Location = New System.Drawing.Point(12, 136)
        Me.時間_dtp.Name = "時間_dtp"
        Me.時間_dtp.Size = New System.Drawing.Size(150, 23)
        Me.時間_dtp.TabIndex = 4
        '
        '量產訂單控制表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.訂單流水號_tb)
        Me.Controls.Add(Me.資料流水號_tb)
        Me.Controls.Add(Me.整張訂單CXL_ch)
        Me.Controls.Add(Me.出貨數量_tb)
        Me.Controls.Add(Me.時間_dtp)
        Me.Name = "量產訂單控制表"
        Me.Text = "量產訂單控制表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 訂單流水號_tb As TextBox
    Friend WithEvents 資料流水號_tb As TextBox
    Friend WithEvents 整張訂單CXL_ch As CheckBox
    Friend WithEvents 出貨數量_tb As TextBox
    Friend WithEvents 時間_dtp As DateTimePicker
End Class
