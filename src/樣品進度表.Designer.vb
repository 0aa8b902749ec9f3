<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 樣品進度表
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

    '注意: 以下為 Windows Form 設計工具所需的程序
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SEASON_lb = New System.Windows.Forms.Label()
        Me.SEASON_cb = New System.Windows.Forms.ComboBox()
        Me.CUST_lb = New System.Windows.Forms.Label()
        Me.CUST_cb = New System.Windows.Forms.ComboBox()
        Me.重新讀取_bt = New System.Windows.Forms.Button()
        Me.查看歷史進度表資料_bt = New System.Windows.Forms.Button()
        Me.全部選擇_bt = New System.Windows.Forms.Button()
        Me.全部取消_bt = New System.Windows.Forms.Button()
        Me.全部列印自動框線_cb = New System.Windows.Forms.CheckBox()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.關閉_bt = New System.Windows.Forms.Button()
        Me.文字提醒_lb = New System.Windows.Forms.Label()
        Me.季節客戶_dgv = New System.Windows.Forms.DataGridView()
        Me.版本_dgv = New System.Windows.Forms.DataGridView()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.進度表_dgv = New System.Windows.Forms.DataGridView()
        Me.部件A_dgv = New System.Windows.Forms.DataGridView()
        Me.部件B_dgv = New System.Windows.Forms.DataGridView()
        Me.部件C_dgv = New System.Windows.Forms.DataGridView()
        Me.部件D_dgv = New System.Windows.Forms.DataGridView()
        Me.部件E_dgv = New System.Windows.Forms.DataGridView()
        Me.部件F_dgv = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.進度表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.版本_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.季節客戶_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.部件A_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.部件B_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.部件C_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.部件D_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.部件E_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.部件F_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.SEASON_lb)
        Me.Panel1.Controls.Add(Me.SEASON_cb)
        Me.Panel1.Controls.Add(Me.CUST_lb)
        Me.Panel1.Controls.Add(Me.CUST_cb)
        Me.Panel1.Controls.Add(Me.重新讀取_bt)
        Me.Panel1.Controls.Add(Me.查看歷史進度表資料_bt)
        Me.Panel1.Controls.Add(Me.全部選擇_bt)
        Me.Panel1.Controls.Add(Me.全部取消_bt)
        Me.Panel1.Controls.Add(Me.全部列印自動框線_cb)
        Me.Panel1.Controls.Add(Me.列印_bt)
        Me.Panel1.Controls.Add(Me.關閉_bt)
        Me.Panel1.Controls.Add(Me.文字提醒_lb)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1580, 40)
        Me.Panel1.TabIndex = 0
        '
        'SEASON_lb
        '
        Me.SEASON_lb.AutoSize = True
        Me.SEASON_lb.ForeColor = System.Drawing.Color.Red
        Me.SEASON_lb.Location = New System.Drawing.Point(12, 12)
        Me.SEASON_lb.Name = "SEASON_lb"
        Me.SEASON_lb.TabIndex = 1
        Me.SEASON_lb.Text = "SEASON"
        '
        'SEASON_cb
        '
        Me.SEASON_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SEASON_cb.FormattingEnabled = True
        Me.SEASON_cb.Location = New System.Drawing.Point(75, 8)
        Me.SEASON_cb.Name = "SEASON_cb"
        Me.SEASON_cb.Size = New System.Drawing.Size(130, 24)
        Me.SEASON_cb.TabIndex = 2
        '
        'CUST_lb
        '
        Me.CUST_lb.AutoSize = True
        Me.CUST_lb.ForeColor = System.Drawing.Color.Red
        Me.CUST_lb.Location = New System.Drawing.Point(215, 12)
        Me.CUST_lb.Name = "CUST_lb"
        Me.CUST_lb.TabIndex = 3
        Me.CUST_lb.Text = "CUST"
        '
        'CUST_cb
        '
        Me.CUST_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CUST_cb.FormattingEnabled = True
        Me.CUST_cb.Location = New System.Drawing.Point(256, 8)
        Me.CUST_cb.Name = "CUST_cb"
        Me.CUST_cb.Size = New System.Drawing.Size(200, 24)
        Me.CUST_cb.TabIndex = 4
        '
        '重新讀取_bt
        '
        Me.重新讀取_bt.Location = New System.Drawing.Point(470, 6)
        Me.重新讀取_bt.Name = "重新讀取_bt"
        Me.重新讀取_bt.Size = New System.Drawing.Size(100, 28)
        Me.重新讀取_bt.TabIndex = 5
        Me.重新讀取_bt.Text = "重新讀取"
        Me.重新讀取_bt.UseVisualStyleBackColor = True
        '
        '查看歷史進度表資料_bt
        '
        Me.查看歷史進度表資料_bt.Location = New System.Drawing.Point(576, 6)
        Me.查看歷史進度表資料_bt.Name = "查看歷史進度表資料_bt"
        Me.查看歷史進度表資料_bt.Size = New System.Drawing.Size(150, 28)
        Me.查看歷史進度表資料_bt.TabIndex = 6
        Me.查看歷史進度表資料_bt.Text = "查看歷史進度表資料"
        Me.查看歷史進度表資料_bt.UseVisualStyleBackColor = True
        '
        '全部選擇_bt
        '
        Me.全部選擇_bt.Location = New System.Drawing.Point(732, 6)
        Me.全部選擇_bt.Name = "全部選擇_bt"
        Me.全部選擇_bt.Size = New System.Drawing.Size(90, 28)
        Me.全部選擇_bt.TabIndex = 7
        Me.全部選擇_bt.Text = "全部選擇"
        Me.全部選擇_bt.UseVisualStyleBackColor = True
        '
        '全部取消_bt
        '
        Me.全部取消_bt.Location = New System.Drawing.Point(828, 6)
        Me.全部取消_bt.Name = "全部取消_bt"
        Me.全部取消_bt.Size = New System.Drawing.Size(90, 28)
        Me.全部取消_bt.TabIndex = 8
        Me.全部取消_bt.Text = "全部取消"
        Me.全部取消_bt.UseVisualStyleBackColor = True
        '
        '全部列印自動框線_cb
        '
        Me.全部列印自動框線_cb.AutoSize = True
        Me.全部列印自動框線_cb.Location = New System.Drawing.Point(926, 11)
        Me.全部列印自動框線_cb.Name = "全部列印自動框線_cb"
        Me.全部列印自動框線_cb.TabIndex = 9
        Me.全部列印自動框線_cb.Text = "全部列印自動框線"
        Me.全部列印自動框線_cb.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(1070, 6)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(90, 28)
        Me.列印_bt.TabIndex = 10
        Me.列印_bt.Text = "列印"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '關閉_bt
        '
        Me.關閉_bt.Location = New System.Drawing.Point(1166, 6)
        Me.關閉_bt.Name = "關閉_bt"
        Me.關閉_bt.Size = New System.Drawing.Size(90, 28)
        Me.關閉_bt.TabIndex = 11
        Me.關閉_bt.Text = "關閉"
        Me.關閉_bt.UseVisualStyleBackColor = True
        '
        '文字提醒_lb
        '
        Me.文字提醒_lb.AutoSize = True
        Me.文字提醒_lb.ForeColor = System.Drawing.Color.Red
        Me.文字提醒_lb.Location = New System.Drawing.Point(1270, 12)
        Me.文字提醒_lb.Name = "文字提醒_lb"
        Me.文字提醒_lb.TabIndex = 12
        Me.文字提醒_lb.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.季節客戶_dgv)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 46)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 420)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "季節 / 客戶"
        '
        '季節客戶_dgv
        '
        Me.季節客戶_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.季節客戶_dgv.Location = New System.Drawing.Point(6, 20)
        Me.季節客戶_dgv.Name = "季節客戶_dgv"
        Me.季節客戶_dgv.RowHeadersWidth = 5
        Me.季節客戶_dgv.Size = New System.Drawing.Size(238, 392)
        Me.季節客戶_dgv.TabIndex = 0
        '
        '版本_dgv
        '
        Me.版本_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.版本_dgv.Location = New System.Drawing.Point(12, 472)
        Me.版本_dgv.Name = "版本_dgv"
        Me.版本_dgv.RowHeadersWidth = 5
        Me.版本_dgv.Size = New System.Drawing.Size(250, 200)
        Me.版本_dgv.TabIndex = 14
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(12, 680)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(120, 100)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        '進度表_dgv
        '
        Me.進度表_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.進度表_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.進度表_dgv.Location = New System.Drawing.Point(268, 46)
        Me.進度表_dgv.Name = "進度表_dgv"
        Me.進度表_dgv.RowHeadersWidth = 5
        Me.進度表_dgv.Size = New System.Drawing.Size(1300, 560)
        Me.進度表_dgv.TabIndex = 16
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.進度表_dgv.RowsDefaultCellStyle = DataGridViewCellStyle1
        '
        '部件A_dgv
        '
        Me.部件A_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.部件A_dgv.Location = New System.Drawing.Point(268, 612)
        Me.部件A_dgv.Name = "部件A_dgv"
        Me.部件A_dgv.RowHeadersWidth = 5
        Me.部件A_dgv.Size = New System.Drawing.Size(212, 250)
        Me.部件A_dgv.TabIndex = 20
        '
        '部件B_dgv
        '
        Me.部件B_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.部件B_dgv.Location = New System.Drawing.Point(486, 612)
        Me.部件B_dgv.Name = "部件B_dgv"
        Me.部件B_dgv.RowHeadersWidth = 5
        Me.部件B_dgv.Size = New System.Drawing.Size(212, 250)
        Me.部件B_dgv.TabIndex = 21
        '
        '部件C_dgv
        '
        Me.部件C_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.部件C_dgv.Location = New System.Drawing.Point(704, 612)
        Me.部件C_dgv.Name = "部件C_dgv"
        Me.部件C_dgv.RowHeadersWidth = 5
        Me.部件C_dgv.Size = New System.Drawing.Size(212, 250)
        Me.部件C_dgv.TabIndex = 22
        '
        '部件D_dgv
        '
        Me.部件D_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.部件D_dgv.Location = New System.Drawing.Point(922, 612)
        Me.部件D_dgv.Name = "部件D_dgv"
        Me.部件D_dgv.RowHeadersWidth = 5
        Me.部件D_dgv.Size = New System.Drawing.Size(212, 250)
        Me.部件D_dgv.TabIndex = 23
        '
        '部件E_dgv
        '
        Me.部件E_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.部件E_dgv.Location = New System.Drawing.Point(1140, 612)
        Me.部件E_dgv.Name = "部件E_dgv"
        Me.部件E_dgv.RowHeadersWidth = 5
        Me.部件E_dgv.Size = New System.Drawing.Size(212, 250)
        Me.部件E_dgv.TabIndex = 24
        '
        '部件F_dgv
        '
        Me.部件F_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.部件F_dgv.Location = New System.Drawing.Point(1358, 612)
        Me.部件F_dgv.Name = "部件F_dgv"
        Me.部件F_dgv.RowHeadersWidth = 5
        Me.部件F_dgv.Size = New System.Drawing.Size(212, 250)
        Me.部件F_dgv.TabIndex = 25
        '
        '樣品進度表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 870)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.版本_dgv)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.進度表_dgv)
        Me.Controls.Add(Me.部件A_dgv)
        Me.Controls.Add(Me.部件B_dgv)
        Me.Controls.Add(Me.部件C_dgv)
        Me.Controls.Add(Me.部件D_dgv)
        Me.Controls.Add(Me.部件E_dgv)
        Me.Controls.Add(Me.部件F_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "樣品進度表"
        Me.Text = "樣品進度表"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.進度表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.版本_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.季節客戶_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.部件A_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.部件B_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.部件C_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.部件D_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.部件E_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.部件F_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
