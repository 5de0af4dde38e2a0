<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BinEdit
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pic_Bit7 = New System.Windows.Forms.PictureBox
        Me.pic_Bit6 = New System.Windows.Forms.PictureBox
        Me.pic_Bit5 = New System.Windows.Forms.PictureBox
        Me.pic_Bit4 = New System.Windows.Forms.PictureBox
        Me.pic_Bit3 = New System.Windows.Forms.PictureBox
        Me.pic_Bit2 = New System.Windows.Forms.PictureBox
        Me.pic_Bit1 = New System.Windows.Forms.PictureBox
        Me.pic_Bit0 = New System.Windows.Forms.PictureBox
        CType(Me.pic_Bit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Bit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Bit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Bit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Bit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Bit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Bit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Bit0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pic_Bit7
        '
        Me.pic_Bit7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Bit7.Location = New System.Drawing.Point(439, 280)
        Me.pic_Bit7.Name = "pic_Bit7"
        Me.pic_Bit7.Size = New System.Drawing.Size(10, 10)
        Me.pic_Bit7.TabIndex = 1
        Me.pic_Bit7.TabStop = False
        '
        'pic_Bit6
        '
        Me.pic_Bit6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Bit6.Location = New System.Drawing.Point(455, 280)
        Me.pic_Bit6.Name = "pic_Bit6"
        Me.pic_Bit6.Size = New System.Drawing.Size(10, 10)
        Me.pic_Bit6.TabIndex = 2
        Me.pic_Bit6.TabStop = False
        '
        'pic_Bit5
        '
        Me.pic_Bit5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Bit5.Location = New System.Drawing.Point(471, 280)
        Me.pic_Bit5.Name = "pic_Bit5"
        Me.pic_Bit5.Size = New System.Drawing.Size(10, 10)
        Me.pic_Bit5.TabIndex = 3
        Me.pic_Bit5.TabStop = False
        '
        'pic_Bit4
        '
        Me.pic_Bit4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Bit4.Location = New System.Drawing.Point(487, 280)
        Me.pic_Bit4.Name = "pic_Bit4"
        Me.pic_Bit4.Size = New System.Drawing.Size(10, 10)
        Me.pic_Bit4.TabIndex = 4
        Me.pic_Bit4.TabStop = False
        '
        'pic_Bit3
        '
        Me.pic_Bit3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Bit3.Location = New System.Drawing.Point(503, 280)
        Me.pic_Bit3.Name = "pic_Bit3"
        Me.pic_Bit3.Size = New System.Drawing.Size(10, 10)
        Me.pic_Bit3.TabIndex = 5
        Me.pic_Bit3.TabStop = False
        '
        'pic_Bit2
        '
        Me.pic_Bit2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Bit2.Location = New System.Drawing.Point(519, 280)
        Me.pic_Bit2.Name = "pic_Bit2"
        Me.pic_Bit2.Size = New System.Drawing.Size(10, 10)
        Me.pic_Bit2.TabIndex = 6
        Me.pic_Bit2.TabStop = False
        '
        'pic_Bit1
        '
        Me.pic_Bit1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Bit1.Location = New System.Drawing.Point(535, 280)
        Me.pic_Bit1.Name = "pic_Bit1"
        Me.pic_Bit1.Size = New System.Drawing.Size(10, 10)
        Me.pic_Bit1.TabIndex = 7
        Me.pic_Bit1.TabStop = False
        '
        'pic_Bit0
        '
        Me.pic_Bit0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Bit0.Location = New System.Drawing.Point(551, 280)
        Me.pic_Bit0.Name = "pic_Bit0"
        Me.pic_Bit0.Size = New System.Drawing.Size(10, 10)
        Me.pic_Bit0.TabIndex = 8
        Me.pic_Bit0.TabStop = False
        '
        'frm_BinEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 571)
        Me.Controls.Add(Me.pic_Bit0)
        Me.Controls.Add(Me.pic_Bit1)
        Me.Controls.Add(Me.pic_Bit2)
        Me.Controls.Add(Me.pic_Bit3)
        Me.Controls.Add(Me.pic_Bit4)
        Me.Controls.Add(Me.pic_Bit5)
        Me.Controls.Add(Me.pic_Bit6)
        Me.Controls.Add(Me.pic_Bit7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_BinEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frm_BinEdit"
        CType(Me.pic_Bit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Bit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Bit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Bit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Bit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Bit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Bit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Bit0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pic_Bit7 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Bit6 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Bit5 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Bit4 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Bit3 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Bit2 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Bit1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic_Bit0 As System.Windows.Forms.PictureBox
End Class
