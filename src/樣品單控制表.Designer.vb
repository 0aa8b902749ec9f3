Partial Class 樣品單控制表

    Public Sub New()
        ds = New DataSet
        ds1 = New DataSet
        ds2 = New DataSet
        ds4 = New DataSet
        ds5 = New DataSet
        ds6 = New DataSet
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.樣品訂單清單_lb = New System.Windows.Forms.Label()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.返回_bt = New System.Windows.Forms.Button()
        Me.清單伸展_ch = New System.Windows.Forms.CheckBox()
        Me.樣品單_dgv = New System.Windows.Forms.DataGridView()
        Me.一般新增_bt = New System.Windows.Forms.Button()
        Me.複製新增_bt = New System.Windows.Forms.Button()
        Me.修改模式_bt = New System.Windows.Forms.Button()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.REVISED_bt = New System.Windows.Forms.Button()
        Me.刪除3_bt = New System.Windows.Forms.Button()
        Me.清空_bt = New System.Windows.Forms.Button()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.列印單_bt = New System.Windows.Forms.Button()
        Me.樣品訂單轉制預告訂單_bt = New System.Windows.Forms.Button()
        Me.資料尚未存檔_lb = New System.Windows.Forms.Label()
        Me.SO_lb = New System.Windows.Forms.Label()
        Me.SO_tb = New System.Windows.Forms.TextBox()
        Me.版次_lb = New System.Windows.Forms.Label()
        Me.版次_tb = New System.Windows.Forms.TextBox()
        Me.SEASON_lb = New System.Windows.Forms.Label()
        Me.SEASON_cb = New System.Windows.Forms.ComboBox()
        Me.新增SEASON清單_bt = New System.Windows.Forms.Button()
        Me.CUST_lb = New System.Windows.Forms.Label()
        Me.CUST_cb = New System.Windows.Forms.ComboBox()
        Me.新增客戶清單_bt = New System.Windows.Forms.Button()
        Me.STYLE_lb = New System.Windows.Forms.Label()
        Me.STYLE_cb = New System.Windows.Forms.ComboBox()
        Me.STYLEname_lb = New System.Windows.Forms.Label()
        Me.STYLEname_cb = New System.Windows.Forms.ComboBox()
        Me.COUNTRY1_lb = New System.Windows.Forms.Label()
        Me.COUNTRY1_cb = New System.Windows.Forms.ComboBox()
        Me.新增COUNTRY清單_bt = New System.Windows.Forms.Button()
        Me.PURPOSE_lb = New System.Windows.Forms.Label()
        Me.PURPOSE_cb = New System.Windows.Forms.ComboBox()
        Me.新增PURPOSE清單_bt = New System.Windows.Forms.Button()
        Me.ISSUE_lb = New System.Windows.Forms.Label()
        Me.ISSUE_dtp = New System.Windows.Forms.DateTimePicker()
        Me.ETD_lb = New System.Windows.Forms.Label()
        Me.ETD_dtp = New System.Windows.Forms.DateTimePicker()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.QTY_tb = New System.Windows.Forms.TextBox()
        Me.REQBY_lb = New System.Windows.Forms.Label()
        Me.REQBY_tb = New System.Windows.Forms.TextBox()
        Me.FACTORY_lb = New System.Windows.Forms.Label()
        Me.FACTORY_tb = New System.Windows.Forms.ComboBox()
        Me.新增工廠清單_bt = New System.Windows.Forms.Button()
        Me.制表人_lb = New System.Windows.Forms.Label()
        Me.制表人_tb = New System.Windows.Forms.TextBox()
        Me.制表日期_lb = New System.Windows.Forms.Label()
        Me.制表日期_dtp = New System.Windows.Forms.DateTimePicker()
        Me.中皮_lb = New System.Windows.Forms.Label()
        Me.中皮_cb = New System.Windows.Forms.ComboBox()
        Me.中皮1_tb = New System.Windows.Forms.TextBox()
        Me.中皮2_tb = New System.Windows.Forms.TextBox()
        Me.中底_lb = New System.Windows.Forms.Label()
        Me.中底_cb = New System.Windows.Forms.ComboBox()
        Me.中底_tb = New System.Windows.Forms.TextBox()
        Me.楦頭編號_lb = New System.Windows.Forms.Label()
        Me.楦頭編號_cb = New System.Windows.Forms.ComboBox()
        Me.模具編號_lb = New System.Windows.Forms.Label()
        Me.模具編號_cb = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.明細2_dgv = New System.Windows.Forms.DataGridView()
        Me.明細5_dgv = New System.Windows.Forms.DataGridView()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.選擇第_lb = New System.Windows.Forms.Label()
        Me.選擇第_tb = New System.Windows.Forms.TextBox()
        Me.項_lb = New System.Windows.Forms.Label()
        Me.項_tb = New System.Windows.Forms.TextBox()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.清空1_bt = New System.Windows.Forms.Button()
        Me.重新排序_bt = New System.Windows.Forms.Button()
        Me.排序時間_lb = New System.Windows.Forms.Label()
        Me.明細3_dgv = New System.Windows.Forms.DataGridView()
        Me.部件_lb = New System.Windows.Forms.Label()
        Me.新增_cb = New System.Windows.Forms.ComboBox()
        Me.新增1_cb = New System.Windows.Forms.ComboBox()
        Me.新增部件清單_bt = New System.Windows.Forms.Button()
        Me.新增1_bt = New System.Windows.Forms.Button()
        Me.選擇_lb = New System.Windows.Forms.Label()
        Me.選擇_tb = New System.Windows.Forms.TextBox()
        Me.刪除1_bt = New System.Windows.Forms.Button()
        Me.清空2_bt = New System.Windows.Forms.Button()
        Me.廠商類別_lb = New System.Windows.Forms.Label()
        Me.廠商類別_cb = New System.Windows.Forms.ComboBox()
        Me.供應商_lb = New System.Windows.Forms.Label()
        Me.供應商_cb = New System.Windows.Forms.ComboBox()
        Me.新增供應商清單_bt = New System.Windows.Forms.Button()
        Me.供應商2_cb = New System.Windows.Forms.ComboBox()
        Me.供應商3_cb = New System.Windows.Forms.ComboBox()
        Me.新增顏色清單_bt = New System.Windows.Forms.Button()
        Me.選擇清單中_lb = New System.Windows.Forms.Label()
        Me.選擇清單中_tb = New System.Windows.Forms.TextBox()
        Me.筆資料中的_lb = New System.Windows.Forms.Label()
        Me.筆資料中的_tb = New System.Windows.Forms.TextBox()
        Me.筆_lb = New System.Windows.Forms.Label()
        Me.指定資料寫入_bt = New System.Windows.Forms.Button()
        Me.清空3_bt = New System.Windows.Forms.Button()
        Me.明細4_dgv = New System.Windows.Forms.DataGridView()
        Me.明細6_dgv = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ISSUE1_lb = New System.Windows.Forms.Label()
        Me.ISSUE1_dtp = New System.Windows.Forms.DateTimePicker()
        Me.ETD1_lb = New System.Windows.Forms.Label()
        Me.ETD1_dtp = New System.Windows.Forms.DateTimePicker()
        Me.COUNTRY_lb = New System.Windows.Forms.Label()
        Me.COUNTRY_cb = New System.Windows.Forms.ComboBox()
        Me.確定轉制訂單_bt = New System.Windows.Forms.Button()
        Me.取消_bt = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.樣品單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細5_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細3_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細4_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.明細6_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        '樣品訂單清單_lb
        '
        Me.樣品訂單清單_lb.AutoSize = True
        Me.樣品訂單清單_lb.Location = New System.Drawing.Point(10, 12)
        Me.樣品訂單清單_lb.Name = "樣品訂單清單_lb"
        Me.樣品訂單清單_lb.TabIndex = 0
        Me.樣品訂單清單_lb.Text = "樣品訂單清單"
        '
        '搜尋_bt
        '
        Me.搜尋_bt.Location = New System.Drawing.Point(110, 6)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(70, 28)
        Me.搜尋_bt.TabIndex = 1
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '
        '返回_bt
        '
        Me.返回_bt.Location = New System.Drawing.Point(185, 6)
        Me.返回_bt.Name = "返回_bt"
        Me.返回_bt.Size = New System.Drawing.Size(70, 28)
        Me.返回_bt.TabIndex = 2
        Me.返回_bt.Text = "返回"
        Me.返回_bt.UseVisualStyleBackColor = True
        '
        '清單伸展_ch
        '
        Me.清單伸展_ch.Location = New System.Drawing.Point(265, 8)
        Me.清單伸展_ch.Name = "清單伸展_ch"
        Me.清單伸展_ch.Size = New System.Drawing.Size(100, 24)
        Me.清單伸展_ch.TabIndex = 3
        Me.清單伸展_ch.Text = "清單伸展"
        Me.清單伸展_ch.UseVisualStyleBackColor = True
        '
        '樣品單_dgv
        '
        Me.樣品單_dgv.ReadOnly = True
        Me.樣品單_dgv.MultiSelect = False
        Me.樣品單_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.樣品單_dgv.AllowUserToAddRows = False
        Me.樣品單_dgv.Location = New System.Drawing.Point(10, 40)
        Me.樣品單_dgv.Name = "樣品單_dgv"
        Me.樣品單_dgv.Size = New System.Drawing.Size(475, 815)
        Me.樣品單_dgv.TabIndex = 4
        '
        '一般新增_bt
        '
        Me.一般新增_bt.Location = New System.Drawing.Point(495, 6)
        Me.一般新增_bt.Name = "一般新增_bt"
        Me.一般新增_bt.Size = New System.Drawing.Size(90, 28)
        Me.一般新增_bt.TabIndex = 5
        Me.一般新增_bt.Text = "一般新增"
        Me.一般新增_bt.UseVisualStyleBackColor = True
        '
        '複製新增_bt
        '
        Me.複製新增_bt.Location = New System.Drawing.Point(589, 6)
        Me.複製新增_bt.Name = "複製新增_bt"
        Me.複製新增_bt.Size = New System.Drawing.Size(90, 28)
        Me.複製新增_bt.TabIndex = 6
        Me.複製新增_bt.Text = "複製新增"
        Me.複製新增_bt.UseVisualStyleBackColor = True
        '
        '修改模式_bt
        '
        Me.修改模式_bt.Location = New System.Drawing.Point(683, 6)
        Me.修改模式_bt.Name = "修改模式_bt"
        Me.修改模式_bt.Size = New System.Drawing.Size(90, 28)
        Me.修改模式_bt.TabIndex = 7
        Me.修改模式_bt.Text = "修改模式"
        Me.修改模式_bt.UseVisualStyleBackColor = True
        '
        '存檔_bt
        '
        Me.存檔_bt.Location = New System.Drawing.Point(777, 6)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(90, 28)
        Me.存檔_bt.TabIndex = 8
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        '
        'REVISED_bt
        '
        Me.REVISED_bt.Location = New System.Drawing.Point(871, 6)
        Me.REVISED_bt.Name = "REVISED_bt"
        Me.REVISED_bt.Size = New System.Drawing.Size(90, 28)
        Me.REVISED_bt.TabIndex = 9
        Me.REVISED_bt.Text = "REVISED"
        Me.REVISED_bt.UseVisualStyleBackColor = True
        '
        '刪除3_bt
        '
        Me.刪除3_bt.Location = New System.Drawing.Point(965, 6)
        Me.刪除3_bt.Name = "刪除3_bt"
        Me.刪除3_bt.Size = New System.Drawing.Size(90, 28)
        Me.刪除3_bt.TabIndex = 10
        Me.刪除3_bt.Text = "刪除整單"
        Me.刪除3_bt.UseVisualStyleBackColor = True
        '
        '清空_bt
        '
        Me.清空_bt.Location = New System.Drawing.Point(1059, 6)
        Me.清空_bt.Name = "清空_bt"
        Me.清空_bt.Size = New System.Drawing.Size(90, 28)
        Me.清空_bt.TabIndex = 11
        Me.清空_bt.Text = "清空"
        Me.清空_bt.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(1153, 6)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(90, 28)
        Me.列印_bt.TabIndex = 12
        Me.列印_bt.Text = "列印樣品單"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '列印單_bt
        '
        Me.列印單_bt.Location = New System.Drawing.Point(1247, 6)
        Me.列印單_bt.Name = "列印單_bt"
        Me.列印單_bt.Size = New System.Drawing.Size(90, 28)
        Me.列印單_bt.TabIndex = 13
        Me.列印單_bt.Text = "列印貼標"
        Me.列印單_bt.UseVisualStyleBackColor = True
        '
        '樣品訂單轉制預告訂單_bt
        '
        Me.樣品訂單轉制預告訂單_bt.Location = New System.Drawing.Point(1341, 6)
        Me.樣品訂單轉制預告訂單_bt.Name = "樣品訂單轉制預告訂單_bt"
        Me.樣品訂單轉制預告訂單_bt.Size = New System.Drawing.Size(150, 28)
        Me.樣品訂單轉制預告訂單_bt.TabIndex = 14
        Me.樣品訂單轉制預告訂單_bt.Text = "轉制預告訂單"
        Me.樣品訂單轉制預告訂單_bt.UseVisualStyleBackColor = True
        '
        '資料尚未存檔_lb
        '
        Me.資料尚未存檔_lb.AutoSize = True
        Me.資料尚未存檔_lb.ForeColor = System.Drawing.Color.Red
        Me.資料尚未存檔_lb.Location = New System.Drawing.Point(1500, 12)
        Me.資料尚未存檔_lb.Name = "資料尚未存檔_lb"
        Me.資料尚未存檔_lb.TabIndex = 15
        Me.資料尚未存檔_lb.Text = "資料尚未存檔"
        '
        'SO_lb
        '
        Me.SO_lb.AutoSize = True
        Me.SO_lb.Location = New System.Drawing.Point(495, 46)
        Me.SO_lb.Name = "SO_lb"
        Me.SO_lb.TabIndex = 16
        Me.SO_lb.Text = "S/O #"
        '
        'SO_tb
        '
        Me.SO_tb.ReadOnly = True
        Me.SO_tb.Location = New System.Drawing.Point(573, 42)
        Me.SO_tb.Name = "SO_tb"
        Me.SO_tb.Size = New System.Drawing.Size(150, 23)
        Me.SO_tb.TabIndex = 17
        '
        '版次_lb
        '
        Me.版次_lb.AutoSize = True
        Me.版次_lb.Location = New System.Drawing.Point(495, 75)
        Me.版次_lb.Name = "版次_lb"
        Me.版次_lb.TabIndex = 18
        Me.版次_lb.Text = "版次"
        '
        '版次_tb
        '
        Me.版次_tb.ReadOnly = True
        Me.版次_tb.Location = New System.Drawing.Point(573, 71)
        Me.版次_tb.Name = "版次_tb"
        Me.版次_tb.Size = New System.Drawing.Size(150, 23)
        Me.版次_tb.TabIndex = 19
        '
        'SEASON_lb
        '
        Me.SEASON_lb.AutoSize = True
        Me.SEASON_lb.ForeColor = System.Drawing.Color.Red
        Me.SEASON_lb.Location = New System.Drawing.Point(495, 104)
        Me.SEASON_lb.Name = "SEASON_lb"
        Me.SEASON_lb.TabIndex = 20
        Me.SEASON_lb.Text = "SEASON"
        '
        'SEASON_cb
        '
        Me.SEASON_cb.Location = New System.Drawing.Point(573, 100)
        Me.SEASON_cb.Name = "SEASON_cb"
        Me.SEASON_cb.Size = New System.Drawing.Size(150, 23)
        Me.SEASON_cb.TabIndex = 21
        '
        '新增SEASON清單_bt
        '
        Me.新增SEASON清單_bt.Location = New System.Drawing.Point(725, 100)
        Me.新增SEASON清單_bt.Name = "新增SEASON清單_bt"
        Me.新增SEASON清單_bt.Size = New System.Drawing.Size(24, 23)
        Me.新增SEASON清單_bt.TabIndex = 22
        Me.新增SEASON清單_bt.Text = "+"
        Me.新增SEASON清單_bt.UseVisualStyleBackColor = True
        '
        'CUST_lb
        '
        Me.CUST_lb.AutoSize = True
        Me.CUST_lb.ForeColor = System.Drawing.Color.Red
        Me.CUST_lb.Location = New System.Drawing.Point(495, 133)
        Me.CUST_lb.Name = "CUST_lb"
        Me.CUST_lb.TabIndex = 23
        Me.CUST_lb.Text = "CUST"
        '
        'CUST_cb
        '
        Me.CUST_cb.Location = New System.Drawing.Point(573, 129)
        Me.CUST_cb.Name = "CUST_cb"
        Me.CUST_cb.Size = New System.Drawing.Size(150, 23)
        Me.CUST_cb.TabIndex = 24
        '
        '新增客戶清單_bt
        '
        Me.新增客戶清單_bt.Location = New System.Drawing.Point(725, 129)
        Me.新增客戶清單_bt.Name = "新增客戶清單_bt"
        Me.新增客戶清單_bt.Size = New System.Drawing.Size(24, 23)
        Me.新增客戶清單_bt.TabIndex = 25
        Me.新增客戶清單_bt.Text = "+"
        Me.新增客戶清單_bt.UseVisualStyleBackColor = True
        '
        'STYLE_lb
        '
        Me.STYLE_lb.AutoSize = True
        Me.STYLE_lb.ForeColor = System.Drawing.Color.Red
        Me.STYLE_lb.Location = New System.Drawing.Point(495, 162)
        Me.STYLE_lb.Name = "STYLE_lb"
        Me.STYLE_lb.TabIndex = 26
        Me.STYLE_lb.Text = "STYLE #"
        '
        'STYLE_cb
        '
        Me.STYLE_cb.Location = New System.Drawing.Point(573, 158)
        Me.STYLE_cb.Name = "STYLE_cb"
        Me.STYLE_cb.Size = New System.Drawing.Size(150, 23)
        Me.STYLE_cb.TabIndex = 27
        '
        'STYLEname_lb
        '
        Me.STYLEname_lb.AutoSize = True
        Me.STYLEname_lb.Location = New System.Drawing.Point(495, 191)
        Me.STYLEname_lb.Name = "STYLEname_lb"
        Me.STYLEname_lb.TabIndex = 28
        Me.STYLEname_lb.Text = "STYLE NAME"
        '
        'STYLEname_cb
        '
        Me.STYLEname_cb.Location = New System.Drawing.Point(573, 187)
        Me.STYLEname_cb.Name = "STYLEname_cb"
        Me.STYLEname_cb.Size = New System.Drawing.Size(150, 23)
        Me.STYLEname_cb.TabIndex = 29
        '
        'COUNTRY1_lb
        '
        Me.COUNTRY1_lb.AutoSize = True
        Me.COUNTRY1_lb.ForeColor = System.Drawing.Color.Red
        Me.COUNTRY1_lb.Location = New System.Drawing.Point(495, 220)
        Me.COUNTRY1_lb.Name = "COUNTRY1_lb"
        Me.COUNTRY1_lb.TabIndex = 30
        Me.COUNTRY1_lb.Text = "COUNTRY"
        '
        'COUNTRY1_cb
        '
        Me.COUNTRY1_cb.Location = New System.Drawing.Point(573, 216)
        Me.COUNTRY1_cb.Name = "COUNTRY1_cb"
        Me.COUNTRY1_cb.Size = New System.Drawing.Size(150, 23)
        Me.COUNTRY1_cb.TabIndex = 31
        '
        '新增COUNTRY清單_bt
        '
        Me.新增COUNTRY清單_bt.Location = New System.Drawing.Point(725, 216)
        Me.新增COUNTRY清單_bt.Name = "新增COUNTRY清單_bt"
        Me.新增COUNTRY清單_bt.Size = New System.Drawing.Size(24, 23)
        Me.新增COUNTRY清單_bt.TabIndex = 32
        Me.新增COUNTRY清單_bt.Text = "+"
        Me.新增COUNTRY清單_bt.UseVisualStyleBackColor = True
        '
        'PURPOSE_lb
        '
        Me.PURPOSE_lb.AutoSize = True
        Me.PURPOSE_lb.ForeColor = System.Drawing.Color.Red
        Me.PURPOSE_lb.Location = New System.Drawing.Point(780, 46)
        Me.PURPOSE_lb.Name = "PURPOSE_lb"
        Me.PURPOSE_lb.TabIndex = 33
        Me.PURPOSE_lb.Text = "PURPOSE"
        '
        'PURPOSE_cb
        '
        Me.PURPOSE_cb.Location = New System.Drawing.Point(858, 42)
        Me.PURPOSE_cb.Name = "PURPOSE_cb"
        Me.PURPOSE_cb.Size = New System.Drawing.Size(150, 23)
        Me.PURPOSE_cb.TabIndex = 34
        '
        '新增PURPOSE清單_bt
        '
        Me.新增PURPOSE清單_bt.Location = New System.Drawing.Point(1010, 42)
        Me.新增PURPOSE清單_bt.Name = "新增PURPOSE清單_bt"
        Me.新增PURPOSE清單_bt.Size = New System.Drawing.Size(24, 23)
        Me.新增PURPOSE清單_bt.TabIndex = 35
        Me.新增PURPOSE清單_bt.Text = "+"
        Me.新增PURPOSE清單_bt.UseVisualStyleBackColor = True
        '
        'ISSUE_lb
        '
        Me.ISSUE_lb.AutoSize = True
        Me.ISSUE_lb.Location = New System.Drawing.Point(780, 75)
        Me.ISSUE_lb.Name = "ISSUE_lb"
        Me.ISSUE_lb.TabIndex = 36
        Me.ISSUE_lb.Text = "ISS. DATE"
        '
        'ISSUE_dtp
        '
        Me.ISSUE_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ISSUE_dtp.CustomFormat = "yyyy/MM/dd"
        Me.ISSUE_dtp.Location = New System.Drawing.Point(858, 71)
        Me.ISSUE_dtp.Name = "ISSUE_dtp"
        Me.ISSUE_dtp.Size = New System.Drawing.Size(150, 23)
        Me.ISSUE_dtp.TabIndex = 37
        '
        'ETD_lb
        '
        Me.ETD_lb.AutoSize = True
        Me.ETD_lb.Location = New System.Drawing.Point(780, 104)
        Me.ETD_lb.Name = "ETD_lb"
        Me.ETD_lb.TabIndex = 38
        Me.ETD_lb.Text = "ETD"
        '
        'ETD_dtp
        '
        Me.ETD_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ETD_dtp.CustomFormat = "yyyy/MM/dd"
        Me.ETD_dtp.Location = New System.Drawing.Point(858, 100)
        Me.ETD_dtp.Name = "ETD_dtp"
        Me.ETD_dtp.Size = New System.Drawing.Size(150, 23)
        Me.ETD_dtp.TabIndex = 39
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(780, 133)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "QTY"
        '
        'QTY_tb
        '
        Me.QTY_tb.Location = New System.Drawing.Point(858, 129)
        Me.QTY_tb.Name = "QTY_tb"
        Me.QTY_tb.Size = New System.Drawing.Size(150, 23)
        Me.QTY_tb.TabIndex = 41
        '
        'REQBY_lb
        '
        Me.REQBY_lb.AutoSize = True
        Me.REQBY_lb.Location = New System.Drawing.Point(780, 162)
        Me.REQBY_lb.Name = "REQBY_lb"
        Me.REQBY_lb.TabIndex = 42
        Me.REQBY_lb.Text = "REQ. BY"
        '
        'REQBY_tb
        '
        Me.REQBY_tb.Location = New System.Drawing.Point(858, 158)
        Me.REQBY_tb.Name = "REQBY_tb"
        Me.REQBY_tb.Size = New System.Drawing.Size(150, 23)
        Me.REQBY_tb.TabIndex = 43
        '
        'FACTORY_lb
        '
        Me.FACTORY_lb.AutoSize = True
        Me.FACTORY_lb.Location = New System.Drawing.Point(780, 191)
        Me.FACTORY_lb.Name = "FACTORY_lb"
        Me.FACTORY_lb.TabIndex = 44
        Me.FACTORY_lb.Text = "FACTORY"
        '
        'FACTORY_tb
        '
        Me.FACTORY_tb.Location = New System.Drawing.Point(858, 187)
        Me.FACTORY_tb.Name = "FACTORY_tb"
        Me.FACTORY_tb.Size = New System.Drawing.Size(150, 23)
        Me.FACTORY_tb.TabIndex = 45
        '
        '新增工廠清單_bt
        '
        Me.新增工廠清單_bt.Location = New System.Drawing.Point(1010, 187)
        Me.新增工廠清單_bt.Name = "新增工廠清單_bt"
        Me.新增工廠清單_bt.Size = New System.Drawing.Size(24, 23)
        Me.新增工廠清單_bt.TabIndex = 46
        Me.新增工廠清單_bt.Text = "+"
        Me.新增工廠清單_bt.UseVisualStyleBackColor = True
        '
        '制表人_lb
        '
        Me.制表人_lb.AutoSize = True
        Me.制表人_lb.Location = New System.Drawing.Point(780, 220)
        Me.制表人_lb.Name = "制表人_lb"
        Me.制表人_lb.TabIndex = 47
        Me.制表人_lb.Text = "制表人"
        '
        '制表人_tb
        '
        Me.制表人_tb.ReadOnly = True
        Me.制表人_tb.Location = New System.Drawing.Point(858, 216)
        Me.制表人_tb.Name = "制表人_tb"
        Me.制表人_tb.Size = New System.Drawing.Size(150, 23)
        Me.制表人_tb.TabIndex = 48
        '
        '制表日期_lb
        '
        Me.制表日期_lb.AutoSize = True
        Me.制表日期_lb.Location = New System.Drawing.Point(780, 249)
        Me.制表日期_lb.Name = "制表日期_lb"
        Me.制表日期_lb.TabIndex = 49
        Me.制表日期_lb.Text = "制表日期"
        '
        '制表日期_dtp
        '
        Me.制表日期_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.制表日期_dtp.CustomFormat = "yyyy/MM/dd"
        Me.制表日期_dtp.Location = New System.Drawing.Point(858, 245)
        Me.制表日期_dtp.Name = "制表日期_dtp"
        Me.制表日期_dtp.Size = New System.Drawing.Size(150, 23)
        Me.制表日期_dtp.TabIndex = 50
        '
        '中皮_lb
        '
        Me.中皮_lb.AutoSize = True
        Me.中皮_lb.Location = New System.Drawing.Point(1065, 46)
        Me.中皮_lb.Name = "中皮_lb"
        Me.中皮_lb.TabIndex = 51
        Me.中皮_lb.Text = "中皮(底台)"
        '
        '中皮_cb
        '
        Me.中皮_cb.Location = New System.Drawing.Point(1143, 42)
        Me.中皮_cb.Name = "中皮_cb"
        Me.中皮_cb.Size = New System.Drawing.Size(150, 23)
        Me.中皮_cb.TabIndex = 52
        '
        '中皮1_tb
        '
        Me.中皮1_tb.ReadOnly = True
        Me.中皮1_tb.Location = New System.Drawing.Point(1143, 71)
        Me.中皮1_tb.Name = "中皮1_tb"
        Me.中皮1_tb.Size = New System.Drawing.Size(74, 23)
        Me.中皮1_tb.TabIndex = 53
        '
        '中皮2_tb
        '
        Me.中皮2_tb.ReadOnly = True
        Me.中皮2_tb.Location = New System.Drawing.Point(1219, 71)
        Me.中皮2_tb.Name = "中皮2_tb"
        Me.中皮2_tb.Size = New System.Drawing.Size(74, 23)
        Me.中皮2_tb.TabIndex = 54
        '
        '中底_lb
        '
        Me.中底_lb.AutoSize = True
        Me.中底_lb.Location = New System.Drawing.Point(1065, 104)
        Me.中底_lb.Name = "中底_lb"
        Me.中底_lb.TabIndex = 55
        Me.中底_lb.Text = "中底"
        '
        '中底_cb
        '
        Me.中底_cb.Location = New System.Drawing.Point(1143, 100)
        Me.中底_cb.Name = "中底_cb"
        Me.中底_cb.Size = New System.Drawing.Size(150, 23)
        Me.中底_cb.TabIndex = 56
        '
        '中底_tb
        '
        Me.中底_tb.ReadOnly = True
        Me.中底_tb.Location = New System.Drawing.Point(1143, 129)
        Me.中底_tb.Name = "中底_tb"
        Me.中底_tb.Size = New System.Drawing.Size(150, 23)
        Me.中底_tb.TabIndex = 57
        '
        '楦頭編號_lb
        '
        Me.楦頭編號_lb.AutoSize = True
        Me.楦頭編號_lb.Location = New System.Drawing.Point(1065, 162)
        Me.楦頭編號_lb.Name = "楦頭編號_lb"
        Me.楦頭編號_lb.TabIndex = 58
        Me.楦頭編號_lb.Text = "楦頭編號"
        '
        '楦頭編號_cb
        '
        Me.楦頭編號_cb.Location = New System.Drawing.Point(1143, 158)
        Me.楦頭編號_cb.Name = "楦頭編號_cb"
        Me.楦頭編號_cb.Size = New System.Drawing.Size(150, 23)
        Me.楦頭編號_cb.TabIndex = 59
        '
        '模具編號_lb
        '
        Me.模具編號_lb.AutoSize = True
        Me.模具編號_lb.Location = New System.Drawing.Point(1065, 191)
        Me.模具編號_lb.Name = "模具編號_lb"
        Me.模具編號_lb.TabIndex = 60
        Me.模具編號_lb.Text = "模具編號"
        '
        '模具編號_cb
        '
        Me.模具編號_cb.Location = New System.Drawing.Point(1143, 187)
        Me.模具編號_cb.Name = "模具編號_cb"
        Me.模具編號_cb.Size = New System.Drawing.Size(150, 23)
        Me.模具編號_cb.TabIndex = 61
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(1065, 220)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 62
        Me.Label31.Text = "Construction"
        '
        'TextBox12
        '
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Location = New System.Drawing.Point(1143, 216)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(150, 23)
        Me.TextBox12.TabIndex = 63
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Location = New System.Drawing.Point(1330, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(250, 225)
        Me.PictureBox1.TabIndex = 64
        '
        '明細2_dgv
        '
        Me.明細2_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細2_dgv.AllowUserToAddRows = False
        Me.明細2_dgv.Location = New System.Drawing.Point(495, 285)
        Me.明細2_dgv.Name = "明細2_dgv"
        Me.明細2_dgv.Size = New System.Drawing.Size(700, 230)
        Me.明細2_dgv.TabIndex = 65
        '
        '明細5_dgv
        '
        Me.明細5_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細5_dgv.AllowUserToAddRows = False
        Me.明細5_dgv.Location = New System.Drawing.Point(1200, 285)
        Me.明細5_dgv.Name = "明細5_dgv"
        Me.明細5_dgv.Size = New System.Drawing.Size(380, 230)
        Me.明細5_dgv.TabIndex = 66
        '
        '新增_bt
        '
        Me.新增_bt.Location = New System.Drawing.Point(495, 520)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(90, 28)
        Me.新增_bt.TabIndex = 67
        Me.新增_bt.Text = "新增項次"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '選擇第_lb
        '
        Me.選擇第_lb.AutoSize = True
        Me.選擇第_lb.Location = New System.Drawing.Point(595, 526)
        Me.選擇第_lb.Name = "選擇第_lb"
        Me.選擇第_lb.TabIndex = 68
        Me.選擇第_lb.Text = "選擇第"
        '
        '選擇第_tb
        '
        Me.選擇第_tb.ReadOnly = True
        Me.選擇第_tb.Location = New System.Drawing.Point(645, 522)
        Me.選擇第_tb.Name = "選擇第_tb"
        Me.選擇第_tb.Size = New System.Drawing.Size(40, 23)
        Me.選擇第_tb.TabIndex = 69
        '
        '項_lb
        '
        Me.項_lb.AutoSize = True
        Me.項_lb.Location = New System.Drawing.Point(690, 526)
        Me.項_lb.Name = "項_lb"
        Me.項_lb.TabIndex = 70
        Me.項_lb.Text = "項"
        '
        '項_tb
        '
        Me.項_tb.ReadOnly = True
        Me.項_tb.Location = New System.Drawing.Point(710, 522)
        Me.項_tb.Name = "項_tb"
        Me.項_tb.Size = New System.Drawing.Size(110, 23)
        Me.項_tb.TabIndex = 71
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(825, 520)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(90, 28)
        Me.刪除_bt.TabIndex = 72
        Me.刪除_bt.Text = "刪除項次"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '清空1_bt
        '
        Me.清空1_bt.Location = New System.Drawing.Point(920, 520)
        Me.清空1_bt.Name = "清空1_bt"
        Me.清空1_bt.Size = New System.Drawing.Size(70, 28)
        Me.清空1_bt.TabIndex = 73
        Me.清空1_bt.Text = "清空"
        Me.清空1_bt.UseVisualStyleBackColor = True
        '
        '重新排序_bt
        '
        Me.重新排序_bt.Location = New System.Drawing.Point(995, 520)
        Me.重新排序_bt.Name = "重新排序_bt"
        Me.重新排序_bt.Size = New System.Drawing.Size(90, 28)
        Me.重新排序_bt.TabIndex = 74
        Me.重新排序_bt.Text = "重新排序"
        Me.重新排序_bt.UseVisualStyleBackColor = True
        '
        '排序時間_lb
        '
        Me.排序時間_lb.AutoSize = True
        Me.排序時間_lb.Location = New System.Drawing.Point(1175, 526)
        Me.排序時間_lb.Name = "排序時間_lb"
        Me.排序時間_lb.TabIndex = 75
        Me.排序時間_lb.Text = ""
        '
        '明細3_dgv
        '
        Me.明細3_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.明細3_dgv.AllowUserToAddRows = False
        Me.明細3_dgv.Location = New System.Drawing.Point(495, 555)
        Me.明細3_dgv.Name = "明細3_dgv"
        Me.明細3_dgv.Size = New System.Drawing.Size(700, 300)
        Me.明細3_dgv.TabIndex = 76
        '
        '部件_lb
        '
        Me.部件_lb.AutoSize = True
        Me.部件_lb.Location = New System.Drawing.Point(1200, 560)
        Me.部件_lb.Name = "部件_lb"
        Me.部件_lb.TabIndex = 77
        Me.部件_lb.Text = "部件"
        '
        '新增_cb
        '
        Me.新增_cb.Items.AddRange(New Object() {"A.", "B.", "C.", "D.", "E.", "F."})
        Me.新增_cb.Location = New System.Drawing.Point(1240, 556)
        Me.新增_cb.Name = "新增_cb"
        Me.新增_cb.Size = New System.Drawing.Size(60, 23)
        Me.新增_cb.TabIndex = 78
        '
        '新增1_cb
        '
        Me.新增1_cb.Location = New System.Drawing.Point(1305, 556)
        Me.新增1_cb.Name = "新增1_cb"
        Me.新增1_cb.Size = New System.Drawing.Size(185, 23)
        Me.新增1_cb.TabIndex = 79
        '
        '新增部件清單_bt
        '
        Me.新增部件清單_bt.Location = New System.Drawing.Point(1495, 556)
        Me.新增部件清單_bt.Name = "新增部件清單_bt"
        Me.新增部件清單_bt.Size = New System.Drawing.Size(24, 23)
        Me.新增部件清單_bt.TabIndex = 80
        Me.新增部件清單_bt.Text = "+"
        Me.新增部件清單_bt.UseVisualStyleBackColor = True
        '
        '新增1_bt
        '
        Me.新增1_bt.Location = New System.Drawing.Point(1200, 584)
        Me.新增1_bt.Name = "新增1_bt"
        Me.新增1_bt.Size = New System.Drawing.Size(90, 28)
        Me.新增1_bt.TabIndex = 81
        Me.新增1_bt.Text = "新增部件"
        Me.新增1_bt.UseVisualStyleBackColor = True
        '
        '選擇_lb
        '
        Me.選擇_lb.AutoSize = True
        Me.選擇_lb.Location = New System.Drawing.Point(1295, 590)
        Me.選擇_lb.Name = "選擇_lb"
        Me.選擇_lb.TabIndex = 82
        Me.選擇_lb.Text = "選擇"
        '
        '選擇_tb
        '
        Me.選擇_tb.ReadOnly = True
        Me.選擇_tb.Location = New System.Drawing.Point(1335, 586)
        Me.選擇_tb.Name = "選擇_tb"
        Me.選擇_tb.Size = New System.Drawing.Size(155, 23)
        Me.選擇_tb.TabIndex = 83
        '
        '刪除1_bt
        '
        Me.刪除1_bt.Location = New System.Drawing.Point(1200, 614)
        Me.刪除1_bt.Name = "刪除1_bt"
        Me.刪除1_bt.Size = New System.Drawing.Size(90, 28)
        Me.刪除1_bt.TabIndex = 84
        Me.刪除1_bt.Text = "刪除部件"
        Me.刪除1_bt.UseVisualStyleBackColor = True
        '
        '清空2_bt
        '
        Me.清空2_bt.Location = New System.Drawing.Point(1295, 614)
        Me.清空2_bt.Name = "清空2_bt"
        Me.清空2_bt.Size = New System.Drawing.Size(70, 28)
        Me.清空2_bt.TabIndex = 85
        Me.清空2_bt.Text = "清空"
        Me.清空2_bt.UseVisualStyleBackColor = True
        '
        '廠商類別_lb
        '
        Me.廠商類別_lb.AutoSize = True
        Me.廠商類別_lb.Location = New System.Drawing.Point(1200, 660)
        Me.廠商類別_lb.Name = "廠商類別_lb"
        Me.廠商類別_lb.TabIndex = 86
        Me.廠商類別_lb.Text = "廠商類別"
        '
        '廠商類別_cb
        '
        Me.廠商類別_cb.Location = New System.Drawing.Point(1270, 656)
        Me.廠商類別_cb.Name = "廠商類別_cb"
        Me.廠商類別_cb.Size = New System.Drawing.Size(190, 23)
        Me.廠商類別_cb.TabIndex = 87
        '
        '供應商_lb
        '
        Me.供應商_lb.AutoSize = True
        Me.供應商_lb.Location = New System.Drawing.Point(1200, 689)
        Me.供應商_lb.Name = "供應商_lb"
        Me.供應商_lb.TabIndex = 88
        Me.供應商_lb.Text = "供應商"
        '
        '供應商_cb
        '
        Me.供應商_cb.Location = New System.Drawing.Point(1270, 685)
        Me.供應商_cb.Name = "供應商_cb"
        Me.供應商_cb.Size = New System.Drawing.Size(190, 23)
        Me.供應商_cb.TabIndex = 89
        '
        '新增供應商清單_bt
        '
        Me.新增供應商清單_bt.Location = New System.Drawing.Point(1465, 685)
        Me.新增供應商清單_bt.Name = "新增供應商清單_bt"
        Me.新增供應商清單_bt.Size = New System.Drawing.Size(24, 23)
        Me.新增供應商清單_bt.TabIndex = 90
        Me.新增供應商清單_bt.Text = "+"
        Me.新增供應商清單_bt.UseVisualStyleBackColor = True
        '
        '供應商2_cb
        '
        Me.供應商2_cb.Location = New System.Drawing.Point(1270, 714)
        Me.供應商2_cb.Name = "供應商2_cb"
        Me.供應商2_cb.Size = New System.Drawing.Size(190, 23)
        Me.供應商2_cb.TabIndex = 91
        '
        '供應商3_cb
        '
        Me.供應商3_cb.Location = New System.Drawing.Point(1270, 743)
        Me.供應商3_cb.Name = "供應商3_cb"
        Me.供應商3_cb.Size = New System.Drawing.Size(190, 23)
        Me.供應商3_cb.TabIndex = 92
        '
        '新增顏色清單_bt
        '
        Me.新增顏色清單_bt.Location = New System.Drawing.Point(1090, 520)
        Me.新增顏色清單_bt.Name = "新增顏色清單_bt"
        Me.新增顏色清單_bt.Size = New System.Drawing.Size(80, 28)
        Me.新增顏色清單_bt.TabIndex = 93
        Me.新增顏色清單_bt.Text = "顏色清單"
        Me.新增顏色清單_bt.UseVisualStyleBackColor = True
        '
        '選擇清單中_lb
        '
        Me.選擇清單中_lb.AutoSize = True
        Me.選擇清單中_lb.Location = New System.Drawing.Point(1200, 776)
        Me.選擇清單中_lb.Name = "選擇清單中_lb"
        Me.選擇清單中_lb.TabIndex = 94
        Me.選擇清單中_lb.Text = "選擇清單中"
        '
        '選擇清單中_tb
        '
        Me.選擇清單中_tb.ReadOnly = True
        Me.選擇清單中_tb.Location = New System.Drawing.Point(1275, 772)
        Me.選擇清單中_tb.Name = "選擇清單中_tb"
        Me.選擇清單中_tb.Size = New System.Drawing.Size(40, 23)
        Me.選擇清單中_tb.TabIndex = 95
        '
        '筆資料中的_lb
        '
        Me.筆資料中的_lb.AutoSize = True
        Me.筆資料中的_lb.Location = New System.Drawing.Point(1320, 776)
        Me.筆資料中的_lb.Name = "筆資料中的_lb"
        Me.筆資料中的_lb.TabIndex = 96
        Me.筆資料中的_lb.Text = "筆資料中的第"
        '
        '筆資料中的_tb
        '
        Me.筆資料中的_tb.Location = New System.Drawing.Point(1405, 772)
        Me.筆資料中的_tb.Name = "筆資料中的_tb"
        Me.筆資料中的_tb.Size = New System.Drawing.Size(40, 23)
        Me.筆資料中的_tb.TabIndex = 97
        '
        '筆_lb
        '
        Me.筆_lb.AutoSize = True
        Me.筆_lb.Location = New System.Drawing.Point(1450, 776)
        Me.筆_lb.Name = "筆_lb"
        Me.筆_lb.TabIndex = 98
        Me.筆_lb.Text = "筆"
        '
        '指定資料寫入_bt
        '
        Me.指定資料寫入_bt.Location = New System.Drawing.Point(1200, 800)
        Me.指定資料寫入_bt.Name = "指定資料寫入_bt"
        Me.指定資料寫入_bt.Size = New System.Drawing.Size(110, 28)
        Me.指定資料寫入_bt.TabIndex = 99
        Me.指定資料寫入_bt.Text = "指定資料寫入"
        Me.指定資料寫入_bt.UseVisualStyleBackColor = True
        '
        '清空3_bt
        '
        Me.清空3_bt.Location = New System.Drawing.Point(1315, 800)
        Me.清空3_bt.Name = "清空3_bt"
        Me.清空3_bt.Size = New System.Drawing.Size(70, 28)
        Me.清空3_bt.TabIndex = 100
        Me.清空3_bt.Text = "清空"
        Me.清空3_bt.UseVisualStyleBackColor = True
        '
        '明細4_dgv
        '
        Me.明細4_dgv.Visible = False
        Me.明細4_dgv.AllowUserToAddRows = False
        Me.明細4_dgv.Location = New System.Drawing.Point(1400, 830)
        Me.明細4_dgv.Name = "明細4_dgv"
        Me.明細4_dgv.Size = New System.Drawing.Size(60, 30)
        Me.明細4_dgv.TabIndex = 101
        '
        '明細6_dgv
        '
        Me.明細6_dgv.Visible = False
        Me.明細6_dgv.AllowUserToAddRows = False
        Me.明細6_dgv.Location = New System.Drawing.Point(1470, 830)
        Me.明細6_dgv.Name = "明細6_dgv"
        Me.明細6_dgv.Size = New System.Drawing.Size(60, 30)
        Me.明細6_dgv.TabIndex = 102
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox10)
        Me.GroupBox1.Controls.Add(Me.ISSUE1_lb)
        Me.GroupBox1.Controls.Add(Me.ISSUE1_dtp)
        Me.GroupBox1.Controls.Add(Me.ETD1_lb)
        Me.GroupBox1.Controls.Add(Me.ETD1_dtp)
        Me.GroupBox1.Controls.Add(Me.COUNTRY_lb)
        Me.GroupBox1.Controls.Add(Me.COUNTRY_cb)
        Me.GroupBox1.Controls.Add(Me.確定轉制訂單_bt)
        Me.GroupBox1.Controls.Add(Me.取消_bt)
        Me.GroupBox1.Visible = False
        Me.GroupBox1.Location = New System.Drawing.Point(700, 300)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(420, 180)
        Me.GroupBox1.TabIndex = 103
        Me.GroupBox1.Text = "樣品訂單轉制預告訂單"
        '
        'ComboBox10
        '
        Me.ComboBox10.Location = New System.Drawing.Point(15, 30)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(80, 23)
        Me.ComboBox10.TabIndex = 104
        '
        'ISSUE1_lb
        '
        Me.ISSUE1_lb.AutoSize = True
        Me.ISSUE1_lb.Location = New System.Drawing.Point(105, 34)
        Me.ISSUE1_lb.Name = "ISSUE1_lb"
        Me.ISSUE1_lb.TabIndex = 105
        Me.ISSUE1_lb.Text = "ISSUE DATE"
        '
        'ISSUE1_dtp
        '
        Me.ISSUE1_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ISSUE1_dtp.CustomFormat = "yyyy/MM/dd"
        Me.ISSUE1_dtp.Location = New System.Drawing.Point(190, 30)
        Me.ISSUE1_dtp.Name = "ISSUE1_dtp"
        Me.ISSUE1_dtp.Size = New System.Drawing.Size(130, 23)
        Me.ISSUE1_dtp.TabIndex = 106
        '
        'ETD1_lb
        '
        Me.ETD1_lb.AutoSize = True
        Me.ETD1_lb.Location = New System.Drawing.Point(105, 64)
        Me.ETD1_lb.Name = "ETD1_lb"
        Me.ETD1_lb.TabIndex = 107
        Me.ETD1_lb.Text = "ETD"
        '
        'ETD1_dtp
        '
        Me.ETD1_dtp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ETD1_dtp.CustomFormat = "yyyy/MM/dd"
        Me.ETD1_dtp.Location = New System.Drawing.Point(190, 60)
        Me.ETD1_dtp.Name = "ETD1_dtp"
        Me.ETD1_dtp.Size = New System.Drawing.Size(130, 23)
        Me.ETD1_dtp.TabIndex = 108
        '
        'COUNTRY_lb
        '
        Me.COUNTRY_lb.AutoSize = True
        Me.COUNTRY_lb.Location = New System.Drawing.Point(105, 94)
        Me.COUNTRY_lb.Name = "COUNTRY_lb"
        Me.COUNTRY_lb.TabIndex = 109
        Me.COUNTRY_lb.Text = "FOB"
        '
        'COUNTRY_cb
        '
        Me.COUNTRY_cb.Location = New System.Drawing.Point(190, 90)
        Me.COUNTRY_cb.Name = "COUNTRY_cb"
        Me.COUNTRY_cb.Size = New System.Drawing.Size(130, 23)
        Me.COUNTRY_cb.TabIndex = 110
        '
        '確定轉制訂單_bt
        '
        Me.確定轉制訂單_bt.Location = New System.Drawing.Point(15, 130)
        Me.確定轉制訂單_bt.Name = "確定轉制訂單_bt"
        Me.確定轉制訂單_bt.Size = New System.Drawing.Size(120, 32)
        Me.確定轉制訂單_bt.TabIndex = 111
        Me.確定轉制訂單_bt.Text = "確定轉制"
        Me.確定轉制訂單_bt.UseVisualStyleBackColor = True
        '
        '取消_bt
        '
        Me.取消_bt.Location = New System.Drawing.Point(145, 130)
        Me.取消_bt.Name = "取消_bt"
        Me.取消_bt.Size = New System.Drawing.Size(90, 32)
        Me.取消_bt.TabIndex = 112
        Me.取消_bt.Text = "取消"
        Me.取消_bt.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        '樣品單控制表
        '
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1590, 865)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.樣品訂單清單_lb)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.返回_bt)
        Me.Controls.Add(Me.清單伸展_ch)
        Me.Controls.Add(Me.樣品單_dgv)
        Me.Controls.Add(Me.一般新增_bt)
        Me.Controls.Add(Me.複製新增_bt)
        Me.Controls.Add(Me.修改模式_bt)
        Me.Controls.Add(Me.存檔_bt)
        Me.Controls.Add(Me.REVISED_bt)
        Me.Controls.Add(Me.刪除3_bt)
        Me.Controls.Add(Me.清空_bt)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.列印單_bt)
        Me.Controls.Add(Me.樣品訂單轉制預告訂單_bt)
        Me.Controls.Add(Me.資料尚未存檔_lb)
        Me.Controls.Add(Me.SO_lb)
        Me.Controls.Add(Me.SO_tb)
        Me.Controls.Add(Me.版次_lb)
        Me.Controls.Add(Me.版次_tb)
        Me.Controls.Add(Me.SEASON_lb)
        Me.Controls.Add(Me.SEASON_cb)
        Me.Controls.Add(Me.新增SEASON清單_bt)
        Me.Controls.Add(Me.CUST_lb)
        Me.Controls.Add(Me.CUST_cb)
        Me.Controls.Add(Me.新增客戶清單_bt)
        Me.Controls.Add(Me.STYLE_lb)
        Me.Controls.Add(Me.STYLE_cb)
        Me.Controls.Add(Me.STYLEname_lb)
        Me.Controls.Add(Me.STYLEname_cb)
        Me.Controls.Add(Me.COUNTRY1_lb)
        Me.Controls.Add(Me.COUNTRY1_cb)
        Me.Controls.Add(Me.新增COUNTRY清單_bt)
        Me.Controls.Add(Me.PURPOSE_lb)
        Me.Controls.Add(Me.PURPOSE_cb)
        Me.Controls.Add(Me.新增PURPOSE清單_bt)
        Me.Controls.Add(Me.ISSUE_lb)
        Me.Controls.Add(Me.ISSUE_dtp)
        Me.Controls.Add(Me.ETD_lb)
        Me.Controls.Add(Me.ETD_dtp)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.QTY_tb)
        Me.Controls.Add(Me.REQBY_lb)
        Me.Controls.Add(Me.REQBY_tb)
        Me.Controls.Add(Me.FACTORY_lb)
        Me.Controls.Add(Me.FACTORY_tb)
        Me.Controls.Add(Me.新增工廠清單_bt)
        Me.Controls.Add(Me.制表人_lb)
        Me.Controls.Add(Me.制表人_tb)
        Me.Controls.Add(Me.制表日期_lb)
        Me.Controls.Add(Me.制表日期_dtp)
        Me.Controls.Add(Me.中皮_lb)
        Me.Controls.Add(Me.中皮_cb)
        Me.Controls.Add(Me.中皮1_tb)
        Me.Controls.Add(Me.中皮2_tb)
        Me.Controls.Add(Me.中底_lb)
        Me.Controls.Add(Me.中底_cb)
        Me.Controls.Add(Me.中底_tb)
        Me.Controls.Add(Me.楦頭編號_lb)
        Me.Controls.Add(Me.楦頭編號_cb)
        Me.Controls.Add(Me.模具編號_lb)
        Me.Controls.Add(Me.模具編號_cb)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.TextBox12)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.明細2_dgv)
        Me.Controls.Add(Me.明細5_dgv)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.選擇第_lb)
        Me.Controls.Add(Me.選擇第_tb)
        Me.Controls.Add(Me.項_lb)
        Me.Controls.Add(Me.項_tb)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.清空1_bt)
        Me.Controls.Add(Me.重新排序_bt)
        Me.Controls.Add(Me.排序時間_lb)
        Me.Controls.Add(Me.明細3_dgv)
        Me.Controls.Add(Me.部件_lb)
        Me.Controls.Add(Me.新增_cb)
        Me.Controls.Add(Me.新增1_cb)
        Me.Controls.Add(Me.新增部件清單_bt)
        Me.Controls.Add(Me.新增1_bt)
        Me.Controls.Add(Me.選擇_lb)
        Me.Controls.Add(Me.選擇_tb)
        Me.Controls.Add(Me.刪除1_bt)
        Me.Controls.Add(Me.清空2_bt)
        Me.Controls.Add(Me.廠商類別_lb)
        Me.Controls.Add(Me.廠商類別_cb)
        Me.Controls.Add(Me.供應商_lb)
        Me.Controls.Add(Me.供應商_cb)
        Me.Controls.Add(Me.新增供應商清單_bt)
        Me.Controls.Add(Me.供應商2_cb)
        Me.Controls.Add(Me.供應商3_cb)
        Me.Controls.Add(Me.新增顏色清單_bt)
        Me.Controls.Add(Me.選擇清單中_lb)
        Me.Controls.Add(Me.選擇清單中_tb)
        Me.Controls.Add(Me.筆資料中的_lb)
        Me.Controls.Add(Me.筆資料中的_tb)
        Me.Controls.Add(Me.筆_lb)
        Me.Controls.Add(Me.指定資料寫入_bt)
        Me.Controls.Add(Me.清空3_bt)
        Me.Controls.Add(Me.明細4_dgv)
        Me.Controls.Add(Me.明細6_dgv)
        Me.Name = "樣品單控制表"
        Me.Text = "樣品單控制表"
        CType(Me.樣品單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細5_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細3_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細4_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.明細6_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
