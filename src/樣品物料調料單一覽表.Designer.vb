<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 樣品物料調料單一覽表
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
        Me.樣品物料調料單單號_lb = New System.Windows.Forms.Label()
        Me.樣品物料調料單單號_tb = New System.Windows.Forms.TextBox()
        Me.供應商編碼_lb = New System.Windows.Forms.Label()
        Me.供應商編碼_cb = New System.Windows.Forms.ComboBox()
        Me.公司名_lb = New System.Windows.Forms.Label()
        Me.公司名_tb = New System.Windows.Forms.TextBox()
        Me.公司電話_lb = New System.Windows.Forms.Label()
        Me.公司電話_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人_lb = New System.Windows.Forms.Label()
        Me.聯繫人_tb = New System.Windows.Forms.TextBox()
        Me.圖片編碼_lb = New System.Windows.Forms.Label()
        Me.圖片編碼_tb = New System.Windows.Forms.TextBox()
        Me.驗證碼_lb = New System.Windows.Forms.Label()
        Me.驗證碼_tb = New System.Windows.Forms.TextBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.清單_dgv = New System.Windows.Forms.DataGridView()
        Me.明細_dgv = New System.Windows.Forms.DataGridView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '樣品物料調料單單號_lb
        '
        Me.樣品物料調料單單號_lb.AutoSize = True
        Me.樣品物料調料單單號_lb.Location = New System.Drawing.Point(10, 13)
        Me.樣品物料調料單單號_lb.Name = "樣品物料調料單單號_lb"
        Me.樣品物料調料單單號_lb.TabIndex = 0
        Me.樣品物料調料單單號_lb.Text = "調料單號"
        '
        '樣品物料調料單單號_tb
        '
        Me.樣品物料調料單單號_tb.Location = New System.Drawing.Point(85, 10)
        Me.樣品物料調料單單號_tb.Name = "樣品物料調料單單號_tb"
        Me.樣品物料調料單單號_tb.Size = New System.Drawing.Size(160, 24)
        Me.樣品物料調料單單號_tb.TabIndex = 1
        '
        '供應商編碼_lb
        '
        Me.供應商編碼_lb.AutoSize = True
        Me.供應商編碼_lb.Location = New System.Drawing.Point(255, 13)
        Me.供應商編碼_lb.Name = "供應商編碼_lb"
        Me.供應商編碼_lb.TabIndex = 2
        Me.供應商編碼_lb.Text = "供應商編碼"
        '
        '供應商編碼_cb
        '
        Me.供應商編碼_cb.Location = New System.Drawing.Point(340, 10)
        Me.供應商編碼_cb.Name = "供應商編碼_cb"
        Me.供應商編碼_cb.Size = New System.Drawing.Size(120, 24)
        Me.供應商編碼_cb.TabIndex = 3
        '
        '公司名_lb
        '
        Me.公司名_lb.AutoSize = True
        Me.公司名_lb.Location = New System.Drawing.Point(470, 13)
        Me.公司名_lb.Name = "公司名_lb"
        Me.公司名_lb.TabIndex = 4
        Me.公司名_lb.Text = "公司名"
        '
        '公司名_tb
        '
        Me.公司名_tb.Location = New System.Drawing.Point(530, 10)
        Me.公司名_tb.Name = "公司名_tb"
        Me.公司名_tb.Size = New System.Drawing.Size(200, 24)
        Me.公司名_tb.TabIndex = 5
        '
        '公司電話_lb
        '
        Me.公司電話_lb.AutoSize = True
        Me.公司電話_lb.Location = New System.Drawing.Point(740, 13)
        Me.公司電話_lb.Name = "公司電話_lb"
        Me.公司電話_lb.TabIndex = 6
        Me.公司電話_lb.Text = "電話"
        '
        '公司電話_tb
        '
        Me.公司電話_tb.Location = New System.Drawing.Point(785, 10)
        Me.公司電話_tb.Name = "公司電話_tb"
        Me.公司電話_tb.Size = New System.Drawing.Size(140, 24)
        Me.公司電話_tb.TabIndex = 7
        '
        '聯繫人_lb
        '
        Me.聯繫人_lb.AutoSize = True
        Me.聯繫人_lb.Location = New System.Drawing.Point(935, 13)
        Me.聯繫人_lb.Name = "聯繫人_lb"
        Me.聯繫人_lb.TabIndex = 8
        Me.聯繫人_lb.Text = "聯繫人"
        '
        '聯繫人_tb
        '
        Me.聯繫人_tb.Location = New System.Drawing.Point(995, 10)
        Me.聯繫人_tb.Name = "聯繫人_tb"
        Me.聯繫人_tb.Size = New System.Drawing.Size(120, 24)
        Me.聯繫人_tb.TabIndex = 9
        '
        '圖片編碼_lb
        '
        Me.圖片編碼_lb.AutoSize = True
        Me.圖片編碼_lb.Location = New System.Drawing.Point(10, 45)
        Me.圖片編碼_lb.Name = "圖片編碼_lb"
        Me.圖片編碼_lb.TabIndex = 10
        Me.圖片編碼_lb.Text = "簽名圖檔"
        '
        '圖片編碼_tb
        '
        Me.圖片編碼_tb.Location = New System.Drawing.Point(85, 42)
        Me.圖片編碼_tb.Name = "圖片編碼_tb"
        Me.圖片編碼_tb.Size = New System.Drawing.Size(160, 24)
        Me.圖片編碼_tb.TabIndex = 11
        '
        '驗證碼_lb
        '
        Me.驗證碼_lb.AutoSize = True
        Me.驗證碼_lb.Location = New System.Drawing.Point(255, 45)
        Me.驗證碼_lb.Name = "驗證碼_lb"
        Me.驗證碼_lb.TabIndex = 12
        Me.驗證碼_lb.Text = "驗證碼"
        '
        '驗證碼_tb
        '
        Me.驗證碼_tb.Location = New System.Drawing.Point(340, 42)
        Me.驗證碼_tb.Name = "驗證碼_tb"
        Me.驗證碼_tb.Size = New System.Drawing.Size(300, 24)
        Me.驗證碼_tb.TabIndex = 13
        '
        '搜尋_bt
        '
        Me.搜尋_bt.Location = New System.Drawing.Point(660, 38)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(110, 32)
        Me.搜尋_bt.TabIndex = 14
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '
        '清單_dgv
        '
        Me.清單_dgv.AllowUserToAddRows = False
        Me.清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.清單_dgv.ReadOnly = True
        Me.清單_dgv.Location = New System.Drawing.Point(10, 80)
        Me.清單_dgv.Name = "清單_dgv"
        Me.清單_dgv.Size = New System.Drawing.Size(520, 590)
        Me.清單_dgv.TabIndex = 15
        '
        '明細_dgv
        '
        Me.明細_dgv.AllowUserToAddRows = False
        Me.明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細_dgv.ReadOnly = True
        Me.明細_dgv.Location = New System.Drawing.Point(540, 80)
        Me.明細_dgv.Name = "明細_dgv"
        Me.明細_dgv.Size = New System.Drawing.Size(810, 380)
        Me.明細_dgv.TabIndex = 16
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(540, 470)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 200)
        Me.PictureBox1.TabIndex = 17
        '
        '樣品物料調料單一覽表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.樣品物料調料單單號_lb)
        Me.Controls.Add(Me.樣品物料調料單單號_tb)
        Me.Controls.Add(Me.供應商編碼_lb)
        Me.Controls.Add(Me.供應商編碼_cb)
        Me.Controls.Add(Me.公司名_lb)
        Me.Controls.Add(Me.公司名_tb)
        Me.Controls.Add(Me.公司電話_lb)
        Me.Controls.Add(Me.公司電話_tb)
        Me.Controls.Add(Me.聯繫人_lb)
        Me.Controls.Add(Me.聯繫人_tb)
        Me.Controls.Add(Me.圖片編碼_lb)
        Me.Controls.Add(Me.圖片編碼_tb)
        Me.Controls.Add(Me.驗證碼_lb)
        Me.Controls.Add(Me.驗證碼_tb)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.清單_dgv)
        Me.Controls.Add(Me.明細_dgv)
        Me.Controls.Add(Me.PictureBox1)
        Me.Name = "樣品物料調料單一覽表"
        Me.Text = "樣品物料調料單一覽表"
        CType(Me.清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 樣品物料調料單單號_lb As System.Windows.Forms.Label
    Friend WithEvents 樣品物料調料單單號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 供應商編碼_lb As System.Windows.Forms.Label
    Friend WithEvents 供應商編碼_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 公司名_lb As System.Windows.Forms.Label
    Friend WithEvents 公司名_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司電話_lb As System.Windows.Forms.Label
    Friend WithEvents 公司電話_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人_tb As System.Windows.Forms.TextBox
    Friend WithEvents 圖片編碼_lb As System.Windows.Forms.Label
    Friend WithEvents 圖片編碼_tb As System.Windows.Forms.TextBox
    Friend WithEvents 驗證碼_lb As System.Windows.Forms.Label
    Friend WithEvents 驗證碼_tb As System.Windows.Forms.TextBox
    Friend WithEvents 搜尋_bt As System.Windows.Forms.Button
    Friend WithEvents 清單_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 明細_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
