' The tests of the jobs that 001's and 002's Form1 do alike; each test project compiles this file.
Partial Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with its own shown form with
    ''' /dev/ttyACM0 selected.
    ''' </summary>
    Private ReadOnly form As Form1 = ShowForm()

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The port is closed before the form is disposed, so the device is released before the
        ' next test opens it.
        form.RS232.Close()
        form.Dispose()
    End Sub

    <Fact>
    Public Sub StartListsTheDetectedPortsSortedAndSelectsTheFirst()
        ' The expected list is built the way the form should build it: the detected names sorted
        ' with the current culture. It must include the test device.
        Dim detected As New List(Of String)(SerialPort.GetPortNames())
        detected.Sort(StringComparer.CurrentCulture)
        Assert.Contains("/dev/ttyACM0", detected)
        ' A new form is needed here because ShowForm has already moved the selection, and index 0
        ' must hold on start.
        Dim fresh As New Form1
        fresh.Show()
        Assert.Equal(detected, fresh.cmbCOM.Items.Cast(Of String)())
        Assert.Equal(0, fresh.cmbCOM.SelectedIndex)
        fresh.Dispose()
    End Sub

    <Fact>
    Public Sub OpeningTheOpenPortAgainShowsTheErrorAndEndsTheProgram()
        Dim output As String = Nothing
        ' This runs in a child process because the click ends the program. Exit code 0 shows that
        ' it ended, and the output carries the message box text written by ClickAndDismiss.
        Assert.Equal(0, RunChild("reopen", output))
        Assert.Contains("通信端口打开错误(通信端口已被打开)", output)
    End Sub

    <Fact>
    Public Sub OpenWithNoPortSelectedDoesNothingAndAPortThatIsGoneShowsTheError()
        ' With no item selected, the click must leave the port closed and show no box, since
        ' nothing dismisses one here.
        form.cmbCOM.SelectedIndex = -1
        form.btnOpenPort.PerformClick()
        Assert.False(form.RS232.IsOpen)
        ' This name is not among the detected ports, so opening it fails.
        form.cmbCOM.Items.Add("/dev/ttyACM9")
        form.cmbCOM.SelectedItem = "/dev/ttyACM9"
        Assert.Contains("通信端口打开错误(", ClickAndDismiss(form.btnOpenPort))
        Assert.False(form.RS232.IsOpen)
    End Sub

    <Fact>
    Public Sub ClosingThePortThatIsNotOpenShowsTheError()
        Assert.Contains("通信端口还未打开", ClickAndDismiss(form.btnClosePort))
        Assert.False(form.RS232.IsOpen)
    End Sub

    <Fact>
    Public Sub ThePortListTakesNoTypedText()
        Dim key As New KeyPressEventArgs("x"c)
        ' OnKeyPress is protected, so it is invoked by reflection. The form's handler must swallow
        ' the key by setting KeyChar to zero.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.cmbCOM, New Object() {key})
        Assert.Equal(ChrW(0), key.KeyChar)
    End Sub

    <Fact>
    Public Sub EndClosesTheOpenPortAndEndsTheProgram()
        Dim output As String = Nothing
        ' Exit code 0 shows that the program ended after closing the open port.
        Assert.Equal(0, RunChild("close", output))
    End Sub
End Class
