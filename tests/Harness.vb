' One frm_Main at a time: the forms share My.Settings and the serial device stand-in.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frm_Main as a user does: shows it, answers its modal dialogs from a timer, and plays
''' the device at the serial stand-in's end named by SERIAL_DEVICE.
''' </summary>
Module Harness
    Public Const Port As String = "/dev/ttyUSB0"

    ' Shows a new frm_Main whose saved records (My.Settings.ComInfo) are the given ones.
    Function ShowMain(Optional records As String = "") As frm_Main
        Global.串口调试工具.My.MySettings.Default.ComInfo = records
        Dim form As New frm_Main
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Function OpenPort(form As frm_Main) As frm_Main
        form.cmb_SPN.Text = Port
        form.btn_Open.PerformClick()
        Assert.True(form.spt_SRData.IsOpen)
        Return form
    End Function

    ' Runs a user's action and answers each dialog it opens in turn: a message box is accepted
    ' and its text kept; an input box or file dialog gets the next of inputs typed into its
    ' entry and is accepted. Returns the messages shown.
    Function Answering(action As Action, ParamArray inputs() As String) As List(Of String)
        Dim messages As New List(Of String)
        Dim answered As New List(Of Form)
        Dim used As Integer = 0
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) Not TypeOf f Is frm_Main AndAlso Not answered.Contains(f))
                If dialog Is Nothing Then Exit Sub
                answered.Add(dialog)
                Dim message = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If message IsNot Nothing Then
                    messages.Add(CStr(message.GetValue(dialog)))
                Else
                    Entry(dialog).Text = inputs(used)
                    used += 1
                End If
                dialog.AcceptButton.PerformClick()
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Assert.Equal(inputs.Length, used)
        Return messages
    End Function

    Private Function Entry(parent As Control) As Control
        For Each child As Control In parent.Controls
            Dim box = TryCast(child, ComboBox)
            If TypeOf child Is TextBox OrElse (box IsNot Nothing AndAlso box.DropDownStyle = ComboBoxStyle.DropDown) Then Return child
            Dim inner = Entry(child)
            If inner IsNot Nothing Then Return inner
        Next
        Return Nothing
    End Function

    ' Raises a control's event the way a user's key, click or drag does, through its On… method.
    Sub Raise(target As Control, eventName As String, e As EventArgs)
        target.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ' Lets the form's timers and the receive thread run until the condition holds (5 s at most).
    Function Until(condition As Func(Of Boolean)) As Boolean
        Dim deadline = DateTime.Now.AddSeconds(5)
        While Not condition() AndAlso DateTime.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    Function DeviceEnd() As SerialPort
        Dim device As New SerialPort(Environment.GetEnvironmentVariable("SERIAL_DEVICE")) With {.ReadTimeout = 5000}
        device.Open()
        device.DiscardInBuffer()
        Return device
    End Function

    Function ReadBytes(device As SerialPort, count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            got += device.Read(buffer, got, count - got)
        End While
        Return buffer
    End Function
End Module
