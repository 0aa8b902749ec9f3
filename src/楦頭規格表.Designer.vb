Partial Class 楦頭規格表
    Inherits System.Windows.Forms.Form

    '注意: 以下為 Windows 窗體設計工具所需的程序
    '可以使用 Windows 窗體設計工具進行修改。
    '請勿使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.關閉視窗_bt = New System.Windows.Forms.Button()
        Me.級放計算_bt = New System.Windows.Forms.Button()
        Me.InstepGirth背圍_tb = New System.Windows.Forms.TextBox()
        Me.背圖1_lb = New System.Windows.Forms.Label()
        Me.WaistGirth腰圍_tb = New System.Windows.Forms.TextBox()
        Me.腰圍1_lb = New System.Windows.Forms.Label()
        Me.BallTreadGirth掌圍_tb = New System.Windows.Forms.TextBox()
        Me.掌圍_lb = New System.Windows.Forms.Label()
        Me.楦底掌寬度_tb = New System.Windows.Forms.TextBox()
        Me.楦底板長度_tb = New System.Windows.Forms.TextBox()
        Me.楦底掌寬度_lb = New System.Windows.Forms.Label()
        Me.楦底板長度_lb = New System.Windows.Forms.Label()
        Me.重新選擇_bt = New System.Windows.Forms.Button()
        Me.級放範圍_lb = New System.Windows.Forms.Label()
        Me.十五_ch = New System.Windows.Forms.CheckBox()
        Me.十四點五_ch = New System.Windows.Forms.CheckBox()
        Me.十四_ch = New System.Windows.Forms.CheckBox()
        Me.十三點五_ch = New System.Windows.Forms.CheckBox()
        Me.十三_ch = New System.Windows.Forms.CheckBox()
        Me.十二點五_ch = New System.Windows.Forms.CheckBox()
        Me.十二_ch = New System.Windows.Forms.CheckBox()
        Me.十一點五_ch = New System.Windows.Forms.CheckBox()
        Me.十一_ch = New System.Windows.Forms.CheckBox()
        Me.十點五_ch = New System.Windows.Forms.CheckBox()
        Me.十_ch = New System.Windows.Forms.CheckBox()
        Me.九點五_ch = New System.Windows.Forms.CheckBox()
        Me.九_ch = New System.Windows.Forms.CheckBox()
        Me.八點五_ch = New System.Windows.Forms.CheckBox()
        Me.八_ch = New System.Windows.Forms.CheckBox()
        Me.七點五_ch = New System.Windows.Forms.CheckBox()
        Me.七_ch = New System.Windows.Forms.CheckBox()
        Me.六點五_ch = New System.Windows.Forms.CheckBox()
        Me.六_ch = New System.Windows.Forms.CheckBox()
        Me.五點五_ch = New System.Windows.Forms.CheckBox()
        Me.五_ch = New System.Windows.Forms.CheckBox()
        Me.四點五_ch = New System.Windows.Forms.CheckBox()
        Me.BasicSize級放基準碼數_lb = New System.Windows.Forms.Label()
        Me.碼數_cb = New System.Windows.Forms.ComboBox()
        Me.楦頭直量長度_tb = New System.Windows.Forms.TextBox()
        Me.楦頭直量長度_lb = New System.Windows.Forms.Label()
        Me.級放計算1_bt = New System.Windows.Forms.Button()
        Me.開啟鞋型圖片資料庫_bt = New System.Windows.Forms.Button()
        Me.開啟鞋型圖片導入分頁1_bt = New System.Windows.Forms.Button()
        Me.開啟楦頭圖片資料庫_bt = New System.Windows.Forms.Button()
        Me.開啟楦頭圖片導入分頁_bt = New System.Windows.Forms.Button()
        Me.刪除楦頭規格表_bt = New System.Windows.Forms.Button()
        Me.儲存修改_bt = New System.Windows.Forms.Button()
        Me.儲存新增_bt = New System.Windows.Forms.Button()
        Me.修改楦頭規格表_bt = New System.Windows.Forms.Button()
        Me.新增楦頭規格表_bt = New System.Windows.Forms.Button()
        Me.楦頭規格清單_bt = New System.Windows.Forms.Button()
        Me.長跟周長_tb = New System.Windows.Forms.TextBox()
        Me.腳背圖_tb = New System.Windows.Forms.TextBox()
        Me.腰圍_tb = New System.Windows.Forms.TextBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.查詢1_bt = New System.Windows.Forms.Button()
        Me.重新讀取1_bt = New System.Windows.Forms.Button()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.查詢_bt = New System.Windows.Forms.Button()
        Me.重新讀取_bt = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.楦頭規格表清單_lb = New System.Windows.Forms.Label()
        Me.尺寸_dgv = New System.Windows.Forms.DataGridView()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.意見_tb = New System.Windows.Forms.TextBox()
        Me.Comments意見_lb = New System.Windows.Forms.Label()
        Me.跟座寬度_tb = New System.Windows.Forms.TextBox()
        Me.跟座寬度_lb = New System.Windows.Forms.Label()
        Me.著地點寬度_tb = New System.Windows.Forms.TextBox()
        Me.著地點寬度_lb = New System.Windows.Forms.Label()
        Me.前掌寬度1_tb = New System.Windows.Forms.TextBox()
        Me.前長寬度1_lb = New System.Windows.Forms.Label()
        Me.前掌寬度_tb = New System.Windows.Forms.TextBox()
        Me.前掌寬度_lb = New System.Windows.Forms.Label()
        Me.楦底長度_tb = New System.Windows.Forms.TextBox()
        Me.楦底長度_lb = New System.Windows.Forms.Label()
        Me.長跟周長1_tb = New System.Windows.Forms.TextBox()
        Me.長跟周長_lb = New System.Windows.Forms.Label()
        Me.腳背圖1_tb = New System.Windows.Forms.TextBox()
        Me.腳背圍_lb = New System.Windows.Forms.Label()
        Me.腰圍1_tb = New System.Windows.Forms.TextBox()
        Me.腰圍_lb = New System.Windows.Forms.Label()
        Me.地點圍度_tb = New System.Windows.Forms.TextBox()
        Me.著地奌圍度_lb = New System.Windows.Forms.Label()
        Me.第五指圖_tb = New System.Windows.Forms.TextBox()
        Me.第五指圍_lb = New System.Windows.Forms.Label()
        Me.第四趾圖_tb = New System.Windows.Forms.TextBox()
        Me.第四趾圍_lb = New System.Windows.Forms.Label()
        Me.鞋頭厚度_tb = New System.Windows.Forms.TextBox()
        Me.鞋頭厚度_lb = New System.Windows.Forms.Label()
        Me.鞋頭翹度_tb = New System.Windows.Forms.TextBox()
        Me.鞋頭翹度_lb = New System.Windows.Forms.Label()
        Me.楦後跟高度_tb = New System.Windows.Forms.TextBox()
        Me.楦後跟高度_lb = New System.Windows.Forms.Label()
        Me.女鞋_rb = New System.Windows.Forms.RadioButton()
        Me.男鞋_rb = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.後楦體寬度_tb = New System.Windows.Forms.TextBox()
        Me.後楦體寬度_lb = New System.Windows.Forms.Label()
        Me.備註_tb = New System.Windows.Forms.TextBox()
        Me.備註_lb = New System.Windows.Forms.Label()
        Me.中皮軟墊厚度_tb = New System.Windows.Forms.TextBox()
        Me.中皮軟墊厚度_lb = New System.Windows.Forms.Label()
        Me.鞋底厚度_tb = New System.Windows.Forms.TextBox()
        Me.鞋墊厚度_lb = New System.Windows.Forms.Label()
        Me.活動中底編號_cb = New System.Windows.Forms.TextBox()
        Me.活動中底編號_lb = New System.Windows.Forms.Label()
        Me.涼鞋腳床_tb = New System.Windows.Forms.TextBox()
        Me.涼鞋腳床_lb = New System.Windows.Forms.Label()
        Me.前卡編號_tb = New System.Windows.Forms.TextBox()
        Me.後卡編號_tb = New System.Windows.Forms.TextBox()
        Me.TOETEMPLNo前卡編號_lb = New System.Windows.Forms.Label()
        Me.組別_tb = New System.Windows.Forms.TextBox()
        Me.HEELTEMPLNo後卡編號_lb = New System.Windows.Forms.Label()
        Me.楦頭_tb = New System.Windows.Forms.TextBox()
        Me.Gender組別_lb = New System.Windows.Forms.Label()
        Me.楦頭編號_tb = New System.Windows.Forms.TextBox()
        Me.楦底板編號_tb = New System.Windows.Forms.TextBox()
        Me.DATE日期_lb = New System.Windows.Forms.Label()
        Me.LastNo楦頭編號_lb = New System.Windows.Forms.Label()
        Me.楦頭_dgv = New System.Windows.Forms.DataGridView()
        Me.楦底板編號_lb = New System.Windows.Forms.Label()
        Me.巨益_lb = New System.Windows.Forms.Label()
        Me.結構名_tb = New System.Windows.Forms.TextBox()
        Me.結構名_lb = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.編號新增_bt = New System.Windows.Forms.Button()
        Me.編碼取消_bt = New System.Windows.Forms.Button()
        Me.手動輸入_cb = New System.Windows.Forms.CheckBox()
        Me.編碼完成_bt = New System.Windows.Forms.Button()
        Me.擴充欄位_tb = New System.Windows.Forms.TextBox()
        Me.擴充欄位_lb = New System.Windows.Forms.Label()
        Me.楦頭後碼_lb = New System.Windows.Forms.Label()
        Me.楦頭後碼_cb = New System.Windows.Forms.ComboBox()
        Me.楦頭流水_tb = New System.Windows.Forms.TextBox()
        Me.楦頭流水_lb = New System.Windows.Forms.Label()
        Me.客戶編碼_lb = New System.Windows.Forms.Label()
        Me.客戶編碼_cb = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.尺寸_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.楦頭_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.關閉視窗_bt)
        Me.GroupBox1.Controls.Add(Me.級放計算_bt)
        Me.GroupBox1.Controls.Add(Me.InstepGirth背圍_tb)
        Me.GroupBox1.Controls.Add(Me.背圖1_lb)
        Me.GroupBox1.Controls.Add(Me.WaistGirth腰圍_tb)
        Me.GroupBox1.Controls.Add(Me.腰圍1_lb)
        Me.GroupBox1.Controls.Add(Me.BallTreadGirth掌圍_tb)
        Me.GroupBox1.Controls.Add(Me.掌圍_lb)
        Me.GroupBox1.Controls.Add(Me.楦底掌寬度_tb)
        Me.GroupBox1.Controls.Add(Me.楦底板長度_tb)
        Me.GroupBox1.Controls.Add(Me.楦底掌寬度_lb)
        Me.GroupBox1.Controls.Add(Me.楦底板長度_lb)
        Me.GroupBox1.Controls.Add(Me.重新選擇_bt)
        Me.GroupBox1.Controls.Add(Me.級放範圍_lb)
        Me.GroupBox1.Controls.Add(Me.十五_ch)
        Me.GroupBox1.Controls.Add(Me.十四點五_ch)
        Me.GroupBox1.Controls.Add(Me.十四_ch)
        Me.GroupBox1.Controls.Add(Me.十三點五_ch)
        Me.GroupBox1.Controls.Add(Me.十三_ch)
        Me.GroupBox1.Controls.Add(Me.十二點五_ch)
        Me.GroupBox1.Controls.Add(Me.十二_ch)
        Me.GroupBox1.Controls.Add(Me.十一點五_ch)
        Me.GroupBox1.Controls.Add(Me.十一_ch)
        Me.GroupBox1.Controls.Add(Me.十點五_ch)
        Me.GroupBox1.Controls.Add(Me.十_ch)
        Me.GroupBox1.Controls.Add(Me.九點五_ch)
        Me.GroupBox1.Controls.Add(Me.九_ch)
        Me.GroupBox1.Controls.Add(Me.八點五_ch)
        Me.GroupBox1.Controls.Add(Me.八_ch)
        Me.GroupBox1.Controls.Add(Me.七點五_ch)
        Me.GroupBox1.Controls.Add(Me.七_ch)
        Me.GroupBox1.Controls.Add(Me.六點五_ch)
        Me.GroupBox1.Controls.Add(Me.六_ch)
        Me.GroupBox1.Controls.Add(Me.五點五_ch)
        Me.GroupBox1.Controls.Add(Me.五_ch)
        Me.GroupBox1.Controls.Add(Me.四點五_ch)
        Me.GroupBox1.Location = New System.Drawing.Point(425, 498)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(431, 368)
        Me.GroupBox1.TabIndex = 629
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "級放計算公式"
        '
        '關閉視窗_bt
        '
        Me.關閉視窗_bt.Location = New System.Drawing.Point(119, 305)
        Me.關閉視窗_bt.Name = "關閉視窗_bt"
        Me.關閉視窗_bt.Size = New System.Drawing.Size(296, 57)
        Me.關閉視窗_bt.TabIndex = 545
        Me.關閉視窗_bt.Text = "關閉視窗"
        Me.關閉視窗_bt.UseVisualStyleBackColor = True
        '
        '級放計算_bt
        '
        Me.級放計算_bt.Location = New System.Drawing.Point(119, 239)
        Me.級放計算_bt.Name = "級放計算_bt"
        Me.級放計算_bt.Size = New System.Drawing.Size(296, 57)
        Me.級放計算_bt.TabIndex = 544
        Me.級放計算_bt.Text = "級放計算"
        Me.級放計算_bt.UseVisualStyleBackColor = True
        '
        'InstepGirth背圍_tb
        '
        Me.InstepGirth背圍_tb.Location = New System.Drawing.Point(305, 210)
        Me.InstepGirth背圍_tb.Name = "InstepGirth背圍_tb"
        Me.InstepGirth背圍_tb.Size = New System.Drawing.Size(110, 23)
        Me.InstepGirth背圍_tb.TabIndex = 541
        '
        '背圖1_lb
        '
        Me.背圖1_lb.AutoSize = True
        Me.背圖1_lb.Location = New System.Drawing.Point(119, 213)
        Me.背圖1_lb.Name = "背圖1_lb"
        Me.背圖1_lb.Size = New System.Drawing.Size(99, 16)
        Me.背圖1_lb.TabIndex = 540
        Me.背圖1_lb.Text = "Instep Girth 背圍"
        '
        'WaistGirth腰圍_tb
        '
        Me.WaistGirth腰圍_tb.Location = New System.Drawing.Point(305, 181)
        Me.WaistGirth腰圍_tb.Name = "WaistGirth腰圍_tb"
        Me.WaistGirth腰圍_tb.Size = New System.Drawing.Size(110, 23)
        Me.WaistGirth腰圍_tb.TabIndex = 539
        '
        '腰圍1_lb
        '
        Me.腰圍1_lb.AutoSize = True
        Me.腰圍1_lb.Location = New System.Drawing.Point(119, 184)
        Me.腰圍1_lb.Name = "腰圍1_lb"
        Me.腰圍1_lb.Size = New System.Drawing.Size(96, 16)
        Me.腰圍1_lb.TabIndex = 538
        Me.腰圍1_lb.Text = "Waist Girth 腰圍"
        '
        'BallTreadGirth掌圍_tb
        '
        Me.BallTreadGirth掌圍_tb.Location = New System.Drawing.Point(305, 152)
        Me.BallTreadGirth掌圍_tb.Name = "BallTreadGirth掌圍_tb"
        Me.BallTreadGirth掌圍_tb.Size = New System.Drawing.Size(110, 23)
        Me.BallTreadGirth掌圍_tb.TabIndex = 537
        '
        '掌圍_lb
        '
        Me.掌圍_lb.AutoSize = True
        Me.掌圍_lb.Location = New System.Drawing.Point(119, 155)
        Me.掌圍_lb.Name = "掌圍_lb"
        Me.掌圍_lb.Size = New System.Drawing.Size(121, 16)
        Me.掌圍_lb.TabIndex = 536
        Me.掌圍_lb.Text = "Ball Tread Girth 掌圍"
        '
        '楦底掌寬度_tb
        '
        Me.楦底掌寬度_tb.Location = New System.Drawing.Point(305, 123)
        Me.楦底掌寬度_tb.Name = "楦底掌寬度_tb"
        Me.楦底掌寬度_tb.Size = New System.Drawing.Size(110, 23)
        Me.楦底掌寬度_tb.TabIndex = 535
        '
        '楦底板長度_tb
        '
        Me.楦底板長度_tb.Location = New System.Drawing.Point(305, 94)
        Me.楦底板長度_tb.Name = "楦底板長度_tb"
        Me.楦底板長度_tb.Size = New System.Drawing.Size(110, 23)
        Me.楦底板長度_tb.TabIndex = 534
        '
        '楦底掌寬度_lb
        '
        Me.楦底掌寬度_lb.AutoSize = True
        Me.楦底掌寬度_lb.Location = New System.Drawing.Point(119, 126)
        Me.楦底掌寬度_lb.Name = "楦底掌寬度_lb"
        Me.楦底掌寬度_lb.Size = New System.Drawing.Size(175, 16)
        Me.楦底掌寬度_lb.TabIndex = 532
        Me.楦底掌寬度_lb.Text = "Last Bottom Width 楦底掌寬度"
        '
        '楦底板長度_lb
        '
        Me.楦底板長度_lb.AutoSize = True
        Me.楦底板長度_lb.Location = New System.Drawing.Point(119, 97)
        Me.楦底板長度_lb.Name = "楦底板長度_lb"
        Me.楦底板長度_lb.Size = New System.Drawing.Size(180, 16)
        Me.楦底板長度_lb.TabIndex = 531
        Me.楦底板長度_lb.Text = "Last Bottom Length 楦底板長度"
        '
        '重新選擇_bt
        '
        Me.重新選擇_bt.ForeColor = System.Drawing.Color.Red
        Me.重新選擇_bt.Location = New System.Drawing.Point(12, 327)
        Me.重新選擇_bt.Name = "重新選擇_bt"
        Me.重新選擇_bt.Size = New System.Drawing.Size(101, 35)
        Me.重新選擇_bt.TabIndex = 529
        Me.重新選擇_bt.Text = "重新選擇"
        Me.重新選擇_bt.UseVisualStyleBackColor = True
        '
        '級放範圍_lb
        '
        Me.級放範圍_lb.AutoSize = True
        Me.級放範圍_lb.ForeColor = System.Drawing.Color.Red
        Me.級放範圍_lb.Location = New System.Drawing.Point(6, 19)
        Me.級放範圍_lb.Name = "級放範圍_lb"
        Me.級放範圍_lb.Size = New System.Drawing.Size(56, 16)
        Me.級放範圍_lb.TabIndex = 405
        Me.級放範圍_lb.Text = "級放範圍"
        '
        '十五_ch
        '
        Me.十五_ch.AutoSize = True
        Me.十五_ch.ForeColor = System.Drawing.Color.Red
        Me.十五_ch.Location = New System.Drawing.Point(62, 301)
        Me.十五_ch.Name = "十五_ch"
        Me.十五_ch.Size = New System.Drawing.Size(51, 20)
        Me.十五_ch.TabIndex = 21
        Me.十五_ch.Text = "15.0"
        Me.十五_ch.UseVisualStyleBackColor = True
        '
        '十四點五_ch
        '
        Me.十四點五_ch.AutoSize = True
        Me.十四點五_ch.ForeColor = System.Drawing.Color.Red
        Me.十四點五_ch.Location = New System.Drawing.Point(62, 275)
        Me.十四點五_ch.Name = "十四點五_ch"
        Me.十四點五_ch.Size = New System.Drawing.Size(51, 20)
        Me.十四點五_ch.TabIndex = 20
        Me.十四點五_ch.Text = "14.5"
        Me.十四點五_ch.UseVisualStyleBackColor = True
        '
        '十四_ch
        '
        Me.十四_ch.AutoSize = True
        Me.十四_ch.ForeColor = System.Drawing.Color.Red
        Me.十四_ch.Location = New System.Drawing.Point(62, 249)
        Me.十四_ch.Name = "十四_ch"
        Me.十四_ch.Size = New System.Drawing.Size(51, 20)
        Me.十四_ch.TabIndex = 19
        Me.十四_ch.Text = "14.0"
        Me.十四_ch.UseVisualStyleBackColor = True
        '
        '十三點五_ch
        '
        Me.十三點五_ch.AutoSize = True
        Me.十三點五_ch.ForeColor = System.Drawing.Color.Red
        Me.十三點五_ch.Location = New System.Drawing.Point(62, 223)
        Me.十三點五_ch.Name = "十三點五_ch"
        Me.十三點五_ch.Size = New System.Drawing.Size(51, 20)
        Me.十三點五_ch.TabIndex = 18
        Me.十三點五_ch.Text = "13.5"
        Me.十三點五_ch.UseVisualStyleBackColor = True
        '
        '十三_ch
        '
        Me.十三_ch.AutoSize = True
        Me.十三_ch.ForeColor = System.Drawing.Color.Red
        Me.十三_ch.Location = New System.Drawing.Point(62, 197)
        Me.十三_ch.Name = "十三_ch"
        Me.十三_ch.Size = New System.Drawing.Size(51, 20)
        Me.十三_ch.TabIndex = 17
        Me.十三_ch.Text = "13.0"
        Me.十三_ch.UseVisualStyleBackColor = True
        '
        '十二點五_ch
        '
        Me.十二點五_ch.AutoSize = True
        Me.十二點五_ch.ForeColor = System.Drawing.Color.Red
        Me.十二點五_ch.Location = New System.Drawing.Point(62, 171)
        Me.十二點五_ch.Name = "十二點五_ch"
        Me.十二點五_ch.Size = New System.Drawing.Size(51, 20)
        Me.十二點五_ch.TabIndex = 16
        Me.十二點五_ch.Text = "12.5"
        Me.十二點五_ch.UseVisualStyleBackColor = True
        '
        '十二_ch
        '
        Me.十二_ch.AutoSize = True
        Me.十二_ch.ForeColor = System.Drawing.Color.Red
        Me.十二_ch.Location = New System.Drawing.Point(62, 145)
        Me.十二_ch.Name = "十二_ch"
        Me.十二_ch.Size = New System.Drawing.Size(51, 20)
        Me.十二_ch.TabIndex = 15
        Me.十二_ch.Text = "12.0"
        Me.十二_ch.UseVisualStyleBackColor = True
        '
        '十一點五_ch
        '
        Me.十一點五_ch.AutoSize = True
        Me.十一點五_ch.ForeColor = System.Drawing.Color.Red
        Me.十一點五_ch.Location = New System.Drawing.Point(62, 119)
        Me.十一點五_ch.Name = "十一點五_ch"
        Me.十一點五_ch.Size = New System.Drawing.Size(51, 20)
        Me.十一點五_ch.TabIndex = 14
        Me.十一點五_ch.Text = "11.5"
        Me.十一點五_ch.UseVisualStyleBackColor = True
        '
        '十一_ch
        '
        Me.十一_ch.AutoSize = True
        Me.十一_ch.ForeColor = System.Drawing.Color.Red
        Me.十一_ch.Location = New System.Drawing.Point(62, 93)
        Me.十一_ch.Name = "十一_ch"
        Me.十一_ch.Size = New System.Drawing.Size(51, 20)
        Me.十一_ch.TabIndex = 13
        Me.十一_ch.Text = "11.0"
        Me.十一_ch.UseVisualStyleBackColor = True
        '
        '十點五_ch
        '
        Me.十點五_ch.AutoSize = True
        Me.十點五_ch.ForeColor = System.Drawing.Color.Red
        Me.十點五_ch.Location = New System.Drawing.Point(62, 67)
        Me.十點五_ch.Name = "十點五_ch"
        Me.十點五_ch.Size = New System.Drawing.Size(51, 20)
        Me.十點五_ch.TabIndex = 12
        Me.十點五_ch.Text = "10.5"
        Me.十點五_ch.UseVisualStyleBackColor = True
        '
        '十_ch
        '
        Me.十_ch.AutoSize = True
        Me.十_ch.ForeColor = System.Drawing.Color.Red
        Me.十_ch.Location = New System.Drawing.Point(62, 41)
        Me.十_ch.Name = "十_ch"
        Me.十_ch.Size = New System.Drawing.Size(51, 20)
        Me.十_ch.TabIndex = 11
        Me.十_ch.Text = "10.0"
        Me.十_ch.UseVisualStyleBackColor = True
        '
        '九點五_ch
        '
        Me.九點五_ch.AutoSize = True
        Me.九點五_ch.ForeColor = System.Drawing.Color.Red
        Me.九點五_ch.Location = New System.Drawing.Point(12, 301)
        Me.九點五_ch.Name = "九點五_ch"
        Me.九點五_ch.Size = New System.Drawing.Size(44, 20)
        Me.九點五_ch.TabIndex = 10
        Me.九點五_ch.Text = "9.5"
        Me.九點五_ch.UseVisualStyleBackColor = True
        '
        '九_ch
        '
        Me.九_ch.AutoSize = True
        Me.九_ch.ForeColor = System.Drawing.Color.Red
        Me.九_ch.Location = New System.Drawing.Point(12, 275)
        Me.九_ch.Name = "九_ch"
        Me.九_ch.Size = New System.Drawing.Size(44, 20)
        Me.九_ch.TabIndex = 9
        Me.九_ch.Text = "9.0"
        Me.九_ch.UseVisualStyleBackColor = True
        '
        '八點五_ch
        '
        Me.八點五_ch.AutoSize = True
        Me.八點五_ch.ForeColor = System.Drawing.Color.Red
        Me.八點五_ch.Location = New System.Drawing.Point(12, 249)
        Me.八點五_ch.Name = "八點五_ch"
        Me.八點五_ch.Size = New System.Drawing.Size(44, 20)
        Me.八點五_ch.TabIndex = 8
        Me.八點五_ch.Text = "8.5"
        Me.八點五_ch.UseVisualStyleBackColor = True
        '
        '八_ch
        '
        Me.八_ch.AutoSize = True
        Me.八_ch.ForeColor = System.Drawing.Color.Red
        Me.八_ch.Location = New System.Drawing.Point(12, 223)
        Me.八_ch.Name = "八_ch"
        Me.八_ch.Size = New System.Drawing.Size(44, 20)
        Me.八_ch.TabIndex = 7
        Me.八_ch.Text = "8.0"
        Me.八_ch.UseVisualStyleBackColor = True
        '
        '七點五_ch
        '
        Me.七點五_ch.AutoSize = True
        Me.七點五_ch.ForeColor = System.Drawing.Color.Red
        Me.七點五_ch.Location = New System.Drawing.Point(12, 197)
        Me.七點五_ch.Name = "七點五_ch"
        Me.七點五_ch.Size = New System.Drawing.Size(44, 20)
        Me.七點五_ch.TabIndex = 6
        Me.七點五_ch.Text = "7.5"
        Me.七點五_ch.UseVisualStyleBackColor = True
        '
        '七_ch
        '
        Me.七_ch.AutoSize = True
        Me.七_ch.ForeColor = System.Drawing.Color.Red
        Me.七_ch.Location = New System.Drawing.Point(12, 171)
        Me.七_ch.Name = "七_ch"
        Me.七_ch.Size = New System.Drawing.Size(44, 20)
        Me.七_ch.TabIndex = 5
        Me.七_ch.Text = "7.0"
        Me.七_ch.UseVisualStyleBackColor = True
        '
        '六點五_ch
        '
        Me.六點五_ch.AutoSize = True
        Me.六點五_ch.ForeColor = System.Drawing.Color.Red
        Me.六點五_ch.Location = New System.Drawing.Point(12, 145)
        Me.六點五_ch.Name = "六點五_ch"
        Me.六點五_ch.Size = New System.Drawing.Size(44, 20)
        Me.六點五_ch.TabIndex = 4
        Me.六點五_ch.Text = "6.5"
        Me.六點五_ch.UseVisualStyleBackColor = True
        '
        '六_ch
        '
        Me.六_ch.AutoSize = True
        Me.六_ch.ForeColor = System.Drawing.Color.Red
        Me.六_ch.Location = New System.Drawing.Point(12, 119)
        Me.六_ch.Name = "六_ch"
        Me.六_ch.Size = New System.Drawing.Size(44, 20)
        Me.六_ch.TabIndex = 3
        Me.六_ch.Text = "6.0"
        Me.六_ch.UseVisualStyleBackColor = True
        '
        '五點五_ch
        '
        Me.五點五_ch.AutoSize = True
        Me.五點五_ch.ForeColor = System.Drawing.Color.Red
        Me.五點五_ch.Location = New System.Drawing.Point(12, 93)
        Me.五點五_ch.Name = "五點五_ch"
        Me.五點五_ch.Size = New System.Drawing.Size(44, 20)
        Me.五點五_ch.TabIndex = 2
        Me.五點五_ch.Text = "5.5"
        Me.五點五_ch.UseVisualStyleBackColor = True
        '
        '五_ch
        '
        Me.五_ch.AutoSize = True
        Me.五_ch.ForeColor = System.Drawing.Color.Red
        Me.五_ch.Location = New System.Drawing.Point(12, 67)
        Me.五_ch.Name = "五_ch"
        Me.五_ch.Size = New System.Drawing.Size(44, 20)
        Me.五_ch.TabIndex = 1
        Me.五_ch.Text = "5.0"
        Me.五_ch.UseVisualStyleBackColor = True
        '
        '四點五_ch
        '
        Me.四點五_ch.AutoSize = True
        Me.四點五_ch.ForeColor = System.Drawing.Color.Red
        Me.四點五_ch.Location = New System.Drawing.Point(12, 41)
        Me.四點五_ch.Name = "四點五_ch"
        Me.四點五_ch.Size = New System.Drawing.Size(44, 20)
        Me.四點五_ch.TabIndex = 0
        Me.四點五_ch.Text = "4.5"
        Me.四點五_ch.UseVisualStyleBackColor = True
        '
        'BasicSize級放基準碼數_lb
        '
        Me.BasicSize級放基準碼數_lb.AutoSize = True
        Me.BasicSize級放基準碼數_lb.Location = New System.Drawing.Point(160, 148)
        Me.BasicSize級放基準碼數_lb.Name = "BasicSize級放基準碼數_lb"
        Me.BasicSize級放基準碼數_lb.Size = New System.Drawing.Size(154, 16)
        Me.BasicSize級放基準碼數_lb.TabIndex = 543
        Me.BasicSize級放基準碼數_lb.Text = "Basic Size / 級放基準碼數 : "
        '
        '碼數_cb
        '
        Me.碼數_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.碼數_cb.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.碼數_cb.FormattingEnabled = True
        Me.碼數_cb.Items.AddRange(New Object() {"4.5", "5.0", "5.5", "6.0", "6.5", "7.0", "7.5", "8.0", "8.5", "9.0", "9.5", "10.0", "10.5", "11.0", "11.5", "12.0", "12.5", "13.0", "13.5", "14.0", "14.5", "15.0"})
        Me.碼數_cb.Location = New System.Drawing.Point(389, 145)
        Me.碼數_cb.Name = "碼數_cb"
        Me.碼數_cb.Size = New System.Drawing.Size(251, 24)
        Me.碼數_cb.TabIndex = 542
        '
        '楦頭直量長度_tb
        '
        Me.楦頭直量長度_tb.Location = New System.Drawing.Point(389, 345)
        Me.楦頭直量長度_tb.Name = "楦頭直量長度_tb"
        Me.楦頭直量長度_tb.Size = New System.Drawing.Size(251, 23)
        Me.楦頭直量長度_tb.TabIndex = 533
        '
        '楦頭直量長度_lb
        '
        Me.楦頭直量長度_lb.AutoSize = True
        Me.楦頭直量長度_lb.ForeColor = System.Drawing.Color.Red
        Me.楦頭直量長度_lb.Location = New System.Drawing.Point(160, 348)
        Me.楦頭直量長度_lb.Name = "楦頭直量長度_lb"
        Me.楦頭直量長度_lb.Size = New System.Drawing.Size(160, 16)
        Me.楦頭直量長度_lb.TabIndex = 530
        Me.楦頭直量長度_lb.Text = "Stick Length 楦頭直量長度 : "
        '
        '級放計算1_bt
        '
        Me.級放計算1_bt.Location = New System.Drawing.Point(1018, 392)
        Me.級放計算1_bt.Name = "級放計算1_bt"
        Me.級放計算1_bt.Size = New System.Drawing.Size(143, 26)
        Me.級放計算1_bt.TabIndex = 628
        Me.級放計算1_bt.Text = "級放計算"
        Me.級放計算1_bt.UseVisualStyleBackColor = True
        '
        '開啟鞋型圖片資料庫_bt
        '
        Me.開啟鞋型圖片資料庫_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.開啟鞋型圖片資料庫_bt.Location = New System.Drawing.Point(1794, 301)
        Me.開啟鞋型圖片資料庫_bt.Name = "開啟鞋型圖片資料庫_bt"
        Me.開啟鞋型圖片資料庫_bt.Size = New System.Drawing.Size(112, 24)
        Me.開啟鞋型圖片資料庫_bt.TabIndex = 627
        Me.開啟鞋型圖片資料庫_bt.Text = "開啟鞋型圖片資料庫"
        Me.開啟鞋型圖片資料庫_bt.UseVisualStyleBackColor = True
        '
        '開啟鞋型圖片導入分頁1_bt
        '
        Me.開啟鞋型圖片導入分頁1_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.開啟鞋型圖片導入分頁1_bt.Location = New System.Drawing.Point(1654, 301)
        Me.開啟鞋型圖片導入分頁1_bt.Name = "開啟鞋型圖片導入分頁1_bt"
        Me.開啟鞋型圖片導入分頁1_bt.Size = New System.Drawing.Size(138, 24)
        Me.開啟鞋型圖片導入分頁1_bt.TabIndex = 626
        Me.開啟鞋型圖片導入分頁1_bt.Text = "開啟鞋型圖片導入分頁" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.開啟鞋型圖片導入分頁1_bt.UseVisualStyleBackColor = True
        '
        '開啟楦頭圖片資料庫_bt
        '
        Me.開啟楦頭圖片資料庫_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.開啟楦頭圖片資料庫_bt.Location = New System.Drawing.Point(1422, 301)
        Me.開啟楦頭圖片資料庫_bt.Name = "開啟楦頭圖片資料庫_bt"
        Me.開啟楦頭圖片資料庫_bt.Size = New System.Drawing.Size(112, 24)
        Me.開啟楦頭圖片資料庫_bt.TabIndex = 625
        Me.開啟楦頭圖片資料庫_bt.Text = "開啟楦頭圖片資料庫"
        Me.開啟楦頭圖片資料庫_bt.UseVisualStyleBackColor = True
        '
        '開啟楦頭圖片導入分頁_bt
        '
        Me.開啟楦頭圖片導入分頁_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.開啟楦頭圖片導入分頁_bt.Location = New System.Drawing.Point(1282, 301)
        Me.開啟楦頭圖片導入分頁_bt.Name = "開啟楦頭圖片導入分頁_bt"
        Me.開啟楦頭圖片導入分頁_bt.Size = New System.Drawing.Size(138, 24)
        Me.開啟楦頭圖片導入分頁_bt.TabIndex = 624
        Me.開啟楦頭圖片導入分頁_bt.Text = "開啟楦頭圖片導入分頁" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.開啟楦頭圖片導入分頁_bt.UseVisualStyleBackColor = True
        '
        '刪除楦頭規格表_bt
        '
        Me.刪除楦頭規格表_bt.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.刪除楦頭規格表_bt.ForeColor = System.Drawing.Color.Red
        Me.刪除楦頭規格表_bt.Location = New System.Drawing.Point(1019, 315)
        Me.刪除楦頭規格表_bt.Name = "刪除楦頭規格表_bt"
        Me.刪除楦頭規格表_bt.Size = New System.Drawing.Size(143, 71)
        Me.刪除楦頭規格表_bt.TabIndex = 623
        Me.刪除楦頭規格表_bt.Text = "刪除楦頭規格表"
        Me.刪除楦頭規格表_bt.UseVisualStyleBackColor = True
        '
        '儲存修改_bt
        '
        Me.儲存修改_bt.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.儲存修改_bt.ForeColor = System.Drawing.Color.Green
        Me.儲存修改_bt.Location = New System.Drawing.Point(1018, 238)
        Me.儲存修改_bt.Name = "儲存修改_bt"
        Me.儲存修改_bt.Size = New System.Drawing.Size(143, 71)
        Me.儲存修改_bt.TabIndex = 622
        Me.儲存修改_bt.Text = "儲存修改"
        Me.儲存修改_bt.UseVisualStyleBackColor = True
        '
        '儲存新增_bt
        '
        Me.儲存新增_bt.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.儲存新增_bt.ForeColor = System.Drawing.Color.Blue
        Me.儲存新增_bt.Location = New System.Drawing.Point(1018, 84)
        Me.儲存新增_bt.Name = "儲存新增_bt"
        Me.儲存新增_bt.Size = New System.Drawing.Size(143, 71)
        Me.儲存新增_bt.TabIndex = 621
        Me.儲存新增_bt.Text = "儲存新增"
        Me.儲存新增_bt.UseVisualStyleBackColor = True
        '
        '修改楦頭規格表_bt
        '
        Me.修改楦頭規格表_bt.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.修改楦頭規格表_bt.ForeColor = System.Drawing.Color.Green
        Me.修改楦頭規格表_bt.Location = New System.Drawing.Point(1018, 161)
        Me.修改楦頭規格表_bt.Name = "修改楦頭規格表_bt"
        Me.修改楦頭規格表_bt.Size = New System.Drawing.Size(143, 71)
        Me.修改楦頭規格表_bt.TabIndex = 620
        Me.修改楦頭規格表_bt.Text = "修改楦頭規格表"
        Me.修改楦頭規格表_bt.UseVisualStyleBackColor = True
        '
        '新增楦頭規格表_bt
        '
        Me.新增楦頭規格表_bt.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.新增楦頭規格表_bt.ForeColor = System.Drawing.Color.Blue
        Me.新增楦頭規格表_bt.Location = New System.Drawing.Point(1018, 7)
        Me.新增楦頭規格表_bt.Name = "新增楦頭規格表_bt"
        Me.新增楦頭規格表_bt.Size = New System.Drawing.Size(143, 71)
        Me.新增楦頭規格表_bt.TabIndex = 619
        Me.新增楦頭規格表_bt.Text = "新增楦頭規格表"
        Me.新增楦頭規格表_bt.UseVisualStyleBackColor = True
        '
        '楦頭規格清單_bt
        '
        Me.楦頭規格清單_bt.ForeColor = System.Drawing.Color.Green
        Me.楦頭規格清單_bt.Location = New System.Drawing.Point(9, 26)
        Me.楦頭規格清單_bt.Name = "楦頭規格清單_bt"
        Me.楦頭規格清單_bt.Size = New System.Drawing.Size(145, 24)
        Me.楦頭規格清單_bt.TabIndex = 618
        Me.楦頭規格清單_bt.Text = "楦頭規格清單"
        Me.楦頭規格清單_bt.UseVisualStyleBackColor = True
        '
        '長跟周長_tb
        '
        Me.長跟周長_tb.ForeColor = System.Drawing.Color.Red
        Me.長跟周長_tb.Location = New System.Drawing.Point(816, 269)
        Me.長跟周長_tb.Name = "長跟周長_tb"
        Me.長跟周長_tb.Size = New System.Drawing.Size(98, 23)
        Me.長跟周長_tb.TabIndex = 617
        Me.長跟周長_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '腳背圖_tb
        '
        Me.腳背圖_tb.ForeColor = System.Drawing.Color.Red
        Me.腳背圖_tb.Location = New System.Drawing.Point(816, 245)
        Me.腳背圖_tb.Name = "腳背圖_tb"
        Me.腳背圖_tb.Size = New System.Drawing.Size(98, 23)
        Me.腳背圖_tb.TabIndex = 615
        Me.腳背圖_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '腰圍_tb
        '
        Me.腰圍_tb.ForeColor = System.Drawing.Color.Red
        Me.腰圍_tb.Location = New System.Drawing.Point(816, 220)
        Me.腰圍_tb.Name = "腰圍_tb"
        Me.腰圍_tb.Size = New System.Drawing.Size(98, 23)
        Me.腰圍_tb.TabIndex = 614
        Me.腰圍_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(274, 94)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(109, 24)
        Me.ComboBox3.TabIndex = 610
        '
        '查詢1_bt
        '
        Me.查詢1_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.查詢1_bt.Location = New System.Drawing.Point(1538, 301)
        Me.查詢1_bt.Name = "查詢1_bt"
        Me.查詢1_bt.Size = New System.Drawing.Size(45, 24)
        Me.查詢1_bt.TabIndex = 609
        Me.查詢1_bt.Text = "查詢"
        Me.查詢1_bt.UseVisualStyleBackColor = True
        '
        '重新讀取1_bt
        '
        Me.重新讀取1_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.重新讀取1_bt.Location = New System.Drawing.Point(1585, 301)
        Me.重新讀取1_bt.Name = "重新讀取1_bt"
        Me.重新讀取1_bt.Size = New System.Drawing.Size(68, 24)
        Me.重新讀取1_bt.TabIndex = 608
        Me.重新讀取1_bt.Text = "重新讀取"
        Me.重新讀取1_bt.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(1538, 271)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(367, 24)
        Me.ComboBox2.TabIndex = 607
        '
        '查詢_bt
        '
        Me.查詢_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.查詢_bt.Location = New System.Drawing.Point(1167, 301)
        Me.查詢_bt.Name = "查詢_bt"
        Me.查詢_bt.Size = New System.Drawing.Size(45, 24)
        Me.查詢_bt.TabIndex = 606
        Me.查詢_bt.Text = "查詢"
        Me.查詢_bt.UseVisualStyleBackColor = True
        '
        '重新讀取_bt
        '
        Me.重新讀取_bt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.重新讀取_bt.Location = New System.Drawing.Point(1213, 301)
        Me.重新讀取_bt.Name = "重新讀取_bt"
        Me.重新讀取_bt.Size = New System.Drawing.Size(68, 24)
        Me.重新讀取_bt.TabIndex = 605
        Me.重新讀取_bt.Text = "重新讀取"
        Me.重新讀取_bt.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(1167, 271)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(367, 24)
        Me.ComboBox1.TabIndex = 604
        '
        'PictureBox5
        '
        Me.PictureBox5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox5.Location = New System.Drawing.Point(1688, 783)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(217, 181)
        Me.PictureBox5.TabIndex = 603
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox4.Location = New System.Drawing.Point(1167, 783)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(515, 181)
        Me.PictureBox4.TabIndex = 602
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox3.Location = New System.Drawing.Point(1167, 331)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(738, 446)
        Me.PictureBox3.TabIndex = 601
        Me.PictureBox3.TabStop = False
        '
        '楦頭規格表清單_lb
        '
        Me.楦頭規格表清單_lb.AutoSize = True
        Me.楦頭規格表清單_lb.Location = New System.Drawing.Point(10, 7)
        Me.楦頭規格表清單_lb.Name = "楦頭規格表清單_lb"
        Me.楦頭規格表清單_lb.Size = New System.Drawing.Size(92, 16)
        Me.楦頭規格表清單_lb.TabIndex = 599
        Me.楦頭規格表清單_lb.Text = "楦頭規格表清單"
        '
        '尺寸_dgv
        '
        Me.尺寸_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.尺寸_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.尺寸_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.尺寸_dgv.Location = New System.Drawing.Point(161, 424)
        Me.尺寸_dgv.Name = "尺寸_dgv"
        Me.尺寸_dgv.RowHeadersWidth = 5
        Me.尺寸_dgv.RowTemplate.Height = 24
        Me.尺寸_dgv.Size = New System.Drawing.Size(1001, 540)
        Me.尺寸_dgv.TabIndex = 598
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(1538, 83)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(367, 182)
        Me.PictureBox2.TabIndex = 597
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(1167, 83)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(367, 182)
        Me.PictureBox1.TabIndex = 596
        Me.PictureBox1.TabStop = False
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(274, 434)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(92, 23)
        Me.TextBox29.TabIndex = 594
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(176, 434)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(92, 23)
        Me.TextBox28.TabIndex = 593
        '
        '意見_tb
        '
        Me.意見_tb.ForeColor = System.Drawing.Color.Red
        Me.意見_tb.Location = New System.Drawing.Point(1167, 29)
        Me.意見_tb.Multiline = True
        Me.意見_tb.Name = "意見_tb"
        Me.意見_tb.Size = New System.Drawing.Size(738, 48)
        Me.意見_tb.TabIndex = 592
        '
        'Comments意見_lb
        '
        Me.Comments意見_lb.AutoSize = True
        Me.Comments意見_lb.Location = New System.Drawing.Point(1164, 7)
        Me.Comments意見_lb.Name = "Comments意見_lb"
        Me.Comments意見_lb.Size = New System.Drawing.Size(108, 16)
        Me.Comments意見_lb.TabIndex = 591
        Me.Comments意見_lb.Text = "Comments 意見："
        '
        '跟座寬度_tb
        '
        Me.跟座寬度_tb.ForeColor = System.Drawing.Color.Red
        Me.跟座寬度_tb.Location = New System.Drawing.Point(920, 395)
        Me.跟座寬度_tb.Name = "跟座寬度_tb"
        Me.跟座寬度_tb.Size = New System.Drawing.Size(92, 23)
        Me.跟座寬度_tb.TabIndex = 590
        Me.跟座寬度_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '跟座寬度_lb
        '
        Me.跟座寬度_lb.AutoSize = True
        Me.跟座寬度_lb.Location = New System.Drawing.Point(642, 398)
        Me.跟座寬度_lb.Name = "跟座寬度_lb"
        Me.跟座寬度_lb.Size = New System.Drawing.Size(224, 16)
        Me.跟座寬度_lb.TabIndex = 589
        Me.跟座寬度_lb.Text = "Heel seat width  跟座寬度 (at 36 mm)："
        '
        '著地點寬度_tb
        '
        Me.著地點寬度_tb.ForeColor = System.Drawing.Color.Red
        Me.著地點寬度_tb.Location = New System.Drawing.Point(920, 370)
        Me.著地點寬度_tb.Name = "著地點寬度_tb"
        Me.著地點寬度_tb.Size = New System.Drawing.Size(92, 23)
        Me.著地點寬度_tb.TabIndex = 588
        Me.著地點寬度_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '著地點寬度_lb
        '
        Me.著地點寬度_lb.AutoSize = True
        Me.著地點寬度_lb.ForeColor = System.Drawing.Color.Red
        Me.著地點寬度_lb.Location = New System.Drawing.Point(642, 373)
        Me.著地點寬度_lb.Name = "著地點寬度_lb"
        Me.著地點寬度_lb.Size = New System.Drawing.Size(244, 16)
        Me.著地點寬度_lb.TabIndex = 587
        Me.著地點寬度_lb.Text = "Ball tread width  著地點寬度 (at 165 mm)："
        '
        '前掌寬度1_tb
        '
        Me.前掌寬度1_tb.ForeColor = System.Drawing.Color.Red
        Me.前掌寬度1_tb.Location = New System.Drawing.Point(920, 345)
        Me.前掌寬度1_tb.Name = "前掌寬度1_tb"
        Me.前掌寬度1_tb.Size = New System.Drawing.Size(92, 23)
        Me.前掌寬度1_tb.TabIndex = 586
        Me.前掌寬度1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '前長寬度1_lb
        '
        Me.前長寬度1_lb.AutoSize = True
        Me.前長寬度1_lb.Location = New System.Drawing.Point(642, 348)
        Me.前長寬度1_lb.Name = "前長寬度1_lb"
        Me.前長寬度1_lb.Size = New System.Drawing.Size(224, 16)
        Me.前長寬度1_lb.TabIndex = 585
        Me.前長寬度1_lb.Text = "Forepart width 前掌寬度 (at 184 mm)："
        '
        '前掌寬度_tb
        '
        Me.前掌寬度_tb.ForeColor = System.Drawing.Color.Red
        Me.前掌寬度_tb.Location = New System.Drawing.Point(920, 320)
        Me.前掌寬度_tb.Name = "前掌寬度_tb"
        Me.前掌寬度_tb.Size = New System.Drawing.Size(92, 23)
        Me.前掌寬度_tb.TabIndex = 584
        Me.前掌寬度_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '前掌寬度_lb
        '
        Me.前掌寬度_lb.AutoSize = True
        Me.前掌寬度_lb.Location = New System.Drawing.Point(642, 323)
        Me.前掌寬度_lb.Name = "前掌寬度_lb"
        Me.前掌寬度_lb.Size = New System.Drawing.Size(224, 16)
        Me.前掌寬度_lb.TabIndex = 583
        Me.前掌寬度_lb.Text = "Forepart width 前掌寬度 (at 196 mm)："
        '
        '楦底長度_tb
        '
        Me.楦底長度_tb.ForeColor = System.Drawing.Color.Red
        Me.楦底長度_tb.Location = New System.Drawing.Point(920, 295)
        Me.楦底長度_tb.Name = "楦底長度_tb"
        Me.楦底長度_tb.Size = New System.Drawing.Size(92, 23)
        Me.楦底長度_tb.TabIndex = 582
        Me.楦底長度_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '楦底長度_lb
        '
        Me.楦底長度_lb.AutoSize = True
        Me.楦底長度_lb.ForeColor = System.Drawing.Color.Red
        Me.楦底長度_lb.Location = New System.Drawing.Point(642, 298)
        Me.楦底長度_lb.Name = "楦底長度_lb"
        Me.楦底長度_lb.Size = New System.Drawing.Size(180, 16)
        Me.楦底長度_lb.TabIndex = 581
        Me.楦底長度_lb.Text = "Last Bottom Length 楦底長度："
        '
        '長跟周長1_tb
        '
        Me.長跟周長1_tb.ForeColor = System.Drawing.Color.Red
        Me.長跟周長1_tb.Location = New System.Drawing.Point(920, 270)
        Me.長跟周長1_tb.Name = "長跟周長1_tb"
        Me.長跟周長1_tb.Size = New System.Drawing.Size(92, 23)
        Me.長跟周長1_tb.TabIndex = 580
        Me.長跟周長1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '長跟周長_lb
        '
        Me.長跟周長_lb.AutoSize = True
        Me.長跟周長_lb.Location = New System.Drawing.Point(642, 273)
        Me.長跟周長_lb.Name = "長跟周長_lb"
        Me.長跟周長_lb.Size = New System.Drawing.Size(159, 16)
        Me.長跟周長_lb.TabIndex = 579
        Me.長跟周長_lb.Text = "Long Heel Girth 長跟周長："
        '
        '腳背圖1_tb
        '
        Me.腳背圖1_tb.ForeColor = System.Drawing.Color.Red
        Me.腳背圖1_tb.Location = New System.Drawing.Point(920, 245)
        Me.腳背圖1_tb.Name = "腳背圖1_tb"
        Me.腳背圖1_tb.Size = New System.Drawing.Size(92, 23)
        Me.腳背圖1_tb.TabIndex = 578
        Me.腳背圖1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '腳背圍_lb
        '
        Me.腳背圍_lb.AutoSize = True
        Me.腳背圍_lb.ForeColor = System.Drawing.Color.Red
        Me.腳背圍_lb.Location = New System.Drawing.Point(642, 248)
        Me.腳背圍_lb.Name = "腳背圍_lb"
        Me.腳背圍_lb.Size = New System.Drawing.Size(123, 16)
        Me.腳背圍_lb.TabIndex = 577
        Me.腳背圍_lb.Text = "Instep Girth 腳背圍："
        '
        '腰圍1_tb
        '
        Me.腰圍1_tb.ForeColor = System.Drawing.Color.Red
        Me.腰圍1_tb.Location = New System.Drawing.Point(920, 220)
        Me.腰圍1_tb.Name = "腰圍1_tb"
        Me.腰圍1_tb.Size = New System.Drawing.Size(92, 23)
        Me.腰圍1_tb.TabIndex = 576
        Me.腰圍1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '腰圍_lb
        '
        Me.腰圍_lb.AutoSize = True
        Me.腰圍_lb.ForeColor = System.Drawing.Color.Red
        Me.腰圍_lb.Location = New System.Drawing.Point(642, 223)
        Me.腰圍_lb.Name = "腰圍_lb"
        Me.腰圍_lb.Size = New System.Drawing.Size(105, 16)
        Me.腰圍_lb.TabIndex = 575
        Me.腰圍_lb.Text = "Waist Girth腰圍："
        '
        '地點圍度_tb
        '
        Me.地點圍度_tb.ForeColor = System.Drawing.Color.Red
        Me.地點圍度_tb.Location = New System.Drawing.Point(920, 195)
        Me.地點圍度_tb.Name = "地點圍度_tb"
        Me.地點圍度_tb.Size = New System.Drawing.Size(92, 23)
        Me.地點圍度_tb.TabIndex = 574
        Me.地點圍度_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '著地奌圍度_lb
        '
        Me.著地奌圍度_lb.AutoSize = True
        Me.著地奌圍度_lb.ForeColor = System.Drawing.Color.Red
        Me.著地奌圍度_lb.Location = New System.Drawing.Point(642, 198)
        Me.著地奌圍度_lb.Name = "著地奌圍度_lb"
        Me.著地奌圍度_lb.Size = New System.Drawing.Size(237, 16)
        Me.著地奌圍度_lb.TabIndex = 573
        Me.著地奌圍度_lb.Text = "(at 165 mm) Ball Tread Girth著地奌圍度："
        '
        '第五指圖_tb
        '
        Me.第五指圖_tb.ForeColor = System.Drawing.Color.Red
        Me.第五指圖_tb.Location = New System.Drawing.Point(920, 170)
        Me.第五指圖_tb.Name = "第五指圖_tb"
        Me.第五指圖_tb.Size = New System.Drawing.Size(92, 23)
        Me.第五指圖_tb.TabIndex = 572
        Me.第五指圖_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '第五指圍_lb
        '
        Me.第五指圍_lb.AutoSize = True
        Me.第五指圍_lb.Location = New System.Drawing.Point(642, 173)
        Me.第五指圍_lb.Name = "第五指圍_lb"
        Me.第五指圍_lb.Size = New System.Drawing.Size(218, 16)
        Me.第五指圍_lb.TabIndex = 571
        Me.第五指圍_lb.Text = "(at 184 mm) Fifth Toe Girth第五指圍："
        '
        '第四趾圖_tb
        '
        Me.第四趾圖_tb.ForeColor = System.Drawing.Color.Red
        Me.第四趾圖_tb.Location = New System.Drawing.Point(920, 145)
        Me.第四趾圖_tb.Name = "第四趾圖_tb"
        Me.第四趾圖_tb.Size = New System.Drawing.Size(92, 23)
        Me.第四趾圖_tb.TabIndex = 570
        Me.第四趾圖_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '第四趾圍_lb
        '
        Me.第四趾圍_lb.AutoSize = True
        Me.第四趾圍_lb.Location = New System.Drawing.Point(642, 148)
        Me.第四趾圍_lb.Name = "第四趾圍_lb"
        Me.第四趾圍_lb.Size = New System.Drawing.Size(230, 16)
        Me.第四趾圍_lb.TabIndex = 569
        Me.第四趾圍_lb.Text = "(at 196 mm) Fourth Toe Girth第四趾圍："
        '
        '鞋頭厚度_tb
        '
        Me.鞋頭厚度_tb.ForeColor = System.Drawing.Color.Red
        Me.鞋頭厚度_tb.Location = New System.Drawing.Point(920, 120)
        Me.鞋頭厚度_tb.Name = "鞋頭厚度_tb"
        Me.鞋頭厚度_tb.Size = New System.Drawing.Size(92, 23)
        Me.鞋頭厚度_tb.TabIndex = 568
        Me.鞋頭厚度_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '鞋頭厚度_lb
        '
        Me.鞋頭厚度_lb.AutoSize = True
        Me.鞋頭厚度_lb.Location = New System.Drawing.Point(642, 123)
        Me.鞋頭厚度_lb.Name = "鞋頭厚度_lb"
        Me.鞋頭厚度_lb.Size = New System.Drawing.Size(217, 16)
        Me.鞋頭厚度_lb.TabIndex = 567
        Me.鞋頭厚度_lb.Text = "(at 235 mm) Toe Thickness鞋頭厚度："
        '
        '鞋頭翹度_tb
        '
        Me.鞋頭翹度_tb.ForeColor = System.Drawing.Color.Red
        Me.鞋頭翹度_tb.Location = New System.Drawing.Point(920, 95)
        Me.鞋頭翹度_tb.Name = "鞋頭翹度_tb"
        Me.鞋頭翹度_tb.Size = New System.Drawing.Size(92, 23)
        Me.鞋頭翹度_tb.TabIndex = 566
        Me.鞋頭翹度_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '鞋頭翹度_lb
        '
        Me.鞋頭翹度_lb.AutoSize = True
        Me.鞋頭翹度_lb.Location = New System.Drawing.Point(642, 98)
        Me.鞋頭翹度_lb.Name = "鞋頭翹度_lb"
        Me.鞋頭翹度_lb.Size = New System.Drawing.Size(130, 16)
        Me.鞋頭翹度_lb.TabIndex = 565
        Me.鞋頭翹度_lb.Text = "Toe Spring鞋頭翹度："
        '
        '楦後跟高度_tb
        '
        Me.楦後跟高度_tb.ForeColor = System.Drawing.Color.Red
        Me.楦後跟高度_tb.Location = New System.Drawing.Point(920, 70)
        Me.楦後跟高度_tb.Name = "楦後跟高度_tb"
        Me.楦後跟高度_tb.Size = New System.Drawing.Size(92, 23)
        Me.楦後跟高度_tb.TabIndex = 564
        Me.楦後跟高度_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '楦後跟高度_lb
        '
        Me.楦後跟高度_lb.AutoSize = True
        Me.楦後跟高度_lb.Location = New System.Drawing.Point(642, 73)
        Me.楦後跟高度_lb.Name = "楦後跟高度_lb"
        Me.楦後跟高度_lb.Size = New System.Drawing.Size(176, 16)
        Me.楦後跟高度_lb.TabIndex = 563
        Me.楦後跟高度_lb.Text = "Back Heel Height楦後跟高度："
        '
        '女鞋_rb
        '
        Me.女鞋_rb.AutoSize = True
        Me.女鞋_rb.Location = New System.Drawing.Point(725, 19)
        Me.女鞋_rb.Name = "女鞋_rb"
        Me.女鞋_rb.Size = New System.Drawing.Size(50, 20)
        Me.女鞋_rb.TabIndex = 562
        Me.女鞋_rb.TabStop = True
        Me.女鞋_rb.Text = "女鞋"
        Me.女鞋_rb.UseVisualStyleBackColor = True
        '
        '男鞋_rb
        '
        Me.男鞋_rb.AutoSize = True
        Me.男鞋_rb.Location = New System.Drawing.Point(669, 19)
        Me.男鞋_rb.Name = "男鞋_rb"
        Me.男鞋_rb.Size = New System.Drawing.Size(50, 20)
        Me.男鞋_rb.TabIndex = 561
        Me.男鞋_rb.TabStop = True
        Me.男鞋_rb.Text = "男鞋"
        Me.男鞋_rb.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.DateTimePicker1.CalendarTitleForeColor = System.Drawing.Color.Red
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(389, 95)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(251, 23)
        Me.DateTimePicker1.TabIndex = 560
        '
        '後楦體寬度_tb
        '
        Me.後楦體寬度_tb.ForeColor = System.Drawing.Color.Red
        Me.後楦體寬度_tb.Location = New System.Drawing.Point(920, 45)
        Me.後楦體寬度_tb.Name = "後楦體寬度_tb"
        Me.後楦體寬度_tb.Size = New System.Drawing.Size(92, 23)
        Me.後楦體寬度_tb.TabIndex = 559
        Me.後楦體寬度_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '後楦體寬度_lb
        '
        Me.後楦體寬度_lb.AutoSize = True
        Me.後楦體寬度_lb.Location = New System.Drawing.Point(642, 48)
        Me.後楦體寬度_lb.Name = "後楦體寬度_lb"
        Me.後楦體寬度_lb.Size = New System.Drawing.Size(279, 16)
        Me.後楦體寬度_lb.TabIndex = 558
        Me.後楦體寬度_lb.Text = "(at 36 mm on size 7B) Cuboid width後楦體寬度："
        '
        '備註_tb
        '
        Me.備註_tb.Location = New System.Drawing.Point(261, 370)
        Me.備註_tb.Multiline = True
        Me.備註_tb.Name = "備註_tb"
        Me.備註_tb.Size = New System.Drawing.Size(379, 48)
        Me.備註_tb.TabIndex = 557
        '
        '備註_lb
        '
        Me.備註_lb.AutoSize = True
        Me.備註_lb.Location = New System.Drawing.Point(160, 370)
        Me.備註_lb.Name = "備註_lb"
        Me.備註_lb.Size = New System.Drawing.Size(95, 16)
        Me.備註_lb.TabIndex = 556
        Me.備註_lb.Text = "Remarks 備註："
        '
        '中皮軟墊厚度_tb
        '
        Me.中皮軟墊厚度_tb.ForeColor = System.Drawing.Color.Red
        Me.中皮軟墊厚度_tb.Location = New System.Drawing.Point(389, 320)
        Me.中皮軟墊厚度_tb.Name = "中皮軟墊厚度_tb"
        Me.中皮軟墊厚度_tb.Size = New System.Drawing.Size(251, 23)
        Me.中皮軟墊厚度_tb.TabIndex = 555
        '
        '中皮軟墊厚度_lb
        '
        Me.中皮軟墊厚度_lb.AutoSize = True
        Me.中皮軟墊厚度_lb.Location = New System.Drawing.Point(160, 323)
        Me.中皮軟墊厚度_lb.Name = "中皮軟墊厚度_lb"
        Me.中皮軟墊厚度_lb.Size = New System.Drawing.Size(231, 16)
        Me.中皮軟墊厚度_lb.TabIndex = 554
        Me.中皮軟墊厚度_lb.Text = "SOCK FOAM THICKNESS中皮軟墊厚度："
        '
        '鞋底厚度_tb
        '
        Me.鞋底厚度_tb.ForeColor = System.Drawing.Color.Red
        Me.鞋底厚度_tb.Location = New System.Drawing.Point(389, 295)
        Me.鞋底厚度_tb.Name = "鞋底厚度_tb"
        Me.鞋底厚度_tb.Size = New System.Drawing.Size(251, 23)
        Me.鞋底厚度_tb.TabIndex = 553
        '
        '鞋墊厚度_lb
        '
        Me.鞋墊厚度_lb.AutoSize = True
        Me.鞋墊厚度_lb.Location = New System.Drawing.Point(160, 298)
        Me.鞋墊厚度_lb.Name = "鞋墊厚度_lb"
        Me.鞋墊厚度_lb.Size = New System.Drawing.Size(182, 16)
        Me.鞋墊厚度_lb.TabIndex = 552
        Me.鞋墊厚度_lb.Text = "INSOLE THICKNESS 鞋墊厚度："
        '
        '活動中底編號_cb
        '
        Me.活動中底編號_cb.ForeColor = System.Drawing.Color.Red
        Me.活動中底編號_cb.Location = New System.Drawing.Point(389, 270)
        Me.活動中底編號_cb.Name = "活動中底編號_cb"
        Me.活動中底編號_cb.Size = New System.Drawing.Size(251, 23)
        Me.活動中底編號_cb.TabIndex = 551
        '
        '活動中底編號_lb
        '
        Me.活動中底編號_lb.AutoSize = True
        Me.活動中底編號_lb.Location = New System.Drawing.Point(160, 273)
        Me.活動中底編號_lb.Name = "活動中底編號_lb"
        Me.活動中底編號_lb.Size = New System.Drawing.Size(210, 16)
        Me.活動中底編號_lb.TabIndex = 550
        Me.活動中底編號_lb.Text = "Orthotic/INSOLE No.活動中底編號："
        '
        '涼鞋腳床_tb
        '
        Me.涼鞋腳床_tb.ForeColor = System.Drawing.Color.Red
        Me.涼鞋腳床_tb.Location = New System.Drawing.Point(389, 245)
        Me.涼鞋腳床_tb.Name = "涼鞋腳床_tb"
        Me.涼鞋腳床_tb.Size = New System.Drawing.Size(251, 23)
        Me.涼鞋腳床_tb.TabIndex = 549
        '
        '涼鞋腳床_lb
        '
        Me.涼鞋腳床_lb.AutoSize = True
        Me.涼鞋腳床_lb.Location = New System.Drawing.Point(160, 248)
        Me.涼鞋腳床_lb.Name = "涼鞋腳床_lb"
        Me.涼鞋腳床_lb.Size = New System.Drawing.Size(190, 16)
        Me.涼鞋腳床_lb.TabIndex = 548
        Me.涼鞋腳床_lb.Text = "Sandal FOOTBED No.涼鞋腳床："
        '
        '前卡編號_tb
        '
        Me.前卡編號_tb.ForeColor = System.Drawing.Color.Red
        Me.前卡編號_tb.Location = New System.Drawing.Point(389, 195)
        Me.前卡編號_tb.Name = "前卡編號_tb"
        Me.前卡編號_tb.Size = New System.Drawing.Size(251, 23)
        Me.前卡編號_tb.TabIndex = 547
        '
        '後卡編號_tb
        '
        Me.後卡編號_tb.ForeColor = System.Drawing.Color.Red
        Me.後卡編號_tb.Location = New System.Drawing.Point(389, 170)
        Me.後卡編號_tb.Name = "後卡編號_tb"
        Me.後卡編號_tb.Size = New System.Drawing.Size(251, 23)
        Me.後卡編號_tb.TabIndex = 545
        '
        'TOETEMPLNo前卡編號_lb
        '
        Me.TOETEMPLNo前卡編號_lb.AutoSize = True
        Me.TOETEMPLNo前卡編號_lb.Location = New System.Drawing.Point(160, 198)
        Me.TOETEMPLNo前卡編號_lb.Name = "TOETEMPLNo前卡編號_lb"
        Me.TOETEMPLNo前卡編號_lb.Size = New System.Drawing.Size(158, 16)
        Me.TOETEMPLNo前卡編號_lb.TabIndex = 544
        Me.TOETEMPLNo前卡編號_lb.Text = "TOE TEMPL No.前卡編號："
        '
        '組別_tb
        '
        Me.組別_tb.ForeColor = System.Drawing.Color.Red
        Me.組別_tb.Location = New System.Drawing.Point(389, 120)
        Me.組別_tb.Name = "組別_tb"
        Me.組別_tb.Size = New System.Drawing.Size(251, 23)
        Me.組別_tb.TabIndex = 543
        '
        'HEELTEMPLNo後卡編號_lb
        '
        Me.HEELTEMPLNo後卡編號_lb.AutoSize = True
        Me.HEELTEMPLNo後卡編號_lb.Location = New System.Drawing.Point(160, 173)
        Me.HEELTEMPLNo後卡編號_lb.Name = "HEELTEMPLNo後卡編號_lb"
        Me.HEELTEMPLNo後卡編號_lb.Size = New System.Drawing.Size(163, 16)
        Me.HEELTEMPLNo後卡編號_lb.TabIndex = 542
        Me.HEELTEMPLNo後卡編號_lb.Text = "HEEL TEMPL No.後卡編號："
        '
        '楦頭_tb
        '
        Me.楦頭_tb.ForeColor = System.Drawing.Color.Red
        Me.楦頭_tb.Location = New System.Drawing.Point(389, 45)
        Me.楦頭_tb.Name = "楦頭_tb"
        Me.楦頭_tb.Size = New System.Drawing.Size(251, 23)
        Me.楦頭_tb.TabIndex = 541
        '
        'Gender組別_lb
        '
        Me.Gender組別_lb.AutoSize = True
        Me.Gender組別_lb.Location = New System.Drawing.Point(160, 123)
        Me.Gender組別_lb.Name = "Gender組別_lb"
        Me.Gender組別_lb.Size = New System.Drawing.Size(97, 16)
        Me.Gender組別_lb.TabIndex = 540
        Me.Gender組別_lb.Text = "Gender / 組別："
        '
        '楦頭編號_tb
        '
        Me.楦頭編號_tb.Location = New System.Drawing.Point(274, 45)
        Me.楦頭編號_tb.Name = "楦頭編號_tb"
        Me.楦頭編號_tb.Size = New System.Drawing.Size(109, 23)
        Me.楦頭編號_tb.TabIndex = 539
        '
        '楦底板編號_tb
        '
        Me.楦底板編號_tb.ForeColor = System.Drawing.Color.Red
        Me.楦底板編號_tb.Location = New System.Drawing.Point(389, 220)
        Me.楦底板編號_tb.Name = "楦底板編號_tb"
        Me.楦底板編號_tb.Size = New System.Drawing.Size(251, 23)
        Me.楦底板編號_tb.TabIndex = 538
        '
        'DATE日期_lb
        '
        Me.DATE日期_lb.AutoSize = True
        Me.DATE日期_lb.Location = New System.Drawing.Point(160, 98)
        Me.DATE日期_lb.Name = "DATE日期_lb"
        Me.DATE日期_lb.Size = New System.Drawing.Size(78, 16)
        Me.DATE日期_lb.TabIndex = 537
        Me.DATE日期_lb.Text = "DATE 日期："
        '
        'LastNo楦頭編號_lb
        '
        Me.LastNo楦頭編號_lb.AutoSize = True
        Me.LastNo楦頭編號_lb.Location = New System.Drawing.Point(160, 48)
        Me.LastNo楦頭編號_lb.Name = "LastNo楦頭編號_lb"
        Me.LastNo楦頭編號_lb.Size = New System.Drawing.Size(108, 16)
        Me.LastNo楦頭編號_lb.TabIndex = 536
        Me.LastNo楦頭編號_lb.Text = "Last No. 楦頭編號:"
        '
        '楦頭_dgv
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.楦頭_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.楦頭_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.楦頭_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.楦頭_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.楦頭_dgv.Location = New System.Drawing.Point(9, 54)
        Me.楦頭_dgv.Name = "楦頭_dgv"
        Me.楦頭_dgv.RowHeadersWidth = 5
        Me.楦頭_dgv.RowTemplate.Height = 24
        Me.楦頭_dgv.Size = New System.Drawing.Size(145, 910)
        Me.楦頭_dgv.TabIndex = 535
        '
        '楦底板編號_lb
        '
        Me.楦底板編號_lb.AutoSize = True
        Me.楦底板編號_lb.Location = New System.Drawing.Point(160, 223)
        Me.楦底板編號_lb.Name = "楦底板編號_lb"
        Me.楦底板編號_lb.Size = New System.Drawing.Size(230, 16)
        Me.楦底板編號_lb.TabIndex = 546
        Me.楦底板編號_lb.Text = "LAST BOTTOM TEMPL No.楦底板編號："
        '
        '巨益_lb
        '
        Me.巨益_lb.AutoSize = True
        Me.巨益_lb.Font = New System.Drawing.Font("微軟正黑體", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.巨益_lb.Location = New System.Drawing.Point(160, 9)
        Me.巨益_lb.Name = "巨益_lb"
        Me.巨益_lb.Size = New System.Drawing.Size(495, 30)
        Me.巨益_lb.TabIndex = 630
        Me.巨益_lb.Text = "範 例 - S A M P L E C O - 楦 頭 規 格 控 制 表" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        '結構名_tb
        '
        Me.結構名_tb.ForeColor = System.Drawing.Color.Red
        Me.結構名_tb.Location = New System.Drawing.Point(389, 70)
        Me.結構名_tb.Name = "結構名_tb"
        Me.結構名_tb.Size = New System.Drawing.Size(251, 23)
        Me.結構名_tb.TabIndex = 632
        '
        '結構名_lb
        '
        Me.結構名_lb.AutoSize = True
        Me.結構名_lb.Location = New System.Drawing.Point(160, 73)
        Me.結構名_lb.Name = "結構名_lb"
        Me.結構名_lb.Size = New System.Drawing.Size(168, 16)
        Me.結構名_lb.TabIndex = 631
        Me.結構名_lb.Text = "Construction Name 結構名："
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.編號新增_bt)
        Me.GroupBox2.Controls.Add(Me.編碼取消_bt)
        Me.GroupBox2.Controls.Add(Me.手動輸入_cb)
        Me.GroupBox2.Controls.Add(Me.編碼完成_bt)
        Me.GroupBox2.Controls.Add(Me.擴充欄位_tb)
        Me.GroupBox2.Controls.Add(Me.擴充欄位_lb)
        Me.GroupBox2.Controls.Add(Me.楦頭後碼_lb)
        Me.GroupBox2.Controls.Add(Me.楦頭後碼_cb)
        Me.GroupBox2.Controls.Add(Me.楦頭流水_tb)
        Me.GroupBox2.Controls.Add(Me.楦頭流水_lb)
        Me.GroupBox2.Controls.Add(Me.客戶編碼_lb)
        Me.GroupBox2.Controls.Add(Me.客戶編碼_cb)
        Me.GroupBox2.Location = New System.Drawing.Point(930, 481)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(216, 286)
        Me.GroupBox2.TabIndex = 633
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "楦頭編碼原則"
        '
        '編號新增_bt
        '
        Me.編號新增_bt.Location = New System.Drawing.Point(92, 52)
        Me.編號新增_bt.Name = "編號新增_bt"
        Me.編號新增_bt.Size = New System.Drawing.Size(109, 23)
        Me.編號新增_bt.TabIndex = 632
        Me.編號新增_bt.Text = "編號新增"
        Me.編號新增_bt.UseVisualStyleBackColor = True
        '
        '編碼取消_bt
        '
        Me.編碼取消_bt.Location = New System.Drawing.Point(6, 239)
        Me.編碼取消_bt.Name = "編碼取消_bt"
        Me.編碼取消_bt.Size = New System.Drawing.Size(195, 38)
        Me.編碼取消_bt.TabIndex = 631
        Me.編碼取消_bt.Text = "編碼取消"
        Me.編碼取消_bt.UseVisualStyleBackColor = True
        '
        '手動輸入_cb
        '
        Me.手動輸入_cb.AutoSize = True
        Me.手動輸入_cb.ForeColor = System.Drawing.Color.Red
        Me.手動輸入_cb.Location = New System.Drawing.Point(13, 102)
        Me.手動輸入_cb.Name = "手動輸入_cb"
        Me.手動輸入_cb.Size = New System.Drawing.Size(203, 20)
        Me.手動輸入_cb.TabIndex = 630
        Me.手動輸入_cb.Text = "流水號手動輸入(碼數一定要四碼)"
        Me.手動輸入_cb.UseVisualStyleBackColor = True
        '
        '編碼完成_bt
        '
        Me.編碼完成_bt.Location = New System.Drawing.Point(6, 200)
        Me.編碼完成_bt.Name = "編碼完成_bt"
        Me.編碼完成_bt.Size = New System.Drawing.Size(195, 38)
        Me.編碼完成_bt.TabIndex = 629
        Me.編碼完成_bt.Text = "編碼完成"
        Me.編碼完成_bt.UseVisualStyleBackColor = True
        '
        '擴充欄位_tb
        '
        Me.擴充欄位_tb.Location = New System.Drawing.Point(92, 151)
        Me.擴充欄位_tb.Multiline = True
        Me.擴充欄位_tb.Name = "擴充欄位_tb"
        Me.擴充欄位_tb.Size = New System.Drawing.Size(109, 48)
        Me.擴充欄位_tb.TabIndex = 618
        '
        '擴充欄位_lb
        '
        Me.擴充欄位_lb.AutoSize = True
        Me.擴充欄位_lb.Location = New System.Drawing.Point(10, 154)
        Me.擴充欄位_lb.Name = "擴充欄位_lb"
        Me.擴充欄位_lb.Size = New System.Drawing.Size(68, 16)
        Me.擴充欄位_lb.TabIndex = 617
        Me.擴充欄位_lb.Text = "擴充欄位："
        '
        '楦頭後碼_lb
        '
        Me.楦頭後碼_lb.AutoSize = True
        Me.楦頭後碼_lb.Location = New System.Drawing.Point(10, 129)
        Me.楦頭後碼_lb.Name = "楦頭後碼_lb"
        Me.楦頭後碼_lb.Size = New System.Drawing.Size(68, 16)
        Me.楦頭後碼_lb.TabIndex = 616
        Me.楦頭後碼_lb.Text = "楦頭後碼："
        '
        '楦頭後碼_cb
        '
        Me.楦頭後碼_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.楦頭後碼_cb.FormattingEnabled = True
        Me.楦頭後碼_cb.Items.AddRange(New Object() {"A", "B", "H", "HA", "HB", "M", "S", "L", "W", " "})
        Me.楦頭後碼_cb.Location = New System.Drawing.Point(92, 125)
        Me.楦頭後碼_cb.Name = "楦頭後碼_cb"
        Me.楦頭後碼_cb.Size = New System.Drawing.Size(109, 24)
        Me.楦頭後碼_cb.TabIndex = 615
        '
        '楦頭流水_tb
        '
        Me.楦頭流水_tb.Location = New System.Drawing.Point(92, 77)
        Me.楦頭流水_tb.Name = "楦頭流水_tb"
        Me.楦頭流水_tb.Size = New System.Drawing.Size(109, 23)
        Me.楦頭流水_tb.TabIndex = 614
        '
        '楦頭流水_lb
        '
        Me.楦頭流水_lb.AutoSize = True
        Me.楦頭流水_lb.Location = New System.Drawing.Point(8, 80)
        Me.楦頭流水_lb.Name = "楦頭流水_lb"
        Me.楦頭流水_lb.Size = New System.Drawing.Size(68, 16)
        Me.楦頭流水_lb.TabIndex = 613
        Me.楦頭流水_lb.Text = "楦頭流水："
        '
        '客戶編碼_lb
        '
        Me.客戶編碼_lb.AutoSize = True
        Me.客戶編碼_lb.Location = New System.Drawing.Point(10, 29)
        Me.客戶編碼_lb.Name = "客戶編碼_lb"
        Me.客戶編碼_lb.Size = New System.Drawing.Size(68, 16)
        Me.客戶編碼_lb.TabIndex = 612
        Me.客戶編碼_lb.Text = "客戶編碼："
        '
        '客戶編碼_cb
        '
        Me.客戶編碼_cb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.客戶編碼_cb.FormattingEnabled = True
        Me.客戶編碼_cb.Items.AddRange(New Object() {"AT", "ET", "MT", "SK", " "})
        Me.客戶編碼_cb.Location = New System.Drawing.Point(92, 25)
        Me.客戶編碼_cb.Name = "客戶編碼_cb"
        Me.客戶編碼_cb.Size = New System.Drawing.Size(109, 24)
        Me.客戶編碼_cb.TabIndex = 611
        '
        '楦頭規格表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1914, 971)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.結構名_tb)
        Me.Controls.Add(Me.結構名_lb)
        Me.Controls.Add(Me.BasicSize級放基準碼數_lb)
        Me.Controls.Add(Me.碼數_cb)
        Me.Controls.Add(Me.巨益_lb)
        Me.Controls.Add(Me.級放計算1_bt)
        Me.Controls.Add(Me.開啟鞋型圖片資料庫_bt)
        Me.Controls.Add(Me.開啟鞋型圖片導入分頁1_bt)
        Me.Controls.Add(Me.開啟楦頭圖片資料庫_bt)
        Me.Controls.Add(Me.開啟楦頭圖片導入分頁_bt)
        Me.Controls.Add(Me.刪除楦頭規格表_bt)
        Me.Controls.Add(Me.儲存修改_bt)
        Me.Controls.Add(Me.儲存新增_bt)
        Me.Controls.Add(Me.楦頭直量長度_tb)
        Me.Controls.Add(Me.修改楦頭規格表_bt)
        Me.Controls.Add(Me.新增楦頭規格表_bt)
        Me.Controls.Add(Me.楦頭直量長度_lb)
        Me.Controls.Add(Me.楦頭規格清單_bt)
        Me.Controls.Add(Me.長跟周長_tb)
        Me.Controls.Add(Me.腳背圖_tb)
        Me.Controls.Add(Me.腰圍_tb)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.查詢1_bt)
        Me.Controls.Add(Me.重新讀取1_bt)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.查詢_bt)
        Me.Controls.Add(Me.重新讀取_bt)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.楦頭規格表清單_lb)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.TextBox28)
        Me.Controls.Add(Me.意見_tb)
        Me.Controls.Add(Me.Comments意見_lb)
        Me.Controls.Add(Me.跟座寬度_tb)
        Me.Controls.Add(Me.跟座寬度_lb)
        Me.Controls.Add(Me.著地點寬度_tb)
        Me.Controls.Add(Me.著地點寬度_lb)
        Me.Controls.Add(Me.前掌寬度1_tb)
        Me.Controls.Add(Me.前長寬度1_lb)
        Me.Controls.Add(Me.前掌寬度_tb)
        Me.Controls.Add(Me.前掌寬度_lb)
        Me.Controls.Add(Me.楦底長度_tb)
        Me.Controls.Add(Me.楦底長度_lb)
        Me.Controls.Add(Me.長跟周長1_tb)
        Me.Controls.Add(Me.長跟周長_lb)
        Me.Controls.Add(Me.腳背圖1_tb)
        Me.Controls.Add(Me.腳背圍_lb)
        Me.Controls.Add(Me.腰圍1_tb)
        Me.Controls.Add(Me.腰圍_lb)
        Me.Controls.Add(Me.地點圍度_tb)
        Me.Controls.Add(Me.著地奌圍度_lb)
        Me.Controls.Add(Me.第五指圖_tb)
        Me.Controls.Add(Me.第五指圍_lb)
        Me.Controls.Add(Me.第四趾圖_tb)
        Me.Controls.Add(Me.第四趾圍_lb)
        Me.Controls.Add(Me.鞋頭厚度_tb)
        Me.Controls.Add(Me.鞋頭厚度_lb)
        Me.Controls.Add(Me.鞋頭翹度_tb)
        Me.Controls.Add(Me.鞋頭翹度_lb)
        Me.Controls.Add(Me.楦後跟高度_tb)
        Me.Controls.Add(Me.楦後跟高度_lb)
        Me.Controls.Add(Me.女鞋_rb)
        Me.Controls.Add(Me.男鞋_rb)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.後楦體寬度_tb)
        Me.Controls.Add(Me.後楦體寬度_lb)
        Me.Controls.Add(Me.備註_tb)
        Me.Controls.Add(Me.備註_lb)
        Me.Controls.Add(Me.中皮軟墊厚度_tb)
        Me.Controls.Add(Me.中皮軟墊厚度_lb)
        Me.Controls.Add(Me.鞋底厚度_tb)
        Me.Controls.Add(Me.鞋墊厚度_lb)
        Me.Controls.Add(Me.活動中底編號_cb)
        Me.Controls.Add(Me.活動中底編號_lb)
        Me.Controls.Add(Me.涼鞋腳床_tb)
        Me.Controls.Add(Me.涼鞋腳床_lb)
        Me.Controls.Add(Me.前卡編號_tb)
        Me.Controls.Add(Me.後卡編號_tb)
        Me.Controls.Add(Me.TOETEMPLNo前卡編號_lb)
        Me.Controls.Add(Me.組別_tb)
        Me.Controls.Add(Me.HEELTEMPLNo後卡編號_lb)
        Me.Controls.Add(Me.楦頭_tb)
        Me.Controls.Add(Me.Gender組別_lb)
        Me.Controls.Add(Me.楦頭編號_tb)
        Me.Controls.Add(Me.楦底板編號_tb)
        Me.Controls.Add(Me.DATE日期_lb)
        Me.Controls.Add(Me.LastNo楦頭編號_lb)
        Me.Controls.Add(Me.楦頭_dgv)
        Me.Controls.Add(Me.楦底板編號_lb)
        Me.Controls.Add(Me.尺寸_dgv)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "楦頭規格表"
        Me.Text = "楦頭規格表"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.尺寸_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.楦頭_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
