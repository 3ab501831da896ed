Partial Public Class Form1Tests

    <Fact>
    Public Sub OpenOpensTheSelectedPort()
        form.btnOpenPort.PerformClick()
        Assert.True(form.RS232.IsOpen)
        Assert.Equal("/dev/ttyACM0", form.RS232.PortName)
    End Sub

    <Fact>
    Public Sub CloseClosesThePort()
        form.btnOpenPort.PerformClick()
        form.btnClosePort.PerformClick()
        Assert.False(form.RS232.IsOpen)
    End Sub

    <Fact>
    Public Sub SendWithThePortClosedShowsTheError()
        ' With the port closed, Send must show the error rather than write.
        Assert.Contains("通信端口还未打开", ClickAndDismiss(form.btnSend))
    End Sub

    <Fact>
    Public Sub SendWritesTheThreeValuesAndReceiveShowsWhatComesBack()
        ' The three boxes are written in order, each followed by a carriage return.
        Dim sent As String = "12" & vbCr & "G05" & vbCr & "C7" & vbCr
        form.btnOpenPort.PerformClick()
        form.txtSend1.Text = "12"
        form.txtSend2.Text = "G05"
        form.txtSend3.Text = "C7"
        form.btnSend.PerformClick()
        ' EndsWith is used because the log may already hold bytes from earlier writes.
        WaitFor(Function() IO.File.ReadAllText(Environment.GetEnvironmentVariable("DEVICE_LOG")).EndsWith(sent))
        ' The device sends the text back, so twelve bytes must be waiting before DataReceived is
        ' raised.
        WaitFor(Function() form.RS232.BytesToRead = sent.Length)
        RaiseDataReceived(form.RS232)
        ' The receive box shows the returned text unchanged.
        Assert.Equal(sent, form.txtReceive.Text)
    End Sub
End Class
