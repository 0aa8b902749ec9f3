<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 樣品報價控制表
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
        Me.SO_tb = New System.Windows.Forms.TextBox()
        Me.版次_tb = New System.Windows.Forms.TextBox()
        Me.項次_tb = New System.Windows.Forms.TextBox()
        Me.SEASON_tb = New System.Windows.Forms.TextBox()
        Me.CUST_tb = New System.Windows.Forms.TextBox()
        Me.FACTORY_tb = New System.Windows.Forms.TextBox()
        Me.STYLE_tb = New System.Windows.Forms.TextBox()
        Me.STYLENAME_tb = New System.Windows.Forms.TextBox()
        Me.COLOR_tb = New System.Windows.Forms.TextBox()
        Me.Materials_tb = New System.Windows.Forms.TextBox()
        Me.Outsole_tb = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'SO_tb
        '
        Me.SO_tb.Location = New System.Drawing.Point(12, 12)
        Me.SO_tb.Name = "SO_tb"
        Me.SO_tb.Size = New System.Drawing.Size(150, 23)
        Me.SO_tb.TabIndex = 0
        '
        '版次_tb
        '
        Me.版次_tb.Location = New System.Drawing.Point(12, 43)
        Me.版次_tb.Name = "版次_tb"
        Me.版次_tb.Size = New System.Drawing.Size(150, 23)
        Me.版次_tb.TabIndex = 1
        '
        '項次_tb
        '
        Me.項次_tb.Location = New System.Drawing.Point(12, 74)
        Me.項次_tb.Name = "項次_tb"
        Me.項次_tb.Size = New System.Drawing.Size(150, 23)
        Me.項次_tb.TabIndex = 2
        '
        'SEASON_tb
        '
        Me.SEASON_tb.Location = New System.Drawing.Point(12, 105)
        Me.SEASON_tb.Name = "SEASON_tb"
        Me.SEASON_tb.Size = New System.Drawing.Size(150, 23)
        Me.SEASON_tb.TabIndex = 3
        '
        'CUST_tb
        '
        Me.CUST_tb.Location = New System.Drawing.Point(12, 136)
        Me.CUST_tb.Name = "CUST_tb"
        Me.CUST_tb.Size = New System.Drawing.Size(150, 23)
        Me.CUST_tb.TabIndex = 4
        '
        'FACTORY_tb
        '
        Me.FACTORY_tb.Location = New System.Drawing.Point(12, 167)
        Me.FACTORY_tb.Name = "FACTORY_tb"
        Me.FACTORY_tb.Size = New System.Drawing.Size(150, 23)
        Me.FACTORY_tb.TabIndex = 5
        '
        'STYLE_tb
        '
        Me.STYLE_tb.Location = New System.Drawing.Point(12, 198)
        Me.STYLE_tb.Name = "STYLE_tb"
        Me.STYLE_tb.Size = New System.Drawing.Size(150, 23)
        Me.STYLE_tb.TabIndex = 6
        '
        'STYLENAME_tb
        '
        Me.STYLENAME_tb.Location = New System.Drawing.Point(12, 229)
        Me.STYLENAME_tb.Name = "STYLENAME_tb"
        Me.STYLENAME_tb.Size = New System.Drawing.Size(150, 23)
        Me.STYLENAME_tb.TabIndex = 7
        '
        'COLOR_tb
        '
        Me.COLOR_tb.Location = New System.Drawing.Point(12, 260)
        Me.COLOR_tb.Name = "COLOR_tb"
        Me.COLOR_tb.Size = New System.Drawing.Size(150, 23)
        Me.COLOR_tb.TabIndex = 8
        '
        'Materials_tb
        '
        Me.Materials_tb.Location = New System.Drawing.Point(12, 291)
        Me.Materials_tb.Name = "Materials_tb"
        Me.Materials_tb.Size = New System.Drawing.Size(150, 23)
        Me.Materials_tb.TabIndex = 9
        '
        'Outsole_tb
        '
        Me.Outsole_tb.Location = New System.Drawing.Point(12, 322)
        Me.Outsole_tb.Name = "Outsole_tb"
        Me.Outsole_tb.Size = New System.Drawing.Size(150, 23)
        Me.Outsole_tb.TabIndex = 10
        '
        '樣品報價控制表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1360, 681)
        Me.Controls.Add(Me.SO_tb)
        Me.Controls.Add(Me.版次_tb)
        Me.Controls.Add(Me.項次_tb)
        Me.Controls.Add(Me.SEASON_tb)
        Me.Controls.Add(Me.CUST_tb)
        Me.Controls.Add(Me.FACTORY_tb)
        Me.Controls.Add(Me.STYLE_tb)
        Me.Controls.Add(Me.STYLENAME_tb)
        Me.Controls.Add(Me.COLOR_tb)
        Me.Controls.Add(Me.Materials_tb)
        Me.Controls.Add(Me.Outsole_tb)
        Me.Name = "樣品報價控制表"
        Me.Text = "樣品報價控制表"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents SO_tb As TextBox
    Friend WithEvents 版次_tb As TextBox
    Friend WithEvents 項次_tb As TextBox
    Friend WithEvents SEASON_tb As TextBox
    Friend WithEvents CUST_tb As TextBox
    Friend WithEvents FACTORY_tb As TextBox
    Friend WithEvents STYLE_tb As TextBox
    Friend WithEvents STYLENAME_tb As TextBox
    Friend WithEvents COLOR_tb As TextBox
    Friend WithEvents Materials_tb As TextBox
    Friend WithEvents Outsole_tb As TextBox
End Class
