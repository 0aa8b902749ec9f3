Partial Class 訂單價格利潤明細表
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.訂單屬性_cb = New System.Windows.Forms.ComboBox()
        Me.訂單屬性_lb = New System.Windows.Forms.Label()
        Me.未完成流水號清單_lb = New System.Windows.Forms.Label()
        Me.未完成流水號清單_dgv = New System.Windows.Forms.DataGridView()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.利潤表流水號_tb = New System.Windows.Forms.TextBox()
        Me.刪除拆分資料_bt = New System.Windows.Forms.Button()
        Me.匯率為1_bt = New System.Windows.Forms.Button()
        Me.等於零_bt = New System.Windows.Forms.Button()
        Me.等於訂單數_bt = New System.Windows.Forms.Button()
        Me.資料流水號_tb = New System.Windows.Forms.TextBox()
        Me.Currency_lb = New System.Windows.Forms.Label()
        Me.Currency_cb = New System.Windows.Forms.ComboBox()
        Me.年份_lb = New System.Windows.Forms.Label()
        Me.年份_cb = New System.Windows.Forms.ComboBox()
        Me.拆分一筆資料_bt = New System.Windows.Forms.Button()
        Me.客戶訂單號_lb = New System.Windows.Forms.Label()
        Me.楦型_lb = New System.Windows.Forms.Label()
        Me.顏色_lb = New System.Windows.Forms.Label()
        Me.形體號碼_lb = New System.Windows.Forms.Label()
        Me.楦型_tb = New System.Windows.Forms.TextBox()
        Me.顏色_tb = New System.Windows.Forms.TextBox()
        Me.形體號碼_tb = New System.Windows.Forms.TextBox()
        Me.客戶訂單號_tb = New System.Windows.Forms.TextBox()
        Me.文字提示_lb = New System.Windows.Forms.Label()
        Me.文字提示2_lb = New System.Windows.Forms.Label()
        Me.文字提示1_lb = New System.Windows.Forms.Label()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.重新讀取_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.未收款項_lb = New System.Windows.Forms.Label()
        Me.COST客戶付款_tb = New System.Windows.Forms.TextBox()
        Me.已建檔_ch = New System.Windows.Forms.CheckBox()
        Me.未建檔_ch = New System.Windows.Forms.CheckBox()
        Me.關鍵字查詢_bt = New System.Windows.Forms.Button()
        Me.資料尚未存檔_lb = New System.Windows.Forms.Label()
        Me.匯總分頁_bt = New System.Windows.Forms.Button()
        Me.預收款項_lb = New System.Windows.Forms.Label()
        Me.LAND未收款項_tb = New System.Windows.Forms.TextBox()
        Me.客戶付款_lb = New System.Windows.Forms.Label()
        Me.LAND客戶付款_tb = New System.Windows.Forms.TextBox()
        Me.FIRSTCOST_lb = New System.Windows.Forms.Label()
        Me.FIRST銷售金額_tb = New System.Windows.Forms.TextBox()
        Me.LANDEDBRANDED_lb = New System.Windows.Forms.Label()
        Me.LAND銷售金額_tb = New System.Windows.Forms.TextBox()
        Me.總雙數_lb = New System.Windows.Forms.Label()
        Me.LAND總雙數_tb = New System.Windows.Forms.TextBox()
        Me.返回_bt = New System.Windows.Forms.Button()
        Me.訂單流水號_lb = New System.Windows.Forms.Label()
        Me.訂單流水號_tb = New System.Windows.Forms.TextBox()
        Me.利潤拆分_bt = New System.Windows.Forms.Button()
        Me.成本組成_bt = New System.Windows.Forms.Button()
        Me.清單1_dgv = New System.Windows.Forms.DataGridView()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.清單2_dgv = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FIRST總雙數_tb = New System.Windows.Forms.TextBox()
        Me.銷售金額_lb = New System.Windows.Forms.Label()
        Me.COST未收款項_tb = New System.Windows.Forms.TextBox()
        Me.LAND預收款項_tb = New System.Windows.Forms.TextBox()
        Me.COST預收款項_tb = New System.Windows.Forms.TextBox()
        Me.COST成本金額_tb = New System.Windows.Forms.TextBox()
        Me.LAND成本金額_tb = New System.Windows.Forms.TextBox()
        Me.成本金額_lb = New System.Windows.Forms.Label()
        Me.COST利潤_tb = New System.Windows.Forms.TextBox()
        Me.LAND利潤_tb = New System.Windows.Forms.TextBox()
        Me.利潤_lb = New System.Windows.Forms.Label()
        Me.COST實際收款_tb = New System.Windows.Forms.TextBox()
        Me.LAND實際收款_tb = New System.Windows.Forms.TextBox()
        Me.實際收款_lb = New System.Windows.Forms.Label()
        Me.總實際收款_tb = New System.Windows.Forms.TextBox()
        Me.合計利潤_tb = New System.Windows.Forms.TextBox()
        Me.合計成本金額_tb = New System.Windows.Forms.TextBox()
        Me.合計預收款項_tb = New System.Windows.Forms.TextBox()
        Me.合計未收款項_tb = New System.Windows.Forms.TextBox()
        Me.合計總雙數_tb = New System.Windows.Forms.TextBox()
        Me.合計客戶付款_tb = New System.Windows.Forms.TextBox()
        Me.合計銷售金額_tb = New System.Windows.Forms.TextBox()
        Me.合計_lb = New System.Windows.Forms.Label()
        Me.文字提示3_lb = New System.Windows.Forms.Label()
        Me.應收應付_tb = New System.Windows.Forms.TextBox()
        Me.文字提示4_lb = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        '訂單屬性_cb
        '
        Me.訂單屬性_cb.Location = New System.Drawing.Point(12, 12)
        Me.訂單屬性_cb.Name = "訂單屬性_cb"
        Me.訂單屬性_cb.Size = New System.Drawing.Size(140, 23)
        Me.訂單屬性_cb.TabIndex = 0
        '
        '訂單屬性_lb
        '
        Me.訂單屬性_lb.Location = New System.Drawing.Point(160, 12)
        Me.訂單屬性_lb.Name = "訂單屬性_lb"
        Me.訂單屬性_lb.Size = New System.Drawing.Size(140, 23)
        Me.訂單屬性_lb.TabIndex = 1
        Me.訂單屬性_lb.Text = "訂單屬性"
        '
        '未完成流水號清單_lb
        '
        Me.未完成流水號清單_lb.Location = New System.Drawing.Point(308, 12)
        Me.未完成流水號清單_lb.Name = "未完成流水號清單_lb"
        Me.未完成流水號清單_lb.Size = New System.Drawing.Size(140, 23)
        Me.未完成流水號清單_lb.TabIndex = 2
        Me.未完成流水號清單_lb.Text = "未完成流水號清單"
        '
        '未完成流水號清單_dgv
        '
        Me.未完成流水號清單_dgv.Location = New System.Drawing.Point(456, 12)
        Me.未完成流水號清單_dgv.Name = "未完成流水號清單_dgv"
        Me.未完成流水號清單_dgv.Size = New System.Drawing.Size(420, 220)
        Me.未完成流水號清單_dgv.TabIndex = 3
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(884, 12)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(300, 23)
        Me.ProgressBar1.TabIndex = 4
        '
        'TextBox18
        '
        Me.TextBox18.Location = New System.Drawing.Point(1192, 12)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(140, 23)
        Me.TextBox18.TabIndex = 5
        '
        '利潤表流水號_tb
        '
        Me.利潤表流水號_tb.Location = New System.Drawing.Point(1340, 12)
        Me.利潤表流水號_tb.Name = "利潤表流水號_tb"
        Me.利潤表流水號_tb.Size = New System.Drawing.Size(140, 23)
        Me.利潤表流水號_tb.TabIndex = 6
        '
        '刪除拆分資料_bt
        '
        Me.刪除拆分資料_bt.Location = New System.Drawing.Point(1488, 12)
        Me.刪除拆分資料_bt.Name = "刪除拆分資料_bt"
        Me.刪除拆分資料_bt.Size = New System.Drawing.Size(90, 30)
        Me.刪除拆分資料_bt.TabIndex = 7
        Me.刪除拆分資料_bt.Text = "刪除拆分資料"
        Me.刪除拆分資料_bt.UseVisualStyleBackColor = True
        '
        '匯率為1_bt
        '
        Me.匯率為1_bt.Location = New System.Drawing.Point(1586, 12)
        Me.匯率為1_bt.Name = "匯率為1_bt"
        Me.匯率為1_bt.Size = New System.Drawing.Size(90, 30)
        Me.匯率為1_bt.TabIndex = 8
        Me.匯率為1_bt.Text = "匯率為1"
        Me.匯率為1_bt.UseVisualStyleBackColor = True
        '
        '等於零_bt
        '
        Me.等於零_bt.Location = New System.Drawing.Point(1684, 12)
        Me.等於零_bt.Name = "等於零_bt"
        Me.等於零_bt.Size = New System.Drawing.Size(90, 30)
        Me.等於零_bt.TabIndex = 9
        Me.等於零_bt.Text = "等於零"
        Me.等於零_bt.UseVisualStyleBackColor = True
        '
        '等於訂單數_bt
        '
        Me.等於訂單數_bt.Location = New System.Drawing.Point(1782, 12)
        Me.等於訂單數_bt.Name = "等於訂單數_bt"
        Me.等於訂單數_bt.Size = New System.Drawing.Size(90, 30)
        Me.等於訂單數_bt.TabIndex = 10
        Me.等於訂單數_bt.Text = "等於訂單數"
        Me.等於訂單數_bt.UseVisualStyleBackColor = True
        '
        '資料流水號_tb
        '
        Me.資料流水號_tb.Location = New System.Drawing.Point(12, 240)
        Me.資料流水號_tb.Name = "資料流水號_tb"
        Me.資料流水號_tb.Size = New System.Drawing.Size(140, 23)
        Me.資料流水號_tb.TabIndex = 11
        '
        'Currency_lb
        '
        Me.Currency_lb.Location = New System.Drawing.Point(160, 240)
        Me.Currency_lb.Name = "Currency_lb"
        Me.Currency_lb.Size = New System.Drawing.Size(140, 23)
        Me.Currency_lb.TabIndex = 12
        Me.Currency_lb.Text = "Currency"
        '
        'Currency_cb
        '
        Me.Currency_cb.Location = New System.Drawing.Point(308, 240)
        Me.Currency_cb.Name = "Currency_cb"
        Me.Currency_cb.Size = New System.Drawing.Size(140, 23)
        Me.Currency_cb.TabIndex = 13
        '
        '年份_lb
        '
        Me.年份_lb.Location = New System.Drawing.Point(456, 240)
        Me.年份_lb.Name = "年份_lb"
        Me.年份_lb.Size = New System.Drawing.Size(140, 23)
        Me.年份_lb.TabIndex = 14
        Me.年份_lb.Text = "年份"
        '
        '年份_cb
        '
        Me.年份_cb.Location = New System.Drawing.Point(604, 240)
        Me.年份_cb.Name = "年份_cb"
        Me.年份_cb.Size = New System.Drawing.Size(140, 23)
        Me.年份_cb.TabIndex = 15
        '
        '拆分一筆資料_bt
        '
        Me.拆分一筆資料_bt.Location = New System.Drawing.Point(752, 240)
        Me.拆分一筆資料_bt.Name = "拆分一筆資料_bt"
        Me.拆分一筆資料_bt.Size = New System.Drawing.Size(90, 30)
        Me.拆分一筆資料_bt.TabIndex = 16
        Me.拆分一筆資料_bt.Text = "拆分一筆資料"
        Me.拆分一筆資料_bt.UseVisualStyleBackColor = True
        '
        '客戶訂單號_lb
        '
        Me.客戶訂單號_lb.Location = New System.Drawing.Point(850, 240)
        Me.客戶訂單號_lb.Name = "客戶訂單號_lb"
        Me.客戶訂單號_lb.Size = New System.Drawing.Size(140, 23)
        Me.客戶訂單號_lb.TabIndex = 17
        Me.客戶訂單號_lb.Text = "客戶訂單號"
        '
        '楦型_lb
        '
        Me.楦型_lb.Location = New System.Drawing.Point(998, 240)
        Me.楦型_lb.Name = "楦型_lb"
        Me.楦型_lb.Size = New System.Drawing.Size(140, 23)
        Me.楦型_lb.TabIndex = 18
        Me.楦型_lb.Text = "楦型"
        '
        '顏色_lb
        '
        Me.顏色_lb.Location = New System.Drawing.Point(1146, 240)
        Me.顏色_lb.Name = "顏色_lb"
        Me.顏色_lb.Size = New System.Drawing.Size(140, 23)
        Me.顏色_lb.TabIndex = 19
        Me.顏色_lb.Text = "顏色"
        '
        '形體號碼_lb
        '
        Me.形體號碼_lb.Location = New System.Drawing.Point(1294, 240)
        Me.形體號碼_lb.Name = "形體號碼_lb"
        Me.形體號碼_lb.Size = New System.Drawing.Size(140, 23)
        Me.形體號碼_lb.TabIndex = 20
        Me.形體號碼_lb.Text = "形體號碼"
        '
        '楦型_tb
        '
        Me.楦型_tb.Location = New System.Drawing.Point(1442, 240)
        Me.楦型_tb.Name = "楦型_tb"
        Me.楦型_tb.Size = New System.Drawing.Size(140, 23)
        Me.楦型_tb.TabIndex = 21
        '
        '顏色_tb
        '
        Me.顏色_tb.Location = New System.Drawing.Point(1590, 240)
        Me.顏色_tb.Name = "顏色_tb"
        Me.顏色_tb.Size = New System.Drawing.Size(140, 23)
        Me.顏色_tb.TabIndex = 22
        '
        '形體號碼_tb
        '
        Me.形體號碼_tb.Location = New System.Drawing.Point(1738, 240)
        Me.形體號碼_tb.Name = "形體號碼_tb"
        Me.形體號碼_tb.Size = New System.Drawing.Size(140, 23)
        Me.形體號碼_tb.TabIndex = 23
        '
        '客戶訂單號_tb
        '
        Me.客戶訂單號_tb.Location = New System.Drawing.Point(12, 278)
        Me.客戶訂單號_tb.Name = "客戶訂單號_tb"
        Me.客戶訂單號_tb.Size = New System.Drawing.Size(140, 23)
        Me.客戶訂單號_tb.TabIndex = 24
        '
        '文字提示_lb
        '
        Me.文字提示_lb.Location = New System.Drawing.Point(160, 278)
        Me.文字提示_lb.Name = "文字提示_lb"
        Me.文字提示_lb.Size = New System.Drawing.Size(140, 23)
        Me.文字提示_lb.TabIndex = 25
        Me.文字提示_lb.Text = "文字提示"
        '
        '文字提示2_lb
        '
        Me.文字提示2_lb.Location = New System.Drawing.Point(308, 278)
        Me.文字提示2_lb.Name = "文字提示2_lb"
        Me.文字提示2_lb.Size = New System.Drawing.Size(140, 23)
        Me.文字提示2_lb.TabIndex = 26
        Me.文字提示2_lb.Text = "文字提示2"
        '
        '文字提示1_lb
        '
        Me.文字提示1_lb.Location = New System.Drawing.Point(456, 278)
        Me.文字提示1_lb.Name = "文字提示1_lb"
        Me.文字提示1_lb.Size = New System.Drawing.Size(140, 23)
        Me.文字提示1_lb.TabIndex = 27
        Me.文字提示1_lb.Text = "文字提示1"
        '
        '修改_bt
        '
        Me.修改_bt.Location = New System.Drawing.Point(604, 278)
        Me.修改_bt.Name = "修改_bt"
        Me.修改_bt.Size = New System.Drawing.Size(90, 30)
        Me.修改_bt.TabIndex = 28
        Me.修改_bt.Text = "修改"
        Me.修改_bt.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(702, 278)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(90, 30)
        Me.列印_bt.TabIndex = 29
        Me.列印_bt.Text = "列印"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '重新讀取_bt
        '
        Me.重新讀取_bt.Location = New System.Drawing.Point(800, 278)
        Me.重新讀取_bt.Name = "重新讀取_bt"
        Me.重新讀取_bt.Size = New System.Drawing.Size(90, 30)
        Me.重新讀取_bt.TabIndex = 30
        Me.重新讀取_bt.Text = "重新讀取"
        Me.重新讀取_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(898, 278)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(90, 30)
        Me.刪除_bt.TabIndex = 31
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '存檔_bt
        '
        Me.存檔_bt.Location = New System.Drawing.Point(996, 278)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(90, 30)
        Me.存檔_bt.TabIndex = 32
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        '
        '未收款項_lb
        '
        Me.未收款項_lb.Location = New System.Drawing.Point(1094, 278)
        Me.未收款項_lb.Name = "未收款項_lb"
        Me.未收款項_lb.Size = New System.Drawing.Size(140, 23)
        Me.未收款項_lb.TabIndex = 33
        Me.未收款項_lb.Text = "未收款項"
        '
        'COST客戶付款_tb
        '
        Me.COST客戶付款_tb.Location = New System.Drawing.Point(1242, 278)
        Me.COST客戶付款_tb.Name = "COST客戶付款_tb"
        Me.COST客戶付款_tb.Size = New System.Drawing.Size(140, 23)
        Me.COST客戶付款_tb.TabIndex = 34
        '
        '已建檔_ch
        '
        Me.已建檔_ch.Location = New System.Drawing.Point(1390, 278)
        Me.已建檔_ch.Name = "已建檔_ch"
        Me.已建檔_ch.Size = New System.Drawing.Size(140, 23)
        Me.已建檔_ch.TabIndex = 35
        Me.已建檔_ch.Text = "已建檔"
        Me.已建檔_ch.UseVisualStyleBackColor = True
        '
        '未建檔_ch
        '
        Me.未建檔_ch.Location = New System.Drawing.Point(1538, 278)
        Me.未建檔_ch.Name = "未建檔_ch"
        Me.未建檔_ch.Size = New System.Drawing.Size(140, 23)
        Me.未建檔_ch.TabIndex = 36
        Me.未建檔_ch.Text = "未建檔"
        Me.未建檔_ch.UseVisualStyleBackColor = True
        '
        '關鍵字查詢_bt
        '
        Me.關鍵字查詢_bt.Location = New System.Drawing.Point(1686, 278)
        Me.關鍵字查詢_bt.Name = "關鍵字查詢_bt"
        Me.關鍵字查詢_bt.Size = New System.Drawing.Size(90, 30)
        Me.關鍵字查詢_bt.TabIndex = 37
        Me.關鍵字查詢_bt.Text = "關鍵字查詢"
        Me.關鍵字查詢_bt.UseVisualStyleBackColor = True
        '
        '資料尚未存檔_lb
        '
        Me.資料尚未存檔_lb.Location = New System.Drawing.Point(12, 316)
        Me.資料尚未存檔_lb.Name = "資料尚未存檔_lb"
        Me.資料尚未存檔_lb.Size = New System.Drawing.Size(140, 23)
        Me.資料尚未存檔_lb.TabIndex = 38
        Me.資料尚未存檔_lb.Text = "資料尚未存檔"
        '
        '匯總分頁_bt
        '
        Me.匯總分頁_bt.Location = New System.Drawing.Point(160, 316)
        Me.匯總分頁_bt.Name = "匯總分頁_bt"
        Me.匯總分頁_bt.Size = New System.Drawing.Size(90, 30)
        Me.匯總分頁_bt.TabIndex = 39
        Me.匯總分頁_bt.Text = "匯總分頁"
        Me.匯總分頁_bt.UseVisualStyleBackColor = True
        '
        '預收款項_lb
        '
        Me.預收款項_lb.Location = New System.Drawing.Point(258, 316)
        Me.預收款項_lb.Name = "預收款項_lb"
        Me.預收款項_lb.Size = New System.Drawing.Size(140, 23)
        Me.預收款項_lb.TabIndex = 40
        Me.預收款項_lb.Text = "預收款項"
        '
        'LAND未收款項_tb
        '
        Me.LAND未收款項_tb.Location = New System.Drawing.Point(406, 316)
        Me.LAND未收款項_tb.Name = "LAND未收款項_tb"
        Me.LAND未收款項_tb.Size = New System.Drawing.Size(140, 23)
        Me.LAND未收款項_tb.TabIndex = 41
        '
        '客戶付款_lb
        '
        Me.客戶付款_lb.Location = New System.Drawing.Point(554, 316)
        Me.客戶付款_lb.Name = "客戶付款_lb"
        Me.客戶付款_lb.Size = New System.Drawing.Size(140, 23)
        Me.客戶付款_lb.TabIndex = 42
        Me.客戶付款_lb.Text = "客戶付款"
        '
        'LAND客戶付款_tb
        '
        Me.LAND客戶付款_tb.Location = New System.Drawing.Point(702, 316)
        Me.LAND客戶付款_tb.Name = "LAND客戶付款_tb"
        Me.LAND客戶付款_tb.Size = New System.Drawing.Size(140, 23)
        Me.LAND客戶付款_tb.TabIndex = 43
        '
        'FIRSTCOST_lb
        '
        Me.FIRSTCOST_lb.Location = New System.Drawing.Point(850, 316)
        Me.FIRSTCOST_lb.Name = "FIRSTCOST_lb"
        Me.FIRSTCOST_lb.Size = New System.Drawing.Size(140, 23)
        Me.FIRSTCOST_lb.TabIndex = 44
        Me.FIRSTCOST_lb.Text = "FIRSTCOST"
        '
        'FIRST銷售金額_tb
        '
        Me.FIRST銷售金額_tb.Location = New System.Drawing.Point(998, 316)
        Me.FIRST銷售金額_tb.Name = "FIRST銷售金額_tb"
        Me.FIRST銷售金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.FIRST銷售金額_tb.TabIndex = 45
        '
        'LANDEDBRANDED_lb
        '
        Me.LANDEDBRANDED_lb.Location = New System.Drawing.Point(1146, 316)
        Me.LANDEDBRANDED_lb.Name = "LANDEDBRANDED_lb"
        Me.LANDEDBRANDED_lb.Size = New System.Drawing.Size(140, 23)
        Me.LANDEDBRANDED_lb.TabIndex = 46
        Me.LANDEDBRANDED_lb.Text = "LANDEDBRANDED"
        '
        'LAND銷售金額_tb
        '
        Me.LAND銷售金額_tb.Location = New System.Drawing.Point(1294, 316)
        Me.LAND銷售金額_tb.Name = "LAND銷售金額_tb"
        Me.LAND銷售金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.LAND銷售金額_tb.TabIndex = 47
        '
        '總雙數_lb
        '
        Me.總雙數_lb.Location = New System.Drawing.Point(1442, 316)
        Me.總雙數_lb.Name = "總雙數_lb"
        Me.總雙數_lb.Size = New System.Drawing.Size(140, 23)
        Me.總雙數_lb.TabIndex = 48
        Me.總雙數_lb.Text = "總雙數"
        '
        'LAND總雙數_tb
        '
        Me.LAND總雙數_tb.Location = New System.Drawing.Point(1590, 316)
        Me.LAND總雙數_tb.Name = "LAND總雙數_tb"
        Me.LAND總雙數_tb.Size = New System.Drawing.Size(140, 23)
        Me.LAND總雙數_tb.TabIndex = 49
        '
        '返回_bt
        '
        Me.返回_bt.Location = New System.Drawing.Point(1738, 316)
        Me.返回_bt.Name = "返回_bt"
        Me.返回_bt.Size = New System.Drawing.Size(90, 30)
        Me.返回_bt.TabIndex = 50
        Me.返回_bt.Text = "返回"
        Me.返回_bt.UseVisualStyleBackColor = True
        '
        '訂單流水號_lb
        '
        Me.訂單流水號_lb.Location = New System.Drawing.Point(12, 354)
        Me.訂單流水號_lb.Name = "訂單流水號_lb"
        Me.訂單流水號_lb.Size = New System.Drawing.Size(140, 23)
        Me.訂單流水號_lb.TabIndex = 51
        Me.訂單流水號_lb.Text = "訂單流水號"
        '
        '訂單流水號_tb
        '
        Me.訂單流水號_tb.Location = New System.Drawing.Point(160, 354)
        Me.訂單流水號_tb.Name = "訂單流水號_tb"
        Me.訂單流水號_tb.Size = New System.Drawing.Size(140, 23)
        Me.訂單流水號_tb.TabIndex = 52
        '
        '利潤拆分_bt
        '
        Me.利潤拆分_bt.Location = New System.Drawing.Point(308, 354)
        Me.利潤拆分_bt.Name = "利潤拆分_bt"
        Me.利潤拆分_bt.Size = New System.Drawing.Size(90, 30)
        Me.利潤拆分_bt.TabIndex = 53
        Me.利潤拆分_bt.Text = "利潤拆分"
        Me.利潤拆分_bt.UseVisualStyleBackColor = True
        '
        '成本組成_bt
        '
        Me.成本組成_bt.Location = New System.Drawing.Point(406, 354)
        Me.成本組成_bt.Name = "成本組成_bt"
        Me.成本組成_bt.Size = New System.Drawing.Size(90, 30)
        Me.成本組成_bt.TabIndex = 54
        Me.成本組成_bt.Text = "成本組成"
        Me.成本組成_bt.UseVisualStyleBackColor = True
        '
        '清單1_dgv
        '
        Me.清單1_dgv.Location = New System.Drawing.Point(504, 354)
        Me.清單1_dgv.Name = "清單1_dgv"
        Me.清單1_dgv.Size = New System.Drawing.Size(420, 220)
        Me.清單1_dgv.TabIndex = 55
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        '清單2_dgv
        '
        Me.清單2_dgv.Location = New System.Drawing.Point(932, 354)
        Me.清單2_dgv.Name = "清單2_dgv"
        Me.清單2_dgv.Size = New System.Drawing.Size(420, 220)
        Me.清單2_dgv.TabIndex = 56
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(1360, 354)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(460, 330)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.Text = "GroupBox1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FIRST總雙數_tb)
        Me.GroupBox2.Controls.Add(Me.銷售金額_lb)
        Me.GroupBox2.Controls.Add(Me.COST未收款項_tb)
        Me.GroupBox2.Controls.Add(Me.LAND預收款項_tb)
        Me.GroupBox2.Controls.Add(Me.COST預收款項_tb)
        Me.GroupBox2.Controls.Add(Me.COST成本金額_tb)
        Me.GroupBox2.Controls.Add(Me.LAND成本金額_tb)
        Me.GroupBox2.Controls.Add(Me.成本金額_lb)
        Me.GroupBox2.Controls.Add(Me.COST利潤_tb)
        Me.GroupBox2.Controls.Add(Me.LAND利潤_tb)
        Me.GroupBox2.Controls.Add(Me.利潤_lb)
        Me.GroupBox2.Controls.Add(Me.COST實際收款_tb)
        Me.GroupBox2.Controls.Add(Me.LAND實際收款_tb)
        Me.GroupBox2.Controls.Add(Me.實際收款_lb)
        Me.GroupBox2.Controls.Add(Me.總實際收款_tb)
        Me.GroupBox2.Controls.Add(Me.合計利潤_tb)
        Me.GroupBox2.Controls.Add(Me.合計成本金額_tb)
        Me.GroupBox2.Controls.Add(Me.合計預收款項_tb)
        Me.GroupBox2.Controls.Add(Me.合計未收款項_tb)
        Me.GroupBox2.Controls.Add(Me.合計總雙數_tb)
        Me.GroupBox2.Controls.Add(Me.合計客戶付款_tb)
        Me.GroupBox2.Controls.Add(Me.合計銷售金額_tb)
        Me.GroupBox2.Controls.Add(Me.合計_lb)
        Me.GroupBox2.Controls.Add(Me.文字提示3_lb)
        Me.GroupBox2.Controls.Add(Me.應收應付_tb)
        Me.GroupBox2.Controls.Add(Me.文字提示4_lb)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 692)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(460, 330)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.Text = "GroupBox2"
        '
        'FIRST總雙數_tb
        '
        Me.FIRST總雙數_tb.Location = New System.Drawing.Point(20, 20)
        Me.FIRST總雙數_tb.Name = "FIRST總雙數_tb"
        Me.FIRST總雙數_tb.Size = New System.Drawing.Size(140, 23)
        Me.FIRST總雙數_tb.TabIndex = 59
        '
        '銷售金額_lb
        '
        Me.銷售金額_lb.Location = New System.Drawing.Point(168, 20)
        Me.銷售金額_lb.Name = "銷售金額_lb"
        Me.銷售金額_lb.Size = New System.Drawing.Size(140, 23)
        Me.銷售金額_lb.TabIndex = 60
        Me.銷售金額_lb.Text = "銷售金額"
        '
        'COST未收款項_tb
        '
        Me.COST未收款項_tb.Location = New System.Drawing.Point(20, 51)
        Me.COST未收款項_tb.Name = "COST未收款項_tb"
        Me.COST未收款項_tb.Size = New System.Drawing.Size(140, 23)
        Me.COST未收款項_tb.TabIndex = 61
        '
        'LAND預收款項_tb
        '
        Me.LAND預收款項_tb.Location = New System.Drawing.Point(168, 51)
        Me.LAND預收款項_tb.Name = "LAND預收款項_tb"
        Me.LAND預收款項_tb.Size = New System.Drawing.Size(140, 23)
        Me.LAND預收款項_tb.TabIndex = 62
        '
        'COST預收款項_tb
        '
        Me.COST預收款項_tb.Location = New System.Drawing.Point(20, 82)
        Me.COST預收款項_tb.Name = "COST預收款項_tb"
        Me.COST預收款項_tb.Size = New System.Drawing.Size(140, 23)
        Me.COST預收款項_tb.TabIndex = 63
        '
        'COST成本金額_tb
        '
        Me.COST成本金額_tb.Location = New System.Drawing.Point(168, 82)
        Me.COST成本金額_tb.Name = "COST成本金額_tb"
        Me.COST成本金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.COST成本金額_tb.TabIndex = 64
        '
        'LAND成本金額_tb
        '
        Me.LAND成本金額_tb.Location = New System.Drawing.Point(20, 113)
        Me.LAND成本金額_tb.Name = "LAND成本金額_tb"
        Me.LAND成本金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.LAND成本金額_tb.TabIndex = 65
        '
        '成本金額_lb
        '
        Me.成本金額_lb.Location = New System.Drawing.Point(168, 113)
        Me.成本金額_lb.Name = "成本金額_lb"
        Me.成本金額_lb.Size = New System.Drawing.Size(140, 23)
        Me.成本金額_lb.TabIndex = 66
        Me.成本金額_lb.Text = "成本金額"
        '
        'COST利潤_tb
        '
        Me.COST利潤_tb.Location = New System.Drawing.Point(20, 144)
        Me.COST利潤_tb.Name = "COST利潤_tb"
        Me.COST利潤_tb.Size = New System.Drawing.Size(140, 23)
        Me.COST利潤_tb.TabIndex = 67
        '
        'LAND利潤_tb
        '
        Me.LAND利潤_tb.Location = New System.Drawing.Point(168, 144)
        Me.LAND利潤_tb.Name = "LAND利潤_tb"
        Me.LAND利潤_tb.Size = New System.Drawing.Size(140, 23)
        Me.LAND利潤_tb.TabIndex = 68
        '
        '利潤_lb
        '
        Me.利潤_lb.Location = New System.Drawing.Point(20, 175)
        Me.利潤_lb.Name = "利潤_lb"
        Me.利潤_lb.Size = New System.Drawing.Size(140, 23)
        Me.利潤_lb.TabIndex = 69
        Me.利潤_lb.Text = "利潤"
        '
        'COST實際收款_tb
        '
        Me.COST實際收款_tb.Location = New System.Drawing.Point(168, 175)
        Me.COST實際收款_tb.Name = "COST實際收款_tb"
        Me.COST實際收款_tb.Size = New System.Drawing.Size(140, 23)
        Me.COST實際收款_tb.TabIndex = 70
        '
        'LAND實際收款_tb
        '
        Me.LAND實際收款_tb.Location = New System.Drawing.Point(20, 206)
        Me.LAND實際收款_tb.Name = "LAND實際收款_tb"
        Me.LAND實際收款_tb.Size = New System.Drawing.Size(140, 23)
        Me.LAND實際收款_tb.TabIndex = 71
        '
        '實際收款_lb
        '
        Me.實際收款_lb.Location = New System.Drawing.Point(168, 206)
        Me.實際收款_lb.Name = "實際收款_lb"
        Me.實際收款_lb.Size = New System.Drawing.Size(140, 23)
        Me.實際收款_lb.TabIndex = 72
        Me.實際收款_lb.Text = "實際收款"
        '
        '總實際收款_tb
        '
        Me.總實際收款_tb.Location = New System.Drawing.Point(20, 237)
        Me.總實際收款_tb.Name = "總實際收款_tb"
        Me.總實際收款_tb.Size = New System.Drawing.Size(140, 23)
        Me.總實際收款_tb.TabIndex = 73
        '
        '合計利潤_tb
        '
        Me.合計利潤_tb.Location = New System.Drawing.Point(168, 237)
        Me.合計利潤_tb.Name = "合計利潤_tb"
        Me.合計利潤_tb.Size = New System.Drawing.Size(140, 23)
        Me.合計利潤_tb.TabIndex = 74
        '
        '合計成本金額_tb
        '
        Me.合計成本金額_tb.Location = New System.Drawing.Point(20, 268)
        Me.合計成本金額_tb.Name = "合計成本金額_tb"
        Me.合計成本金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.合計成本金額_tb.TabIndex = 75
        '
        '合計預收款項_tb
        '
        Me.合計預收款項_tb.Location = New System.Drawing.Point(168, 268)
        Me.合計預收款項_tb.Name = "合計預收款項_tb"
        Me.合計預收款項_tb.Size = New System.Drawing.Size(140, 23)
        Me.合計預收款項_tb.TabIndex = 76
        '
        '合計未收款項_tb
        '
        Me.合計未收款項_tb.Location = New System.Drawing.Point(20, 299)
        Me.合計未收款項_tb.Name = "合計未收款項_tb"
        Me.合計未收款項_tb.Size = New System.Drawing.Size(140, 23)
        Me.合計未收款項_tb.TabIndex = 77
        '
        '合計總雙數_tb
        '
        Me.合計總雙數_tb.Location = New System.Drawing.Point(168, 299)
        Me.合計總雙數_tb.Name = "合計總雙數_tb"
        Me.合計總雙數_tb.Size = New System.Drawing.Size(140, 23)
        Me.合計總雙數_tb.TabIndex = 78
        '
        '合計客戶付款_tb
        '
        Me.合計客戶付款_tb.Location = New System.Drawing.Point(20, 330)
        Me.合計客戶付款_tb.Name = "合計客戶付款_tb"
        Me.合計客戶付款_tb.Size = New System.Drawing.Size(140, 23)
        Me.合計客戶付款_tb.TabIndex = 79
        '
        '合計銷售金額_tb
        '
        Me.合計銷售金額_tb.Location = New System.Drawing.Point(168, 330)
        Me.合計銷售金額_tb.Name = "合計銷售金額_tb"
        Me.合計銷售金額_tb.Size = New System.Drawing.Size(140, 23)
        Me.合計銷售金額_tb.TabIndex = 80
        '
        '合計_lb
        '
        Me.合計_lb.Location = New System.Drawing.Point(20, 361)
        Me.合計_lb.Name = "合計_lb"
        Me.合計_lb.Size = New System.Drawing.Size(140, 23)
        Me.合計_lb.TabIndex = 81
        Me.合計_lb.Text = "合計"
        '
        '文字提示3_lb
        '
        Me.文字提示3_lb.Location = New System.Drawing.Point(168, 361)
        Me.文字提示3_lb.Name = "文字提示3_lb"
        Me.文字提示3_lb.Size = New System.Drawing.Size(140, 23)
        Me.文字提示3_lb.TabIndex = 82
        Me.文字提示3_lb.Text = "文字提示3"
        '
        '應收應付_tb
        '
        Me.應收應付_tb.Location = New System.Drawing.Point(20, 392)
        Me.應收應付_tb.Name = "應收應付_tb"
        Me.應收應付_tb.Size = New System.Drawing.Size(140, 23)
        Me.應收應付_tb.TabIndex = 83
        '
        '文字提示4_lb
        '
        Me.文字提示4_lb.Location = New System.Drawing.Point(168, 392)
        Me.文字提示4_lb.Name = "文字提示4_lb"
        Me.文字提示4_lb.Size = New System.Drawing.Size(140, 23)
        Me.文字提示4_lb.TabIndex = 84
        Me.文字提示4_lb.Text = "文字提示4"
        '
        '訂單價格利潤明細表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.訂單屬性_cb)
        Me.Controls.Add(Me.訂單屬性_lb)
        Me.Controls.Add(Me.未完成流水號清單_lb)
        Me.Controls.Add(Me.未完成流水號清單_dgv)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TextBox18)
        Me.Controls.Add(Me.利潤表流水號_tb)
        Me.Controls.Add(Me.刪除拆分資料_bt)
        Me.Controls.Add(Me.匯率為1_bt)
        Me.Controls.Add(Me.等於零_bt)
        Me.Controls.Add(Me.等於訂單數_bt)
        Me.Controls.Add(Me.資料流水號_tb)
        Me.Controls.Add(Me.Currency_lb)
        Me.Controls.Add(Me.Currency_cb)
        Me.Controls.Add(Me.年份_lb)
        Me.Controls.Add(Me.年份_cb)
        Me.Controls.Add(Me.拆分一筆資料_bt)
        Me.Controls.Add(Me.客戶訂單號_lb)
        Me.Controls.Add(Me.楦型_lb)
        Me.Controls.Add(Me.顏色_lb)
        Me.Controls.Add(Me.形體號碼_lb)
        Me.Controls.Add(Me.楦型_tb)
        Me.Controls.Add(Me.顏色_tb)
        Me.Controls.Add(Me.形體號碼_tb)
        Me.Controls.Add(Me.客戶訂單號_tb)
        Me.Controls.Add(Me.文字提示_lb)
        Me.Controls.Add(Me.文字提示2_lb)
        Me.Controls.Add(Me.文字提示1_lb)
        Me.Controls.Add(Me.修改_bt)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.重新讀取_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.存檔_bt)
        Me.Controls.Add(Me.未收款項_lb)
        Me.Controls.Add(Me.COST客戶付款_tb)
        Me.Controls.Add(Me.已建檔_ch)
        Me.Controls.Add(Me.未建檔_ch)
        Me.Controls.Add(Me.關鍵字查詢_bt)
        Me.Controls.Add(Me.資料尚未存檔_lb)
        Me.Controls.Add(Me.匯總分頁_bt)
        Me.Controls.Add(Me.預收款項_lb)
        Me.Controls.Add(Me.LAND未收款項_tb)
        Me.Controls.Add(Me.客戶付款_lb)
        Me.Controls.Add(Me.LAND客戶付款_tb)
        Me.Controls.Add(Me.FIRSTCOST_lb)
        Me.Controls.Add(Me.FIRST銷售金額_tb)
        Me.Controls.Add(Me.LANDEDBRANDED_lb)
        Me.Controls.Add(Me.LAND銷售金額_tb)
        Me.Controls.Add(Me.總雙數_lb)
        Me.Controls.Add(Me.LAND總雙數_tb)
        Me.Controls.Add(Me.返回_bt)
        Me.Controls.Add(Me.訂單流水號_lb)
        Me.Controls.Add(Me.訂單流水號_tb)
        Me.Controls.Add(Me.利潤拆分_bt)
        Me.Controls.Add(Me.成本組成_bt)
        Me.Controls.Add(Me.清單1_dgv)
        Me.Controls.Add(Me.清單2_dgv)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "訂單價格利潤明細表"
        Me.Text = "訂單價格利潤明細表"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
