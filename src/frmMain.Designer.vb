<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.imgRENDANOR = New System.Windows.Forms.PictureBox()
        Me.DeviceName = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.DeviceOwner = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.Port = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.IP = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.MAC = New System.Windows.Forms.DataGridTextBoxColumn()
        Me.dgEth = New System.Windows.Forms.DataGrid()
        Me.cmdBuzz = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.cmdChangIP = New System.Windows.Forms.Button()
        Me.cmdSetup = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdChangePass = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.BtnHelp = New System.Windows.Forms.Button()
        Me.TblEthBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.objDSet1 = New EthernetConfigurator.DSet()
        Me.TblEthBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.imgRENDANOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgEth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblEthBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objDSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TblEthBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imgRENDANOR
        '
        Me.imgRENDANOR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.imgRENDANOR.BackColor = System.Drawing.SystemColors.ControlDark
        Me.imgRENDANOR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgRENDANOR.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.imgRENDANOR.Image = CType(resources.GetObject("imgRENDANOR.Image"), System.Drawing.Image)
        Me.imgRENDANOR.Location = New System.Drawing.Point(751, 12)
        Me.imgRENDANOR.Name = "imgRENDANOR"
        Me.imgRENDANOR.Size = New System.Drawing.Size(97, 101)
        Me.imgRENDANOR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgRENDANOR.TabIndex = 15
        Me.imgRENDANOR.TabStop = False
        '
        'DeviceName
        '
        Me.DeviceName.Format = ""
        Me.DeviceName.FormatInfo = Nothing
        Me.DeviceName.Width = 75
        '
        'DeviceOwner
        '
        Me.DeviceOwner.Format = ""
        Me.DeviceOwner.FormatInfo = Nothing
        Me.DeviceOwner.Width = 75
        '
        'Port
        '
        Me.Port.Format = ""
        Me.Port.FormatInfo = Nothing
        Me.Port.Width = 75
        '
        'IP
        '
        Me.IP.Format = ""
        Me.IP.FormatInfo = Nothing
        Me.IP.Width = 75
        '
        'MAC
        '
        Me.MAC.Format = ""
        Me.MAC.FormatInfo = Nothing
        Me.MAC.ReadOnly = True
        Me.MAC.Width = 150
        '
        'dgEth
        '
        Me.dgEth.AllowDrop = True
        Me.dgEth.AllowSorting = False
        Me.dgEth.AlternatingBackColor = System.Drawing.Color.LightGray
        Me.dgEth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgEth.BackColor = System.Drawing.Color.White
        Me.dgEth.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.dgEth.CaptionBackColor = System.Drawing.Color.White
        Me.dgEth.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.dgEth.CaptionForeColor = System.Drawing.Color.Navy
        Me.dgEth.DataMember = ""
        Me.dgEth.DataSource = Me.TblEthBindingSource
        Me.dgEth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgEth.ForeColor = System.Drawing.Color.Black
        Me.dgEth.GridLineColor = System.Drawing.Color.Black
        Me.dgEth.GridLineStyle = System.Windows.Forms.DataGridLineStyle.None
        Me.dgEth.HeaderBackColor = System.Drawing.Color.White
        Me.dgEth.HeaderForeColor = System.Drawing.Color.Black
        Me.dgEth.LinkColor = System.Drawing.Color.Navy
        Me.dgEth.Location = New System.Drawing.Point(0, 0)
        Me.dgEth.Name = "dgEth"
        Me.dgEth.ParentRowsBackColor = System.Drawing.Color.White
        Me.dgEth.ParentRowsForeColor = System.Drawing.Color.Black
        Me.dgEth.PreferredColumnWidth = 140
        Me.dgEth.ReadOnly = True
        Me.dgEth.RowHeaderWidth = 20
        Me.dgEth.SelectionBackColor = System.Drawing.Color.Navy
        Me.dgEth.SelectionForeColor = System.Drawing.Color.White
        Me.dgEth.Size = New System.Drawing.Size(745, 695)
        Me.dgEth.TabIndex = 16
        '
        'cmdBuzz
        '
        Me.cmdBuzz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBuzz.Enabled = False
        Me.cmdBuzz.Location = New System.Drawing.Point(751, 162)
        Me.cmdBuzz.Name = "cmdBuzz"
        Me.cmdBuzz.Size = New System.Drawing.Size(99, 32)
        Me.cmdBuzz.TabIndex = 1
        Me.cmdBuzz.Text = "Buzz"
        Me.cmdBuzz.UseVisualStyleBackColor = True
        '
        'cmdCerca
        '
        Me.cmdCerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCerca.Location = New System.Drawing.Point(751, 124)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(99, 32)
        Me.cmdCerca.TabIndex = 0
        Me.cmdCerca.Text = "Search Devices"
        Me.cmdCerca.UseVisualStyleBackColor = True
        '
        'cmdChangIP
        '
        Me.cmdChangIP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChangIP.Enabled = False
        Me.cmdChangIP.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdChangIP.Location = New System.Drawing.Point(751, 314)
        Me.cmdChangIP.Name = "cmdChangIP"
        Me.cmdChangIP.Size = New System.Drawing.Size(99, 32)
        Me.cmdChangIP.TabIndex = 2
        Me.cmdChangIP.Text = "Change IP"
        Me.cmdChangIP.UseVisualStyleBackColor = True
        '
        'cmdSetup
        '
        Me.cmdSetup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSetup.Enabled = False
        Me.cmdSetup.Location = New System.Drawing.Point(751, 238)
        Me.cmdSetup.Name = "cmdSetup"
        Me.cmdSetup.Size = New System.Drawing.Size(99, 32)
        Me.cmdSetup.TabIndex = 3
        Me.cmdSetup.Text = "Device Settings "
        Me.cmdSetup.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmdExit.Location = New System.Drawing.Point(751, 504)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(99, 32)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdChangePass
        '
        Me.cmdChangePass.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdChangePass.Enabled = False
        Me.cmdChangePass.Location = New System.Drawing.Point(751, 276)
        Me.cmdChangePass.Name = "cmdChangePass"
        Me.cmdChangePass.Size = New System.Drawing.Size(99, 32)
        Me.cmdChangePass.TabIndex = 5
        Me.cmdChangePass.Text = "Password"
        Me.cmdChangePass.UseVisualStyleBackColor = True
        '
        'btnInfo
        '
        Me.btnInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnInfo.Location = New System.Drawing.Point(751, 428)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(99, 32)
        Me.btnInfo.TabIndex = 18
        Me.btnInfo.Text = "Info"
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'BtnHelp
        '
        Me.BtnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnHelp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnHelp.Location = New System.Drawing.Point(751, 390)
        Me.BtnHelp.Name = "BtnHelp"
        Me.BtnHelp.Size = New System.Drawing.Size(99, 32)
        Me.BtnHelp.TabIndex = 19
        Me.BtnHelp.Text = "Help"
        Me.BtnHelp.UseVisualStyleBackColor = True
        '
        'TblEthBindingSource
        '
        Me.TblEthBindingSource.DataMember = "tblEth"
        Me.TblEthBindingSource.DataSource = Me.objDSet1
        '
        'objDSet1
        '
        Me.objDSet1.DataSetName = "DSet"
        Me.objDSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TblEthBindingSource1
        '
        Me.TblEthBindingSource1.DataMember = "tblEth"
        Me.TblEthBindingSource1.DataSource = Me.objDSet1
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(860, 695)
        Me.Controls.Add(Me.BtnHelp)
        Me.Controls.Add(Me.cmdCerca)
        Me.Controls.Add(Me.cmdChangIP)
        Me.Controls.Add(Me.cmdBuzz)
        Me.Controls.Add(Me.cmdSetup)
        Me.Controls.Add(Me.cmdChangePass)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.dgEth)
        Me.Controls.Add(Me.imgRENDANOR)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RENDANOR Ethernet Configurator"
        CType(Me.imgRENDANOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgEth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblEthBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objDSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TblEthBindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents imgRENDANOR As System.Windows.Forms.PictureBox
    Friend WithEvents objDSet1 As EthernetConfigurator.DSet
    Friend WithEvents TblEthBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DeviceName As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DeviceOwner As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents Port As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents IP As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents MAC As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents TblEthBindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents dgEth As System.Windows.Forms.DataGrid
    Friend WithEvents cmdBuzz As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdChangIP As System.Windows.Forms.Button
    Friend WithEvents cmdSetup As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdChangePass As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents BtnHelp As System.Windows.Forms.Button
End Class
