<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.cmbCOM = New System.Windows.Forms.ComboBox()
        Me.RS232 = New System.IO.Ports.SerialPort(Me.components)
        Me.txtSend1 = New System.Windows.Forms.TextBox()
        Me.txtReceive = New System.Windows.Forms.TextBox()
        Me.btnOpenPort = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnClosePort = New System.Windows.Forms.Button()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSend2 = New System.Windows.Forms.TextBox()
        Me.txtSend3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbCOM
        '
        Me.cmbCOM.FormattingEnabled = True
        Me.cmbCOM.Location = New System.Drawing.Point(33, 43)
        Me.cmbCOM.Name = "cmbCOM"
        Me.cmbCOM.Size = New System.Drawing.Size(140, 22)
        Me.cmbCOM.TabIndex = 0
        '
        'txtSend1
        '
        Me.txtSend1.Location = New System.Drawing.Point(33, 115)
        Me.txtSend1.Name = "txtSend1"
        Me.txtSend1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSend1.Size = New System.Drawing.Size(174, 23)
        Me.txtSend1.TabIndex = 1
        '
        'txtReceive
        '
        Me.txtReceive.Location = New System.Drawing.Point(33, 230)
        Me.txtReceive.Multiline = True
        Me.txtReceive.Name = "txtReceive"
        Me.txtReceive.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReceive.Size = New System.Drawing.Size(379, 62)
        Me.txtReceive.TabIndex = 2
        '
        'btnOpenPort
        '
        Me.btnOpenPort.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnOpenPort.ForeColor = System.Drawing.Color.Lime
        Me.btnOpenPort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenPort.ImageIndex = 0
        Me.btnOpenPort.ImageList = Me.ImageList1
        Me.btnOpenPort.Location = New System.Drawing.Point(325, 31)
        Me.btnOpenPort.Name = "btnOpenPort"
        Me.btnOpenPort.Size = New System.Drawing.Size(87, 34)
        Me.btnOpenPort.TabIndex = 3
        Me.btnOpenPort.Text = "打开串口"
        Me.btnOpenPort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOpenPort.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Connect.ico")
        Me.ImageList1.Images.SetKeyName(1, "DisConnect.ico")
        Me.ImageList1.Images.SetKeyName(2, "sendCmd.ico")
        Me.ImageList1.Images.SetKeyName(3, "Exit.ico")
        Me.ImageList1.Images.SetKeyName(4, "A Blaze.ico")
        '
        'btnClosePort
        '
        Me.btnClosePort.ForeColor = System.Drawing.Color.Red
        Me.btnClosePort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClosePort.ImageIndex = 1
        Me.btnClosePort.ImageList = Me.ImageList1
        Me.btnClosePort.Location = New System.Drawing.Point(504, 40)
        Me.btnClosePort.Name = "btnClosePort"
        Me.btnClosePort.Size = New System.Drawing.Size(87, 27)
        Me.btnClosePort.TabIndex = 4
        Me.btnClosePort.Text = "关闭串口"
        Me.btnClosePort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClosePort.UseVisualStyleBackColor = True
        '
        'btnSend
        '
        Me.btnSend.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSend.ImageIndex = 2
        Me.btnSend.ImageList = Me.ImageList1
        Me.btnSend.Location = New System.Drawing.Point(504, 155)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(64, 27)
        Me.btnSend.TabIndex = 5
        Me.btnSend.Text = "发送"
        Me.btnSend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.ImageIndex = 3
        Me.btnClose.ImageList = Me.ImageList1
        Me.btnClose.Location = New System.Drawing.Point(504, 254)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(87, 27)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "结束程序"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(33, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 14)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "通讯端口"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 14)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "NC值"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 14)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "接收的数据"
        '
        'txtSend2
        '
        Me.txtSend2.Location = New System.Drawing.Point(286, 116)
        Me.txtSend2.Name = "txtSend2"
        Me.txtSend2.Size = New System.Drawing.Size(143, 23)
        Me.txtSend2.TabIndex = 11
        '
        'txtSend3
        '
        Me.txtSend3.Location = New System.Drawing.Point(36, 173)
        Me.txtSend3.Name = "txtSend3"
        Me.txtSend3.Size = New System.Drawing.Size(171, 23)
        Me.txtSend3.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(283, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 14)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "G0值"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(33, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 14)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Ci0值"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(635, 325)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSend3)
        Me.Controls.Add(Me.txtSend2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnClosePort)
        Me.Controls.Add(Me.btnOpenPort)
        Me.Controls.Add(Me.txtReceive)
        Me.Controls.Add(Me.txtSend1)
        Me.Controls.Add(Me.cmbCOM)
        Me.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "烧录工具V0.1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbCOM As System.Windows.Forms.ComboBox
    Friend WithEvents RS232 As System.IO.Ports.SerialPort
    Friend WithEvents txtSend1 As System.Windows.Forms.TextBox
    Friend WithEvents txtReceive As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenPort As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnClosePort As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSend2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSend3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
