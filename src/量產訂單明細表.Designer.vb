Partial Class 量產訂單明細表
    Inherits System.Windows.Forms.Form

    'NOTE: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.合計17_tb = New System.Windows.Forms.TextBox()
        Me.合計15_tb = New System.Windows.Forms.TextBox()
        Me.新增清單6_bt = New System.Windows.Forms.Button()
        Me.CustomerRequisition_tb = New System.Windows.Forms.TextBox()
        Me.CustomerRequisition_lb = New System.Windows.Forms.Label()
        Me.新增清單5_bt = New System.Windows.Forms.Button()
        Me.新增清單4_bt = New System.Windows.Forms.Button()
        Me.新增清單1_bt = New System.Windows.Forms.Button()
        Me.新增清單_bt = New System.Windows.Forms.Button()
        Me.新增清單3_bt = New System.Windows.Forms.Button()
        Me.Remark_lb = New System.Windows.Forms.Label()
        Me.Remark_cb = New System.Windows.Forms.ComboBox()
        Me.ToPort_cb = New System.Windows.Forms.ComboBox()
        Me.FromPort_cb = New System.Windows.Forms.ComboBox()
        Me.Terms_cb = New System.Windows.Forms.ComboBox()
        Me.Delivery_cb = New System.Windows.Forms.ComboBox()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.資料刪除_bt = New System.Windows.Forms.Button()
        Me.資料存檔_bt = New System.Windows.Forms.Button()
        Me.TotalNumber_lb = New System.Windows.Forms.Label()
        Me.TotalNumber_tb = New System.Windows.Forms.TextBox()
        Me.合計_lb = New System.Windows.Forms.Label()
        Me.合計20_tb = New System.Windows.Forms.TextBox()
        Me.合計19_tb = New System.Windows.Forms.TextBox()
        Me.合計18_tb = New System.Windows.Forms.TextBox()
        Me.合計16_tb = New System.Windows.Forms.TextBox()
        Me.合計14_tb = New System.Windows.Forms.TextBox()
        Me.合計13_tb = New System.Windows.Forms.TextBox()
        Me.合計12_tb = New System.Windows.Forms.TextBox()
        Me.合計11_tb = New System.Windows.Forms.TextBox()
        Me.合計10_tb = New System.Windows.Forms.TextBox()
        Me.合計9_tb = New System.Windows.Forms.TextBox()
        Me.合計8_tb = New System.Windows.Forms.TextBox()
        Me.合計7_tb = New System.Windows.Forms.TextBox()
        Me.合計6_tb = New System.Windows.Forms.TextBox()
        Me.合計5_tb = New System.Windows.Forms.TextBox()
        Me.合計4_tb = New System.Windows.Forms.TextBox()
        Me.合計3_tb = New System.Windows.Forms.TextBox()
        Me.合計2_tb = New System.Windows.Forms.TextBox()
        Me.清空3_bt = New System.Windows.Forms.Button()
        Me.ETADate_lb = New System.Windows.Forms.Label()
        Me.日期5_dtp = New System.Windows.Forms.DateTimePicker()
        Me.工廠_tb = New System.Windows.Forms.TextBox()
        Me.清空5_bt = New System.Windows.Forms.Button()
        Me.清空4_bt = New System.Windows.Forms.Button()
        Me.清空2_bt = New System.Windows.Forms.Button()
        Me.清空1_bt = New System.Windows.Forms.Button()
        Me.清空_bt = New System.Windows.Forms.Button()
        Me.交期_lb = New System.Windows.Forms.Label()
        Me.日期7_dtp = New System.Windows.Forms.DateTimePicker()
        Me.下單日_lb = New System.Windows.Forms.Label()
        Me.日期6_dtp = New System.Windows.Forms.DateTimePicker()
        Me.工廠_lb = New System.Windows.Forms.Label()
        Me.訂單號_lb = New System.Windows.Forms.Label()
        Me.訂單號_tb = New System.Windows.Forms.TextBox()
        Me.DeliveryAddress_lb = New System.Windows.Forms.Label()
        Me.DeliveryAddress_tb = New System.Windows.Forms.TextBox()
        Me.SalesOrder_tb = New System.Windows.Forms.TextBox()
        Me.SalesOrder_lb = New System.Windows.Forms.Label()
        Me.ShipDate_lb = New System.Windows.Forms.Label()
        Me.日期4_dtp = New System.Windows.Forms.DateTimePicker()
        Me.CustomerName_tb = New System.Windows.Forms.TextBox()
        Me.CustomerName_lb = New System.Windows.Forms.Label()
        Me.Modified_lb = New System.Windows.Forms.Label()
        Me.日期3_dtp = New System.Windows.Forms.DateTimePicker()
        Me.VendorReference_tb = New System.Windows.Forms.TextBox()
        Me.VendorReference_lb = New System.Windows.Forms.Label()
        Me.ShippingCarrier_tb = New System.Windows.Forms.TextBox()
        Me.ShippingCarrier_lb = New System.Windows.Forms.Label()
        Me.ToPort_lb = New System.Windows.Forms.Label()
        Me.FromPort_lb = New System.Windows.Forms.Label()
        Me.OrgShipDate_lb = New System.Windows.Forms.Label()
        Me.日期1_dtp = New System.Windows.Forms.DateTimePicker()
        Me.住址_lb = New System.Windows.Forms.Label()
        Me.姓名_lb = New System.Windows.Forms.Label()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.Terms_lb = New System.Windows.Forms.Label()
        Me.Delivery_lb = New System.Windows.Forms.Label()
        Me.Vendor_lb = New System.Windows.Forms.Label()
        Me.Vendor_tb = New System.Windows.Forms.TextBox()
        Me.Brand_cb = New System.Windows.Forms.ComboBox()
        Me.Brand_lb = New System.Windows.Forms.Label()
        Me.CreatedDate_lb = New System.Windows.Forms.Label()
        Me.日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Number_lb = New System.Windows.Forms.Label()
        Me.Number_tb = New System.Windows.Forms.TextBox()
        Me.表單3_dgv = New System.Windows.Forms.DataGridView()
        Me.返回訂單控制表_bt = New System.Windows.Forms.Button()
        Me.合計_tb = New System.Windows.Forms.TextBox()
        Me.合計1_tb = New System.Windows.Forms.TextBox()
        Me.表單2_dgv = New System.Windows.Forms.DataGridView()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.文字提醒_lb = New System.Windows.Forms.Label()
        Me.表單1_dgv = New System.Windows.Forms.DataGridView()
        Me.訂單附件導入_bt = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.WebBrowser2 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.文字提醒2_lb = New System.Windows.Forms.Label()
        Me.復原_bt = New System.Windows.Forms.Button()
        Me.放大_bt = New System.Windows.Forms.Button()
        Me.垂直翻轉_bt = New System.Windows.Forms.Button()
        Me.水平翻轉_bt = New System.Windows.Forms.Button()
        Me.逆時鐘90度旋轉_bt = New System.Windows.Forms.Button()
        Me.順時鐘90度旋轉_bt = New System.Windows.Forms.Button()
        Me.日期2_dtp = New System.Windows.Forms.DateTimePicker()
        Me.更新BUYER_bt = New System.Windows.Forms.Button()
        Me.訂單屬性_tb = New System.Windows.Forms.TextBox()
        Me.訂單屬性_lb = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.表單3_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.表單2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.表單1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(1727, 7)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(180, 199)
        Me.PictureBox1.TabIndex = 650
        Me.PictureBox1.TabStop = False
        '
        '合計17_tb
        '
        Me.合計17_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計17_tb.ForeColor = System.Drawing.Color.Black
        Me.合計17_tb.Location = New System.Drawing.Point(1363, 586)
        Me.合計17_tb.Name = "合計17_tb"
        Me.合計17_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計17_tb.TabIndex = 647
        '
        '合計15_tb
        '
        Me.合計15_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計15_tb.ForeColor = System.Drawing.Color.Black
        Me.合計15_tb.Location = New System.Drawing.Point(1267, 586)
        Me.合計15_tb.Name = "合計15_tb"
        Me.合計15_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計15_tb.TabIndex = 646
        '
        '新增清單6_bt
        '
        Me.新增清單6_bt.ForeColor = System.Drawing.Color.Olive
        Me.新增清單6_bt.Location = New System.Drawing.Point(923, 110)
        Me.新增清單6_bt.Name = "新增清單6_bt"
        Me.新增清單6_bt.Size = New System.Drawing.Size(76, 24)
        Me.新增清單6_bt.TabIndex = 639
        Me.新增清單6_bt.Text = "新增清單"
        Me.新增清單6_bt.UseVisualStyleBackColor = True
        '
        'CustomerRequisition_tb
        '
        Me.CustomerRequisition_tb.ForeColor = System.Drawing.Color.Black
        Me.CustomerRequisition_tb.Location = New System.Drawing.Point(713, 111)
        Me.CustomerRequisition_tb.Name = "CustomerRequisition_tb"
        Me.CustomerRequisition_tb.Size = New System.Drawing.Size(137, 23)
        Me.CustomerRequisition_tb.TabIndex = 637
        '
        'CustomerRequisition_lb
        '
        Me.CustomerRequisition_lb.AutoSize = True
        Me.CustomerRequisition_lb.Location = New System.Drawing.Point(585, 114)
        Me.CustomerRequisition_lb.Name = "CustomerRequisition_lb"
        Me.CustomerRequisition_lb.Size = New System.Drawing.Size(128, 16)
        Me.CustomerRequisition_lb.TabIndex = 636
        Me.CustomerRequisition_lb.Text = "Customer Requisition"
        '
        '新增清單5_bt
        '
        Me.新增清單5_bt.ForeColor = System.Drawing.Color.Olive
        Me.新增清單5_bt.Location = New System.Drawing.Point(854, 58)
        Me.新增清單5_bt.Name = "新增清單5_bt"
        Me.新增清單5_bt.Size = New System.Drawing.Size(76, 24)
        Me.新增清單5_bt.TabIndex = 631
        Me.新增清單5_bt.Text = "新增清單"
        Me.新增清單5_bt.UseVisualStyleBackColor = True
        '
        '新增清單4_bt
        '
        Me.新增清單4_bt.ForeColor = System.Drawing.Color.Olive
        Me.新增清單4_bt.Location = New System.Drawing.Point(854, 31)
        Me.新增清單4_bt.Name = "新增清單4_bt"
        Me.新增清單4_bt.Size = New System.Drawing.Size(76, 24)
        Me.新增清單4_bt.TabIndex = 630
        Me.新增清單4_bt.Text = "新增清單"
        Me.新增清單4_bt.UseVisualStyleBackColor = True
        '
        '新增清單1_bt
        '
        Me.新增清單1_bt.ForeColor = System.Drawing.Color.Olive
        Me.新增清單1_bt.Location = New System.Drawing.Point(203, 180)
        Me.新增清單1_bt.Name = "新增清單1_bt"
        Me.新增清單1_bt.Size = New System.Drawing.Size(76, 24)
        Me.新增清單1_bt.TabIndex = 629
        Me.新增清單1_bt.Text = "新增清單"
        Me.新增清單1_bt.UseVisualStyleBackColor = True
        '
        '新增清單_bt
        '
        Me.新增清單_bt.ForeColor = System.Drawing.Color.Olive
        Me.新增清單_bt.Location = New System.Drawing.Point(203, 142)
        Me.新增清單_bt.Name = "新增清單_bt"
        Me.新增清單_bt.Size = New System.Drawing.Size(76, 24)
        Me.新增清單_bt.TabIndex = 628
        Me.新增清單_bt.Text = "新增清單"
        Me.新增清單_bt.UseVisualStyleBackColor = True
        '
        '新增清單3_bt
        '
        Me.新增清單3_bt.ForeColor = System.Drawing.Color.Olive
        Me.新增清單3_bt.Location = New System.Drawing.Point(506, 5)
        Me.新增清單3_bt.Name = "新增清單3_bt"
        Me.新增清單3_bt.Size = New System.Drawing.Size(76, 24)
        Me.新增清單3_bt.TabIndex = 627
        Me.新增清單3_bt.Text = "新增清單"
        Me.新增清單3_bt.UseVisualStyleBackColor = True
        '
        'Remark_lb
        '
        Me.Remark_lb.AutoSize = True
        Me.Remark_lb.Location = New System.Drawing.Point(867, 113)
        Me.Remark_lb.Name = "Remark_lb"
        Me.Remark_lb.Size = New System.Drawing.Size(51, 16)
        Me.Remark_lb.TabIndex = 626
        Me.Remark_lb.Text = "Remark"
        '
        'Remark_cb
        '
        Me.Remark_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Remark_cb.FormattingEnabled = True
        Me.Remark_cb.Location = New System.Drawing.Point(860, 136)
        Me.Remark_cb.Name = "Remark_cb"
        Me.Remark_cb.Size = New System.Drawing.Size(137, 24)
        Me.Remark_cb.TabIndex = 625
        '
        'ToPort_cb
        '
        Me.ToPort_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToPort_cb.FormattingEnabled = True
        Me.ToPort_cb.Location = New System.Drawing.Point(713, 58)
        Me.ToPort_cb.Name = "ToPort_cb"
        Me.ToPort_cb.Size = New System.Drawing.Size(137, 24)
        Me.ToPort_cb.TabIndex = 624
        '
        'FromPort_cb
        '
        Me.FromPort_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FromPort_cb.FormattingEnabled = True
        Me.FromPort_cb.Location = New System.Drawing.Point(713, 31)
        Me.FromPort_cb.Name = "FromPort_cb"
        Me.FromPort_cb.Size = New System.Drawing.Size(137, 24)
        Me.FromPort_cb.TabIndex = 623
        '
        'Terms_cb
        '
        Me.Terms_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Terms_cb.FormattingEnabled = True
        Me.Terms_cb.Location = New System.Drawing.Point(67, 180)
        Me.Terms_cb.Name = "Terms_cb"
        Me.Terms_cb.Size = New System.Drawing.Size(130, 24)
        Me.Terms_cb.TabIndex = 622
        '
        'Delivery_cb
        '
        Me.Delivery_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Delivery_cb.FormattingEnabled = True
        Me.Delivery_cb.Location = New System.Drawing.Point(67, 142)
        Me.Delivery_cb.Name = "Delivery_cb"
        Me.Delivery_cb.Size = New System.Drawing.Size(130, 24)
        Me.Delivery_cb.TabIndex = 621
        '
        '列印_bt
        '
        Me.列印_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.列印_bt.ForeColor = System.Drawing.Color.Olive
        Me.列印_bt.Location = New System.Drawing.Point(1689, 211)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(108, 63)
        Me.列印_bt.TabIndex = 619
        Me.列印_bt.Text = "列印"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '資料刪除_bt
        '
        Me.資料刪除_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料刪除_bt.ForeColor = System.Drawing.Color.Red
        Me.資料刪除_bt.Location = New System.Drawing.Point(1689, 276)
        Me.資料刪除_bt.Name = "資料刪除_bt"
        Me.資料刪除_bt.Size = New System.Drawing.Size(108, 30)
        Me.資料刪除_bt.TabIndex = 617
        Me.資料刪除_bt.Text = "資料刪除"
        Me.資料刪除_bt.UseVisualStyleBackColor = True
        '
        '資料存檔_bt
        '
        Me.資料存檔_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.資料存檔_bt.ForeColor = System.Drawing.Color.Blue
        Me.資料存檔_bt.Location = New System.Drawing.Point(1580, 211)
        Me.資料存檔_bt.Name = "資料存檔_bt"
        Me.資料存檔_bt.Size = New System.Drawing.Size(108, 30)
        Me.資料存檔_bt.TabIndex = 615
        Me.資料存檔_bt.Text = "資料存檔"
        Me.資料存檔_bt.UseVisualStyleBackColor = True
        '
        'TotalNumber_lb
        '
        Me.TotalNumber_lb.AutoSize = True
        Me.TotalNumber_lb.Location = New System.Drawing.Point(585, 167)
        Me.TotalNumber_lb.Name = "TotalNumber_lb"
        Me.TotalNumber_lb.Size = New System.Drawing.Size(90, 16)
        Me.TotalNumber_lb.TabIndex = 614
        Me.TotalNumber_lb.Text = "Total Number "
        '
        'TotalNumber_tb
        '
        Me.TotalNumber_tb.ForeColor = System.Drawing.Color.Black
        Me.TotalNumber_tb.Location = New System.Drawing.Point(713, 164)
        Me.TotalNumber_tb.Name = "TotalNumber_tb"
        Me.TotalNumber_tb.Size = New System.Drawing.Size(137, 23)
        Me.TotalNumber_tb.TabIndex = 613
        '
        '合計_lb
        '
        Me.合計_lb.AutoSize = True
        Me.合計_lb.Location = New System.Drawing.Point(422, 588)
        Me.合計_lb.Name = "合計_lb"
        Me.合計_lb.Size = New System.Drawing.Size(32, 16)
        Me.合計_lb.TabIndex = 567
        Me.合計_lb.Text = "合計"
        '
        '合計20_tb
        '
        Me.合計20_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計20_tb.ForeColor = System.Drawing.Color.Black
        Me.合計20_tb.Location = New System.Drawing.Point(1499, 586)
        Me.合計20_tb.Name = "合計20_tb"
        Me.合計20_tb.Size = New System.Drawing.Size(60, 22)
        Me.合計20_tb.TabIndex = 566
        '
        '合計19_tb
        '
        Me.合計19_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計19_tb.ForeColor = System.Drawing.Color.Black
        Me.合計19_tb.Location = New System.Drawing.Point(1457, 586)
        Me.合計19_tb.Name = "合計19_tb"
        Me.合計19_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計19_tb.TabIndex = 565
        '
        '合計18_tb
        '
        Me.合計18_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計18_tb.ForeColor = System.Drawing.Color.Black
        Me.合計18_tb.Location = New System.Drawing.Point(1410, 586)
        Me.合計18_tb.Name = "合計18_tb"
        Me.合計18_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計18_tb.TabIndex = 564
        '
        '合計16_tb
        '
        Me.合計16_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計16_tb.ForeColor = System.Drawing.Color.Black
        Me.合計16_tb.Location = New System.Drawing.Point(1315, 586)
        Me.合計16_tb.Name = "合計16_tb"
        Me.合計16_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計16_tb.TabIndex = 563
        '
        '合計14_tb
        '
        Me.合計14_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計14_tb.ForeColor = System.Drawing.Color.Black
        Me.合計14_tb.Location = New System.Drawing.Point(1220, 586)
        Me.合計14_tb.Name = "合計14_tb"
        Me.合計14_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計14_tb.TabIndex = 562
        '
        '合計13_tb
        '
        Me.合計13_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計13_tb.ForeColor = System.Drawing.Color.Black
        Me.合計13_tb.Location = New System.Drawing.Point(1172, 586)
        Me.合計13_tb.Name = "合計13_tb"
        Me.合計13_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計13_tb.TabIndex = 561
        '
        '合計12_tb
        '
        Me.合計12_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計12_tb.ForeColor = System.Drawing.Color.Black
        Me.合計12_tb.Location = New System.Drawing.Point(1124, 586)
        Me.合計12_tb.Name = "合計12_tb"
        Me.合計12_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計12_tb.TabIndex = 560
        '
        '合計11_tb
        '
        Me.合計11_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計11_tb.ForeColor = System.Drawing.Color.Black
        Me.合計11_tb.Location = New System.Drawing.Point(1076, 586)
        Me.合計11_tb.Name = "合計11_tb"
        Me.合計11_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計11_tb.TabIndex = 559
        '
        '合計10_tb
        '
        Me.合計10_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計10_tb.ForeColor = System.Drawing.Color.Black
        Me.合計10_tb.Location = New System.Drawing.Point(1028, 586)
        Me.合計10_tb.Name = "合計10_tb"
        Me.合計10_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計10_tb.TabIndex = 558
        '
        '合計9_tb
        '
        Me.合計9_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計9_tb.ForeColor = System.Drawing.Color.Black
        Me.合計9_tb.Location = New System.Drawing.Point(980, 586)
        Me.合計9_tb.Name = "合計9_tb"
        Me.合計9_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計9_tb.TabIndex = 557
        '
        '合計8_tb
        '
        Me.合計8_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計8_tb.ForeColor = System.Drawing.Color.Black
        Me.合計8_tb.Location = New System.Drawing.Point(932, 586)
        Me.合計8_tb.Name = "合計8_tb"
        Me.合計8_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計8_tb.TabIndex = 556
        '
        '合計7_tb
        '
        Me.合計7_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計7_tb.ForeColor = System.Drawing.Color.Black
        Me.合計7_tb.Location = New System.Drawing.Point(884, 586)
        Me.合計7_tb.Name = "合計7_tb"
        Me.合計7_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計7_tb.TabIndex = 555
        '
        '合計6_tb
        '
        Me.合計6_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計6_tb.ForeColor = System.Drawing.Color.Black
        Me.合計6_tb.Location = New System.Drawing.Point(836, 586)
        Me.合計6_tb.Name = "合計6_tb"
        Me.合計6_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計6_tb.TabIndex = 554
        '
        '合計5_tb
        '
        Me.合計5_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計5_tb.ForeColor = System.Drawing.Color.Black
        Me.合計5_tb.Location = New System.Drawing.Point(788, 586)
        Me.合計5_tb.Name = "合計5_tb"
        Me.合計5_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計5_tb.TabIndex = 553
        '
        '合計4_tb
        '
        Me.合計4_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計4_tb.ForeColor = System.Drawing.Color.Black
        Me.合計4_tb.Location = New System.Drawing.Point(740, 586)
        Me.合計4_tb.Name = "合計4_tb"
        Me.合計4_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計4_tb.TabIndex = 552
        '
        '合計3_tb
        '
        Me.合計3_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計3_tb.ForeColor = System.Drawing.Color.Black
        Me.合計3_tb.Location = New System.Drawing.Point(692, 586)
        Me.合計3_tb.Name = "合計3_tb"
        Me.合計3_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計3_tb.TabIndex = 551
        '
        '合計2_tb
        '
        Me.合計2_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計2_tb.ForeColor = System.Drawing.Color.Black
        Me.合計2_tb.Location = New System.Drawing.Point(644, 586)
        Me.合計2_tb.Name = "合計2_tb"
        Me.合計2_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計2_tb.TabIndex = 550
        '
        '清空3_bt
        '
        Me.清空3_bt.ForeColor = System.Drawing.Color.Black
        Me.清空3_bt.Location = New System.Drawing.Point(1142, 61)
        Me.清空3_bt.Name = "清空3_bt"
        Me.清空3_bt.Size = New System.Drawing.Size(76, 24)
        Me.清空3_bt.TabIndex = 549
        Me.清空3_bt.Text = "清空"
        Me.清空3_bt.UseVisualStyleBackColor = True
        '
        'ETADate_lb
        '
        Me.ETADate_lb.AutoSize = True
        Me.ETADate_lb.Location = New System.Drawing.Point(937, 65)
        Me.ETADate_lb.Name = "ETADate_lb"
        Me.ETADate_lb.Size = New System.Drawing.Size(60, 16)
        Me.ETADate_lb.TabIndex = 548
        Me.ETADate_lb.Text = "ETA Date"
        '
        '日期5_dtp
        '
        Me.日期5_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.日期5_dtp.Location = New System.Drawing.Point(1002, 62)
        Me.日期5_dtp.Name = "日期5_dtp"
        Me.日期5_dtp.Size = New System.Drawing.Size(137, 23)
        Me.日期5_dtp.TabIndex = 547
        '
        '工廠_tb
        '
        Me.工廠_tb.ForeColor = System.Drawing.Color.Black
        Me.工廠_tb.Location = New System.Drawing.Point(1397, 120)
        Me.工廠_tb.Name = "工廠_tb"
        Me.工廠_tb.Size = New System.Drawing.Size(134, 23)
        Me.工廠_tb.TabIndex = 546
        '
        '清空5_bt
        '
        Me.清空5_bt.ForeColor = System.Drawing.Color.Black
        Me.清空5_bt.Location = New System.Drawing.Point(1490, 180)
        Me.清空5_bt.Name = "清空5_bt"
        Me.清空5_bt.Size = New System.Drawing.Size(41, 24)
        Me.清空5_bt.TabIndex = 545
        Me.清空5_bt.Text = "清空"
        Me.清空5_bt.UseVisualStyleBackColor = True
        '
        '清空4_bt
        '
        Me.清空4_bt.ForeColor = System.Drawing.Color.Black
        Me.清空4_bt.Location = New System.Drawing.Point(1490, 149)
        Me.清空4_bt.Name = "清空4_bt"
        Me.清空4_bt.Size = New System.Drawing.Size(41, 24)
        Me.清空4_bt.TabIndex = 544
        Me.清空4_bt.Text = "清空"
        Me.清空4_bt.UseVisualStyleBackColor = True
        '
        '清空2_bt
        '
        Me.清空2_bt.ForeColor = System.Drawing.Color.Black
        Me.清空2_bt.Location = New System.Drawing.Point(1142, 33)
        Me.清空2_bt.Name = "清空2_bt"
        Me.清空2_bt.Size = New System.Drawing.Size(76, 24)
        Me.清空2_bt.TabIndex = 543
        Me.清空2_bt.Text = "清空"
        Me.清空2_bt.UseVisualStyleBackColor = True
        '
        '清空1_bt
        '
        Me.清空1_bt.ForeColor = System.Drawing.Color.Black
        Me.清空1_bt.Location = New System.Drawing.Point(1142, 6)
        Me.清空1_bt.Name = "清空1_bt"
        Me.清空1_bt.Size = New System.Drawing.Size(76, 24)
        Me.清空1_bt.TabIndex = 542
        Me.清空1_bt.Text = "清空"
        Me.清空1_bt.UseVisualStyleBackColor = True
        '
        '清空_bt
        '
        Me.清空_bt.ForeColor = System.Drawing.Color.Black
        Me.清空_bt.Location = New System.Drawing.Point(854, 4)
        Me.清空_bt.Name = "清空_bt"
        Me.清空_bt.Size = New System.Drawing.Size(76, 24)
        Me.清空_bt.TabIndex = 541
        Me.清空_bt.Text = "清空"
        Me.清空_bt.UseVisualStyleBackColor = True
        '
        '交期_lb
        '
        Me.交期_lb.AutoSize = True
        Me.交期_lb.Location = New System.Drawing.Point(1362, 184)
        Me.交期_lb.Name = "交期_lb"
        Me.交期_lb.Size = New System.Drawing.Size(32, 16)
        Me.交期_lb.TabIndex = 540
        Me.交期_lb.Text = "交期"
        '
        '日期7_dtp
        '
        Me.日期7_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.日期7_dtp.Location = New System.Drawing.Point(1397, 180)
        Me.日期7_dtp.Name = "日期7_dtp"
        Me.日期7_dtp.Size = New System.Drawing.Size(90, 23)
        Me.日期7_dtp.TabIndex = 539
        '
        '下單日_lb
        '
        Me.下單日_lb.AutoSize = True
        Me.下單日_lb.Location = New System.Drawing.Point(1352, 153)
        Me.下單日_lb.Name = "下單日_lb"
        Me.下單日_lb.Size = New System.Drawing.Size(44, 16)
        Me.下單日_lb.TabIndex = 538
        Me.下單日_lb.Text = "下單日"
        '
        '日期6_dtp
        '
        Me.日期6_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.日期6_dtp.Location = New System.Drawing.Point(1397, 150)
        Me.日期6_dtp.Name = "日期6_dtp"
        Me.日期6_dtp.Size = New System.Drawing.Size(90, 23)
        Me.日期6_dtp.TabIndex = 537
        '
        '工廠_lb
        '
        Me.工廠_lb.AutoSize = True
        Me.工廠_lb.Location = New System.Drawing.Point(1362, 123)
        Me.工廠_lb.Name = "工廠_lb"
        Me.工廠_lb.Size = New System.Drawing.Size(32, 16)
        Me.工廠_lb.TabIndex = 536
        Me.工廠_lb.Text = "工廠"
        '
        '訂單號_lb
        '
        Me.訂單號_lb.AutoSize = True
        Me.訂單號_lb.Location = New System.Drawing.Point(1352, 93)
        Me.訂單號_lb.Name = "訂單號_lb"
        Me.訂單號_lb.Size = New System.Drawing.Size(44, 16)
        Me.訂單號_lb.TabIndex = 535
        Me.訂單號_lb.Text = "訂單號"
        '
        '訂單號_tb
        '
        Me.訂單號_tb.ForeColor = System.Drawing.Color.Black
        Me.訂單號_tb.Location = New System.Drawing.Point(1397, 90)
        Me.訂單號_tb.Name = "訂單號_tb"
        Me.訂單號_tb.Size = New System.Drawing.Size(134, 23)
        Me.訂單號_tb.TabIndex = 534
        '
        'DeliveryAddress_lb
        '
        Me.DeliveryAddress_lb.AutoSize = True
        Me.DeliveryAddress_lb.Location = New System.Drawing.Point(900, 92)
        Me.DeliveryAddress_lb.Name = "DeliveryAddress_lb"
        Me.DeliveryAddress_lb.Size = New System.Drawing.Size(101, 16)
        Me.DeliveryAddress_lb.TabIndex = 533
        Me.DeliveryAddress_lb.Text = "Delivery Address"
        '
        'DeliveryAddress_tb
        '
        Me.DeliveryAddress_tb.ForeColor = System.Drawing.Color.Black
        Me.DeliveryAddress_tb.Location = New System.Drawing.Point(1002, 90)
        Me.DeliveryAddress_tb.Multiline = True
        Me.DeliveryAddress_tb.Name = "DeliveryAddress_tb"
        Me.DeliveryAddress_tb.Size = New System.Drawing.Size(350, 117)
        Me.DeliveryAddress_tb.TabIndex = 532
        '
        'SalesOrder_tb
        '
        Me.SalesOrder_tb.ForeColor = System.Drawing.Color.Black
        Me.SalesOrder_tb.Location = New System.Drawing.Point(1320, 36)
        Me.SalesOrder_tb.Name = "SalesOrder_tb"
        Me.SalesOrder_tb.Size = New System.Drawing.Size(211, 23)
        Me.SalesOrder_tb.TabIndex = 531
        '
        'SalesOrder_lb
        '
        Me.SalesOrder_lb.AutoSize = True
        Me.SalesOrder_lb.Location = New System.Drawing.Point(1221, 38)
        Me.SalesOrder_lb.Name = "SalesOrder_lb"
        Me.SalesOrder_lb.Size = New System.Drawing.Size(73, 16)
        Me.SalesOrder_lb.TabIndex = 530
        Me.SalesOrder_lb.Text = "Sales Order"
        '
        'ShipDate_lb
        '
        Me.ShipDate_lb.AutoSize = True
        Me.ShipDate_lb.Location = New System.Drawing.Point(937, 36)
        Me.ShipDate_lb.Name = "ShipDate_lb"
        Me.ShipDate_lb.Size = New System.Drawing.Size(63, 16)
        Me.ShipDate_lb.TabIndex = 529
        Me.ShipDate_lb.Text = "Ship Date"
        '
        '日期4_dtp
        '
        Me.日期4_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.日期4_dtp.Location = New System.Drawing.Point(1002, 34)
        Me.日期4_dtp.Name = "日期4_dtp"
        Me.日期4_dtp.Size = New System.Drawing.Size(137, 23)
        Me.日期4_dtp.TabIndex = 528
        '
        'CustomerName_tb
        '
        Me.CustomerName_tb.ForeColor = System.Drawing.Color.Black
        Me.CustomerName_tb.Location = New System.Drawing.Point(1320, 7)
        Me.CustomerName_tb.Name = "CustomerName_tb"
        Me.CustomerName_tb.Size = New System.Drawing.Size(211, 23)
        Me.CustomerName_tb.TabIndex = 527
        '
        'CustomerName_lb
        '
        Me.CustomerName_lb.AutoSize = True
        Me.CustomerName_lb.Location = New System.Drawing.Point(1221, 9)
        Me.CustomerName_lb.Name = "CustomerName_lb"
        Me.CustomerName_lb.Size = New System.Drawing.Size(100, 16)
        Me.CustomerName_lb.TabIndex = 526
        Me.CustomerName_lb.Text = "Customer Name"
        '
        'Modified_lb
        '
        Me.Modified_lb.AutoSize = True
        Me.Modified_lb.Location = New System.Drawing.Point(937, 1)
        Me.Modified_lb.Name = "Modified_lb"
        Me.Modified_lb.Size = New System.Drawing.Size(64, 32)
        Me.Modified_lb.TabIndex = 525
        Me.Modified_lb.Text = "Modified " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Date"
        '
        '日期3_dtp
        '
        Me.日期3_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.日期3_dtp.Location = New System.Drawing.Point(1002, 6)
        Me.日期3_dtp.Name = "日期3_dtp"
        Me.日期3_dtp.Size = New System.Drawing.Size(137, 23)
        Me.日期3_dtp.TabIndex = 524
        '
        'VendorReference_tb
        '
        Me.VendorReference_tb.ForeColor = System.Drawing.Color.Black
        Me.VendorReference_tb.Location = New System.Drawing.Point(713, 138)
        Me.VendorReference_tb.Name = "VendorReference_tb"
        Me.VendorReference_tb.Size = New System.Drawing.Size(137, 23)
        Me.VendorReference_tb.TabIndex = 523
        '
        'VendorReference_lb
        '
        Me.VendorReference_lb.AutoSize = True
        Me.VendorReference_lb.Location = New System.Drawing.Point(585, 141)
        Me.VendorReference_lb.Name = "VendorReference_lb"
        Me.VendorReference_lb.Size = New System.Drawing.Size(110, 16)
        Me.VendorReference_lb.TabIndex = 522
        Me.VendorReference_lb.Text = "Vendor Reference"
        '
        'ShippingCarrier_tb
        '
        Me.ShippingCarrier_tb.ForeColor = System.Drawing.Color.Black
        Me.ShippingCarrier_tb.Location = New System.Drawing.Point(713, 85)
        Me.ShippingCarrier_tb.Name = "ShippingCarrier_tb"
        Me.ShippingCarrier_tb.Size = New System.Drawing.Size(137, 23)
        Me.ShippingCarrier_tb.TabIndex = 521
        '
        'ShippingCarrier_lb
        '
        Me.ShippingCarrier_lb.AutoSize = True
        Me.ShippingCarrier_lb.Location = New System.Drawing.Point(585, 88)
        Me.ShippingCarrier_lb.Name = "ShippingCarrier_lb"
        Me.ShippingCarrier_lb.Size = New System.Drawing.Size(99, 16)
        Me.ShippingCarrier_lb.TabIndex = 520
        Me.ShippingCarrier_lb.Text = "Shipping Carrier"
        '
        'ToPort_lb
        '
        Me.ToPort_lb.AutoSize = True
        Me.ToPort_lb.Location = New System.Drawing.Point(585, 61)
        Me.ToPort_lb.Name = "ToPort_lb"
        Me.ToPort_lb.Size = New System.Drawing.Size(49, 16)
        Me.ToPort_lb.TabIndex = 519
        Me.ToPort_lb.Text = "To Port"
        '
        'FromPort_lb
        '
        Me.FromPort_lb.AutoSize = True
        Me.FromPort_lb.Location = New System.Drawing.Point(585, 34)
        Me.FromPort_lb.Name = "FromPort_lb"
        Me.FromPort_lb.Size = New System.Drawing.Size(63, 16)
        Me.FromPort_lb.TabIndex = 518
        Me.FromPort_lb.Text = "From Port"
        '
        'OrgShipDate_lb
        '
        Me.OrgShipDate_lb.AutoSize = True
        Me.OrgShipDate_lb.Location = New System.Drawing.Point(585, 8)
        Me.OrgShipDate_lb.Name = "OrgShipDate_lb"
        Me.OrgShipDate_lb.Size = New System.Drawing.Size(91, 16)
        Me.OrgShipDate_lb.TabIndex = 517
        Me.OrgShipDate_lb.Text = "Org. Ship Date"
        '
        '日期1_dtp
        '
        Me.日期1_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.日期1_dtp.Location = New System.Drawing.Point(713, 5)
        Me.日期1_dtp.Name = "日期1_dtp"
        Me.日期1_dtp.Size = New System.Drawing.Size(137, 23)
        Me.日期1_dtp.TabIndex = 516
        '
        '住址_lb
        '
        Me.住址_lb.AutoSize = True
        Me.住址_lb.Location = New System.Drawing.Point(402, 41)
        Me.住址_lb.Name = "住址_lb"
        Me.住址_lb.Size = New System.Drawing.Size(113, 16)
        Me.住址_lb.TabIndex = 515
        Me.住址_lb.Text = "Ship From Address"
        '
        '姓名_lb
        '
        Me.姓名_lb.AutoSize = True
        Me.姓名_lb.Location = New System.Drawing.Point(282, 41)
        Me.姓名_lb.Name = "姓名_lb"
        Me.姓名_lb.Size = New System.Drawing.Size(106, 16)
        Me.姓名_lb.TabIndex = 514
        Me.姓名_lb.Text = "Ship From Name "
        '
        '備註_tb
        '
        Me.備註_tb.ForeColor = System.Drawing.Color.Black
        Me.備註_tb.Location = New System.Drawing.Point(285, 58)
        Me.備註_tb.Multiline = True
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.Size = New System.Drawing.Size(300, 145)
        Me.備註_tb.TabIndex = 513
        '
        'Terms_lb
        '
        Me.Terms_lb.AutoSize = True
        Me.Terms_lb.Location = New System.Drawing.Point(7, 174)
        Me.Terms_lb.Name = "Terms_lb"
        Me.Terms_lb.Size = New System.Drawing.Size(56, 32)
        Me.Terms_lb.TabIndex = 512
        Me.Terms_lb.Text = "Delivery " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Terms"
        '
        'Delivery_lb
        '
        Me.Delivery_lb.AutoSize = True
        Me.Delivery_lb.Location = New System.Drawing.Point(7, 137)
        Me.Delivery_lb.Name = "Delivery_lb"
        Me.Delivery_lb.Size = New System.Drawing.Size(63, 32)
        Me.Delivery_lb.TabIndex = 511
        Me.Delivery_lb.Text = "Mode Of " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Delivery"
        '
        'Vendor_lb
        '
        Me.Vendor_lb.AutoSize = True
        Me.Vendor_lb.Location = New System.Drawing.Point(7, 65)
        Me.Vendor_lb.Name = "Vendor_lb"
        Me.Vendor_lb.Size = New System.Drawing.Size(53, 32)
        Me.Vendor_lb.TabIndex = 510
        Me.Vendor_lb.Text = "Vendor " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Name"
        '
        'Vendor_tb
        '
        Me.Vendor_tb.ForeColor = System.Drawing.Color.Black
        Me.Vendor_tb.Location = New System.Drawing.Point(67, 62)
        Me.Vendor_tb.Multiline = True
        Me.Vendor_tb.Name = "Vendor_tb"
        Me.Vendor_tb.Size = New System.Drawing.Size(212, 74)
        Me.Vendor_tb.TabIndex = 509
        '
        'Brand_cb
        '
        Me.Brand_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Brand_cb.FormattingEnabled = True
        Me.Brand_cb.Location = New System.Drawing.Point(67, 33)
        Me.Brand_cb.Name = "Brand_cb"
        Me.Brand_cb.Size = New System.Drawing.Size(212, 24)
        Me.Brand_cb.TabIndex = 508
        '
        'Brand_lb
        '
        Me.Brand_lb.AutoSize = True
        Me.Brand_lb.Location = New System.Drawing.Point(8, 35)
        Me.Brand_lb.Name = "Brand_lb"
        Me.Brand_lb.Size = New System.Drawing.Size(41, 16)
        Me.Brand_lb.TabIndex = 507
        Me.Brand_lb.Text = "Brand"
        '
        'CreatedDate_lb
        '
        Me.CreatedDate_lb.AutoSize = True
        Me.CreatedDate_lb.Location = New System.Drawing.Point(281, 9)
        Me.CreatedDate_lb.Name = "CreatedDate_lb"
        Me.CreatedDate_lb.Size = New System.Drawing.Size(83, 16)
        Me.CreatedDate_lb.TabIndex = 506
        Me.CreatedDate_lb.Text = "Created Date"
        '
        '日期_dtp
        '
        Me.日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.日期_dtp.Location = New System.Drawing.Point(370, 5)
        Me.日期_dtp.Name = "日期_dtp"
        Me.日期_dtp.Size = New System.Drawing.Size(130, 23)
        Me.日期_dtp.TabIndex = 505
        '
        'Number_lb
        '
        Me.Number_lb.AutoSize = True
        Me.Number_lb.Location = New System.Drawing.Point(7, 8)
        Me.Number_lb.Name = "Number_lb"
        Me.Number_lb.Size = New System.Drawing.Size(55, 16)
        Me.Number_lb.TabIndex = 504
        Me.Number_lb.Text = "Number"
        '
        'Number_tb
        '
        Me.Number_tb.ForeColor = System.Drawing.Color.Black
        Me.Number_tb.Location = New System.Drawing.Point(67, 5)
        Me.Number_tb.Name = "Number_tb"
        Me.Number_tb.Size = New System.Drawing.Size(130, 23)
        Me.Number_tb.TabIndex = 503
        '
        '表單3_dgv
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.表單3_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.表單3_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.表單3_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.表單3_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.表單3_dgv.Location = New System.Drawing.Point(10, 609)
        Me.表單3_dgv.Name = "表單3_dgv"
        Me.表單3_dgv.RowHeadersWidth = 5
        Me.表單3_dgv.RowTemplate.Height = 24
        Me.表單3_dgv.Size = New System.Drawing.Size(1564, 355)
        Me.表單3_dgv.TabIndex = 502
        '
        '返回訂單控制表_bt
        '
        Me.返回訂單控制表_bt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.返回訂單控制表_bt.ForeColor = System.Drawing.Color.Black
        Me.返回訂單控制表_bt.Location = New System.Drawing.Point(1799, 211)
        Me.返回訂單控制表_bt.Name = "返回訂單控制表_bt"
        Me.返回訂單控制表_bt.Size = New System.Drawing.Size(108, 95)
        Me.返回訂單控制表_bt.TabIndex = 501
        Me.返回訂單控制表_bt.Text = "返回訂單控制表"
        Me.返回訂單控制表_bt.UseVisualStyleBackColor = True
        '
        '合計_tb
        '
        Me.合計_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計_tb.ForeColor = System.Drawing.Color.Black
        Me.合計_tb.Location = New System.Drawing.Point(547, 586)
        Me.合計_tb.Name = "合計_tb"
        Me.合計_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計_tb.TabIndex = 651
        '
        '合計1_tb
        '
        Me.合計1_tb.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.合計1_tb.ForeColor = System.Drawing.Color.Black
        Me.合計1_tb.Location = New System.Drawing.Point(596, 586)
        Me.合計1_tb.Name = "合計1_tb"
        Me.合計1_tb.Size = New System.Drawing.Size(38, 22)
        Me.合計1_tb.TabIndex = 652
        '
        '表單2_dgv
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.表單2_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.表單2_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.表單2_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.表單2_dgv.Location = New System.Drawing.Point(10, 211)
        Me.表單2_dgv.Name = "表單2_dgv"
        Me.表單2_dgv.RowHeadersWidth = 5
        Me.表單2_dgv.RowTemplate.Height = 24
        Me.表單2_dgv.Size = New System.Drawing.Size(1564, 370)
        Me.表單2_dgv.TabIndex = 653
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(1580, 312)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(326, 564)
        Me.PictureBox2.TabIndex = 654
        Me.PictureBox2.TabStop = False
        '
        '文字提醒_lb
        '
        Me.文字提醒_lb.AutoSize = True
        Me.文字提醒_lb.ForeColor = System.Drawing.Color.Red
        Me.文字提醒_lb.Location = New System.Drawing.Point(588, 190)
        Me.文字提醒_lb.Name = "文字提醒_lb"
        Me.文字提醒_lb.Size = New System.Drawing.Size(356, 16)
        Me.文字提醒_lb.TabIndex = 906
        Me.文字提醒_lb.Text = "存檔之前交期開始、交期結束、備註三個欄位手動修改後存檔有效"
        '
        '表單1_dgv
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.表單1_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.表單1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.表單1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.表單1_dgv.Location = New System.Drawing.Point(1534, 7)
        Me.表單1_dgv.Name = "表單1_dgv"
        Me.表單1_dgv.RowHeadersWidth = 5
        Me.表單1_dgv.RowTemplate.Height = 24
        Me.表單1_dgv.Size = New System.Drawing.Size(190, 199)
        Me.表單1_dgv.TabIndex = 907
        '
        '訂單附件導入_bt
        '
        Me.訂單附件導入_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.訂單附件導入_bt.ForeColor = System.Drawing.Color.Blue
        Me.訂單附件導入_bt.Location = New System.Drawing.Point(1580, 244)
        Me.訂單附件導入_bt.Name = "訂單附件導入_bt"
        Me.訂單附件導入_bt.Size = New System.Drawing.Size(108, 30)
        Me.訂單附件導入_bt.TabIndex = 908
        Me.訂單附件導入_bt.Text = "訂單附件導入"
        Me.訂單附件導入_bt.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.TextBox4)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.TextBox7)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.WebBrowser2)
        Me.GroupBox1.Controls.Add(Me.WebBrowser1)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Location = New System.Drawing.Point(43, 244)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1271, 680)
        Me.GroupBox1.TabIndex = 909
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "量產訂單附件圖片入資料庫"
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button9.ForeColor = System.Drawing.Color.Blue
        Me.Button9.Location = New System.Drawing.Point(1158, 518)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(108, 155)
        Me.Button9.TabIndex = 921
        Me.Button9.Text = "圖片導入"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(859, 20)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 16)
        Me.Label30.TabIndex = 920
        Me.Label30.Text = "附件數"
        '
        'TextBox3
        '
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(904, 17)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(134, 23)
        Me.TextBox3.TabIndex = 919
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 469)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 16)
        Me.Label26.TabIndex = 918
        Me.Label26.Text = "檔案名稱"
        '
        'TextBox4
        '
        Me.TextBox4.AllowDrop = True
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(72, 466)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(1080, 23)
        Me.TextBox4.TabIndex = 917
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(225, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(424, 16)
        Me.Label27.TabIndex = 916
        Me.Label27.Text = "如檔案無法拖曳至伺服器FTP文件夾，請修改檔案名稱不要帶有中文字或是符號"
        '
        'TextBox7
        '
        Me.TextBox7.AllowDrop = True
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(1037, 492)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(115, 23)
        Me.TextBox7.TabIndex = 915
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 491)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(156, 24)
        Me.Label28.TabIndex = 914
        Me.Label28.Text = "伺服器FTP文件夾"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("微軟正黑體", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label29.Location = New System.Drawing.Point(8, 19)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(86, 24)
        Me.Label29.TabIndex = 913
        Me.Label29.Text = "我的電腦"
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button14.ForeColor = System.Drawing.Color.Blue
        Me.Button14.Location = New System.Drawing.Point(100, 19)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(119, 24)
        Me.Button14.TabIndex = 912
        Me.Button14.Text = "讀取料夾路徑"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'WebBrowser2
        '
        Me.WebBrowser2.Location = New System.Drawing.Point(8, 46)
        Me.WebBrowser2.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2.Name = "WebBrowser2"
        Me.WebBrowser2.Size = New System.Drawing.Size(1144, 414)
        Me.WebBrowser2.TabIndex = 911
        Me.WebBrowser2.Url = New System.Uri("", System.UriKind.Relative)
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(8, 518)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1144, 155)
        Me.WebBrowser1.TabIndex = 910
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button7.ForeColor = System.Drawing.Color.Blue
        Me.Button7.Location = New System.Drawing.Point(1044, 17)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(108, 23)
        Me.Button7.TabIndex = 909
        Me.Button7.Text = "關閉"
        Me.Button7.UseVisualStyleBackColor = True
        '
        '文字提醒2_lb
        '
        Me.文字提醒2_lb.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.文字提醒2_lb.AutoSize = True
        Me.文字提醒2_lb.ForeColor = System.Drawing.Color.Red
        Me.文字提醒2_lb.Location = New System.Drawing.Point(1577, 879)
        Me.文字提醒2_lb.Name = "文字提醒2_lb"
        Me.文字提醒2_lb.Size = New System.Drawing.Size(148, 16)
        Me.文字提醒2_lb.TabIndex = 910
        Me.文字提醒2_lb.Text = "圖片可以用滑鼠拖動圖片!!"
        '
        '復原_bt
        '
        Me.復原_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.復原_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.復原_bt.Location = New System.Drawing.Point(1758, 944)
        Me.復原_bt.Name = "復原_bt"
        Me.復原_bt.Size = New System.Drawing.Size(148, 23)
        Me.復原_bt.TabIndex = 912
        Me.復原_bt.Text = "復原"
        Me.復原_bt.UseVisualStyleBackColor = True
        '
        '放大_bt
        '
        Me.放大_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.放大_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.放大_bt.Location = New System.Drawing.Point(1577, 944)
        Me.放大_bt.Name = "放大_bt"
        Me.放大_bt.Size = New System.Drawing.Size(148, 23)
        Me.放大_bt.TabIndex = 911
        Me.放大_bt.Text = "放大"
        Me.放大_bt.UseVisualStyleBackColor = True
        '
        '垂直翻轉_bt
        '
        Me.垂直翻轉_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.垂直翻轉_bt.ForeColor = System.Drawing.Color.Blue
        Me.垂直翻轉_bt.Location = New System.Drawing.Point(1758, 920)
        Me.垂直翻轉_bt.Name = "垂直翻轉_bt"
        Me.垂直翻轉_bt.Size = New System.Drawing.Size(148, 23)
        Me.垂直翻轉_bt.TabIndex = 916
        Me.垂直翻轉_bt.Text = "垂直翻轉"
        Me.垂直翻轉_bt.UseVisualStyleBackColor = True
        '
        '水平翻轉_bt
        '
        Me.水平翻轉_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.水平翻轉_bt.ForeColor = System.Drawing.Color.Blue
        Me.水平翻轉_bt.Location = New System.Drawing.Point(1577, 920)
        Me.水平翻轉_bt.Name = "水平翻轉_bt"
        Me.水平翻轉_bt.Size = New System.Drawing.Size(148, 23)
        Me.水平翻轉_bt.TabIndex = 915
        Me.水平翻轉_bt.Text = "水平翻轉"
        Me.水平翻轉_bt.UseVisualStyleBackColor = True
        '
        '逆時鐘90度旋轉_bt
        '
        Me.逆時鐘90度旋轉_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.逆時鐘90度旋轉_bt.ForeColor = System.Drawing.Color.Blue
        Me.逆時鐘90度旋轉_bt.Location = New System.Drawing.Point(1758, 896)
        Me.逆時鐘90度旋轉_bt.Name = "逆時鐘90度旋轉_bt"
        Me.逆時鐘90度旋轉_bt.Size = New System.Drawing.Size(148, 23)
        Me.逆時鐘90度旋轉_bt.TabIndex = 914
        Me.逆時鐘90度旋轉_bt.Text = "逆時鐘90度旋轉"
        Me.逆時鐘90度旋轉_bt.UseVisualStyleBackColor = True
        '
        '順時鐘90度旋轉_bt
        '
        Me.順時鐘90度旋轉_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.順時鐘90度旋轉_bt.ForeColor = System.Drawing.Color.Blue
        Me.順時鐘90度旋轉_bt.Location = New System.Drawing.Point(1577, 896)
        Me.順時鐘90度旋轉_bt.Name = "順時鐘90度旋轉_bt"
        Me.順時鐘90度旋轉_bt.Size = New System.Drawing.Size(148, 23)
        Me.順時鐘90度旋轉_bt.TabIndex = 913
        Me.順時鐘90度旋轉_bt.Text = "順時鐘90度旋轉"
        Me.順時鐘90度旋轉_bt.UseVisualStyleBackColor = True
        '
        '日期2_dtp
        '
        Me.日期2_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.日期2_dtp.Location = New System.Drawing.Point(910, 164)
        Me.日期2_dtp.Name = "日期2_dtp"
        Me.日期2_dtp.Size = New System.Drawing.Size(87, 23)
        Me.日期2_dtp.TabIndex = 917
        '
        '更新BUYER_bt
        '
        Me.更新BUYER_bt.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.更新BUYER_bt.Location = New System.Drawing.Point(1580, 276)
        Me.更新BUYER_bt.Name = "更新BUYER_bt"
        Me.更新BUYER_bt.Size = New System.Drawing.Size(108, 30)
        Me.更新BUYER_bt.TabIndex = 918
        Me.更新BUYER_bt.Text = "更新BUYER"
        Me.更新BUYER_bt.UseVisualStyleBackColor = True
        '
        '訂單屬性_tb
        '
        Me.訂單屬性_tb.ForeColor = System.Drawing.Color.Black
        Me.訂單屬性_tb.Location = New System.Drawing.Point(1320, 64)
        Me.訂單屬性_tb.Name = "訂單屬性_tb"
        Me.訂單屬性_tb.Size = New System.Drawing.Size(211, 23)
        Me.訂單屬性_tb.TabIndex = 920
        '
        '訂單屬性_lb
        '
        Me.訂單屬性_lb.AutoSize = True
        Me.訂單屬性_lb.Location = New System.Drawing.Point(1221, 66)
        Me.訂單屬性_lb.Name = "訂單屬性_lb"
        Me.訂單屬性_lb.Size = New System.Drawing.Size(56, 16)
        Me.訂單屬性_lb.TabIndex = 919
        Me.訂單屬性_lb.Text = "訂單屬性"
        '
        '量產訂單明細表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1914, 971)
        Me.Controls.Add(Me.訂單屬性_tb)
        Me.Controls.Add(Me.訂單屬性_lb)
        Me.Controls.Add(Me.更新BUYER_bt)
        Me.Controls.Add(Me.日期2_dtp)
        Me.Controls.Add(Me.垂直翻轉_bt)
        Me.Controls.Add(Me.水平翻轉_bt)
        Me.Controls.Add(Me.逆時鐘90度旋轉_bt)
        Me.Controls.Add(Me.順時鐘90度旋轉_bt)
        Me.Controls.Add(Me.復原_bt)
        Me.Controls.Add(Me.放大_bt)
        Me.Controls.Add(Me.文字提醒2_lb)
        Me.Controls.Add(Me.訂單附件導入_bt)
        Me.Controls.Add(Me.表單1_dgv)
        Me.Controls.Add(Me.文字提醒_lb)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.表單2_dgv)
        Me.Controls.Add(Me.合計1_tb)
        Me.Controls.Add(Me.合計_tb)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.合計17_tb)
        Me.Controls.Add(Me.合計15_tb)
        Me.Controls.Add(Me.新增清單6_bt)
        Me.Controls.Add(Me.CustomerRequisition_tb)
        Me.Controls.Add(Me.CustomerRequisition_lb)
        Me.Controls.Add(Me.新增清單5_bt)
        Me.Controls.Add(Me.新增清單4_bt)
        Me.Controls.Add(Me.新增清單1_bt)
        Me.Controls.Add(Me.新增清單_bt)
        Me.Controls.Add(Me.新增清單3_bt)
        Me.Controls.Add(Me.Remark_lb)
        Me.Controls.Add(Me.Remark_cb)
        Me.Controls.Add(Me.ToPort_cb)
        Me.Controls.Add(Me.FromPort_cb)
        Me.Controls.Add(Me.Terms_cb)
        Me.Controls.Add(Me.Delivery_cb)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.資料刪除_bt)
        Me.Controls.Add(Me.資料存檔_bt)
        Me.Controls.Add(Me.TotalNumber_lb)
        Me.Controls.Add(Me.TotalNumber_tb)
        Me.Controls.Add(Me.合計20_tb)
        Me.Controls.Add(Me.合計19_tb)
        Me.Controls.Add(Me.合計18_tb)
        Me.Controls.Add(Me.合計16_tb)
        Me.Controls.Add(Me.合計14_tb)
        Me.Controls.Add(Me.合計13_tb)
        Me.Controls.Add(Me.合計12_tb)
        Me.Controls.Add(Me.合計11_tb)
        Me.Controls.Add(Me.合計10_tb)
        Me.Controls.Add(Me.合計9_tb)
        Me.Controls.Add(Me.合計8_tb)
        Me.Controls.Add(Me.合計7_tb)
        Me.Controls.Add(Me.合計6_tb)
        Me.Controls.Add(Me.合計5_tb)
        Me.Controls.Add(Me.合計4_tb)
        Me.Controls.Add(Me.合計3_tb)
        Me.Controls.Add(Me.合計2_tb)
        Me.Controls.Add(Me.清空3_bt)
        Me.Controls.Add(Me.ETADate_lb)
        Me.Controls.Add(Me.日期5_dtp)
        Me.Controls.Add(Me.工廠_tb)
        Me.Controls.Add(Me.清空5_bt)
        Me.Controls.Add(Me.清空4_bt)
        Me.Controls.Add(Me.清空2_bt)
        Me.Controls.Add(Me.清空1_bt)
        Me.Controls.Add(Me.清空_bt)
        Me.Controls.Add(Me.交期_lb)
        Me.Controls.Add(Me.日期7_dtp)
        Me.Controls.Add(Me.下單日_lb)
        Me.Controls.Add(Me.日期6_dtp)
        Me.Controls.Add(Me.工廠_lb)
        Me.Controls.Add(Me.訂單號_lb)
        Me.Controls.Add(Me.訂單號_tb)
        Me.Controls.Add(Me.DeliveryAddress_tb)
        Me.Controls.Add(Me.SalesOrder_tb)
        Me.Controls.Add(Me.SalesOrder_lb)
        Me.Controls.Add(Me.ShipDate_lb)
        Me.Controls.Add(Me.日期4_dtp)
        Me.Controls.Add(Me.CustomerName_tb)
        Me.Controls.Add(Me.CustomerName_lb)
        Me.Controls.Add(Me.Modified_lb)
        Me.Controls.Add(Me.日期3_dtp)
        Me.Controls.Add(Me.VendorReference_tb)
        Me.Controls.Add(Me.VendorReference_lb)
        Me.Controls.Add(Me.ShippingCarrier_tb)
        Me.Controls.Add(Me.ShippingCarrier_lb)
        Me.Controls.Add(Me.ToPort_lb)
        Me.Controls.Add(Me.FromPort_lb)
        Me.Controls.Add(Me.OrgShipDate_lb)
        Me.Controls.Add(Me.日期1_dtp)
        Me.Controls.Add(Me.住址_lb)
        Me.Controls.Add(Me.姓名_lb)
        Me.Controls.Add(Me.備註_tb)
        Me.Controls.Add(Me.Terms_lb)
        Me.Controls.Add(Me.Vendor_lb)
        Me.Controls.Add(Me.Vendor_tb)
        Me.Controls.Add(Me.Brand_cb)
        Me.Controls.Add(Me.Brand_lb)
        Me.Controls.Add(Me.CreatedDate_lb)
        Me.Controls.Add(Me.日期_dtp)
        Me.Controls.Add(Me.Number_lb)
        Me.Controls.Add(Me.Number_tb)
        Me.Controls.Add(Me.表單3_dgv)
        Me.Controls.Add(Me.返回訂單控制表_bt)
        Me.Controls.Add(Me.合計_lb)
        Me.Controls.Add(Me.DeliveryAddress_lb)
        Me.Controls.Add(Me.Delivery_lb)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "量產訂單明細表"
        Me.Text = "量產訂單明細表"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.表單3_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.表單2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.表單1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
