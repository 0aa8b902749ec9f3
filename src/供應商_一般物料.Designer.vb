<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 供應商_一般物料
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
        Me.供應商編號_tb = New System.Windows.Forms.TextBox()
        Me.供應商簡稱_tb = New System.Windows.Forms.TextBox()
        Me.公司名_tb = New System.Windows.Forms.TextBox()
        Me.公司地址_tb = New System.Windows.Forms.TextBox()
        Me.公司電話1_tb = New System.Windows.Forms.TextBox()
        Me.公司電話2_tb = New System.Windows.Forms.TextBox()
        Me.公司電話3_tb = New System.Windows.Forms.TextBox()
        Me.公司傳真1_tb = New System.Windows.Forms.TextBox()
        Me.公司傳真2_tb = New System.Windows.Forms.TextBox()
        Me.公司傳真3_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1職稱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1電話_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1信箱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2職稱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2電話_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2信箱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3職稱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3電話_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3信箱_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        '供應商編號_tb
        '
        Me.供應商編號_tb.Location = New System.Drawing.Point(12, 12)
        Me.供應商編號_tb.Name = "供應商編號_tb"
        Me.供應商編號_tb.Size = New System.Drawing.Size(150, 23)
        Me.供應商編號_tb.TabIndex = 0
        '
        '供應商簡稱_tb
        '
        Me.供應商簡稱_tb.Location = New System.Drawing.Point(12, 43)
        Me.供應商簡稱_tb.Name = "供應商簡稱_tb"
        Me.供應商簡稱_tb.Size = New System.Drawing.Size(150, 23)
        Me.供應商簡稱_tb.TabIndex = 1
        '
        '公司名_tb
        '
        Me.公司名_tb.Location = New System.Drawing.Point(12, 74)
        Me.公司名_tb.Name = "公司名_tb"
        Me.公司名_tb.Size = New System.Drawing.Size(150, 23)
        Me.公司名_tb.TabIndex = 2
        '
        '公司地址_tb
        '
        Me.公司地址_tb.Location = New System.Drawing.Point(12, 105)
        Me.公司地址_tb.Name = "公司地址_tb"
        Me.公司地址_tb.Size = New System.Drawing.Size(150, 23)
        Me.公司地址_tb.TabIndex = 3
        '
        '公司電話1_tb
        '
        Me.公司電話1_tb.Location = New System.Drawing.Point(12, 136)
        Me.公司電話1_tb.Name = "公司電話1_tb"
        Me.公司電話1_tb.Size = New System.Drawing.Size(150, 23)
        Me.公司電話1_tb.TabIndex = 4
        '
        '公司電話2_tb
        '
        Me.公司電話2_tb.Location = New System.Drawing.Point(12, 167)
        Me.公司電話2_tb.Name = "公司電話2_tb"
        Me.公司電話2_tb.Size = New System.Drawing.Size(150, 23)
        Me.公司電話2_tb.TabIndex = 5
        '
        '公司電話3_tb
        '
        Me.公司電話3_tb.Location = New System.Drawing.Point(12, 198)
        Me.公司電話3_tb.Name = "公司電話3_tb"
        Me.公司電話3_tb.Size = New System.Drawing.Size(150, 23)
        Me.公司電話3_tb.TabIndex = 6
        '
        '公司傳真1_tb
        '
        Me.公司傳真1_tb.Location = New System.Drawing.Point(12, 229)
        Me.公司傳真1_tb.Name = "公司傳真1_tb"
        Me.公司傳真1_tb.Size = New System.Drawing.Size(150, 23)
        Me.公司傳真1_tb.TabIndex = 7
        '
        '公司傳真2_tb
        '
        Me.公司傳真2_tb.Location = New System.Drawing.Point(12, 260)
        Me.公司傳真2_tb.Name = "公司傳真2_tb"
        Me.公司傳真2_tb.Size = New System.Drawing.Size(150, 23)
        Me.公司傳真2_tb.TabIndex = 8
        '
        '公司傳真3_tb
        '
        Me.公司傳真3_tb.Location = New System.Drawing.Point(12, 291)
        Me.公司傳真3_tb.Name = "公司傳真3_tb"
        Me.公司傳真3_tb.Size = New System.Drawing.Size(150, 23)
        Me.公司傳真3_tb.TabIndex = 9
        '
        '聯繫人1_tb
        '
        Me.聯繫人1_tb.Location = New System.Drawing.Point(12, 322)
        Me.聯繫人1_tb.Name = "聯繫人1_tb"
        Me.聯繫人1_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人1_tb.TabIndex = 10
        '
        '聯繫人1職稱_tb
        '
        Me.聯繫人1職稱_tb.Location = New System.Drawing.Point(12, 353)
        Me.聯繫人1職稱_tb.Name = "聯繫人1職稱_tb"
        Me.聯繫人1職稱_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人1職稱_tb.TabIndex = 11
        '
        '聯繫人1電話_tb
        '
        Me.聯繫人1電話_tb.Location = New System.Drawing.Point(12, 384)
        Me.聯繫人1電話_tb.Name = "聯繫人1電話_tb"
        Me.聯繫人1電話_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人1電話_tb.TabIndex = 12
        '
        '聯繫人1信箱_tb
        '
        Me.聯繫人1信箱_tb.Location = New System.Drawing.Point(12, 415)
        Me.聯繫人1信箱_tb.Name = "聯繫人1信箱_tb"
        Me.聯繫人1信箱_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人1信箱_tb.TabIndex = 13
        '
        '聯繫人2_tb
        '
        Me.聯繫人2_tb.Location = New System.Drawing.Point(12, 446)
        Me.聯繫人2_tb.Name = "聯繫人2_tb"
        Me.聯繫人2_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人2_tb.TabIndex = 14
        '
        '聯繫人2職稱_tb
        '
        Me.聯繫人2職稱_tb.Location = New System.Drawing.Point(12, 477)
        Me.聯繫人2職稱_tb.Name = "聯繫人2職稱_tb"
        Me.聯繫人2職稱_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人2職稱_tb.TabIndex = 15
        '
        '聯繫人2電話_tb
        '
        Me.聯繫人2電話_tb.Location = New System.Drawing.Point(12, 508)
        Me.聯繫人2電話_tb.Name = "聯繫人2電話_tb"
        Me.聯繫人2電話_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人2電話_tb.TabIndex = 16
        '
        '聯繫人2信箱_tb
        '
        Me.聯繫人2信箱_tb.Location = New System.Drawing.Point(12, 539)
        Me.聯繫人2信箱_tb.Name = "聯繫人2信箱_tb"
        Me.聯繫人2信箱_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人2信箱_tb.TabIndex = 17
        '
        '聯繫人3_tb
        '
        Me.聯繫人3_tb.Location = New System.Drawing.Point(12, 570)
        Me.聯繫人3_tb.Name = "聯繫人3_tb"
        Me.聯繫人3_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人3_tb.TabIndex = 18
        '
        '聯繫人3職稱_tb
        '
        Me.聯繫人3職稱_tb.Location = New System.Drawing.Point(392, 12)
        Me.聯繫人3職稱_tb.Name = "聯繫人3職稱_tb"
        Me.聯繫人3職稱_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人3職稱_tb.TabIndex = 19
        '
        '聯繫人3電話_tb
        '
        Me.聯繫人3電話_tb.Location = New System.Drawing.Point(392, 43)
        Me.聯繫人3電話_tb.Name = "聯繫人3電話_tb"
        Me.聯繫人3電話_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人3電話_tb.TabIndex = 20
        '
        '聯繫人3信箱_tb
        '
        Me.聯繫人3信箱_tb.Location = New System.Drawing.Point(392, 74)
        Me.聯繫人3信箱_tb.Name = "聯繫人3信箱_tb"
        Me.聯繫人3信箱_tb.Size = New System.Drawing.Size(150, 23)
        Me.聯繫人3信箱_tb.TabIndex = 21
        '
        '供應商_一般物料
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.供應商編號_tb)
        Me.Controls.Add(Me.供應商簡稱_tb)
        Me.Controls.Add(Me.公司名_tb)
        Me.Controls.Add(Me.公司地址_tb)
        Me.Controls.Add(Me.公司電話1_tb)
        Me.Controls.Add(Me.公司電話2_tb)
        Me.Controls.Add(Me.公司電話3_tb)
        Me.Controls.Add(Me.公司傳真1_tb)
        Me.Controls.Add(Me.公司傳真2_tb)
        Me.Controls.Add(Me.公司傳真3_tb)
        Me.Controls.Add(Me.聯繫人1_tb)
        Me.Controls.Add(Me.聯繫人1職稱_tb)
        Me.Controls.Add(Me.聯繫人1電話_tb)
        Me.Controls.Add(Me.聯繫人1信箱_tb)
        Me.Controls.Add(Me.聯繫人2_tb)
        Me.Controls.Add(Me.聯繫人2職稱_tb)
        Me.Controls.Add(Me.聯繫人2電話_tb)
        Me.Controls.Add(Me.聯繫人2信箱_tb)
        Me.Controls.Add(Me.聯繫人3_tb)
        Me.Controls.Add(Me.聯繫人3職稱_tb)
        Me.Controls.Add(Me.聯繫人3電話_tb)
        Me.Controls.Add(Me.聯繫人3信箱_tb)
        Me.Name = "供應商_一般物料"
        Me.Text = "供應商_一般物料"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 供應商編號_tb As TextBox
    Friend WithEvents 供應商簡稱_tb As TextBox
    Friend WithEvents 公司名_tb As TextBox
    Friend WithEvents 公司地址_tb As TextBox
    Friend WithEvents 公司電話1_tb As TextBox
    Friend WithEvents 公司電話2_tb As TextBox
    Friend WithEvents 公司電話3_tb As TextBox
    Friend WithEvents 公司傳真1_tb As TextBox
    Friend WithEvents 公司傳真2_tb As TextBox
    Friend WithEvents 公司傳真3_tb As TextBox
    Friend WithEvents 聯繫人1_tb As TextBox
    Friend WithEvents 聯繫人1職稱_tb As TextBox
    Friend WithEvents 聯繫人1電話_tb As TextBox
    Friend WithEvents 聯繫人1信箱_tb As TextBox
    Friend WithEvents 聯繫人2_tb As TextBox
    Friend WithEvents 聯繫人2職稱_tb As TextBox
    Friend WithEvents 聯繫人2電話_tb As TextBox
    Friend WithEvents 聯繫人2信箱_tb As TextBox
    Friend WithEvents 聯繫人3_tb As TextBox
    Friend WithEvents 聯繫人3職稱_tb As TextBox
    Friend WithEvents 聯繫人3電話_tb As TextBox
    Friend WithEvents 聯繫人3信箱_tb As TextBox
End Class
