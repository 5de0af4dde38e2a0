' A serial-port terminal form: the user picks port settings, opens the port, and sends typed text,
' single keystrokes, or a list of hex bytes. A background thread polls every 50 ms and hands each
' batch to the UI thread, which reads the pending bytes and appends them as raw text and,
' optionally, as a numbered hex dump. The settings used to open a port are kept as
' "port,baud,databits,stopbits,parity" entries in cmb_Record. These entries are joined with ";"
' into My.Settings.ComInfo on dispose and split back on load. Every hex-list method slices entries
' shaped "NNNN:0xHH" at fixed positions.
Imports System.IO.Ports
Imports System.Threading
Public Class frm_Main
    ''' <summary>
    ''' uint_ListNum numbers received bytes across batches for the hex dump, and uint_LastListNum
    ''' copies it after each batch. uint_SentData and uint_ReData are byte totals shown by the
    ''' timer. The clear buttons reset all of them.
    ''' </summary>
    Dim uint_ListNum, uint_LastListNum, uint_SentData, uint_ReData As UInteger
    ''' <summary>
    ''' byt_RBuf is reallocated to the pending byte count on every read, and byt_SBuf to the hex
    ''' list's length on every hex send.
    ''' </summary>
    Dim byt_RBuf(), byt_SBuf() As Byte
    ''' <summary>
    ''' Started at the end of frm_Main_Load and aborted in frm_Main_Disposed, since its loop never
    ''' ends on its own.
    ''' </summary>
    Private thd_RData As Thread


    ''' <summary>
    ''' Saves the record list before the form goes away. Items "A" and "B" become "A;B;", and the
    ''' last character is then trimmed to give "A;B".
    ''' </summary>
    Private Sub frm_Main_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim strSave As String

        ' Writing only when items exist keeps strSave non-empty for the trim below. It also means
        ' an emptied list leaves the stored value as btn_ClrRecord_Click set it.
        If cmb_Record.Items.Count > 0 Then
            Dim i As Integer

            strSave = ""
            If cmb_Record.Items.Count <> 0 Then
                For i = 0 To cmb_Record.Items.Count - 1
                    strSave = strSave & cmb_Record.Items(i) & ";"
                Next
            End If
            strSave = Strings.Left(strSave, Len(strSave) - 1)
            My.Settings.ComInfo = strSave
        End If
        thd_RData.Abort()
    End Sub

    ''' <summary>
    ''' Fills the port list and defaults, restores saved records, loads the last one into the
    ''' setting boxes, then starts polling.
    ''' </summary>
    Private Sub frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strPortList() As String = System.IO.Ports.SerialPort.GetPortNames()
        Dim cmb_Item As String
        Dim strRecord As String

        For Each cmb_Item In strPortList
            cmb_SPN.Items.Add(cmb_Item)
        Next

        cmb_Bnd.Text = "9600"
        cmb_DataBits.Text = "8"
        cmb_StopBits.Text = "1"
        cmb_ChkBit.Text = "无"

        strRecord = ""
        ' A malformed stored record throws inside this block, and the exception is discarded, so
        ' the receive thread below still starts.
        Try
            strRecord = My.Settings.ComInfo
            ' Each pass cuts one entry off the front at the first ";". The final entry has no ";",
            ' so it is added and ends the loop, leaving strRecord holding it.
            While strRecord <> ""
                If InStr(strRecord, ";") = 0 Then
                    cmb_Record.Items.Add(strRecord)
                    Exit While
                Else
                    cmb_Record.Items.Add(Strings.Left(strRecord, InStr(strRecord, ";") - 1))
                    strRecord = Mid(strRecord, InStr(strRecord, ";") + 1)
                End If
            End While
            ' Shows the last saved entry and parses it into the setting boxes; an empty store
            ' gives "" here, and the called method returns at once.
            cmb_Record.Text = strRecord
            cmb_Record_DropDownClosed(Nothing, Nothing)
        Catch ex As Exception

        End Try


        thd_RData = New Thread(AddressOf thd_RData_Run)
        thd_RData.Start()
    End Sub

    Private Sub tm_TimeUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tm_TimeUpdate.Tick
        stlab_Time.Text = "当前时间:" & Now
        stlab_Sented.Text = "已发送:" & uint_SentData & " Bytes"
        stlab_Arred.Text = "已接收:" & uint_ReData & " Bytes"
    End Sub

    Private Sub btn_Open_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Open.Click
        Dim strInfoSave As String

        If (spt_SRData.IsOpen = True) Then
            MsgBox("串口已打开！", MsgBoxStyle.Information)
            Exit Sub
        End If
        Try
            spt_SRData.PortName = cmb_SPN.Text
            ' 5 * 1024 * 1024 = 5,242,880 bytes for each direction.
            spt_SRData.WriteBufferSize = 1024 * 1024 * 5
            spt_SRData.ReadBufferSize = 1024 * 1024 * 5
            spt_SRData.DataBits = Val(cmb_DataBits.Text)
            ' "1.5" needs its own branch because Val gives 1.5, which casts to no StopBits member.
            ' "1" and "2" cast straight to One and Two.
            If cmb_StopBits.Text = "1.5" Then
                spt_SRData.StopBits = System.IO.Ports.StopBits.OnePointFive
            Else
                spt_SRData.StopBits = Val(cmb_StopBits.Text)
            End If
            spt_SRData.BaudRate = Val(cmb_Bnd.Text)
            ' The parity text picks Even, Odd, Mark or Space; any other text, including the
            ' default set in Load, gives None.
            If cmb_ChkBit.Text = "偶" Then
                spt_SRData.Parity = System.IO.Ports.Parity.Even
            ElseIf cmb_ChkBit.Text = "奇" Then
                spt_SRData.Parity = System.IO.Ports.Parity.Odd
            ElseIf cmb_ChkBit.Text = "标志" Then
                spt_SRData.Parity = System.IO.Ports.Parity.Mark
            ElseIf cmb_ChkBit.Text = "空格" Then
                spt_SRData.Parity = System.IO.Ports.Parity.Space
            Else
                spt_SRData.Parity = System.IO.Ports.Parity.None
            End If
            spt_SRData.Open()
            ' The boxes stay locked while the port is open, so the shown settings match the open
            ' port until btn_Close_Click unlocks them.
            cmb_SPN.Enabled = False
            cmb_DataBits.Enabled = False
            cmb_StopBits.Enabled = False
            cmb_Bnd.Enabled = False
            stlab_ComSt.Text = "串口" & cmb_SPN.Text & "已打开"

            ' The record uses the same comma order that cmb_Record_DropDownClosed parses.
            strInfoSave = cmb_SPN.Text & "," & cmb_Bnd.Text & "," & cmb_DataBits.Text & "," & cmb_StopBits.Text & "," & cmb_ChkBit.Text
            cmb_Record.Text = strInfoSave
            ' The entry is added only when assigning the text did not make the combo show it,
            ' which is how an unseen combination is detected.
            If cmb_Record.Text <> strInfoSave Then
                cmb_Record.Items.Add(strInfoSave)
                cmb_Record.Text = strInfoSave
            End If

            ' The send groups are enabled only after Open succeeds, and btn_Close_Click disables
            ' them again.
            gbx_SeData.Enabled = True
            gbx_HexInput.Enabled = True
        Catch ex As Exception
            MsgBox("错误：打开串口失败！原因：" & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        If (spt_SRData.IsOpen = False) Then
            MsgBox("串口未打开！", MsgBoxStyle.Information)
            Exit Sub
        End If
        Try
            spt_SRData.Close()
            cmb_SPN.Enabled = True
            cmb_DataBits.Enabled = True
            cmb_StopBits.Enabled = True
            cmb_Bnd.Enabled = True
            stlab_ComSt.Text = "串口未打开"
            gbx_SeData.Enabled = False
            gbx_HexInput.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sends the whole hex list as one write, one byte per entry in list order, and echoes it.
    ''' </summary>
    Private Sub btn_SeHex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SeHex.Click
        Dim i As UInteger
        Dim strSentInfo As String
        If (spt_SRData.IsOpen = False) Then
            MsgBox("串口未打开！", MsgBoxStyle.Information)
            Exit Sub
        End If
        If (lst_HexData.Items.Count = 0) Then
            MsgBox("Hex数据列表为空！", MsgBoxStyle.Information)
            Exit Sub
        End If
        ReDim byt_SBuf(lst_HexData.Items.Count - 1)
        strSentInfo = ""
        For i = 0 To lst_HexData.Items.Count - 1
            ' Right(item, 2) takes "3A" from "0001:0x3A", and Val("&H3A") gives 58.
            byt_SBuf(i) = Val("&H" & Strings.Right(lst_HexData.Items(i), 2))
            ' Each byte is echoed as '0x3A', with a trailing comma.
            strSentInfo = strSentInfo & "'0x" & Strings.Right(lst_HexData.Items(i), 2) & "',"
        Next
        spt_SRData.Write(byt_SBuf, 0, lst_HexData.Items.Count)
        uint_SentData += lst_HexData.Items.Count
        txt_Sented.AppendText(strSentInfo)
        txt_Sented.Focus()
        txt_Sented.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Replaces the hex list with the requested number of zero entries.
    ''' </summary>
    Private Sub btn_Cre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cre.Click
        Dim dbl_DataNum As Double
        Dim i As Integer

        Do
            ' Cancel or non-numeric input makes Val return 0, which leaves the list unchanged.
            dbl_DataNum = Val(InputBox("请输入要生成的数据数目(1-9999)：", , "1"))
            If dbl_DataNum = 0 Then Exit Sub
            If dbl_DataNum <= 0 Or dbl_DataNum > 9999 Then
                MsgBox("输入错误，数目范围应在:1-9999之间！请重新输入", MsgBoxStyle.Exclamation)
            Else
                Exit Do
            End If
        Loop

        lst_HexData.Items.Clear()
        For i = 1 To dbl_DataNum
            ' Entry 1 becomes "0001:0x00". The four-digit index fits the 9999 limit and keeps "0x"
            ' at characters 6 and 7 for the slicing elsewhere.
            lst_HexData.Items.Add(Format(i, "0000") & ":" & "0x00")
        Next
    End Sub

    Private Sub Btn_Clr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Clr.Click
        lst_HexData.Items.Clear()
    End Sub

    ''' <summary>
    ''' Edits one entry's byte in place, keeping its "NNNN:" index.
    ''' </summary>
    Private Sub lst_HexData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lst_HexData.DoubleClick
        Dim bytStr As Byte
        Dim strInput As String

        If (lst_HexData.SelectedItem = "") Then
            MsgBox("您还没有选中任何项目！", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        strInput = InputBox("请输入Hex数据(00-FF)：", , Strings.Right(lst_HexData.SelectedItem, 2))
        If strInput = "" Then
            MsgBox("输入数据不能为空！", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Only the first two characters count. Val("&H" & "a") gives 10, and text that is not hex
        ' gives 0.
        strInput = Strings.Left(strInput, 2)
        bytStr = Val("&H" & strInput)
        ' Hex(10) is "A", which is padded to "0x0A"; Hex(255) is "FF", giving "0xFF".
        strInput = Hex(bytStr)
        If Len(strInput) = 1 Then
            strInput = "0x0" & strInput
        Else
            strInput = "0x" & strInput
        End If
        ' Left(..., 5) keeps "0001:", so the new entry reads "0001:0x0A".
        lst_HexData.Items(lst_HexData.SelectedIndex) = Strings.Left(lst_HexData.SelectedItem, 5) & strInput
    End Sub

    ''' <summary>
    ''' Left(item, 7) keeps "0001:0x", and every selected entry gets FF.
    ''' </summary>
    Private Sub btn_Set1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Set1.Click
        Dim j As UInteger

        If (lst_HexData.SelectedIndices.Count = 0) Then
            MsgBox("您还没有选定任何项目！", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        For j = 0 To lst_HexData.Items.Count - 1
            If (lst_HexData.SelectedIndices.Contains(j)) Then
                lst_HexData.Items(j) = Strings.Left(lst_HexData.Items(j), 7) & "FF"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same slicing as btn_Set1_Click, writing 00 into each selected entry.
    ''' </summary>
    Private Sub btn_Set0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Set0.Click
        Dim j As UInteger

        If (lst_HexData.SelectedIndices.Count = 0) Then
            MsgBox("您还没有选定任何项目！", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        For j = 0 To lst_HexData.Items.Count - 1
            If (lst_HexData.SelectedIndices.Contains(j)) Then
                lst_HexData.Items(j) = Strings.Left(lst_HexData.Items(j), 7) & "00"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resetting uint_ListNum makes the next dump line start at 0000001.
    ''' </summary>
    Private Sub btn_ClrArrData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClrArrData.Click
        txt_RedataF.Clear()
        txt_ReData.Clear()
        uint_ReData = 0
        uint_ListNum = 0
        uint_LastListNum = 0
    End Sub

    Private Sub btn_ClrSentData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClrSentData.Click
        txt_Sented.Clear()
        uint_SentData = 0
    End Sub

    ''' <summary>
    ''' Sends the text box content as one string and counts its characters as the bytes sent.
    ''' </summary>
    Private Sub btn_SeAsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SeAsc.Click
        If (spt_SRData.IsOpen = False) Then
            MsgBox("串口未打开！", MsgBoxStyle.Information)
            Exit Sub
        End If
        spt_SRData.Write(txt_SeData.Text)
        txt_Sented.AppendText(txt_SeData.Text)
        uint_SentData += Len(txt_SeData.Text)
        txt_SeData.Text = ""
    End Sub

    ''' <summary>
    ''' Runs forever on its own thread. Only the BytesToRead query happens off the UI thread; the
    ''' read, the counters and the text updates all run inside Invoke.
    ''' </summary>
    Private Sub thd_RData_Run()
        Dim strReData As String
        Dim strReDataF As String
        Dim i, uint_NumByte As UInteger

        While True
            Try
                uint_NumByte = spt_SRData.BytesToRead
                ' The bytes are taken and shown on the UI thread, which also clears the views and
                ' counters, so the two never work on them at once.
                Me.Invoke(Sub()
                    stpb_Redata.Minimum = 1
                    stpb_Redata.Maximum = uint_NumByte
                    strReData = ""
                    strReDataF = ""
                    If uint_NumByte > 0 Then
                        ReDim byt_RBuf(uint_NumByte - 1)
                        ' Read can return fewer bytes than requested, so the actual count replaces
                        ' the request for the loop and the total.
                        uint_NumByte = spt_SRData.Read(byt_RBuf, 0, uint_NumByte)
                        uint_ReData += uint_NumByte
                        For i = 0 To uint_NumByte - 1
                            ' The raw view maps each byte through Chr, one character per byte.
                            strReData = strReData & Chr(byt_RBuf(i))
                            ' Value runs from 1 to uint_NumByte, within the Minimum and Maximum set
                            ' above.
                            stpb_Redata.Value = i + 1
                            uint_ListNum += 1
                            If chk_EnHex.Checked = True Then
                                ' A dump line reads like "0000001  0x41  'A'", with a seven-digit
                                ' running index.
                                strReDataF = strReDataF & Format(uint_ListNum, "0000000") & "  "
                                ' Hex(5) is "5", so a leading 0 keeps every byte at two digits:
                                ' "0x05".
                                If Len(Hex(byt_RBuf(i))) = 1 Then
                                    strReDataF = strReDataF & "0x0" & Hex(byt_RBuf(i)) & "  "
                                Else
                                    strReDataF = strReDataF & "0x" & Hex(byt_RBuf(i)) & "  "
                                End If
                                ' Only printable ASCII from 32 to 126 is shown quoted; control and
                                ' high bytes show as ''.
                                If (byt_RBuf(i) >= 32 And byt_RBuf(i) <= 126) Then
                                    strReDataF = strReDataF & "'" & Chr(byt_RBuf(i)) & "'"
                                Else
                                    strReDataF = strReDataF & "''"
                                End If
                                strReDataF = strReDataF & vbCrLf
                            End If
                        Next
                        uint_LastListNum = uint_ListNum
                        ' Both views are appended once per batch, not once per byte.
                        txt_ReData.AppendText(strReData)
                        txt_RedataF.AppendText(strReDataF)
                    End If
                End Sub)

            Catch ex As Exception

            End Try
            ' A failed pass is dropped and the loop polls again after 50 ms.
            System.Threading.Thread.Sleep(50)
        End While

    End Sub

    ''' <summary>
    ''' Splits a record back into the setting boxes. "COM3,115200,8,1,X" gives port COM3, baud
    ''' 115200, data bits 8, stop bits 1, and X as parity text.
    ''' </summary>
    Private Sub cmb_Record_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_Record.DropDownClosed
        Dim strInfoLoad As String

        ' The boxes are left alone while a port is open, so they keep describing it.
        If spt_SRData.IsOpen = True Then Exit Sub
        If cmb_Record.Text = "" Then Exit Sub
        strInfoLoad = cmb_Record.Text
        ' Each step needs a comma in the remaining text; with none, InStr gives 0 and Left
        ' receives -1 and throws.
        cmb_SPN.Text = Strings.Left(strInfoLoad, InStr(strInfoLoad, ",") - 1)
        strInfoLoad = Mid(strInfoLoad, InStr(strInfoLoad, ",") + 1)
        cmb_Bnd.Text = Strings.Left(strInfoLoad, InStr(strInfoLoad, ",") - 1)
        strInfoLoad = Mid(strInfoLoad, InStr(strInfoLoad, ",") + 1)
        cmb_DataBits.Text = Strings.Left(strInfoLoad, InStr(strInfoLoad, ",") - 1)
        strInfoLoad = Mid(strInfoLoad, InStr(strInfoLoad, ",") + 1)
        cmb_StopBits.Text = Strings.Left(strInfoLoad, InStr(strInfoLoad, ",") - 1)
        strInfoLoad = Mid(strInfoLoad, InStr(strInfoLoad, ",") + 1)
        cmb_ChkBit.Text = strInfoLoad

    End Sub

    ''' <summary>
    ''' Clears both the list and the stored value. Because frm_Main_Disposed skips an empty list,
    ''' the cleared value is what persists.
    ''' </summary>
    Private Sub btn_ClrRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ClrRecord.Click
        If MsgBox("是否真的要清空所有串口设置信息？", MsgBoxStyle.OkCancel + MsgBoxStyle.Question) <> MsgBoxResult.Ok Then Exit Sub
        cmb_Record.Items.Clear()
        My.Settings.ComInfo = ""
    End Sub

    ''' <summary>
    ''' In key mode each keystroke is sent by txt_SeData_KeyPress, so the bulk send button is
    ''' disabled.
    ''' </summary>
    Private Sub chk_KeyMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_KeyMode.Click
        If chk_KeyMode.Checked = True Then
            btn_SeAsc.Enabled = False
            txt_SeData.Text = ""
        Else
            btn_SeAsc.Enabled = True
        End If
    End Sub

    Private Sub txt_SeData_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_SeData.KeyPress
        Dim byt_Send(0) As Byte

        If chk_KeyMode.Checked = False Then Exit Sub
        If (spt_SRData.IsOpen = False) Then
            MsgBox("串口未打开！", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' A character that takes two bytes in the system code page, as one from a Chinese input
        ' method does, goes out as "?", as btn_SeAsc's ASCII encoding sends it.
        If Asc(e.KeyChar) < 0 Or Asc(e.KeyChar) > 255 Then
            byt_Send(0) = Asc("?")
        Else
            byt_Send(0) = Asc(e.KeyChar)
        End If
        ' Each keypress goes out at once as one byte and counts as one sent byte.
        spt_SRData.Write(byt_Send, 0, 1)
        txt_Sented.AppendText(Chr(byt_Send(0)))
        uint_SentData += 1
    End Sub

    ''' <summary>
    ''' KeyUp follows KeyPress, so clearing here empties the box after each sent key, keeping typed
    ''' keys from piling up.
    ''' </summary>
    Private Sub txt_SeData_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt_SeData.KeyUp
        If chk_KeyMode.Checked = False Then Exit Sub
        If (spt_SRData.IsOpen = False) Then
            MsgBox("串口未打开！", MsgBoxStyle.Information)
            Exit Sub
        End If
        txt_SeData.Text = ""
    End Sub

    ''' <summary>
    ''' Writes each hex entry as one CRLF-terminated line in the system default encoding,
    ''' overwriting any existing file.
    ''' </summary>
    Private Sub btn_SaveToFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SaveToFile.Click
        Dim IniF As System.IO.StreamWriter
        Dim i As Integer

        ' Resetting the name first means a cancelled dialog leaves it empty, and nothing is
        ' written.
        sfd_SaveHexToFile.FileName = ""
        sfd_SaveHexToFile.ShowDialog()
        Try
            If sfd_SaveHexToFile.FileName <> "" Then
                IniF = New System.IO.StreamWriter(sfd_SaveHexToFile.FileName, False, System.Text.Encoding.Default)
                For i = 0 To lst_HexData.Items.Count - 1
                    IniF.Write(lst_HexData.Items(i) & vbCrLf)
                Next
                IniF.Close()
                MsgBox("保存成功！", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox("错误：保存失败！原因：" & Err.Description, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Replaces the hex list with the file's lines as written, without checking their shape. A file
    ''' saved by btn_SaveToFile_Click therefore round-trips.
    ''' </summary>
    Private Sub btn_LoadFormFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LoadFormFile.Click
        Dim IniF As System.IO.StreamReader


        ofd_LoadHexFile.FileName = ""
        ofd_LoadHexFile.ShowDialog()
        ' Dir returns "" when the chosen file does not exist.
        If ofd_LoadHexFile.FileName <> "" And Dir(ofd_LoadHexFile.FileName) <> "" Then
            ' The list is cleared before reading, so a read that fails midway leaves only the
            ' lines read so far.
            lst_HexData.Items.Clear()
            Try
                IniF = New System.IO.StreamReader(ofd_LoadHexFile.FileName, System.Text.Encoding.Default)
                While Not IniF.EndOfStream
                    lst_HexData.Items.Add(IniF.ReadLine())
                End While
                IniF.Close()
            Catch ex As Exception
                MsgBox("错误：读取失败！原因：" & Err.Description, MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enforces a minimum size of 1024 by 640 once the user finishes resizing.
    ''' </summary>
    Private Sub frm_Main_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        If Width < 1024 Then Width = 1024
        If Height < 640 Then Height = 640

    End Sub

End Class
