''' <summary>
''' Checks the Hex list panel of frm_Main. Each test opens a form on Port through the harness,
''' clicks the create, edit, set and clear controls, and answers their dialogs with Answering. The
''' list items are then compared with strings made of a four-digit number, a colon and a 0x byte.
''' Sending writes the bytes to the device end, where ReadBytes reads them back. Save and load
''' round-trip the items through .SDT files kept in a throwaway temp folder.
''' </summary>
Public Class HexListTests
    ''' <summary>
    ''' Copies the list box items as strings so xUnit can compare them as a sequence with the
    ''' expected arrays.
    ''' </summary>
    Private Shared Function Items(form As frm_Main) As String()
        Return form.lst_HexData.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Public Sub GenerateMakesNumberedZeroItemsWithinTheRange()
        Using form = OpenPort(ShowMain())
            ' Answering types 4 into the count prompt. No message box is expected, and the list
            ' fills with items 0001 to 0004, each 0x00.
            Assert.Empty(Answering(AddressOf form.btn_Cre.PerformClick, "4"))
            Assert.Equal({"0001:0x00", "0002:0x00", "0003:0x00", "0004:0x00"}, Items(form))
            ' 10000 is outside 1-9999, so the form shows the range message and prompts again. The
            ' second prompt gets 0, which brings no second message and leaves the 4 items as they
            ' were. Answering itself asserts that both inputs were used.
            Dim messages = Answering(AddressOf form.btn_Cre.PerformClick, "10000", "0")
            Assert.Equal({"输入错误，数目范围应在:1-9999之间！请重新输入"}, messages)
            Assert.Equal(4, form.lst_HexData.Items.Count)
            form.Btn_Clr.PerformClick()
            Assert.Empty(Items(form))
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickEditsTheSelectedItem()
        Using form = OpenPort(ShowMain())
            Answering(AddressOf form.btn_Cre.PerformClick, "2")
            ' Double-click has no PerformClick, so it is raised through OnDoubleClick. With no
            ' item selected, the form only warns.
            Dim doubleClick As Action = Sub() Raise(form.lst_HexData, "DoubleClick", EventArgs.Empty)
            Assert.Equal({"您还没有选中任何项目！"}, Answering(doubleClick))
            form.lst_HexData.SelectedIndex = 1
            ' Typing a for item 2 stores it upper-cased and padded to two digits: 0x0A.
            Assert.Empty(Answering(doubleClick, "a"))
            Assert.Equal({"0001:0x00", "0002:0x0A"}, Items(form))
            form.lst_HexData.SelectedIndex = 1
            ' An entry of 3fz yields 0x3F with no message, so the trailing z is dropped.
            Assert.Empty(Answering(doubleClick, "3fz"))
            Assert.Equal({"0001:0x00", "0002:0x3F"}, Items(form))
            form.lst_HexData.SelectedIndex = 0
            ' An empty entry gives the empty-input message, and item 1 keeps 0x00.
            Assert.Equal({"输入数据不能为空！"}, Answering(doubleClick, ""))
            Assert.Equal({"0001:0x00", "0002:0x3F"}, Items(form))
        End Using
    End Sub

    <Fact>
    Public Sub SetFFAndSet00ChangeOnlyTheSelectedItems()
        Using form = OpenPort(ShowMain())
            Answering(AddressOf form.btn_Cre.PerformClick, "4")
            ' With nothing selected, both set buttons warn and change no item.
            Assert.Equal({"您还没有选定任何项目！"}, Answering(AddressOf form.btn_Set1.PerformClick))
            Assert.Equal({"您还没有选定任何项目！"}, Answering(AddressOf form.btn_Set0.PerformClick))
            ' Indices 1 and 3 (items 0002 and 0004) are selected, so Set FF changes just those
            ' two.
            form.lst_HexData.SetSelected(1, True)
            form.lst_HexData.SetSelected(3, True)
            form.btn_Set1.PerformClick()
            Assert.Equal({"0001:0x00", "0002:0xFF", "0003:0x00", "0004:0xFF"}, Items(form))
            ' Only index 3 stays selected, so Set 00 resets item 0004 while item 0002 keeps 0xFF.
            form.lst_HexData.ClearSelected()
            form.lst_HexData.SetSelected(3, True)
            form.btn_Set0.PerformClick()
            Assert.Equal({"0001:0x00", "0002:0xFF", "0003:0x00", "0004:0x00"}, Items(form))
        End Using
    End Sub

    <Fact>
    Public Sub SendHexListWritesItsBytesInOrder()
        ' DeviceEnd is opened first and its input buffer is discarded, so only what this test
        ' sends is read.
        Using device = DeviceEnd(), form = OpenPort(ShowMain())
            ' An empty list gives the empty-list message.
            Assert.Equal({"Hex数据列表为空！"}, Answering(AddressOf form.btn_SeHex.PerformClick))
            ' Items are added straight into the list, skipping the create prompt, in the same
            ' number:0xHH format the form reads back.
            form.lst_HexData.Items.AddRange({"0001:0x0A", "0002:0xFF", "0003:0x00"})
            form.btn_SeHex.PerformClick()
            ' The bytes must arrive in list order. Each read in ReadBytes waits up to the 5 s read
            ' timeout.
            Assert.Equal({CByte(&HA), CByte(&HFF), CByte(0)}, ReadBytes(device, 3))
            ' The sent view shows each byte in quotes, followed by a comma.
            Assert.Equal("'0x0A','0xFF','0x00',", form.txt_Sented.Text)
            ' The status bar count may lag the write, so Until keeps pumping messages until it
            ' reads 3 Bytes.
            Assert.True(Until(Function() form.stlab_Sented.Text = "已发送:3 Bytes"))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAndLoadSDTFilesOneItemALine()
        ' A freshly named temp folder keeps these files apart from other runs. The Finally deletes
        ' it with its contents.
        Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
        Dim saved = IO.Path.Combine(folder, "saved.SDT"), other = IO.Path.Combine(folder, "other.SDT")
        Try
            Using form = OpenPort(ShowMain())
                Answering(AddressOf form.btn_Cre.PerformClick, "2")
                form.lst_HexData.SetSelected(1, True)
                form.btn_Set1.PerformClick()
                ' The file dialog's name entry gets the path. The saved file then holds one item
                ' per line, exactly as the list shows them.
                Assert.Equal({"保存成功！"}, Answering(AddressOf form.btn_SaveToFile.PerformClick, saved))
                Assert.Equal({"0001:0x00", "0002:0xFF"}, IO.File.ReadAllLines(saved))

                ' A file written by hand checks that loading replaces the two current items with
                ' the file's three lines and shows no message.
                IO.File.WriteAllLines(other, {"0001:0x31", "0002:0x32", "0003:0x33"})
                Assert.Empty(Answering(AddressOf form.btn_LoadFormFile.PerformClick, other))
                Assert.Equal({"0001:0x31", "0002:0x32", "0003:0x33"}, Items(form))
            End Using
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
