<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 驗貨報告圖片導入資料庫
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
        Me.客戶訂單號_tb = New System.Windows.Forms.TextBox()
        Me.型體名稱_tb = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        '客戶訂單號_tb
        '
        Me.客戶訂單號_tb.Location = New System.Drawing.Point(12, 12)
        Me.客戶訂單號_tb.Name = "客戶訂單號_tb"
        Me.客戶訂單號_tb.Size = New System.Drawing.Size(150, 23)
        Me.客戶訂單號_tb.TabIndex = 0
        '
        '型體名稱_tb
        '
        Me.型體名稱_tb.Location = New System.Drawing.Point(12, 43)
        Me.型體名稱_tb.Name = "型體名稱_tb"
        Me.型體名稱_tb.Size = New System.Drawing.Size(150, 23)
        Me.型體名稱_tb.TabIndex = 1
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(12, 74)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(150, 23)
        Me.TextBox3.TabIndex = 2
        '
        '檔案名稱_tb
        '
        Me.檔案名稱_tb.Location = New System.Drawing.Point(12, 105)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Size = New System.Drawing.Size(150, 23)
        Me.檔案名稱_tb.TabIndex = 3
        '
        '驗貨報告圖片導入資料庫
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.客戶訂單號_tb)
        Me.Controls.Add(Me.型體名稱_tb)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.檔案名稱_tb)
        Me.Name = "驗貨報告圖片導入資料庫"
        Me.Text = "驗貨報告圖片導入資料庫"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 客戶訂單號_tb As TextBox
    Friend WithEvents 型體名稱_tb As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents 檔案名稱_tb As TextBox
End Class
