<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 列印_預告訂單
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(12, 50)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(760, 140)
        Me.DataGridView1.TabIndex = 11
        '
        'DataGridView2
        '
        Me.DataGridView2.Location = New System.Drawing.Point(12, 200)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(760, 140)
        Me.DataGridView2.TabIndex = 12
        '
        'DataGridView3
        '
        Me.DataGridView3.Location = New System.Drawing.Point(12, 350)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.Size = New System.Drawing.Size(760, 140)
        Me.DataGridView3.TabIndex = 13
        '
        'DataGridView4
        '
        Me.DataGridView4.Location = New System.Drawing.Point(12, 500)
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.Size = New System.Drawing.Size(760, 140)
        Me.DataGridView4.TabIndex = 14
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(780, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 140)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(12, 15)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "每頁3色"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(142, 15)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "每頁2色"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(272, 15)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox3.TabIndex = 3
        Me.CheckBox3.Text = "每頁4色"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(402, 15)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.Text = "BUYING+SELLING"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(532, 15)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox5.TabIndex = 5
        Me.CheckBox5.Text = "BUYING"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(662, 15)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(120, 24)
        Me.CheckBox6.TabIndex = 6
        Me.CheckBox6.Text = "SELLING"
        '
        '列印_預告訂單
        '
        Me.ClientSize = New System.Drawing.Size(990, 660)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DataGridView3)
        Me.Controls.Add(Me.DataGridView4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.CheckBox6)
        Me.Name = "列印_預告訂單"
        Me.Text = "列印_預告訂單"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
End Class
