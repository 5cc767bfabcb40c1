<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        Me.grptcpconnection = New System.Windows.Forms.GroupBox()
        Me.btnCloseSocket = New System.Windows.Forms.Button()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.txtHost = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.prgValue = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrData = New System.Windows.Forms.Timer(Me.components)
        Me.grpCommandMode = New System.Windows.Forms.GroupBox()
        Me.grpRfEthNorm = New System.Windows.Forms.GroupBox()
        Me.btnSendCodeRf = New System.Windows.Forms.Button()
        Me.grpMbBusNormal = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.nupProgramMbAddress = New System.Windows.Forms.NumericUpDown()
        Me.btnSetAddress = New System.Windows.Forms.Button()
        Me.btnCheckMbDevices = New System.Windows.Forms.Button()
        Me.btnMbSearch = New System.Windows.Forms.Button()
        Me.btnNormalMode = New System.Windows.Forms.Button()
        Me.btnConfMode = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpConfMode = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.setSCV = New System.Windows.Forms.Button()
        Me.nupSCV = New System.Windows.Forms.NumericUpDown()
        Me.cmbSCV = New System.Windows.Forms.ComboBox()
        Me.grpEmoncms = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.nupTcpWebPort = New System.Windows.Forms.NumericUpDown()
        Me.btnTcpWebPortSet = New System.Windows.Forms.Button()
        Me.btnSetNoEmonPath = New System.Windows.Forms.Button()
        Me.btnSetEmonPath = New System.Windows.Forms.Button()
        Me.txtEmonPath = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.btnSetNoEmonAdr = New System.Windows.Forms.Button()
        Me.btnSetEmonAdr = New System.Windows.Forms.Button()
        Me.txtEmonAdr = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnSetNoApi = New System.Windows.Forms.Button()
        Me.btnSetApi = New System.Windows.Forms.Button()
        Me.txtEmonApi = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.grpDhcpDns = New System.Windows.Forms.GroupBox()
        Me.btnSetFixedIp = New System.Windows.Forms.Button()
        Me.btnSetDhcp = New System.Windows.Forms.Button()
        Me.btnSendDNS = New System.Windows.Forms.Button()
        Me.txtDns4 = New System.Windows.Forms.TextBox()
        Me.txtDns3 = New System.Windows.Forms.TextBox()
        Me.txtDns1 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtDns2 = New System.Windows.Forms.TextBox()
        Me.grpRfEthConf = New System.Windows.Forms.GroupBox()
        Me.btnSetNoWebPassword = New System.Windows.Forms.Button()
        Me.btnSetWebPassword = New System.Windows.Forms.Button()
        Me.txtWebPassword = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnSetNoPassword = New System.Windows.Forms.Button()
        Me.btnSetPassword = New System.Windows.Forms.Button()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.nupTimeoutNet = New System.Windows.Forms.NumericUpDown()
        Me.btnTimeoutNet = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.nupTcpPort = New System.Windows.Forms.NumericUpDown()
        Me.grpMbBusDeviceConf = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.nupMasterAddress = New System.Windows.Forms.NumericUpDown()
        Me.btnSetMbMaster = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.nupMbTimeout = New System.Windows.Forms.NumericUpDown()
        Me.btnSetMBTimeout = New System.Windows.Forms.Button()
        Me.setTcpPort = New System.Windows.Forms.Button()
        Me.btnSetNewImp = New System.Windows.Forms.Button()
        Me.btnSendMAC = New System.Windows.Forms.Button()
        Me.txtMAC = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnSendGAT = New System.Windows.Forms.Button()
        Me.txtGat4 = New System.Windows.Forms.TextBox()
        Me.txtGat3 = New System.Windows.Forms.TextBox()
        Me.txtGat2 = New System.Windows.Forms.TextBox()
        Me.txtGat1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnSendSUB = New System.Windows.Forms.Button()
        Me.txtSub4 = New System.Windows.Forms.TextBox()
        Me.txtSub3 = New System.Windows.Forms.TextBox()
        Me.txtSub2 = New System.Windows.Forms.TextBox()
        Me.txtSub1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSendIP = New System.Windows.Forms.Button()
        Me.txtIP4 = New System.Windows.Forms.TextBox()
        Me.txtIP3 = New System.Windows.Forms.TextBox()
        Me.txtIP2 = New System.Windows.Forms.TextBox()
        Me.txtIP1 = New System.Windows.Forms.TextBox()
        Me.btnFreeCommand = New System.Windows.Forms.Button()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.grptcpconnection.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.grpCommandMode.SuspendLayout()
        Me.grpRfEthNorm.SuspendLayout()
        Me.grpMbBusNormal.SuspendLayout()
        CType(Me.nupProgramMbAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpConfMode.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nupSCV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEmoncms.SuspendLayout()
        CType(Me.nupTcpWebPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDhcpDns.SuspendLayout()
        Me.grpRfEthConf.SuspendLayout()
        CType(Me.nupTimeoutNet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupTcpPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMbBusDeviceConf.SuspendLayout()
        CType(Me.nupMasterAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nupMbTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grptcpconnection
        '
        Me.grptcpconnection.Controls.Add(Me.btnCloseSocket)
        Me.grptcpconnection.Controls.Add(Me.btnDisconnect)
        Me.grptcpconnection.Controls.Add(Me.btnConnect)
        Me.grptcpconnection.Controls.Add(Me.Label2)
        Me.grptcpconnection.Controls.Add(Me.Label1)
        Me.grptcpconnection.Controls.Add(Me.txtPort)
        Me.grptcpconnection.Controls.Add(Me.txtHost)
        Me.grptcpconnection.Location = New System.Drawing.Point(12, 12)
        Me.grptcpconnection.Name = "grptcpconnection"
        Me.grptcpconnection.Size = New System.Drawing.Size(536, 51)
        Me.grptcpconnection.TabIndex = 0
        Me.grptcpconnection.TabStop = False
        Me.grptcpconnection.Text = "TCP Connection"
        '
        'btnCloseSocket
        '
        Me.btnCloseSocket.Location = New System.Drawing.Point(422, 19)
        Me.btnCloseSocket.Name = "btnCloseSocket"
        Me.btnCloseSocket.Size = New System.Drawing.Size(106, 20)
        Me.btnCloseSocket.TabIndex = 14
        Me.btnCloseSocket.Text = "CLOSE SOCKET"
        Me.btnCloseSocket.UseVisualStyleBackColor = True
        '
        'btnDisconnect
        '
        Me.btnDisconnect.Location = New System.Drawing.Point(331, 19)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(85, 20)
        Me.btnDisconnect.TabIndex = 4
        Me.btnDisconnect.Text = "Disconnect"
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(252, 19)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(73, 20)
        Me.btnConnect.TabIndex = 3
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Host:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(146, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Port:"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(181, 19)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(53, 20)
        Me.txtPort.TabIndex = 1
        '
        'txtHost
        '
        Me.txtHost.Location = New System.Drawing.Point(44, 19)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Size = New System.Drawing.Size(96, 20)
        Me.txtHost.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.prgValue, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 420)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1035, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'prgValue
        '
        Me.prgValue.Name = "prgValue"
        Me.prgValue.Size = New System.Drawing.Size(100, 16)
        Me.prgValue.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(120, 17)
        Me.lblStatus.Text = "ToolStripStatusLabel1"
        '
        'tmrData
        '
        Me.tmrData.Interval = 50
        '
        'grpCommandMode
        '
        Me.grpCommandMode.Controls.Add(Me.grpRfEthNorm)
        Me.grpCommandMode.Controls.Add(Me.grpMbBusNormal)
        Me.grpCommandMode.Controls.Add(Me.btnNormalMode)
        Me.grpCommandMode.Location = New System.Drawing.Point(749, 70)
        Me.grpCommandMode.Name = "grpCommandMode"
        Me.grpCommandMode.Size = New System.Drawing.Size(280, 327)
        Me.grpCommandMode.TabIndex = 2
        Me.grpCommandMode.TabStop = False
        Me.grpCommandMode.Text = "NORMAL MODE"
        '
        'grpRfEthNorm
        '
        Me.grpRfEthNorm.Controls.Add(Me.btnSendCodeRf)
        Me.grpRfEthNorm.Location = New System.Drawing.Point(6, 155)
        Me.grpRfEthNorm.Name = "grpRfEthNorm"
        Me.grpRfEthNorm.Size = New System.Drawing.Size(268, 57)
        Me.grpRfEthNorm.TabIndex = 5
        Me.grpRfEthNorm.TabStop = False
        Me.grpRfEthNorm.Text = "RF Eth Cmd"
        '
        'btnSendCodeRf
        '
        Me.btnSendCodeRf.Location = New System.Drawing.Point(9, 19)
        Me.btnSendCodeRf.Name = "btnSendCodeRf"
        Me.btnSendCodeRf.Size = New System.Drawing.Size(132, 20)
        Me.btnSendCodeRf.TabIndex = 4
        Me.btnSendCodeRf.Text = "SEND RF CODE"
        Me.btnSendCodeRf.UseVisualStyleBackColor = True
        '
        'grpMbBusNormal
        '
        Me.grpMbBusNormal.Controls.Add(Me.Label21)
        Me.grpMbBusNormal.Controls.Add(Me.nupProgramMbAddress)
        Me.grpMbBusNormal.Controls.Add(Me.btnSetAddress)
        Me.grpMbBusNormal.Controls.Add(Me.btnCheckMbDevices)
        Me.grpMbBusNormal.Controls.Add(Me.btnMbSearch)
        Me.grpMbBusNormal.Location = New System.Drawing.Point(6, 46)
        Me.grpMbBusNormal.Name = "grpMbBusNormal"
        Me.grpMbBusNormal.Size = New System.Drawing.Size(268, 104)
        Me.grpMbBusNormal.TabIndex = 3
        Me.grpMbBusNormal.TabStop = False
        Me.grpMbBusNormal.Text = "MB bus Devices"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 73)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(86, 13)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "SET ADDRESS:"
        '
        'nupProgramMbAddress
        '
        Me.nupProgramMbAddress.Location = New System.Drawing.Point(98, 71)
        Me.nupProgramMbAddress.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nupProgramMbAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupProgramMbAddress.Name = "nupProgramMbAddress"
        Me.nupProgramMbAddress.Size = New System.Drawing.Size(38, 20)
        Me.nupProgramMbAddress.TabIndex = 36
        Me.nupProgramMbAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnSetAddress
        '
        Me.btnSetAddress.Location = New System.Drawing.Point(142, 71)
        Me.btnSetAddress.Name = "btnSetAddress"
        Me.btnSetAddress.Size = New System.Drawing.Size(98, 20)
        Me.btnSetAddress.TabIndex = 35
        Me.btnSetAddress.Text = "SET ADDRESS"
        Me.btnSetAddress.UseVisualStyleBackColor = True
        '
        'btnCheckMbDevices
        '
        Me.btnCheckMbDevices.Location = New System.Drawing.Point(9, 45)
        Me.btnCheckMbDevices.Name = "btnCheckMbDevices"
        Me.btnCheckMbDevices.Size = New System.Drawing.Size(132, 20)
        Me.btnCheckMbDevices.TabIndex = 4
        Me.btnCheckMbDevices.Text = "CHECK MB DEVICE"
        Me.btnCheckMbDevices.UseVisualStyleBackColor = True
        '
        'btnMbSearch
        '
        Me.btnMbSearch.Location = New System.Drawing.Point(9, 19)
        Me.btnMbSearch.Name = "btnMbSearch"
        Me.btnMbSearch.Size = New System.Drawing.Size(132, 20)
        Me.btnMbSearch.TabIndex = 3
        Me.btnMbSearch.Text = "SEARCH MB DEVICE"
        Me.btnMbSearch.UseVisualStyleBackColor = True
        '
        'btnNormalMode
        '
        Me.btnNormalMode.Location = New System.Drawing.Point(12, 19)
        Me.btnNormalMode.Name = "btnNormalMode"
        Me.btnNormalMode.Size = New System.Drawing.Size(96, 20)
        Me.btnNormalMode.TabIndex = 4
        Me.btnNormalMode.Text = "NORMAL MODE"
        Me.btnNormalMode.UseVisualStyleBackColor = True
        '
        'btnConfMode
        '
        Me.btnConfMode.Location = New System.Drawing.Point(9, 19)
        Me.btnConfMode.Name = "btnConfMode"
        Me.btnConfMode.Size = New System.Drawing.Size(96, 20)
        Me.btnConfMode.TabIndex = 3
        Me.btnConfMode.Text = "CONF MODE"
        Me.btnConfMode.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(46, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(20, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "IP:"
        '
        'grpConfMode
        '
        Me.grpConfMode.Controls.Add(Me.GroupBox1)
        Me.grpConfMode.Controls.Add(Me.grpEmoncms)
        Me.grpConfMode.Controls.Add(Me.grpDhcpDns)
        Me.grpConfMode.Controls.Add(Me.grpRfEthConf)
        Me.grpConfMode.Controls.Add(Me.btnSetNoPassword)
        Me.grpConfMode.Controls.Add(Me.btnSetPassword)
        Me.grpConfMode.Controls.Add(Me.txtPassword)
        Me.grpConfMode.Controls.Add(Me.Label20)
        Me.grpConfMode.Controls.Add(Me.Label19)
        Me.grpConfMode.Controls.Add(Me.nupTimeoutNet)
        Me.grpConfMode.Controls.Add(Me.btnTimeoutNet)
        Me.grpConfMode.Controls.Add(Me.Label17)
        Me.grpConfMode.Controls.Add(Me.nupTcpPort)
        Me.grpConfMode.Controls.Add(Me.grpMbBusDeviceConf)
        Me.grpConfMode.Controls.Add(Me.setTcpPort)
        Me.grpConfMode.Controls.Add(Me.btnSetNewImp)
        Me.grpConfMode.Controls.Add(Me.btnSendMAC)
        Me.grpConfMode.Controls.Add(Me.txtMAC)
        Me.grpConfMode.Controls.Add(Me.Label16)
        Me.grpConfMode.Controls.Add(Me.btnSendGAT)
        Me.grpConfMode.Controls.Add(Me.txtGat4)
        Me.grpConfMode.Controls.Add(Me.txtGat3)
        Me.grpConfMode.Controls.Add(Me.txtGat2)
        Me.grpConfMode.Controls.Add(Me.txtGat1)
        Me.grpConfMode.Controls.Add(Me.Label12)
        Me.grpConfMode.Controls.Add(Me.btnSendSUB)
        Me.grpConfMode.Controls.Add(Me.txtSub4)
        Me.grpConfMode.Controls.Add(Me.txtSub3)
        Me.grpConfMode.Controls.Add(Me.txtSub2)
        Me.grpConfMode.Controls.Add(Me.txtSub1)
        Me.grpConfMode.Controls.Add(Me.Label8)
        Me.grpConfMode.Controls.Add(Me.btnSendIP)
        Me.grpConfMode.Controls.Add(Me.txtIP4)
        Me.grpConfMode.Controls.Add(Me.txtIP3)
        Me.grpConfMode.Controls.Add(Me.txtIP2)
        Me.grpConfMode.Controls.Add(Me.txtIP1)
        Me.grpConfMode.Controls.Add(Me.btnConfMode)
        Me.grpConfMode.Controls.Add(Me.Label3)
        Me.grpConfMode.Location = New System.Drawing.Point(12, 69)
        Me.grpConfMode.Name = "grpConfMode"
        Me.grpConfMode.Size = New System.Drawing.Size(731, 342)
        Me.grpConfMode.TabIndex = 12
        Me.grpConfMode.TabStop = False
        Me.grpConfMode.Text = "CONF MODE"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.setSCV)
        Me.GroupBox1.Controls.Add(Me.nupSCV)
        Me.GroupBox1.Controls.Add(Me.cmbSCV)
        Me.GroupBox1.Location = New System.Drawing.Point(322, 281)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(401, 53)
        Me.GroupBox1.TabIndex = 95
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SCV SET"
        '
        'setSCV
        '
        Me.setSCV.Location = New System.Drawing.Point(315, 16)
        Me.setSCV.Name = "setSCV"
        Me.setSCV.Size = New System.Drawing.Size(75, 21)
        Me.setSCV.TabIndex = 94
        Me.setSCV.Text = "SET SCV"
        Me.setSCV.UseVisualStyleBackColor = True
        '
        'nupSCV
        '
        Me.nupSCV.Location = New System.Drawing.Point(206, 17)
        Me.nupSCV.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nupSCV.Name = "nupSCV"
        Me.nupSCV.Size = New System.Drawing.Size(103, 20)
        Me.nupSCV.TabIndex = 93
        '
        'cmbSCV
        '
        Me.cmbSCV.FormattingEnabled = True
        Me.cmbSCV.Items.AddRange(New Object() {"SCV1", "SCV2", "SCV3", "SCV4", "SCV5", "SCV6", "SCV7", "SCV8", "SCV9", "SCV10", "SCV11", "SCV12", "SCV13", "SCV14", "SCV15", "SCV16", "SCV17", "SCV18", "SCV19", "SCV20", "SCV21", "SCV22", "SCV23"})
        Me.cmbSCV.Location = New System.Drawing.Point(9, 16)
        Me.cmbSCV.Name = "cmbSCV"
        Me.cmbSCV.Size = New System.Drawing.Size(191, 21)
        Me.cmbSCV.TabIndex = 93
        Me.cmbSCV.Text = "SCV1"
        '
        'grpEmoncms
        '
        Me.grpEmoncms.Controls.Add(Me.Label23)
        Me.grpEmoncms.Controls.Add(Me.nupTcpWebPort)
        Me.grpEmoncms.Controls.Add(Me.btnTcpWebPortSet)
        Me.grpEmoncms.Controls.Add(Me.btnSetNoEmonPath)
        Me.grpEmoncms.Controls.Add(Me.btnSetEmonPath)
        Me.grpEmoncms.Controls.Add(Me.txtEmonPath)
        Me.grpEmoncms.Controls.Add(Me.Label14)
        Me.grpEmoncms.Controls.Add(Me.btnSetNoEmonAdr)
        Me.grpEmoncms.Controls.Add(Me.btnSetEmonAdr)
        Me.grpEmoncms.Controls.Add(Me.txtEmonAdr)
        Me.grpEmoncms.Controls.Add(Me.Label4)
        Me.grpEmoncms.Controls.Add(Me.btnSetNoApi)
        Me.grpEmoncms.Controls.Add(Me.btnSetApi)
        Me.grpEmoncms.Controls.Add(Me.txtEmonApi)
        Me.grpEmoncms.Controls.Add(Me.Label5)
        Me.grpEmoncms.Location = New System.Drawing.Point(323, 144)
        Me.grpEmoncms.Name = "grpEmoncms"
        Me.grpEmoncms.Size = New System.Drawing.Size(401, 128)
        Me.grpEmoncms.TabIndex = 53
        Me.grpEmoncms.TabStop = False
        Me.grpEmoncms.Text = "Emoncms"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(3, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(68, 13)
        Me.Label23.TabIndex = 57
        Me.Label23.Text = "WEB PORT:"
        '
        'nupTcpWebPort
        '
        Me.nupTcpWebPort.Location = New System.Drawing.Point(77, 40)
        Me.nupTcpWebPort.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.nupTcpWebPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupTcpWebPort.Name = "nupTcpWebPort"
        Me.nupTcpWebPort.Size = New System.Drawing.Size(62, 20)
        Me.nupTcpWebPort.TabIndex = 56
        Me.nupTcpWebPort.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'btnTcpWebPortSet
        '
        Me.btnTcpWebPortSet.Location = New System.Drawing.Point(145, 40)
        Me.btnTcpWebPortSet.Name = "btnTcpWebPortSet"
        Me.btnTcpWebPortSet.Size = New System.Drawing.Size(125, 20)
        Me.btnTcpWebPortSet.TabIndex = 55
        Me.btnTcpWebPortSet.Text = "SET WEB PORT"
        Me.btnTcpWebPortSet.UseVisualStyleBackColor = True
        '
        'btnSetNoEmonPath
        '
        Me.btnSetNoEmonPath.Location = New System.Drawing.Point(306, 66)
        Me.btnSetNoEmonPath.Name = "btnSetNoEmonPath"
        Me.btnSetNoEmonPath.Size = New System.Drawing.Size(87, 20)
        Me.btnSetNoEmonPath.TabIndex = 80
        Me.btnSetNoEmonPath.Text = "SET NO PATH"
        Me.btnSetNoEmonPath.UseVisualStyleBackColor = True
        '
        'btnSetEmonPath
        '
        Me.btnSetEmonPath.Location = New System.Drawing.Point(230, 66)
        Me.btnSetEmonPath.Name = "btnSetEmonPath"
        Me.btnSetEmonPath.Size = New System.Drawing.Size(70, 20)
        Me.btnSetEmonPath.TabIndex = 79
        Me.btnSetEmonPath.Text = "SET PATH"
        Me.btnSetEmonPath.UseVisualStyleBackColor = True
        '
        'txtEmonPath
        '
        Me.txtEmonPath.Location = New System.Drawing.Point(50, 66)
        Me.txtEmonPath.Name = "txtEmonPath"
        Me.txtEmonPath.Size = New System.Drawing.Size(174, 20)
        Me.txtEmonPath.TabIndex = 78
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(5, 69)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(39, 13)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "PATH:"
        '
        'btnSetNoEmonAdr
        '
        Me.btnSetNoEmonAdr.Location = New System.Drawing.Point(283, 15)
        Me.btnSetNoEmonAdr.Name = "btnSetNoEmonAdr"
        Me.btnSetNoEmonAdr.Size = New System.Drawing.Size(110, 20)
        Me.btnSetNoEmonAdr.TabIndex = 58
        Me.btnSetNoEmonAdr.Text = "SET NO ADDRESS"
        Me.btnSetNoEmonAdr.UseVisualStyleBackColor = True
        '
        'btnSetEmonAdr
        '
        Me.btnSetEmonAdr.Location = New System.Drawing.Point(183, 15)
        Me.btnSetEmonAdr.Name = "btnSetEmonAdr"
        Me.btnSetEmonAdr.Size = New System.Drawing.Size(94, 20)
        Me.btnSetEmonAdr.TabIndex = 57
        Me.btnSetEmonAdr.Text = "SET ADDRESS"
        Me.btnSetEmonAdr.UseVisualStyleBackColor = True
        '
        'txtEmonAdr
        '
        Me.txtEmonAdr.Location = New System.Drawing.Point(75, 15)
        Me.txtEmonAdr.Name = "txtEmonAdr"
        Me.txtEmonAdr.Size = New System.Drawing.Size(102, 20)
        Me.txtEmonAdr.TabIndex = 56
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "ADDRESS:"
        '
        'btnSetNoApi
        '
        Me.btnSetNoApi.Location = New System.Drawing.Point(314, 93)
        Me.btnSetNoApi.Name = "btnSetNoApi"
        Me.btnSetNoApi.Size = New System.Drawing.Size(79, 20)
        Me.btnSetNoApi.TabIndex = 54
        Me.btnSetNoApi.Text = "SET NO API"
        Me.btnSetNoApi.UseVisualStyleBackColor = True
        '
        'btnSetApi
        '
        Me.btnSetApi.Location = New System.Drawing.Point(244, 93)
        Me.btnSetApi.Name = "btnSetApi"
        Me.btnSetApi.Size = New System.Drawing.Size(64, 20)
        Me.btnSetApi.TabIndex = 53
        Me.btnSetApi.Text = "SET API"
        Me.btnSetApi.UseVisualStyleBackColor = True
        '
        'txtEmonApi
        '
        Me.txtEmonApi.Location = New System.Drawing.Point(38, 92)
        Me.txtEmonApi.Name = "txtEmonApi"
        Me.txtEmonApi.Size = New System.Drawing.Size(200, 20)
        Me.txtEmonApi.TabIndex = 52
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 51
        Me.Label5.Text = "API:"
        '
        'grpDhcpDns
        '
        Me.grpDhcpDns.Controls.Add(Me.btnSetFixedIp)
        Me.grpDhcpDns.Controls.Add(Me.btnSetDhcp)
        Me.grpDhcpDns.Controls.Add(Me.btnSendDNS)
        Me.grpDhcpDns.Controls.Add(Me.txtDns4)
        Me.grpDhcpDns.Controls.Add(Me.txtDns3)
        Me.grpDhcpDns.Controls.Add(Me.txtDns1)
        Me.grpDhcpDns.Controls.Add(Me.Label25)
        Me.grpDhcpDns.Controls.Add(Me.txtDns2)
        Me.grpDhcpDns.Location = New System.Drawing.Point(5, 254)
        Me.grpDhcpDns.Name = "grpDhcpDns"
        Me.grpDhcpDns.Size = New System.Drawing.Size(308, 80)
        Me.grpDhcpDns.TabIndex = 52
        Me.grpDhcpDns.TabStop = False
        Me.grpDhcpDns.Text = "DNS + DHCP"
        '
        'btnSetFixedIp
        '
        Me.btnSetFixedIp.Location = New System.Drawing.Point(90, 45)
        Me.btnSetFixedIp.Name = "btnSetFixedIp"
        Me.btnSetFixedIp.Size = New System.Drawing.Size(84, 20)
        Me.btnSetFixedIp.TabIndex = 70
        Me.btnSetFixedIp.Text = "SET FIXED IP"
        Me.btnSetFixedIp.UseVisualStyleBackColor = True
        '
        'btnSetDhcp
        '
        Me.btnSetDhcp.Location = New System.Drawing.Point(7, 45)
        Me.btnSetDhcp.Name = "btnSetDhcp"
        Me.btnSetDhcp.Size = New System.Drawing.Size(77, 20)
        Me.btnSetDhcp.TabIndex = 69
        Me.btnSetDhcp.Text = "SET DHCP"
        Me.btnSetDhcp.UseVisualStyleBackColor = True
        '
        'btnSendDNS
        '
        Me.btnSendDNS.Location = New System.Drawing.Point(183, 19)
        Me.btnSendDNS.Name = "btnSendDNS"
        Me.btnSendDNS.Size = New System.Drawing.Size(104, 20)
        Me.btnSendDNS.TabIndex = 68
        Me.btnSendDNS.Text = "SET DNS"
        Me.btnSendDNS.UseVisualStyleBackColor = True
        '
        'txtDns4
        '
        Me.txtDns4.Location = New System.Drawing.Point(148, 19)
        Me.txtDns4.Name = "txtDns4"
        Me.txtDns4.Size = New System.Drawing.Size(29, 20)
        Me.txtDns4.TabIndex = 67
        '
        'txtDns3
        '
        Me.txtDns3.Location = New System.Drawing.Point(113, 19)
        Me.txtDns3.Name = "txtDns3"
        Me.txtDns3.Size = New System.Drawing.Size(29, 20)
        Me.txtDns3.TabIndex = 66
        '
        'txtDns1
        '
        Me.txtDns1.Location = New System.Drawing.Point(43, 19)
        Me.txtDns1.Name = "txtDns1"
        Me.txtDns1.Size = New System.Drawing.Size(29, 20)
        Me.txtDns1.TabIndex = 61
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(4, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(33, 13)
        Me.Label25.TabIndex = 60
        Me.Label25.Text = "DNS:"
        '
        'txtDns2
        '
        Me.txtDns2.Location = New System.Drawing.Point(78, 19)
        Me.txtDns2.Name = "txtDns2"
        Me.txtDns2.Size = New System.Drawing.Size(29, 20)
        Me.txtDns2.TabIndex = 65
        '
        'grpRfEthConf
        '
        Me.grpRfEthConf.Controls.Add(Me.btnSetNoWebPassword)
        Me.grpRfEthConf.Controls.Add(Me.btnSetWebPassword)
        Me.grpRfEthConf.Controls.Add(Me.txtWebPassword)
        Me.grpRfEthConf.Controls.Add(Me.Label22)
        Me.grpRfEthConf.Location = New System.Drawing.Point(322, 92)
        Me.grpRfEthConf.Name = "grpRfEthConf"
        Me.grpRfEthConf.Size = New System.Drawing.Size(402, 46)
        Me.grpRfEthConf.TabIndex = 51
        Me.grpRfEthConf.TabStop = False
        Me.grpRfEthConf.Text = "RF Eth Cmd"
        '
        'btnSetNoWebPassword
        '
        Me.btnSetNoWebPassword.Location = New System.Drawing.Point(271, 19)
        Me.btnSetNoWebPassword.Name = "btnSetNoWebPassword"
        Me.btnSetNoWebPassword.Size = New System.Drawing.Size(125, 20)
        Me.btnSetNoWebPassword.TabIndex = 54
        Me.btnSetNoWebPassword.Text = "SET NO WEB PWD"
        Me.btnSetNoWebPassword.UseVisualStyleBackColor = True
        '
        'btnSetWebPassword
        '
        Me.btnSetWebPassword.Location = New System.Drawing.Point(161, 19)
        Me.btnSetWebPassword.Name = "btnSetWebPassword"
        Me.btnSetWebPassword.Size = New System.Drawing.Size(104, 20)
        Me.btnSetWebPassword.TabIndex = 53
        Me.btnSetWebPassword.Text = "SET WEB PWD"
        Me.btnSetWebPassword.UseVisualStyleBackColor = True
        '
        'txtWebPassword
        '
        Me.txtWebPassword.Location = New System.Drawing.Point(78, 19)
        Me.txtWebPassword.Name = "txtWebPassword"
        Me.txtWebPassword.Size = New System.Drawing.Size(77, 20)
        Me.txtWebPassword.TabIndex = 52
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(8, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 13)
        Me.Label22.TabIndex = 51
        Me.Label22.Text = "WEB PWD:"
        '
        'btnSetNoPassword
        '
        Me.btnSetNoPassword.Location = New System.Drawing.Point(199, 210)
        Me.btnSetNoPassword.Name = "btnSetNoPassword"
        Me.btnSetNoPassword.Size = New System.Drawing.Size(86, 20)
        Me.btnSetNoPassword.TabIndex = 50
        Me.btnSetNoPassword.Text = "SET NO PWD"
        Me.btnSetNoPassword.UseVisualStyleBackColor = True
        '
        'btnSetPassword
        '
        Me.btnSetPassword.Location = New System.Drawing.Point(128, 210)
        Me.btnSetPassword.Name = "btnSetPassword"
        Me.btnSetPassword.Size = New System.Drawing.Size(65, 20)
        Me.btnSetPassword.TabIndex = 49
        Me.btnSetPassword.Text = "SET PWD"
        Me.btnSetPassword.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(44, 210)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(78, 20)
        Me.txtPassword.TabIndex = 48
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 213)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(36, 13)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "PWD:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 186)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 13)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "TIMEOUT:"
        '
        'nupTimeoutNet
        '
        Me.nupTimeoutNet.Location = New System.Drawing.Point(84, 184)
        Me.nupTimeoutNet.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nupTimeoutNet.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupTimeoutNet.Name = "nupTimeoutNet"
        Me.nupTimeoutNet.Size = New System.Drawing.Size(38, 20)
        Me.nupTimeoutNet.TabIndex = 45
        Me.nupTimeoutNet.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'btnTimeoutNet
        '
        Me.btnTimeoutNet.Location = New System.Drawing.Point(152, 184)
        Me.btnTimeoutNet.Name = "btnTimeoutNet"
        Me.btnTimeoutNet.Size = New System.Drawing.Size(125, 20)
        Me.btnTimeoutNet.TabIndex = 44
        Me.btnTimeoutNet.Text = "SET TIMEOUT"
        Me.btnTimeoutNet.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(14, 159)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 13)
        Me.Label17.TabIndex = 37
        Me.Label17.Text = "TCP PORT:"
        '
        'nupTcpPort
        '
        Me.nupTcpPort.Location = New System.Drawing.Point(84, 155)
        Me.nupTcpPort.Maximum = New Decimal(New Integer() {65534, 0, 0, 0})
        Me.nupTcpPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupTcpPort.Name = "nupTcpPort"
        Me.nupTcpPort.Size = New System.Drawing.Size(62, 20)
        Me.nupTcpPort.TabIndex = 36
        Me.nupTcpPort.Value = New Decimal(New Integer() {5100, 0, 0, 0})
        '
        'grpMbBusDeviceConf
        '
        Me.grpMbBusDeviceConf.Controls.Add(Me.Label18)
        Me.grpMbBusDeviceConf.Controls.Add(Me.nupMasterAddress)
        Me.grpMbBusDeviceConf.Controls.Add(Me.btnSetMbMaster)
        Me.grpMbBusDeviceConf.Controls.Add(Me.Label15)
        Me.grpMbBusDeviceConf.Controls.Add(Me.nupMbTimeout)
        Me.grpMbBusDeviceConf.Controls.Add(Me.btnSetMBTimeout)
        Me.grpMbBusDeviceConf.Location = New System.Drawing.Point(322, 14)
        Me.grpMbBusDeviceConf.Name = "grpMbBusDeviceConf"
        Me.grpMbBusDeviceConf.Size = New System.Drawing.Size(257, 72)
        Me.grpMbBusDeviceConf.TabIndex = 43
        Me.grpMbBusDeviceConf.TabStop = False
        Me.grpMbBusDeviceConf.Text = "MB bus Devices"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 47)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 13)
        Me.Label18.TabIndex = 37
        Me.Label18.Text = "MB MASTER:"
        '
        'nupMasterAddress
        '
        Me.nupMasterAddress.Location = New System.Drawing.Point(90, 45)
        Me.nupMasterAddress.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.nupMasterAddress.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nupMasterAddress.Name = "nupMasterAddress"
        Me.nupMasterAddress.Size = New System.Drawing.Size(38, 20)
        Me.nupMasterAddress.TabIndex = 36
        Me.nupMasterAddress.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'btnSetMbMaster
        '
        Me.btnSetMbMaster.Location = New System.Drawing.Point(134, 45)
        Me.btnSetMbMaster.Name = "btnSetMbMaster"
        Me.btnSetMbMaster.Size = New System.Drawing.Size(114, 20)
        Me.btnSetMbMaster.TabIndex = 35
        Me.btnSetMbMaster.Text = "SET MB MASTER"
        Me.btnSetMbMaster.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 21)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 13)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "MB TIMEOUT:"
        '
        'nupMbTimeout
        '
        Me.nupMbTimeout.Location = New System.Drawing.Point(90, 19)
        Me.nupMbTimeout.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nupMbTimeout.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.nupMbTimeout.Name = "nupMbTimeout"
        Me.nupMbTimeout.Size = New System.Drawing.Size(38, 20)
        Me.nupMbTimeout.TabIndex = 4
        Me.nupMbTimeout.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'btnSetMBTimeout
        '
        Me.btnSetMBTimeout.Location = New System.Drawing.Point(134, 19)
        Me.btnSetMBTimeout.Name = "btnSetMBTimeout"
        Me.btnSetMBTimeout.Size = New System.Drawing.Size(114, 20)
        Me.btnSetMBTimeout.TabIndex = 3
        Me.btnSetMBTimeout.Text = "SET MB TIMEOUT"
        Me.btnSetMBTimeout.UseVisualStyleBackColor = True
        '
        'setTcpPort
        '
        Me.setTcpPort.Location = New System.Drawing.Point(152, 155)
        Me.setTcpPort.Name = "setTcpPort"
        Me.setTcpPort.Size = New System.Drawing.Size(125, 20)
        Me.setTcpPort.TabIndex = 35
        Me.setTcpPort.Text = "SET TCP PORT"
        Me.setTcpPort.UseVisualStyleBackColor = True
        '
        'btnSetNewImp
        '
        Me.btnSetNewImp.Location = New System.Drawing.Point(111, 19)
        Me.btnSetNewImp.Name = "btnSetNewImp"
        Me.btnSetNewImp.Size = New System.Drawing.Size(143, 20)
        Me.btnSetNewImp.TabIndex = 42
        Me.btnSetNewImp.Text = "SET NEW SETTINGS"
        Me.btnSetNewImp.UseVisualStyleBackColor = True
        '
        'btnSendMAC
        '
        Me.btnSendMAC.Location = New System.Drawing.Point(212, 130)
        Me.btnSendMAC.Name = "btnSendMAC"
        Me.btnSendMAC.Size = New System.Drawing.Size(104, 20)
        Me.btnSendMAC.TabIndex = 41
        Me.btnSendMAC.Text = "SET MAC"
        Me.btnSendMAC.UseVisualStyleBackColor = True
        '
        'txtMAC
        '
        Me.txtMAC.Location = New System.Drawing.Point(72, 130)
        Me.txtMAC.Name = "txtMAC"
        Me.txtMAC.Size = New System.Drawing.Size(134, 20)
        Me.txtMAC.TabIndex = 34
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(33, 134)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(33, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "MAC:"
        '
        'btnSendGAT
        '
        Me.btnSendGAT.Location = New System.Drawing.Point(212, 102)
        Me.btnSendGAT.Name = "btnSendGAT"
        Me.btnSendGAT.Size = New System.Drawing.Size(104, 22)
        Me.btnSendGAT.TabIndex = 32
        Me.btnSendGAT.Text = "SET GATEWAY"
        Me.btnSendGAT.UseVisualStyleBackColor = True
        '
        'txtGat4
        '
        Me.txtGat4.Location = New System.Drawing.Point(177, 102)
        Me.txtGat4.Name = "txtGat4"
        Me.txtGat4.Size = New System.Drawing.Size(29, 20)
        Me.txtGat4.TabIndex = 31
        '
        'txtGat3
        '
        Me.txtGat3.Location = New System.Drawing.Point(142, 102)
        Me.txtGat3.Name = "txtGat3"
        Me.txtGat3.Size = New System.Drawing.Size(29, 20)
        Me.txtGat3.TabIndex = 30
        '
        'txtGat2
        '
        Me.txtGat2.Location = New System.Drawing.Point(107, 102)
        Me.txtGat2.Name = "txtGat2"
        Me.txtGat2.Size = New System.Drawing.Size(29, 20)
        Me.txtGat2.TabIndex = 29
        '
        'txtGat1
        '
        Me.txtGat1.Location = New System.Drawing.Point(72, 102)
        Me.txtGat1.Name = "txtGat1"
        Me.txtGat1.Size = New System.Drawing.Size(29, 20)
        Me.txtGat1.TabIndex = 25
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(2, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "GATEWAY:"
        '
        'btnSendSUB
        '
        Me.btnSendSUB.Location = New System.Drawing.Point(212, 74)
        Me.btnSendSUB.Name = "btnSendSUB"
        Me.btnSendSUB.Size = New System.Drawing.Size(104, 22)
        Me.btnSendSUB.TabIndex = 23
        Me.btnSendSUB.Text = "SET SUBNET"
        Me.btnSendSUB.UseVisualStyleBackColor = True
        '
        'txtSub4
        '
        Me.txtSub4.Location = New System.Drawing.Point(177, 74)
        Me.txtSub4.Name = "txtSub4"
        Me.txtSub4.Size = New System.Drawing.Size(29, 20)
        Me.txtSub4.TabIndex = 22
        '
        'txtSub3
        '
        Me.txtSub3.Location = New System.Drawing.Point(142, 74)
        Me.txtSub3.Name = "txtSub3"
        Me.txtSub3.Size = New System.Drawing.Size(29, 20)
        Me.txtSub3.TabIndex = 21
        '
        'txtSub2
        '
        Me.txtSub2.Location = New System.Drawing.Point(107, 74)
        Me.txtSub2.Name = "txtSub2"
        Me.txtSub2.Size = New System.Drawing.Size(29, 20)
        Me.txtSub2.TabIndex = 20
        '
        'txtSub1
        '
        Me.txtSub1.Location = New System.Drawing.Point(72, 74)
        Me.txtSub1.Name = "txtSub1"
        Me.txtSub1.Size = New System.Drawing.Size(29, 20)
        Me.txtSub1.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "SUBNET:"
        '
        'btnSendIP
        '
        Me.btnSendIP.Location = New System.Drawing.Point(212, 45)
        Me.btnSendIP.Name = "btnSendIP"
        Me.btnSendIP.Size = New System.Drawing.Size(104, 22)
        Me.btnSendIP.TabIndex = 14
        Me.btnSendIP.Text = "SET IP"
        Me.btnSendIP.UseVisualStyleBackColor = True
        '
        'txtIP4
        '
        Me.txtIP4.Location = New System.Drawing.Point(177, 46)
        Me.txtIP4.Name = "txtIP4"
        Me.txtIP4.Size = New System.Drawing.Size(29, 20)
        Me.txtIP4.TabIndex = 13
        '
        'txtIP3
        '
        Me.txtIP3.Location = New System.Drawing.Point(142, 46)
        Me.txtIP3.Name = "txtIP3"
        Me.txtIP3.Size = New System.Drawing.Size(29, 20)
        Me.txtIP3.TabIndex = 12
        '
        'txtIP2
        '
        Me.txtIP2.Location = New System.Drawing.Point(107, 46)
        Me.txtIP2.Name = "txtIP2"
        Me.txtIP2.Size = New System.Drawing.Size(29, 20)
        Me.txtIP2.TabIndex = 11
        '
        'txtIP1
        '
        Me.txtIP1.Location = New System.Drawing.Point(72, 46)
        Me.txtIP1.Name = "txtIP1"
        Me.txtIP1.Size = New System.Drawing.Size(29, 20)
        Me.txtIP1.TabIndex = 5
        '
        'btnFreeCommand
        '
        Me.btnFreeCommand.Location = New System.Drawing.Point(554, 31)
        Me.btnFreeCommand.Name = "btnFreeCommand"
        Me.btnFreeCommand.Size = New System.Drawing.Size(106, 20)
        Me.btnFreeCommand.TabIndex = 13
        Me.btnFreeCommand.Text = "FREE COMMAND"
        Me.btnFreeCommand.UseVisualStyleBackColor = True
        '
        'btnInfo
        '
        Me.btnInfo.Location = New System.Drawing.Point(666, 31)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(62, 20)
        Me.btnInfo.TabIndex = 14
        Me.btnInfo.Text = "INFO"
        Me.btnInfo.UseVisualStyleBackColor = True
        '
        'mainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1035, 442)
        Me.Controls.Add(Me.btnInfo)
        Me.Controls.Add(Me.btnFreeCommand)
        Me.Controls.Add(Me.grpConfMode)
        Me.Controls.Add(Me.grpCommandMode)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.grptcpconnection)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "mainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WELVERIX V1.0"
        Me.grptcpconnection.ResumeLayout(False)
        Me.grptcpconnection.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.grpCommandMode.ResumeLayout(False)
        Me.grpRfEthNorm.ResumeLayout(False)
        Me.grpMbBusNormal.ResumeLayout(False)
        Me.grpMbBusNormal.PerformLayout()
        CType(Me.nupProgramMbAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpConfMode.ResumeLayout(False)
        Me.grpConfMode.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nupSCV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpEmoncms.ResumeLayout(False)
        Me.grpEmoncms.PerformLayout()
        CType(Me.nupTcpWebPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDhcpDns.ResumeLayout(False)
        Me.grpDhcpDns.PerformLayout()
        Me.grpRfEthConf.ResumeLayout(False)
        Me.grpRfEthConf.PerformLayout()
        CType(Me.nupTimeoutNet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupTcpPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMbBusDeviceConf.ResumeLayout(False)
        Me.grpMbBusDeviceConf.PerformLayout()
        CType(Me.nupMasterAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nupMbTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grptcpconnection As System.Windows.Forms.GroupBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents txtHost As System.Windows.Forms.TextBox
    Friend WithEvents btnDisconnect As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrData As System.Windows.Forms.Timer
    Friend WithEvents grpCommandMode As System.Windows.Forms.GroupBox
    Friend WithEvents btnNormalMode As System.Windows.Forms.Button
    Friend WithEvents btnConfMode As System.Windows.Forms.Button
    Friend WithEvents grpMbBusNormal As System.Windows.Forms.GroupBox
    Friend WithEvents btnMbSearch As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grpConfMode As System.Windows.Forms.GroupBox
    Friend WithEvents btnSendIP As System.Windows.Forms.Button
    Friend WithEvents txtIP4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIP1 As System.Windows.Forms.TextBox
    Friend WithEvents btnFreeCommand As System.Windows.Forms.Button
    Friend WithEvents btnSendSUB As System.Windows.Forms.Button
    Friend WithEvents txtSub4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSub3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSub2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSub1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnSendGAT As System.Windows.Forms.Button
    Friend WithEvents txtGat4 As System.Windows.Forms.TextBox
    Friend WithEvents txtGat3 As System.Windows.Forms.TextBox
    Friend WithEvents txtGat2 As System.Windows.Forms.TextBox
    Friend WithEvents txtGat1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnSendMAC As System.Windows.Forms.Button
    Friend WithEvents txtMAC As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnSetNewImp As System.Windows.Forms.Button
    Friend WithEvents grpMbBusDeviceConf As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetMBTimeout As System.Windows.Forms.Button
    Friend WithEvents nupMbTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents nupTcpPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents setTcpPort As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents nupMasterAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSetMbMaster As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents nupTimeoutNet As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnTimeoutNet As System.Windows.Forms.Button
    Friend WithEvents btnSetPassword As System.Windows.Forms.Button
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnSetNoPassword As System.Windows.Forms.Button
    Friend WithEvents btnCheckMbDevices As System.Windows.Forms.Button
    Friend WithEvents btnCloseSocket As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents nupProgramMbAddress As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSetAddress As System.Windows.Forms.Button
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    Friend WithEvents grpRfEthConf As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetNoWebPassword As System.Windows.Forms.Button
    Friend WithEvents btnSetWebPassword As System.Windows.Forms.Button
    Friend WithEvents txtWebPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents nupTcpWebPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnTcpWebPortSet As System.Windows.Forms.Button
    Friend WithEvents grpRfEthNorm As System.Windows.Forms.GroupBox
    Friend WithEvents btnSendCodeRf As System.Windows.Forms.Button
    Friend WithEvents grpDhcpDns As System.Windows.Forms.GroupBox
    Friend WithEvents btnSendDNS As System.Windows.Forms.Button
    Friend WithEvents txtDns4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDns3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDns1 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtDns2 As System.Windows.Forms.TextBox
    Friend WithEvents grpEmoncms As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetNoEmonAdr As System.Windows.Forms.Button
    Friend WithEvents btnSetEmonAdr As System.Windows.Forms.Button
    Friend WithEvents txtEmonAdr As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnSetNoApi As System.Windows.Forms.Button
    Friend WithEvents btnSetApi As System.Windows.Forms.Button
    Friend WithEvents txtEmonApi As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSetFixedIp As System.Windows.Forms.Button
    Friend WithEvents btnSetDhcp As System.Windows.Forms.Button
    Friend WithEvents btnSetNoEmonPath As System.Windows.Forms.Button
    Friend WithEvents btnSetEmonPath As System.Windows.Forms.Button
    Friend WithEvents txtEmonPath As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents setSCV As System.Windows.Forms.Button
    Friend WithEvents cmbSCV As System.Windows.Forms.ComboBox
    Friend WithEvents nupSCV As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents prgValue As System.Windows.Forms.ToolStripProgressBar

End Class
