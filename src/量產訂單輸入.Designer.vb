<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 量產訂單輸入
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
        Me.訂單流水號_lb = New System.Windows.Forms.Label()
        Me.訂單流水號_tb = New System.Windows.Forms.TextBox()
        Me.客戶訂單號_lb = New System.Windows.Forms.Label()
        Me.客戶訂單號_tb = New System.Windows.Forms.TextBox()
        Me.客戶_lb = New System.Windows.Forms.Label()
        Me.客戶_cb = New System.Windows.Forms.ComboBox()
        Me.客戶名稱_lb = New System.Windows.Forms.Label()
        Me.客戶名稱_cb = New System.Windows.Forms.ComboBox()
        Me.C_N_lb = New System.Windows.Forms.Label()
        Me.C_N_cb = New System.Windows.Forms.ComboBox()
        Me.ModeOfDelivery_lb = New System.Windows.Forms.Label()
        Me.ModeOfDelivery_cb = New System.Windows.Forms.ComboBox()
        Me.DeliveryTerms_lb = New System.Windows.Forms.Label()
        Me.DeliveryTerms_cb = New System.Windows.Forms.ComboBox()
        Me.工廠_lb = New System.Windows.Forms.Label()
        Me.工廠_cb = New System.Windows.Forms.ComboBox()
        Me.FromPort_lb = New System.Windows.Forms.Label()
        Me.FromPort_cb = New System.Windows.Forms.ComboBox()
        Me.ToPort_lb = New System.Windows.Forms.Label()
        Me.ToPort_cb = New System.Windows.Forms.ComboBox()
        Me.下單日_lb = New System.Windows.Forms.Label()
        Me.下單日_dtp = New System.Windows.Forms.DateTimePicker()
        Me.交期_lb = New System.Windows.Forms.Label()
        Me.交期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Remark_lb = New System.Windows.Forms.Label()
        Me.Remark_cb = New System.Windows.Forms.ComboBox()
        Me.備註3_lb = New System.Windows.Forms.Label()
        Me.備註3_tb = New System.Windows.Forms.TextBox()
        Me.季節_lb = New System.Windows.Forms.Label()
        Me.季節_cb = New System.Windows.Forms.ComboBox()
        Me.型體號碼_lb = New System.Windows.Forms.Label()
        Me.型體號碼_cb = New System.Windows.Forms.ComboBox()
        Me.型體名稱_lb = New System.Windows.Forms.Label()
        Me.型體名稱_cb = New System.Windows.Forms.ComboBox()
        Me.DM_lb = New System.Windows.Forms.Label()
        Me.DM_cb = New System.Windows.Forms.ComboBox()
        Me.訂單屬性_lb = New System.Windows.Forms.Label()
        Me.訂單屬性_cb = New System.Windows.Forms.ComboBox()
        Me.交期開始_lb = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.交期結束_lb = New System.Windows.Forms.Label()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.工廠交期_lb = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.搜尋顏色_lb = New System.Windows.Forms.Label()
        Me.搜尋顏色_tb = New System.Windows.Forms.TextBox()
        Me.資料流水號_lb = New System.Windows.Forms.Label()
        Me.資料流水號_tb = New System.Windows.Forms.TextBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.修改型體_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.訂單_dgv = New System.Windows.Forms.DataGridView()
        Me.顏色_dgv = New System.Windows.Forms.DataGridView()
        Me.控制表_dgv = New System.Windows.Forms.DataGridView()
        Me.明細表_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.訂單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.顏色_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.控制表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細表_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '訂單流水號_lb
        '
        Me.訂單流水號_lb.Location = New System.Drawing.Point(12, 15)
        Me.訂單流水號_lb.Name = "訂單流水號_lb"
        Me.訂單流水號_lb.Size = New System.Drawing.Size(90, 20)
        Me.訂單流水號_lb.TabIndex = 0
        Me.訂單流水號_lb.Text = "訂單流水號"
        '
        '訂單流水號_tb
        '
        Me.訂單流水號_tb.Location = New System.Drawing.Point(107, 12)
        Me.訂單流水號_tb.Name = "訂單流水號_tb"
        Me.訂單流水號_tb.Size = New System.Drawing.Size(230, 23)
        Me.訂單流水號_tb.TabIndex = 1
        '
        '客戶訂單號_lb
        '
        Me.客戶訂單號_lb.Location = New System.Drawing.Point(352, 15)
        Me.客戶訂單號_lb.Name = "客戶訂單號_lb"
        Me.客戶訂單號_lb.Size = New System.Drawing.Size(90, 20)
        Me.客戶訂單號_lb.TabIndex = 2
        Me.客戶訂單號_lb.Text = "客戶訂單號"
        '
        '客戶訂單號_tb
        '
        Me.客戶訂單號_tb.Location = New System.Drawing.Point(447, 12)
        Me.客戶訂單號_tb.Name = "客戶訂單號_tb"
        Me.客戶訂單號_tb.Size = New System.Drawing.Size(230, 23)
        Me.客戶訂單號_tb.TabIndex = 3
        '
        '客戶_lb
        '
        Me.客戶_lb.Location = New System.Drawing.Point(692, 15)
        Me.客戶_lb.Name = "客戶_lb"
        Me.客戶_lb.Size = New System.Drawing.Size(90, 20)
        Me.客戶_lb.TabIndex = 4
        Me.客戶_lb.Text = "客戶"
        '
        '客戶_cb
        '
        Me.客戶_cb.Location = New System.Drawing.Point(787, 12)
        Me.客戶_cb.Name = "客戶_cb"
        Me.客戶_cb.Size = New System.Drawing.Size(230, 23)
        Me.客戶_cb.TabIndex = 5
        '
        '客戶名稱_lb
        '
        Me.客戶名稱_lb.Location = New System.Drawing.Point(1032, 15)
        Me.客戶名稱_lb.Name = "客戶名稱_lb"
        Me.客戶名稱_lb.Size = New System.Drawing.Size(90, 20)
        Me.客戶名稱_lb.TabIndex = 6
        Me.客戶名稱_lb.Text = "客戶名稱"
        '
        '客戶名稱_cb
        '
        Me.客戶名稱_cb.Location = New System.Drawing.Point(1127, 12)
        Me.客戶名稱_cb.Name = "客戶名稱_cb"
        Me.客戶名稱_cb.Size = New System.Drawing.Size(230, 23)
        Me.客戶名稱_cb.TabIndex = 7
        '
        'C_N_lb
        '
        Me.C_N_lb.Location = New System.Drawing.Point(12, 46)
        Me.C_N_lb.Name = "C_N_lb"
        Me.C_N_lb.Size = New System.Drawing.Size(90, 20)
        Me.C_N_lb.TabIndex = 8
        Me.C_N_lb.Text = "Construction"
        '
        'C_N_cb
        '
        Me.C_N_cb.Location = New System.Drawing.Point(107, 43)
        Me.C_N_cb.Name = "C_N_cb"
        Me.C_N_cb.Size = New System.Drawing.Size(230, 23)
        Me.C_N_cb.TabIndex = 9
        '
        'ModeOfDelivery_lb
        '
        Me.ModeOfDelivery_lb.Location = New System.Drawing.Point(352, 46)
        Me.ModeOfDelivery_lb.Name = "ModeOfDelivery_lb"
        Me.ModeOfDelivery_lb.Size = New System.Drawing.Size(90, 20)
        Me.ModeOfDelivery_lb.TabIndex = 10
        Me.ModeOfDelivery_lb.Text = "交貨方式"
        '
        'ModeOfDelivery_cb
        '
        Me.ModeOfDelivery_cb.Location = New System.Drawing.Point(447, 43)
        Me.ModeOfDelivery_cb.Name = "ModeOfDelivery_cb"
        Me.ModeOfDelivery_cb.Size = New System.Drawing.Size(230, 23)
        Me.ModeOfDelivery_cb.TabIndex = 11
        '
        'DeliveryTerms_lb
        '
        Me.DeliveryTerms_lb.Location = New System.Drawing.Point(692, 46)
        Me.DeliveryTerms_lb.Name = "DeliveryTerms_lb"
        Me.DeliveryTerms_lb.Size = New System.Drawing.Size(90, 20)
        Me.DeliveryTerms_lb.TabIndex = 12
        Me.DeliveryTerms_lb.Text = "交貨條件"
        '
        'DeliveryTerms_cb
        '
        Me.DeliveryTerms_cb.Location = New System.Drawing.Point(787, 43)
        Me.DeliveryTerms_cb.Name = "DeliveryTerms_cb"
        Me.DeliveryTerms_cb.Size = New System.Drawing.Size(230, 23)
        Me.DeliveryTerms_cb.TabIndex = 13
        '
        '工廠_lb
        '
        Me.工廠_lb.Location = New System.Drawing.Point(1032, 46)
        Me.工廠_lb.Name = "工廠_lb"
        Me.工廠_lb.Size = New System.Drawing.Size(90, 20)
        Me.工廠_lb.TabIndex = 14
        Me.工廠_lb.Text = "工廠"
        '
        '工廠_cb
        '
        Me.工廠_cb.Location = New System.Drawing.Point(1127, 43)
        Me.工廠_cb.Name = "工廠_cb"
        Me.工廠_cb.Size = New System.Drawing.Size(230, 23)
        Me.工廠_cb.TabIndex = 15
        '
        'FromPort_lb
        '
        Me.FromPort_lb.Location = New System.Drawing.Point(12, 77)
        Me.FromPort_lb.Name = "FromPort_lb"
        Me.FromPort_lb.Size = New System.Drawing.Size(90, 20)
        Me.FromPort_lb.TabIndex = 16
        Me.FromPort_lb.Text = "起運港"
        '
        'FromPort_cb
        '
        Me.FromPort_cb.Location = New System.Drawing.Point(107, 74)
        Me.FromPort_cb.Name = "FromPort_cb"
        Me.FromPort_cb.Size = New System.Drawing.Size(230, 23)
        Me.FromPort_cb.TabIndex = 17
        '
        'ToPort_lb
        '
        Me.ToPort_lb.Location = New System.Drawing.Point(352, 77)
        Me.ToPort_lb.Name = "ToPort_lb"
        Me.ToPort_lb.Size = New System.Drawing.Size(90, 20)
        Me.ToPort_lb.TabIndex = 18
        Me.ToPort_lb.Text = "目的港"
        '
        'ToPort_cb
        '
        Me.ToPort_cb.Location = New System.Drawing.Point(447, 74)
        Me.ToPort_cb.Name = "ToPort_cb"
        Me.ToPort_cb.Size = New System.Drawing.Size(230, 23)
        Me.ToPort_cb.TabIndex = 19
        '
        '下單日_lb
        '
        Me.下單日_lb.Location = New System.Drawing.Point(692, 77)
        Me.下單日_lb.Name = "下單日_lb"
        Me.下單日_lb.Size = New System.Drawing.Size(90, 20)
        Me.下單日_lb.TabIndex = 20
        Me.下單日_lb.Text = "下單日"
        '
        '下單日_dtp
        '
        Me.下單日_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.下單日_dtp.Location = New System.Drawing.Point(787, 74)
        Me.下單日_dtp.Name = "下單日_dtp"
        Me.下單日_dtp.Size = New System.Drawing.Size(230, 23)
        Me.下單日_dtp.TabIndex = 21
        '
        '交期_lb
        '
        Me.交期_lb.Location = New System.Drawing.Point(1032, 77)
        Me.交期_lb.Name = "交期_lb"
        Me.交期_lb.Size = New System.Drawing.Size(90, 20)
        Me.交期_lb.TabIndex = 22
        Me.交期_lb.Text = "交期"
        '
        '交期_dtp
        '
        Me.交期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.交期_dtp.Location = New System.Drawing.Point(1127, 74)
        Me.交期_dtp.Name = "交期_dtp"
        Me.交期_dtp.Size = New System.Drawing.Size(230, 23)
        Me.交期_dtp.TabIndex = 23
        '
        'Remark_lb
        '
        Me.Remark_lb.Location = New System.Drawing.Point(12, 108)
        Me.Remark_lb.Name = "Remark_lb"
        Me.Remark_lb.Size = New System.Drawing.Size(90, 20)
        Me.Remark_lb.TabIndex = 24
        Me.Remark_lb.Text = "REMARK"
        '
        'Remark_cb
        '
        Me.Remark_cb.Location = New System.Drawing.Point(107, 105)
        Me.Remark_cb.Name = "Remark_cb"
        Me.Remark_cb.Size = New System.Drawing.Size(230, 23)
        Me.Remark_cb.TabIndex = 25
        '
        '備註3_lb
        '
        Me.備註3_lb.Location = New System.Drawing.Point(352, 108)
        Me.備註3_lb.Name = "備註3_lb"
        Me.備註3_lb.Size = New System.Drawing.Size(90, 20)
        Me.備註3_lb.TabIndex = 26
        Me.備註3_lb.Text = "送貨地址"
        '
        '備註3_tb
        '
        Me.備註3_tb.Location = New System.Drawing.Point(447, 105)
        Me.備註3_tb.Name = "備註3_tb"
        Me.備註3_tb.Size = New System.Drawing.Size(910, 23)
        Me.備註3_tb.TabIndex = 27
        '
        '季節_lb
        '
        Me.季節_lb.Location = New System.Drawing.Point(12, 139)
        Me.季節_lb.Name = "季節_lb"
        Me.季節_lb.Size = New System.Drawing.Size(90, 20)
        Me.季節_lb.TabIndex = 28
        Me.季節_lb.Text = "季節"
        '
        '季節_cb
        '
        Me.季節_cb.Location = New System.Drawing.Point(107, 136)
        Me.季節_cb.Name = "季節_cb"
        Me.季節_cb.Size = New System.Drawing.Size(230, 23)
        Me.季節_cb.TabIndex = 29
        '
        '型體號碼_lb
        '
        Me.型體號碼_lb.Location = New System.Drawing.Point(352, 139)
        Me.型體號碼_lb.Name = "型體號碼_lb"
        Me.型體號碼_lb.Size = New System.Drawing.Size(90, 20)
        Me.型體號碼_lb.TabIndex = 30
        Me.型體號碼_lb.Text = "型體號碼"
        '
        '型體號碼_cb
        '
        Me.型體號碼_cb.Location = New System.Drawing.Point(447, 136)
        Me.型體號碼_cb.Name = "型體號碼_cb"
        Me.型體號碼_cb.Size = New System.Drawing.Size(230, 23)
        Me.型體號碼_cb.TabIndex = 31
        '
        '型體名稱_lb
        '
        Me.型體名稱_lb.Location = New System.Drawing.Point(692, 139)
        Me.型體名稱_lb.Name = "型體名稱_lb"
        Me.型體名稱_lb.Size = New System.Drawing.Size(90, 20)
        Me.型體名稱_lb.TabIndex = 32
        Me.型體名稱_lb.Text = "型體名稱"
        '
        '型體名稱_cb
        '
        Me.型體名稱_cb.Location = New System.Drawing.Point(787, 136)
        Me.型體名稱_cb.Name = "型體名稱_cb"
        Me.型體名稱_cb.Size = New System.Drawing.Size(230, 23)
        Me.型體名稱_cb.TabIndex = 33
        '
        'DM_lb
        '
        Me.DM_lb.Location = New System.Drawing.Point(1032, 139)
        Me.DM_lb.Name = "DM_lb"
        Me.DM_lb.Size = New System.Drawing.Size(90, 20)
        Me.DM_lb.TabIndex = 34
        Me.DM_lb.Text = "DM"
        '
        'DM_cb
        '
        Me.DM_cb.Location = New System.Drawing.Point(1127, 136)
        Me.DM_cb.Name = "DM_cb"
        Me.DM_cb.Size = New System.Drawing.Size(230, 23)
        Me.DM_cb.TabIndex = 35
        '
        '訂單屬性_lb
        '
        Me.訂單屬性_lb.Location = New System.Drawing.Point(12, 170)
        Me.訂單屬性_lb.Name = "訂單屬性_lb"
        Me.訂單屬性_lb.Size = New System.Drawing.Size(90, 20)
        Me.訂單屬性_lb.TabIndex = 36
        Me.訂單屬性_lb.Text = "訂單屬性"
        '
        '訂單屬性_cb
        '
        Me.訂單屬性_cb.Items.AddRange(New Object() {"LANDED BRANDED", "FIRST COST"})
        Me.訂單屬性_cb.Location = New System.Drawing.Point(107, 167)
        Me.訂單屬性_cb.Name = "訂單屬性_cb"
        Me.訂單屬性_cb.Size = New System.Drawing.Size(230, 23)
        Me.訂單屬性_cb.TabIndex = 37
        '
        '交期開始_lb
        '
        Me.交期開始_lb.Location = New System.Drawing.Point(352, 170)
        Me.交期開始_lb.Name = "交期開始_lb"
        Me.交期開始_lb.Size = New System.Drawing.Size(90, 20)
        Me.交期開始_lb.TabIndex = 38
        Me.交期開始_lb.Text = "交期開始"
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker3.Location = New System.Drawing.Point(447, 167)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(230, 23)
        Me.DateTimePicker3.TabIndex = 39
        '
        '交期結束_lb
        '
        Me.交期結束_lb.Location = New System.Drawing.Point(692, 170)
        Me.交期結束_lb.Name = "交期結束_lb"
        Me.交期結束_lb.Size = New System.Drawing.Size(90, 20)
        Me.交期結束_lb.TabIndex = 40
        Me.交期結束_lb.Text = "交期結束"
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker4.Location = New System.Drawing.Point(787, 167)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(230, 23)
        Me.DateTimePicker4.TabIndex = 41
        '
        '工廠交期_lb
        '
        Me.工廠交期_lb.Location = New System.Drawing.Point(1032, 170)
        Me.工廠交期_lb.Name = "工廠交期_lb"
        Me.工廠交期_lb.Size = New System.Drawing.Size(90, 20)
        Me.工廠交期_lb.TabIndex = 42
        Me.工廠交期_lb.Text = "工廠交期"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(1127, 167)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(230, 23)
        Me.DateTimePicker2.TabIndex = 43
        '
        '搜尋顏色_lb
        '
        Me.搜尋顏色_lb.Location = New System.Drawing.Point(12, 201)
        Me.搜尋顏色_lb.Name = "搜尋顏色_lb"
        Me.搜尋顏色_lb.Size = New System.Drawing.Size(90, 20)
        Me.搜尋顏色_lb.TabIndex = 44
        Me.搜尋顏色_lb.Text = "搜尋顏色"
        '
        '搜尋顏色_tb
        '
        Me.搜尋顏色_tb.Location = New System.Drawing.Point(107, 198)
        Me.搜尋顏色_tb.Name = "搜尋顏色_tb"
        Me.搜尋顏色_tb.Size = New System.Drawing.Size(230, 23)
        Me.搜尋顏色_tb.TabIndex = 45
        '
        '資料流水號_lb
        '
        Me.資料流水號_lb.Location = New System.Drawing.Point(352, 201)
        Me.資料流水號_lb.Name = "資料流水號_lb"
        Me.資料流水號_lb.Size = New System.Drawing.Size(90, 20)
        Me.資料流水號_lb.TabIndex = 46
        Me.資料流水號_lb.Text = "資料流水號"
        '
        '資料流水號_tb
        '
        Me.資料流水號_tb.ReadOnly = True
        Me.資料流水號_tb.Location = New System.Drawing.Point(447, 198)
        Me.資料流水號_tb.Name = "資料流水號_tb"
        Me.資料流水號_tb.Size = New System.Drawing.Size(230, 23)
        Me.資料流水號_tb.TabIndex = 47
        '
        '搜尋_bt
        '
        Me.搜尋_bt.Location = New System.Drawing.Point(12, 229)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(100, 27)
        Me.搜尋_bt.TabIndex = 48
        Me.搜尋_bt.Text = "搜尋訂單"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '
        '新增_bt
        '
        Me.新增_bt.Location = New System.Drawing.Point(122, 229)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(100, 27)
        Me.新增_bt.TabIndex = 49
        Me.新增_bt.Text = "新增"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '存檔_bt
        '
        Me.存檔_bt.Location = New System.Drawing.Point(232, 229)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(100, 27)
        Me.存檔_bt.TabIndex = 50
        Me.存檔_bt.Text = "修改存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        '
        '修改型體_bt
        '
        Me.修改型體_bt.Location = New System.Drawing.Point(342, 229)
        Me.修改型體_bt.Name = "修改型體_bt"
        Me.修改型體_bt.Size = New System.Drawing.Size(100, 27)
        Me.修改型體_bt.TabIndex = 51
        Me.修改型體_bt.Text = "修改型體"
        Me.修改型體_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(452, 229)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(100, 27)
        Me.刪除_bt.TabIndex = 52
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '訂單_dgv
        '
        Me.訂單_dgv.AllowUserToAddRows = False
        Me.訂單_dgv.ReadOnly = True
        Me.訂單_dgv.Location = New System.Drawing.Point(12, 265)
        Me.訂單_dgv.Name = "訂單_dgv"
        Me.訂單_dgv.Size = New System.Drawing.Size(330, 405)
        Me.訂單_dgv.TabIndex = 53
        '
        '顏色_dgv
        '
        Me.顏色_dgv.AllowUserToAddRows = False
        Me.顏色_dgv.Location = New System.Drawing.Point(350, 265)
        Me.顏色_dgv.Name = "顏色_dgv"
        Me.顏色_dgv.Size = New System.Drawing.Size(240, 405)
        Me.顏色_dgv.TabIndex = 54
        '
        '控制表_dgv
        '
        Me.控制表_dgv.AllowUserToAddRows = False
        Me.控制表_dgv.Location = New System.Drawing.Point(600, 265)
        Me.控制表_dgv.Name = "控制表_dgv"
        Me.控制表_dgv.Size = New System.Drawing.Size(750, 200)
        Me.控制表_dgv.TabIndex = 55
        '
        '明細表_dgv
        '
        Me.明細表_dgv.AllowUserToAddRows = False
        Me.明細表_dgv.Location = New System.Drawing.Point(600, 470)
        Me.明細表_dgv.Name = "明細表_dgv"
        Me.明細表_dgv.Size = New System.Drawing.Size(750, 200)
        Me.明細表_dgv.TabIndex = 56
        '
        '量產訂單輸入
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.訂單流水號_lb)
        Me.Controls.Add(Me.訂單流水號_tb)
        Me.Controls.Add(Me.客戶訂單號_lb)
        Me.Controls.Add(Me.客戶訂單號_tb)
        Me.Controls.Add(Me.客戶_lb)
        Me.Controls.Add(Me.客戶_cb)
        Me.Controls.Add(Me.客戶名稱_lb)
        Me.Controls.Add(Me.客戶名稱_cb)
        Me.Controls.Add(Me.C_N_lb)
        Me.Controls.Add(Me.C_N_cb)
        Me.Controls.Add(Me.ModeOfDelivery_lb)
        Me.Controls.Add(Me.ModeOfDelivery_cb)
        Me.Controls.Add(Me.DeliveryTerms_lb)
        Me.Controls.Add(Me.DeliveryTerms_cb)
        Me.Controls.Add(Me.工廠_lb)
        Me.Controls.Add(Me.工廠_cb)
        Me.Controls.Add(Me.FromPort_lb)
        Me.Controls.Add(Me.FromPort_cb)
        Me.Controls.Add(Me.ToPort_lb)
        Me.Controls.Add(Me.ToPort_cb)
        Me.Controls.Add(Me.下單日_lb)
        Me.Controls.Add(Me.下單日_dtp)
        Me.Controls.Add(Me.交期_lb)
        Me.Controls.Add(Me.交期_dtp)
        Me.Controls.Add(Me.Remark_lb)
        Me.Controls.Add(Me.Remark_cb)
        Me.Controls.Add(Me.備註3_lb)
        Me.Controls.Add(Me.備註3_tb)
        Me.Controls.Add(Me.季節_lb)
        Me.Controls.Add(Me.季節_cb)
        Me.Controls.Add(Me.型體號碼_lb)
        Me.Controls.Add(Me.型體號碼_cb)
        Me.Controls.Add(Me.型體名稱_lb)
        Me.Controls.Add(Me.型體名稱_cb)
        Me.Controls.Add(Me.DM_lb)
        Me.Controls.Add(Me.DM_cb)
        Me.Controls.Add(Me.訂單屬性_lb)
        Me.Controls.Add(Me.訂單屬性_cb)
        Me.Controls.Add(Me.交期開始_lb)
        Me.Controls.Add(Me.DateTimePicker3)
        Me.Controls.Add(Me.交期結束_lb)
        Me.Controls.Add(Me.DateTimePicker4)
        Me.Controls.Add(Me.工廠交期_lb)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.搜尋顏色_lb)
        Me.Controls.Add(Me.搜尋顏色_tb)
        Me.Controls.Add(Me.資料流水號_lb)
        Me.Controls.Add(Me.資料流水號_tb)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.存檔_bt)
        Me.Controls.Add(Me.修改型體_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.訂單_dgv)
        Me.Controls.Add(Me.顏色_dgv)
        Me.Controls.Add(Me.控制表_dgv)
        Me.Controls.Add(Me.明細表_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Name = "量產訂單輸入"
        Me.Text = "量產訂單輸入"
        CType(Me.訂單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.顏色_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.控制表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細表_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 訂單流水號_lb As Label
    Friend WithEvents 訂單流水號_tb As TextBox
    Friend WithEvents 客戶訂單號_lb As Label
    Friend WithEvents 客戶訂單號_tb As TextBox
    Friend WithEvents 客戶_lb As Label
    Friend WithEvents 客戶_cb As ComboBox
    Friend WithEvents 客戶名稱_lb As Label
    Friend WithEvents 客戶名稱_cb As ComboBox
    Friend WithEvents C_N_lb As Label
    Friend WithEvents C_N_cb As ComboBox
    Friend WithEvents ModeOfDelivery_lb As Label
    Friend WithEvents ModeOfDelivery_cb As ComboBox
    Friend WithEvents DeliveryTerms_lb As Label
    Friend WithEvents DeliveryTerms_cb As ComboBox
    Friend WithEvents 工廠_lb As Label
    Friend WithEvents 工廠_cb As ComboBox
    Friend WithEvents FromPort_lb As Label
    Friend WithEvents FromPort_cb As ComboBox
    Friend WithEvents ToPort_lb As Label
    Friend WithEvents ToPort_cb As ComboBox
    Friend WithEvents 下單日_lb As Label
    Friend WithEvents 下單日_dtp As DateTimePicker
    Friend WithEvents 交期_lb As Label
    Friend WithEvents 交期_dtp As DateTimePicker
    Friend WithEvents Remark_lb As Label
    Friend WithEvents Remark_cb As ComboBox
    Friend WithEvents 備註3_lb As Label
    Friend WithEvents 備註3_tb As TextBox
    Friend WithEvents 季節_lb As Label
    Friend WithEvents 季節_cb As ComboBox
    Friend WithEvents 型體號碼_lb As Label
    Friend WithEvents 型體號碼_cb As ComboBox
    Friend WithEvents 型體名稱_lb As Label
    Friend WithEvents 型體名稱_cb As ComboBox
    Friend WithEvents DM_lb As Label
    Friend WithEvents DM_cb As ComboBox
    Friend WithEvents 訂單屬性_lb As Label
    Friend WithEvents 訂單屬性_cb As ComboBox
    Friend WithEvents 交期開始_lb As Label
    Friend WithEvents DateTimePicker3 As DateTimePicker
    Friend WithEvents 交期結束_lb As Label
    Friend WithEvents DateTimePicker4 As DateTimePicker
    Friend WithEvents 工廠交期_lb As Label
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents 搜尋顏色_lb As Label
    Friend WithEvents 搜尋顏色_tb As TextBox
    Friend WithEvents 資料流水號_lb As Label
    Friend WithEvents 資料流水號_tb As TextBox
    Friend WithEvents 搜尋_bt As Button
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 存檔_bt As Button
    Friend WithEvents 修改型體_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 訂單_dgv As DataGridView
    Friend WithEvents 顏色_dgv As DataGridView
    Friend WithEvents 控制表_dgv As DataGridView
    Friend WithEvents 明細表_dgv As DataGridView
End Class
