Partial Class 系統編碼規則_1
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.部件大項_dgv = New System.Windows.Forms.DataGridView()
        Me.部件大項分類大項_lb = New System.Windows.Forms.Label()
        Me.部件大項分類大項_tb = New System.Windows.Forms.TextBox()
        Me.部件大項分類新增_bt = New System.Windows.Forms.Button()
        Me.部件大項分類修改_bt = New System.Windows.Forms.Button()
        Me.部件大項分類刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.貼標大項_dgv = New System.Windows.Forms.DataGridView()
        Me.貼標對應名稱大項_lb = New System.Windows.Forms.Label()
        Me.貼標對應名稱清單_tb = New System.Windows.Forms.TextBox()
        Me.貼標對應名稱新增_bt = New System.Windows.Forms.Button()
        Me.貼標對應名稱修改_bt = New System.Windows.Forms.Button()
        Me.貼標對應名稱刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.報表及對帳單年份_dgv = New System.Windows.Forms.DataGridView()
        Me.報表及對帳單年份_lb = New System.Windows.Forms.Label()
        Me.報表及對帳單年份_tb = New System.Windows.Forms.TextBox()
        Me.報表及對帳單年份新增_bt = New System.Windows.Forms.Button()
        Me.報表及對帳單年份修改_bt = New System.Windows.Forms.Button()
        Me.報表及對帳單年份刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.部門_dgv = New System.Windows.Forms.DataGridView()
        Me.部門清單管理_lb = New System.Windows.Forms.Label()
        Me.部門清單管理_tb = New System.Windows.Forms.TextBox()
        Me.部門清單管理新增_bt = New System.Windows.Forms.Button()
        Me.部門清單管理修改_bt = New System.Windows.Forms.Button()
        Me.部門清單管理刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.職稱_dgv = New System.Windows.Forms.DataGridView()
        Me.職稱清單管理_lb = New System.Windows.Forms.Label()
        Me.職稱清單管理_tb = New System.Windows.Forms.TextBox()
        Me.職稱清單管理新增_bt = New System.Windows.Forms.Button()
        Me.職稱清單管理修改_bt = New System.Windows.Forms.Button()
        Me.職稱清單管理刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.請假類別_dgv = New System.Windows.Forms.DataGridView()
        Me.請假類別管理_lb = New System.Windows.Forms.Label()
        Me.請假類別管理_tb = New System.Windows.Forms.TextBox()
        Me.請假類別管理新增_bt = New System.Windows.Forms.Button()
        Me.請假類別管理修改_bt = New System.Windows.Forms.Button()
        Me.請假類別管理刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.廠商類別管理_dgv = New System.Windows.Forms.DataGridView()
        Me.廠商類別管理類別_lb = New System.Windows.Forms.Label()
        Me.廠商類別管理類別_tb = New System.Windows.Forms.TextBox()
        Me.廠商類別管理新增_bt = New System.Windows.Forms.Button()
        Me.廠商類別管理修改_bt = New System.Windows.Forms.Button()
        Me.廠商類別管理刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.模具結構_dgv = New System.Windows.Forms.DataGridView()
        Me.模具開發用結構_lb = New System.Windows.Forms.Label()
        Me.模具開發用結構_tb = New System.Windows.Forms.TextBox()
        Me.模具開發用結構新增_bt = New System.Windows.Forms.Button()
        Me.模具開發用結構修改_bt = New System.Windows.Forms.Button()
        Me.模具開發用結構刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.模具材料_dgv = New System.Windows.Forms.DataGridView()
        Me.模具開發用材質_lb = New System.Windows.Forms.Label()
        Me.模具開發用材質_tb = New System.Windows.Forms.TextBox()
        Me.模具開發用材質新增_bt = New System.Windows.Forms.Button()
        Me.模具開發用材質修改_bt = New System.Windows.Forms.Button()
        Me.模具開發用材質刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.帳本_dgv = New System.Windows.Forms.DataGridView()
        Me.財務帳本編號_lb = New System.Windows.Forms.Label()
        Me.帳本編號_tb = New System.Windows.Forms.TextBox()
        Me.財務帳本職別_lb = New System.Windows.Forms.Label()
        Me.帳本_tb = New System.Windows.Forms.TextBox()
        Me.帳本_新增_bt = New System.Windows.Forms.Button()
        Me.帳本_修改_bt = New System.Windows.Forms.Button()
        Me.帳本_刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.縮寫_dgv = New System.Windows.Forms.DataGridView()
        Me.楦頭縮寫管理縮寫_lb = New System.Windows.Forms.Label()
        Me.楦頭縮寫管理_tb = New System.Windows.Forms.TextBox()
        Me.楦頭縮寫管理新增_bt = New System.Windows.Forms.Button()
        Me.楦頭縮寫管理修改_bt = New System.Windows.Forms.Button()
        Me.楦頭縮寫管理刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.客戶_dgv = New System.Windows.Forms.DataGridView()
        Me.客戶_lb = New System.Windows.Forms.Label()
        Me.客戶_tb = New System.Windows.Forms.TextBox()
        Me.客戶清單新增_bt = New System.Windows.Forms.Button()
        Me.客戶清單修改_bt = New System.Windows.Forms.Button()
        Me.客戶清單刪除_bt = New System.Windows.Forms.Button()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.品牌_dgv = New System.Windows.Forms.DataGridView()
        Me.品牌清單_lb = New System.Windows.Forms.Label()
        Me.品牌清單_tb = New System.Windows.Forms.TextBox()
        Me.品牌清單新增_bt = New System.Windows.Forms.Button()
        Me.品牌清單修改_bt = New System.Windows.Forms.Button()
        Me.品牌清單刪除_bt = New System.Windows.Forms.Button()
        Me.伺服器_lb = New System.Windows.Forms.Label()
        Me.MAX_nud = New System.Windows.Forms.NumericUpDown()
        Me.重新讀取_bt = New System.Windows.Forms.Button()
        Me.伺服器狀態_dgv = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.資料庫清單1_dgv = New System.Windows.Forms.DataGridView()
        Me.LOG檔截斷3_bt = New System.Windows.Forms.Button()
        Me.圖片資料庫管理_dgv = New System.Windows.Forms.DataGridView()
        Me.圖片資料庫名稱_lb = New System.Windows.Forms.Label()
        Me.圖片資料庫名稱_tb = New System.Windows.Forms.TextBox()
        Me.是否可用_ch = New System.Windows.Forms.CheckBox()
        Me.圖片資料庫管理修改_bt = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        CType(Me.部件大項_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.貼標大項_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.報表及對帳單年份_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.部門_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.職稱_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.請假類別_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.廠商類別管理_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.模具結構_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.模具材料_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.帳本_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.縮寫_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.客戶_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.品牌_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAX_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.伺服器狀態_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.資料庫清單1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.圖片資料庫管理_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Controls.Add(Me.部件大項_dgv)
        Me.GroupBox3.Controls.Add(Me.部件大項分類大項_lb)
        Me.GroupBox3.Controls.Add(Me.部件大項分類大項_tb)
        Me.GroupBox3.Controls.Add(Me.部件大項分類新增_bt)
        Me.GroupBox3.Controls.Add(Me.部件大項分類修改_bt)
        Me.GroupBox3.Controls.Add(Me.部件大項分類刪除_bt)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.Text = "部件大項分類"
        '
        '部件大項_dgv
        '
        Me.部件大項_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.部件大項_dgv.ReadOnly = True
        Me.部件大項_dgv.RowHeadersVisible = False
        Me.部件大項_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.部件大項_dgv.Location = New System.Drawing.Point(10, 22)
        Me.部件大項_dgv.Name = "部件大項_dgv"
        Me.部件大項_dgv.Size = New System.Drawing.Size(305, 190)
        Me.部件大項_dgv.TabIndex = 1
        '
        '部件大項分類大項_lb
        '
        Me.部件大項分類大項_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.部件大項分類大項_lb.Location = New System.Drawing.Point(10, 224)
        Me.部件大項分類大項_lb.Name = "部件大項分類大項_lb"
        Me.部件大項分類大項_lb.Size = New System.Drawing.Size(78, 23)
        Me.部件大項分類大項_lb.TabIndex = 2
        Me.部件大項分類大項_lb.Text = "部件類別"
        '
        '部件大項分類大項_tb
        '
        Me.部件大項分類大項_tb.Location = New System.Drawing.Point(90, 222)
        Me.部件大項分類大項_tb.Name = "部件大項分類大項_tb"
        Me.部件大項分類大項_tb.Size = New System.Drawing.Size(225, 23)
        Me.部件大項分類大項_tb.TabIndex = 3
        '
        '部件大項分類新增_bt
        '
        Me.部件大項分類新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.部件大項分類新增_bt.Name = "部件大項分類新增_bt"
        Me.部件大項分類新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.部件大項分類新增_bt.TabIndex = 4
        Me.部件大項分類新增_bt.Text = "新增"
        Me.部件大項分類新增_bt.UseVisualStyleBackColor = True
        '
        '部件大項分類修改_bt
        '
        Me.部件大項分類修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.部件大項分類修改_bt.Name = "部件大項分類修改_bt"
        Me.部件大項分類修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.部件大項分類修改_bt.TabIndex = 5
        Me.部件大項分類修改_bt.Text = "修改"
        Me.部件大項分類修改_bt.UseVisualStyleBackColor = True
        '
        '部件大項分類刪除_bt
        '
        Me.部件大項分類刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.部件大項分類刪除_bt.Name = "部件大項分類刪除_bt"
        Me.部件大項分類刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.部件大項分類刪除_bt.TabIndex = 6
        Me.部件大項分類刪除_bt.Text = "刪除"
        Me.部件大項分類刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(345, 12)
        Me.GroupBox2.Controls.Add(Me.貼標大項_dgv)
        Me.GroupBox2.Controls.Add(Me.貼標對應名稱大項_lb)
        Me.GroupBox2.Controls.Add(Me.貼標對應名稱清單_tb)
        Me.GroupBox2.Controls.Add(Me.貼標對應名稱新增_bt)
        Me.GroupBox2.Controls.Add(Me.貼標對應名稱修改_bt)
        Me.GroupBox2.Controls.Add(Me.貼標對應名稱刪除_bt)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.Text = "貼標對應名稱"
        '
        '貼標大項_dgv
        '
        Me.貼標大項_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.貼標大項_dgv.ReadOnly = True
        Me.貼標大項_dgv.RowHeadersVisible = False
        Me.貼標大項_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.貼標大項_dgv.Location = New System.Drawing.Point(10, 22)
        Me.貼標大項_dgv.Name = "貼標大項_dgv"
        Me.貼標大項_dgv.Size = New System.Drawing.Size(305, 190)
        Me.貼標大項_dgv.TabIndex = 8
        '
        '貼標對應名稱大項_lb
        '
        Me.貼標對應名稱大項_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.貼標對應名稱大項_lb.Location = New System.Drawing.Point(10, 224)
        Me.貼標對應名稱大項_lb.Name = "貼標對應名稱大項_lb"
        Me.貼標對應名稱大項_lb.Size = New System.Drawing.Size(78, 23)
        Me.貼標對應名稱大項_lb.TabIndex = 9
        Me.貼標對應名稱大項_lb.Text = "對應名稱"
        '
        '貼標對應名稱清單_tb
        '
        Me.貼標對應名稱清單_tb.Location = New System.Drawing.Point(90, 222)
        Me.貼標對應名稱清單_tb.Name = "貼標對應名稱清單_tb"
        Me.貼標對應名稱清單_tb.Size = New System.Drawing.Size(225, 23)
        Me.貼標對應名稱清單_tb.TabIndex = 10
        '
        '貼標對應名稱新增_bt
        '
        Me.貼標對應名稱新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.貼標對應名稱新增_bt.Name = "貼標對應名稱新增_bt"
        Me.貼標對應名稱新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.貼標對應名稱新增_bt.TabIndex = 11
        Me.貼標對應名稱新增_bt.Text = "新增"
        Me.貼標對應名稱新增_bt.UseVisualStyleBackColor = True
        '
        '貼標對應名稱修改_bt
        '
        Me.貼標對應名稱修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.貼標對應名稱修改_bt.Name = "貼標對應名稱修改_bt"
        Me.貼標對應名稱修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.貼標對應名稱修改_bt.TabIndex = 12
        Me.貼標對應名稱修改_bt.Text = "修改"
        Me.貼標對應名稱修改_bt.UseVisualStyleBackColor = True
        '
        '貼標對應名稱刪除_bt
        '
        Me.貼標對應名稱刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.貼標對應名稱刪除_bt.Name = "貼標對應名稱刪除_bt"
        Me.貼標對應名稱刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.貼標對應名稱刪除_bt.TabIndex = 13
        Me.貼標對應名稱刪除_bt.Text = "刪除"
        Me.貼標對應名稱刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Location = New System.Drawing.Point(678, 12)
        Me.GroupBox7.Controls.Add(Me.報表及對帳單年份_dgv)
        Me.GroupBox7.Controls.Add(Me.報表及對帳單年份_lb)
        Me.GroupBox7.Controls.Add(Me.報表及對帳單年份_tb)
        Me.GroupBox7.Controls.Add(Me.報表及對帳單年份新增_bt)
        Me.GroupBox7.Controls.Add(Me.報表及對帳單年份修改_bt)
        Me.GroupBox7.Controls.Add(Me.報表及對帳單年份刪除_bt)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox7.TabIndex = 14
        Me.GroupBox7.Text = "報表及對帳單年份"
        '
        '報表及對帳單年份_dgv
        '
        Me.報表及對帳單年份_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.報表及對帳單年份_dgv.ReadOnly = True
        Me.報表及對帳單年份_dgv.RowHeadersVisible = False
        Me.報表及對帳單年份_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.報表及對帳單年份_dgv.Location = New System.Drawing.Point(10, 22)
        Me.報表及對帳單年份_dgv.Name = "報表及對帳單年份_dgv"
        Me.報表及對帳單年份_dgv.Size = New System.Drawing.Size(305, 190)
        Me.報表及對帳單年份_dgv.TabIndex = 15
        '
        '報表及對帳單年份_lb
        '
        Me.報表及對帳單年份_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.報表及對帳單年份_lb.Location = New System.Drawing.Point(10, 224)
        Me.報表及對帳單年份_lb.Name = "報表及對帳單年份_lb"
        Me.報表及對帳單年份_lb.Size = New System.Drawing.Size(78, 23)
        Me.報表及對帳單年份_lb.TabIndex = 16
        Me.報表及對帳單年份_lb.Text = "年份"
        '
        '報表及對帳單年份_tb
        '
        Me.報表及對帳單年份_tb.Location = New System.Drawing.Point(90, 222)
        Me.報表及對帳單年份_tb.Name = "報表及對帳單年份_tb"
        Me.報表及對帳單年份_tb.Size = New System.Drawing.Size(225, 23)
        Me.報表及對帳單年份_tb.TabIndex = 17
        '
        '報表及對帳單年份新增_bt
        '
        Me.報表及對帳單年份新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.報表及對帳單年份新增_bt.Name = "報表及對帳單年份新增_bt"
        Me.報表及對帳單年份新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.報表及對帳單年份新增_bt.TabIndex = 18
        Me.報表及對帳單年份新增_bt.Text = "新增"
        Me.報表及對帳單年份新增_bt.UseVisualStyleBackColor = True
        '
        '報表及對帳單年份修改_bt
        '
        Me.報表及對帳單年份修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.報表及對帳單年份修改_bt.Name = "報表及對帳單年份修改_bt"
        Me.報表及對帳單年份修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.報表及對帳單年份修改_bt.TabIndex = 19
        Me.報表及對帳單年份修改_bt.Text = "修改"
        Me.報表及對帳單年份修改_bt.UseVisualStyleBackColor = True
        '
        '報表及對帳單年份刪除_bt
        '
        Me.報表及對帳單年份刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.報表及對帳單年份刪除_bt.Name = "報表及對帳單年份刪除_bt"
        Me.報表及對帳單年份刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.報表及對帳單年份刪除_bt.TabIndex = 20
        Me.報表及對帳單年份刪除_bt.Text = "刪除"
        Me.報表及對帳單年份刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(1011, 12)
        Me.GroupBox1.Controls.Add(Me.部門_dgv)
        Me.GroupBox1.Controls.Add(Me.部門清單管理_lb)
        Me.GroupBox1.Controls.Add(Me.部門清單管理_tb)
        Me.GroupBox1.Controls.Add(Me.部門清單管理新增_bt)
        Me.GroupBox1.Controls.Add(Me.部門清單管理修改_bt)
        Me.GroupBox1.Controls.Add(Me.部門清單管理刪除_bt)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.Text = "部門清單管理"
        '
        '部門_dgv
        '
        Me.部門_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.部門_dgv.ReadOnly = True
        Me.部門_dgv.RowHeadersVisible = False
        Me.部門_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.部門_dgv.Location = New System.Drawing.Point(10, 22)
        Me.部門_dgv.Name = "部門_dgv"
        Me.部門_dgv.Size = New System.Drawing.Size(305, 190)
        Me.部門_dgv.TabIndex = 22
        '
        '部門清單管理_lb
        '
        Me.部門清單管理_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.部門清單管理_lb.Location = New System.Drawing.Point(10, 224)
        Me.部門清單管理_lb.Name = "部門清單管理_lb"
        Me.部門清單管理_lb.Size = New System.Drawing.Size(78, 23)
        Me.部門清單管理_lb.TabIndex = 23
        Me.部門清單管理_lb.Text = "部門"
        '
        '部門清單管理_tb
        '
        Me.部門清單管理_tb.Location = New System.Drawing.Point(90, 222)
        Me.部門清單管理_tb.Name = "部門清單管理_tb"
        Me.部門清單管理_tb.Size = New System.Drawing.Size(225, 23)
        Me.部門清單管理_tb.TabIndex = 24
        '
        '部門清單管理新增_bt
        '
        Me.部門清單管理新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.部門清單管理新增_bt.Name = "部門清單管理新增_bt"
        Me.部門清單管理新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.部門清單管理新增_bt.TabIndex = 25
        Me.部門清單管理新增_bt.Text = "新增"
        Me.部門清單管理新增_bt.UseVisualStyleBackColor = True
        '
        '部門清單管理修改_bt
        '
        Me.部門清單管理修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.部門清單管理修改_bt.Name = "部門清單管理修改_bt"
        Me.部門清單管理修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.部門清單管理修改_bt.TabIndex = 26
        Me.部門清單管理修改_bt.Text = "修改"
        Me.部門清單管理修改_bt.UseVisualStyleBackColor = True
        '
        '部門清單管理刪除_bt
        '
        Me.部門清單管理刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.部門清單管理刪除_bt.Name = "部門清單管理刪除_bt"
        Me.部門清單管理刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.部門清單管理刪除_bt.TabIndex = 27
        Me.部門清單管理刪除_bt.Text = "刪除"
        Me.部門清單管理刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(12, 320)
        Me.GroupBox4.Controls.Add(Me.職稱_dgv)
        Me.GroupBox4.Controls.Add(Me.職稱清單管理_lb)
        Me.GroupBox4.Controls.Add(Me.職稱清單管理_tb)
        Me.GroupBox4.Controls.Add(Me.職稱清單管理新增_bt)
        Me.GroupBox4.Controls.Add(Me.職稱清單管理修改_bt)
        Me.GroupBox4.Controls.Add(Me.職稱清單管理刪除_bt)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox4.TabIndex = 28
        Me.GroupBox4.Text = "職稱清單管理"
        '
        '職稱_dgv
        '
        Me.職稱_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.職稱_dgv.ReadOnly = True
        Me.職稱_dgv.RowHeadersVisible = False
        Me.職稱_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.職稱_dgv.Location = New System.Drawing.Point(10, 22)
        Me.職稱_dgv.Name = "職稱_dgv"
        Me.職稱_dgv.Size = New System.Drawing.Size(305, 190)
        Me.職稱_dgv.TabIndex = 29
        '
        '職稱清單管理_lb
        '
        Me.職稱清單管理_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.職稱清單管理_lb.Location = New System.Drawing.Point(10, 224)
        Me.職稱清單管理_lb.Name = "職稱清單管理_lb"
        Me.職稱清單管理_lb.Size = New System.Drawing.Size(78, 23)
        Me.職稱清單管理_lb.TabIndex = 30
        Me.職稱清單管理_lb.Text = "職稱"
        '
        '職稱清單管理_tb
        '
        Me.職稱清單管理_tb.Location = New System.Drawing.Point(90, 222)
        Me.職稱清單管理_tb.Name = "職稱清單管理_tb"
        Me.職稱清單管理_tb.Size = New System.Drawing.Size(225, 23)
        Me.職稱清單管理_tb.TabIndex = 31
        '
        '職稱清單管理新增_bt
        '
        Me.職稱清單管理新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.職稱清單管理新增_bt.Name = "職稱清單管理新增_bt"
        Me.職稱清單管理新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.職稱清單管理新增_bt.TabIndex = 32
        Me.職稱清單管理新增_bt.Text = "新增"
        Me.職稱清單管理新增_bt.UseVisualStyleBackColor = True
        '
        '職稱清單管理修改_bt
        '
        Me.職稱清單管理修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.職稱清單管理修改_bt.Name = "職稱清單管理修改_bt"
        Me.職稱清單管理修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.職稱清單管理修改_bt.TabIndex = 33
        Me.職稱清單管理修改_bt.Text = "修改"
        Me.職稱清單管理修改_bt.UseVisualStyleBackColor = True
        '
        '職稱清單管理刪除_bt
        '
        Me.職稱清單管理刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.職稱清單管理刪除_bt.Name = "職稱清單管理刪除_bt"
        Me.職稱清單管理刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.職稱清單管理刪除_bt.TabIndex = 34
        Me.職稱清單管理刪除_bt.Text = "刪除"
        Me.職稱清單管理刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(345, 320)
        Me.GroupBox5.Controls.Add(Me.請假類別_dgv)
        Me.GroupBox5.Controls.Add(Me.請假類別管理_lb)
        Me.GroupBox5.Controls.Add(Me.請假類別管理_tb)
        Me.GroupBox5.Controls.Add(Me.請假類別管理新增_bt)
        Me.GroupBox5.Controls.Add(Me.請假類別管理修改_bt)
        Me.GroupBox5.Controls.Add(Me.請假類別管理刪除_bt)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox5.TabIndex = 35
        Me.GroupBox5.Text = "請假類別管理"
        '
        '請假類別_dgv
        '
        Me.請假類別_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.請假類別_dgv.ReadOnly = True
        Me.請假類別_dgv.RowHeadersVisible = False
        Me.請假類別_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.請假類別_dgv.Location = New System.Drawing.Point(10, 22)
        Me.請假類別_dgv.Name = "請假類別_dgv"
        Me.請假類別_dgv.Size = New System.Drawing.Size(305, 190)
        Me.請假類別_dgv.TabIndex = 36
        '
        '請假類別管理_lb
        '
        Me.請假類別管理_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.請假類別管理_lb.Location = New System.Drawing.Point(10, 224)
        Me.請假類別管理_lb.Name = "請假類別管理_lb"
        Me.請假類別管理_lb.Size = New System.Drawing.Size(78, 23)
        Me.請假類別管理_lb.TabIndex = 37
        Me.請假類別管理_lb.Text = "請假類別"
        '
        '請假類別管理_tb
        '
        Me.請假類別管理_tb.Location = New System.Drawing.Point(90, 222)
        Me.請假類別管理_tb.Name = "請假類別管理_tb"
        Me.請假類別管理_tb.Size = New System.Drawing.Size(225, 23)
        Me.請假類別管理_tb.TabIndex = 38
        '
        '請假類別管理新增_bt
        '
        Me.請假類別管理新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.請假類別管理新增_bt.Name = "請假類別管理新增_bt"
        Me.請假類別管理新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.請假類別管理新增_bt.TabIndex = 39
        Me.請假類別管理新增_bt.Text = "新增"
        Me.請假類別管理新增_bt.UseVisualStyleBackColor = True
        '
        '請假類別管理修改_bt
        '
        Me.請假類別管理修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.請假類別管理修改_bt.Name = "請假類別管理修改_bt"
        Me.請假類別管理修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.請假類別管理修改_bt.TabIndex = 40
        Me.請假類別管理修改_bt.Text = "修改"
        Me.請假類別管理修改_bt.UseVisualStyleBackColor = True
        '
        '請假類別管理刪除_bt
        '
        Me.請假類別管理刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.請假類別管理刪除_bt.Name = "請假類別管理刪除_bt"
        Me.請假類別管理刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.請假類別管理刪除_bt.TabIndex = 41
        Me.請假類別管理刪除_bt.Text = "刪除"
        Me.請假類別管理刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(678, 320)
        Me.GroupBox6.Controls.Add(Me.廠商類別管理_dgv)
        Me.GroupBox6.Controls.Add(Me.廠商類別管理類別_lb)
        Me.GroupBox6.Controls.Add(Me.廠商類別管理類別_tb)
        Me.GroupBox6.Controls.Add(Me.廠商類別管理新增_bt)
        Me.GroupBox6.Controls.Add(Me.廠商類別管理修改_bt)
        Me.GroupBox6.Controls.Add(Me.廠商類別管理刪除_bt)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox6.TabIndex = 42
        Me.GroupBox6.Text = "廠商類別管理"
        '
        '廠商類別管理_dgv
        '
        Me.廠商類別管理_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.廠商類別管理_dgv.ReadOnly = True
        Me.廠商類別管理_dgv.RowHeadersVisible = False
        Me.廠商類別管理_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.廠商類別管理_dgv.Location = New System.Drawing.Point(10, 22)
        Me.廠商類別管理_dgv.Name = "廠商類別管理_dgv"
        Me.廠商類別管理_dgv.Size = New System.Drawing.Size(305, 190)
        Me.廠商類別管理_dgv.TabIndex = 43
        '
        '廠商類別管理類別_lb
        '
        Me.廠商類別管理類別_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.廠商類別管理類別_lb.Location = New System.Drawing.Point(10, 224)
        Me.廠商類別管理類別_lb.Name = "廠商類別管理類別_lb"
        Me.廠商類別管理類別_lb.Size = New System.Drawing.Size(78, 23)
        Me.廠商類別管理類別_lb.TabIndex = 44
        Me.廠商類別管理類別_lb.Text = "廠商類別"
        '
        '廠商類別管理類別_tb
        '
        Me.廠商類別管理類別_tb.Location = New System.Drawing.Point(90, 222)
        Me.廠商類別管理類別_tb.Name = "廠商類別管理類別_tb"
        Me.廠商類別管理類別_tb.Size = New System.Drawing.Size(225, 23)
        Me.廠商類別管理類別_tb.TabIndex = 45
        '
        '廠商類別管理新增_bt
        '
        Me.廠商類別管理新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.廠商類別管理新增_bt.Name = "廠商類別管理新增_bt"
        Me.廠商類別管理新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.廠商類別管理新增_bt.TabIndex = 46
        Me.廠商類別管理新增_bt.Text = "新增"
        Me.廠商類別管理新增_bt.UseVisualStyleBackColor = True
        '
        '廠商類別管理修改_bt
        '
        Me.廠商類別管理修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.廠商類別管理修改_bt.Name = "廠商類別管理修改_bt"
        Me.廠商類別管理修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.廠商類別管理修改_bt.TabIndex = 47
        Me.廠商類別管理修改_bt.Text = "修改"
        Me.廠商類別管理修改_bt.UseVisualStyleBackColor = True
        '
        '廠商類別管理刪除_bt
        '
        Me.廠商類別管理刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.廠商類別管理刪除_bt.Name = "廠商類別管理刪除_bt"
        Me.廠商類別管理刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.廠商類別管理刪除_bt.TabIndex = 48
        Me.廠商類別管理刪除_bt.Text = "刪除"
        Me.廠商類別管理刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Location = New System.Drawing.Point(1011, 320)
        Me.GroupBox8.Controls.Add(Me.模具結構_dgv)
        Me.GroupBox8.Controls.Add(Me.模具開發用結構_lb)
        Me.GroupBox8.Controls.Add(Me.模具開發用結構_tb)
        Me.GroupBox8.Controls.Add(Me.模具開發用結構新增_bt)
        Me.GroupBox8.Controls.Add(Me.模具開發用結構修改_bt)
        Me.GroupBox8.Controls.Add(Me.模具開發用結構刪除_bt)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox8.TabIndex = 49
        Me.GroupBox8.Text = "模具開發用結構"
        '
        '模具結構_dgv
        '
        Me.模具結構_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.模具結構_dgv.ReadOnly = True
        Me.模具結構_dgv.RowHeadersVisible = False
        Me.模具結構_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.模具結構_dgv.Location = New System.Drawing.Point(10, 22)
        Me.模具結構_dgv.Name = "模具結構_dgv"
        Me.模具結構_dgv.Size = New System.Drawing.Size(305, 190)
        Me.模具結構_dgv.TabIndex = 50
        '
        '模具開發用結構_lb
        '
        Me.模具開發用結構_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.模具開發用結構_lb.Location = New System.Drawing.Point(10, 224)
        Me.模具開發用結構_lb.Name = "模具開發用結構_lb"
        Me.模具開發用結構_lb.Size = New System.Drawing.Size(78, 23)
        Me.模具開發用結構_lb.TabIndex = 51
        Me.模具開發用結構_lb.Text = "結構"
        '
        '模具開發用結構_tb
        '
        Me.模具開發用結構_tb.Location = New System.Drawing.Point(90, 222)
        Me.模具開發用結構_tb.Name = "模具開發用結構_tb"
        Me.模具開發用結構_tb.Size = New System.Drawing.Size(225, 23)
        Me.模具開發用結構_tb.TabIndex = 52
        '
        '模具開發用結構新增_bt
        '
        Me.模具開發用結構新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.模具開發用結構新增_bt.Name = "模具開發用結構新增_bt"
        Me.模具開發用結構新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.模具開發用結構新增_bt.TabIndex = 53
        Me.模具開發用結構新增_bt.Text = "新增"
        Me.模具開發用結構新增_bt.UseVisualStyleBackColor = True
        '
        '模具開發用結構修改_bt
        '
        Me.模具開發用結構修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.模具開發用結構修改_bt.Name = "模具開發用結構修改_bt"
        Me.模具開發用結構修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.模具開發用結構修改_bt.TabIndex = 54
        Me.模具開發用結構修改_bt.Text = "修改"
        Me.模具開發用結構修改_bt.UseVisualStyleBackColor = True
        '
        '模具開發用結構刪除_bt
        '
        Me.模具開發用結構刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.模具開發用結構刪除_bt.Name = "模具開發用結構刪除_bt"
        Me.模具開發用結構刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.模具開發用結構刪除_bt.TabIndex = 55
        Me.模具開發用結構刪除_bt.Text = "刪除"
        Me.模具開發用結構刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Location = New System.Drawing.Point(12, 628)
        Me.GroupBox9.Controls.Add(Me.模具材料_dgv)
        Me.GroupBox9.Controls.Add(Me.模具開發用材質_lb)
        Me.GroupBox9.Controls.Add(Me.模具開發用材質_tb)
        Me.GroupBox9.Controls.Add(Me.模具開發用材質新增_bt)
        Me.GroupBox9.Controls.Add(Me.模具開發用材質修改_bt)
        Me.GroupBox9.Controls.Add(Me.模具開發用材質刪除_bt)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox9.TabIndex = 56
        Me.GroupBox9.Text = "模具開發用材質"
        '
        '模具材料_dgv
        '
        Me.模具材料_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.模具材料_dgv.ReadOnly = True
        Me.模具材料_dgv.RowHeadersVisible = False
        Me.模具材料_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.模具材料_dgv.Location = New System.Drawing.Point(10, 22)
        Me.模具材料_dgv.Name = "模具材料_dgv"
        Me.模具材料_dgv.Size = New System.Drawing.Size(305, 190)
        Me.模具材料_dgv.TabIndex = 57
        '
        '模具開發用材質_lb
        '
        Me.模具開發用材質_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.模具開發用材質_lb.Location = New System.Drawing.Point(10, 224)
        Me.模具開發用材質_lb.Name = "模具開發用材質_lb"
        Me.模具開發用材質_lb.Size = New System.Drawing.Size(78, 23)
        Me.模具開發用材質_lb.TabIndex = 58
        Me.模具開發用材質_lb.Text = "材質"
        '
        '模具開發用材質_tb
        '
        Me.模具開發用材質_tb.Location = New System.Drawing.Point(90, 222)
        Me.模具開發用材質_tb.Name = "模具開發用材質_tb"
        Me.模具開發用材質_tb.Size = New System.Drawing.Size(225, 23)
        Me.模具開發用材質_tb.TabIndex = 59
        '
        '模具開發用材質新增_bt
        '
        Me.模具開發用材質新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.模具開發用材質新增_bt.Name = "模具開發用材質新增_bt"
        Me.模具開發用材質新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.模具開發用材質新增_bt.TabIndex = 60
        Me.模具開發用材質新增_bt.Text = "新增"
        Me.模具開發用材質新增_bt.UseVisualStyleBackColor = True
        '
        '模具開發用材質修改_bt
        '
        Me.模具開發用材質修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.模具開發用材質修改_bt.Name = "模具開發用材質修改_bt"
        Me.模具開發用材質修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.模具開發用材質修改_bt.TabIndex = 61
        Me.模具開發用材質修改_bt.Text = "修改"
        Me.模具開發用材質修改_bt.UseVisualStyleBackColor = True
        '
        '模具開發用材質刪除_bt
        '
        Me.模具開發用材質刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.模具開發用材質刪除_bt.Name = "模具開發用材質刪除_bt"
        Me.模具開發用材質刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.模具開發用材質刪除_bt.TabIndex = 62
        Me.模具開發用材質刪除_bt.Text = "刪除"
        Me.模具開發用材質刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Location = New System.Drawing.Point(345, 628)
        Me.GroupBox10.Controls.Add(Me.帳本_dgv)
        Me.GroupBox10.Controls.Add(Me.財務帳本編號_lb)
        Me.GroupBox10.Controls.Add(Me.帳本編號_tb)
        Me.GroupBox10.Controls.Add(Me.財務帳本職別_lb)
        Me.GroupBox10.Controls.Add(Me.帳本_tb)
        Me.GroupBox10.Controls.Add(Me.帳本_新增_bt)
        Me.GroupBox10.Controls.Add(Me.帳本_修改_bt)
        Me.GroupBox10.Controls.Add(Me.帳本_刪除_bt)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox10.TabIndex = 63
        Me.GroupBox10.Text = "財務帳本"
        '
        '帳本_dgv
        '
        Me.帳本_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.帳本_dgv.ReadOnly = True
        Me.帳本_dgv.RowHeadersVisible = False
        Me.帳本_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.帳本_dgv.Location = New System.Drawing.Point(10, 22)
        Me.帳本_dgv.Name = "帳本_dgv"
        Me.帳本_dgv.Size = New System.Drawing.Size(305, 160)
        Me.帳本_dgv.TabIndex = 64
        '
        '財務帳本編號_lb
        '
        Me.財務帳本編號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.財務帳本編號_lb.Location = New System.Drawing.Point(10, 192)
        Me.財務帳本編號_lb.Name = "財務帳本編號_lb"
        Me.財務帳本編號_lb.Size = New System.Drawing.Size(78, 23)
        Me.財務帳本編號_lb.TabIndex = 65
        Me.財務帳本編號_lb.Text = "帳本編號"
        '
        '帳本編號_tb
        '
        Me.帳本編號_tb.ReadOnly = True
        Me.帳本編號_tb.Location = New System.Drawing.Point(90, 190)
        Me.帳本編號_tb.Name = "帳本編號_tb"
        Me.帳本編號_tb.Size = New System.Drawing.Size(225, 23)
        Me.帳本編號_tb.TabIndex = 66
        '
        '財務帳本職別_lb
        '
        Me.財務帳本職別_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.財務帳本職別_lb.Location = New System.Drawing.Point(10, 224)
        Me.財務帳本職別_lb.Name = "財務帳本職別_lb"
        Me.財務帳本職別_lb.Size = New System.Drawing.Size(78, 23)
        Me.財務帳本職別_lb.TabIndex = 67
        Me.財務帳本職別_lb.Text = "帳本名稱"
        '
        '帳本_tb
        '
        Me.帳本_tb.Location = New System.Drawing.Point(90, 222)
        Me.帳本_tb.Name = "帳本_tb"
        Me.帳本_tb.Size = New System.Drawing.Size(225, 23)
        Me.帳本_tb.TabIndex = 68
        '
        '帳本_新增_bt
        '
        Me.帳本_新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.帳本_新增_bt.Name = "帳本_新增_bt"
        Me.帳本_新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.帳本_新增_bt.TabIndex = 69
        Me.帳本_新增_bt.Text = "新增"
        Me.帳本_新增_bt.UseVisualStyleBackColor = True
        '
        '帳本_修改_bt
        '
        Me.帳本_修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.帳本_修改_bt.Name = "帳本_修改_bt"
        Me.帳本_修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.帳本_修改_bt.TabIndex = 70
        Me.帳本_修改_bt.Text = "修改"
        Me.帳本_修改_bt.UseVisualStyleBackColor = True
        '
        '帳本_刪除_bt
        '
        Me.帳本_刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.帳本_刪除_bt.Name = "帳本_刪除_bt"
        Me.帳本_刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.帳本_刪除_bt.TabIndex = 71
        Me.帳本_刪除_bt.Text = "刪除"
        Me.帳本_刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Location = New System.Drawing.Point(678, 628)
        Me.GroupBox11.Controls.Add(Me.縮寫_dgv)
        Me.GroupBox11.Controls.Add(Me.楦頭縮寫管理縮寫_lb)
        Me.GroupBox11.Controls.Add(Me.楦頭縮寫管理_tb)
        Me.GroupBox11.Controls.Add(Me.楦頭縮寫管理新增_bt)
        Me.GroupBox11.Controls.Add(Me.楦頭縮寫管理修改_bt)
        Me.GroupBox11.Controls.Add(Me.楦頭縮寫管理刪除_bt)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox11.TabIndex = 72
        Me.GroupBox11.Text = "楦頭縮寫管理"
        '
        '縮寫_dgv
        '
        Me.縮寫_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.縮寫_dgv.ReadOnly = True
        Me.縮寫_dgv.RowHeadersVisible = False
        Me.縮寫_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.縮寫_dgv.Location = New System.Drawing.Point(10, 22)
        Me.縮寫_dgv.Name = "縮寫_dgv"
        Me.縮寫_dgv.Size = New System.Drawing.Size(305, 190)
        Me.縮寫_dgv.TabIndex = 73
        '
        '楦頭縮寫管理縮寫_lb
        '
        Me.楦頭縮寫管理縮寫_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.楦頭縮寫管理縮寫_lb.Location = New System.Drawing.Point(10, 224)
        Me.楦頭縮寫管理縮寫_lb.Name = "楦頭縮寫管理縮寫_lb"
        Me.楦頭縮寫管理縮寫_lb.Size = New System.Drawing.Size(78, 23)
        Me.楦頭縮寫管理縮寫_lb.TabIndex = 74
        Me.楦頭縮寫管理縮寫_lb.Text = "縮寫"
        '
        '楦頭縮寫管理_tb
        '
        Me.楦頭縮寫管理_tb.Location = New System.Drawing.Point(90, 222)
        Me.楦頭縮寫管理_tb.Name = "楦頭縮寫管理_tb"
        Me.楦頭縮寫管理_tb.Size = New System.Drawing.Size(225, 23)
        Me.楦頭縮寫管理_tb.TabIndex = 75
        '
        '楦頭縮寫管理新增_bt
        '
        Me.楦頭縮寫管理新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.楦頭縮寫管理新增_bt.Name = "楦頭縮寫管理新增_bt"
        Me.楦頭縮寫管理新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.楦頭縮寫管理新增_bt.TabIndex = 76
        Me.楦頭縮寫管理新增_bt.Text = "新增"
        Me.楦頭縮寫管理新增_bt.UseVisualStyleBackColor = True
        '
        '楦頭縮寫管理修改_bt
        '
        Me.楦頭縮寫管理修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.楦頭縮寫管理修改_bt.Name = "楦頭縮寫管理修改_bt"
        Me.楦頭縮寫管理修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.楦頭縮寫管理修改_bt.TabIndex = 77
        Me.楦頭縮寫管理修改_bt.Text = "修改"
        Me.楦頭縮寫管理修改_bt.UseVisualStyleBackColor = True
        '
        '楦頭縮寫管理刪除_bt
        '
        Me.楦頭縮寫管理刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.楦頭縮寫管理刪除_bt.Name = "楦頭縮寫管理刪除_bt"
        Me.楦頭縮寫管理刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.楦頭縮寫管理刪除_bt.TabIndex = 78
        Me.楦頭縮寫管理刪除_bt.Text = "刪除"
        Me.楦頭縮寫管理刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Location = New System.Drawing.Point(1011, 628)
        Me.GroupBox12.Controls.Add(Me.客戶_dgv)
        Me.GroupBox12.Controls.Add(Me.客戶_lb)
        Me.GroupBox12.Controls.Add(Me.客戶_tb)
        Me.GroupBox12.Controls.Add(Me.客戶清單新增_bt)
        Me.GroupBox12.Controls.Add(Me.客戶清單修改_bt)
        Me.GroupBox12.Controls.Add(Me.客戶清單刪除_bt)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox12.TabIndex = 79
        Me.GroupBox12.Text = "客戶清單"
        '
        '客戶_dgv
        '
        Me.客戶_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.客戶_dgv.ReadOnly = True
        Me.客戶_dgv.RowHeadersVisible = False
        Me.客戶_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.客戶_dgv.Location = New System.Drawing.Point(10, 22)
        Me.客戶_dgv.Name = "客戶_dgv"
        Me.客戶_dgv.Size = New System.Drawing.Size(305, 190)
        Me.客戶_dgv.TabIndex = 80
        '
        '客戶_lb
        '
        Me.客戶_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.客戶_lb.Location = New System.Drawing.Point(10, 224)
        Me.客戶_lb.Name = "客戶_lb"
        Me.客戶_lb.Size = New System.Drawing.Size(78, 23)
        Me.客戶_lb.TabIndex = 81
        Me.客戶_lb.Text = "客戶簡稱"
        '
        '客戶_tb
        '
        Me.客戶_tb.Location = New System.Drawing.Point(90, 222)
        Me.客戶_tb.Name = "客戶_tb"
        Me.客戶_tb.Size = New System.Drawing.Size(225, 23)
        Me.客戶_tb.TabIndex = 82
        '
        '客戶清單新增_bt
        '
        Me.客戶清單新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.客戶清單新增_bt.Name = "客戶清單新增_bt"
        Me.客戶清單新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.客戶清單新增_bt.TabIndex = 83
        Me.客戶清單新增_bt.Text = "新增"
        Me.客戶清單新增_bt.UseVisualStyleBackColor = True
        '
        '客戶清單修改_bt
        '
        Me.客戶清單修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.客戶清單修改_bt.Name = "客戶清單修改_bt"
        Me.客戶清單修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.客戶清單修改_bt.TabIndex = 84
        Me.客戶清單修改_bt.Text = "修改"
        Me.客戶清單修改_bt.UseVisualStyleBackColor = True
        '
        '客戶清單刪除_bt
        '
        Me.客戶清單刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.客戶清單刪除_bt.Name = "客戶清單刪除_bt"
        Me.客戶清單刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.客戶清單刪除_bt.TabIndex = 85
        Me.客戶清單刪除_bt.Text = "刪除"
        Me.客戶清單刪除_bt.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Location = New System.Drawing.Point(12, 936)
        Me.GroupBox13.Controls.Add(Me.品牌_dgv)
        Me.GroupBox13.Controls.Add(Me.品牌清單_lb)
        Me.GroupBox13.Controls.Add(Me.品牌清單_tb)
        Me.GroupBox13.Controls.Add(Me.品牌清單新增_bt)
        Me.GroupBox13.Controls.Add(Me.品牌清單修改_bt)
        Me.GroupBox13.Controls.Add(Me.品牌清單刪除_bt)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(325, 300)
        Me.GroupBox13.TabIndex = 86
        Me.GroupBox13.Text = "品牌清單 (CUST)"
        '
        '品牌_dgv
        '
        Me.品牌_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.品牌_dgv.ReadOnly = True
        Me.品牌_dgv.RowHeadersVisible = False
        Me.品牌_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.品牌_dgv.Location = New System.Drawing.Point(10, 22)
        Me.品牌_dgv.Name = "品牌_dgv"
        Me.品牌_dgv.Size = New System.Drawing.Size(305, 190)
        Me.品牌_dgv.TabIndex = 87
        '
        '品牌清單_lb
        '
        Me.品牌清單_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.品牌清單_lb.Location = New System.Drawing.Point(10, 224)
        Me.品牌清單_lb.Name = "品牌清單_lb"
        Me.品牌清單_lb.Size = New System.Drawing.Size(78, 23)
        Me.品牌清單_lb.TabIndex = 88
        Me.品牌清單_lb.Text = "CUST"
        '
        '品牌清單_tb
        '
        Me.品牌清單_tb.Location = New System.Drawing.Point(90, 222)
        Me.品牌清單_tb.Name = "品牌清單_tb"
        Me.品牌清單_tb.Size = New System.Drawing.Size(225, 23)
        Me.品牌清單_tb.TabIndex = 89
        '
        '品牌清單新增_bt
        '
        Me.品牌清單新增_bt.Location = New System.Drawing.Point(10, 256)
        Me.品牌清單新增_bt.Name = "品牌清單新增_bt"
        Me.品牌清單新增_bt.Size = New System.Drawing.Size(96, 32)
        Me.品牌清單新增_bt.TabIndex = 90
        Me.品牌清單新增_bt.Text = "新增"
        Me.品牌清單新增_bt.UseVisualStyleBackColor = True
        '
        '品牌清單修改_bt
        '
        Me.品牌清單修改_bt.Location = New System.Drawing.Point(114, 256)
        Me.品牌清單修改_bt.Name = "品牌清單修改_bt"
        Me.品牌清單修改_bt.Size = New System.Drawing.Size(96, 32)
        Me.品牌清單修改_bt.TabIndex = 91
        Me.品牌清單修改_bt.Text = "修改"
        Me.品牌清單修改_bt.UseVisualStyleBackColor = True
        '
        '品牌清單刪除_bt
        '
        Me.品牌清單刪除_bt.Location = New System.Drawing.Point(218, 256)
        Me.品牌清單刪除_bt.Name = "品牌清單刪除_bt"
        Me.品牌清單刪除_bt.Size = New System.Drawing.Size(96, 32)
        Me.品牌清單刪除_bt.TabIndex = 92
        Me.品牌清單刪除_bt.Text = "刪除"
        Me.品牌清單刪除_bt.UseVisualStyleBackColor = True
        '
        '伺服器_lb
        '
        Me.伺服器_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.伺服器_lb.Location = New System.Drawing.Point(345, 944)
        Me.伺服器_lb.Name = "伺服器_lb"
        Me.伺服器_lb.Size = New System.Drawing.Size(150, 23)
        Me.伺服器_lb.TabIndex = 93
        Me.伺服器_lb.Text = "圖片伺服器上限 (MB)"
        '
        'MAX_nud
        '
        Me.MAX_nud.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.MAX_nud.Location = New System.Drawing.Point(500, 944)
        Me.MAX_nud.Name = "MAX_nud"
        Me.MAX_nud.Size = New System.Drawing.Size(110, 23)
        Me.MAX_nud.TabIndex = 94
        '
        '重新讀取_bt
        '
        Me.重新讀取_bt.Location = New System.Drawing.Point(620, 940)
        Me.重新讀取_bt.Name = "重新讀取_bt"
        Me.重新讀取_bt.Size = New System.Drawing.Size(150, 32)
        Me.重新讀取_bt.TabIndex = 95
        Me.重新讀取_bt.Text = "儲存上限並重新讀取"
        Me.重新讀取_bt.UseVisualStyleBackColor = True
        '
        '伺服器狀態_dgv
        '
        Me.伺服器狀態_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.伺服器狀態_dgv.ReadOnly = True
        Me.伺服器狀態_dgv.RowHeadersVisible = False
        Me.伺服器狀態_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.伺服器狀態_dgv.Location = New System.Drawing.Point(345, 978)
        Me.伺服器狀態_dgv.Name = "伺服器狀態_dgv"
        Me.伺服器狀態_dgv.Size = New System.Drawing.Size(560, 258)
        Me.伺服器狀態_dgv.TabIndex = 96
        '
        'Label3
        '
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(915, 944)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 23)
        Me.Label3.TabIndex = 97
        Me.Label3.Text = "資料庫清單"
        '
        '資料庫清單1_dgv
        '
        Me.資料庫清單1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.資料庫清單1_dgv.ReadOnly = True
        Me.資料庫清單1_dgv.RowHeadersVisible = False
        Me.資料庫清單1_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.資料庫清單1_dgv.Location = New System.Drawing.Point(915, 978)
        Me.資料庫清單1_dgv.Name = "資料庫清單1_dgv"
        Me.資料庫清單1_dgv.Size = New System.Drawing.Size(200, 218)
        Me.資料庫清單1_dgv.TabIndex = 98
        '
        'LOG檔截斷3_bt
        '
        Me.LOG檔截斷3_bt.Location = New System.Drawing.Point(915, 1202)
        Me.LOG檔截斷3_bt.Name = "LOG檔截斷3_bt"
        Me.LOG檔截斷3_bt.Size = New System.Drawing.Size(200, 34)
        Me.LOG檔截斷3_bt.TabIndex = 99
        Me.LOG檔截斷3_bt.Text = "LOG檔截斷"
        Me.LOG檔截斷3_bt.UseVisualStyleBackColor = True
        '
        '圖片資料庫管理_dgv
        '
        Me.圖片資料庫管理_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.圖片資料庫管理_dgv.ReadOnly = True
        Me.圖片資料庫管理_dgv.RowHeadersVisible = False
        Me.圖片資料庫管理_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.圖片資料庫管理_dgv.Location = New System.Drawing.Point(1125, 944)
        Me.圖片資料庫管理_dgv.Name = "圖片資料庫管理_dgv"
        Me.圖片資料庫管理_dgv.Size = New System.Drawing.Size(219, 150)
        Me.圖片資料庫管理_dgv.TabIndex = 100
        '
        '圖片資料庫名稱_lb
        '
        Me.圖片資料庫名稱_lb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.圖片資料庫名稱_lb.Location = New System.Drawing.Point(1125, 1100)
        Me.圖片資料庫名稱_lb.Name = "圖片資料庫名稱_lb"
        Me.圖片資料庫名稱_lb.Size = New System.Drawing.Size(219, 23)
        Me.圖片資料庫名稱_lb.TabIndex = 101
        Me.圖片資料庫名稱_lb.Text = "圖片資料庫名稱"
        '
        '圖片資料庫名稱_tb
        '
        Me.圖片資料庫名稱_tb.Location = New System.Drawing.Point(1125, 1124)
        Me.圖片資料庫名稱_tb.Name = "圖片資料庫名稱_tb"
        Me.圖片資料庫名稱_tb.Size = New System.Drawing.Size(219, 23)
        Me.圖片資料庫名稱_tb.TabIndex = 102
        '
        '是否可用_ch
        '
        Me.是否可用_ch.Location = New System.Drawing.Point(1125, 1152)
        Me.是否可用_ch.Name = "是否可用_ch"
        Me.是否可用_ch.Size = New System.Drawing.Size(219, 24)
        Me.是否可用_ch.TabIndex = 103
        Me.是否可用_ch.Text = "是否可用"
        '
        '圖片資料庫管理修改_bt
        '
        Me.圖片資料庫管理修改_bt.Location = New System.Drawing.Point(1125, 1202)
        Me.圖片資料庫管理修改_bt.Name = "圖片資料庫管理修改_bt"
        Me.圖片資料庫管理修改_bt.Size = New System.Drawing.Size(219, 34)
        Me.圖片資料庫管理修改_bt.TabIndex = 104
        Me.圖片資料庫管理修改_bt.Text = "新增 / 修改"
        Me.圖片資料庫管理修改_bt.UseVisualStyleBackColor = True
        '
        '系統編碼規則_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox11)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.伺服器_lb)
        Me.Controls.Add(Me.MAX_nud)
        Me.Controls.Add(Me.重新讀取_bt)
        Me.Controls.Add(Me.伺服器狀態_dgv)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.資料庫清單1_dgv)
        Me.Controls.Add(Me.LOG檔截斷3_bt)
        Me.Controls.Add(Me.圖片資料庫管理_dgv)
        Me.Controls.Add(Me.圖片資料庫名稱_lb)
        Me.Controls.Add(Me.圖片資料庫名稱_tb)
        Me.Controls.Add(Me.是否可用_ch)
        Me.Controls.Add(Me.圖片資料庫管理修改_bt)
        Me.Name = "系統編碼規則_1"
        Me.Text = "系統編碼規則"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.部件大項_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.貼標大項_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.報表及對帳單年份_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.部門_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.職稱_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.請假類別_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.廠商類別管理_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.模具結構_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.模具材料_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.帳本_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.縮寫_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.客戶_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.品牌_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAX_nud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.伺服器狀態_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.資料庫清單1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.圖片資料庫管理_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
