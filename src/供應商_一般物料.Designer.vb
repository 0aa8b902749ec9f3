<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 供應商_一般物料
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
        Me.供應商編號_lb = New System.Windows.Forms.Label()
        Me.供應商編號_tb = New System.Windows.Forms.TextBox()
        Me.供應商簡稱_lb = New System.Windows.Forms.Label()
        Me.供應商簡稱_tb = New System.Windows.Forms.TextBox()
        Me.公司名_lb = New System.Windows.Forms.Label()
        Me.公司名_tb = New System.Windows.Forms.TextBox()
        Me.公司地址_lb = New System.Windows.Forms.Label()
        Me.公司地址_tb = New System.Windows.Forms.TextBox()
        Me.公司傳真3_lb = New System.Windows.Forms.Label()
        Me.公司傳真3_tb = New System.Windows.Forms.TextBox()
        Me.公司電話1_lb = New System.Windows.Forms.Label()
        Me.公司電話1_tb = New System.Windows.Forms.TextBox()
        Me.公司電話2_lb = New System.Windows.Forms.Label()
        Me.公司電話2_tb = New System.Windows.Forms.TextBox()
        Me.公司電話3_lb = New System.Windows.Forms.Label()
        Me.公司電話3_tb = New System.Windows.Forms.TextBox()
        Me.公司傳真1_lb = New System.Windows.Forms.Label()
        Me.公司傳真1_tb = New System.Windows.Forms.TextBox()
        Me.公司傳真2_lb = New System.Windows.Forms.Label()
        Me.公司傳真2_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1_lb = New System.Windows.Forms.Label()
        Me.聯繫人1_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1職稱_lb = New System.Windows.Forms.Label()
        Me.聯繫人1職稱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1電話_lb = New System.Windows.Forms.Label()
        Me.聯繫人1電話_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人1信箱_lb = New System.Windows.Forms.Label()
        Me.聯繫人1信箱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2_lb = New System.Windows.Forms.Label()
        Me.聯繫人2_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2職稱_lb = New System.Windows.Forms.Label()
        Me.聯繫人2職稱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2電話_lb = New System.Windows.Forms.Label()
        Me.聯繫人2電話_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人2信箱_lb = New System.Windows.Forms.Label()
        Me.聯繫人2信箱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3_lb = New System.Windows.Forms.Label()
        Me.聯繫人3_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3職稱_lb = New System.Windows.Forms.Label()
        Me.聯繫人3職稱_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3電話_lb = New System.Windows.Forms.Label()
        Me.聯繫人3電話_tb = New System.Windows.Forms.TextBox()
        Me.聯繫人3信箱_lb = New System.Windows.Forms.Label()
        Me.聯繫人3信箱_tb = New System.Windows.Forms.TextBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.列印_bt = New System.Windows.Forms.Button()
        Me.主表單_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '供應商編號_lb
        '
        Me.供應商編號_lb.AutoSize = True
        Me.供應商編號_lb.Location = New System.Drawing.Point(10, 13)
        Me.供應商編號_lb.Name = "供應商編號_lb"
        Me.供應商編號_lb.TabIndex = 0
        Me.供應商編號_lb.Text = "供應商編號"
        '
        '供應商編號_tb
        '
        Me.供應商編號_tb.Location = New System.Drawing.Point(95, 10)
        Me.供應商編號_tb.Name = "供應商編號_tb"
        Me.供應商編號_tb.Size = New System.Drawing.Size(170, 24)
        Me.供應商編號_tb.TabIndex = 1
        '
        '供應商簡稱_lb
        '
        Me.供應商簡稱_lb.AutoSize = True
        Me.供應商簡稱_lb.Location = New System.Drawing.Point(10, 45)
        Me.供應商簡稱_lb.Name = "供應商簡稱_lb"
        Me.供應商簡稱_lb.TabIndex = 2
        Me.供應商簡稱_lb.Text = "供應商簡稱"
        '
        '供應商簡稱_tb
        '
        Me.供應商簡稱_tb.Location = New System.Drawing.Point(95, 42)
        Me.供應商簡稱_tb.Name = "供應商簡稱_tb"
        Me.供應商簡稱_tb.Size = New System.Drawing.Size(170, 24)
        Me.供應商簡稱_tb.TabIndex = 3
        '
        '公司名_lb
        '
        Me.公司名_lb.AutoSize = True
        Me.公司名_lb.Location = New System.Drawing.Point(10, 77)
        Me.公司名_lb.Name = "公司名_lb"
        Me.公司名_lb.TabIndex = 4
        Me.公司名_lb.Text = "公司名"
        '
        '公司名_tb
        '
        Me.公司名_tb.Location = New System.Drawing.Point(95, 74)
        Me.公司名_tb.Name = "公司名_tb"
        Me.公司名_tb.Size = New System.Drawing.Size(170, 24)
        Me.公司名_tb.TabIndex = 5
        '
        '公司地址_lb
        '
        Me.公司地址_lb.AutoSize = True
        Me.公司地址_lb.Location = New System.Drawing.Point(10, 109)
        Me.公司地址_lb.Name = "公司地址_lb"
        Me.公司地址_lb.TabIndex = 6
        Me.公司地址_lb.Text = "公司地址"
        '
        '公司地址_tb
        '
        Me.公司地址_tb.Location = New System.Drawing.Point(95, 106)
        Me.公司地址_tb.Name = "公司地址_tb"
        Me.公司地址_tb.Size = New System.Drawing.Size(170, 24)
        Me.公司地址_tb.TabIndex = 7
        '
        '公司傳真3_lb
        '
        Me.公司傳真3_lb.AutoSize = True
        Me.公司傳真3_lb.Location = New System.Drawing.Point(10, 141)
        Me.公司傳真3_lb.Name = "公司傳真3_lb"
        Me.公司傳真3_lb.TabIndex = 8
        Me.公司傳真3_lb.Text = "公司傳真3"
        '
        '公司傳真3_tb
        '
        Me.公司傳真3_tb.Location = New System.Drawing.Point(95, 138)
        Me.公司傳真3_tb.Name = "公司傳真3_tb"
        Me.公司傳真3_tb.Size = New System.Drawing.Size(170, 24)
        Me.公司傳真3_tb.TabIndex = 9
        '
        '公司電話1_lb
        '
        Me.公司電話1_lb.AutoSize = True
        Me.公司電話1_lb.Location = New System.Drawing.Point(280, 13)
        Me.公司電話1_lb.Name = "公司電話1_lb"
        Me.公司電話1_lb.TabIndex = 10
        Me.公司電話1_lb.Text = "公司電話1"
        '
        '公司電話1_tb
        '
        Me.公司電話1_tb.Location = New System.Drawing.Point(365, 10)
        Me.公司電話1_tb.Name = "公司電話1_tb"
        Me.公司電話1_tb.Size = New System.Drawing.Size(170, 24)
        Me.公司電話1_tb.TabIndex = 11
        '
        '公司電話2_lb
        '
        Me.公司電話2_lb.AutoSize = True
        Me.公司電話2_lb.Location = New System.Drawing.Point(280, 45)
        Me.公司電話2_lb.Name = "公司電話2_lb"
        Me.公司電話2_lb.TabIndex = 12
        Me.公司電話2_lb.Text = "公司電話2"
        '
        '公司電話2_tb
        '
        Me.公司電話2_tb.Location = New System.Drawing.Point(365, 42)
        Me.公司電話2_tb.Name = "公司電話2_tb"
        Me.公司電話2_tb.Size = New System.Drawing.Size(170, 24)
        Me.公司電話2_tb.TabIndex = 13
        '
        '公司電話3_lb
        '
        Me.公司電話3_lb.AutoSize = True
        Me.公司電話3_lb.Location = New System.Drawing.Point(280, 77)
        Me.公司電話3_lb.Name = "公司電話3_lb"
        Me.公司電話3_lb.TabIndex = 14
        Me.公司電話3_lb.Text = "公司電話3"
        '
        '公司電話3_tb
        '
        Me.公司電話3_tb.Location = New System.Drawing.Point(365, 74)
        Me.公司電話3_tb.Name = "公司電話3_tb"
        Me.公司電話3_tb.Size = New System.Drawing.Size(170, 24)
        Me.公司電話3_tb.TabIndex = 15
        '
        '公司傳真1_lb
        '
        Me.公司傳真1_lb.AutoSize = True
        Me.公司傳真1_lb.Location = New System.Drawing.Point(280, 109)
        Me.公司傳真1_lb.Name = "公司傳真1_lb"
        Me.公司傳真1_lb.TabIndex = 16
        Me.公司傳真1_lb.Text = "公司傳真1"
        '
        '公司傳真1_tb
        '
        Me.公司傳真1_tb.Location = New System.Drawing.Point(365, 106)
        Me.公司傳真1_tb.Name = "公司傳真1_tb"
        Me.公司傳真1_tb.Size = New System.Drawing.Size(170, 24)
        Me.公司傳真1_tb.TabIndex = 17
        '
        '公司傳真2_lb
        '
        Me.公司傳真2_lb.AutoSize = True
        Me.公司傳真2_lb.Location = New System.Drawing.Point(280, 141)
        Me.公司傳真2_lb.Name = "公司傳真2_lb"
        Me.公司傳真2_lb.TabIndex = 18
        Me.公司傳真2_lb.Text = "公司傳真2"
        '
        '公司傳真2_tb
        '
        Me.公司傳真2_tb.Location = New System.Drawing.Point(365, 138)
        Me.公司傳真2_tb.Name = "公司傳真2_tb"
        Me.公司傳真2_tb.Size = New System.Drawing.Size(170, 24)
        Me.公司傳真2_tb.TabIndex = 19
        '
        '聯繫人1_lb
        '
        Me.聯繫人1_lb.AutoSize = True
        Me.聯繫人1_lb.Location = New System.Drawing.Point(550, 13)
        Me.聯繫人1_lb.Name = "聯繫人1_lb"
        Me.聯繫人1_lb.TabIndex = 20
        Me.聯繫人1_lb.Text = "聯繫人1"
        '
        '聯繫人1_tb
        '
        Me.聯繫人1_tb.Location = New System.Drawing.Point(635, 10)
        Me.聯繫人1_tb.Name = "聯繫人1_tb"
        Me.聯繫人1_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人1_tb.TabIndex = 21
        '
        '聯繫人1職稱_lb
        '
        Me.聯繫人1職稱_lb.AutoSize = True
        Me.聯繫人1職稱_lb.Location = New System.Drawing.Point(550, 45)
        Me.聯繫人1職稱_lb.Name = "聯繫人1職稱_lb"
        Me.聯繫人1職稱_lb.TabIndex = 22
        Me.聯繫人1職稱_lb.Text = "職稱"
        '
        '聯繫人1職稱_tb
        '
        Me.聯繫人1職稱_tb.Location = New System.Drawing.Point(635, 42)
        Me.聯繫人1職稱_tb.Name = "聯繫人1職稱_tb"
        Me.聯繫人1職稱_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人1職稱_tb.TabIndex = 23
        '
        '聯繫人1電話_lb
        '
        Me.聯繫人1電話_lb.AutoSize = True
        Me.聯繫人1電話_lb.Location = New System.Drawing.Point(550, 77)
        Me.聯繫人1電話_lb.Name = "聯繫人1電話_lb"
        Me.聯繫人1電話_lb.TabIndex = 24
        Me.聯繫人1電話_lb.Text = "電話"
        '
        '聯繫人1電話_tb
        '
        Me.聯繫人1電話_tb.Location = New System.Drawing.Point(635, 74)
        Me.聯繫人1電話_tb.Name = "聯繫人1電話_tb"
        Me.聯繫人1電話_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人1電話_tb.TabIndex = 25
        '
        '聯繫人1信箱_lb
        '
        Me.聯繫人1信箱_lb.AutoSize = True
        Me.聯繫人1信箱_lb.Location = New System.Drawing.Point(550, 109)
        Me.聯繫人1信箱_lb.Name = "聯繫人1信箱_lb"
        Me.聯繫人1信箱_lb.TabIndex = 26
        Me.聯繫人1信箱_lb.Text = "信箱"
        '
        '聯繫人1信箱_tb
        '
        Me.聯繫人1信箱_tb.Location = New System.Drawing.Point(635, 106)
        Me.聯繫人1信箱_tb.Name = "聯繫人1信箱_tb"
        Me.聯繫人1信箱_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人1信箱_tb.TabIndex = 27
        '
        '聯繫人2_lb
        '
        Me.聯繫人2_lb.AutoSize = True
        Me.聯繫人2_lb.Location = New System.Drawing.Point(820, 13)
        Me.聯繫人2_lb.Name = "聯繫人2_lb"
        Me.聯繫人2_lb.TabIndex = 28
        Me.聯繫人2_lb.Text = "聯繫人2"
        '
        '聯繫人2_tb
        '
        Me.聯繫人2_tb.Location = New System.Drawing.Point(905, 10)
        Me.聯繫人2_tb.Name = "聯繫人2_tb"
        Me.聯繫人2_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人2_tb.TabIndex = 29
        '
        '聯繫人2職稱_lb
        '
        Me.聯繫人2職稱_lb.AutoSize = True
        Me.聯繫人2職稱_lb.Location = New System.Drawing.Point(820, 45)
        Me.聯繫人2職稱_lb.Name = "聯繫人2職稱_lb"
        Me.聯繫人2職稱_lb.TabIndex = 30
        Me.聯繫人2職稱_lb.Text = "職稱"
        '
        '聯繫人2職稱_tb
        '
        Me.聯繫人2職稱_tb.Location = New System.Drawing.Point(905, 42)
        Me.聯繫人2職稱_tb.Name = "聯繫人2職稱_tb"
        Me.聯繫人2職稱_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人2職稱_tb.TabIndex = 31
        '
        '聯繫人2電話_lb
        '
        Me.聯繫人2電話_lb.AutoSize = True
        Me.聯繫人2電話_lb.Location = New System.Drawing.Point(820, 77)
        Me.聯繫人2電話_lb.Name = "聯繫人2電話_lb"
        Me.聯繫人2電話_lb.TabIndex = 32
        Me.聯繫人2電話_lb.Text = "電話"
        '
        '聯繫人2電話_tb
        '
        Me.聯繫人2電話_tb.Location = New System.Drawing.Point(905, 74)
        Me.聯繫人2電話_tb.Name = "聯繫人2電話_tb"
        Me.聯繫人2電話_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人2電話_tb.TabIndex = 33
        '
        '聯繫人2信箱_lb
        '
        Me.聯繫人2信箱_lb.AutoSize = True
        Me.聯繫人2信箱_lb.Location = New System.Drawing.Point(820, 109)
        Me.聯繫人2信箱_lb.Name = "聯繫人2信箱_lb"
        Me.聯繫人2信箱_lb.TabIndex = 34
        Me.聯繫人2信箱_lb.Text = "信箱"
        '
        '聯繫人2信箱_tb
        '
        Me.聯繫人2信箱_tb.Location = New System.Drawing.Point(905, 106)
        Me.聯繫人2信箱_tb.Name = "聯繫人2信箱_tb"
        Me.聯繫人2信箱_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人2信箱_tb.TabIndex = 35
        '
        '聯繫人3_lb
        '
        Me.聯繫人3_lb.AutoSize = True
        Me.聯繫人3_lb.Location = New System.Drawing.Point(1090, 13)
        Me.聯繫人3_lb.Name = "聯繫人3_lb"
        Me.聯繫人3_lb.TabIndex = 36
        Me.聯繫人3_lb.Text = "聯繫人3"
        '
        '聯繫人3_tb
        '
        Me.聯繫人3_tb.Location = New System.Drawing.Point(1175, 10)
        Me.聯繫人3_tb.Name = "聯繫人3_tb"
        Me.聯繫人3_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人3_tb.TabIndex = 37
        '
        '聯繫人3職稱_lb
        '
        Me.聯繫人3職稱_lb.AutoSize = True
        Me.聯繫人3職稱_lb.Location = New System.Drawing.Point(1090, 45)
        Me.聯繫人3職稱_lb.Name = "聯繫人3職稱_lb"
        Me.聯繫人3職稱_lb.TabIndex = 38
        Me.聯繫人3職稱_lb.Text = "職稱"
        '
        '聯繫人3職稱_tb
        '
        Me.聯繫人3職稱_tb.Location = New System.Drawing.Point(1175, 42)
        Me.聯繫人3職稱_tb.Name = "聯繫人3職稱_tb"
        Me.聯繫人3職稱_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人3職稱_tb.TabIndex = 39
        '
        '聯繫人3電話_lb
        '
        Me.聯繫人3電話_lb.AutoSize = True
        Me.聯繫人3電話_lb.Location = New System.Drawing.Point(1090, 77)
        Me.聯繫人3電話_lb.Name = "聯繫人3電話_lb"
        Me.聯繫人3電話_lb.TabIndex = 40
        Me.聯繫人3電話_lb.Text = "電話"
        '
        '聯繫人3電話_tb
        '
        Me.聯繫人3電話_tb.Location = New System.Drawing.Point(1175, 74)
        Me.聯繫人3電話_tb.Name = "聯繫人3電話_tb"
        Me.聯繫人3電話_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人3電話_tb.TabIndex = 41
        '
        '聯繫人3信箱_lb
        '
        Me.聯繫人3信箱_lb.AutoSize = True
        Me.聯繫人3信箱_lb.Location = New System.Drawing.Point(1090, 109)
        Me.聯繫人3信箱_lb.Name = "聯繫人3信箱_lb"
        Me.聯繫人3信箱_lb.TabIndex = 42
        Me.聯繫人3信箱_lb.Text = "信箱"
        '
        '聯繫人3信箱_tb
        '
        Me.聯繫人3信箱_tb.Location = New System.Drawing.Point(1175, 106)
        Me.聯繫人3信箱_tb.Name = "聯繫人3信箱_tb"
        Me.聯繫人3信箱_tb.Size = New System.Drawing.Size(170, 24)
        Me.聯繫人3信箱_tb.TabIndex = 43
        '
        '搜尋_bt
        '
        Me.搜尋_bt.Location = New System.Drawing.Point(10, 180)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(110, 40)
        Me.搜尋_bt.TabIndex = 44
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '
        '新增_bt
        '
        Me.新增_bt.Location = New System.Drawing.Point(126, 180)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(110, 40)
        Me.新增_bt.TabIndex = 45
        Me.新增_bt.Text = "新增"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '修改_bt
        '
        Me.修改_bt.Location = New System.Drawing.Point(242, 180)
        Me.修改_bt.Name = "修改_bt"
        Me.修改_bt.Size = New System.Drawing.Size(110, 40)
        Me.修改_bt.TabIndex = 46
        Me.修改_bt.Text = "修改"
        Me.修改_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(358, 180)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(110, 40)
        Me.刪除_bt.TabIndex = 47
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '列印_bt
        '
        Me.列印_bt.Location = New System.Drawing.Point(474, 180)
        Me.列印_bt.Name = "列印_bt"
        Me.列印_bt.Size = New System.Drawing.Size(110, 40)
        Me.列印_bt.TabIndex = 48
        Me.列印_bt.Text = "列印"
        Me.列印_bt.UseVisualStyleBackColor = True
        '
        '主表單_dgv
        '
        Me.主表單_dgv.AllowUserToAddRows = False
        Me.主表單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.主表單_dgv.ReadOnly = True
        Me.主表單_dgv.Location = New System.Drawing.Point(10, 230)
        Me.主表單_dgv.Name = "主表單_dgv"
        Me.主表單_dgv.Size = New System.Drawing.Size(1340, 440)
        Me.主表單_dgv.TabIndex = 49
        '
        '供應商_一般物料
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.供應商編號_lb)
        Me.Controls.Add(Me.供應商編號_tb)
        Me.Controls.Add(Me.供應商簡稱_lb)
        Me.Controls.Add(Me.供應商簡稱_tb)
        Me.Controls.Add(Me.公司名_lb)
        Me.Controls.Add(Me.公司名_tb)
        Me.Controls.Add(Me.公司地址_lb)
        Me.Controls.Add(Me.公司地址_tb)
        Me.Controls.Add(Me.公司傳真3_lb)
        Me.Controls.Add(Me.公司傳真3_tb)
        Me.Controls.Add(Me.公司電話1_lb)
        Me.Controls.Add(Me.公司電話1_tb)
        Me.Controls.Add(Me.公司電話2_lb)
        Me.Controls.Add(Me.公司電話2_tb)
        Me.Controls.Add(Me.公司電話3_lb)
        Me.Controls.Add(Me.公司電話3_tb)
        Me.Controls.Add(Me.公司傳真1_lb)
        Me.Controls.Add(Me.公司傳真1_tb)
        Me.Controls.Add(Me.公司傳真2_lb)
        Me.Controls.Add(Me.公司傳真2_tb)
        Me.Controls.Add(Me.聯繫人1_lb)
        Me.Controls.Add(Me.聯繫人1_tb)
        Me.Controls.Add(Me.聯繫人1職稱_lb)
        Me.Controls.Add(Me.聯繫人1職稱_tb)
        Me.Controls.Add(Me.聯繫人1電話_lb)
        Me.Controls.Add(Me.聯繫人1電話_tb)
        Me.Controls.Add(Me.聯繫人1信箱_lb)
        Me.Controls.Add(Me.聯繫人1信箱_tb)
        Me.Controls.Add(Me.聯繫人2_lb)
        Me.Controls.Add(Me.聯繫人2_tb)
        Me.Controls.Add(Me.聯繫人2職稱_lb)
        Me.Controls.Add(Me.聯繫人2職稱_tb)
        Me.Controls.Add(Me.聯繫人2電話_lb)
        Me.Controls.Add(Me.聯繫人2電話_tb)
        Me.Controls.Add(Me.聯繫人2信箱_lb)
        Me.Controls.Add(Me.聯繫人2信箱_tb)
        Me.Controls.Add(Me.聯繫人3_lb)
        Me.Controls.Add(Me.聯繫人3_tb)
        Me.Controls.Add(Me.聯繫人3職稱_lb)
        Me.Controls.Add(Me.聯繫人3職稱_tb)
        Me.Controls.Add(Me.聯繫人3電話_lb)
        Me.Controls.Add(Me.聯繫人3電話_tb)
        Me.Controls.Add(Me.聯繫人3信箱_lb)
        Me.Controls.Add(Me.聯繫人3信箱_tb)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.修改_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.列印_bt)
        Me.Controls.Add(Me.主表單_dgv)
        Me.Name = "供應商_一般物料"
        Me.Text = "供應商資料管理（一般物料）"
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents 供應商編號_lb As System.Windows.Forms.Label
    Friend WithEvents 供應商編號_tb As System.Windows.Forms.TextBox
    Friend WithEvents 供應商簡稱_lb As System.Windows.Forms.Label
    Friend WithEvents 供應商簡稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司名_lb As System.Windows.Forms.Label
    Friend WithEvents 公司名_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司地址_lb As System.Windows.Forms.Label
    Friend WithEvents 公司地址_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司傳真3_lb As System.Windows.Forms.Label
    Friend WithEvents 公司傳真3_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司電話1_lb As System.Windows.Forms.Label
    Friend WithEvents 公司電話1_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司電話2_lb As System.Windows.Forms.Label
    Friend WithEvents 公司電話2_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司電話3_lb As System.Windows.Forms.Label
    Friend WithEvents 公司電話3_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司傳真1_lb As System.Windows.Forms.Label
    Friend WithEvents 公司傳真1_tb As System.Windows.Forms.TextBox
    Friend WithEvents 公司傳真2_lb As System.Windows.Forms.Label
    Friend WithEvents 公司傳真2_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人1_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人1_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人1職稱_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人1職稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人1電話_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人1電話_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人1信箱_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人1信箱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人2_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人2_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人2職稱_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人2職稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人2電話_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人2電話_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人2信箱_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人2信箱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人3_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人3_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人3職稱_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人3職稱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人3電話_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人3電話_tb As System.Windows.Forms.TextBox
    Friend WithEvents 聯繫人3信箱_lb As System.Windows.Forms.Label
    Friend WithEvents 聯繫人3信箱_tb As System.Windows.Forms.TextBox
    Friend WithEvents 搜尋_bt As System.Windows.Forms.Button
    Friend WithEvents 新增_bt As System.Windows.Forms.Button
    Friend WithEvents 修改_bt As System.Windows.Forms.Button
    Friend WithEvents 刪除_bt As System.Windows.Forms.Button
    Friend WithEvents 列印_bt As System.Windows.Forms.Button
    Friend WithEvents 主表單_dgv As System.Windows.Forms.DataGridView
End Class
