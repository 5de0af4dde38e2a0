''' <summary>
''' Checks the state of frm_Main right after ShowMain: the listed ports, the preset fields and
''' counters, the saved records read back from My.Settings.ComInfo, and the size restored on
''' ResizeEnd.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartPresetsTheFieldsAndListsThePorts()
        Using form = ShowMain()
            Assert.Equal(SerialPort.GetPortNames(), form.cmb_SPN.Items.Cast(Of String)())
            Assert.Equal({"9600", "8", "1", "无"}, {form.cmb_Bnd.Text, form.cmb_DataBits.Text, form.cmb_StopBits.Text, form.cmb_ChkBit.Text})
            Assert.True(Until(Function() form.stlab_Time.Text.StartsWith("当前时间:")))
            Assert.Equal("已发送:0 Bytes", form.stlab_Sented.Text)
            Assert.Equal("已接收:0 Bytes", form.stlab_Arred.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SavedRecordsAreReadBackAndTheLastApplied()
        ' Records are separated by semicolons and their fields by commas. The last record, with
        ' 4800 and 1.5, is the one applied to the fields.
        Dim records = Port & ",115200,7,2,偶;" & Port & ",4800,6,1.5,空格"
        Using form = ShowMain(records)
            Assert.Equal({Port & ",115200,7,2,偶", Port & ",4800,6,1.5,空格"}, form.cmb_Record.Items.Cast(Of String)())
            Assert.Equal({Port, "4800", "6", "1.5", "空格"}, {form.cmb_SPN.Text, form.cmb_Bnd.Text, form.cmb_DataBits.Text, form.cmb_StopBits.Text, form.cmb_ChkBit.Text})
            ' ComInfo is blanked while the form is open. The check after disposal shows that the
            ' form writes its records back when it closes.
            Global.串口调试工具.My.MySettings.Default.ComInfo = ""
        End Using
        Assert.Equal(records, Global.串口调试工具.My.MySettings.Default.ComInfo)
    End Sub

    <Fact>
    Public Sub ResizeEndKeepsTheMinimumSize()
        Using form = ShowMain()
            form.Size = New Drawing.Size(800, 500)
            ' After the form is shrunk to 800 by 500, ResizeEnd sets it back to 1024 by 640.
            Raise(form, "ResizeEnd", EventArgs.Empty)
            Assert.Equal(New Drawing.Size(1024, 640), form.Size)
        End Using
    End Sub
End Class
