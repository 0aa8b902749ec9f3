<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 製鞋技術資料庫狀態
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
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.楦頭規格_dgv = New System.Windows.Forms.DataGridView()
        Me.模具開發_dgv = New System.Windows.Forms.DataGridView()
        Me.鞋樣素描_dgv = New System.Windows.Forms.DataGridView()
        Me.楦頭編號_tb = New System.Windows.Forms.TextBox()
        Me.楦頭規格_lb = New System.Windows.Forms.Label()
        Me.楦頭規格模具開發_lb = New System.Windows.Forms.Label()
        Me.楦頭規格鞋樣素描_lb = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.筆資料_lb = New System.Windows.Forms.Label()
        Me.共_lb = New System.Windows.Forms.Label()
        Me.筆數1_tb = New System.Windows.Forms.TextBox()
        Me.楦頭規格樣品訂單_lb = New System.Windows.Forms.Label()
        Me.樣品訂單_dgv = New System.Windows.Forms.DataGridView()
        Me.楦頭規格MINI_WAL_lb = New System.Windows.Forms.Label()
        Me.MINI_WAL_dgv = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.名稱_tb = New System.Windows.Forms.TextBox()
        Me.編號_tb = New System.Windows.Forms.TextBox()
        Me.客戶_tb = New System.Windows.Forms.TextBox()
        Me.型體資訊量產明細_lb = New System.Windows.Forms.Label()
        Me.量產明細_dgv = New System.Windows.Forms.DataGridView()
        Me.型體資訊出貨明細_lb = New System.Windows.Forms.Label()
        Me.出貨明細_dgv = New System.Windows.Forms.DataGridView()
        Me.型體資訊樣品訂單_lb = New System.Windows.Forms.Label()
        Me.鞋型圖片_dgv = New System.Windows.Forms.DataGridView()
        Me.型體資訊量產控制表_lb = New System.Windows.Forms.Label()
        Me.量產控制_dgv = New System.Windows.Forms.DataGridView()
        Me.型體資訊鞋樣素描_lb = New System.Windows.Forms.Label()
        Me.型體資訊鞋型圖片_lb = New System.Windows.Forms.Label()
        Me.鞋樣素描2_dgv = New System.Windows.Forms.DataGridView()
        Me.樣品訂單1_dgv = New System.Windows.Forms.DataGridView()
        Me.筆資料2_lb = New System.Windows.Forms.Label()
        Me.共2_lb = New System.Windows.Forms.Label()
        Me.筆數3_tb = New System.Windows.Forms.TextBox()
        Me.型體資訊_lb = New System.Windows.Forms.Label()
        Me.型體資訊_dgv = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.模具規格鞋樣素描_lb = New System.Windows.Forms.Label()
        Me.鞋樣素描1_dgv = New System.Windows.Forms.DataGridView()
        Me.筆資料3_lb = New System.Windows.Forms.Label()
        Me.共3_lb = New System.Windows.Forms.Label()
        Me.筆數2_tb = New System.Windows.Forms.TextBox()
        Me.模具規格_lb = New System.Windows.Forms.Label()
        Me.模具規格_dgv = New System.Windows.Forms.DataGridView()
        Me.模具規格_tb = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.存檔_bt = New System.Windows.Forms.Button()
        Me.自動比對_bt = New System.Windows.Forms.Button()
        Me.楦模轉換_dgv = New System.Windows.Forms.DataGridView()
        CType(Me.楦頭規格_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.模具開發_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.鞋樣素描_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.樣品訂單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MINI_WAL_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.量產明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.出貨明細_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.鞋型圖片_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.量產控制_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.鞋樣素描2_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.樣品訂單1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.型體資訊_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.鞋樣素描1_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.模具規格_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.楦模轉換_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '楦頭規格_dgv
        '
        Me.楦頭規格_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.楦頭規格_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.楦頭規格_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.楦頭規格_dgv.Location = New System.Drawing.Point(6, 30)
        Me.楦頭規格_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.楦頭規格_dgv.Name = "楦頭規格_dgv"
        Me.楦頭規格_dgv.RowHeadersWidth = 5
        Me.楦頭規格_dgv.RowTemplate.Height = 24
        Me.楦頭規格_dgv.Size = New System.Drawing.Size(718, 893)
        Me.楦頭規格_dgv.TabIndex = 648
        '
        '模具開發_dgv
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.模具開發_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle14
        Me.模具開發_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.模具開發_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.模具開發_dgv.Location = New System.Drawing.Point(723, 30)
        Me.模具開發_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.模具開發_dgv.Name = "模具開發_dgv"
        Me.模具開發_dgv.RowHeadersWidth = 5
        Me.模具開發_dgv.RowTemplate.Height = 24
        Me.模具開發_dgv.Size = New System.Drawing.Size(576, 435)
        Me.模具開發_dgv.TabIndex = 649
        '
        '鞋樣素描_dgv
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.鞋樣素描_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.鞋樣素描_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.鞋樣素描_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.鞋樣素描_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.鞋樣素描_dgv.Location = New System.Drawing.Point(723, 488)
        Me.鞋樣素描_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.鞋樣素描_dgv.Name = "鞋樣素描_dgv"
        Me.鞋樣素描_dgv.RowHeadersWidth = 5
        Me.鞋樣素描_dgv.RowTemplate.Height = 24
        Me.鞋樣素描_dgv.Size = New System.Drawing.Size(576, 435)
        Me.鞋樣素描_dgv.TabIndex = 650
        '
        '楦頭編號_tb
        '
        Me.楦頭編號_tb.Location = New System.Drawing.Point(68, 3)
        Me.楦頭編號_tb.Name = "楦頭編號_tb"
        Me.楦頭編號_tb.Size = New System.Drawing.Size(166, 23)
        Me.楦頭編號_tb.TabIndex = 651
        '
        '楦頭規格_lb
        '
        Me.楦頭規格_lb.AutoSize = True
        Me.楦頭規格_lb.Location = New System.Drawing.Point(6, 6)
        Me.楦頭規格_lb.Name = "楦頭規格_lb"
        Me.楦頭規格_lb.Size = New System.Drawing.Size(56, 16)
        Me.楦頭規格_lb.TabIndex = 652
        Me.楦頭規格_lb.Text = "楦頭規格"
        '
        '楦頭規格模具開發_lb
        '
        Me.楦頭規格模具開發_lb.AutoSize = True
        Me.楦頭規格模具開發_lb.Location = New System.Drawing.Point(728, 10)
        Me.楦頭規格模具開發_lb.Name = "楦頭規格模具開發_lb"
        Me.楦頭規格模具開發_lb.Size = New System.Drawing.Size(126, 16)
        Me.楦頭規格模具開發_lb.TabIndex = 653
        Me.楦頭規格模具開發_lb.Text = "楦頭規格  --  模具開發"
        '
        '楦頭規格鞋樣素描_lb
        '
        Me.楦頭規格鞋樣素描_lb.AutoSize = True
        Me.楦頭規格鞋樣素描_lb.Location = New System.Drawing.Point(728, 468)
        Me.楦頭規格鞋樣素描_lb.Name = "楦頭規格鞋樣素描_lb"
        Me.楦頭規格鞋樣素描_lb.Size = New System.Drawing.Size(126, 16)
        Me.楦頭規格鞋樣素描_lb.TabIndex = 654
        Me.楦頭規格鞋樣素描_lb.Text = "楦頭規格  --  鞋樣素描"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(5, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1904, 963)
        Me.TabControl1.TabIndex = 655
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.筆資料_lb)
        Me.TabPage1.Controls.Add(Me.共_lb)
        Me.TabPage1.Controls.Add(Me.筆數1_tb)
        Me.TabPage1.Controls.Add(Me.楦頭規格樣品訂單_lb)
        Me.TabPage1.Controls.Add(Me.樣品訂單_dgv)
        Me.TabPage1.Controls.Add(Me.楦頭規格MINI_WAL_lb)
        Me.TabPage1.Controls.Add(Me.MINI_WAL_dgv)
        Me.TabPage1.Controls.Add(Me.楦頭規格_lb)
        Me.TabPage1.Controls.Add(Me.楦頭規格鞋樣素描_lb)
        Me.TabPage1.Controls.Add(Me.楦頭規格_dgv)
        Me.TabPage1.Controls.Add(Me.楦頭規格模具開發_lb)
        Me.TabPage1.Controls.Add(Me.模具開發_dgv)
        Me.TabPage1.Controls.Add(Me.鞋樣素描_dgv)
        Me.TabPage1.Controls.Add(Me.楦頭編號_tb)
        Me.TabPage1.Location = New System.Drawing.Point(4, 28)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1896, 931)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "楦頭規格資訊串聯關係"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        '筆資料_lb
        '
        Me.筆資料_lb.AutoSize = True
        Me.筆資料_lb.Location = New System.Drawing.Point(657, 10)
        Me.筆資料_lb.Name = "筆資料_lb"
        Me.筆資料_lb.Size = New System.Drawing.Size(44, 16)
        Me.筆資料_lb.TabIndex = 661
        Me.筆資料_lb.Text = "筆資料"
        '
        '共_lb
        '
        Me.共_lb.AutoSize = True
        Me.共_lb.Location = New System.Drawing.Point(550, 10)
        Me.共_lb.Name = "共_lb"
        Me.共_lb.Size = New System.Drawing.Size(20, 16)
        Me.共_lb.TabIndex = 660
        Me.共_lb.Text = "共"
        '
        '筆數1_tb
        '
        Me.筆數1_tb.ForeColor = System.Drawing.Color.Red
        Me.筆數1_tb.Location = New System.Drawing.Point(573, 5)
        Me.筆數1_tb.Name = "筆數1_tb"
        Me.筆數1_tb.Size = New System.Drawing.Size(82, 23)
        Me.筆數1_tb.TabIndex = 659
        Me.筆數1_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '楦頭規格樣品訂單_lb
        '
        Me.楦頭規格樣品訂單_lb.AutoSize = True
        Me.楦頭規格樣品訂單_lb.Location = New System.Drawing.Point(1298, 10)
        Me.楦頭規格樣品訂單_lb.Name = "楦頭規格樣品訂單_lb"
        Me.楦頭規格樣品訂單_lb.Size = New System.Drawing.Size(126, 16)
        Me.楦頭規格樣品訂單_lb.TabIndex = 658
        Me.楦頭規格樣品訂單_lb.Text = "楦頭規格  --  樣品訂單"
        '
        '樣品訂單_dgv
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.樣品訂單_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.樣品訂單_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.樣品訂單_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.樣品訂單_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.樣品訂單_dgv.Location = New System.Drawing.Point(1298, 30)
        Me.樣品訂單_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.樣品訂單_dgv.Name = "樣品訂單_dgv"
        Me.樣品訂單_dgv.RowHeadersWidth = 5
        Me.樣品訂單_dgv.RowTemplate.Height = 24
        Me.樣品訂單_dgv.Size = New System.Drawing.Size(586, 435)
        Me.樣品訂單_dgv.TabIndex = 657
        '
        '楦頭規格MINI_WAL_lb
        '
        Me.楦頭規格MINI_WAL_lb.AutoSize = True
        Me.楦頭規格MINI_WAL_lb.Location = New System.Drawing.Point(1298, 468)
        Me.楦頭規格MINI_WAL_lb.Name = "楦頭規格MINI_WAL_lb"
        Me.楦頭規格MINI_WAL_lb.Size = New System.Drawing.Size(137, 16)
        Me.楦頭規格MINI_WAL_lb.TabIndex = 656
        Me.楦頭規格MINI_WAL_lb.Text = "楦頭規格  --  MINI_WAL"
        '
        'MINI_WAL_dgv
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.MINI_WAL_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.MINI_WAL_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MINI_WAL_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.MINI_WAL_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MINI_WAL_dgv.Location = New System.Drawing.Point(1298, 488)
        Me.MINI_WAL_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MINI_WAL_dgv.Name = "MINI_WAL_dgv"
        Me.MINI_WAL_dgv.RowHeadersWidth = 5
        Me.MINI_WAL_dgv.RowTemplate.Height = 24
        Me.MINI_WAL_dgv.Size = New System.Drawing.Size(586, 435)
        Me.MINI_WAL_dgv.TabIndex = 655
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.名稱_tb)
        Me.TabPage2.Controls.Add(Me.編號_tb)
        Me.TabPage2.Controls.Add(Me.客戶_tb)
        Me.TabPage2.Controls.Add(Me.型體資訊量產明細_lb)
        Me.TabPage2.Controls.Add(Me.量產明細_dgv)
        Me.TabPage2.Controls.Add(Me.型體資訊出貨明細_lb)
        Me.TabPage2.Controls.Add(Me.出貨明細_dgv)
        Me.TabPage2.Controls.Add(Me.型體資訊樣品訂單_lb)
        Me.TabPage2.Controls.Add(Me.鞋型圖片_dgv)
        Me.TabPage2.Controls.Add(Me.型體資訊量產控制表_lb)
        Me.TabPage2.Controls.Add(Me.量產控制_dgv)
        Me.TabPage2.Controls.Add(Me.型體資訊鞋樣素描_lb)
        Me.TabPage2.Controls.Add(Me.型體資訊鞋型圖片_lb)
        Me.TabPage2.Controls.Add(Me.鞋樣素描2_dgv)
        Me.TabPage2.Controls.Add(Me.樣品訂單1_dgv)
        Me.TabPage2.Controls.Add(Me.筆資料2_lb)
        Me.TabPage2.Controls.Add(Me.共2_lb)
        Me.TabPage2.Controls.Add(Me.筆數3_tb)
        Me.TabPage2.Controls.Add(Me.型體資訊_lb)
        Me.TabPage2.Controls.Add(Me.型體資訊_dgv)
        Me.TabPage2.Location = New System.Drawing.Point(4, 28)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1896, 931)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "型體資訊串聯關係"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        '名稱_tb
        '
        Me.名稱_tb.Location = New System.Drawing.Point(404, 4)
        Me.名稱_tb.Name = "名稱_tb"
        Me.名稱_tb.Size = New System.Drawing.Size(166, 23)
        Me.名稱_tb.TabIndex = 679
        '
        '編號_tb
        '
        Me.編號_tb.Location = New System.Drawing.Point(236, 4)
        Me.編號_tb.Name = "編號_tb"
        Me.編號_tb.Size = New System.Drawing.Size(166, 23)
        Me.編號_tb.TabIndex = 678
        '
        '客戶_tb
        '
        Me.客戶_tb.Location = New System.Drawing.Point(68, 4)
        Me.客戶_tb.Name = "客戶_tb"
        Me.客戶_tb.Size = New System.Drawing.Size(166, 23)
        Me.客戶_tb.TabIndex = 677
        '
        '型體資訊量產明細_lb
        '
        Me.型體資訊量產明細_lb.AutoSize = True
        Me.型體資訊量產明細_lb.Location = New System.Drawing.Point(1303, 617)
        Me.型體資訊量產明細_lb.Name = "型體資訊量產明細_lb"
        Me.型體資訊量產明細_lb.Size = New System.Drawing.Size(126, 16)
        Me.型體資訊量產明細_lb.TabIndex = 676
        Me.型體資訊量產明細_lb.Text = "型體資訊  --  量產明細"
        '
        '量產明細_dgv
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.量產明細_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.量產明細_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.量產明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.量產明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.量產明細_dgv.Location = New System.Drawing.Point(1303, 637)
        Me.量產明細_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.量產明細_dgv.Name = "量產明細_dgv"
        Me.量產明細_dgv.RowHeadersWidth = 5
        Me.量產明細_dgv.RowTemplate.Height = 24
        Me.量產明細_dgv.Size = New System.Drawing.Size(585, 287)
        Me.量產明細_dgv.TabIndex = 675
        '
        '型體資訊出貨明細_lb
        '
        Me.型體資訊出貨明細_lb.AutoSize = True
        Me.型體資訊出貨明細_lb.Location = New System.Drawing.Point(730, 617)
        Me.型體資訊出貨明細_lb.Name = "型體資訊出貨明細_lb"
        Me.型體資訊出貨明細_lb.Size = New System.Drawing.Size(126, 16)
        Me.型體資訊出貨明細_lb.TabIndex = 674
        Me.型體資訊出貨明細_lb.Text = "型體資訊  --  出貨明細"
        '
        '出貨明細_dgv
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.出貨明細_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.出貨明細_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.出貨明細_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.出貨明細_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.出貨明細_dgv.Location = New System.Drawing.Point(728, 637)
        Me.出貨明細_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.出貨明細_dgv.Name = "出貨明細_dgv"
        Me.出貨明細_dgv.RowHeadersWidth = 5
        Me.出貨明細_dgv.RowTemplate.Height = 24
        Me.出貨明細_dgv.Size = New System.Drawing.Size(576, 287)
        Me.出貨明細_dgv.TabIndex = 673
        '
        '型體資訊樣品訂單_lb
        '
        Me.型體資訊樣品訂單_lb.AutoSize = True
        Me.型體資訊樣品訂單_lb.Location = New System.Drawing.Point(730, 313)
        Me.型體資訊樣品訂單_lb.Name = "型體資訊樣品訂單_lb"
        Me.型體資訊樣品訂單_lb.Size = New System.Drawing.Size(126, 16)
        Me.型體資訊樣品訂單_lb.TabIndex = 672
        Me.型體資訊樣品訂單_lb.Text = "型體資訊  --  樣品訂單"
        '
        '鞋型圖片_dgv
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.鞋型圖片_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.鞋型圖片_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.鞋型圖片_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.鞋型圖片_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.鞋型圖片_dgv.Location = New System.Drawing.Point(1303, 29)
        Me.鞋型圖片_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.鞋型圖片_dgv.Name = "鞋型圖片_dgv"
        Me.鞋型圖片_dgv.RowHeadersWidth = 5
        Me.鞋型圖片_dgv.RowTemplate.Height = 24
        Me.鞋型圖片_dgv.Size = New System.Drawing.Size(585, 280)
        Me.鞋型圖片_dgv.TabIndex = 671
        '
        '型體資訊量產控制表_lb
        '
        Me.型體資訊量產控制表_lb.AutoSize = True
        Me.型體資訊量產控制表_lb.Location = New System.Drawing.Point(1303, 313)
        Me.型體資訊量產控制表_lb.Name = "型體資訊量產控制表_lb"
        Me.型體資訊量產控制表_lb.Size = New System.Drawing.Size(138, 16)
        Me.型體資訊量產控制表_lb.TabIndex = 670
        Me.型體資訊量產控制表_lb.Text = "型體資訊  --  量產控制表"
        '
        '量產控制_dgv
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.量產控制_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.量產控制_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.量產控制_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.量產控制_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.量產控制_dgv.Location = New System.Drawing.Point(1303, 333)
        Me.量產控制_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.量產控制_dgv.Name = "量產控制_dgv"
        Me.量產控制_dgv.RowHeadersWidth = 5
        Me.量產控制_dgv.RowTemplate.Height = 24
        Me.量產控制_dgv.Size = New System.Drawing.Size(585, 280)
        Me.量產控制_dgv.TabIndex = 669
        '
        '型體資訊鞋樣素描_lb
        '
        Me.型體資訊鞋樣素描_lb.AutoSize = True
        Me.型體資訊鞋樣素描_lb.Location = New System.Drawing.Point(731, 9)
        Me.型體資訊鞋樣素描_lb.Name = "型體資訊鞋樣素描_lb"
        Me.型體資訊鞋樣素描_lb.Size = New System.Drawing.Size(126, 16)
        Me.型體資訊鞋樣素描_lb.TabIndex = 668
        Me.型體資訊鞋樣素描_lb.Text = "型體資訊  --  鞋樣素描"
        '
        '型體資訊鞋型圖片_lb
        '
        Me.型體資訊鞋型圖片_lb.AutoSize = True
        Me.型體資訊鞋型圖片_lb.Location = New System.Drawing.Point(1306, 9)
        Me.型體資訊鞋型圖片_lb.Name = "型體資訊鞋型圖片_lb"
        Me.型體資訊鞋型圖片_lb.Size = New System.Drawing.Size(126, 16)
        Me.型體資訊鞋型圖片_lb.TabIndex = 667
        Me.型體資訊鞋型圖片_lb.Text = "型體資訊  --  鞋型圖片"
        '
        '鞋樣素描2_dgv
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.鞋樣素描2_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.鞋樣素描2_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.鞋樣素描2_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.鞋樣素描2_dgv.Location = New System.Drawing.Point(728, 29)
        Me.鞋樣素描2_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.鞋樣素描2_dgv.Name = "鞋樣素描2_dgv"
        Me.鞋樣素描2_dgv.RowHeadersWidth = 5
        Me.鞋樣素描2_dgv.RowTemplate.Height = 24
        Me.鞋樣素描2_dgv.Size = New System.Drawing.Size(576, 280)
        Me.鞋樣素描2_dgv.TabIndex = 665
        '
        '樣品訂單1_dgv
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.樣品訂單1_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.樣品訂單1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.樣品訂單1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.樣品訂單1_dgv.Location = New System.Drawing.Point(728, 333)
        Me.樣品訂單1_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.樣品訂單1_dgv.Name = "樣品訂單1_dgv"
        Me.樣品訂單1_dgv.RowHeadersWidth = 5
        Me.樣品訂單1_dgv.RowTemplate.Height = 24
        Me.樣品訂單1_dgv.Size = New System.Drawing.Size(576, 280)
        Me.樣品訂單1_dgv.TabIndex = 666
        '
        '筆資料2_lb
        '
        Me.筆資料2_lb.AutoSize = True
        Me.筆資料2_lb.Location = New System.Drawing.Point(682, 9)
        Me.筆資料2_lb.Name = "筆資料2_lb"
        Me.筆資料2_lb.Size = New System.Drawing.Size(44, 16)
        Me.筆資料2_lb.TabIndex = 664
        Me.筆資料2_lb.Text = "筆資料"
        '
        '共2_lb
        '
        Me.共2_lb.AutoSize = True
        Me.共2_lb.Location = New System.Drawing.Point(575, 9)
        Me.共2_lb.Name = "共2_lb"
        Me.共2_lb.Size = New System.Drawing.Size(20, 16)
        Me.共2_lb.TabIndex = 663
        Me.共2_lb.Text = "共"
        '
        '筆數3_tb
        '
        Me.筆數3_tb.ForeColor = System.Drawing.Color.Red
        Me.筆數3_tb.Location = New System.Drawing.Point(598, 4)
        Me.筆數3_tb.Name = "筆數3_tb"
        Me.筆數3_tb.Size = New System.Drawing.Size(82, 23)
        Me.筆數3_tb.TabIndex = 662
        Me.筆數3_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '型體資訊_lb
        '
        Me.型體資訊_lb.AutoSize = True
        Me.型體資訊_lb.Location = New System.Drawing.Point(6, 5)
        Me.型體資訊_lb.Name = "型體資訊_lb"
        Me.型體資訊_lb.Size = New System.Drawing.Size(56, 16)
        Me.型體資訊_lb.TabIndex = 654
        Me.型體資訊_lb.Text = "型體資訊"
        '
        '型體資訊_dgv
        '
        Me.型體資訊_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.型體資訊_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.型體資訊_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.型體資訊_dgv.Location = New System.Drawing.Point(6, 29)
        Me.型體資訊_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.型體資訊_dgv.Name = "型體資訊_dgv"
        Me.型體資訊_dgv.RowHeadersWidth = 5
        Me.型體資訊_dgv.RowTemplate.Height = 24
        Me.型體資訊_dgv.Size = New System.Drawing.Size(720, 895)
        Me.型體資訊_dgv.TabIndex = 653
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.模具規格鞋樣素描_lb)
        Me.TabPage3.Controls.Add(Me.鞋樣素描1_dgv)
        Me.TabPage3.Controls.Add(Me.筆資料3_lb)
        Me.TabPage3.Controls.Add(Me.共3_lb)
        Me.TabPage3.Controls.Add(Me.筆數2_tb)
        Me.TabPage3.Controls.Add(Me.模具規格_lb)
        Me.TabPage3.Controls.Add(Me.模具規格_dgv)
        Me.TabPage3.Controls.Add(Me.模具規格_tb)
        Me.TabPage3.Location = New System.Drawing.Point(4, 28)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(1896, 931)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "模具資訊串聯關係"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        '模具規格鞋樣素描_lb
        '
        Me.模具規格鞋樣素描_lb.AutoSize = True
        Me.模具規格鞋樣素描_lb.Location = New System.Drawing.Point(1307, 9)
        Me.模具規格鞋樣素描_lb.Name = "模具規格鞋樣素描_lb"
        Me.模具規格鞋樣素描_lb.Size = New System.Drawing.Size(126, 16)
        Me.模具規格鞋樣素描_lb.TabIndex = 666
        Me.模具規格鞋樣素描_lb.Text = "模具規格  --  鞋樣素描"
        '
        '鞋樣素描1_dgv
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.鞋樣素描1_dgv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.鞋樣素描1_dgv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.鞋樣素描1_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.鞋樣素描1_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.鞋樣素描1_dgv.Location = New System.Drawing.Point(1307, 29)
        Me.鞋樣素描1_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.鞋樣素描1_dgv.Name = "鞋樣素描1_dgv"
        Me.鞋樣素描1_dgv.RowHeadersWidth = 5
        Me.鞋樣素描1_dgv.RowTemplate.Height = 24
        Me.鞋樣素描1_dgv.Size = New System.Drawing.Size(579, 894)
        Me.鞋樣素描1_dgv.TabIndex = 665
        '
        '筆資料3_lb
        '
        Me.筆資料3_lb.AutoSize = True
        Me.筆資料3_lb.Location = New System.Drawing.Point(1206, 9)
        Me.筆資料3_lb.Name = "筆資料3_lb"
        Me.筆資料3_lb.Size = New System.Drawing.Size(44, 16)
        Me.筆資料3_lb.TabIndex = 664
        Me.筆資料3_lb.Text = "筆資料"
        '
        '共3_lb
        '
        Me.共3_lb.AutoSize = True
        Me.共3_lb.Location = New System.Drawing.Point(1099, 9)
        Me.共3_lb.Name = "共3_lb"
        Me.共3_lb.Size = New System.Drawing.Size(20, 16)
        Me.共3_lb.TabIndex = 663
        Me.共3_lb.Text = "共"
        '
        '筆數2_tb
        '
        Me.筆數2_tb.ForeColor = System.Drawing.Color.Red
        Me.筆數2_tb.Location = New System.Drawing.Point(1122, 4)
        Me.筆數2_tb.Name = "筆數2_tb"
        Me.筆數2_tb.Size = New System.Drawing.Size(82, 23)
        Me.筆數2_tb.TabIndex = 662
        Me.筆數2_tb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '模具規格_lb
        '
        Me.模具規格_lb.AutoSize = True
        Me.模具規格_lb.Location = New System.Drawing.Point(6, 5)
        Me.模具規格_lb.Name = "模具規格_lb"
        Me.模具規格_lb.Size = New System.Drawing.Size(56, 16)
        Me.模具規格_lb.TabIndex = 655
        Me.模具規格_lb.Text = "模具規格"
        '
        '模具規格_dgv
        '
        Me.模具規格_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.模具規格_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.模具規格_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.模具規格_dgv.Location = New System.Drawing.Point(6, 29)
        Me.模具規格_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.模具規格_dgv.Name = "模具規格_dgv"
        Me.模具規格_dgv.RowHeadersWidth = 5
        Me.模具規格_dgv.RowTemplate.Height = 24
        Me.模具規格_dgv.Size = New System.Drawing.Size(1298, 894)
        Me.模具規格_dgv.TabIndex = 653
        '
        '模具規格_tb
        '
        Me.模具規格_tb.Location = New System.Drawing.Point(68, 2)
        Me.模具規格_tb.Name = "模具規格_tb"
        Me.模具規格_tb.Size = New System.Drawing.Size(166, 23)
        Me.模具規格_tb.TabIndex = 654
        '
        'TabPage4
        '
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.存檔_bt)
        Me.TabPage4.Controls.Add(Me.自動比對_bt)
        Me.TabPage4.Controls.Add(Me.楦模轉換_dgv)
        Me.TabPage4.Location = New System.Drawing.Point(4, 28)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1896, 931)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "楦頭CN轉到模具CN"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        '存檔_bt
        '
        Me.存檔_bt.Location = New System.Drawing.Point(1310, 82)
        Me.存檔_bt.Name = "存檔_bt"
        Me.存檔_bt.Size = New System.Drawing.Size(136, 69)
        Me.存檔_bt.TabIndex = 656
        Me.存檔_bt.Text = "存檔"
        Me.存檔_bt.UseVisualStyleBackColor = True
        '
        '自動比對_bt
        '
        Me.自動比對_bt.Location = New System.Drawing.Point(1310, 7)
        Me.自動比對_bt.Name = "自動比對_bt"
        Me.自動比對_bt.Size = New System.Drawing.Size(136, 69)
        Me.自動比對_bt.TabIndex = 655
        Me.自動比對_bt.Text = "自動比對"
        Me.自動比對_bt.UseVisualStyleBackColor = True
        '
        '楦模轉換_dgv
        '
        Me.楦模轉換_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.楦模轉換_dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.楦模轉換_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.楦模轉換_dgv.Location = New System.Drawing.Point(6, 7)
        Me.楦模轉換_dgv.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.楦模轉換_dgv.Name = "楦模轉換_dgv"
        Me.楦模轉換_dgv.RowHeadersWidth = 5
        Me.楦模轉換_dgv.RowTemplate.Height = 24
        Me.楦模轉換_dgv.Size = New System.Drawing.Size(1298, 916)
        Me.楦模轉換_dgv.TabIndex = 654
        '
        '製鞋技術資料庫狀態
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1914, 971)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "製鞋技術資料庫狀態"
        Me.Text = "製鞋技術資料庫狀態"
        CType(Me.楦頭規格_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.模具開發_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.鞋樣素描_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.樣品訂單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MINI_WAL_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.量產明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.出貨明細_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.鞋型圖片_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.量產控制_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.鞋樣素描2_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.樣品訂單1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.型體資訊_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.鞋樣素描1_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.模具規格_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.楦模轉換_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents 楦頭規格_dgv As DataGridView
    Friend WithEvents 模具開發_dgv As DataGridView
    Friend WithEvents 鞋樣素描_dgv As DataGridView
    Friend WithEvents 楦頭編號_tb As TextBox
    Friend WithEvents 楦頭規格_lb As Label
    Friend WithEvents 楦頭規格模具開發_lb As Label
    Friend WithEvents 楦頭規格鞋樣素描_lb As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents 楦頭規格MINI_WAL_lb As Label
    Friend WithEvents MINI_WAL_dgv As DataGridView
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents 楦頭規格樣品訂單_lb As Label
    Friend WithEvents 樣品訂單_dgv As DataGridView
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents 模具規格_lb As Label
    Friend WithEvents 模具規格_dgv As DataGridView
    Friend WithEvents 模具規格_tb As TextBox
    Friend WithEvents 筆資料_lb As Label
    Friend WithEvents 共_lb As Label
    Friend WithEvents 筆數1_tb As TextBox
    Friend WithEvents 筆資料3_lb As Label
    Friend WithEvents 共3_lb As Label
    Friend WithEvents 筆數2_tb As TextBox
    Friend WithEvents 模具規格鞋樣素描_lb As Label
    Friend WithEvents 鞋樣素描1_dgv As DataGridView
    Friend WithEvents 型體資訊_lb As Label
    Friend WithEvents 型體資訊_dgv As DataGridView
    Friend WithEvents 筆資料2_lb As Label
    Friend WithEvents 共2_lb As Label
    Friend WithEvents 筆數3_tb As TextBox
    Friend WithEvents 型體資訊量產明細_lb As Label
    Friend WithEvents 量產明細_dgv As DataGridView
    Friend WithEvents 型體資訊出貨明細_lb As Label
    Friend WithEvents 出貨明細_dgv As DataGridView
    Friend WithEvents 型體資訊樣品訂單_lb As Label
    Friend WithEvents 鞋型圖片_dgv As DataGridView
    Friend WithEvents 型體資訊量產控制表_lb As Label
    Friend WithEvents 量產控制_dgv As DataGridView
    Friend WithEvents 型體資訊鞋樣素描_lb As Label
    Friend WithEvents 型體資訊鞋型圖片_lb As Label
    Friend WithEvents 鞋樣素描2_dgv As DataGridView
    Friend WithEvents 樣品訂單1_dgv As DataGridView
    Friend WithEvents 名稱_tb As TextBox
    Friend WithEvents 編號_tb As TextBox
    Friend WithEvents 客戶_tb As TextBox
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents 楦模轉換_dgv As DataGridView
    Friend WithEvents 自動比對_bt As Button
    Friend WithEvents 存檔_bt As Button
End Class
