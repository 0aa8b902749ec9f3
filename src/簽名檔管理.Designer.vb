<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 簽名檔管理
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
        Me.圖檔編號_tb = New System.Windows.Forms.TextBox()
        Me.簽名檔持有人_cb = New System.Windows.Forms.ComboBox()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        '圖檔編號_tb
        '
        Me.圖檔編號_tb.Location = New System.Drawing.Point(12, 12)
        Me.圖檔編號_tb.Name = "圖檔編號_tb"
        Me.圖檔編號_tb.Size = New System.Drawing.Size(150, 23)
        Me.圖檔編號_tb.TabIndex = 0
        '
        '簽名檔持有人_cb
        '
        Me.簽名檔持有人_cb.Location = New System.Drawing.Point(12, 43)
        Me.簽名檔持有人_cb.Name = "簽名檔持有人_cb"
        Me.簽名檔持有人_cb.Size = New System.Drawing.Size(150, 23)
        Me.簽名檔持有人_cb.TabIndex = 1
        '
        '檔案名稱_tb
        '
        Me.檔案名稱_tb.Location = New System.Drawing.Point(12, 74)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Size = New System.Drawing.Size(150, 23)
        Me.檔案名稱_tb.TabIndex = 2
        '
        '簽名檔管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.圖檔編號_tb)
        Me.Controls.Add(Me.簽名檔持有人_cb)
        Me.Controls.Add(Me.檔案名稱_tb)
        Me.Name = "簽名檔管理"
        Me.Text = "簽名檔管理"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 圖檔編號_tb As TextBox
    Friend WithEvents 簽名檔持有人_cb As ComboBox
    Friend WithEvents 檔案名稱_tb As TextBox
End Class
