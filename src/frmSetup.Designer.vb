<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSetup
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.fParam = New System.Windows.Forms.GroupBox
        Me.rbCOMMAND = New System.Windows.Forms.RadioButton
        Me.rbOUTPUT = New System.Windows.Forms.RadioButton
        Me.rbINPUT = New System.Windows.Forms.RadioButton
        Me.lblIPAddress = New System.Windows.Forms.Label
        Me.txtIPAddress = New System.Windows.Forms.TextBox
        Me.rbServer = New System.Windows.Forms.RadioButton
        Me.rbClient = New System.Windows.Forms.RadioButton
        Me.rbUDP = New System.Windows.Forms.RadioButton
        Me.rbTCP = New System.Windows.Forms.RadioButton
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdSend = New System.Windows.Forms.Button
        Me.txtOwnerName = New System.Windows.Forms.TextBox
        Me.txtDevName = New System.Windows.Forms.TextBox
        Me.txtNetMask = New System.Windows.Forms.TextBox
        Me.txtGatewayadd = New System.Windows.Forms.TextBox
        Me.txtPortNum = New System.Windows.Forms.TextBox
        Me.chkDHCP = New System.Windows.Forms.CheckBox
        Me.lblOwnerName = New System.Windows.Forms.Label
        Me.lblDevName = New System.Windows.Forms.Label
        Me.lblNetMask = New System.Windows.Forms.Label
        Me.lblGatewayadd = New System.Windows.Forms.Label
        Me.lblPortNum = New System.Windows.Forms.Label
        Me.imgRENDANOR = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CmdSupervisorDefault = New System.Windows.Forms.Button
        Me.CmdQuasarIPDoorwayDefault = New System.Windows.Forms.Button
        Me.cmdIBSystemRackDefault = New System.Windows.Forms.Button
        Me.cmdIBSystemIPDefault = New System.Windows.Forms.Button
        Me.fParam.SuspendLayout()
        CType(Me.imgRENDANOR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fParam
        '
        Me.fParam.BackColor = System.Drawing.Color.White
        Me.fParam.Controls.Add(Me.rbCOMMAND)
        Me.fParam.Controls.Add(Me.rbOUTPUT)
        Me.fParam.Controls.Add(Me.rbINPUT)
        Me.fParam.Controls.Add(Me.lblIPAddress)
        Me.fParam.Controls.Add(Me.txtIPAddress)
        Me.fParam.Controls.Add(Me.rbServer)
        Me.fParam.Controls.Add(Me.rbClient)
        Me.fParam.Controls.Add(Me.rbUDP)
        Me.fParam.Controls.Add(Me.rbTCP)
        Me.fParam.Controls.Add(Me.cmdClose)
        Me.fParam.Controls.Add(Me.cmdSend)
        Me.fParam.Controls.Add(Me.txtOwnerName)
        Me.fParam.Controls.Add(Me.txtDevName)
        Me.fParam.Controls.Add(Me.txtNetMask)
        Me.fParam.Controls.Add(Me.txtGatewayadd)
        Me.fParam.Controls.Add(Me.txtPortNum)
        Me.fParam.Controls.Add(Me.chkDHCP)
        Me.fParam.Controls.Add(Me.lblOwnerName)
        Me.fParam.Controls.Add(Me.lblDevName)
        Me.fParam.Controls.Add(Me.lblNetMask)
        Me.fParam.Controls.Add(Me.lblGatewayadd)
        Me.fParam.Controls.Add(Me.lblPortNum)
        Me.fParam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fParam.Location = New System.Drawing.Point(12, 83)
        Me.fParam.Name = "fParam"
        Me.fParam.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fParam.Size = New System.Drawing.Size(441, 342)
        Me.fParam.TabIndex = 0
        Me.fParam.TabStop = False
        Me.fParam.Text = "Parameters"
        '
        'rbCOMMAND
        '
        Me.rbCOMMAND.AutoCheck = False
        Me.rbCOMMAND.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbCOMMAND.Location = New System.Drawing.Point(134, 318)
        Me.rbCOMMAND.Name = "rbCOMMAND"
        Me.rbCOMMAND.Size = New System.Drawing.Size(98, 17)
        Me.rbCOMMAND.TabIndex = 23
        Me.rbCOMMAND.TabStop = True
        Me.rbCOMMAND.Text = "COMMAND"
        Me.rbCOMMAND.UseVisualStyleBackColor = False
        '
        'rbOUTPUT
        '
        Me.rbOUTPUT.AutoCheck = False
        Me.rbOUTPUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbOUTPUT.Location = New System.Drawing.Point(134, 295)
        Me.rbOUTPUT.Name = "rbOUTPUT"
        Me.rbOUTPUT.Size = New System.Drawing.Size(98, 17)
        Me.rbOUTPUT.TabIndex = 22
        Me.rbOUTPUT.TabStop = True
        Me.rbOUTPUT.Text = "OUTPUT"
        Me.rbOUTPUT.UseVisualStyleBackColor = False
        '
        'rbINPUT
        '
        Me.rbINPUT.AutoCheck = False
        Me.rbINPUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbINPUT.Location = New System.Drawing.Point(134, 272)
        Me.rbINPUT.Name = "rbINPUT"
        Me.rbINPUT.Size = New System.Drawing.Size(98, 17)
        Me.rbINPUT.TabIndex = 21
        Me.rbINPUT.TabStop = True
        Me.rbINPUT.Text = "INPUT"
        Me.rbINPUT.UseVisualStyleBackColor = False
        '
        'lblIPAddress
        '
        Me.lblIPAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblIPAddress.Location = New System.Drawing.Point(6, 102)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(122, 17)
        Me.lblIPAddress.TabIndex = 20
        Me.lblIPAddress.Text = "Destination IP Address"
        '
        'txtIPAddress
        '
        Me.txtIPAddress.Location = New System.Drawing.Point(134, 102)
        Me.txtIPAddress.Name = "txtIPAddress"
        Me.txtIPAddress.Size = New System.Drawing.Size(161, 20)
        Me.txtIPAddress.TabIndex = 19
        '
        'rbServer
        '
        Me.rbServer.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbServer.Location = New System.Drawing.Point(21, 62)
        Me.rbServer.Name = "rbServer"
        Me.rbServer.Size = New System.Drawing.Size(107, 17)
        Me.rbServer.TabIndex = 18
        Me.rbServer.TabStop = True
        Me.rbServer.Text = "Server"
        Me.rbServer.UseVisualStyleBackColor = False
        '
        'rbClient
        '
        Me.rbClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbClient.Location = New System.Drawing.Point(21, 82)
        Me.rbClient.Name = "rbClient"
        Me.rbClient.Size = New System.Drawing.Size(107, 17)
        Me.rbClient.TabIndex = 17
        Me.rbClient.TabStop = True
        Me.rbClient.Text = "Client/Server"
        Me.rbClient.UseVisualStyleBackColor = False
        '
        'rbUDP
        '
        Me.rbUDP.AutoCheck = False
        Me.rbUDP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbUDP.Location = New System.Drawing.Point(6, 22)
        Me.rbUDP.Name = "rbUDP"
        Me.rbUDP.Size = New System.Drawing.Size(122, 17)
        Me.rbUDP.TabIndex = 16
        Me.rbUDP.TabStop = True
        Me.rbUDP.Text = "UDP"
        Me.rbUDP.UseVisualStyleBackColor = False
        '
        'rbTCP
        '
        Me.rbTCP.AutoCheck = False
        Me.rbTCP.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rbTCP.Location = New System.Drawing.Point(6, 42)
        Me.rbTCP.Name = "rbTCP"
        Me.rbTCP.Size = New System.Drawing.Size(122, 17)
        Me.rbTCP.TabIndex = 15
        Me.rbTCP.TabStop = True
        Me.rbTCP.Text = "TCP"
        Me.rbTCP.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(345, 306)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(89, 29)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdSend
        '
        Me.cmdSend.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSend.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSend.Location = New System.Drawing.Point(345, 270)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSend.Size = New System.Drawing.Size(89, 31)
        Me.cmdSend.TabIndex = 5
        Me.cmdSend.Text = "Send"
        Me.cmdSend.UseVisualStyleBackColor = False
        '
        'txtOwnerName
        '
        Me.txtOwnerName.AcceptsReturn = True
        Me.txtOwnerName.BackColor = System.Drawing.SystemColors.Window
        Me.txtOwnerName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOwnerName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOwnerName.Location = New System.Drawing.Point(301, 244)
        Me.txtOwnerName.MaxLength = 8
        Me.txtOwnerName.Name = "txtOwnerName"
        Me.txtOwnerName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOwnerName.Size = New System.Drawing.Size(86, 20)
        Me.txtOwnerName.TabIndex = 4
        Me.txtOwnerName.Visible = False
        '
        'txtDevName
        '
        Me.txtDevName.AcceptsReturn = True
        Me.txtDevName.BackColor = System.Drawing.SystemColors.Window
        Me.txtDevName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDevName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDevName.Location = New System.Drawing.Point(134, 244)
        Me.txtDevName.MaxLength = 8
        Me.txtDevName.Name = "txtDevName"
        Me.txtDevName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDevName.Size = New System.Drawing.Size(161, 20)
        Me.txtDevName.TabIndex = 3
        '
        'txtNetMask
        '
        Me.txtNetMask.AcceptsReturn = True
        Me.txtNetMask.BackColor = System.Drawing.SystemColors.Window
        Me.txtNetMask.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNetMask.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNetMask.Location = New System.Drawing.Point(134, 179)
        Me.txtNetMask.MaxLength = 15
        Me.txtNetMask.Name = "txtNetMask"
        Me.txtNetMask.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNetMask.Size = New System.Drawing.Size(161, 20)
        Me.txtNetMask.TabIndex = 1
        '
        'txtGatewayadd
        '
        Me.txtGatewayadd.AcceptsReturn = True
        Me.txtGatewayadd.BackColor = System.Drawing.SystemColors.Window
        Me.txtGatewayadd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtGatewayadd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGatewayadd.Location = New System.Drawing.Point(134, 159)
        Me.txtGatewayadd.MaxLength = 15
        Me.txtGatewayadd.Name = "txtGatewayadd"
        Me.txtGatewayadd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtGatewayadd.Size = New System.Drawing.Size(161, 20)
        Me.txtGatewayadd.TabIndex = 0
        '
        'txtPortNum
        '
        Me.txtPortNum.AcceptsReturn = True
        Me.txtPortNum.BackColor = System.Drawing.SystemColors.Window
        Me.txtPortNum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPortNum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPortNum.Location = New System.Drawing.Point(134, 219)
        Me.txtPortNum.MaxLength = 6
        Me.txtPortNum.Name = "txtPortNum"
        Me.txtPortNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPortNum.Size = New System.Drawing.Size(89, 20)
        Me.txtPortNum.TabIndex = 2
        '
        'chkDHCP
        '
        Me.chkDHCP.BackColor = System.Drawing.SystemColors.Control
        Me.chkDHCP.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDHCP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDHCP.Location = New System.Drawing.Point(6, 139)
        Me.chkDHCP.Name = "chkDHCP"
        Me.chkDHCP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDHCP.Size = New System.Drawing.Size(98, 17)
        Me.chkDHCP.TabIndex = 8
        Me.chkDHCP.Text = "Use DHCP"
        Me.chkDHCP.UseVisualStyleBackColor = False
        '
        'lblOwnerName
        '
        Me.lblOwnerName.BackColor = System.Drawing.SystemColors.Control
        Me.lblOwnerName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwnerName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwnerName.Location = New System.Drawing.Point(6, 272)
        Me.lblOwnerName.Name = "lblOwnerName"
        Me.lblOwnerName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwnerName.Size = New System.Drawing.Size(98, 17)
        Me.lblOwnerName.TabIndex = 13
        Me.lblOwnerName.Text = "Owner Name"
        '
        'lblDevName
        '
        Me.lblDevName.BackColor = System.Drawing.SystemColors.Control
        Me.lblDevName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDevName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDevName.Location = New System.Drawing.Point(6, 247)
        Me.lblDevName.Name = "lblDevName"
        Me.lblDevName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDevName.Size = New System.Drawing.Size(98, 17)
        Me.lblDevName.TabIndex = 12
        Me.lblDevName.Text = "Device Name"
        '
        'lblNetMask
        '
        Me.lblNetMask.BackColor = System.Drawing.SystemColors.Control
        Me.lblNetMask.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetMask.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetMask.Location = New System.Drawing.Point(6, 179)
        Me.lblNetMask.Name = "lblNetMask"
        Me.lblNetMask.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetMask.Size = New System.Drawing.Size(98, 17)
        Me.lblNetMask.TabIndex = 10
        Me.lblNetMask.Text = "Subnet Mask"
        '
        'lblGatewayadd
        '
        Me.lblGatewayadd.BackColor = System.Drawing.SystemColors.Control
        Me.lblGatewayadd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGatewayadd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGatewayadd.Location = New System.Drawing.Point(6, 159)
        Me.lblGatewayadd.Name = "lblGatewayadd"
        Me.lblGatewayadd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGatewayadd.Size = New System.Drawing.Size(98, 17)
        Me.lblGatewayadd.TabIndex = 9
        Me.lblGatewayadd.Text = "Gateway"
        '
        'lblPortNum
        '
        Me.lblPortNum.BackColor = System.Drawing.SystemColors.Control
        Me.lblPortNum.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPortNum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPortNum.Location = New System.Drawing.Point(6, 219)
        Me.lblPortNum.Name = "lblPortNum"
        Me.lblPortNum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPortNum.Size = New System.Drawing.Size(98, 17)
        Me.lblPortNum.TabIndex = 11
        Me.lblPortNum.Text = "IP Port"
        '
        'imgRENDANOR
        '
        Me.imgRENDANOR.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgRENDANOR.Image = CType(resources.GetObject("imgRENDANOR.Image"), System.Drawing.Image)
        Me.imgRENDANOR.Location = New System.Drawing.Point(18, 12)
        Me.imgRENDANOR.Name = "imgRENDANOR"
        Me.imgRENDANOR.Size = New System.Drawing.Size(61, 66)
        Me.imgRENDANOR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRENDANOR.TabIndex = 3
        Me.imgRENDANOR.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.CmdSupervisorDefault)
        Me.GroupBox1.Controls.Add(Me.CmdQuasarIPDoorwayDefault)
        Me.GroupBox1.Controls.Add(Me.cmdIBSystemRackDefault)
        Me.GroupBox1.Controls.Add(Me.cmdIBSystemIPDefault)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(86, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(367, 66)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Device default settings for use with:"
        '
        'CmdSupervisorDefault
        '
        Me.CmdSupervisorDefault.BackColor = System.Drawing.SystemColors.Control
        Me.CmdSupervisorDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdSupervisorDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdSupervisorDefault.Location = New System.Drawing.Point(276, 18)
        Me.CmdSupervisorDefault.Name = "CmdSupervisorDefault"
        Me.CmdSupervisorDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdSupervisorDefault.Size = New System.Drawing.Size(84, 42)
        Me.CmdSupervisorDefault.TabIndex = 17
        Me.CmdSupervisorDefault.Text = "Supervisor"
        Me.CmdSupervisorDefault.UseVisualStyleBackColor = False
        '
        'CmdQuasarIPDoorwayDefault
        '
        Me.CmdQuasarIPDoorwayDefault.BackColor = System.Drawing.SystemColors.Control
        Me.CmdQuasarIPDoorwayDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdQuasarIPDoorwayDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdQuasarIPDoorwayDefault.Location = New System.Drawing.Point(186, 18)
        Me.CmdQuasarIPDoorwayDefault.Name = "CmdQuasarIPDoorwayDefault"
        Me.CmdQuasarIPDoorwayDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdQuasarIPDoorwayDefault.Size = New System.Drawing.Size(84, 42)
        Me.CmdQuasarIPDoorwayDefault.TabIndex = 16
        Me.CmdQuasarIPDoorwayDefault.Text = "Quasar"
        Me.CmdQuasarIPDoorwayDefault.UseVisualStyleBackColor = False
        '
        'cmdIBSystemRackDefault
        '
        Me.cmdIBSystemRackDefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIBSystemRackDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIBSystemRackDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIBSystemRackDefault.Location = New System.Drawing.Point(96, 18)
        Me.cmdIBSystemRackDefault.Name = "cmdIBSystemRackDefault"
        Me.cmdIBSystemRackDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIBSystemRackDefault.Size = New System.Drawing.Size(84, 42)
        Me.cmdIBSystemRackDefault.TabIndex = 15
        Me.cmdIBSystemRackDefault.Text = "IB-System R"
        Me.cmdIBSystemRackDefault.UseVisualStyleBackColor = False
        '
        'cmdIBSystemIPDefault
        '
        Me.cmdIBSystemIPDefault.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIBSystemIPDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIBSystemIPDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIBSystemIPDefault.Location = New System.Drawing.Point(6, 18)
        Me.cmdIBSystemIPDefault.Name = "cmdIBSystemIPDefault"
        Me.cmdIBSystemIPDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIBSystemIPDefault.Size = New System.Drawing.Size(84, 42)
        Me.cmdIBSystemIPDefault.TabIndex = 14
        Me.cmdIBSystemIPDefault.Text = " IB-System IP"
        Me.cmdIBSystemIPDefault.UseVisualStyleBackColor = False
        '
        'frmSetup
        '
        Me.AcceptButton = Me.cmdSend
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(461, 435)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.fParam)
        Me.Controls.Add(Me.imgRENDANOR)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RENDANOR Ethernet Configurator Setup"
        Me.fParam.ResumeLayout(False)
        Me.fParam.PerformLayout()
        CType(Me.imgRENDANOR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents fParam As System.Windows.Forms.GroupBox
	Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdSend As System.Windows.Forms.Button
    Public WithEvents txtDevName As System.Windows.Forms.TextBox
    Public WithEvents txtNetMask As System.Windows.Forms.TextBox
    Public WithEvents txtGatewayadd As System.Windows.Forms.TextBox
    Public WithEvents txtPortNum As System.Windows.Forms.TextBox
    Public WithEvents chkDHCP As System.Windows.Forms.CheckBox
    Public WithEvents lblOwnerName As System.Windows.Forms.Label
    Public WithEvents lblDevName As System.Windows.Forms.Label
    Public WithEvents lblNetMask As System.Windows.Forms.Label
    Public WithEvents lblGatewayadd As System.Windows.Forms.Label
    Public WithEvents lblPortNum As System.Windows.Forms.Label
    Public WithEvents imgRENDANOR As System.Windows.Forms.PictureBox
    Friend WithEvents rbUDP As System.Windows.Forms.RadioButton
    Friend WithEvents rbTCP As System.Windows.Forms.RadioButton
    Friend WithEvents rbServer As System.Windows.Forms.RadioButton
    Friend WithEvents rbClient As System.Windows.Forms.RadioButton
    Friend WithEvents lblIPAddress As System.Windows.Forms.Label
    Friend WithEvents txtIPAddress As System.Windows.Forms.TextBox
    Public WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdIBSystemIPDefault As System.Windows.Forms.Button
    Public WithEvents cmdIBSystemRackDefault As System.Windows.Forms.Button
    Public WithEvents CmdQuasarIPDoorwayDefault As System.Windows.Forms.Button
    Public WithEvents CmdSupervisorDefault As System.Windows.Forms.Button
    Friend WithEvents rbINPUT As System.Windows.Forms.RadioButton
    Friend WithEvents rbCOMMAND As System.Windows.Forms.RadioButton
    Friend WithEvents rbOUTPUT As System.Windows.Forms.RadioButton
    Public WithEvents txtOwnerName As System.Windows.Forms.TextBox
#End Region
End Class
