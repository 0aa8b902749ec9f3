Partial Class 訂單價格利潤明細表
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.訂單屬性_lb = New System.Windows.Forms.Label()
        Me.訂單屬性_cb = New System.Windows.Forms.ComboBox()
        Me.年份_lb = New System.Windows.Forms.Label()
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.Currency_lb = New System.Windows.Forms.Label()
        Me.Currency_cb = New System.Windows.Forms.ComboBox()
        Me.已建檔_ch = New System.Windows.Forms.CheckBox()
        Me.未建檔_ch = New System.Windows.Forms.CheckBox()
        Me.關鍵字查詢_bt = New System.Windows.Forms.Button()
        Me.返回_bt = New System.Windows.Forms.Button()
        Me.重新讀取_bt = New System.Windows.Forms.Button()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.資料尚未存檔_lb = New System.Windows.Forms.Label()
        Me.成本組成_bt = New System.Windows.Forms.Button()
        Me.利潤拆分_bt = New System.Windows.Forms.Button()
        Me.匯總分頁_bt = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.文字提示_lb = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.訂單流水號_lb = New System.Windows.Forms.Label()
        Me.訂單流水號_tb = New System.Windows.Forms.TextBox()
        Me.客戶訂單號_lb = New System.Windows.Forms.Label()
        Me.客戶訂單號_tb = New System.Windows.Forms.TextBox()
        Me.形體號碼_lb = New System.Windows.Forms.Label()
        Me.形體號碼_tb = New System.Windows.Forms.TextBox()
        Me.顏色_lb = New System.Windows.Forms.Label()
        Me.顏色_tb = New System.Windows.Forms.TextBox()
        Me.楦型_lb = New System.Windows.Forms.Label()
        Me.楦型_tb = New System.Windows.Forms.TextBox()
        Me.資料流水號_tb = New System.Windows.Forms.TextBox()
        Me.利潤表流水號_tb = New System.Windows.Forms.TextBox()
        Me.拆分一筆資料_bt = New System.Windows.Forms.Button()
        Me.刪除拆分資料_bt = New System.Windows.Forms.Button()
        Me.等於訂單數_bt = New System.Windows.Forms.Button()
        Me.等於零_bt = New System.Windows.Forms.Button()
        Me.匯率為1_bt = New System.Windows.Forms.Button()
        Me.未完成流水號清單_lb = New System.Windows.Forms.Label()
        Me.未完成流水號清單_dgv = New System.Windows.Forms.DataGridView()
        Me.文字提示1_lb = New System.Windows.Forms.Label()
        Me.清單1_dgv = New System.Windows.Forms.DataGridView()
        Me.清單2_dgv = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.總雙數_lb = New System.Windows.Forms.Label()
        Me.銷售金額_lb = New System.Windows.Forms.Label()
        Me.客戶付款_lb = New System.Windows.Forms.Label()
        Me.未收款項_lb = New System.Windows.Forms.Label()
        Me.預收款項_lb = New System.Windows.Forms.Label()
        Me.成本金額_lb = New System.Windows.Forms.Label()
        Me.利潤_lb = New System.Windows.Forms.Label()
        Me.實際收款_lb = New System.Windows.Forms.Label()
        Me.LANDEDBRANDED_lb = New System.Windows.Forms.Label()
        Me.FIRSTCOST_lb = New System.Windows.Forms.Label()
        Me.合計_lb = New System.Windows.Forms.Label()
        Me.LAND總雙數_tb = New System.Windows.Forms.TextBox()
        Me.LAND銷售金額_tb = New System.Windows.Forms.TextBox()
        Me.LAND客戶付款_tb = New System.Windows.Forms.TextBox()
        Me.LAND未收款項_tb = New System.Windows.Forms.TextBox()
        Me.LAND預收款項_tb = New System.Windows.Forms.TextBox()
        Me.LAND成本金額_tb = New System.Windows.Forms.TextBox()
        Me.LAND利潤_tb = New System.Windows.Forms.TextBox()
        Me.LAND實際收款_tb = New System.Windows.Forms.TextBox()
        Me.FIRST總雙數_tb = New System.Windows.Forms.TextBox()
        Me.FIRST銷售金額_tb = New System.Windows.Forms.TextBox()
        Me.COST客戶付款_tb = New System.Windows.Forms.TextBox()
        Me.COST未收款項_tb = New System.Windows.Forms.TextBox()
        Me.COST預收款項_tb = New System.Windows.Forms.TextBox()
        Me.COST成本金額_tb = New System.Windows.Forms.TextBox()
        Me.COST利潤_tb = New System.Windows.Forms.TextBox()
        Me.COST實際收款_tb = New System.Windows.Forms.TextBox()
        Me.合計總雙數_tb = New System.Windows.Forms.TextBox()
        Me.合計銷售金額_tb = New System.Windows.Forms.TextBox()
        Me.合計客戶付款_tb = New System.Windows.Forms.TextBox()
        Me.合計未收款項_tb = New System.Windows.Forms.TextBox()
        Me.合計預收款項_tb = New System.Windows.Forms.TextBox()
        Me.合計成本金額_tb = New System.Windows.Forms.TextBox()
        Me.合計利潤_tb = New System.Windows.Forms.TextBox()
        Me.總實際收款_tb = New System.Windows.Forms.TextBox()
        Me.文字提示3_lb = New System.Windows.Forms.Label()
        Me.應收應付_tb = New System.Windows.Forms.TextBox()
        Me.文字提示4_lb = New System.Windows.Forms.Label()
        Me.文字提示2_lb = New System.Windows.Forms.Label()
        CType(Me.未完成流水號清單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.清單1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.清單2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        '訂單屬性_lb
        '
        Me.訂單屬性_lb.AutoSize = True
        Me.訂單屬性_lb.Location = New System.Drawing.Point(8, 13)
        Me.訂單屬性_lb.Name = "訂單屬性_lb"
        Me.訂單屬性_lb.TabIndex = 0
        Me.訂單屬性_lb.Text = "訂單屬性"
        '
        '訂單屬性_cb
        '
        Me.訂單屬性_cb.Items.AddRange(New Object() {"LANDED BRANDED", "FIRST COST"})
        Me.訂單屬性_cb.Location = New System.Drawing.Point(74, 8)
        Me.訂單屬性_cb.Name = "訂單屬性_cb"
        Me.訂單屬性_cb.Size = New System.Drawing.Size(150, 23)
        Me.訂單屬性_cb.TabIndex = 1
        '
        '年份_lb
        '
        Me.年份_lb.AutoSize = True
        Me.年份_lb.Location = New System.Drawing.Point(230, 13)
        Me.年份_lb.Name = "年份_lb"
        Me.年份_lb.TabIndex = 2
        Me.年份_lb.Text = "年份"
        '
        '年份_cb
        '
        Me.年份_cb.Items.AddRange(New Object() {"2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.年份_cb.Location = New System.Drawing.Point(271, 8)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(80, 23)
        Me.年份_cb.TabIndex = 3
        '
        'Currency_lb
        '
        Me.Currency_lb.AutoSize = True
        Me.Currency_lb.Location = New System.Drawing.Point(357, 13)
        Me.Currency_lb.Name = "Currency_lb"
        Me.Currency_lb.TabIndex = 4
        Me.Currency_lb.Text = "幣別"
        '
        'Currency_cb
        '
        Me.Currency_cb.Items.AddRange(New Object() {"USD", "NTD"})
        Me.Currency_cb.Location = New System.Drawing.Point(398, 8)
        Me.Currency_cb.Name = "Currency_cb"
        Me.Currency_cb.Size = New System.Drawing.Size(70, 23)
        Me.Currency_cb.TabIndex = 5
        '
        '已建檔_ch
        '
        Me.已建檔_ch.Checked = True
        Me.已建檔_ch.Location = New System.Drawing.Point(474, 8)
        Me.已建檔_ch.Name = "已建檔_ch"
        Me.已建檔_ch.Size = New System.Drawing.Size(70, 23)
        Me.已建檔_ch.TabIndex = 6
        Me.已建檔_ch.Text = "已建檔"
        Me.已建檔_ch.UseVisualStyleBackColor = True
        '
        '未建檔_ch
        '
        Me.未建檔_ch.Location = New System.Drawing.Point(550, 8)
        Me.未建檔_ch.Name = "未建檔_ch"
        Me.未建檔_ch.Size = New System.Drawing.Size(70, 23)
        Me.未建檔_ch.TabIndex = 7
        Me.未建檔_ch.Text = "未建檔"
        Me.未建檔_ch.UseVisualStyleBackColor = True
        '
        '關鍵字查詢_bt
        '
        Me.關鍵字查詢_bt.Location = New System.Drawing.Point(626, 8)
        Me.關鍵字查詢_bt.Name = "關鍵字查詢_bt"
        Me.關鍵字查詢_bt.Size = New System.Drawing.Size(90, 30)
        Me.關鍵字查詢_bt.TabIndex = 8
        Me.關鍵字查詢_bt.Text = "關鍵字查詢"
        Me.關鍵字查詢_bt.UseVisualStyleBackColor = True
        '
        '返回_bt
        '
        Me.返回_bt.Location = New System.Drawing.Point(722, 8)
        Me.返回_bt.Name = "返回_bt"
        Me.返回_bt.Size = New System.Drawing.Size(70, 30)
        Me.返回_bt.TabIndex = 9
        Me.返回_bt.Text = "返回"
        Me.返回_bt.UseVisualStyleBackColor = True
        '
        '重新讀取_bt
        '
        Me.重新讀取_bt.Location = New System.Drawing.Point(798, 8)
        Me.重新讀取_bt.Name = "重新讀取_bt"
        Me.重新讀取_bt.Size = New System.Drawing.Size(80, 30)
        Me.重新讀取_bt.TabIndex = 10
        Me.重新讀取_bt.Text = "重新讀取"
        Me.重新讀取_bt.UseVisualStyleBackColor = True
        '
        '存檔_bt
        '
        Me.存檔_bt.Location = New System.Drawing.Point(884, 8)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(70, 30)
        Me.存檔_bt.TabIndex = 11
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        '
        '修改_bt
        '
        Me.修改_bt.Location = New System.Drawing.Point(960, 8)
        Me.修改_bt.Name = "修改_bt"
        Me.修改_bt.Size = New System.Drawing.Size(70, 30)
        Me.修改_bt.TabIndex = 12
        Me.修改_bt.Text = "修改"
        Me.修改_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(1036, 8)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(70, 30)
        Me.刪除_bt.TabIndex = 13
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(1112, 8)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(70, 30)
        Me.列印_bt.TabIndex = 14
        Me.列印_bt.Text = "列印"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '資料尚未存檔_lb
        '
        Me.資料尚未存檔_lb.AutoSize = True
        Me.資料尚未存檔_lb.ForeColor = System.Drawing.Color.Red
        Me.資料尚未存檔_lb.Location = New System.Drawing.Point(1188, 13)
        Me.資料尚未存檔_lb.Name = "資料尚未存檔_lb"
        Me.資料尚未存檔_lb.Size = New System.Drawing.Size(100, 23)
        Me.資料尚未存檔_lb.TabIndex = 15
        Me.資料尚未存檔_lb.Text = "資料尚未存檔"
        '
        '成本組成_bt
        '
        Me.成本組成_bt.Location = New System.Drawing.Point(8, 44)
        Me.成本組成_bt.Name = "成本組成_bt"
        Me.成本組成_bt.Size = New System.Drawing.Size(80, 30)
        Me.成本組成_bt.TabIndex = 16
        Me.成本組成_bt.Text = "成本組成"
        Me.成本組成_bt.UseVisualStyleBackColor = True
        '
        '利潤拆分_bt
        '
        Me.利潤拆分_bt.Location = New System.Drawing.Point(94, 44)
        Me.利潤拆分_bt.Name = "利潤拆分_bt"
        Me.利潤拆分_bt.Size = New System.Drawing.Size(80, 30)
        Me.利潤拆分_bt.TabIndex = 17
        Me.利潤拆分_bt.Text = "利潤拆分"
        Me.利潤拆分_bt.UseVisualStyleBackColor = True
        '
        '匯總分頁_bt
        '
        Me.匯總分頁_bt.Location = New System.Drawing.Point(180, 44)
        Me.匯總分頁_bt.Name = "匯總分頁_bt"
        Me.匯總分頁_bt.Size = New System.Drawing.Size(80, 30)
        Me.匯總分頁_bt.TabIndex = 18
        Me.匯總分頁_bt.Text = "匯總分頁"
        Me.匯總分頁_bt.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Maximum = 10000
        Me.ProgressBar1.Location = New System.Drawing.Point(266, 44)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 23)
        Me.ProgressBar1.TabIndex = 19
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(572, 44)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(70, 23)
        Me.TextBox18.TabIndex = 20
        '
        '文字提示_lb
        '
        Me.文字提示_lb.AutoSize = True
        Me.文字提示_lb.Location = New System.Drawing.Point(648, 49)
        Me.文字提示_lb.Name = "文字提示_lb"
        Me.文字提示_lb.TabIndex = 21
        Me.文字提示_lb.Text = "藍線分隔不同訂單流水號；白色欄位可直接輸入"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.訂單流水號_lb)
        Me.GroupBox1.Controls.Add(Me.訂單流水號_tb)
        Me.GroupBox1.Controls.Add(Me.客戶訂單號_lb)
        Me.GroupBox1.Controls.Add(Me.客戶訂單號_tb)
        Me.GroupBox1.Controls.Add(Me.形體號碼_lb)
        Me.GroupBox1.Controls.Add(Me.形體號碼_tb)
        Me.GroupBox1.Controls.Add(Me.顏色_lb)
        Me.GroupBox1.Controls.Add(Me.顏色_tb)
        Me.GroupBox1.Controls.Add(Me.楦型_lb)
        Me.GroupBox1.Controls.Add(Me.楦型_tb)
        Me.GroupBox1.Controls.Add(Me.資料流水號_tb)
        Me.GroupBox1.Controls.Add(Me.利潤表流水號_tb)
        Me.GroupBox1.Controls.Add(Me.拆分一筆資料_bt)
        Me.GroupBox1.Controls.Add(Me.刪除拆分資料_bt)
        Me.GroupBox1.Controls.Add(Me.等於訂單數_bt)
        Me.GroupBox1.Controls.Add(Me.等於零_bt)
        Me.GroupBox1.Controls.Add(Me.匯率為1_bt)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1564, 58)
        Me.GroupBox1.TabIndex = 22
        Me.GroupBox1.Text = "訂單資料"
        '
        '訂單流水號_lb
        '
        Me.訂單流水號_lb.AutoSize = True
        Me.訂單流水號_lb.Location = New System.Drawing.Point(10, 25)
        Me.訂單流水號_lb.Name = "訂單流水號_lb"
        Me.訂單流水號_lb.TabIndex = 23
        Me.訂單流水號_lb.Text = "訂單流水號"
        '
        '訂單流水號_tb
        '
        Me.訂單流水號_tb.Location = New System.Drawing.Point(86, 20)
        Me.訂單流水號_tb.Name = "訂單流水號_tb"
        Me.訂單流水號_tb.Size = New System.Drawing.Size(100, 23)
        Me.訂單流水號_tb.TabIndex = 24
        '
        '客戶訂單號_lb
        '
        Me.客戶訂單號_lb.AutoSize = True
        Me.客戶訂單號_lb.Location = New System.Drawing.Point(192, 25)
        Me.客戶訂單號_lb.Name = "客戶訂單號_lb"
        Me.客戶訂單號_lb.TabIndex = 25
        Me.客戶訂單號_lb.Text = "客戶訂單號"
        '
        '客戶訂單號_tb
        '
        Me.客戶訂單號_tb.Location = New System.Drawing.Point(268, 20)
        Me.客戶訂單號_tb.Name = "客戶訂單號_tb"
        Me.客戶訂單號_tb.Size = New System.Drawing.Size(110, 23)
        Me.客戶訂單號_tb.TabIndex = 26
        '
        '形體號碼_lb
        '
        Me.形體號碼_lb.AutoSize = True
        Me.形體號碼_lb.Location = New System.Drawing.Point(384, 25)
        Me.形體號碼_lb.Name = "形體號碼_lb"
        Me.形體號碼_lb.TabIndex = 27
        Me.形體號碼_lb.Text = "形體號碼"
        '
        '形體號碼_tb
        '
        Me.形體號碼_tb.Location = New System.Drawing.Point(450, 20)
        Me.形體號碼_tb.Name = "形體號碼_tb"
        Me.形體號碼_tb.Size = New System.Drawing.Size(100, 23)
        Me.形體號碼_tb.TabIndex = 28
        '
        '顏色_lb
        '
        Me.顏色_lb.AutoSize = True
        Me.顏色_lb.Location = New System.Drawing.Point(556, 25)
        Me.顏色_lb.Name = "顏色_lb"
        Me.顏色_lb.TabIndex = 29
        Me.顏色_lb.Text = "顏色"
        '
        '顏色_tb
        '
        Me.顏色_tb.Location = New System.Drawing.Point(597, 20)
        Me.顏色_tb.Name = "顏色_tb"
        Me.顏色_tb.Size = New System.Drawing.Size(110, 23)
        Me.顏色_tb.TabIndex = 30
        '
        '楦型_lb
        '
        Me.楦型_lb.AutoSize = True
        Me.楦型_lb.Location = New System.Drawing.Point(713, 25)
        Me.楦型_lb.Name = "楦型_lb"
        Me.楦型_lb.TabIndex = 31
        Me.楦型_lb.Text = "楦型"
        '
        '楦型_tb
        '
        Me.楦型_tb.Location = New System.Drawing.Point(754, 20)
        Me.楦型_tb.Name = "楦型_tb"
        Me.楦型_tb.Size = New System.Drawing.Size(80, 23)
        Me.楦型_tb.TabIndex = 32
        '
        '資料流水號_tb
        '
        Me.資料流水號_tb.Location = New System.Drawing.Point(840, 20)
        Me.資料流水號_tb.Name = "資料流水號_tb"
        Me.資料流水號_tb.Size = New System.Drawing.Size(90, 23)
        Me.資料流水號_tb.TabIndex = 33
        '
        '利潤表流水號_tb
        '
        Me.利潤表流水號_tb.Location = New System.Drawing.Point(936, 20)
        Me.利潤表流水號_tb.Name = "利潤表流水號_tb"
        Me.利潤表流水號_tb.Size = New System.Drawing.Size(90, 23)
        Me.利潤表流水號_tb.TabIndex = 34
        '
        '拆分一筆資料_bt
        '
        Me.拆分一筆資料_bt.Location = New System.Drawing.Point(1032, 20)
        Me.拆分一筆資料_bt.Name = "拆分一筆資料_bt"
        Me.拆分一筆資料_bt.Size = New System.Drawing.Size(100, 30)
        Me.拆分一筆資料_bt.TabIndex = 35
        Me.拆分一筆資料_bt.Text = "拆分一筆資料"
        Me.拆分一筆資料_bt.UseVisualStyleBackColor = True
        '
        '刪除拆分資料_bt
        '
        Me.刪除拆分資料_bt.Location = New System.Drawing.Point(1138, 20)
        Me.刪除拆分資料_bt.Name = "刪除拆分資料_bt"
        Me.刪除拆分資料_bt.Size = New System.Drawing.Size(100, 30)
        Me.刪除拆分資料_bt.TabIndex = 36
        Me.刪除拆分資料_bt.Text = "刪除拆分資料"
        Me.刪除拆分資料_bt.UseVisualStyleBackColor = True
        '
        '等於訂單數_bt
        '
        Me.等於訂單數_bt.Location = New System.Drawing.Point(1244, 20)
        Me.等於訂單數_bt.Name = "等於訂單數_bt"
        Me.等於訂單數_bt.Size = New System.Drawing.Size(90, 30)
        Me.等於訂單數_bt.TabIndex = 37
        Me.等於訂單數_bt.Text = "等於訂單數"
        Me.等於訂單數_bt.UseVisualStyleBackColor = True
        '
        '等於零_bt
        '
        Me.等於零_bt.Location = New System.Drawing.Point(1340, 20)
        Me.等於零_bt.Name = "等於零_bt"
        Me.等於零_bt.Size = New System.Drawing.Size(70, 30)
        Me.等於零_bt.TabIndex = 38
        Me.等於零_bt.Text = "等於零"
        Me.等於零_bt.UseVisualStyleBackColor = True
        '
        '匯率為1_bt
        '
        Me.匯率為1_bt.Location = New System.Drawing.Point(1416, 20)
        Me.匯率為1_bt.Name = "匯率為1_bt"
        Me.匯率為1_bt.Size = New System.Drawing.Size(70, 30)
        Me.匯率為1_bt.TabIndex = 39
        Me.匯率為1_bt.Text = "匯率為1"
        Me.匯率為1_bt.UseVisualStyleBackColor = True
        '
        '未完成流水號清單_lb
        '
        Me.未完成流水號清單_lb.AutoSize = True
        Me.未完成流水號清單_lb.Location = New System.Drawing.Point(8, 146)
        Me.未完成流水號清單_lb.Name = "未完成流水號清單_lb"
        Me.未完成流水號清單_lb.TabIndex = 40
        Me.未完成流水號清單_lb.Text = "未建檔訂單流水號"
        '
        '未完成流水號清單_dgv
        '
        Me.未完成流水號清單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.未完成流水號清單_dgv.ReadOnly = True
        Me.未完成流水號清單_dgv.RowHeadersVisible = False
        Me.未完成流水號清單_dgv.Location = New System.Drawing.Point(8, 166)
        Me.未完成流水號清單_dgv.Name = "未完成流水號清單_dgv"
        Me.未完成流水號清單_dgv.Size = New System.Drawing.Size(200, 440)
        Me.未完成流水號清單_dgv.TabIndex = 41
        '
        '文字提示1_lb
        '
        Me.文字提示1_lb.AutoSize = True
        Me.文字提示1_lb.Location = New System.Drawing.Point(8, 612)
        Me.文字提示1_lb.Name = "文字提示1_lb"
        Me.文字提示1_lb.TabIndex = 42
        Me.文字提示1_lb.Text = "點選未建檔流水號開始建檔"
        '
        '清單1_dgv
        '
        Me.清單1_dgv.Location = New System.Drawing.Point(216, 146)
        Me.清單1_dgv.Name = "清單1_dgv"
        Me.清單1_dgv.Size = New System.Drawing.Size(1356, 490)
        Me.清單1_dgv.TabIndex = 43
        '
        '清單2_dgv
        '
        Me.清單2_dgv.Visible = False
        Me.清單2_dgv.Location = New System.Drawing.Point(216, 146)
        Me.清單2_dgv.Name = "清單2_dgv"
        Me.清單2_dgv.Size = New System.Drawing.Size(1356, 490)
        Me.清單2_dgv.TabIndex = 44
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.總雙數_lb)
        Me.GroupBox2.Controls.Add(Me.銷售金額_lb)
        Me.GroupBox2.Controls.Add(Me.客戶付款_lb)
        Me.GroupBox2.Controls.Add(Me.未收款項_lb)
        Me.GroupBox2.Controls.Add(Me.預收款項_lb)
        Me.GroupBox2.Controls.Add(Me.成本金額_lb)
        Me.GroupBox2.Controls.Add(Me.利潤_lb)
        Me.GroupBox2.Controls.Add(Me.實際收款_lb)
        Me.GroupBox2.Controls.Add(Me.LANDEDBRANDED_lb)
        Me.GroupBox2.Controls.Add(Me.FIRSTCOST_lb)
        Me.GroupBox2.Controls.Add(Me.合計_lb)
        Me.GroupBox2.Controls.Add(Me.LAND總雙數_tb)
        Me.GroupBox2.Controls.Add(Me.LAND銷售金額_tb)
        Me.GroupBox2.Controls.Add(Me.LAND客戶付款_tb)
        Me.GroupBox2.Controls.Add(Me.LAND未收款項_tb)
        Me.GroupBox2.Controls.Add(Me.LAND預收款項_tb)
        Me.GroupBox2.Controls.Add(Me.LAND成本金額_tb)
        Me.GroupBox2.Controls.Add(Me.LAND利潤_tb)
        Me.GroupBox2.Controls.Add(Me.LAND實際收款_tb)
        Me.GroupBox2.Controls.Add(Me.FIRST總雙數_tb)
        Me.GroupBox2.Controls.Add(Me.FIRST銷售金額_tb)
        Me.GroupBox2.Controls.Add(Me.COST客戶付款_tb)
        Me.GroupBox2.Controls.Add(Me.COST未收款項_tb)
        Me.GroupBox2.Controls.Add(Me.COST預收款項_tb)
        Me.GroupBox2.Controls.Add(Me.COST成本金額_tb)
        Me.GroupBox2.Controls.Add(Me.COST利潤_tb)
        Me.GroupBox2.Controls.Add(Me.COST實際收款_tb)
        Me.GroupBox2.Controls.Add(Me.合計總雙數_tb)
        Me.GroupBox2.Controls.Add(Me.合計銷售金額_tb)
        Me.GroupBox2.Controls.Add(Me.合計客戶付款_tb)
        Me.GroupBox2.Controls.Add(Me.合計未收款項_tb)
        Me.GroupBox2.Controls.Add(Me.合計預收款項_tb)
        Me.GroupBox2.Controls.Add(Me.合計成本金額_tb)
        Me.GroupBox2.Controls.Add(Me.合計利潤_tb)
        Me.GroupBox2.Controls.Add(Me.總實際收款_tb)
        Me.GroupBox2.Controls.Add(Me.文字提示3_lb)
        Me.GroupBox2.Controls.Add(Me.應收應付_tb)
        Me.GroupBox2.Controls.Add(Me.文字提示4_lb)
        Me.GroupBox2.Controls.Add(Me.文字提示2_lb)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 644)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1564, 170)
        Me.GroupBox2.TabIndex = 46
        Me.GroupBox2.Text = "匯總"
        '
        '總雙數_lb
        '
        Me.總雙數_lb.AutoSize = True
        Me.總雙數_lb.Location = New System.Drawing.Point(150, 22)
        Me.總雙數_lb.Name = "總雙數_lb"
        Me.總雙數_lb.TabIndex = 47
        Me.總雙數_lb.Text = "總雙數"
        '
        '銷售金額_lb
        '
        Me.銷售金額_lb.AutoSize = True
        Me.銷售金額_lb.Location = New System.Drawing.Point(286, 22)
        Me.銷售金額_lb.Name = "銷售金額_lb"
        Me.銷售金額_lb.TabIndex = 48
        Me.銷售金額_lb.Text = "銷售金額"
        '
        '客戶付款_lb
        '
        Me.客戶付款_lb.AutoSize = True
        Me.客戶付款_lb.Location = New System.Drawing.Point(422, 22)
        Me.客戶付款_lb.Name = "客戶付款_lb"
        Me.客戶付款_lb.TabIndex = 49
        Me.客戶付款_lb.Text = "客戶付款"
        '
        '未收款項_lb
        '
        Me.未收款項_lb.AutoSize = True
        Me.未收款項_lb.Location = New System.Drawing.Point(558, 22)
        Me.未收款項_lb.Name = "未收款項_lb"
        Me.未收款項_lb.TabIndex = 50
        Me.未收款項_lb.Text = "未收款項"
        '
        '預收款項_lb
        '
        Me.預收款項_lb.AutoSize = True
        Me.預收款項_lb.Location = New System.Drawing.Point(694, 22)
        Me.預收款項_lb.Name = "預收款項_lb"
        Me.預收款項_lb.TabIndex = 51
        Me.預收款項_lb.Text = "預收款項"
        '
        '成本金額_lb
        '
        Me.成本金額_lb.AutoSize = True
        Me.成本金額_lb.Location = New System.Drawing.Point(830, 22)
        Me.成本金額_lb.Name = "成本金額_lb"
        Me.成本金額_lb.TabIndex = 52
        Me.成本金額_lb.Text = "成本金額"
        '
        '利潤_lb
        '
        Me.利潤_lb.AutoSize = True
        Me.利潤_lb.Location = New System.Drawing.Point(966, 22)
        Me.利潤_lb.Name = "利潤_lb"
        Me.利潤_lb.TabIndex = 53
        Me.利潤_lb.Text = "利潤"
        '
        '實際收款_lb
        '
        Me.實際收款_lb.AutoSize = True
        Me.實際收款_lb.Location = New System.Drawing.Point(1102, 22)
        Me.實際收款_lb.Name = "實際收款_lb"
        Me.實際收款_lb.TabIndex = 54
        Me.實際收款_lb.Text = "實際收款"
        '
        'LANDEDBRANDED_lb
        '
        Me.LANDEDBRANDED_lb.AutoSize = True
        Me.LANDEDBRANDED_lb.Location = New System.Drawing.Point(10, 47)
        Me.LANDEDBRANDED_lb.Name = "LANDEDBRANDED_lb"
        Me.LANDEDBRANDED_lb.TabIndex = 55
        Me.LANDEDBRANDED_lb.Text = "LANDED BRANDED"
        '
        'FIRSTCOST_lb
        '
        Me.FIRSTCOST_lb.AutoSize = True
        Me.FIRSTCOST_lb.Location = New System.Drawing.Point(10, 77)
        Me.FIRSTCOST_lb.Name = "FIRSTCOST_lb"
        Me.FIRSTCOST_lb.TabIndex = 56
        Me.FIRSTCOST_lb.Text = "FIRST COST"
        '
        '合計_lb
        '
        Me.合計_lb.AutoSize = True
        Me.合計_lb.Location = New System.Drawing.Point(10, 107)
        Me.合計_lb.Name = "合計_lb"
        Me.合計_lb.TabIndex = 57
        Me.合計_lb.Text = "合 計"
        '
        'LAND總雙數_tb
        '
        Me.LAND總雙數_tb.ReadOnly = True
        Me.LAND總雙數_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LAND總雙數_tb.Location = New System.Drawing.Point(150, 44)
        Me.LAND總雙數_tb.Name = "LAND總雙數_tb"
        Me.LAND總雙數_tb.Size = New System.Drawing.Size(130, 23)
        Me.LAND總雙數_tb.TabIndex = 58
        '
        'LAND銷售金額_tb
        '
        Me.LAND銷售金額_tb.ReadOnly = True
        Me.LAND銷售金額_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LAND銷售金額_tb.Location = New System.Drawing.Point(286, 44)
        Me.LAND銷售金額_tb.Name = "LAND銷售金額_tb"
        Me.LAND銷售金額_tb.Size = New System.Drawing.Size(130, 23)
        Me.LAND銷售金額_tb.TabIndex = 59
        '
        'LAND客戶付款_tb
        '
        Me.LAND客戶付款_tb.ReadOnly = True
        Me.LAND客戶付款_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LAND客戶付款_tb.Location = New System.Drawing.Point(422, 44)
        Me.LAND客戶付款_tb.Name = "LAND客戶付款_tb"
        Me.LAND客戶付款_tb.Size = New System.Drawing.Size(130, 23)
        Me.LAND客戶付款_tb.TabIndex = 60
        '
        'LAND未收款項_tb
        '
        Me.LAND未收款項_tb.ReadOnly = True
        Me.LAND未收款項_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LAND未收款項_tb.Location = New System.Drawing.Point(558, 44)
        Me.LAND未收款項_tb.Name = "LAND未收款項_tb"
        Me.LAND未收款項_tb.Size = New System.Drawing.Size(130, 23)
        Me.LAND未收款項_tb.TabIndex = 61
        '
        'LAND預收款項_tb
        '
        Me.LAND預收款項_tb.ReadOnly = True
        Me.LAND預收款項_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LAND預收款項_tb.Location = New System.Drawing.Point(694, 44)
        Me.LAND預收款項_tb.Name = "LAND預收款項_tb"
        Me.LAND預收款項_tb.Size = New System.Drawing.Size(130, 23)
        Me.LAND預收款項_tb.TabIndex = 62
        '
        'LAND成本金額_tb
        '
        Me.LAND成本金額_tb.ReadOnly = True
        Me.LAND成本金額_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LAND成本金額_tb.Location = New System.Drawing.Point(830, 44)
        Me.LAND成本金額_tb.Name = "LAND成本金額_tb"
        Me.LAND成本金額_tb.Size = New System.Drawing.Size(130, 23)
        Me.LAND成本金額_tb.TabIndex = 63
        '
        'LAND利潤_tb
        '
        Me.LAND利潤_tb.ReadOnly = True
        Me.LAND利潤_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LAND利潤_tb.Location = New System.Drawing.Point(966, 44)
        Me.LAND利潤_tb.Name = "LAND利潤_tb"
        Me.LAND利潤_tb.Size = New System.Drawing.Size(130, 23)
        Me.LAND利潤_tb.TabIndex = 64
        '
        'LAND實際收款_tb
        '
        Me.LAND實際收款_tb.ReadOnly = True
        Me.LAND實際收款_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LAND實際收款_tb.Location = New System.Drawing.Point(1102, 44)
        Me.LAND實際收款_tb.Name = "LAND實際收款_tb"
        Me.LAND實際收款_tb.Size = New System.Drawing.Size(130, 23)
        Me.LAND實際收款_tb.TabIndex = 65
        '
        'FIRST總雙數_tb
        '
        Me.FIRST總雙數_tb.ReadOnly = True
        Me.FIRST總雙數_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FIRST總雙數_tb.Location = New System.Drawing.Point(150, 74)
        Me.FIRST總雙數_tb.Name = "FIRST總雙數_tb"
        Me.FIRST總雙數_tb.Size = New System.Drawing.Size(130, 23)
        Me.FIRST總雙數_tb.TabIndex = 66
        '
        'FIRST銷售金額_tb
        '
        Me.FIRST銷售金額_tb.ReadOnly = True
        Me.FIRST銷售金額_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.FIRST銷售金額_tb.Location = New System.Drawing.Point(286, 74)
        Me.FIRST銷售金額_tb.Name = "FIRST銷售金額_tb"
        Me.FIRST銷售金額_tb.Size = New System.Drawing.Size(130, 23)
        Me.FIRST銷售金額_tb.TabIndex = 67
        '
        'COST客戶付款_tb
        '
        Me.COST客戶付款_tb.ReadOnly = True
        Me.COST客戶付款_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.COST客戶付款_tb.Location = New System.Drawing.Point(422, 74)
        Me.COST客戶付款_tb.Name = "COST客戶付款_tb"
        Me.COST客戶付款_tb.Size = New System.Drawing.Size(130, 23)
        Me.COST客戶付款_tb.TabIndex = 68
        '
        'COST未收款項_tb
        '
        Me.COST未收款項_tb.ReadOnly = True
        Me.COST未收款項_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.COST未收款項_tb.Location = New System.Drawing.Point(558, 74)
        Me.COST未收款項_tb.Name = "COST未收款項_tb"
        Me.COST未收款項_tb.Size = New System.Drawing.Size(130, 23)
        Me.COST未收款項_tb.TabIndex = 69
        '
        'COST預收款項_tb
        '
        Me.COST預收款項_tb.ReadOnly = True
        Me.COST預收款項_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.COST預收款項_tb.Location = New System.Drawing.Point(694, 74)
        Me.COST預收款項_tb.Name = "COST預收款項_tb"
        Me.COST預收款項_tb.Size = New System.Drawing.Size(130, 23)
        Me.COST預收款項_tb.TabIndex = 70
        '
        'COST成本金額_tb
        '
        Me.COST成本金額_tb.ReadOnly = True
        Me.COST成本金額_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.COST成本金額_tb.Location = New System.Drawing.Point(830, 74)
        Me.COST成本金額_tb.Name = "COST成本金額_tb"
        Me.COST成本金額_tb.Size = New System.Drawing.Size(130, 23)
        Me.COST成本金額_tb.TabIndex = 71
        '
        'COST利潤_tb
        '
        Me.COST利潤_tb.ReadOnly = True
        Me.COST利潤_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.COST利潤_tb.Location = New System.Drawing.Point(966, 74)
        Me.COST利潤_tb.Name = "COST利潤_tb"
        Me.COST利潤_tb.Size = New System.Drawing.Size(130, 23)
        Me.COST利潤_tb.TabIndex = 72
        '
        'COST實際收款_tb
        '
        Me.COST實際收款_tb.ReadOnly = True
        Me.COST實際收款_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.COST實際收款_tb.Location = New System.Drawing.Point(1102, 74)
        Me.COST實際收款_tb.Name = "COST實際收款_tb"
        Me.COST實際收款_tb.Size = New System.Drawing.Size(130, 23)
        Me.COST實際收款_tb.TabIndex = 73
        '
        '合計總雙數_tb
        '
        Me.合計總雙數_tb.ReadOnly = True
        Me.合計總雙數_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.合計總雙數_tb.Location = New System.Drawing.Point(150, 104)
        Me.合計總雙數_tb.Name = "合計總雙數_tb"
        Me.合計總雙數_tb.Size = New System.Drawing.Size(130, 23)
        Me.合計總雙數_tb.TabIndex = 74
        '
        '合計銷售金額_tb
        '
        Me.合計銷售金額_tb.ReadOnly = True
        Me.合計銷售金額_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.合計銷售金額_tb.Location = New System.Drawing.Point(286, 104)
        Me.合計銷售金額_tb.Name = "合計銷售金額_tb"
        Me.合計銷售金額_tb.Size = New System.Drawing.Size(130, 23)
        Me.合計銷售金額_tb.TabIndex = 75
        '
        '合計客戶付款_tb
        '
        Me.合計客戶付款_tb.ReadOnly = True
        Me.合計客戶付款_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.合計客戶付款_tb.Location = New System.Drawing.Point(422, 104)
        Me.合計客戶付款_tb.Name = "合計客戶付款_tb"
        Me.合計客戶付款_tb.Size = New System.Drawing.Size(130, 23)
        Me.合計客戶付款_tb.TabIndex = 76
        '
        '合計未收款項_tb
        '
        Me.合計未收款項_tb.ReadOnly = True
        Me.合計未收款項_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.合計未收款項_tb.Location = New System.Drawing.Point(558, 104)
        Me.合計未收款項_tb.Name = "合計未收款項_tb"
        Me.合計未收款項_tb.Size = New System.Drawing.Size(130, 23)
        Me.合計未收款項_tb.TabIndex = 77
        '
        '合計預收款項_tb
        '
        Me.合計預收款項_tb.ReadOnly = True
        Me.合計預收款項_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.合計預收款項_tb.Location = New System.Drawing.Point(694, 104)
        Me.合計預收款項_tb.Name = "合計預收款項_tb"
        Me.合計預收款項_tb.Size = New System.Drawing.Size(130, 23)
        Me.合計預收款項_tb.TabIndex = 78
        '
        '合計成本金額_tb
        '
        Me.合計成本金額_tb.ReadOnly = True
        Me.合計成本金額_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.合計成本金額_tb.Location = New System.Drawing.Point(830, 104)
        Me.合計成本金額_tb.Name = "合計成本金額_tb"
        Me.合計成本金額_tb.Size = New System.Drawing.Size(130, 23)
        Me.合計成本金額_tb.TabIndex = 79
        '
        '合計利潤_tb
        '
        Me.合計利潤_tb.ReadOnly = True
        Me.合計利潤_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.合計利潤_tb.Location = New System.Drawing.Point(966, 104)
        Me.合計利潤_tb.Name = "合計利潤_tb"
        Me.合計利潤_tb.Size = New System.Drawing.Size(130, 23)
        Me.合計利潤_tb.TabIndex = 80
        '
        '總實際收款_tb
        '
        Me.總實際收款_tb.ReadOnly = True
        Me.總實際收款_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.總實際收款_tb.Location = New System.Drawing.Point(1102, 104)
        Me.總實際收款_tb.Name = "總實際收款_tb"
        Me.總實際收款_tb.Size = New System.Drawing.Size(130, 23)
        Me.總實際收款_tb.TabIndex = 81
        '
        '文字提示3_lb
        '
        Me.文字提示3_lb.AutoSize = True
        Me.文字提示3_lb.Location = New System.Drawing.Point(1250, 22)
        Me.文字提示3_lb.Name = "文字提示3_lb"
        Me.文字提示3_lb.TabIndex = 82
        Me.文字提示3_lb.Text = "應收應付"
        '
        '應收應付_tb
        '
        Me.應收應付_tb.ReadOnly = True
        Me.應收應付_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.應收應付_tb.Location = New System.Drawing.Point(1250, 44)
        Me.應收應付_tb.Name = "應收應付_tb"
        Me.應收應付_tb.Size = New System.Drawing.Size(130, 23)
        Me.應收應付_tb.TabIndex = 83
        '
        '文字提示4_lb
        '
        Me.文字提示4_lb.AutoSize = True
        Me.文字提示4_lb.Location = New System.Drawing.Point(10, 138)
        Me.文字提示4_lb.Name = "文字提示4_lb"
        Me.文字提示4_lb.TabIndex = 84
        Me.文字提示4_lb.Text = "PS : 預收款項 - 未收款項 = 應收應付；正數為應付，負數為應收。利潤 + 應收應付 = 總實際收款"
        '
        '文字提示2_lb
        '
        Me.文字提示2_lb.AutoSize = True
        Me.文字提示2_lb.Location = New System.Drawing.Point(1250, 78)
        Me.文字提示2_lb.Name = "文字提示2_lb"
        Me.文字提示2_lb.TabIndex = 85
        Me.文字提示2_lb.Text = "實際收款：藍色為正，紅色為負"
        '
        '訂單價格利潤明細表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1580, 820)
        Me.Controls.Add(Me.訂單屬性_lb)
        Me.Controls.Add(Me.訂單屬性_cb)
        Me.Controls.Add(Me.年份_lb)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.Currency_lb)
        Me.Controls.Add(Me.Currency_cb)
        Me.Controls.Add(Me.已建檔_ch)
        Me.Controls.Add(Me.未建檔_ch)
        Me.Controls.Add(Me.關鍵字查詢_bt)
        Me.Controls.Add(Me.返回_bt)
        Me.Controls.Add(Me.重新讀取_bt)
        Me.Controls.Add(Me.存檔_bt)
        Me.Controls.Add(Me.修改_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.資料尚未存檔_lb)
        Me.Controls.Add(Me.成本組成_bt)
        Me.Controls.Add(Me.利潤拆分_bt)
        Me.Controls.Add(Me.匯總分頁_bt)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.文字提示_lb)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.未完成流水號清單_lb)
        Me.Controls.Add(Me.未完成流水號清單_dgv)
        Me.Controls.Add(Me.文字提示1_lb)
        Me.Controls.Add(Me.清單1_dgv)
        Me.Controls.Add(Me.清單2_dgv)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "訂單價格利潤明細表"
        Me.Text = "訂單價格利潤明細表"
        CType(Me.未完成流水號清單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.清單1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.清單2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
