Partial Public Class Form1Tests

    <Fact>
    Public Sub OpenOpensTheSelectedPortAndShowsItOn()
        Assert.False(form.btnSend.Enabled)
        form.btnOpenPort.PerformClick()
        Assert.True(form.RS232.IsOpen)
        Assert.Equal("/dev/ttyACM0", form.RS232.PortName)
        Assert.True(form.btnSend.Enabled)
        ' The check compares references, so picCOM must show the very Image object held by picON.
        Assert.Same(form.picON.Image, form.picCOM.Image)
    End Sub

    <Fact>
    Public Sub CloseClosesThePortAndShowsItOff()
        form.btnOpenPort.PerformClick()
        form.btnClosePort.PerformClick()
        Assert.False(form.RS232.IsOpen)
        Assert.Same(form.picOFF.Image, form.picCOM.Image)
        Assert.False(form.btnSend.Enabled)
    End Sub

    ''' <summary>
    ''' Each pass first sets how received bytes are shown, then sends. It waits until the four bytes
    ''' come back on the port, then raises DataReceived by hand so that the form reads them.
    ''' </summary>
    <Fact>
    Public Sub SendWritesTheFourTestBytesAndReceiveShowsThemInHexOrAscii()
        form.btnOpenPort.PerformClick()
        For Each ascii As Boolean In {False, True}
            form.chkReceiveAscii.Checked = ascii
            form.btnSend.PerformClick()
            WaitFor(Function() form.RS232.BytesToRead = 4)
            RaiseDataReceived(form.RS232)
        Next
        ' Both passes write 1, 2, 3, 4, so the device log holds those four bytes twice, in order:
        ' eight bytes in all.
        Assert.Equal(New Byte() {1, 2, 3, 4, 1, 2, 3, 4}, IO.File.ReadAllBytes(Environment.GetEnvironmentVariable("DEVICE_LOG")))
        ' The unchecked pass shows each byte as two hex digits, giving "01020304". The checked
        ' pass then appends the same bytes as characters, so the box keeps adding text rather than
        ' replacing it.
        Assert.Equal("01020304" & ChrW(1) & ChrW(2) & ChrW(3) & ChrW(4), form.txtReceive.Text)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheReceiveBox()
        form.txtReceive.Text = "1234"
        form.btnClear.PerformClick()
        Assert.Equal("", form.txtReceive.Text)
    End Sub

    <Fact>
    Public Sub TheAddOneBoxShowsWhetherItIsTicked()
        ' The box's text follows its checked state both ways.
        form.CheckBox1.Checked = True
        Assert.Equal("加 1", form.CheckBox1.Text)
        form.CheckBox1.Checked = False
        Assert.Equal("不加 1", form.CheckBox1.Text)
    End Sub
End Class
