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
        Me.picOFF = New System.Windows.Forms.PictureBox()
        Me.picON = New System.Windows.Forms.PictureBox()
        Me.picCOM = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.radFormat1 = New System.Windows.Forms.RadioButton()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.radFormat2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.chkReceiveAscii = New System.Windows.Forms.CheckBox()
        CType(Me.picOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picON, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCOM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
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
        'RS232
        '
        '
        'txtSend1
        '
        Me.txtSend1.Location = New System.Drawing.Point(33, 96)
        Me.txtSend1.Name = "txtSend1"
        Me.txtSend1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSend1.Size = New System.Drawing.Size(140, 23)
        Me.txtSend1.TabIndex = 1
        '
        'txtReceive
        '
        Me.txtReceive.Location = New System.Drawing.Point(33, 264)
        Me.txtReceive.Multiline = True
        Me.txtReceive.Name = "txtReceive"
        Me.txtReceive.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReceive.Size = New System.Drawing.Size(261, 62)
        Me.txtReceive.TabIndex = 2
        '
        'btnOpenPort
        '
        Me.btnOpenPort.Font = New System.Drawing.Font("SimSun", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnOpenPort.ForeColor = System.Drawing.Color.Lime
        Me.btnOpenPort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenPort.ImageIndex = 0
        Me.btnOpenPort.ImageList = Me.ImageList1
        Me.btnOpenPort.Location = New System.Drawing.Point(358, 26)
        Me.btnOpenPort.Name = "btnOpenPort"
        Me.btnOpenPort.Size = New System.Drawing.Size(87, 29)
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
        Me.ImageList1.Images.SetKeyName(5, "red.jpg")
        Me.ImageList1.Images.SetKeyName(6, "green.jpg")
        '
        'btnClosePort
        '
        Me.btnClosePort.ForeColor = System.Drawing.Color.Red
        Me.btnClosePort.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClosePort.ImageIndex = 1
        Me.btnClosePort.ImageList = Me.ImageList1
        Me.btnClosePort.Location = New System.Drawing.Point(358, 66)
        Me.btnClosePort.Name = "btnClosePort"
        Me.btnClosePort.Size = New System.Drawing.Size(87, 27)
        Me.btnClosePort.TabIndex = 4
        Me.btnClosePort.Text = "关闭串口"
        Me.btnClosePort.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClosePort.UseVisualStyleBackColor = True
        '
        'btnSend
        '
        Me.btnSend.Enabled = False
        Me.btnSend.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSend.ImageIndex = 2
        Me.btnSend.ImageList = Me.ImageList1
        Me.btnSend.Location = New System.Drawing.Point(358, 115)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(87, 27)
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
        Me.btnClose.Location = New System.Drawing.Point(358, 264)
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
        Me.Label2.Location = New System.Drawing.Point(33, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 14)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "NC值"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(33, 241)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 14)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "接收的数据"
        '
        'txtSend2
        '
        Me.txtSend2.Location = New System.Drawing.Point(33, 145)
        Me.txtSend2.Name = "txtSend2"
        Me.txtSend2.Size = New System.Drawing.Size(161, 23)
        Me.txtSend2.TabIndex = 11
        '
        'txtSend3
        '
        Me.txtSend3.Location = New System.Drawing.Point(33, 202)
        Me.txtSend3.Name = "txtSend3"
        Me.txtSend3.Size = New System.Drawing.Size(161, 23)
        Me.txtSend3.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(33, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 14)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "G0值"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(33, 185)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(42, 14)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Ci0值"
        '
        'picOFF
        '
        Me.picOFF.Image = My.Resources.Resources.white2
        Me.picOFF.Location = New System.Drawing.Point(343, 155)
        Me.picOFF.Name = "picOFF"
        Me.picOFF.Size = New System.Drawing.Size(48, 50)
        Me.picOFF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picOFF.TabIndex = 17
        Me.picOFF.TabStop = False
        Me.picOFF.Visible = False
        '
        'picON
        '
        Me.picON.Image = My.Resources.Resources.red
        Me.picON.Location = New System.Drawing.Point(397, 155)
        Me.picON.Name = "picON"
        Me.picON.Size = New System.Drawing.Size(48, 50)
        Me.picON.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picON.TabIndex = 18
        Me.picON.TabStop = False
        Me.picON.Visible = False
        '
        'picCOM
        '
        Me.picCOM.Image = My.Resources.Resources.white2
        Me.picCOM.Location = New System.Drawing.Point(237, 26)
        Me.picCOM.Name = "picCOM"
        Me.picCOM.Size = New System.Drawing.Size(48, 50)
        Me.picCOM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCOM.TabIndex = 19
        Me.picCOM.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(356, 353)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(143, 12)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "CopyRight 2010 By Lorviro"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(355, 339)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 14)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Author:Lorviro"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(227, 120)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(68, 18)
        Me.CheckBox1.TabIndex = 23
        Me.CheckBox1.Text = "不加 1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'radFormat1
        '
        Me.radFormat1.AutoSize = True
        Me.radFormat1.Checked = True
        Me.radFormat1.Location = New System.Drawing.Point(5, 18)
        Me.radFormat1.Name = "radFormat1"
        Me.radFormat1.Size = New System.Drawing.Size(59, 16)
        Me.radFormat1.TabIndex = 25
        Me.radFormat1.TabStop = True
        Me.radFormat1.Text = "16进制"
        Me.radFormat1.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "MM'/'dd'/'yyyy HH':'mm':'ss"
        Me.DateTimePicker1.Font = New System.Drawing.Font("SimSun", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(358, 315)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(141, 21)
        Me.DateTimePicker1.TabIndex = 26
        '
        'radFormat2
        '
        Me.radFormat2.AutoSize = True
        Me.radFormat2.Location = New System.Drawing.Point(5, 40)
        Me.radFormat2.Name = "radFormat2"
        Me.radFormat2.Size = New System.Drawing.Size(65, 16)
        Me.radFormat2.TabIndex = 27
        Me.radFormat2.TabStop = True
        Me.radFormat2.Text = "ASCII码"
        Me.radFormat2.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radFormat1)
        Me.GroupBox1.Controls.Add(Me.radFormat2)
        Me.GroupBox1.Location = New System.Drawing.Point(216, 145)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(99, 72)
        Me.GroupBox1.TabIndex = 28
        Me.GroupBox1.TabStop = False
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(146, 341)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 29
        Me.btnClear.Text = "清空接收区"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'chkReceiveAscii
        '
        Me.chkReceiveAscii.AutoSize = True
        Me.chkReceiveAscii.Location = New System.Drawing.Point(36, 341)
        Me.chkReceiveAscii.Name = "chkReceiveAscii"
        Me.chkReceiveAscii.Size = New System.Drawing.Size(75, 18)
        Me.chkReceiveAscii.TabIndex = 30
        Me.chkReceiveAscii.Text = "ASCII码"
        Me.chkReceiveAscii.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(522, 377)
        Me.Controls.Add(Me.chkReceiveAscii)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.picCOM)
        Me.Controls.Add(Me.picON)
        Me.Controls.Add(Me.picOFF)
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
        Me.Font = New System.Drawing.Font("SimSun", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "烧录工具V0.1"
        CType(Me.picOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picON, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCOM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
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
    Friend WithEvents picOFF As System.Windows.Forms.PictureBox
    Friend WithEvents picON As System.Windows.Forms.PictureBox
    Friend WithEvents picCOM As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents radFormat1 As System.Windows.Forms.RadioButton
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents radFormat2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents chkReceiveAscii As System.Windows.Forms.CheckBox

End Class
