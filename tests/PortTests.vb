''' <summary>
''' Checks how frm_Main opens and closes the serial port, records its settings, and moves data
''' through the open port. Tests set the combo boxes and click buttons as a user would, then read
''' the SerialPort spt_SRData and the status labels. They also talk to the far end opened by
''' DeviceEnd. Bytes the form writes are read back with ReadBytes. Bytes the device writes are
''' awaited with Until, because the form shows them only after its receive path and timers run.
''' </summary>
Public Class PortTests
    <Fact>
    Public Sub OpenUsesTheChosenSettingsAndLocksTheFields()
        Using form = ShowMain()
            ' The port name is set once; each pass of the loop changes only baud, data bits, stop
            ' bits and parity.
            form.cmb_SPN.Text = Port
            ' Each tuple pairs the combo texts with the StopBits and Parity values the port must
            ' end up with. For example, stop-bit text 1.5 must give OnePointFive, and the four
            ' parity words must give Even, Odd, Mark and Space.
            For Each setting In {({"115200", "7", "2", "偶"}, StopBits.Two, Parity.Even),
                                 ({"4800", "6", "1.5", "奇"}, StopBits.OnePointFive, Parity.Odd),
                                 ({"9600", "8", "1", "标志"}, StopBits.One, Parity.Mark),
                                 ({"9600", "8", "1", "空格"}, StopBits.One, Parity.Space)}
                form.cmb_Bnd.Text = setting.Item1(0)
                form.cmb_DataBits.Text = setting.Item1(1)
                form.cmb_StopBits.Text = setting.Item1(2)
                form.cmb_ChkBit.Text = setting.Item1(3)
                form.btn_Open.PerformClick()
                Assert.True(form.spt_SRData.IsOpen)
                ' All five port properties are compared in one tuple, so a failure shows every
                ' value that differs.
                Assert.Equal((Port, CInt(setting.Item1(0)), CInt(setting.Item1(1)), setting.Item2, setting.Item3),
                             (form.spt_SRData.PortName, form.spt_SRData.BaudRate, form.spt_SRData.DataBits, form.spt_SRData.StopBits, form.spt_SRData.Parity))
                ' While the port is open, the port, baud, data-bit and stop-bit boxes are
                ' disabled, and the send and Hex groups are enabled.
                Assert.False(form.cmb_SPN.Enabled Or form.cmb_Bnd.Enabled Or form.cmb_DataBits.Enabled Or form.cmb_StopBits.Enabled)
                Assert.True(form.gbx_SeData.Enabled And form.gbx_HexInput.Enabled)
                Assert.Equal("串口" & Port & "已打开", form.stlab_ComSt.Text)
                ' A second Open on an open port only warns. The Close that follows lets the next
                ' pass apply new settings.
                Assert.Equal({"串口已打开！"}, Answering(AddressOf form.btn_Open.PerformClick))
                form.btn_Close.PerformClick()
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OpenFailureGivesTheReasonAndLeavesTheFieldsFree()
        Using form = ShowMain()
            ' The name is added as an item and chosen, but no port of that name can be opened.
            form.cmb_SPN.Items.Add("/dev/ttyUSB9")
            form.cmb_SPN.Text = "/dev/ttyUSB9"
            Dim messages = Answering(AddressOf form.btn_Open.PerformClick)
            ' The length check requires some reason text after the fixed prefix, not the prefix
            ' alone.
            Assert.StartsWith("错误：打开串口失败！原因：", messages.Single())
            Assert.True(messages.Single().Length > "错误：打开串口失败！原因：".Length)
            Assert.True(form.cmb_SPN.Enabled)
            Assert.False(form.gbx_SeData.Enabled)
            ' A failed open leaves no record behind.
            Assert.Empty(form.cmb_Record.Items)
        End Using
    End Sub

    <Fact>
    Public Sub CloseFreesTheFieldsAndClosingTwiceWarns()
        Using form = OpenPort(ShowMain())
            form.btn_Close.PerformClick()
            Assert.False(form.spt_SRData.IsOpen)
            Assert.True(form.cmb_SPN.Enabled And form.cmb_Bnd.Enabled And form.cmb_DataBits.Enabled And form.cmb_StopBits.Enabled)
            Assert.False(form.gbx_SeData.Enabled Or form.gbx_HexInput.Enabled)
            Assert.Equal("串口未打开", form.stlab_ComSt.Text)
            Assert.Equal({"串口未打开！"}, Answering(AddressOf form.btn_Close.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub EachNewSettingIsRecordedOnceAndAChosenRecordFillsTheFields()
        ' OpenPort and this second Open both use the 9600,8,1 defaults, yet only one record
        ' results. Changing baud and parity then adds a second record after it.
        Using form = OpenPort(ShowMain())
            form.btn_Close.PerformClick()
            form.btn_Open.PerformClick()
            form.btn_Close.PerformClick()
            form.cmb_Bnd.Text = "115200"
            form.cmb_ChkBit.Text = "偶"
            form.btn_Open.PerformClick()
            Assert.Equal({Port & ",9600,8,1,无", Port & ",115200,8,1,偶"}, form.cmb_Record.Items.Cast(Of String)())

            ' While the port is open, choosing record 0 and raising DropDownClosed does not touch
            ' the fields: baud stays 115200.
            form.cmb_Record.SelectedIndex = 0
            Raise(form.cmb_Record, "DropDownClosed", EventArgs.Empty)
            Assert.Equal("115200", form.cmb_Bnd.Text)
            ' Once the port is closed, the same event applies record 0 and restores the defaults.
            form.btn_Close.PerformClick()
            Raise(form.cmb_Record, "DropDownClosed", EventArgs.Empty)
            Assert.Equal({Port, "9600", "8", "1", "无"}, {form.cmb_SPN.Text, form.cmb_Bnd.Text, form.cmb_DataBits.Text, form.cmb_StopBits.Text, form.cmb_ChkBit.Text})

            ' Clearing asks for confirmation. Answering accepts it, which empties both the record
            ' list and the saved ComInfo setting.
            Assert.Equal({"是否真的要清空所有串口设置信息？"}, Answering(AddressOf form.btn_ClrRecord.PerformClick))
            Assert.Empty(form.cmb_Record.Items)
            Assert.Equal("", Global.串口调试工具.My.MySettings.Default.ComInfo)
        End Using
    End Sub

    <Fact>
    Public Sub SendTextGoesOutShownAndCounted()
        ' Hi 1 goes out as 4 ASCII bytes and is echoed to the sent view, and the entry box is
        ' cleared.
        Using device = DeviceEnd(), form = OpenPort(ShowMain())
            form.txt_SeData.Text = "Hi 1"
            form.btn_SeAsc.PerformClick()
            Assert.Equal("Hi 1", Text.Encoding.ASCII.GetString(ReadBytes(device, 4)))
            Assert.Equal("Hi 1", form.txt_Sented.Text)
            Assert.Equal("", form.txt_SeData.Text)
            Assert.True(Until(Function() form.stlab_Sented.Text = "已发送:4 Bytes"))
        End Using
    End Sub

    <Fact>
    Public Sub KeyboardModeSendsEachKeyAtOnce()
        Using device = DeviceEnd(), form = OpenPort(ShowMain())
            ' Raising Click through OnClick toggles the check box. That switches on key mode and
            ' disables the send button.
            Raise(form.chk_KeyMode, "Click", EventArgs.Empty)
            Assert.True(form.chk_KeyMode.Checked)
            Assert.False(form.btn_SeAsc.Enabled)
            ' In key mode each KeyPress is written at once as one byte; A gives 0x41.
            Raise(form.txt_SeData, "KeyPress", New KeyPressEventArgs("A"c))
            Assert.Equal({CByte(&H41)}, ReadBytes(device, 1))
            Assert.Equal("A", form.txt_Sented.Text)
            ' Under a Chinese code page Asc gives a character from an input method as two bytes.
            Dim culture = Threading.Thread.CurrentThread.CurrentCulture
            ' The original culture is put back in Finally so that later tests run under it.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("zh-CN")
            Try
                Raise(form.txt_SeData, "KeyPress", New KeyPressEventArgs("中"c))
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Try
            ' The device reads a single ? byte for that key, and the sent view shows it after A.
            Assert.Equal({CByte(Asc("?"))}, ReadBytes(device, 1))
            Assert.Equal("A?", form.txt_Sented.Text)
            ' A second Click turns key mode off and enables the send button again.
            Raise(form.chk_KeyMode, "Click", EventArgs.Empty)
            Assert.True(form.btn_SeAsc.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ReceivedBytesShowAsTextAndNumberedHexLines()
        Using device = DeviceEnd(), form = OpenPort(ShowMain())
            ' Records the thread behind every TextChanged on both receive views. The check after
            ' the first data requires that all updates ran on the test's own UI thread.
            Dim writers As New HashSet(Of Integer)
            AddHandler form.txt_ReData.TextChanged, Sub() writers.Add(Threading.Thread.CurrentThread.ManagedThreadId)
            AddHandler form.txt_RedataF.TextChanged, Sub() writers.Add(Threading.Thread.CurrentThread.ManagedThreadId)
            ' With Hex display on, each byte adds a line: a seven-digit count, the 0x byte and the
            ' character in quotes. For 0x01 the quotes are empty.
            form.chk_EnHex.Checked = True
            device.Write("AB")
            Assert.True(Until(Function() form.txt_ReData.Text = "AB"))
            Assert.Equal({Threading.Thread.CurrentThread.ManagedThreadId}, writers)
            device.Write({CByte(1)}, 0, 1)
            Assert.True(Until(Function() form.txt_ReData.Text = "AB" & Chr(1)))
            Assert.Equal("0000001  0x41  'A'" & vbCrLf & "0000002  0x42  'B'" & vbCrLf & "0000003  0x01  ''" & vbCrLf, form.txt_RedataF.Text)
            Assert.True(Until(Function() form.stlab_Arred.Text = "已接收:3 Bytes"))

            ' With Hex display off, the text view still takes the C. The Hex view is only checked
            ' to still end on a complete line.
            form.chk_EnHex.Checked = False
            device.Write("C")
            Assert.True(Until(Function() form.txt_ReData.Text = "AB" & Chr(1) & "C"))
            Assert.EndsWith("'" & vbCrLf, form.txt_RedataF.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearingEmptiesTheViewsAndRestartsTheNumbering()
        Using device = DeviceEnd(), form = OpenPort(ShowMain())
            form.chk_EnHex.Checked = True
            device.Write("AB")
            Assert.True(Until(Function() form.txt_ReData.Text = "AB"))
            ' Clearing empties both receive views and restarts the line count, so the next byte,
            ' Z, is numbered 0000001.
            form.btn_ClrArrData.PerformClick()
            Assert.Equal("", form.txt_ReData.Text & form.txt_RedataF.Text)
            device.Write("Z")
            Assert.True(Until(Function() form.txt_RedataF.Text = "0000001  0x5A  'Z'" & vbCrLf))

            form.txt_SeData.Text = "x"
            form.btn_SeAsc.PerformClick()
            ' Clearing the sent view also resets the sent counter, which Until waits to read 0
            ' Bytes.
            form.btn_ClrSentData.PerformClick()
            Assert.Equal("", form.txt_Sented.Text)
            Assert.True(Until(Function() form.stlab_Sented.Text = "已发送:0 Bytes"))
        End Using
    End Sub
End Class
