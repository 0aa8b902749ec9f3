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
        Me.簽名檔_dgv = New System.Windows.Forms.DataGridView()
        Me.圖檔編號_lb = New System.Windows.Forms.Label()
        Me.圖檔編號_tb = New System.Windows.Forms.TextBox()
        Me.簽名檔持有人_lb = New System.Windows.Forms.Label()
        Me.簽名檔持有人_cb = New System.Windows.Forms.ComboBox()
        Me.檔案名稱_lb = New System.Windows.Forms.Label()
        Me.檔案名稱_tb = New System.Windows.Forms.TextBox()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.文字提示_lb = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.簽名檔_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '簽名檔_dgv
        '
        Me.簽名檔_dgv.ReadOnly = True
        Me.簽名檔_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.簽名檔_dgv.Location = New System.Drawing.Point(8, 8)
        Me.簽名檔_dgv.Name = "簽名檔_dgv"
        Me.簽名檔_dgv.Size = New System.Drawing.Size(300, 480)
        Me.簽名檔_dgv.TabIndex = 0
        '
        '圖檔編號_lb
        '
        Me.圖檔編號_lb.AutoSize = True
        Me.圖檔編號_lb.Location = New System.Drawing.Point(316, 13)
        Me.圖檔編號_lb.Name = "圖檔編號_lb"
        Me.圖檔編號_lb.TabIndex = 1
        Me.圖檔編號_lb.Text = "圖檔編號"
        '
        '圖檔編號_tb
        '
        Me.圖檔編號_tb.ReadOnly = True
        Me.圖檔編號_tb.Location = New System.Drawing.Point(382, 8)
        Me.圖檔編號_tb.Name = "圖檔編號_tb"
        Me.圖檔編號_tb.Size = New System.Drawing.Size(150, 23)
        Me.圖檔編號_tb.TabIndex = 2
        '
        '簽名檔持有人_lb
        '
        Me.簽名檔持有人_lb.AutoSize = True
        Me.簽名檔持有人_lb.Location = New System.Drawing.Point(316, 45)
        Me.簽名檔持有人_lb.Name = "簽名檔持有人_lb"
        Me.簽名檔持有人_lb.TabIndex = 3
        Me.簽名檔持有人_lb.Text = "簽名檔持有人"
        '
        '簽名檔持有人_cb
        '
        Me.簽名檔持有人_cb.Location = New System.Drawing.Point(402, 40)
        Me.簽名檔持有人_cb.Name = "簽名檔持有人_cb"
        Me.簽名檔持有人_cb.Size = New System.Drawing.Size(150, 23)
        Me.簽名檔持有人_cb.TabIndex = 4
        '
        '檔案名稱_lb
        '
        Me.檔案名稱_lb.AutoSize = True
        Me.檔案名稱_lb.Location = New System.Drawing.Point(316, 77)
        Me.檔案名稱_lb.Name = "檔案名稱_lb"
        Me.檔案名稱_lb.TabIndex = 5
        Me.檔案名稱_lb.Text = "檔案名稱"
        '
        '檔案名稱_tb
        '
        Me.檔案名稱_tb.AllowDrop = True
        Me.檔案名稱_tb.Location = New System.Drawing.Point(382, 72)
        Me.檔案名稱_tb.Name = "檔案名稱_tb"
        Me.檔案名稱_tb.Size = New System.Drawing.Size(250, 23)
        Me.檔案名稱_tb.TabIndex = 6
        '
        '新增_bt
        '
        Me.新增_bt.Location = New System.Drawing.Point(316, 104)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(100, 30)
        Me.新增_bt.TabIndex = 7
        Me.新增_bt.Text = "確認儲存"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(422, 104)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(100, 30)
        Me.刪除_bt.TabIndex = 8
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '文字提示_lb
        '
        Me.文字提示_lb.AutoSize = True
        Me.文字提示_lb.Location = New System.Drawing.Point(316, 140)
        Me.文字提示_lb.Name = "文字提示_lb"
        Me.文字提示_lb.TabIndex = 9
        Me.文字提示_lb.Text = "先把簽名圖檔上傳到 FTP 資料夾，再把檔案拖放到檔案名稱欄"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(316, 166)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(400, 200)
        Me.PictureBox1.TabIndex = 10
        '
        '簽名檔管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 500)
        Me.Controls.Add(Me.簽名檔_dgv)
        Me.Controls.Add(Me.圖檔編號_lb)
        Me.Controls.Add(Me.圖檔編號_tb)
        Me.Controls.Add(Me.簽名檔持有人_lb)
        Me.Controls.Add(Me.簽名檔持有人_cb)
        Me.Controls.Add(Me.檔案名稱_lb)
        Me.Controls.Add(Me.檔案名稱_tb)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.文字提示_lb)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "簽名檔管理"
        Me.Text = "簽名檔管理"
        CType(Me.簽名檔_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 簽名檔_dgv As System.Windows.Forms.DataGridView
    Friend WithEvents 圖檔編號_lb As System.Windows.Forms.Label
    Friend WithEvents 圖檔編號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 簽名檔持有人_lb As System.Windows.Forms.Label
    Friend WithEvents 簽名檔持有人_cb As System.Windows.Forms.ComboBox
    Friend WithEvents 檔案名稱_lb As System.Windows.Forms.Label
    Friend WithEvents 檔案名稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 新增_bt As System.Windows.Forms.Button
    Friend WithEvents 刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 文字提示_lb As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
