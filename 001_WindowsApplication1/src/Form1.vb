''' <summary>
''' Lists the computer's serial ports in a drop-down, opens or closes the chosen port on RS232,
''' sends a fixed test message and appends incoming data to txtReceive. Incoming data arrives in the
''' DataReceived handler on a worker thread. It is turned into ASCII text or hex digits, depending
''' on chkReceiveAscii, and passed to DisplayText, which moves the update onto the UI thread. The
''' open, close and exit buttons all share RS232 and keep btnSend and the picCOM image in line with
''' it. btnSend is enabled only after a successful Open.
''' </summary>
Public Class Form1

    Public Delegate Sub SetTextCallback(ByVal InputString As String) 'Added to prevent threading errors during receiveing of data

    '自动扫描串口，将串口添加至ComboBox  
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PortName As String
        For Each PortName In System.IO.Ports.SerialPort.GetPortNames 'get server available com ports
            cmbCOM.Items.Add(PortName)
        Next PortName
        cmbCOM.Sorted = True            'make ports sorted in comobox
        If cmbCOM.Items.Count > 0 Then
            cmbCOM.SelectedIndex = 0        'Set Intial Port Com 1
        End If
    End Sub

    '打开 串口设备
    Private Sub btnOpenPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenPort.Click
        ' Nothing is selected when no ports were found at load, so the click does nothing.
        If cmbCOM.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim PortName As String = cmbCOM.SelectedItem.ToString()
        RS232.Encoding = System.Text.Encoding.ASCII

        If Not RS232.IsOpen Then
            ' The port name is set only while the port is closed, because SerialPort does not
            ' allow renaming an open port.
            RS232.PortName = PortName
            Try
                RS232.Open()
            Catch ex As Exception
                MsgBox("~~通信端口打开错误(" & ex.Message & ")~~", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical)
                ' When Open fails, the send button and status image are left unchanged.
                Exit Sub
            End Try
            btnSend.Enabled = True
        Else
            MsgBox("~~通信端口打开错误(通信端口已被打开)~~", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical)
            End
        End If
        picCOM.Image = picON.Image
    End Sub

    '关闭串口
    Private Sub btnClosePort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClosePort.Click
        If RS232 Is Nothing OrElse Not RS232.IsOpen Then
            MsgBox("~~通信端口还未打开~~", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical)
        Else
            RS232.Close()
            btnSend.Enabled = False
        End If
        ' The image is set to off even when the port was already closed.
        picCOM.Image = picOFF.Image
    End Sub

    '关闭程序
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If RS232 IsNot Nothing Then
            If RS232.IsOpen Then
                RS232.Close()
            End If
        End If
        End
    End Sub

    '保证用户不修改串口下拉框内容
    Private Sub cmbCOM_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCOM.KeyPress
        ' Replacing the key with a null character cancels it, so the port can only be chosen from
        ' the list.
        e.KeyChar = ChrW(0)
    End Sub

    '接收串口传送的信息
    Private Sub RS232_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles RS232.DataReceived

        ' Eof events are ignored.
        If e.EventType <> System.IO.Ports.SerialData.Chars Then
            Exit Sub
        End If
        If chkReceiveAscii.Checked = True Then
            Dim retData As String
            retData = RS232.ReadExisting()
            Me.DisplayText(retData)
        Else
            ' BytesToRead is read once. If 3 bytes are waiting, the buffer holds indexes 0 to 2,
            ' and later bytes wait for the next event.
            Dim bytes As Integer = RS232.BytesToRead
            Dim comBuffer As Byte() = New Byte(bytes - 1) {}
            RS232.Read(comBuffer, 0, bytes)
            Dim i As Integer
            Dim ss As String
            For i = 0 To bytes - 1
                ' Two digits a byte, so bytes 0A, FF, 01 show as "0AFF01".
                ss = ss & Hex(comBuffer(i)).PadLeft(2, "0"c)
            Next
            DisplayText(ss)
        End If
    End Sub

    '显示接收到的串口信息
    Private Sub DisplayText(ByVal comData As String)
        ' DataReceived runs on a worker thread, so the text box update is sent back to the UI
        ' thread, where DisplayText runs again; the worker does not wait for it.
        If txtReceive.InvokeRequired Then
            Dim x As New SetTextCallback(AddressOf DisplayText)
            Me.BeginInvoke(x, New Object() {comData})
        Else
            Me.txtReceive.Text = Me.txtReceive.Text & comData
        End If
    End Sub

    '发送框，测试发送
    Private Sub btnSend_Click(sender As System.Object, e As System.EventArgs) Handles btnSend.Click
        Dim arrData() As Byte
        arrData = {1, 2, 3, 4}
        ' Sends the raw bytes 01 02 03 04; the port's Encoding does not apply to byte-array
        ' writes.
        RS232.Write(arrData, 0, arrData.Length)
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Only the label text follows the check state; no shown code reads this box.
        If CheckBox1.CheckState = CheckState.Checked Then
            CheckBox1.Text = "加 1"
        ElseIf CheckBox1.CheckState = CheckState.Unchecked Then
            CheckBox1.Text = "不加 1"
        End If
    End Sub

    Private Sub btnClear_Click(sender As System.Object, e As System.EventArgs) Handles btnClear.Click
        ' Clearing the text means later received data is appended to an empty box.
        Me.txtReceive.Text = Nothing
    End Sub
End Class
