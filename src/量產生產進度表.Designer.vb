<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 量產生產進度表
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
        Me.季節_cb = New System.Windows.Forms.ComboBox()
        Me.客戶_cb = New System.Windows.Forms.ComboBox()
        Me.工廠_cb = New System.Windows.Forms.ComboBox()
        Me.型體號碼_cb = New System.Windows.Forms.ComboBox()
        Me.型體名稱_cb = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        '季節_cb
        '
        Me.季節_cb.Location = New System.Drawing.Point(12, 12)
        Me.季節_cb.Name = "季節_cb"
        Me.季節_cb.Size = New System.Drawing.Size(150, 23)
        Me.季節_cb.TabIndex = 0
        '
        '客戶_cb
        '
        Me.客戶_cb.Location = New System.Drawing.Point(12, 43)
        Me.客戶_cb.Name = "客戶_cb"
        Me.客戶_cb.Size = New System.Drawing.Size(150, 23)
        Me.客戶_cb.TabIndex = 1
        '
        '工廠_cb
        '
        Me.工廠_cb.Location = New System.Drawing.Point(12, 74)
        Me.工廠_cb.Name = "工廠_cb"
        Me.工廠_cb.Size = New System.Drawing.Size(150, 23)
        Me.工廠_cb.TabIndex = 2
        '
        '型體號碼_cb
        '
        Me.型體號碼_cb.Location = New System.Drawing.Point(12, 105)
        Me.型體號碼_cb.Name = "型體號碼_cb"
        Me.型體號碼_cb.Size = New System.Drawing.Size(150, 23)
        Me.型體號碼_cb.TabIndex = 3
        '
        '型體名稱_cb
        '
        Me.型體名稱_cb.Location = New System.Drawing.Point(12, 136)
        Me.型體名稱_cb.Name = "型體名稱_cb"
        Me.型體名稱_cb.Size = New System.Drawing.Size(150, 23)
        Me.型體名稱_cb.TabIndex = 4
        '
        '量產生產進度表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.季節_cb)
        Me.Controls.Add(Me.客戶_cb)
        Me.Controls.Add(Me.工廠_cb)
        Me.Controls.Add(Me.型體號碼_cb)
        Me.Controls.Add(Me.型體名稱_cb)
        Me.Name = "量產生產進度表"
        Me.Text = "量產生產進度表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 季節_cb As ComboBox
    Friend WithEvents 客戶_cb As ComboBox
    Friend WithEvents 工廠_cb As ComboBox
    Friend WithEvents 型體號碼_cb As ComboBox
    Friend WithEvents 型體名稱_cb As ComboBox
End Class
