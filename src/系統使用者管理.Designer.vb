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
        Me.姓名_tb = New System.Windows.Forms.TextBox()
        Me.帳號_tb = New System.Windows.Forms.TextBox()
        Me.密碼_tb = New System.Windows.Forms.TextBox()
        Me.部門_cb = New System.Windows.Forms.ComboBox()
        Me.職稱_cb = New System.Windows.Forms.ComboBox()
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
        Me.SuspendLayout()
        '
        '姓名_tb
        '
        Me.姓名_tb.Location = New System.Drawing.Point(12, 12)
        Me.姓名_tb.Name = "姓名_tb"
        Me.姓名_tb.Size = New System.Drawing.Size(150, 23)
        Me.姓名_tb.TabIndex = 0
        '
        '帳號_tb
        '
        Me.帳號_tb.Location = New System.Drawing.Point(12, 43)
        Me.帳號_tb.Name = "帳號_tb"
        Me.帳號_tb.Size = New System.Drawing.Size(150, 23)
        Me.帳號_tb.TabIndex = 1
        '
        '密碼_tb
        '
        Me.密碼_tb.Location = New System.Drawing.Point(12, 74)
        Me.密碼_tb.Name = "密碼_tb"
        Me.密碼_tb.Size = New System.Drawing.Size(150, 23)
        Me.密碼_tb.TabIndex = 2
        '
        '部門_cb
        '
        Me.部門_cb.Location = New System.Drawing.Point(12, 105)
        Me.部門_cb.Name = "部門_cb"
        Me.部門_cb.Size = New System.Drawing.Size(150, 23)
        Me.部門_cb.TabIndex = 3
        '
        '職稱_cb
        '
        Me.職稱_cb.Location = New System.Drawing.Point(12, 136)
        Me.職稱_cb.Name = "職稱_cb"
        Me.職稱_cb.Size = New System.Drawing.Size(150, 23)
        Me.職稱_cb.TabIndex = 4
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 167)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox1.TabIndex = 5
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(12, 198)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox2.TabIndex = 6
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(12, 229)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox3.TabIndex = 7
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(12, 260)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox4.TabIndex = 8
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(12, 291)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox5.TabIndex = 9
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(12, 322)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox6.TabIndex = 10
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(12, 353)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox7.TabIndex = 11
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(12, 384)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox8.TabIndex = 12
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(12, 415)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox9.TabIndex = 13
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(12, 446)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox10.TabIndex = 14
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(12, 477)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox11.TabIndex = 15
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(12, 508)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox12.TabIndex = 16
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(12, 539)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox13.TabIndex = 17
        '
        'CheckBox14
        '
        Me.CheckBox14.Location = New System.Drawing.Point(12, 570)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox14.TabIndex = 18
        '
        'CheckBox15
        '
        Me.CheckBox15.Location = New System.Drawing.Point(392, 12)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox15.TabIndex = 19
        '
        'CheckBox16
        '
        Me.CheckBox16.Location = New System.Drawing.Point(392, 43)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox16.TabIndex = 20
        '
        'CheckBox17
        '
        Me.CheckBox17.Location = New System.Drawing.Point(392, 74)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox17.TabIndex = 21
        '
        'CheckBox18
        '
        Me.CheckBox18.Location = New System.Drawing.Point(392, 105)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox18.TabIndex = 22
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(392, 136)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox19.TabIndex = 23
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(392, 167)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox20.TabIndex = 24
        '
        'CheckBox21
        '
        Me.CheckBox21.Location = New System.Drawing.Point(392, 198)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox21.TabIndex = 25
        '
        'CheckBox22
        '
        Me.CheckBox22.Location = New System.Drawing.Point(392, 229)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox22.TabIndex = 26
        '
        'CheckBox23
        '
        Me.CheckBox23.Location = New System.Drawing.Point(392, 260)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox23.TabIndex = 27
        '
        'CheckBox24
        '
        Me.CheckBox24.Location = New System.Drawing.Point(392, 291)
        Me.CheckBox24.Name = "CheckBox24"
        Me.CheckBox24.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox24.TabIndex = 28
        '
        'CheckBox25
        '
        Me.CheckBox25.Location = New System.Drawing.Point(392, 322)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox25.TabIndex = 29
        '
        'CheckBox26
        '
        Me.CheckBox26.Location = New System.Drawing.Point(392, 353)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox26.TabIndex = 30
        '
        'CheckBox27
        '
        Me.CheckBox27.Location = New System.Drawing.Point(392, 384)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox27.TabIndex = 31
        '
        'CheckBox28
        '
        Me.CheckBox28.Location = New System.Drawing.Point(392, 415)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox28.TabIndex = 32
        '
        'CheckBox29
        '
        Me.CheckBox29.Location = New System.Drawing.Point(392, 446)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox29.TabIndex = 33
        '
        'CheckBox30
        '
        Me.CheckBox30.Location = New System.Drawing.Point(392, 477)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox30.TabIndex = 34
        '
        'CheckBox31
        '
        Me.CheckBox31.Location = New System.Drawing.Point(392, 508)
        Me.CheckBox31.Name = "CheckBox31"
        Me.CheckBox31.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox31.TabIndex = 35
        '
        'CheckBox32
        '
        Me.CheckBox32.Location = New System.Drawing.Point(392, 539)
        Me.CheckBox32.Name = "CheckBox32"
        Me.CheckBox32.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox32.TabIndex = 36
        '
        'CheckBox33
        '
        Me.CheckBox33.Location = New System.Drawing.Point(392, 570)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox33.TabIndex = 37
        '
        'CheckBox34
        '
        Me.CheckBox34.Location = New System.Drawing.Point(772, 12)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox34.TabIndex = 38
        '
        'CheckBox35
        '
        Me.CheckBox35.Location = New System.Drawing.Point(772, 43)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox35.TabIndex = 39
        '
        'CheckBox36
        '
        Me.CheckBox36.Location = New System.Drawing.Point(772, 74)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox36.TabIndex = 40
        '
        'CheckBox37
        '
        Me.CheckBox37.Location = New System.Drawing.Point(772, 105)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox37.TabIndex = 41
        '
        'CheckBox38
        '
        Me.CheckBox38.Location = New System.Drawing.Point(772, 136)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox38.TabIndex = 42
        '
        'CheckBox39
        '
        Me.CheckBox39.Location = New System.Drawing.Point(772, 167)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox39.TabIndex = 43
        '
        'CheckBox40
        '
        Me.CheckBox40.Location = New System.Drawing.Point(772, 198)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox40.TabIndex = 44
        '
        'CheckBox41
        '
        Me.CheckBox41.Location = New System.Drawing.Point(772, 229)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox41.TabIndex = 45
        '
        'CheckBox42
        '
        Me.CheckBox42.Location = New System.Drawing.Point(772, 260)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox42.TabIndex = 46
        '
        'CheckBox43
        '
        Me.CheckBox43.Location = New System.Drawing.Point(772, 291)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox43.TabIndex = 47
        '
        'CheckBox44
        '
        Me.CheckBox44.Location = New System.Drawing.Point(772, 322)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox44.TabIndex = 48
        '
        'CheckBox45
        '
        Me.CheckBox45.Location = New System.Drawing.Point(772, 353)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox45.TabIndex = 49
        '
        'CheckBox46
        '
        Me.CheckBox46.Location = New System.Drawing.Point(772, 384)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox46.TabIndex = 50
        '
        'CheckBox47
        '
        Me.CheckBox47.Location = New System.Drawing.Point(772, 415)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox47.TabIndex = 51
        '
        'CheckBox48
        '
        Me.CheckBox48.Location = New System.Drawing.Point(772, 446)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox48.TabIndex = 52
        '
        'CheckBox49
        '
        Me.CheckBox49.Location = New System.Drawing.Point(772, 477)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox49.TabIndex = 53
        '
        'CheckBox50
        '
        Me.CheckBox50.Location = New System.Drawing.Point(772, 508)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox50.TabIndex = 54
        '
        'CheckBox51
        '
        Me.CheckBox51.Location = New System.Drawing.Point(772, 539)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox51.TabIndex = 55
        '
        'CheckBox52
        '
        Me.CheckBox52.Location = New System.Drawing.Point(772, 570)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox52.TabIndex = 56
        '
        'CheckBox53
        '
        Me.CheckBox53.Location = New System.Drawing.Point(1152, 12)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox53.TabIndex = 57
        '
        'CheckBox54
        '
        Me.CheckBox54.Location = New System.Drawing.Point(1152, 43)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox54.TabIndex = 58
        '
        'CheckBox55
        '
        Me.CheckBox55.Location = New System.Drawing.Point(1152, 74)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox55.TabIndex = 59
        '
        'CheckBox56
        '
        Me.CheckBox56.Location = New System.Drawing.Point(1152, 105)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox56.TabIndex = 60
        '
        'CheckBox57
        '
        Me.CheckBox57.Location = New System.Drawing.Point(1152, 136)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox57.TabIndex = 61
        '
        'CheckBox58
        '
        Me.CheckBox58.Location = New System.Drawing.Point(1152, 167)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox58.TabIndex = 62
        '
        'CheckBox59
        '
        Me.CheckBox59.Location = New System.Drawing.Point(1152, 198)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox59.TabIndex = 63
        '
        'CheckBox60
        '
        Me.CheckBox60.Location = New System.Drawing.Point(1152, 229)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox60.TabIndex = 64
        '
        'CheckBox61
        '
        Me.CheckBox61.Location = New System.Drawing.Point(1152, 260)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox61.TabIndex = 65
        '
        'CheckBox62
        '
        Me.CheckBox62.Location = New System.Drawing.Point(1152, 291)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox62.TabIndex = 66
        '
        'CheckBox63
        '
        Me.CheckBox63.Location = New System.Drawing.Point(1152, 322)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox63.TabIndex = 67
        '
        'CheckBox64
        '
        Me.CheckBox64.Location = New System.Drawing.Point(1152, 353)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox64.TabIndex = 68
        '
        'CheckBox65
        '
        Me.CheckBox65.Location = New System.Drawing.Point(1152, 384)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox65.TabIndex = 69
        '
        'CheckBox66
        '
        Me.CheckBox66.Location = New System.Drawing.Point(1152, 415)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox66.TabIndex = 70
        '
        'CheckBox67
        '
        Me.CheckBox67.Location = New System.Drawing.Point(1152, 446)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox67.TabIndex = 71
        '
        'CheckBox68
        '
        Me.CheckBox68.Location = New System.Drawing.Point(1152, 477)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox68.TabIndex = 72
        '
        'CheckBox69
        '
        Me.CheckBox69.Location = New System.Drawing.Point(1152, 508)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox69.TabIndex = 73
        '
        'CheckBox70
        '
        Me.CheckBox70.Location = New System.Drawing.Point(1152, 539)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox70.TabIndex = 74
        '
        'CheckBox71
        '
        Me.CheckBox71.Location = New System.Drawing.Point(1152, 570)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox71.TabIndex = 75
        '
        'CheckBox72
        '
        Me.CheckBox72.Location = New System.Drawing.Point(1532, 12)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox72.TabIndex = 76
        '
        'CheckBox73
        '
        Me.CheckBox73.Location = New System.Drawing.Point(1532, 43)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox73.TabIndex = 77
        '
        'CheckBox74
        '
        Me.CheckBox74.Location = New System.Drawing.Point(1532, 74)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox74.TabIndex = 78
        '
        'CheckBox75
        '
        Me.CheckBox75.Location = New System.Drawing.Point(1532, 105)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox75.TabIndex = 79
        '
        'CheckBox76
        '
        Me.CheckBox76.Location = New System.Drawing.Point(1532, 136)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox76.TabIndex = 80
        '
        'CheckBox77
        '
        Me.CheckBox77.Location = New System.Drawing.Point(1532, 167)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox77.TabIndex = 81
        '
        'CheckBox78
        '
        Me.CheckBox78.Location = New System.Drawing.Point(1532, 198)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox78.TabIndex = 82
        '
        'CheckBox79
        '
        Me.CheckBox79.Location = New System.Drawing.Point(1532, 229)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox79.TabIndex = 83
        '
        'CheckBox80
        '
        Me.CheckBox80.Location = New System.Drawing.Point(1532, 260)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox80.TabIndex = 84
        '
        'CheckBox81
        '
        Me.CheckBox81.Location = New System.Drawing.Point(1532, 291)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox81.TabIndex = 85
        '
        'CheckBox82
        '
        Me.CheckBox82.Location = New System.Drawing.Point(1532, 322)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox82.TabIndex = 86
        '
        'CheckBox83
        '
        Me.CheckBox83.Location = New System.Drawing.Point(1532, 353)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox83.TabIndex = 87
        '
        'CheckBox84
        '
        Me.CheckBox84.Location = New System.Drawing.Point(1532, 384)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox84.TabIndex = 88
        '
        'CheckBox85
        '
        Me.CheckBox85.Location = New System.Drawing.Point(1532, 415)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox85.TabIndex = 89
        '
        'CheckBox86
        '
        Me.CheckBox86.Location = New System.Drawing.Point(1532, 446)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox86.TabIndex = 90
        '
        'CheckBox87
        '
        Me.CheckBox87.Location = New System.Drawing.Point(1532, 477)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox87.TabIndex = 91
        '
        'CheckBox88
        '
        Me.CheckBox88.Location = New System.Drawing.Point(1532, 508)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox88.TabIndex = 92
        '
        'CheckBox89
        '
        Me.CheckBox89.Location = New System.Drawing.Point(1532, 539)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox89.TabIndex = 93
        '
        'CheckBox90
        '
        Me.CheckBox90.Location = New System.Drawing.Point(1532, 570)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox90.TabIndex = 94
        '
        'CheckBox91
        '
        Me.CheckBox91.Location = New System.Drawing.Point(1912, 12)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox91.TabIndex = 95
        '
        'CheckBox92
        '
        Me.CheckBox92.Location = New System.Drawing.Point(1912, 43)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox92.TabIndex = 96
        '
        'CheckBox93
        '
        Me.CheckBox93.Location = New System.Drawing.Point(1912, 74)
        Me.CheckBox93.Name = "CheckBox93"
        Me.CheckBox93.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox93.TabIndex = 97
        '
        'CheckBox94
        '
        Me.CheckBox94.Location = New System.Drawing.Point(1912, 105)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox94.TabIndex = 98
        '
        'CheckBox95
        '
        Me.CheckBox95.Location = New System.Drawing.Point(1912, 136)
        Me.CheckBox95.Name = "CheckBox95"
        Me.CheckBox95.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox95.TabIndex = 99
        '
        'CheckBox96
        '
        Me.CheckBox96.Location = New System.Drawing.Point(1912, 167)
        Me.CheckBox96.Name = "CheckBox96"
        Me.CheckBox96.Size = New System.Drawing.Size(150, 23)
        Me.CheckBox96.TabIndex = 100
        '
        '系統使用者管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.姓名_tb)
        Me.Controls.Add(Me.帳號_tb)
        Me.Controls.Add(Me.密碼_tb)
        Me.Controls.Add(Me.部門_cb)
        Me.Controls.Add(Me.職稱_cb)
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
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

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
