<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 系統使用者管理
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
        Me.搜尋_lb = New System.Windows.Forms.Label()
        Me.搜尋_tb = New System.Windows.Forms.TextBox()
        Me.搜尋_bt = New System.Windows.Forms.Button()
        Me.姓名_lb = New System.Windows.Forms.Label()
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.帳號_lb = New System.Windows.Forms.Label()
        Me.帳號_tb = New System.Windows.Forms.TextBox()
        Me.密碼_lb = New System.Windows.Forms.Label()
        Me.密碼_tb = New System.Windows.Forms.TextBox()
        Me.部門_lb = New System.Windows.Forms.Label()
        Me.部門_cb = New System.Windows.Forms.ComboBox()
        Me.職稱_lb = New System.Windows.Forms.Label()
        Me.職稱_cb = New System.Windows.Forms.ComboBox()
        Me.新增_bt = New System.Windows.Forms.Button()
        Me.修改_bt = New System.Windows.Forms.Button()
        Me.刪除_bt = New System.Windows.Forms.Button()
        Me.主表單_dgv = New System.Windows.Forms.DataGridView()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox23 = New System.Windows.Forms.CheckBox()
        Me.CheckBox24 = New System.Windows.Forms.CheckBox()
        Me.CheckBox25 = New System.Windows.Forms.CheckBox()
        Me.CheckBox26 = New System.Windows.Forms.CheckBox()
        Me.CheckBox27 = New System.Windows.Forms.CheckBox()
        Me.CheckBox28 = New System.Windows.Forms.CheckBox()
        Me.CheckBox29 = New System.Windows.Forms.CheckBox()
        Me.CheckBox30 = New System.Windows.Forms.CheckBox()
        Me.CheckBox31 = New System.Windows.Forms.CheckBox()
        Me.CheckBox32 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.CheckBox43 = New System.Windows.Forms.CheckBox()
        Me.CheckBox44 = New System.Windows.Forms.CheckBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.CheckBox46 = New System.Windows.Forms.CheckBox()
        Me.CheckBox47 = New System.Windows.Forms.CheckBox()
        Me.CheckBox48 = New System.Windows.Forms.CheckBox()
        Me.CheckBox49 = New System.Windows.Forms.CheckBox()
        Me.CheckBox50 = New System.Windows.Forms.CheckBox()
        Me.CheckBox51 = New System.Windows.Forms.CheckBox()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.CheckBox54 = New System.Windows.Forms.CheckBox()
        Me.CheckBox55 = New System.Windows.Forms.CheckBox()
        Me.CheckBox56 = New System.Windows.Forms.CheckBox()
        Me.CheckBox57 = New System.Windows.Forms.CheckBox()
        Me.CheckBox58 = New System.Windows.Forms.CheckBox()
        Me.CheckBox59 = New System.Windows.Forms.CheckBox()
        Me.CheckBox60 = New System.Windows.Forms.CheckBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.CheckBox65 = New System.Windows.Forms.CheckBox()
        Me.CheckBox66 = New System.Windows.Forms.CheckBox()
        Me.CheckBox67 = New System.Windows.Forms.CheckBox()
        Me.CheckBox68 = New System.Windows.Forms.CheckBox()
        Me.CheckBox69 = New System.Windows.Forms.CheckBox()
        Me.CheckBox70 = New System.Windows.Forms.CheckBox()
        Me.CheckBox71 = New System.Windows.Forms.CheckBox()
        Me.CheckBox72 = New System.Windows.Forms.CheckBox()
        Me.CheckBox73 = New System.Windows.Forms.CheckBox()
        Me.CheckBox74 = New System.Windows.Forms.CheckBox()
        Me.CheckBox75 = New System.Windows.Forms.CheckBox()
        Me.CheckBox76 = New System.Windows.Forms.CheckBox()
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckBox78 = New System.Windows.Forms.CheckBox()
        Me.CheckBox79 = New System.Windows.Forms.CheckBox()
        Me.CheckBox80 = New System.Windows.Forms.CheckBox()
        Me.CheckBox81 = New System.Windows.Forms.CheckBox()
        Me.CheckBox82 = New System.Windows.Forms.CheckBox()
        Me.CheckBox83 = New System.Windows.Forms.CheckBox()
        Me.CheckBox84 = New System.Windows.Forms.CheckBox()
        Me.CheckBox85 = New System.Windows.Forms.CheckBox()
        Me.CheckBox86 = New System.Windows.Forms.CheckBox()
        Me.CheckBox87 = New System.Windows.Forms.CheckBox()
        Me.CheckBox88 = New System.Windows.Forms.CheckBox()
        Me.CheckBox89 = New System.Windows.Forms.CheckBox()
        Me.CheckBox90 = New System.Windows.Forms.CheckBox()
        Me.CheckBox91 = New System.Windows.Forms.CheckBox()
        Me.CheckBox92 = New System.Windows.Forms.CheckBox()
        Me.CheckBox93 = New System.Windows.Forms.CheckBox()
        Me.CheckBox94 = New System.Windows.Forms.CheckBox()
        Me.CheckBox95 = New System.Windows.Forms.CheckBox()
        Me.CheckBox96 = New System.Windows.Forms.CheckBox()
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        '搜尋_lb
        '
        Me.搜尋_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.搜尋_lb.Location = New System.Drawing.Point(12, 12)
        Me.搜尋_lb.Name = "搜尋_lb"
        Me.搜尋_lb.Size = New System.Drawing.Size(50, 23)
        Me.搜尋_lb.TabIndex = 0
        Me.搜尋_lb.Text = "搜尋"
        '
        '搜尋_tb
        '
        Me.搜尋_tb.Location = New System.Drawing.Point(66, 12)
        Me.搜尋_tb.Name = "搜尋_tb"
        Me.搜尋_tb.Size = New System.Drawing.Size(200, 23)
        Me.搜尋_tb.TabIndex = 1
        '
        '搜尋_bt
        '
        Me.搜尋_bt.Location = New System.Drawing.Point(272, 9)
        Me.搜尋_bt.Name = "搜尋_bt"
        Me.搜尋_bt.Size = New System.Drawing.Size(80, 30)
        Me.搜尋_bt.TabIndex = 2
        Me.搜尋_bt.Text = "搜尋"
        Me.搜尋_bt.UseVisualStyleBackColor = True
        '
        '姓名_lb
        '
        Me.姓名_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.姓名_lb.Location = New System.Drawing.Point(12, 50)
        Me.姓名_lb.Name = "姓名_lb"
        Me.姓名_lb.Size = New System.Drawing.Size(50, 23)
        Me.姓名_lb.TabIndex = 3
        Me.姓名_lb.Text = "姓名"
        '
        '姓名_tb
        '
        Me.姓名_tb.Location = New System.Drawing.Point(66, 50)
        Me.姓名_tb.Name = "姓名_tb"
        Me.姓名_tb.Size = New System.Drawing.Size(150, 23)
        Me.姓名_tb.TabIndex = 4
        '
        '帳號_lb
        '
        Me.帳號_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.帳號_lb.Location = New System.Drawing.Point(222, 50)
        Me.帳號_lb.Name = "帳號_lb"
        Me.帳號_lb.Size = New System.Drawing.Size(50, 23)
        Me.帳號_lb.TabIndex = 5
        Me.帳號_lb.Text = "帳號"
        '
        '帳號_tb
        '
        Me.帳號_tb.Location = New System.Drawing.Point(276, 50)
        Me.帳號_tb.Name = "帳號_tb"
        Me.帳號_tb.Size = New System.Drawing.Size(150, 23)
        Me.帳號_tb.TabIndex = 6
        '
        '密碼_lb
        '
        Me.密碼_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.密碼_lb.Location = New System.Drawing.Point(432, 50)
        Me.密碼_lb.Name = "密碼_lb"
        Me.密碼_lb.Size = New System.Drawing.Size(50, 23)
        Me.密碼_lb.TabIndex = 7
        Me.密碼_lb.Text = "密碼"
        '
        '密碼_tb
        '
        Me.密碼_tb.Location = New System.Drawing.Point(486, 50)
        Me.密碼_tb.Name = "密碼_tb"
        Me.密碼_tb.Size = New System.Drawing.Size(150, 23)
        Me.密碼_tb.TabIndex = 8
        '
        '部門_lb
        '
        Me.部門_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.部門_lb.Location = New System.Drawing.Point(642, 50)
        Me.部門_lb.Name = "部門_lb"
        Me.部門_lb.Size = New System.Drawing.Size(50, 23)
        Me.部門_lb.TabIndex = 9
        Me.部門_lb.Text = "部門"
        '
        '部門_cb
        '
        Me.部門_cb.Location = New System.Drawing.Point(696, 50)
        Me.部門_cb.Name = "部門_cb"
        Me.部門_cb.Size = New System.Drawing.Size(150, 24)
        Me.部門_cb.TabIndex = 10
        '
        '職稱_lb
        '
        Me.職稱_lb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.職稱_lb.Location = New System.Drawing.Point(852, 50)
        Me.職稱_lb.Name = "職稱_lb"
        Me.職稱_lb.Size = New System.Drawing.Size(50, 23)
        Me.職稱_lb.TabIndex = 11
        Me.職稱_lb.Text = "職稱"
        '
        '職稱_cb
        '
        Me.職稱_cb.Location = New System.Drawing.Point(906, 50)
        Me.職稱_cb.Name = "職稱_cb"
        Me.職稱_cb.Size = New System.Drawing.Size(150, 24)
        Me.職稱_cb.TabIndex = 12
        '
        '新增_bt
        '
        Me.新增_bt.Location = New System.Drawing.Point(1070, 46)
        Me.新增_bt.Name = "新增_bt"
        Me.新增_bt.Size = New System.Drawing.Size(80, 30)
        Me.新增_bt.TabIndex = 13
        Me.新增_bt.Text = "新增"
        Me.新增_bt.UseVisualStyleBackColor = True
        '
        '修改_bt
        '
        Me.修改_bt.Location = New System.Drawing.Point(1156, 46)
        Me.修改_bt.Name = "修改_bt"
        Me.修改_bt.Size = New System.Drawing.Size(80, 30)
        Me.修改_bt.TabIndex = 14
        Me.修改_bt.Text = "修改"
        Me.修改_bt.UseVisualStyleBackColor = True
        '
        '刪除_bt
        '
        Me.刪除_bt.Location = New System.Drawing.Point(1242, 46)
        Me.刪除_bt.Name = "刪除_bt"
        Me.刪除_bt.Size = New System.Drawing.Size(80, 30)
        Me.刪除_bt.TabIndex = 15
        Me.刪除_bt.Text = "刪除"
        Me.刪除_bt.UseVisualStyleBackColor = True
        '
        '主表單_dgv
        '
        Me.主表單_dgv.ReadOnly = True
        Me.主表單_dgv.RowHeadersVisible = False
        Me.主表單_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.主表單_dgv.Location = New System.Drawing.Point(12, 88)
        Me.主表單_dgv.Name = "主表單_dgv"
        Me.主表單_dgv.Size = New System.Drawing.Size(470, 580)
        Me.主表單_dgv.TabIndex = 16
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(492, 88)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox1.TabIndex = 17
        Me.CheckBox1.Text = "資料庫系統管理"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(492, 112)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox2.TabIndex = 18
        Me.CheckBox2.Text = "系統使用者管理"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(492, 136)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox3.TabIndex = 19
        Me.CheckBox3.Text = "FTP資料夾管理"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(492, 160)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox4.TabIndex = 20
        Me.CheckBox4.Text = "CC03 預留"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(492, 184)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox5.TabIndex = 21
        Me.CheckBox5.Text = "成本系統管理"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(492, 208)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox6.TabIndex = 22
        Me.CheckBox6.Text = "歷史單價紀錄表"
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(492, 232)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox7.TabIndex = 23
        Me.CheckBox7.Text = "歷史單價新增修改"
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(492, 256)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox8.TabIndex = 24
        Me.CheckBox8.Text = "歷史單價刪除"
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(492, 280)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox9.TabIndex = 25
        Me.CheckBox9.Text = "歷史單價工廠顏色"
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(492, 304)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox10.TabIndex = 26
        Me.CheckBox10.Text = "圖片資料庫管理"
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(492, 328)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox11.TabIndex = 27
        Me.CheckBox11.Text = "鞋型圖片導入資料庫"
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(492, 352)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox12.TabIndex = 28
        Me.CheckBox12.Text = "鞋型圖片資料庫"
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(492, 376)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox13.TabIndex = 29
        Me.CheckBox13.Text = "鞋型圖片刪除"
        '
        'CheckBox14
        '
        Me.CheckBox14.Location = New System.Drawing.Point(492, 400)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox14.TabIndex = 30
        Me.CheckBox14.Text = "樣品訂單管理"
        '
        'CheckBox15
        '
        Me.CheckBox15.Location = New System.Drawing.Point(492, 424)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox15.TabIndex = 31
        Me.CheckBox15.Text = "型體控制表"
        '
        'CheckBox16
        '
        Me.CheckBox16.Location = New System.Drawing.Point(492, 448)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox16.TabIndex = 32
        Me.CheckBox16.Text = "型體新增修改"
        '
        'CheckBox17
        '
        Me.CheckBox17.Location = New System.Drawing.Point(492, 472)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox17.TabIndex = 33
        Me.CheckBox17.Text = "型體刪除"
        '
        'CheckBox18
        '
        Me.CheckBox18.Location = New System.Drawing.Point(492, 496)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox18.TabIndex = 34
        Me.CheckBox18.Text = "預告訂單控制表"
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(492, 520)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox19.TabIndex = 35
        Me.CheckBox19.Text = "CC18 預留"
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(492, 544)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox20.TabIndex = 36
        Me.CheckBox20.Text = "CC19 預留"
        '
        'CheckBox21
        '
        Me.CheckBox21.Location = New System.Drawing.Point(492, 568)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox21.TabIndex = 37
        Me.CheckBox21.Text = "CC20 預留"
        '
        'CheckBox22
        '
        Me.CheckBox22.Location = New System.Drawing.Point(492, 592)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox22.TabIndex = 38
        Me.CheckBox22.Text = "量產訂單管理"
        '
        'CheckBox23
        '
        Me.CheckBox23.Location = New System.Drawing.Point(492, 616)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox23.TabIndex = 39
        Me.CheckBox23.Text = "樣品單控制表"
        '
        'CheckBox24
        '
        Me.CheckBox24.Location = New System.Drawing.Point(492, 640)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox24.TabIndex = 40
        Me.CheckBox24.Text = "CC23 預留"
        '
        'CheckBox25
        '
        Me.CheckBox25.Location = New System.Drawing.Point(702, 88)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox25.TabIndex = 41
        Me.CheckBox25.Text = "CC24 預留"
        '
        'CheckBox26
        '
        Me.CheckBox26.Location = New System.Drawing.Point(702, 112)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox26.TabIndex = 42
        Me.CheckBox26.Text = "CC25 預留"
        '
        'CheckBox27
        '
        Me.CheckBox27.Location = New System.Drawing.Point(702, 136)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox27.TabIndex = 43
        Me.CheckBox27.Text = "系統編碼規則"
        '
        'CheckBox28
        '
        Me.CheckBox28.Location = New System.Drawing.Point(702, 160)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox28.TabIndex = 44
        Me.CheckBox28.Text = "財務系統管理"
        '
        'CheckBox29
        '
        Me.CheckBox29.Location = New System.Drawing.Point(702, 184)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox29.TabIndex = 45
        Me.CheckBox29.Text = "零用金支付申請"
        '
        'CheckBox30
        '
        Me.CheckBox30.Location = New System.Drawing.Point(702, 208)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox30.TabIndex = 46
        Me.CheckBox30.Text = "零用金支付審核"
        '
        'CheckBox31
        '
        Me.CheckBox31.Location = New System.Drawing.Point(702, 232)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox31.TabIndex = 47
        Me.CheckBox31.Text = "零用金支付核准"
        '
        'CheckBox32
        '
        Me.CheckBox32.Location = New System.Drawing.Point(702, 256)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox32.TabIndex = 48
        Me.CheckBox32.Text = "零用金支付單列印"
        '
        'CheckBox33
        '
        Me.CheckBox33.Location = New System.Drawing.Point(702, 280)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox33.TabIndex = 49
        Me.CheckBox33.Text = "簽名檔管理"
        '
        'CheckBox34
        '
        Me.CheckBox34.Location = New System.Drawing.Point(702, 304)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox34.TabIndex = 50
        Me.CheckBox34.Text = "樣品報價控制表"
        '
        'CheckBox35
        '
        Me.CheckBox35.Location = New System.Drawing.Point(702, 328)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox35.TabIndex = 51
        Me.CheckBox35.Text = "採購系統管理"
        '
        'CheckBox36
        '
        Me.CheckBox36.Location = New System.Drawing.Point(702, 352)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox36.TabIndex = 52
        Me.CheckBox36.Text = "供應商管理"
        '
        'CheckBox37
        '
        Me.CheckBox37.Location = New System.Drawing.Point(702, 376)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox37.TabIndex = 53
        Me.CheckBox37.Text = "楦頭圖片導入資料庫"
        '
        'CheckBox38
        '
        Me.CheckBox38.Location = New System.Drawing.Point(702, 400)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox38.TabIndex = 54
        Me.CheckBox38.Text = "楦頭圖片資料庫"
        '
        'CheckBox39
        '
        Me.CheckBox39.Location = New System.Drawing.Point(702, 424)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox39.TabIndex = 55
        Me.CheckBox39.Text = "製鞋技術資料管理"
        '
        'CheckBox40
        '
        Me.CheckBox40.Location = New System.Drawing.Point(702, 448)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox40.TabIndex = 56
        Me.CheckBox40.Text = "部件清單控制表"
        '
        'CheckBox41
        '
        Me.CheckBox41.Location = New System.Drawing.Point(702, 472)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox41.TabIndex = 57
        Me.CheckBox41.Text = "楦頭規格表"
        '
        'CheckBox42
        '
        Me.CheckBox42.Location = New System.Drawing.Point(702, 496)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox42.TabIndex = 58
        Me.CheckBox42.Text = "CC41 預留"
        '
        'CheckBox43
        '
        Me.CheckBox43.Location = New System.Drawing.Point(702, 520)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox43.TabIndex = 59
        Me.CheckBox43.Text = "一般物料供應商管理"
        '
        'CheckBox44
        '
        Me.CheckBox44.Location = New System.Drawing.Point(702, 544)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox44.TabIndex = 60
        Me.CheckBox44.Text = "零用金支付對帳表"
        '
        'CheckBox45
        '
        Me.CheckBox45.Location = New System.Drawing.Point(702, 568)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox45.TabIndex = 61
        Me.CheckBox45.Text = "一般物料請購單申請"
        '
        'CheckBox46
        '
        Me.CheckBox46.Location = New System.Drawing.Point(702, 592)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox46.TabIndex = 62
        Me.CheckBox46.Text = "一般物料請購單核准"
        '
        'CheckBox47
        '
        Me.CheckBox47.Location = New System.Drawing.Point(702, 616)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox47.TabIndex = 63
        Me.CheckBox47.Text = "一般物料請購單一覽表"
        '
        'CheckBox48
        '
        Me.CheckBox48.Location = New System.Drawing.Point(702, 640)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox48.TabIndex = 64
        Me.CheckBox48.Text = "人事系統管理"
        '
        'CheckBox49
        '
        Me.CheckBox49.Location = New System.Drawing.Point(912, 88)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox49.TabIndex = 65
        Me.CheckBox49.Text = "人員入職資料表"
        '
        'CheckBox50
        '
        Me.CheckBox50.Location = New System.Drawing.Point(912, 112)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox50.TabIndex = 66
        Me.CheckBox50.Text = "查看全部員工考勤"
        '
        'CheckBox51
        '
        Me.CheckBox51.Location = New System.Drawing.Point(912, 136)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox51.TabIndex = 67
        Me.CheckBox51.Text = "請假核准"
        '
        'CheckBox52
        '
        Me.CheckBox52.Location = New System.Drawing.Point(912, 160)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox52.TabIndex = 68
        Me.CheckBox52.Text = "考勤打卡資料補登"
        '
        'CheckBox53
        '
        Me.CheckBox53.Location = New System.Drawing.Point(912, 184)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox53.TabIndex = 69
        Me.CheckBox53.Text = "人員ID卡系統配置"
        '
        'CheckBox54
        '
        Me.CheckBox54.Location = New System.Drawing.Point(912, 208)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox54.TabIndex = 70
        Me.CheckBox54.Text = "試穿訂料授權書"
        '
        'CheckBox55
        '
        Me.CheckBox55.Location = New System.Drawing.Point(912, 232)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox55.TabIndex = 71
        Me.CheckBox55.Text = "樣品物料調料單申請"
        '
        'CheckBox56
        '
        Me.CheckBox56.Location = New System.Drawing.Point(912, 256)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox56.TabIndex = 72
        Me.CheckBox56.Text = "樣品物料調料單核準"
        '
        'CheckBox57
        '
        Me.CheckBox57.Location = New System.Drawing.Point(912, 280)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox57.TabIndex = 73
        Me.CheckBox57.Text = "樣品物料調料單一覽表"
        '
        'CheckBox58
        '
        Me.CheckBox58.Location = New System.Drawing.Point(912, 304)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox58.TabIndex = 74
        Me.CheckBox58.Text = "預告訂單轉量產訂單"
        '
        'CheckBox59
        '
        Me.CheckBox59.Location = New System.Drawing.Point(912, 328)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox59.TabIndex = 75
        Me.CheckBox59.Text = "量產訂單控制表"
        '
        'CheckBox60
        '
        Me.CheckBox60.Location = New System.Drawing.Point(912, 352)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox60.TabIndex = 76
        Me.CheckBox60.Text = "FACTORY資料管理"
        '
        'CheckBox61
        '
        Me.CheckBox61.Location = New System.Drawing.Point(912, 376)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox61.TabIndex = 77
        Me.CheckBox61.Text = "DELIVERY ADDRESS"
        '
        'CheckBox62
        '
        Me.CheckBox62.Location = New System.Drawing.Point(912, 400)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox62.TabIndex = 78
        Me.CheckBox62.Text = "品保系統管理"
        '
        'CheckBox63
        '
        Me.CheckBox63.Location = New System.Drawing.Point(912, 424)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox63.TabIndex = 79
        Me.CheckBox63.Text = "模具開發控制表"
        '
        'CheckBox64
        '
        Me.CheckBox64.Location = New System.Drawing.Point(912, 448)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox64.TabIndex = 80
        Me.CheckBox64.Text = "樣品單控制表 SHOW"
        '
        'CheckBox65
        '
        Me.CheckBox65.Location = New System.Drawing.Point(912, 472)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox65.TabIndex = 81
        Me.CheckBox65.Text = "樣品單控制表 SALES"
        '
        'CheckBox66
        '
        Me.CheckBox66.Location = New System.Drawing.Point(912, 496)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox66.TabIndex = 82
        Me.CheckBox66.Text = "樣品單控制表 CONFIRM"
        '
        'CheckBox67
        '
        Me.CheckBox67.Location = New System.Drawing.Point(912, 520)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox67.TabIndex = 83
        Me.CheckBox67.Text = "樣品單控制表 FITTING"
        '
        'CheckBox68
        '
        Me.CheckBox68.Location = New System.Drawing.Point(912, 544)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox68.TabIndex = 84
        Me.CheckBox68.Text = "樣品進度表 DEVELOP"
        '
        'CheckBox69
        '
        Me.CheckBox69.Location = New System.Drawing.Point(912, 568)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox69.TabIndex = 85
        Me.CheckBox69.Text = "樣品進度表 SHOW"
        '
        'CheckBox70
        '
        Me.CheckBox70.Location = New System.Drawing.Point(912, 592)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox70.TabIndex = 86
        Me.CheckBox70.Text = "樣品進度表 SALES"
        '
        'CheckBox71
        '
        Me.CheckBox71.Location = New System.Drawing.Point(912, 616)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox71.TabIndex = 87
        Me.CheckBox71.Text = "樣品進度表 CONFIRM"
        '
        'CheckBox72
        '
        Me.CheckBox72.Location = New System.Drawing.Point(912, 640)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox72.TabIndex = 88
        Me.CheckBox72.Text = "樣品進度表 FITTING"
        '
        'CheckBox73
        '
        Me.CheckBox73.Location = New System.Drawing.Point(1122, 88)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox73.TabIndex = 89
        Me.CheckBox73.Text = "樣品INVOICE DEVELOP"
        '
        'CheckBox74
        '
        Me.CheckBox74.Location = New System.Drawing.Point(1122, 112)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox74.TabIndex = 90
        Me.CheckBox74.Text = "樣品INVOICE SHOW"
        '
        'CheckBox75
        '
        Me.CheckBox75.Location = New System.Drawing.Point(1122, 136)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox75.TabIndex = 91
        Me.CheckBox75.Text = "樣品INVOICE SALES"
        '
        'CheckBox76
        '
        Me.CheckBox76.Location = New System.Drawing.Point(1122, 160)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox76.TabIndex = 92
        Me.CheckBox76.Text = "樣品INVOICE CONFIRM"
        '
        'CheckBox77
        '
        Me.CheckBox77.Location = New System.Drawing.Point(1122, 184)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox77.TabIndex = 93
        Me.CheckBox77.Text = "樣品標籤列印 DEVELOP"
        '
        'CheckBox78
        '
        Me.CheckBox78.Location = New System.Drawing.Point(1122, 208)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox78.TabIndex = 94
        Me.CheckBox78.Text = "樣品標籤列印 SHOW"
        '
        'CheckBox79
        '
        Me.CheckBox79.Location = New System.Drawing.Point(1122, 232)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox79.TabIndex = 95
        Me.CheckBox79.Text = "樣品標籤列印 SALES"
        '
        'CheckBox80
        '
        Me.CheckBox80.Location = New System.Drawing.Point(1122, 256)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox80.TabIndex = 96
        Me.CheckBox80.Text = "樣品標籤列印 CONFIRM"
        '
        'CheckBox81
        '
        Me.CheckBox81.Location = New System.Drawing.Point(1122, 280)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox81.TabIndex = 97
        Me.CheckBox81.Text = "人員考勤明細表"
        '
        'CheckBox82
        '
        Me.CheckBox82.Location = New System.Drawing.Point(1122, 304)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox82.TabIndex = 98
        Me.CheckBox82.Text = "行政物料領用記錄表"
        '
        'CheckBox83
        '
        Me.CheckBox83.Location = New System.Drawing.Point(1122, 328)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox83.TabIndex = 99
        Me.CheckBox83.Text = "CC82 預留"
        '
        'CheckBox84
        '
        Me.CheckBox84.Location = New System.Drawing.Point(1122, 352)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox84.TabIndex = 100
        Me.CheckBox84.Text = "製鞋技術資料庫除錯"
        '
        'CheckBox85
        '
        Me.CheckBox85.Location = New System.Drawing.Point(1122, 376)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox85.TabIndex = 101
        Me.CheckBox85.Text = "鞋樣素描控制表"
        '
        'CheckBox86
        '
        Me.CheckBox86.Location = New System.Drawing.Point(1122, 400)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox86.TabIndex = 102
        Me.CheckBox86.Text = "形體總表MINI WALL"
        '
        'CheckBox87
        '
        Me.CheckBox87.Location = New System.Drawing.Point(1122, 424)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox87.TabIndex = 103
        Me.CheckBox87.Text = "底台中皮結構"
        '
        'CheckBox88
        '
        Me.CheckBox88.Location = New System.Drawing.Point(1122, 448)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox88.TabIndex = 104
        Me.CheckBox88.Text = "樣品單資料庫除錯"
        '
        'CheckBox89
        '
        Me.CheckBox89.Location = New System.Drawing.Point(1122, 472)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox89.TabIndex = 105
        Me.CheckBox89.Text = "METOO專用PAGE導入"
        '
        'CheckBox90
        '
        Me.CheckBox90.Location = New System.Drawing.Point(1122, 496)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox90.TabIndex = 106
        Me.CheckBox90.Text = "樣品進度表FOR METOO"
        '
        'CheckBox91
        '
        Me.CheckBox91.Location = New System.Drawing.Point(1122, 520)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox91.TabIndex = 107
        Me.CheckBox91.Text = "量產訂單輸入"
        '
        'CheckBox92
        '
        Me.CheckBox92.Location = New System.Drawing.Point(1122, 544)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox92.TabIndex = 108
        Me.CheckBox92.Text = "量產進度表"
        '
        'CheckBox93
        '
        Me.CheckBox93.Location = New System.Drawing.Point(1122, 568)
        Me.CheckBox93.Name = "CheckBox93"
        Me.CheckBox93.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox93.TabIndex = 109
        Me.CheckBox93.Text = "量產CXL訂單紀錄表"
        '
        'CheckBox94
        '
        Me.CheckBox94.Location = New System.Drawing.Point(1122, 592)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox94.TabIndex = 110
        Me.CheckBox94.Text = "量產出貨明細表"
        '
        'CheckBox95
        '
        Me.CheckBox95.Location = New System.Drawing.Point(1122, 616)
        Me.CheckBox95.Name = "CheckBox95"
        Me.CheckBox95.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox95.TabIndex = 111
        Me.CheckBox95.Text = "驗貨報告圖片導入"
        '
        'CheckBox96
        '
        Me.CheckBox96.Location = New System.Drawing.Point(1122, 640)
        Me.CheckBox96.Name = "CheckBox96"
        Me.CheckBox96.Size = New System.Drawing.Size(205, 24)
        Me.CheckBox96.TabIndex = 112
        Me.CheckBox96.Text = "驗貨報告資料庫"
        '
        '系統使用者管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1340, 680)
        Me.Controls.Add(Me.搜尋_lb)
        Me.Controls.Add(Me.搜尋_tb)
        Me.Controls.Add(Me.搜尋_bt)
        Me.Controls.Add(Me.姓名_lb)
        Me.Controls.Add(Me.姓名_tb)
        Me.Controls.Add(Me.帳號_lb)
        Me.Controls.Add(Me.帳號_tb)
        Me.Controls.Add(Me.密碼_lb)
        Me.Controls.Add(Me.密碼_tb)
        Me.Controls.Add(Me.部門_lb)
        Me.Controls.Add(Me.部門_cb)
        Me.Controls.Add(Me.職稱_lb)
        Me.Controls.Add(Me.職稱_cb)
        Me.Controls.Add(Me.新增_bt)
        Me.Controls.Add(Me.修改_bt)
        Me.Controls.Add(Me.刪除_bt)
        Me.Controls.Add(Me.主表單_dgv)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox7)
        Me.Controls.Add(Me.CheckBox8)
        Me.Controls.Add(Me.CheckBox9)
        Me.Controls.Add(Me.CheckBox10)
        Me.Controls.Add(Me.CheckBox11)
        Me.Controls.Add(Me.CheckBox12)
        Me.Controls.Add(Me.CheckBox13)
        Me.Controls.Add(Me.CheckBox14)
        Me.Controls.Add(Me.CheckBox15)
        Me.Controls.Add(Me.CheckBox16)
        Me.Controls.Add(Me.CheckBox17)
        Me.Controls.Add(Me.CheckBox18)
        Me.Controls.Add(Me.CheckBox19)
        Me.Controls.Add(Me.CheckBox20)
        Me.Controls.Add(Me.CheckBox21)
        Me.Controls.Add(Me.CheckBox22)
        Me.Controls.Add(Me.CheckBox23)
        Me.Controls.Add(Me.CheckBox24)
        Me.Controls.Add(Me.CheckBox25)
        Me.Controls.Add(Me.CheckBox26)
        Me.Controls.Add(Me.CheckBox27)
        Me.Controls.Add(Me.CheckBox28)
        Me.Controls.Add(Me.CheckBox29)
        Me.Controls.Add(Me.CheckBox30)
        Me.Controls.Add(Me.CheckBox31)
        Me.Controls.Add(Me.CheckBox32)
        Me.Controls.Add(Me.CheckBox33)
        Me.Controls.Add(Me.CheckBox34)
        Me.Controls.Add(Me.CheckBox35)
        Me.Controls.Add(Me.CheckBox36)
        Me.Controls.Add(Me.CheckBox37)
        Me.Controls.Add(Me.CheckBox38)
        Me.Controls.Add(Me.CheckBox39)
        Me.Controls.Add(Me.CheckBox40)
        Me.Controls.Add(Me.CheckBox41)
        Me.Controls.Add(Me.CheckBox42)
        Me.Controls.Add(Me.CheckBox43)
        Me.Controls.Add(Me.CheckBox44)
        Me.Controls.Add(Me.CheckBox45)
        Me.Controls.Add(Me.CheckBox46)
        Me.Controls.Add(Me.CheckBox47)
        Me.Controls.Add(Me.CheckBox48)
        Me.Controls.Add(Me.CheckBox49)
        Me.Controls.Add(Me.CheckBox50)
        Me.Controls.Add(Me.CheckBox51)
        Me.Controls.Add(Me.CheckBox52)
        Me.Controls.Add(Me.CheckBox53)
        Me.Controls.Add(Me.CheckBox54)
        Me.Controls.Add(Me.CheckBox55)
        Me.Controls.Add(Me.CheckBox56)
        Me.Controls.Add(Me.CheckBox57)
        Me.Controls.Add(Me.CheckBox58)
        Me.Controls.Add(Me.CheckBox59)
        Me.Controls.Add(Me.CheckBox60)
        Me.Controls.Add(Me.CheckBox61)
        Me.Controls.Add(Me.CheckBox62)
        Me.Controls.Add(Me.CheckBox63)
        Me.Controls.Add(Me.CheckBox64)
        Me.Controls.Add(Me.CheckBox65)
        Me.Controls.Add(Me.CheckBox66)
        Me.Controls.Add(Me.CheckBox67)
        Me.Controls.Add(Me.CheckBox68)
        Me.Controls.Add(Me.CheckBox69)
        Me.Controls.Add(Me.CheckBox70)
        Me.Controls.Add(Me.CheckBox71)
        Me.Controls.Add(Me.CheckBox72)
        Me.Controls.Add(Me.CheckBox73)
        Me.Controls.Add(Me.CheckBox74)
        Me.Controls.Add(Me.CheckBox75)
        Me.Controls.Add(Me.CheckBox76)
        Me.Controls.Add(Me.CheckBox77)
        Me.Controls.Add(Me.CheckBox78)
        Me.Controls.Add(Me.CheckBox79)
        Me.Controls.Add(Me.CheckBox80)
        Me.Controls.Add(Me.CheckBox81)
        Me.Controls.Add(Me.CheckBox82)
        Me.Controls.Add(Me.CheckBox83)
        Me.Controls.Add(Me.CheckBox84)
        Me.Controls.Add(Me.CheckBox85)
        Me.Controls.Add(Me.CheckBox86)
        Me.Controls.Add(Me.CheckBox87)
        Me.Controls.Add(Me.CheckBox88)
        Me.Controls.Add(Me.CheckBox89)
        Me.Controls.Add(Me.CheckBox90)
        Me.Controls.Add(Me.CheckBox91)
        Me.Controls.Add(Me.CheckBox92)
        Me.Controls.Add(Me.CheckBox93)
        Me.Controls.Add(Me.CheckBox94)
        Me.Controls.Add(Me.CheckBox95)
        Me.Controls.Add(Me.CheckBox96)
        Me.Name = "系統使用者管理"
        Me.Text = "系統使用者管理"
        CType(Me.主表單_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents 搜尋_lb As Label
    Friend WithEvents 搜尋_tb As TextBox
    Friend WithEvents 搜尋_bt As Button
    Friend WithEvents 姓名_lb As Label
    Friend WithEvents 帳號_lb As Label
    Friend WithEvents 密碼_lb As Label
    Friend WithEvents 部門_lb As Label
    Friend WithEvents 職稱_lb As Label
    Friend WithEvents 新增_bt As Button
    Friend WithEvents 修改_bt As Button
    Friend WithEvents 刪除_bt As Button
    Friend WithEvents 主表單_dgv As DataGridView
    Friend WithEvents 姓名_tb As TextBox
    Friend WithEvents 帳號_tb As TextBox
    Friend WithEvents 密碼_tb As TextBox
    Friend WithEvents 部門_cb As ComboBox
    Friend WithEvents 職稱_cb As ComboBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox13 As CheckBox
    Friend WithEvents CheckBox14 As CheckBox
    Friend WithEvents CheckBox15 As CheckBox
    Friend WithEvents CheckBox16 As CheckBox
    Friend WithEvents CheckBox17 As CheckBox
    Friend WithEvents CheckBox18 As CheckBox
    Friend WithEvents CheckBox19 As CheckBox
    Friend WithEvents CheckBox20 As CheckBox
    Friend WithEvents CheckBox21 As CheckBox
    Friend WithEvents CheckBox22 As CheckBox
    Friend WithEvents CheckBox23 As CheckBox
    Friend WithEvents CheckBox24 As CheckBox
    Friend WithEvents CheckBox25 As CheckBox
    Friend WithEvents CheckBox26 As CheckBox
    Friend WithEvents CheckBox27 As CheckBox
    Friend WithEvents CheckBox28 As CheckBox
    Friend WithEvents CheckBox29 As CheckBox
    Friend WithEvents CheckBox30 As CheckBox
    Friend WithEvents CheckBox31 As CheckBox
    Friend WithEvents CheckBox32 As CheckBox
    Friend WithEvents CheckBox33 As CheckBox
    Friend WithEvents CheckBox34 As CheckBox
    Friend WithEvents CheckBox35 As CheckBox
    Friend WithEvents CheckBox36 As CheckBox
    Friend WithEvents CheckBox37 As CheckBox
    Friend WithEvents CheckBox38 As CheckBox
    Friend WithEvents CheckBox39 As CheckBox
    Friend WithEvents CheckBox40 As CheckBox
    Friend WithEvents CheckBox41 As CheckBox
    Friend WithEvents CheckBox42 As CheckBox
    Friend WithEvents CheckBox43 As CheckBox
    Friend WithEvents CheckBox44 As CheckBox
    Friend WithEvents CheckBox45 As CheckBox
    Friend WithEvents CheckBox46 As CheckBox
    Friend WithEvents CheckBox47 As CheckBox
    Friend WithEvents CheckBox48 As CheckBox
    Friend WithEvents CheckBox49 As CheckBox
    Friend WithEvents CheckBox50 As CheckBox
    Friend WithEvents CheckBox51 As CheckBox
    Friend WithEvents CheckBox52 As CheckBox
    Friend WithEvents CheckBox53 As CheckBox
    Friend WithEvents CheckBox54 As CheckBox
    Friend WithEvents CheckBox55 As CheckBox
    Friend WithEvents CheckBox56 As CheckBox
    Friend WithEvents CheckBox57 As CheckBox
    Friend WithEvents CheckBox58 As CheckBox
    Friend WithEvents CheckBox59 As CheckBox
    Friend WithEvents CheckBox60 As CheckBox
    Friend WithEvents CheckBox61 As CheckBox
    Friend WithEvents CheckBox62 As CheckBox
    Friend WithEvents CheckBox63 As CheckBox
    Friend WithEvents CheckBox64 As CheckBox
    Friend WithEvents CheckBox65 As CheckBox
    Friend WithEvents CheckBox66 As CheckBox
    Friend WithEvents CheckBox67 As CheckBox
    Friend WithEvents CheckBox68 As CheckBox
    Friend WithEvents CheckBox69 As CheckBox
    Friend WithEvents CheckBox70 As CheckBox
    Friend WithEvents CheckBox71 As CheckBox
    Friend WithEvents CheckBox72 As CheckBox
    Friend WithEvents CheckBox73 As CheckBox
    Friend WithEvents CheckBox74 As CheckBox
    Friend WithEvents CheckBox75 As CheckBox
    Friend WithEvents CheckBox76 As CheckBox
    Friend WithEvents CheckBox77 As CheckBox
    Friend WithEvents CheckBox78 As CheckBox
    Friend WithEvents CheckBox79 As CheckBox
    Friend WithEvents CheckBox80 As CheckBox
    Friend WithEvents CheckBox81 As CheckBox
    Friend WithEvents CheckBox82 As CheckBox
    Friend WithEvents CheckBox83 As CheckBox
    Friend WithEvents CheckBox84 As CheckBox
    Friend WithEvents CheckBox85 As CheckBox
    Friend WithEvents CheckBox86 As CheckBox
    Friend WithEvents CheckBox87 As CheckBox
    Friend WithEvents CheckBox88 As CheckBox
    Friend WithEvents CheckBox89 As CheckBox
    Friend WithEvents CheckBox90 As CheckBox
    Friend WithEvents CheckBox91 As CheckBox
    Friend WithEvents CheckBox92 As CheckBox
    Friend WithEvents CheckBox93 As CheckBox
    Friend WithEvents CheckBox94 As CheckBox
    Friend WithEvents CheckBox95 As CheckBox
    Friend WithEvents CheckBox96 As CheckBox
End Class
