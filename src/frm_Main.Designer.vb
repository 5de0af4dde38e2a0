<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main))
        Me.gbx_ReData = New System.Windows.Forms.GroupBox
        Me.txt_RedataF = New System.Windows.Forms.TextBox
        Me.txt_ReData = New System.Windows.Forms.TextBox
        Me.spt_SRData = New System.IO.Ports.SerialPort(Me.components)
        Me.txt_SeData = New System.Windows.Forms.TextBox
        Me.btn_SeHex = New System.Windows.Forms.Button
        Me.btn_SeAsc = New System.Windows.Forms.Button
        Me.gbx_SeData = New System.Windows.Forms.GroupBox
        Me.chk_EnHex = New System.Windows.Forms.CheckBox
        Me.chk_KeyMode = New System.Windows.Forms.CheckBox
        Me.btn_ClrSentData = New System.Windows.Forms.Button
        Me.btn_ClrArrData = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btn_ClrRecord = New System.Windows.Forms.Button
        Me.cmb_Record = New System.Windows.Forms.ComboBox
        Me.cmb_ChkBit = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.btn_Close = New System.Windows.Forms.Button
        Me.btn_Open = New System.Windows.Forms.Button
        Me.cmb_StopBits = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmb_DataBits = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmb_Bnd = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmb_SPN = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.stb_Pro = New System.Windows.Forms.StatusStrip
        Me.stlab_ComSt = New System.Windows.Forms.ToolStripStatusLabel
        Me.stlab_Sented = New System.Windows.Forms.ToolStripStatusLabel
        Me.stlab_Arred = New System.Windows.Forms.ToolStripStatusLabel
        Me.stpb_Redata = New System.Windows.Forms.ToolStripProgressBar
        Me.stlab_Time = New System.Windows.Forms.ToolStripStatusLabel
        Me.tm_TimeUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.gbx_HexInput = New System.Windows.Forms.GroupBox
        Me.btn_LoadFormFile = New System.Windows.Forms.Button
        Me.btn_SaveToFile = New System.Windows.Forms.Button
        Me.btn_Set0 = New System.Windows.Forms.Button
        Me.btn_Set1 = New System.Windows.Forms.Button
        Me.Btn_Clr = New System.Windows.Forms.Button
        Me.btn_Cre = New System.Windows.Forms.Button
        Me.lst_HexData = New System.Windows.Forms.ListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt_Sented = New System.Windows.Forms.TextBox
        Me.sfd_SaveHexToFile = New System.Windows.Forms.SaveFileDialog
        Me.ofd_LoadHexFile = New System.Windows.Forms.OpenFileDialog
        Me.gbx_ReData.SuspendLayout()
        Me.gbx_SeData.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.stb_Pro.SuspendLayout()
        Me.gbx_HexInput.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbx_ReData
        '
        Me.gbx_ReData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbx_ReData.Controls.Add(Me.txt_RedataF)
        Me.gbx_ReData.Controls.Add(Me.txt_ReData)
        Me.gbx_ReData.Location = New System.Drawing.Point(12, 12)
        Me.gbx_ReData.Name = "gbx_ReData"
        Me.gbx_ReData.Size = New System.Drawing.Size(872, 187)
        Me.gbx_ReData.TabIndex = 0
        Me.gbx_ReData.TabStop = False
        Me.gbx_ReData.Text = "已接收数据"
        '
        'txt_RedataF
        '
        Me.txt_RedataF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txt_RedataF.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_RedataF.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_RedataF.Location = New System.Drawing.Point(8, 20)
        Me.txt_RedataF.Multiline = True
        Me.txt_RedataF.Name = "txt_RedataF"
        Me.txt_RedataF.ReadOnly = True
        Me.txt_RedataF.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_RedataF.Size = New System.Drawing.Size(157, 159)
        Me.txt_RedataF.TabIndex = 2
        '
        'txt_ReData
        '
        Me.txt_ReData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txt_ReData.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txt_ReData.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_ReData.Location = New System.Drawing.Point(171, 20)
        Me.txt_ReData.Multiline = True
        Me.txt_ReData.Name = "txt_ReData"
        Me.txt_ReData.ReadOnly = True
        Me.txt_ReData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_ReData.Size = New System.Drawing.Size(689, 159)
        Me.txt_ReData.TabIndex = 1
        '
        'spt_SRData
        '
        '
        'txt_SeData
        '
        Me.txt_SeData.Anchor = CType((System.Windows.Forms.AnchorStyles.Left _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_SeData.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_SeData.Location = New System.Drawing.Point(8, 20)
        Me.txt_SeData.MaxLength = 99999
        Me.txt_SeData.Multiline = True
        Me.txt_SeData.Name = "txt_SeData"
        Me.txt_SeData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_SeData.Size = New System.Drawing.Size(852, 105)
        Me.txt_SeData.TabIndex = 0
        '
        'btn_SeHex
        '
        Me.btn_SeHex.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_SeHex.Location = New System.Drawing.Point(5, 380)
        Me.btn_SeHex.Name = "btn_SeHex"
        Me.btn_SeHex.Size = New System.Drawing.Size(102, 21)
        Me.btn_SeHex.TabIndex = 10
        Me.btn_SeHex.Text = "发送数字"
        Me.btn_SeHex.UseVisualStyleBackColor = True
        '
        'btn_SeAsc
        '
        Me.btn_SeAsc.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn_SeAsc.Location = New System.Drawing.Point(611, 131)
        Me.btn_SeAsc.Name = "btn_SeAsc"
        Me.btn_SeAsc.Size = New System.Drawing.Size(79, 21)
        Me.btn_SeAsc.TabIndex = 11
        Me.btn_SeAsc.Text = "发送文本"
        Me.btn_SeAsc.UseVisualStyleBackColor = True
        '
        'gbx_SeData
        '
        Me.gbx_SeData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_SeData.Controls.Add(Me.chk_EnHex)
        Me.gbx_SeData.Controls.Add(Me.chk_KeyMode)
        Me.gbx_SeData.Controls.Add(Me.btn_ClrSentData)
        Me.gbx_SeData.Controls.Add(Me.btn_ClrArrData)
        Me.gbx_SeData.Controls.Add(Me.btn_SeAsc)
        Me.gbx_SeData.Controls.Add(Me.txt_SeData)
        Me.gbx_SeData.Enabled = False
        Me.gbx_SeData.Location = New System.Drawing.Point(12, 367)
        Me.gbx_SeData.Name = "gbx_SeData"
        Me.gbx_SeData.Size = New System.Drawing.Size(872, 159)
        Me.gbx_SeData.TabIndex = 1
        Me.gbx_SeData.TabStop = False
        Me.gbx_SeData.Text = "发送ASCII文本"
        '
        'chk_EnHex
        '
        Me.chk_EnHex.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chk_EnHex.AutoSize = True
        Me.chk_EnHex.Location = New System.Drawing.Point(433, 135)
        Me.chk_EnHex.Name = "chk_EnHex"
        Me.chk_EnHex.Size = New System.Drawing.Size(90, 16)
        Me.chk_EnHex.TabIndex = 17
        Me.chk_EnHex.Text = "进行HEX转换"
        Me.chk_EnHex.UseVisualStyleBackColor = True
        '
        'chk_KeyMode
        '
        Me.chk_KeyMode.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.chk_KeyMode.AutoSize = True
        Me.chk_KeyMode.Location = New System.Drawing.Point(529, 135)
        Me.chk_KeyMode.Name = "chk_KeyMode"
        Me.chk_KeyMode.Size = New System.Drawing.Size(72, 16)
        Me.chk_KeyMode.TabIndex = 16
        Me.chk_KeyMode.Text = "键盘模式"
        Me.chk_KeyMode.UseVisualStyleBackColor = True
        '
        'btn_ClrSentData
        '
        Me.btn_ClrSentData.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn_ClrSentData.Location = New System.Drawing.Point(781, 131)
        Me.btn_ClrSentData.Name = "btn_ClrSentData"
        Me.btn_ClrSentData.Size = New System.Drawing.Size(79, 21)
        Me.btn_ClrSentData.TabIndex = 15
        Me.btn_ClrSentData.Text = "清空已发送"
        Me.btn_ClrSentData.UseVisualStyleBackColor = True
        '
        'btn_ClrArrData
        '
        Me.btn_ClrArrData.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn_ClrArrData.Location = New System.Drawing.Point(696, 131)
        Me.btn_ClrArrData.Name = "btn_ClrArrData"
        Me.btn_ClrArrData.Size = New System.Drawing.Size(79, 21)
        Me.btn_ClrArrData.TabIndex = 14
        Me.btn_ClrArrData.Text = "清空已接收"
        Me.btn_ClrArrData.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.GroupBox1.Controls.Add(Me.btn_ClrRecord)
        Me.GroupBox1.Controls.Add(Me.cmb_Record)
        Me.GroupBox1.Controls.Add(Me.cmb_ChkBit)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.btn_Close)
        Me.GroupBox1.Controls.Add(Me.btn_Open)
        Me.GroupBox1.Controls.Add(Me.cmb_StopBits)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cmb_DataBits)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmb_Bnd)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmb_SPN)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(12, 532)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(992, 53)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "串口设置"
        '
        'btn_ClrRecord
        '
        Me.btn_ClrRecord.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btn_ClrRecord.Location = New System.Drawing.Point(921, 20)
        Me.btn_ClrRecord.Name = "btn_ClrRecord"
        Me.btn_ClrRecord.Size = New System.Drawing.Size(64, 20)
        Me.btn_ClrRecord.TabIndex = 20
        Me.btn_ClrRecord.Text = "清空记录"
        Me.btn_ClrRecord.UseVisualStyleBackColor = True
        '
        'cmb_Record
        '
        Me.cmb_Record.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmb_Record.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Record.FormattingEnabled = True
        Me.cmb_Record.Location = New System.Drawing.Point(739, 20)
        Me.cmb_Record.Name = "cmb_Record"
        Me.cmb_Record.Size = New System.Drawing.Size(176, 20)
        Me.cmb_Record.TabIndex = 19
        '
        'cmb_ChkBit
        '
        Me.cmb_ChkBit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_ChkBit.FormattingEnabled = True
        Me.cmb_ChkBit.Items.AddRange(New Object() {"无", "偶", "奇", "标志", "空格"})
        Me.cmb_ChkBit.Location = New System.Drawing.Point(511, 20)
        Me.cmb_ChkBit.Name = "cmb_ChkBit"
        Me.cmb_ChkBit.Size = New System.Drawing.Size(46, 20)
        Me.cmb_ChkBit.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(464, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "校验位"
        '
        'btn_Close
        '
        Me.btn_Close.Location = New System.Drawing.Point(650, 20)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(80, 20)
        Me.btn_Close.TabIndex = 16
        Me.btn_Close.Text = "关闭串口"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'btn_Open
        '
        Me.btn_Open.Location = New System.Drawing.Point(563, 20)
        Me.btn_Open.Name = "btn_Open"
        Me.btn_Open.Size = New System.Drawing.Size(81, 20)
        Me.btn_Open.TabIndex = 15
        Me.btn_Open.Text = "打开串口"
        Me.btn_Open.UseVisualStyleBackColor = True
        '
        'cmb_StopBits
        '
        Me.cmb_StopBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_StopBits.FormattingEnabled = True
        Me.cmb_StopBits.Items.AddRange(New Object() {"1", "1.5", "2"})
        Me.cmb_StopBits.Location = New System.Drawing.Point(415, 20)
        Me.cmb_StopBits.Name = "cmb_StopBits"
        Me.cmb_StopBits.Size = New System.Drawing.Size(43, 20)
        Me.cmb_StopBits.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(368, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "停止位"
        '
        'cmb_DataBits
        '
        Me.cmb_DataBits.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_DataBits.FormattingEnabled = True
        Me.cmb_DataBits.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.cmb_DataBits.Location = New System.Drawing.Point(329, 20)
        Me.cmb_DataBits.Name = "cmb_DataBits"
        Me.cmb_DataBits.Size = New System.Drawing.Size(33, 20)
        Me.cmb_DataBits.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(282, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "数据位"
        '
        'cmb_Bnd
        '
        Me.cmb_Bnd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_Bnd.FormattingEnabled = True
        Me.cmb_Bnd.Items.AddRange(New Object() {"110", "300", "1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200", "230400", "460800", "921600"})
        Me.cmb_Bnd.Location = New System.Drawing.Point(176, 20)
        Me.cmb_Bnd.Name = "cmb_Bnd"
        Me.cmb_Bnd.Size = New System.Drawing.Size(100, 20)
        Me.cmb_Bnd.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(129, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "波特率"
        '
        'cmb_SPN
        '
        Me.cmb_SPN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_SPN.FormattingEnabled = True
        Me.cmb_SPN.Location = New System.Drawing.Point(41, 20)
        Me.cmb_SPN.Name = "cmb_SPN"
        Me.cmb_SPN.Size = New System.Drawing.Size(82, 20)
        Me.cmb_SPN.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "串口"
        '
        'stb_Pro
        '
        Me.stb_Pro.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stlab_ComSt, Me.stlab_Sented, Me.stlab_Arred, Me.stpb_Redata, Me.stlab_Time})
        Me.stb_Pro.Location = New System.Drawing.Point(0, 588)
        Me.stb_Pro.Name = "stb_Pro"
        Me.stb_Pro.Size = New System.Drawing.Size(1016, 22)
        Me.stb_Pro.TabIndex = 3
        Me.stb_Pro.Text = "StatusStrip1"
        '
        'stlab_ComSt
        '
        Me.stlab_ComSt.AutoSize = False
        Me.stlab_ComSt.Name = "stlab_ComSt"
        Me.stlab_ComSt.Size = New System.Drawing.Size(120, 17)
        Me.stlab_ComSt.Text = "串口未打开"
        Me.stlab_ComSt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlab_Sented
        '
        Me.stlab_Sented.AutoSize = False
        Me.stlab_Sented.Name = "stlab_Sented"
        Me.stlab_Sented.Size = New System.Drawing.Size(180, 17)
        Me.stlab_Sented.Text = "已发送:0Bytes"
        Me.stlab_Sented.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stlab_Arred
        '
        Me.stlab_Arred.AutoSize = False
        Me.stlab_Arred.Name = "stlab_Arred"
        Me.stlab_Arred.Size = New System.Drawing.Size(180, 17)
        Me.stlab_Arred.Text = "已接收:0Bytes"
        Me.stlab_Arred.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'stpb_Redata
        '
        Me.stpb_Redata.Name = "stpb_Redata"
        Me.stpb_Redata.Size = New System.Drawing.Size(330, 16)
        '
        'stlab_Time
        '
        Me.stlab_Time.AutoSize = False
        Me.stlab_Time.Name = "stlab_Time"
        Me.stlab_Time.Size = New System.Drawing.Size(180, 17)
        Me.stlab_Time.Text = "ToolStripStatusLabel1"
        Me.stlab_Time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tm_TimeUpdate
        '
        Me.tm_TimeUpdate.Enabled = True
        Me.tm_TimeUpdate.Interval = 50
        '
        'gbx_HexInput
        '
        Me.gbx_HexInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbx_HexInput.Controls.Add(Me.btn_LoadFormFile)
        Me.gbx_HexInput.Controls.Add(Me.btn_SaveToFile)
        Me.gbx_HexInput.Controls.Add(Me.btn_Set0)
        Me.gbx_HexInput.Controls.Add(Me.btn_Set1)
        Me.gbx_HexInput.Controls.Add(Me.Btn_Clr)
        Me.gbx_HexInput.Controls.Add(Me.btn_SeHex)
        Me.gbx_HexInput.Controls.Add(Me.btn_Cre)
        Me.gbx_HexInput.Controls.Add(Me.lst_HexData)
        Me.gbx_HexInput.Enabled = False
        Me.gbx_HexInput.Location = New System.Drawing.Point(890, 12)
        Me.gbx_HexInput.Name = "gbx_HexInput"
        Me.gbx_HexInput.Size = New System.Drawing.Size(114, 514)
        Me.gbx_HexInput.TabIndex = 4
        Me.gbx_HexInput.TabStop = False
        Me.gbx_HexInput.Text = "发送数字"
        '
        'btn_LoadFormFile
        '
        Me.btn_LoadFormFile.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_LoadFormFile.Location = New System.Drawing.Point(6, 434)
        Me.btn_LoadFormFile.Name = "btn_LoadFormFile"
        Me.btn_LoadFormFile.Size = New System.Drawing.Size(102, 21)
        Me.btn_LoadFormFile.TabIndex = 21
        Me.btn_LoadFormFile.Text = "从文件载入"
        Me.btn_LoadFormFile.UseVisualStyleBackColor = True
        '
        'btn_SaveToFile
        '
        Me.btn_SaveToFile.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_SaveToFile.Location = New System.Drawing.Point(6, 407)
        Me.btn_SaveToFile.Name = "btn_SaveToFile"
        Me.btn_SaveToFile.Size = New System.Drawing.Size(102, 21)
        Me.btn_SaveToFile.TabIndex = 20
        Me.btn_SaveToFile.Text = "保存到文件"
        Me.btn_SaveToFile.UseVisualStyleBackColor = True
        '
        'btn_Set0
        '
        Me.btn_Set0.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_Set0.Location = New System.Drawing.Point(61, 488)
        Me.btn_Set0.Name = "btn_Set0"
        Me.btn_Set0.Size = New System.Drawing.Size(46, 20)
        Me.btn_Set0.TabIndex = 19
        Me.btn_Set0.Text = "置00"
        Me.btn_Set0.UseVisualStyleBackColor = True
        '
        'btn_Set1
        '
        Me.btn_Set1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_Set1.Location = New System.Drawing.Point(6, 487)
        Me.btn_Set1.Name = "btn_Set1"
        Me.btn_Set1.Size = New System.Drawing.Size(46, 20)
        Me.btn_Set1.TabIndex = 18
        Me.btn_Set1.Text = "置FF"
        Me.btn_Set1.UseVisualStyleBackColor = True
        '
        'Btn_Clr
        '
        Me.Btn_Clr.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Btn_Clr.Location = New System.Drawing.Point(61, 461)
        Me.Btn_Clr.Name = "Btn_Clr"
        Me.Btn_Clr.Size = New System.Drawing.Size(46, 20)
        Me.Btn_Clr.TabIndex = 17
        Me.Btn_Clr.Text = "清空"
        Me.Btn_Clr.UseVisualStyleBackColor = True
        '
        'btn_Cre
        '
        Me.btn_Cre.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btn_Cre.Location = New System.Drawing.Point(6, 461)
        Me.btn_Cre.Name = "btn_Cre"
        Me.btn_Cre.Size = New System.Drawing.Size(46, 20)
        Me.btn_Cre.TabIndex = 16
        Me.btn_Cre.Text = "生成"
        Me.btn_Cre.UseVisualStyleBackColor = True
        '
        'lst_HexData
        '
        Me.lst_HexData.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lst_HexData.FormattingEnabled = True
        Me.lst_HexData.ItemHeight = 12
        Me.lst_HexData.Location = New System.Drawing.Point(6, 20)
        Me.lst_HexData.Name = "lst_HexData"
        Me.lst_HexData.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lst_HexData.Size = New System.Drawing.Size(101, 352)
        Me.lst_HexData.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txt_Sented)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 205)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(872, 156)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "已发送数据"
        '
        'txt_Sented
        '
        Me.txt_Sented.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Sented.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Sented.Location = New System.Drawing.Point(8, 20)
        Me.txt_Sented.MaxLength = 99999
        Me.txt_Sented.Multiline = True
        Me.txt_Sented.Name = "txt_Sented"
        Me.txt_Sented.ReadOnly = True
        Me.txt_Sented.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt_Sented.Size = New System.Drawing.Size(852, 130)
        Me.txt_Sented.TabIndex = 12
        '
        'sfd_SaveHexToFile
        '
        Me.sfd_SaveHexToFile.Filter = "SDT文件|*.SDT"
        Me.sfd_SaveHexToFile.Title = "保存数据到文件"
        '
        'ofd_LoadHexFile
        '
        Me.ofd_LoadHexFile.Filter = "SDT文件|*.SDT"
        Me.ofd_LoadHexFile.Title = "载入SDT文件"
        '
        'frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(1016, 610)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.gbx_HexInput)
        Me.Controls.Add(Me.stb_Pro)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbx_SeData)
        Me.Controls.Add(Me.gbx_ReData)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "串口调试工具"
        Me.gbx_ReData.ResumeLayout(False)
        Me.gbx_ReData.PerformLayout()
        Me.gbx_SeData.ResumeLayout(False)
        Me.gbx_SeData.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.stb_Pro.ResumeLayout(False)
        Me.stb_Pro.PerformLayout()
        Me.gbx_HexInput.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbx_ReData As System.Windows.Forms.GroupBox
    Friend WithEvents txt_ReData As System.Windows.Forms.TextBox
    Public WithEvents spt_SRData As System.IO.Ports.SerialPort
    Friend WithEvents txt_SeData As System.Windows.Forms.TextBox
    Friend WithEvents btn_SeHex As System.Windows.Forms.Button
    Friend WithEvents btn_SeAsc As System.Windows.Forms.Button
    Friend WithEvents gbx_SeData As System.Windows.Forms.GroupBox
    Friend WithEvents btn_ClrSentData As System.Windows.Forms.Button
    Friend WithEvents btn_ClrArrData As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents stb_Pro As System.Windows.Forms.StatusStrip
    Friend WithEvents cmb_SPN As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_Bnd As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_DataBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmb_StopBits As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_Open As System.Windows.Forms.Button
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents stlab_ComSt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlab_Sented As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlab_Arred As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents stlab_Time As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tm_TimeUpdate As System.Windows.Forms.Timer
    Friend WithEvents gbx_HexInput As System.Windows.Forms.GroupBox
    Friend WithEvents lst_HexData As System.Windows.Forms.ListBox
    Friend WithEvents Btn_Clr As System.Windows.Forms.Button
    Friend WithEvents btn_Cre As System.Windows.Forms.Button
    Friend WithEvents btn_Set0 As System.Windows.Forms.Button
    Friend WithEvents btn_Set1 As System.Windows.Forms.Button
    Friend WithEvents txt_RedataF As System.Windows.Forms.TextBox
    Friend WithEvents stpb_Redata As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents cmb_ChkBit As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_Sented As System.Windows.Forms.TextBox
    Friend WithEvents cmb_Record As System.Windows.Forms.ComboBox
    Friend WithEvents btn_ClrRecord As System.Windows.Forms.Button
    Friend WithEvents chk_KeyMode As System.Windows.Forms.CheckBox
    Friend WithEvents btn_LoadFormFile As System.Windows.Forms.Button
    Friend WithEvents btn_SaveToFile As System.Windows.Forms.Button
    Friend WithEvents sfd_SaveHexToFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ofd_LoadHexFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chk_EnHex As System.Windows.Forms.CheckBox

End Class
