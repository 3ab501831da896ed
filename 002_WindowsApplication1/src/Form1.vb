' Lists the machine's serial ports in a combo box, opens or closes the selected one as RS232, and
' exchanges ASCII text through it. A port must be opened through btnOpenPort before sending works;
' btnSend writes three text boxes in a row. Incoming characters arrive on the serial port's own
' thread and are marshalled through DisplayText onto the UI thread, where they are appended to
' txtReceive.
Imports System.IO.Ports
Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim DeviceName As String
        For Each DeviceName In SerialPort.GetPortNames
            cmbCOM.Items.Add(DeviceName)
        Next
        ' Sorting after the adds reorders every name alphabetically, so index 0 is the first name,
        ' e.g. COM1 ahead of COM3.
        cmbCOM.Sorted = True
        ' With no ports found, setting SelectedIndex to 0 would throw, so the box is left empty.
        If cmbCOM.Items.Count > 0 Then
            cmbCOM.SelectedIndex = 0
        End If

    End Sub

    Private Sub btnOpenPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenPort.Click
        If cmbCOM.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Dim comName As String = cmbCOM.SelectedItem.ToString
        ' With ASCII, characters outside 0–127 are replaced by '?' both when reading and when
        ' writing.
        RS232.Encoding = System.Text.Encoding.ASCII
        If (Not RS232.IsOpen) Then
            ' PortName can only be changed while the port is closed, which is why it is set inside
            ' this branch.
            RS232.PortName = comName
            Try
                RS232.Open()
            Catch ex As Exception
                ' On failure, for example a port in use, the port stays closed.
                MsgBox("~~通信端口打开错误(" & ex.Message & ")~~", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical)
            End Try
        Else
            MsgBox("~~通信端口打开错误(通信端口已被打开)~~", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical)
            End
        End If

    End Sub

    Private Sub btnClosePort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClosePort.Click
        If RS232 Is Nothing OrElse Not RS232.IsOpen Then
            MsgBox("~~通信端口还未打开~~", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical)
        Else
            RS232.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes any open port first, then ends the application.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        If RS232 IsNot Nothing Then
            If RS232.IsOpen() Then
                RS232.Close()
            End If
        End If
        End

    End Sub

    Private Sub cmbCOM_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCOM.KeyPress
        e.KeyChar = ""
    End Sub

    ''' <summary>
    ''' This handler runs on a background thread, so the text is handed to DisplayText instead of
    ''' touching the control directly.
    ''' </summary>
    Private Sub RS232_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles RS232.DataReceived

        Select Case e.EventType
            Case SerialData.Chars
                ' ReadExisting returns only what is buffered now, so one message may arrive split
                ' across several events.
                Dim ReceiveData As String = RS232.ReadExisting()
                DisplayText(ReceiveData)
            Case SerialData.Eof
                Exit Select
        End Select

    End Sub
    Delegate Sub SetTextCallback(ByVal InputString As String)
    Private Sub DisplayText(ByVal comData As String)
        If Me.txtReceive.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf DisplayText)
            ' Re-enters this method on the UI thread without waiting for the text to be appended.
            Me.BeginInvoke(d, New Object() {comData})
        Else
            ' Chunks are appended with no separator between them.
            Me.txtReceive.Text += comData
        End If
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        ' Write throws on a closed port, so this check guards the sends.
        If Not RS232.IsOpen Then
            MsgBox("~~通信端口还未打开~~", MsgBoxStyle.OkCancel + MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Values go out as NC, G0, Ci0, each ending in a carriage return; an empty box still
        ' sends a lone CR.
        RS232.Write(txtSend1.Text & vbCr)
        RS232.Write(txtSend2.Text & vbCr)
        RS232.Write(txtSend3.Text & vbCr)
    End Sub

End Class
