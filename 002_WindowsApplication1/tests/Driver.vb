' Drives Form1 for the tests. Run as "mono WindowsApplication1.Tests.exe close|reopen", it is the
' child process for the jobs that end the program: it opens /dev/ttyACM0, then clicks 结束程序
' (close) or 打开串口 a second time (reopen), and returns 1 only if the program did not end.
Module Driver

    Function Main(ByVal args() As String) As Integer
        Dim form As Form1 = ShowForm()
        form.btnOpenPort.PerformClick()
        If args(0) = "reopen" Then
            ClickAndDismiss(form.btnOpenPort)
        Else
            form.btnClose.PerformClick()
        End If
        Return 1
    End Function

    ' Shows a new Form1 with the stand-in's port selected.
    Function ShowForm() As Form1
        Dim form As New Form1
        form.Show()
        form.cmbCOM.SelectedItem = "/dev/ttyACM0"
        Assert.Equal("/dev/ttyACM0", form.cmbCOM.SelectedItem)
        Return form
    End Function

    ' Clicks the button, closes the message box that the click shows, writes its text to the
    ' console and returns it.
    Function ClickAndDismiss(ByVal button As Button) As String
        Dim text As String = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each shown As Form In Application.OpenForms
                    If shown.GetType().Name = "MessageBoxForm" Then
                        text = CStr(shown.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(shown))
                        Console.WriteLine(text)
                        timer.Stop()
                        shown.Close()
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
        Try
            button.PerformClick()
        Finally
            timer.Dispose()
        End Try
        Return text
    End Function

    ' Waits up to five seconds for the condition.
    Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(5)
        While Not condition() AndAlso Date.Now < deadline
            Threading.Thread.Sleep(20)
        End While
        Assert.True(condition())
    End Sub

    ' Mono never raises DataReceived: raises it as Windows does, from a worker thread. This (the
    ' form's) thread first waits for the handler to end without handling messages, as a Close
    ' on Windows waits for it, then handles what the handler sent it.
    Sub RaiseDataReceived(ByVal port As SerialPort)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim args As Object = Activator.CreateInstance(GetType(SerialDataReceivedEventArgs), flags, Nothing, New Object() {SerialData.Chars}, Nothing)
        Dim raise As Reflection.MethodInfo = GetType(SerialPort).GetMethod("OnDataReceived", flags, Nothing, New Type() {GetType(SerialDataReceivedEventArgs)}, Nothing)
        Dim failure As Exception = Nothing
        Dim worker As New Threading.Thread(
            Sub()
                Try
                    raise.Invoke(port, New Object() {args})
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        worker.IsBackground = True
        worker.Start()
        Assert.True(worker.Join(5000))
        Application.DoEvents()
        If failure IsNot Nothing Then Throw failure
    End Sub

    ' Runs this assembly as the child process in the given mode; returns its exit code after
    ' checking that it ended, and its output.
    Function RunChild(ByVal mode As String, ByRef output As String) As Integer
        Dim start As New ProcessStartInfo("mono", """" & GetType(Driver).Assembly.Location & """ " & mode) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using child As Process = Process.Start(start)
            output = child.StandardOutput.ReadToEnd()
            Assert.True(child.WaitForExit(30000))
            Return child.ExitCode
        End Using
    End Function
End Module
