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
        Me.客戶訂單號_lb = New System.Windows.Forms.Label()
        Me.客戶訂單號_tb = New System.Windows.Forms.TextBox()
        Me.型體名稱_lb = New System.Windows.Forms.Label()
        Me.型體名稱_tb = New System.Windows.Forms.TextBox()
        Me.報告編號_lb = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.檔案名稱_lb = New System.Windows.Forms.Label()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.確認儲存_bt = New System.Windows.Forms.Button()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.主表單_dgv = New System.Windows.Forms.DataGridView()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '客戶訂單號_lb
        '
        Me.客戶訂單號_lb.AutoSize = True
        Me.客戶訂單號_lb.Location = New System.Drawing.Point(10, 13)
        Me.客戶訂單號_lb.Name = "客戶訂單號_lb"
        Me.客戶訂單號_lb.TabIndex = 0
        Me.客戶訂單號_lb.Text = "客戶訂單號"
        '
        '客戶訂單號_tb
        '
        Me.客戶訂單號_tb.Location = New System.Drawing.Point(95, 10)
        Me.客戶訂單號_tb.Name = "客戶訂單號_tb"
        Me.客戶訂單號_tb.Size = New System.Drawing.Size(150, 24)
        Me.客戶訂單號_tb.TabIndex = 1
        '
        '型體名稱_lb
        '
        Me.型體名稱_lb.AutoSize = True
        Me.型體名稱_lb.Location = New System.Drawing.Point(260, 13)
        Me.型體名稱_lb.Name = "型體名稱_lb"
        Me.型體名稱_lb.TabIndex = 2
        Me.型體名稱_lb.Text = "型體名稱"
        '
        '型體名稱_tb
        '
        Me.型體名稱_tb.Location = New System.Drawing.Point(335, 10)
        Me.型體名稱_tb.Name = "型體名稱_tb"
        Me.型體名稱_tb.Size = New System.Drawing.Size(180, 24)
        Me.型體名稱_tb.TabIndex = 3
        '
        '報告編號_lb
        '
        Me.報告編號_lb.AutoSize = True
        Me.報告編號_lb.Location = New System.Drawing.Point(530, 13)
        Me.報告編號_lb.Name = "報告編號_lb"
        Me.報告編號_lb.TabIndex = 4
        Me.報告編號_lb.Text = "報告編號"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(605, 10)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(120, 24)
        Me.TextBox3.TabIndex = 5
        '
        '檔案名稱_lb
        '
        Me.檔案名稱_lb.AutoSize = True
        Me.檔案名稱_lb.Location = New System.Drawing.Point(10, 48)
        Me.檔案名稱_lb.Name = "檔案名稱_lb"
        Me.檔案名稱_lb.TabIndex = 6
        Me.檔案名稱_lb.Text = "檔案名稱（拖曳 FTP 檔案到此）"
        '
        '檔案名稱_tb
        '
        Me.檔案名稱_tb.AllowDrop = True
        Me.檔案名稱_tb.Location = New System.Drawing.Point(220, 45)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Size = New System.Drawing.Size(300, 24)
        Me.檔案名稱_tb.TabIndex = 7
        '
        '確認儲存_bt
        '
        Me.確認儲存_bt.Location = New System.Drawing.Point(530, 40)
        Me.確認儲存_bt.Name = "確認儲存_bt"
        Me.確認儲存_bt.Size = New System.Drawing.Size(110, 34)
        Me.確認儲存_bt.TabIndex = 8
        Me.確認儲存_bt.Text = "確認儲存"
        Me.確認儲存_bt.UseVisualStyleBackColor = True
        '
        '查詢_bt
        '
        Me.查詢_bt.Location = New System.Drawing.Point(650, 40)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Size = New System.Drawing.Size(110, 34)
        Me.查詢_bt.TabIndex = 9
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.UseVisualStyleBackColor = True
        '
        '主表單_dgv
        '
        Me.主表單_dgv.AllowUserToAddRows = False
        Me.主表單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.主表單_dgv.ReadOnly = True
        Me.主表單_dgv.Location = New System.Drawing.Point(10, 90)
        Me.主表單_dgv.Name = "主表單_dgv"
        Me.主表單_dgv.Size = New System.Drawing.Size(900, 580)
        Me.主表單_dgv.TabIndex = 10
        '
        'WebBrowser1
        '
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Location = New System.Drawing.Point(920, 90)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(430, 580)
        Me.WebBrowser1.TabIndex = 11
        '
        '驗貨報告圖片導入資料庫
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.客戶訂單號_lb)
        Me.Controls.Add(Me.客戶訂單號_tb)
        Me.Controls.Add(Me.型體名稱_lb)
        Me.Controls.Add(Me.型體名稱_tb)
        Me.Controls.Add(Me.報告編號_lb)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.檔案名稱_lb)
        Me.Controls.Add(Me.檔案名稱_tb)
        Me.Controls.Add(Me.確認儲存_bt)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.主表單_dgv)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Name = "驗貨報告圖片導入資料庫"
        Me.Text = "驗貨報告圖片導入資料庫"
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 客戶訂單號_lb As System.Windows.Forms.Label
    Friend WithEvents 客戶訂單號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 型體名稱_lb As System.Windows.Forms.Label
    Friend WithEvents 型體名稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 報告編號_lb As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents 檔案名稱_lb As System.Windows.Forms.Label
    Friend WithEvents 檔案名稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 確認儲存_bt As System.Windows.Forms.Button
    Friend WithEvents 查詢_bt As System.Windows.Forms.Button
    Friend WithEvents 主表單_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
