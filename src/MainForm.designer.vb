Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.ModbusTCPCom1 = New AdvancedHMIDrivers.ModbusTCPCom(Me.components)
        Me.ButtonEnable = New System.Windows.Forms.Button()
        Me.ButtonSoftwareStop = New System.Windows.Forms.Button()
        Me.ModbusRTUCom1 = New AdvancedHMIDrivers.ModbusRTU.ModbusRTUCom(Me.components)
        Me.RadioButtonModbusTCP = New System.Windows.Forms.RadioButton()
        Me.TextBoxIPAddress = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RadioButtonModbusRTU = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxSA = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxBaud = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBoxPortName = New System.Windows.Forms.TextBox()
        Me.TimerCheckStatus = New System.Windows.Forms.Timer(Me.components)
        Me.PanelConnection = New System.Windows.Forms.Panel()
        Me.ButtonPing = New System.Windows.Forms.Button()
        Me.LabelConnectionStatus = New System.Windows.Forms.Label()
        Me.PilotLightEnable = New AdvancedHMIControls.PilotLight()
        Me.PilotLightESTOP = New AdvancedHMIControls.PilotLight()
        Me.PanelDriveStatus = New System.Windows.Forms.Panel()
        Me.PilotLightHostInControl = New AdvancedHMIControls.PilotLight()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.PilotLightBrake = New AdvancedHMIControls.PilotLight()
        Me.PilotLightInMotion = New AdvancedHMIControls.PilotLight()
        Me.PilotLightHomed = New AdvancedHMIControls.PilotLight()
        Me.ButtonStartMotion = New System.Windows.Forms.Button()
        Me.ButtonHome = New System.Windows.Forms.Button()
        Me.ButtonStopMotion = New System.Windows.Forms.Button()
        Me.PanelCommands = New System.Windows.Forms.Panel()
        Me.LabelValidityCheck = New System.Windows.Forms.Label()
        Me.LabelCommands = New System.Windows.Forms.Label()
        Me.PanelMotion = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBoxMotionType = New System.Windows.Forms.ComboBox()
        Me.TextBoxForce = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxDecel = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBoxAccel = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxVelocity = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxPosition = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBoxMoveSelect = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PanelOutputControl = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.CheckBoxOutput4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOutput3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOutput2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxOutput1 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LabelCurrentPosition = New System.Windows.Forms.Label()
        Me.LabelPos = New System.Windows.Forms.Label()
        Me.PanelFaults = New System.Windows.Forms.Panel()
        Me.PilotLightWatchdog = New AdvancedHMIControls.PilotLight()
        Me.PilotLightShortCircuit = New AdvancedHMIControls.PilotLight()
        Me.PilotLightI2T = New AdvancedHMIControls.PilotLight()
        Me.PilotLightFlashErr = New AdvancedHMIControls.PilotLight()
        Me.PilotLightDriveTemp = New AdvancedHMIControls.PilotLight()
        Me.PilotLightUnderVoltage = New AdvancedHMIControls.PilotLight()
        Me.PilotLightOverVolt = New AdvancedHMIControls.PilotLight()
        Me.PilotLightOvercurrent = New AdvancedHMIControls.PilotLight()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PilotLightFeedback = New AdvancedHMIControls.PilotLight()
        Me.PilotLightPositionError = New AdvancedHMIControls.PilotLight()
        Me.PilotLightPositiveLimit = New AdvancedHMIControls.PilotLight()
        Me.PilotLightestopFault = New AdvancedHMIControls.PilotLight()
        Me.PilotLightNegativeLimit = New AdvancedHMIControls.PilotLight()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBoxInput8 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInput7 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInput6 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInput5 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInput4 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInput3 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInput2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxInput1 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBoxVendor = New System.Windows.Forms.PictureBox()
        Me.PictureBoxModbus = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelPollInformation = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelApplicationVersion = New System.Windows.Forms.Label()
        Me.PanelConnection.SuspendLayout()
        Me.PanelDriveStatus.SuspendLayout()
        Me.PanelCommands.SuspendLayout()
        Me.PanelMotion.SuspendLayout()
        Me.PanelOutputControl.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelFaults.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBoxVendor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxModbus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ModbusTCPCom1
        '
        Me.ModbusTCPCom1.DisableSubscriptions = False
        Me.ModbusTCPCom1.IPAddress = "192.168.0.100"
        Me.ModbusTCPCom1.PollRateOverride = 500
        Me.ModbusTCPCom1.SynchronizingObject = Me
        Me.ModbusTCPCom1.TcpipPort = CType(502, UShort)
        Me.ModbusTCPCom1.UnitId = CType(1, Byte)
        '
        'ButtonEnable
        '
        Me.ButtonEnable.BackColor = System.Drawing.Color.DimGray
        Me.ButtonEnable.Location = New System.Drawing.Point(6, 16)
        Me.ButtonEnable.Name = "ButtonEnable"
        Me.ButtonEnable.Size = New System.Drawing.Size(181, 36)
        Me.ButtonEnable.TabIndex = 46
        Me.ButtonEnable.Text = "Toggle Enable Line"
        Me.ToolTip1.SetToolTip(Me.ButtonEnable, "Register 14001")
        Me.ButtonEnable.UseVisualStyleBackColor = False
        '
        'ButtonSoftwareStop
        '
        Me.ButtonSoftwareStop.BackColor = System.Drawing.Color.DimGray
        Me.ButtonSoftwareStop.Location = New System.Drawing.Point(6, 142)
        Me.ButtonSoftwareStop.Name = "ButtonSoftwareStop"
        Me.ButtonSoftwareStop.Size = New System.Drawing.Size(181, 41)
        Me.ButtonSoftwareStop.TabIndex = 47
        Me.ButtonSoftwareStop.Text = "Toggle Software Stop Line"
        Me.ToolTip1.SetToolTip(Me.ButtonSoftwareStop, "Register 14001")
        Me.ButtonSoftwareStop.UseVisualStyleBackColor = False
        '
        'ModbusRTUCom1
        '
        Me.ModbusRTUCom1.BaudRate = 19200
        Me.ModbusRTUCom1.DataBits = 8
        Me.ModbusRTUCom1.DisableSubscriptions = False
        Me.ModbusRTUCom1.Parity = System.IO.Ports.Parity.None
        Me.ModbusRTUCom1.PollRateOverride = 500
        Me.ModbusRTUCom1.PortName = "COM1"
        Me.ModbusRTUCom1.StationAddress = CType(1, Byte)
        Me.ModbusRTUCom1.StopBits = System.IO.Ports.StopBits.One
        Me.ModbusRTUCom1.SynchronizingObject = Me
        '
        'RadioButtonModbusTCP
        '
        Me.RadioButtonModbusTCP.AutoSize = True
        Me.RadioButtonModbusTCP.Checked = True
        Me.RadioButtonModbusTCP.Location = New System.Drawing.Point(10, 8)
        Me.RadioButtonModbusTCP.Name = "RadioButtonModbusTCP"
        Me.RadioButtonModbusTCP.Size = New System.Drawing.Size(97, 17)
        Me.RadioButtonModbusTCP.TabIndex = 48
        Me.RadioButtonModbusTCP.TabStop = True
        Me.RadioButtonModbusTCP.Text = "Modbus TCP"
        Me.RadioButtonModbusTCP.UseVisualStyleBackColor = True
        '
        'TextBoxIPAddress
        '
        Me.TextBoxIPAddress.Location = New System.Drawing.Point(85, 31)
        Me.TextBoxIPAddress.Name = "TextBoxIPAddress"
        Me.TextBoxIPAddress.Size = New System.Drawing.Size(102, 20)
        Me.TextBoxIPAddress.TabIndex = 49
        Me.TextBoxIPAddress.Text = "192.168.0.100"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "IP Address:"
        '
        'RadioButtonModbusRTU
        '
        Me.RadioButtonModbusRTU.AutoSize = True
        Me.RadioButtonModbusRTU.Location = New System.Drawing.Point(10, 72)
        Me.RadioButtonModbusRTU.Name = "RadioButtonModbusRTU"
        Me.RadioButtonModbusRTU.Size = New System.Drawing.Size(99, 17)
        Me.RadioButtonModbusRTU.TabIndex = 51
        Me.RadioButtonModbusRTU.TabStop = True
        Me.RadioButtonModbusRTU.Text = "Modbus RTU"
        Me.RadioButtonModbusRTU.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 53
        Me.Label3.Text = "Slave Address:"
        '
        'TextBoxSA
        '
        Me.TextBoxSA.Location = New System.Drawing.Point(105, 121)
        Me.TextBoxSA.Name = "TextBoxSA"
        Me.TextBoxSA.Size = New System.Drawing.Size(82, 20)
        Me.TextBoxSA.TabIndex = 52
        Me.TextBoxSA.Text = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Baud Rate:"
        '
        'TextBoxBaud
        '
        Me.TextBoxBaud.Location = New System.Drawing.Point(105, 147)
        Me.TextBoxBaud.Name = "TextBoxBaud"
        Me.TextBoxBaud.Size = New System.Drawing.Size(82, 20)
        Me.TextBoxBaud.TabIndex = 54
        Me.TextBoxBaud.Text = "19200"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "Port Name:"
        '
        'TextBoxPortName
        '
        Me.TextBoxPortName.Location = New System.Drawing.Point(105, 95)
        Me.TextBoxPortName.Name = "TextBoxPortName"
        Me.TextBoxPortName.Size = New System.Drawing.Size(82, 20)
        Me.TextBoxPortName.TabIndex = 56
        Me.TextBoxPortName.Text = "COM1"
        '
        'TimerCheckStatus
        '
        Me.TimerCheckStatus.Interval = 1000
        '
        'PanelConnection
        '
        Me.PanelConnection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelConnection.Controls.Add(Me.ButtonPing)
        Me.PanelConnection.Controls.Add(Me.LabelConnectionStatus)
        Me.PanelConnection.Controls.Add(Me.TextBoxIPAddress)
        Me.PanelConnection.Controls.Add(Me.RadioButtonModbusTCP)
        Me.PanelConnection.Controls.Add(Me.Label2)
        Me.PanelConnection.Controls.Add(Me.Label5)
        Me.PanelConnection.Controls.Add(Me.RadioButtonModbusRTU)
        Me.PanelConnection.Controls.Add(Me.TextBoxPortName)
        Me.PanelConnection.Controls.Add(Me.TextBoxSA)
        Me.PanelConnection.Controls.Add(Me.Label4)
        Me.PanelConnection.Controls.Add(Me.Label3)
        Me.PanelConnection.Controls.Add(Me.TextBoxBaud)
        Me.PanelConnection.Location = New System.Drawing.Point(12, 400)
        Me.PanelConnection.Name = "PanelConnection"
        Me.PanelConnection.Size = New System.Drawing.Size(195, 183)
        Me.PanelConnection.TabIndex = 60
        '
        'ButtonPing
        '
        Me.ButtonPing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPing.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ButtonPing.Location = New System.Drawing.Point(112, 57)
        Me.ButtonPing.Name = "ButtonPing"
        Me.ButtonPing.Size = New System.Drawing.Size(75, 25)
        Me.ButtonPing.TabIndex = 59
        Me.ButtonPing.Text = "Ping"
        Me.ButtonPing.UseVisualStyleBackColor = True
        '
        'LabelConnectionStatus
        '
        Me.LabelConnectionStatus.Location = New System.Drawing.Point(105, 0)
        Me.LabelConnectionStatus.Name = "LabelConnectionStatus"
        Me.LabelConnectionStatus.Size = New System.Drawing.Size(89, 28)
        Me.LabelConnectionStatus.TabIndex = 58
        Me.LabelConnectionStatus.Text = "connection status"
        '
        'PilotLightEnable
        '
        Me.PilotLightEnable.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightEnable.ForeColor = System.Drawing.Color.Black
        Me.PilotLightEnable.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightEnable.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Green
        Me.PilotLightEnable.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightEnable.Location = New System.Drawing.Point(3, 19)
        Me.PilotLightEnable.Name = "PilotLightEnable"
        Me.PilotLightEnable.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightEnable.PLCAddressClick = ""
        Me.PilotLightEnable.PLCAddressText = ""
        Me.PilotLightEnable.PLCAddressValue = ""
        Me.PilotLightEnable.PLCAddressVisible = ""
        Me.PilotLightEnable.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightEnable.TabIndex = 59
        Me.PilotLightEnable.Text = "enable status"
        Me.ToolTip1.SetToolTip(Me.PilotLightEnable, "Register 4003-4004")
        Me.PilotLightEnable.Value = False
        '
        'PilotLightESTOP
        '
        Me.PilotLightESTOP.BackColor = System.Drawing.Color.Black
        Me.PilotLightESTOP.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightESTOP.ForeColor = System.Drawing.Color.Black
        Me.PilotLightESTOP.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightESTOP.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightESTOP.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightESTOP.Location = New System.Drawing.Point(3, 110)
        Me.PilotLightESTOP.Name = "PilotLightESTOP"
        Me.PilotLightESTOP.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightESTOP.PLCAddressClick = ""
        Me.PilotLightESTOP.PLCAddressText = ""
        Me.PilotLightESTOP.PLCAddressValue = ""
        Me.PilotLightESTOP.PLCAddressVisible = ""
        Me.PilotLightESTOP.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightESTOP.TabIndex = 58
        Me.PilotLightESTOP.Text = "estop status"
        Me.ToolTip1.SetToolTip(Me.PilotLightESTOP, "Register 4003-4004")
        Me.PilotLightESTOP.Value = False
        '
        'PanelDriveStatus
        '
        Me.PanelDriveStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelDriveStatus.Controls.Add(Me.PilotLightHostInControl)
        Me.PanelDriveStatus.Controls.Add(Me.LabelStatus)
        Me.PanelDriveStatus.Controls.Add(Me.PilotLightBrake)
        Me.PanelDriveStatus.Controls.Add(Me.PilotLightESTOP)
        Me.PanelDriveStatus.Controls.Add(Me.PilotLightEnable)
        Me.PanelDriveStatus.Controls.Add(Me.PilotLightInMotion)
        Me.PanelDriveStatus.Controls.Add(Me.PilotLightHomed)
        Me.PanelDriveStatus.Location = New System.Drawing.Point(213, 12)
        Me.PanelDriveStatus.Name = "PanelDriveStatus"
        Me.PanelDriveStatus.Size = New System.Drawing.Size(268, 263)
        Me.PanelDriveStatus.TabIndex = 61
        '
        'PilotLightHostInControl
        '
        Me.PilotLightHostInControl.BackColor = System.Drawing.Color.Black
        Me.PilotLightHostInControl.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightHostInControl.ForeColor = System.Drawing.Color.Black
        Me.PilotLightHostInControl.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightHostInControl.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightHostInControl.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightHostInControl.Location = New System.Drawing.Point(175, 110)
        Me.PilotLightHostInControl.Name = "PilotLightHostInControl"
        Me.PilotLightHostInControl.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightHostInControl.PLCAddressClick = ""
        Me.PilotLightHostInControl.PLCAddressText = ""
        Me.PilotLightHostInControl.PLCAddressValue = ""
        Me.PilotLightHostInControl.PLCAddressVisible = ""
        Me.PilotLightHostInControl.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightHostInControl.TabIndex = 64
        Me.PilotLightHostInControl.Text = "host status"
        Me.ToolTip1.SetToolTip(Me.PilotLightHostInControl, "Register 4003-4004")
        Me.PilotLightHostInControl.Value = False
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.ForeColor = System.Drawing.Color.Silver
        Me.LabelStatus.Location = New System.Drawing.Point(3, 0)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(102, 13)
        Me.LabelStatus.TabIndex = 62
        Me.LabelStatus.Text = "Drive Status Bits"
        Me.ToolTip1.SetToolTip(Me.LabelStatus, "Register 4003-4004")
        '
        'PilotLightBrake
        '
        Me.PilotLightBrake.BackColor = System.Drawing.Color.Black
        Me.PilotLightBrake.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightBrake.ForeColor = System.Drawing.Color.Black
        Me.PilotLightBrake.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightBrake.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightBrake.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightBrake.Location = New System.Drawing.Point(89, 110)
        Me.PilotLightBrake.Name = "PilotLightBrake"
        Me.PilotLightBrake.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightBrake.PLCAddressClick = ""
        Me.PilotLightBrake.PLCAddressText = ""
        Me.PilotLightBrake.PLCAddressValue = ""
        Me.PilotLightBrake.PLCAddressVisible = ""
        Me.PilotLightBrake.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightBrake.TabIndex = 63
        Me.PilotLightBrake.Text = "brake status"
        Me.ToolTip1.SetToolTip(Me.PilotLightBrake, "Register 4003-4004")
        Me.PilotLightBrake.Value = False
        '
        'PilotLightInMotion
        '
        Me.PilotLightInMotion.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightInMotion.ForeColor = System.Drawing.Color.Black
        Me.PilotLightInMotion.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightInMotion.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Green
        Me.PilotLightInMotion.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightInMotion.Location = New System.Drawing.Point(175, 18)
        Me.PilotLightInMotion.Name = "PilotLightInMotion"
        Me.PilotLightInMotion.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightInMotion.PLCAddressClick = ""
        Me.PilotLightInMotion.PLCAddressText = ""
        Me.PilotLightInMotion.PLCAddressValue = ""
        Me.PilotLightInMotion.PLCAddressVisible = ""
        Me.PilotLightInMotion.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightInMotion.TabIndex = 63
        Me.PilotLightInMotion.Text = "motion status"
        Me.ToolTip1.SetToolTip(Me.PilotLightInMotion, "Register 4003-4004")
        Me.PilotLightInMotion.Value = False
        '
        'PilotLightHomed
        '
        Me.PilotLightHomed.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightHomed.ForeColor = System.Drawing.Color.Black
        Me.PilotLightHomed.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightHomed.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Green
        Me.PilotLightHomed.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightHomed.Location = New System.Drawing.Point(89, 19)
        Me.PilotLightHomed.Name = "PilotLightHomed"
        Me.PilotLightHomed.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightHomed.PLCAddressClick = ""
        Me.PilotLightHomed.PLCAddressText = ""
        Me.PilotLightHomed.PLCAddressValue = ""
        Me.PilotLightHomed.PLCAddressVisible = ""
        Me.PilotLightHomed.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightHomed.TabIndex = 62
        Me.PilotLightHomed.Text = "homed status"
        Me.ToolTip1.SetToolTip(Me.PilotLightHomed, "Register 4003-4004")
        Me.PilotLightHomed.Value = False
        '
        'ButtonStartMotion
        '
        Me.ButtonStartMotion.BackColor = System.Drawing.Color.DimGray
        Me.ButtonStartMotion.Location = New System.Drawing.Point(6, 58)
        Me.ButtonStartMotion.Name = "ButtonStartMotion"
        Me.ButtonStartMotion.Size = New System.Drawing.Size(181, 36)
        Me.ButtonStartMotion.TabIndex = 62
        Me.ButtonStartMotion.Text = "Toggle Start Motion Line"
        Me.ToolTip1.SetToolTip(Me.ButtonStartMotion, "Register 14001")
        Me.ButtonStartMotion.UseVisualStyleBackColor = False
        '
        'ButtonHome
        '
        Me.ButtonHome.BackColor = System.Drawing.Color.DimGray
        Me.ButtonHome.Location = New System.Drawing.Point(6, 100)
        Me.ButtonHome.Name = "ButtonHome"
        Me.ButtonHome.Size = New System.Drawing.Size(181, 36)
        Me.ButtonHome.TabIndex = 63
        Me.ButtonHome.Text = "Toggle Home Line"
        Me.ToolTip1.SetToolTip(Me.ButtonHome, "Register 14001")
        Me.ButtonHome.UseVisualStyleBackColor = False
        '
        'ButtonStopMotion
        '
        Me.ButtonStopMotion.BackColor = System.Drawing.Color.DimGray
        Me.ButtonStopMotion.Location = New System.Drawing.Point(6, 188)
        Me.ButtonStopMotion.Name = "ButtonStopMotion"
        Me.ButtonStopMotion.Size = New System.Drawing.Size(181, 36)
        Me.ButtonStopMotion.TabIndex = 64
        Me.ButtonStopMotion.Text = "Toggle Stop Motion Line"
        Me.ToolTip1.SetToolTip(Me.ButtonStopMotion, "Register 14001")
        Me.ButtonStopMotion.UseVisualStyleBackColor = False
        '
        'PanelCommands
        '
        Me.PanelCommands.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelCommands.Controls.Add(Me.LabelValidityCheck)
        Me.PanelCommands.Controls.Add(Me.LabelCommands)
        Me.PanelCommands.Controls.Add(Me.ButtonStopMotion)
        Me.PanelCommands.Controls.Add(Me.ButtonEnable)
        Me.PanelCommands.Controls.Add(Me.ButtonHome)
        Me.PanelCommands.Controls.Add(Me.ButtonStartMotion)
        Me.PanelCommands.Controls.Add(Me.ButtonSoftwareStop)
        Me.PanelCommands.Location = New System.Drawing.Point(12, 12)
        Me.PanelCommands.Name = "PanelCommands"
        Me.PanelCommands.Size = New System.Drawing.Size(195, 262)
        Me.PanelCommands.TabIndex = 65
        '
        'LabelValidityCheck
        '
        Me.LabelValidityCheck.Location = New System.Drawing.Point(3, 227)
        Me.LabelValidityCheck.Name = "LabelValidityCheck"
        Me.LabelValidityCheck.Size = New System.Drawing.Size(184, 35)
        Me.LabelValidityCheck.TabIndex = 65
        Me.LabelValidityCheck.Text = "Validity Check"
        '
        'LabelCommands
        '
        Me.LabelCommands.AutoSize = True
        Me.LabelCommands.ForeColor = System.Drawing.Color.Silver
        Me.LabelCommands.Location = New System.Drawing.Point(3, 0)
        Me.LabelCommands.Name = "LabelCommands"
        Me.LabelCommands.Size = New System.Drawing.Size(101, 13)
        Me.LabelCommands.TabIndex = 63
        Me.LabelCommands.Text = "Drive Commands"
        '
        'PanelMotion
        '
        Me.PanelMotion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMotion.Controls.Add(Me.Label12)
        Me.PanelMotion.Controls.Add(Me.ComboBoxMotionType)
        Me.PanelMotion.Controls.Add(Me.TextBoxForce)
        Me.PanelMotion.Controls.Add(Me.Label11)
        Me.PanelMotion.Controls.Add(Me.TextBoxDecel)
        Me.PanelMotion.Controls.Add(Me.Label10)
        Me.PanelMotion.Controls.Add(Me.TextBoxAccel)
        Me.PanelMotion.Controls.Add(Me.Label9)
        Me.PanelMotion.Controls.Add(Me.TextBoxVelocity)
        Me.PanelMotion.Controls.Add(Me.Label8)
        Me.PanelMotion.Controls.Add(Me.TextBoxPosition)
        Me.PanelMotion.Controls.Add(Me.Label7)
        Me.PanelMotion.Controls.Add(Me.Label6)
        Me.PanelMotion.Controls.Add(Me.ComboBoxMoveSelect)
        Me.PanelMotion.Controls.Add(Me.Label1)
        Me.PanelMotion.Location = New System.Drawing.Point(488, 13)
        Me.PanelMotion.Name = "PanelMotion"
        Me.PanelMotion.Size = New System.Drawing.Size(227, 261)
        Me.PanelMotion.TabIndex = 66
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(3, 210)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 31)
        Me.Label12.TabIndex = 77
        Me.Label12.Text = "Target 0 Motion Type"
        Me.ToolTip1.SetToolTip(Me.Label12, "Register 14014")
        '
        'ComboBoxMotionType
        '
        Me.ComboBoxMotionType.FormattingEnabled = True
        Me.ComboBoxMotionType.Items.AddRange(New Object() {"absolute", "inc positive", "inc negative", "N/A", "N/A", "home", "no action", "N/A", "N/A", "force move", "N/A"})
        Me.ComboBoxMotionType.Location = New System.Drawing.Point(113, 207)
        Me.ComboBoxMotionType.Name = "ComboBoxMotionType"
        Me.ComboBoxMotionType.Size = New System.Drawing.Size(101, 21)
        Me.ComboBoxMotionType.TabIndex = 76
        Me.ComboBoxMotionType.Text = "absolute"
        Me.ToolTip1.SetToolTip(Me.ComboBoxMotionType, "Register 14014")
        '
        'TextBoxForce
        '
        Me.TextBoxForce.Location = New System.Drawing.Point(113, 175)
        Me.TextBoxForce.Name = "TextBoxForce"
        Me.TextBoxForce.Size = New System.Drawing.Size(101, 20)
        Me.TextBoxForce.TabIndex = 75
        Me.TextBoxForce.Text = "100.0"
        Me.ToolTip1.SetToolTip(Me.TextBoxForce, "Register 14011-14012")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 178)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 13)
        Me.Label11.TabIndex = 74
        Me.Label11.Text = "Target 0 Force"
        Me.ToolTip1.SetToolTip(Me.Label11, "Register 14011-14012")
        '
        'TextBoxDecel
        '
        Me.TextBoxDecel.Location = New System.Drawing.Point(113, 145)
        Me.TextBoxDecel.Name = "TextBoxDecel"
        Me.TextBoxDecel.Size = New System.Drawing.Size(101, 20)
        Me.TextBoxDecel.TabIndex = 73
        Me.TextBoxDecel.Text = "254.0"
        Me.ToolTip1.SetToolTip(Me.TextBoxDecel, "Register 14009-14010")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 148)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 13)
        Me.Label10.TabIndex = 72
        Me.Label10.Text = "Target 0 Decel"
        Me.ToolTip1.SetToolTip(Me.Label10, "Register 14009-14010")
        '
        'TextBoxAccel
        '
        Me.TextBoxAccel.Location = New System.Drawing.Point(113, 116)
        Me.TextBoxAccel.Name = "TextBoxAccel"
        Me.TextBoxAccel.Size = New System.Drawing.Size(101, 20)
        Me.TextBoxAccel.TabIndex = 71
        Me.TextBoxAccel.Text = "254.0"
        Me.ToolTip1.SetToolTip(Me.TextBoxAccel, "Register 14007-14008")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(91, 13)
        Me.Label9.TabIndex = 70
        Me.Label9.Text = "Target 0 Accel"
        Me.ToolTip1.SetToolTip(Me.Label9, "Register 14007-14008")
        '
        'TextBoxVelocity
        '
        Me.TextBoxVelocity.Location = New System.Drawing.Point(113, 84)
        Me.TextBoxVelocity.Name = "TextBoxVelocity"
        Me.TextBoxVelocity.Size = New System.Drawing.Size(101, 20)
        Me.TextBoxVelocity.TabIndex = 69
        Me.TextBoxVelocity.Text = "5.0"
        Me.ToolTip1.SetToolTip(Me.TextBoxVelocity, "Register 14005-14006")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 87)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(104, 13)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "Target 0 Velocity"
        Me.ToolTip1.SetToolTip(Me.Label8, "Register 14005-14006")
        '
        'TextBoxPosition
        '
        Me.TextBoxPosition.Location = New System.Drawing.Point(113, 54)
        Me.TextBoxPosition.Name = "TextBoxPosition"
        Me.TextBoxPosition.Size = New System.Drawing.Size(101, 20)
        Me.TextBoxPosition.TabIndex = 67
        Me.TextBoxPosition.Text = "0.0"
        Me.ToolTip1.SetToolTip(Me.TextBoxPosition, "Register 14003-14004")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 57)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "Target 0 Position"
        Me.ToolTip1.SetToolTip(Me.Label7, "Register 14003-14004")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Move Select"
        Me.ToolTip1.SetToolTip(Me.Label6, "Register 14002")
        '
        'ComboBoxMoveSelect
        '
        Me.ComboBoxMoveSelect.FormattingEnabled = True
        Me.ComboBoxMoveSelect.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16"})
        Me.ComboBoxMoveSelect.Location = New System.Drawing.Point(87, 24)
        Me.ComboBoxMoveSelect.Name = "ComboBoxMoveSelect"
        Me.ComboBoxMoveSelect.Size = New System.Drawing.Size(83, 21)
        Me.ComboBoxMoveSelect.TabIndex = 64
        Me.ComboBoxMoveSelect.Text = "0"
        Me.ToolTip1.SetToolTip(Me.ComboBoxMoveSelect, "Register 14002")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(3, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 13)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Drive Motion Control"
        '
        'PanelOutputControl
        '
        Me.PanelOutputControl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelOutputControl.Controls.Add(Me.Label13)
        Me.PanelOutputControl.Controls.Add(Me.CheckBoxOutput4)
        Me.PanelOutputControl.Controls.Add(Me.CheckBoxOutput3)
        Me.PanelOutputControl.Controls.Add(Me.CheckBoxOutput2)
        Me.PanelOutputControl.Controls.Add(Me.CheckBoxOutput1)
        Me.PanelOutputControl.Location = New System.Drawing.Point(12, 278)
        Me.PanelOutputControl.Name = "PanelOutputControl"
        Me.PanelOutputControl.Size = New System.Drawing.Size(195, 116)
        Me.PanelOutputControl.TabIndex = 67
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Silver
        Me.Label13.Location = New System.Drawing.Point(3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(163, 13)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "Drive Digital Output Control"
        '
        'CheckBoxOutput4
        '
        Me.CheckBoxOutput4.AutoSize = True
        Me.CheckBoxOutput4.Location = New System.Drawing.Point(6, 88)
        Me.CheckBoxOutput4.Name = "CheckBoxOutput4"
        Me.CheckBoxOutput4.Size = New System.Drawing.Size(115, 17)
        Me.CheckBoxOutput4.TabIndex = 3
        Me.CheckBoxOutput4.Text = "Digital Output 4"
        Me.ToolTip1.SetToolTip(Me.CheckBoxOutput4, "Register 14016")
        Me.CheckBoxOutput4.UseVisualStyleBackColor = True
        '
        'CheckBoxOutput3
        '
        Me.CheckBoxOutput3.AutoSize = True
        Me.CheckBoxOutput3.Location = New System.Drawing.Point(6, 66)
        Me.CheckBoxOutput3.Name = "CheckBoxOutput3"
        Me.CheckBoxOutput3.Size = New System.Drawing.Size(115, 17)
        Me.CheckBoxOutput3.TabIndex = 2
        Me.CheckBoxOutput3.Text = "Digital Output 3"
        Me.ToolTip1.SetToolTip(Me.CheckBoxOutput3, "Register 14016")
        Me.CheckBoxOutput3.UseVisualStyleBackColor = True
        '
        'CheckBoxOutput2
        '
        Me.CheckBoxOutput2.AutoSize = True
        Me.CheckBoxOutput2.Location = New System.Drawing.Point(6, 43)
        Me.CheckBoxOutput2.Name = "CheckBoxOutput2"
        Me.CheckBoxOutput2.Size = New System.Drawing.Size(115, 17)
        Me.CheckBoxOutput2.TabIndex = 1
        Me.CheckBoxOutput2.Text = "Digital Output 2"
        Me.ToolTip1.SetToolTip(Me.CheckBoxOutput2, "Register 14016")
        Me.CheckBoxOutput2.UseVisualStyleBackColor = True
        '
        'CheckBoxOutput1
        '
        Me.CheckBoxOutput1.AutoSize = True
        Me.CheckBoxOutput1.Location = New System.Drawing.Point(6, 21)
        Me.CheckBoxOutput1.Name = "CheckBoxOutput1"
        Me.CheckBoxOutput1.Size = New System.Drawing.Size(115, 17)
        Me.CheckBoxOutput1.TabIndex = 0
        Me.CheckBoxOutput1.Text = "Digital Output 1"
        Me.ToolTip1.SetToolTip(Me.CheckBoxOutput1, "Register 14016")
        Me.CheckBoxOutput1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.LabelCurrentPosition)
        Me.Panel1.Controls.Add(Me.LabelPos)
        Me.Panel1.Location = New System.Drawing.Point(488, 278)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(227, 39)
        Me.Panel1.TabIndex = 68
        '
        'LabelCurrentPosition
        '
        Me.LabelCurrentPosition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCurrentPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentPosition.Location = New System.Drawing.Point(7, 17)
        Me.LabelCurrentPosition.Name = "LabelCurrentPosition"
        Me.LabelCurrentPosition.Size = New System.Drawing.Size(215, 17)
        Me.LabelCurrentPosition.TabIndex = 65
        Me.LabelCurrentPosition.Text = "Unknown"
        Me.ToolTip1.SetToolTip(Me.LabelCurrentPosition, "Register 4001-4002")
        '
        'LabelPos
        '
        Me.LabelPos.AutoSize = True
        Me.LabelPos.ForeColor = System.Drawing.Color.Silver
        Me.LabelPos.Location = New System.Drawing.Point(4, 0)
        Me.LabelPos.Name = "LabelPos"
        Me.LabelPos.Size = New System.Drawing.Size(97, 13)
        Me.LabelPos.TabIndex = 64
        Me.LabelPos.Text = "Current Position"
        Me.ToolTip1.SetToolTip(Me.LabelPos, "Register 4001-4002")
        '
        'PanelFaults
        '
        Me.PanelFaults.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelFaults.Controls.Add(Me.PilotLightWatchdog)
        Me.PanelFaults.Controls.Add(Me.PilotLightShortCircuit)
        Me.PanelFaults.Controls.Add(Me.PilotLightI2T)
        Me.PanelFaults.Controls.Add(Me.PilotLightFlashErr)
        Me.PanelFaults.Controls.Add(Me.PilotLightDriveTemp)
        Me.PanelFaults.Controls.Add(Me.PilotLightUnderVoltage)
        Me.PanelFaults.Controls.Add(Me.PilotLightOverVolt)
        Me.PanelFaults.Controls.Add(Me.PilotLightOvercurrent)
        Me.PanelFaults.Controls.Add(Me.Label14)
        Me.PanelFaults.Controls.Add(Me.PilotLightFeedback)
        Me.PanelFaults.Controls.Add(Me.PilotLightPositionError)
        Me.PanelFaults.Controls.Add(Me.PilotLightPositiveLimit)
        Me.PanelFaults.Controls.Add(Me.PilotLightestopFault)
        Me.PanelFaults.Controls.Add(Me.PilotLightNegativeLimit)
        Me.PanelFaults.Location = New System.Drawing.Point(721, 13)
        Me.PanelFaults.Name = "PanelFaults"
        Me.PanelFaults.Size = New System.Drawing.Size(357, 381)
        Me.PanelFaults.TabIndex = 69
        '
        'PilotLightWatchdog
        '
        Me.PilotLightWatchdog.BackColor = System.Drawing.Color.Black
        Me.PilotLightWatchdog.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightWatchdog.ForeColor = System.Drawing.Color.Black
        Me.PilotLightWatchdog.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightWatchdog.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightWatchdog.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightWatchdog.Location = New System.Drawing.Point(261, 199)
        Me.PilotLightWatchdog.Name = "PilotLightWatchdog"
        Me.PilotLightWatchdog.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightWatchdog.PLCAddressClick = ""
        Me.PilotLightWatchdog.PLCAddressText = ""
        Me.PilotLightWatchdog.PLCAddressValue = ""
        Me.PilotLightWatchdog.PLCAddressVisible = ""
        Me.PilotLightWatchdog.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightWatchdog.TabIndex = 72
        Me.PilotLightWatchdog.Text = "watchdog"
        Me.ToolTip1.SetToolTip(Me.PilotLightWatchdog, "Register 4005-4006")
        Me.PilotLightWatchdog.Value = False
        '
        'PilotLightShortCircuit
        '
        Me.PilotLightShortCircuit.BackColor = System.Drawing.Color.Black
        Me.PilotLightShortCircuit.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightShortCircuit.ForeColor = System.Drawing.Color.Black
        Me.PilotLightShortCircuit.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightShortCircuit.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightShortCircuit.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightShortCircuit.Location = New System.Drawing.Point(175, 199)
        Me.PilotLightShortCircuit.Name = "PilotLightShortCircuit"
        Me.PilotLightShortCircuit.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightShortCircuit.PLCAddressClick = ""
        Me.PilotLightShortCircuit.PLCAddressText = ""
        Me.PilotLightShortCircuit.PLCAddressValue = ""
        Me.PilotLightShortCircuit.PLCAddressVisible = ""
        Me.PilotLightShortCircuit.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightShortCircuit.TabIndex = 71
        Me.PilotLightShortCircuit.Text = "short circuit"
        Me.ToolTip1.SetToolTip(Me.PilotLightShortCircuit, "Register 4005-4006")
        Me.PilotLightShortCircuit.Value = False
        '
        'PilotLightI2T
        '
        Me.PilotLightI2T.BackColor = System.Drawing.Color.Black
        Me.PilotLightI2T.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightI2T.ForeColor = System.Drawing.Color.Black
        Me.PilotLightI2T.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightI2T.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightI2T.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightI2T.Location = New System.Drawing.Point(261, 106)
        Me.PilotLightI2T.Name = "PilotLightI2T"
        Me.PilotLightI2T.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightI2T.PLCAddressClick = ""
        Me.PilotLightI2T.PLCAddressText = ""
        Me.PilotLightI2T.PLCAddressValue = ""
        Me.PilotLightI2T.PLCAddressVisible = ""
        Me.PilotLightI2T.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightI2T.TabIndex = 70
        Me.PilotLightI2T.Text = "i2t err (servo)"
        Me.ToolTip1.SetToolTip(Me.PilotLightI2T, "Register 4005-4006")
        Me.PilotLightI2T.Value = False
        '
        'PilotLightFlashErr
        '
        Me.PilotLightFlashErr.BackColor = System.Drawing.Color.Black
        Me.PilotLightFlashErr.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightFlashErr.ForeColor = System.Drawing.Color.Black
        Me.PilotLightFlashErr.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightFlashErr.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightFlashErr.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightFlashErr.Location = New System.Drawing.Point(175, 108)
        Me.PilotLightFlashErr.Name = "PilotLightFlashErr"
        Me.PilotLightFlashErr.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightFlashErr.PLCAddressClick = ""
        Me.PilotLightFlashErr.PLCAddressText = ""
        Me.PilotLightFlashErr.PLCAddressValue = ""
        Me.PilotLightFlashErr.PLCAddressVisible = ""
        Me.PilotLightFlashErr.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightFlashErr.TabIndex = 69
        Me.PilotLightFlashErr.Text = "flash err"
        Me.ToolTip1.SetToolTip(Me.PilotLightFlashErr, "Register 4005-4006")
        Me.PilotLightFlashErr.Value = False
        '
        'PilotLightDriveTemp
        '
        Me.PilotLightDriveTemp.BackColor = System.Drawing.Color.Black
        Me.PilotLightDriveTemp.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightDriveTemp.ForeColor = System.Drawing.Color.Black
        Me.PilotLightDriveTemp.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightDriveTemp.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightDriveTemp.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightDriveTemp.Location = New System.Drawing.Point(3, 292)
        Me.PilotLightDriveTemp.Name = "PilotLightDriveTemp"
        Me.PilotLightDriveTemp.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightDriveTemp.PLCAddressClick = ""
        Me.PilotLightDriveTemp.PLCAddressText = ""
        Me.PilotLightDriveTemp.PLCAddressValue = ""
        Me.PilotLightDriveTemp.PLCAddressVisible = ""
        Me.PilotLightDriveTemp.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightDriveTemp.TabIndex = 68
        Me.PilotLightDriveTemp.Text = "drive temp"
        Me.ToolTip1.SetToolTip(Me.PilotLightDriveTemp, "Register 4005-4006")
        Me.PilotLightDriveTemp.Value = False
        '
        'PilotLightUnderVoltage
        '
        Me.PilotLightUnderVoltage.BackColor = System.Drawing.Color.Black
        Me.PilotLightUnderVoltage.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightUnderVoltage.ForeColor = System.Drawing.Color.Black
        Me.PilotLightUnderVoltage.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightUnderVoltage.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightUnderVoltage.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightUnderVoltage.Location = New System.Drawing.Point(261, 17)
        Me.PilotLightUnderVoltage.Name = "PilotLightUnderVoltage"
        Me.PilotLightUnderVoltage.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightUnderVoltage.PLCAddressClick = ""
        Me.PilotLightUnderVoltage.PLCAddressText = ""
        Me.PilotLightUnderVoltage.PLCAddressValue = ""
        Me.PilotLightUnderVoltage.PLCAddressVisible = ""
        Me.PilotLightUnderVoltage.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightUnderVoltage.TabIndex = 67
        Me.PilotLightUnderVoltage.Text = "undervoltage"
        Me.ToolTip1.SetToolTip(Me.PilotLightUnderVoltage, "Register 4005-4006")
        Me.PilotLightUnderVoltage.Value = False
        '
        'PilotLightOverVolt
        '
        Me.PilotLightOverVolt.BackColor = System.Drawing.Color.Black
        Me.PilotLightOverVolt.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightOverVolt.ForeColor = System.Drawing.Color.Black
        Me.PilotLightOverVolt.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightOverVolt.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightOverVolt.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightOverVolt.Location = New System.Drawing.Point(175, 17)
        Me.PilotLightOverVolt.Name = "PilotLightOverVolt"
        Me.PilotLightOverVolt.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightOverVolt.PLCAddressClick = ""
        Me.PilotLightOverVolt.PLCAddressText = ""
        Me.PilotLightOverVolt.PLCAddressValue = ""
        Me.PilotLightOverVolt.PLCAddressVisible = ""
        Me.PilotLightOverVolt.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightOverVolt.TabIndex = 66
        Me.PilotLightOverVolt.Text = "overvoltage"
        Me.ToolTip1.SetToolTip(Me.PilotLightOverVolt, "Register 4005-4006")
        Me.PilotLightOverVolt.Value = False
        '
        'PilotLightOvercurrent
        '
        Me.PilotLightOvercurrent.BackColor = System.Drawing.Color.Black
        Me.PilotLightOvercurrent.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightOvercurrent.ForeColor = System.Drawing.Color.Black
        Me.PilotLightOvercurrent.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightOvercurrent.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightOvercurrent.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightOvercurrent.Location = New System.Drawing.Point(89, 201)
        Me.PilotLightOvercurrent.Name = "PilotLightOvercurrent"
        Me.PilotLightOvercurrent.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightOvercurrent.PLCAddressClick = ""
        Me.PilotLightOvercurrent.PLCAddressText = ""
        Me.PilotLightOvercurrent.PLCAddressValue = ""
        Me.PilotLightOvercurrent.PLCAddressVisible = ""
        Me.PilotLightOvercurrent.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightOvercurrent.TabIndex = 64
        Me.PilotLightOvercurrent.Text = "overcurrent"
        Me.ToolTip1.SetToolTip(Me.PilotLightOvercurrent, "Register 4005-4006")
        Me.PilotLightOvercurrent.Value = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Silver
        Me.Label14.Location = New System.Drawing.Point(3, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 13)
        Me.Label14.TabIndex = 62
        Me.Label14.Text = "Drive Fault Bits"
        '
        'PilotLightFeedback
        '
        Me.PilotLightFeedback.BackColor = System.Drawing.Color.Black
        Me.PilotLightFeedback.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightFeedback.ForeColor = System.Drawing.Color.Black
        Me.PilotLightFeedback.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightFeedback.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightFeedback.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightFeedback.Location = New System.Drawing.Point(3, 201)
        Me.PilotLightFeedback.Name = "PilotLightFeedback"
        Me.PilotLightFeedback.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightFeedback.PLCAddressClick = ""
        Me.PilotLightFeedback.PLCAddressText = ""
        Me.PilotLightFeedback.PLCAddressValue = ""
        Me.PilotLightFeedback.PLCAddressVisible = ""
        Me.PilotLightFeedback.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightFeedback.TabIndex = 63
        Me.PilotLightFeedback.Text = "feedback fault"
        Me.ToolTip1.SetToolTip(Me.PilotLightFeedback, "Register 4005-4006")
        Me.PilotLightFeedback.Value = False
        '
        'PilotLightPositionError
        '
        Me.PilotLightPositionError.BackColor = System.Drawing.Color.Black
        Me.PilotLightPositionError.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightPositionError.ForeColor = System.Drawing.Color.Black
        Me.PilotLightPositionError.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightPositionError.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightPositionError.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightPositionError.Location = New System.Drawing.Point(89, 110)
        Me.PilotLightPositionError.Name = "PilotLightPositionError"
        Me.PilotLightPositionError.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightPositionError.PLCAddressClick = ""
        Me.PilotLightPositionError.PLCAddressText = ""
        Me.PilotLightPositionError.PLCAddressValue = ""
        Me.PilotLightPositionError.PLCAddressVisible = ""
        Me.PilotLightPositionError.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightPositionError.TabIndex = 58
        Me.PilotLightPositionError.Text = "pos error"
        Me.ToolTip1.SetToolTip(Me.PilotLightPositionError, "Register 4005-4006")
        Me.PilotLightPositionError.Value = False
        '
        'PilotLightPositiveLimit
        '
        Me.PilotLightPositiveLimit.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightPositiveLimit.ForeColor = System.Drawing.Color.Black
        Me.PilotLightPositiveLimit.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightPositiveLimit.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightPositiveLimit.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightPositiveLimit.Location = New System.Drawing.Point(3, 19)
        Me.PilotLightPositiveLimit.Name = "PilotLightPositiveLimit"
        Me.PilotLightPositiveLimit.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightPositiveLimit.PLCAddressClick = ""
        Me.PilotLightPositiveLimit.PLCAddressText = ""
        Me.PilotLightPositiveLimit.PLCAddressValue = ""
        Me.PilotLightPositiveLimit.PLCAddressVisible = ""
        Me.PilotLightPositiveLimit.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightPositiveLimit.TabIndex = 59
        Me.PilotLightPositiveLimit.Text = "pos limit"
        Me.ToolTip1.SetToolTip(Me.PilotLightPositiveLimit, "Register 4005-4006")
        Me.PilotLightPositiveLimit.Value = False
        '
        'PilotLightestopFault
        '
        Me.PilotLightestopFault.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightestopFault.ForeColor = System.Drawing.Color.Black
        Me.PilotLightestopFault.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightestopFault.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightestopFault.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightestopFault.Location = New System.Drawing.Point(3, 110)
        Me.PilotLightestopFault.Name = "PilotLightestopFault"
        Me.PilotLightestopFault.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightestopFault.PLCAddressClick = ""
        Me.PilotLightestopFault.PLCAddressText = ""
        Me.PilotLightestopFault.PLCAddressValue = ""
        Me.PilotLightestopFault.PLCAddressVisible = ""
        Me.PilotLightestopFault.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightestopFault.TabIndex = 63
        Me.PilotLightestopFault.Text = "estop fault"
        Me.ToolTip1.SetToolTip(Me.PilotLightestopFault, "Register 4005-4006")
        Me.PilotLightestopFault.Value = False
        '
        'PilotLightNegativeLimit
        '
        Me.PilotLightNegativeLimit.CommComponent = Me.ModbusTCPCom1
        Me.PilotLightNegativeLimit.ForeColor = System.Drawing.Color.Black
        Me.PilotLightNegativeLimit.LegendPlate = MfgControl.AdvancedHMI.Controls.PilotLight.LegendPlates.Small
        Me.PilotLightNegativeLimit.LightColor = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.Red
        Me.PilotLightNegativeLimit.LightColorOff = MfgControl.AdvancedHMI.Controls.PilotLight.LightColors.White
        Me.PilotLightNegativeLimit.Location = New System.Drawing.Point(89, 19)
        Me.PilotLightNegativeLimit.Name = "PilotLightNegativeLimit"
        Me.PilotLightNegativeLimit.OutputType = MfgControl.AdvancedHMI.Controls.OutputType.MomentarySet
        Me.PilotLightNegativeLimit.PLCAddressClick = ""
        Me.PilotLightNegativeLimit.PLCAddressText = ""
        Me.PilotLightNegativeLimit.PLCAddressValue = ""
        Me.PilotLightNegativeLimit.PLCAddressVisible = ""
        Me.PilotLightNegativeLimit.Size = New System.Drawing.Size(80, 85)
        Me.PilotLightNegativeLimit.TabIndex = 62
        Me.PilotLightNegativeLimit.Text = "neg limit"
        Me.ToolTip1.SetToolTip(Me.PilotLightNegativeLimit, "Register 4005-4006")
        Me.PilotLightNegativeLimit.Value = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.CheckBoxInput8)
        Me.Panel2.Controls.Add(Me.CheckBoxInput7)
        Me.Panel2.Controls.Add(Me.CheckBoxInput6)
        Me.Panel2.Controls.Add(Me.CheckBoxInput5)
        Me.Panel2.Controls.Add(Me.CheckBoxInput4)
        Me.Panel2.Controls.Add(Me.CheckBoxInput3)
        Me.Panel2.Controls.Add(Me.CheckBoxInput2)
        Me.Panel2.Controls.Add(Me.CheckBoxInput1)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Location = New System.Drawing.Point(213, 281)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(268, 113)
        Me.Panel2.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.Panel2, "Register 4008")
        '
        'CheckBoxInput8
        '
        Me.CheckBoxInput8.AutoCheck = False
        Me.CheckBoxInput8.AutoSize = True
        Me.CheckBoxInput8.Location = New System.Drawing.Point(128, 83)
        Me.CheckBoxInput8.Name = "CheckBoxInput8"
        Me.CheckBoxInput8.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxInput8.TabIndex = 72
        Me.CheckBoxInput8.Text = "Digital Input 8"
        Me.ToolTip1.SetToolTip(Me.CheckBoxInput8, "Register 4008")
        Me.CheckBoxInput8.UseVisualStyleBackColor = True
        '
        'CheckBoxInput7
        '
        Me.CheckBoxInput7.AutoCheck = False
        Me.CheckBoxInput7.AutoSize = True
        Me.CheckBoxInput7.Location = New System.Drawing.Point(128, 61)
        Me.CheckBoxInput7.Name = "CheckBoxInput7"
        Me.CheckBoxInput7.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxInput7.TabIndex = 71
        Me.CheckBoxInput7.Text = "Digital Input 7"
        Me.ToolTip1.SetToolTip(Me.CheckBoxInput7, "Register 4008")
        Me.CheckBoxInput7.UseVisualStyleBackColor = True
        '
        'CheckBoxInput6
        '
        Me.CheckBoxInput6.AutoCheck = False
        Me.CheckBoxInput6.AutoSize = True
        Me.CheckBoxInput6.Location = New System.Drawing.Point(128, 38)
        Me.CheckBoxInput6.Name = "CheckBoxInput6"
        Me.CheckBoxInput6.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxInput6.TabIndex = 70
        Me.CheckBoxInput6.Text = "Digital Input 6"
        Me.ToolTip1.SetToolTip(Me.CheckBoxInput6, "Register 4008")
        Me.CheckBoxInput6.UseVisualStyleBackColor = True
        '
        'CheckBoxInput5
        '
        Me.CheckBoxInput5.AutoCheck = False
        Me.CheckBoxInput5.AutoSize = True
        Me.CheckBoxInput5.Location = New System.Drawing.Point(128, 16)
        Me.CheckBoxInput5.Name = "CheckBoxInput5"
        Me.CheckBoxInput5.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxInput5.TabIndex = 69
        Me.CheckBoxInput5.Text = "Digital Input 5"
        Me.ToolTip1.SetToolTip(Me.CheckBoxInput5, "Register 4008")
        Me.CheckBoxInput5.UseVisualStyleBackColor = True
        '
        'CheckBoxInput4
        '
        Me.CheckBoxInput4.AutoCheck = False
        Me.CheckBoxInput4.AutoSize = True
        Me.CheckBoxInput4.Location = New System.Drawing.Point(7, 84)
        Me.CheckBoxInput4.Name = "CheckBoxInput4"
        Me.CheckBoxInput4.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxInput4.TabIndex = 68
        Me.CheckBoxInput4.Text = "Digital Input 4"
        Me.ToolTip1.SetToolTip(Me.CheckBoxInput4, "Register 4008")
        Me.CheckBoxInput4.UseVisualStyleBackColor = True
        '
        'CheckBoxInput3
        '
        Me.CheckBoxInput3.AutoCheck = False
        Me.CheckBoxInput3.AutoSize = True
        Me.CheckBoxInput3.Location = New System.Drawing.Point(7, 62)
        Me.CheckBoxInput3.Name = "CheckBoxInput3"
        Me.CheckBoxInput3.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxInput3.TabIndex = 67
        Me.CheckBoxInput3.Text = "Digital Input 3"
        Me.ToolTip1.SetToolTip(Me.CheckBoxInput3, "Register 4008")
        Me.CheckBoxInput3.UseVisualStyleBackColor = True
        '
        'CheckBoxInput2
        '
        Me.CheckBoxInput2.AutoCheck = False
        Me.CheckBoxInput2.AutoSize = True
        Me.CheckBoxInput2.Location = New System.Drawing.Point(7, 39)
        Me.CheckBoxInput2.Name = "CheckBoxInput2"
        Me.CheckBoxInput2.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxInput2.TabIndex = 66
        Me.CheckBoxInput2.Text = "Digital Input 2"
        Me.ToolTip1.SetToolTip(Me.CheckBoxInput2, "Register 4008")
        Me.CheckBoxInput2.UseVisualStyleBackColor = True
        '
        'CheckBoxInput1
        '
        Me.CheckBoxInput1.AutoCheck = False
        Me.CheckBoxInput1.AutoSize = True
        Me.CheckBoxInput1.Location = New System.Drawing.Point(7, 17)
        Me.CheckBoxInput1.Name = "CheckBoxInput1"
        Me.CheckBoxInput1.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxInput1.TabIndex = 65
        Me.CheckBoxInput1.Text = "Digital Input 1"
        Me.ToolTip1.SetToolTip(Me.CheckBoxInput1, "Register 4008")
        Me.CheckBoxInput1.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Silver
        Me.Label16.Location = New System.Drawing.Point(4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(116, 13)
        Me.Label16.TabIndex = 64
        Me.Label16.Text = "Drive Digital Inputs"
        '
        'PictureBoxVendor
        '
        Me.PictureBoxVendor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxVendor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxVendor.Image = My.Resources.Resources.tolologo2cspot_hrpc
        Me.PictureBoxVendor.InitialImage = My.Resources.Resources.tolologo2cspot_hrpc
        Me.PictureBoxVendor.Location = New System.Drawing.Point(733, 484)
        Me.PictureBoxVendor.Name = "PictureBoxVendor"
        Me.PictureBoxVendor.Size = New System.Drawing.Size(340, 70)
        Me.PictureBoxVendor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxVendor.TabIndex = 71
        Me.PictureBoxVendor.TabStop = False
        '
        'PictureBoxModbus
        '
        Me.PictureBoxModbus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxModbus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBoxModbus.Image = My.Resources.Resources.modbus_logo
        Me.PictureBoxModbus.InitialImage = My.Resources.Resources.modbus_logo
        Me.PictureBoxModbus.Location = New System.Drawing.Point(387, 484)
        Me.PictureBoxModbus.Name = "PictureBoxModbus"
        Me.PictureBoxModbus.Size = New System.Drawing.Size(340, 70)
        Me.PictureBoxModbus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxModbus.TabIndex = 72
        Me.PictureBoxModbus.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.LabelPollInformation)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Location = New System.Drawing.Point(488, 323)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(227, 71)
        Me.Panel3.TabIndex = 73
        '
        'LabelPollInformation
        '
        Me.LabelPollInformation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelPollInformation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPollInformation.Location = New System.Drawing.Point(7, 17)
        Me.LabelPollInformation.Name = "LabelPollInformation"
        Me.LabelPollInformation.Size = New System.Drawing.Size(215, 43)
        Me.LabelPollInformation.TabIndex = 65
        Me.LabelPollInformation.Text = "Unknown"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Silver
        Me.Label17.Location = New System.Drawing.Point(4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(95, 13)
        Me.Label17.TabIndex = 64
        Me.Label17.Text = "Poll Information"
        '
        'LabelApplicationVersion
        '
        Me.LabelApplicationVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelApplicationVersion.AutoSize = True
        Me.LabelApplicationVersion.Location = New System.Drawing.Point(733, 563)
        Me.LabelApplicationVersion.Name = "LabelApplicationVersion"
        Me.LabelApplicationVersion.Size = New System.Drawing.Size(53, 13)
        Me.LabelApplicationVersion.TabIndex = 74
        Me.LabelApplicationVersion.Text = "Version "
        '
        'MainForm
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1085, 588)
        Me.Controls.Add(Me.LabelApplicationVersion)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.PictureBoxModbus)
        Me.Controls.Add(Me.PictureBoxVendor)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PanelFaults)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelOutputControl)
        Me.Controls.Add(Me.PanelMotion)
        Me.Controls.Add(Me.PanelCommands)
        Me.Controls.Add(Me.PanelDriveStatus)
        Me.Controls.Add(Me.PanelConnection)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "RALNONO Modbus Test Application"
        Me.PanelConnection.ResumeLayout(False)
        Me.PanelConnection.PerformLayout()
        Me.PanelDriveStatus.ResumeLayout(False)
        Me.PanelDriveStatus.PerformLayout()
        Me.PanelCommands.ResumeLayout(False)
        Me.PanelCommands.PerformLayout()
        Me.PanelMotion.ResumeLayout(False)
        Me.PanelMotion.PerformLayout()
        Me.PanelOutputControl.ResumeLayout(False)
        Me.PanelOutputControl.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PanelFaults.ResumeLayout(False)
        Me.PanelFaults.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBoxVendor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxModbus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
