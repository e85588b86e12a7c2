' Runs a motion drive over Modbus TCP or Modbus RTU from a WinForms panel, using whichever
' transport radio button is checked. Five toggle buttons each flip one bit in a private field
' (enable 1, start motion 2, home 4, software stop 8, stop motion 16), OR the five fields into one
' command word, label whether that word is a known combination, and write it to register 414001.
' Load copies the driver settings into text boxes, sends the targets, and reads status once over
' TCP to seed the enable and software-stop buttons. After that, TimerCheckStatus polls position,
' faults, inputs and two status registers on each tick to drive the pilot lights. The reads and
' writes in this file switch that timer off when they fail.
Imports System.Reflection
Imports AdvancedHMIDrivers

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub Form_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Utilities.StopComsOnHidden(Me.components, Me)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Page2 is shown before this form hides, so the VisibleChanged handler runs while Page2 is
        ' already up.
        Page2.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Toggles only the enable bit (1); the other four fields are ORed in unchanged, so a click
    ''' never clears another command bit. Example: with homeBit = 4 and enable off, a click sends 1
    ''' Or 4 = 5, which CheckValidity accepts.
    ''' </summary>
    Private Sub ButtonEnable_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEnable.Click
        Dim totalCommand As Int32

        If (enabledBit And 1) = &H1 Then
            enabledBit = enabledBit And Not &H1
            ButtonEnable.Text = "Not Enabled"
            ButtonEnable.BackColor = Color.Gray
        Else
            enabledBit = enabledBit Or &H1
            ButtonEnable.Text = "Enabled"
            ButtonEnable.BackColor = Color.Green
        End If
        ' The OR gives the right word because each field holds either 0 or exactly its own mask,
        ' which every handler here and the Load seeding keep.
        totalCommand = swStopBit Or enabledBit Or startMotBit Or homeBit Or stopMotBit
        ' CheckValidity only sets the label; a flagged word is still written below. If neither
        ' radio button is checked, nothing is sent and the timer keeps its state.
        CheckValidity(totalCommand)

        'RadioButtonModbusTCP.Checked Or Modbus RTU
        'find write for hardware interface selected
        'Send complete command message
        If RadioButtonModbusTCP.Checked = True Then
            Try
                ' The value goes out as decimal text. A failed write stops polling, and a later
                ' successful write turns the timer back on.
                ModbusTCPCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        ElseIf RadioButtonModbusRTU.Checked = True Then
            Try
                ModbusRTUCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Toggles the software stop bit (8). Example: software stop alone sends 8, and with enable on
    ''' it sends 9; both are in the accepted list.
    ''' </summary>
    Private Sub ButtonSoftwareStop_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSoftwareStop.Click
        Dim totalCommand As Int32

        If (swStopBit And &H8) = &H8 Then
            swStopBit = swStopBit And Not &H8
            ButtonSoftwareStop.Text = "Software Stop Not Enabled"
            ButtonSoftwareStop.BackColor = Color.Gray
        Else
            swStopBit = swStopBit Or &H8
            ButtonSoftwareStop.Text = "Software Stop Enabled"
            ButtonSoftwareStop.BackColor = Color.Red
        End If
        totalCommand = swStopBit Or enabledBit Or startMotBit Or homeBit Or stopMotBit
        CheckValidity(totalCommand)

        'RadioButtonModbusTCP.Checked Or Modbus RTU
        'find write for hardware interface selected
        'Send complete command message
        If RadioButtonModbusTCP.Checked = True Then
            Try
                ModbusTCPCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        ElseIf RadioButtonModbusRTU.Checked = True Then
            Try
                ModbusRTUCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Toggles the start motion bit (2). Example: enable plus start sends 3, which is accepted;
    ''' start alone sends 2, which is flagged.
    ''' </summary>
    Private Sub ButtonStartMotion_Click(sender As System.Object, e As System.EventArgs) Handles ButtonStartMotion.Click
        Dim totalCommand As Int32

        If (startMotBit And &H2) = &H2 Then
            startMotBit = startMotBit And Not &H2
            ButtonStartMotion.Text = "Start Mottion Low"
            ButtonStartMotion.BackColor = Color.Gray
        Else
            startMotBit = startMotBit Or &H2
            ButtonStartMotion.Text = "Start Motion High"
            ButtonStartMotion.BackColor = Color.Green
        End If
        totalCommand = swStopBit Or enabledBit Or startMotBit Or homeBit Or stopMotBit
        CheckValidity(totalCommand)

        'RadioButtonModbusTCP.Checked Or Modbus RTU
        'find write for hardware interface selected
        'Send complete command message
        If RadioButtonModbusTCP.Checked = True Then
            Try
                ModbusTCPCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        ElseIf RadioButtonModbusRTU.Checked = True Then
            Try
                ModbusRTUCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Toggles the home bit (4). Example: enable plus home sends 5, which is accepted; home plus
    ''' start plus enable sends 7, which is flagged.
    ''' </summary>
    Private Sub ButtonHome_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHome.Click
        Dim totalCommand As Int32

        If (homeBit And &H4) = &H4 Then
            homeBit = homeBit And Not &H4
            ButtonHome.Text = "Home Low"
            ButtonHome.BackColor = Color.Gray
        Else
            homeBit = homeBit Or &H4
            ButtonHome.Text = "Home High"
            ButtonHome.BackColor = Color.Green
        End If
        totalCommand = swStopBit Or enabledBit Or startMotBit Or homeBit Or stopMotBit
        CheckValidity(totalCommand)
        'RadioButtonModbusTCP.Checked Or Modbus RTU
        'find write for hardware interface selected
        'Send complete command message
        If RadioButtonModbusTCP.Checked = True Then
            Try
                ModbusTCPCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        ElseIf RadioButtonModbusRTU.Checked = True Then
            Try
                ModbusRTUCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Toggles the stop motion bit (16). Example: enable plus stop sends 17, which is accepted; 16
    ''' without enable is flagged.
    ''' </summary>
    Private Sub ButtonStopMotion_Click(sender As System.Object, e As System.EventArgs) Handles ButtonStopMotion.Click
        Dim totalCommand As Int32

        If (stopMotBit And &H10) = &H10 Then
            stopMotBit = stopMotBit And Not &H10
            ButtonStopMotion.Text = "Stop Motion Disabled"
            ButtonStopMotion.BackColor = Color.Gray
        Else
            stopMotBit = stopMotBit Or &H10
            ButtonStopMotion.Text = "Stop Motion Enabled"
            ButtonStopMotion.BackColor = Color.Green
        End If

        totalCommand = swStopBit Or enabledBit Or startMotBit Or homeBit Or stopMotBit
        CheckValidity(totalCommand)

        'RadioButtonModbusTCP.Checked Or Modbus RTU
        'find write for hardware interface selected
        'Send complete command message
        If RadioButtonModbusTCP.Checked = True Then
            Try
                ModbusTCPCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        ElseIf RadioButtonModbusRTU.Checked = True Then
            Try
                ModbusRTUCom1.Write("414001", totalCommand.ToString)
                TimerCheckStatus.Enabled = True
            Catch
                TimerCheckStatus.Enabled = False
            End Try
        End If
    End Sub

    Private Sub MainForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Shows the executing assembly's four-part version number.
        LabelApplicationVersion.Text = "Version " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        ' The "0" default is never decoded, because a failed read exits before the conversion
        ' below.
        Dim str As String = "0"

        ' Setting these texts raises the TextChanged handlers further down, which write the same
        ' values straight back into the drivers.
        TextBoxIPAddress.Text = ModbusTCPCom1.IPAddress
        TextBoxBaud.Text = ModbusRTUCom1.BaudRate
        TextBoxPortName.Text = ModbusRTUCom1.PortName
        TextBoxSA.Text = ModbusRTUCom1.StationAddress
        ' Requires ComboBoxMotionType to have at least one item, or setting index 0 throws. The
        ' designer has already selected index 0, so no change event follows: the targets are sent
        ' here, to the drive that the boxes above now name.
        ComboBoxMotionType.SelectedIndex = 0
        ' UpdateTargets runs before any connection check, so it runs even when the status read
        ' below then fails.
        UpdateTargets()

        'init connection
        Try
            'init register value
            str = ModbusTCPCom1.Read("304003")
            ' The status read here always goes over TCP, whatever radio button is selected. On
            ' failure the method returns early, so the timer stays off and the enable and
            ' software-stop fields are not seeded.
            PanelConnection.BackColor = Color.Green
            LabelConnectionStatus.Text = "Connected"
            TimerCheckStatus.Enabled = True
        Catch
            PanelConnection.BackColor = Color.DarkCyan
            LabelConnectionStatus.Text = "Disconnected"
            Exit Sub
        End Try

        ' Only bits 1 and 8 of the status word seed command fields, so the next click toggles from
        ' the drive's reported state. Example: status "9" gives enabledBit = 1 and swStopBit = 8;
        ' start, home and stop motion keep their current values.
        enabledBit = Convert.ToInt32(str) And &H1
        swStopBit = Convert.ToInt32(str) And &H8

        'set enable 'swStop bit
        If enabledBit > 0 Then
            ButtonEnable.Text = "Enabled"
            ButtonEnable.BackColor = Color.Green
            TimerCheckStatus.Enabled = True
        Else
            ButtonEnable.Text = "Not Enabled"
            ButtonEnable.BackColor = Color.Gray
        End If
        If swStopBit > 0 Then
            ButtonSoftwareStop.Text = "Software Stop Enabled"
            ButtonSoftwareStop.BackColor = Color.Red
            TimerCheckStatus.Enabled = True
        Else
            ButtonSoftwareStop.Text = "Software Stop Not Enabled"
            ButtonSoftwareStop.BackColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke is copied straight into the driver's IP address, partial text included.
    ''' </summary>
    Private Sub TextBoxIPAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxIPAddress.TextChanged
        ModbusTCPCom1.IPAddress = TextBoxIPAddress.Text
    End Sub

    Private Sub TextBoxSA_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxSA.TextChanged
        Try
            ' Convert.ToByte throws on empty text, non-digits or values above 255; the empty Catch
            ' keeps the previous station address while the user is still typing.
            ModbusRTUCom1.StationAddress = Convert.ToByte(TextBoxSA.Text)
        Catch
        End Try
    End Sub

    Private Sub TextBoxBaud_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxBaud.TextChanged
        Try
            ' Text that is not a valid Int32 leaves the previous baud rate in place.
            ModbusRTUCom1.BaudRate = Convert.ToInt32(TextBoxBaud.Text)
        Catch
        End Try
    End Sub

    Private Sub TextBoxPortName_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxPortName.TextChanged
        Try
            ' Any exception from the PortName setter is swallowed, and the old port name stays.
            ModbusRTUCom1.PortName = TextBoxPortName.Text
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Accepts only these command words: 0 none, 1 enable, 3 enable+start, 5 enable+home, 8
    ''' software stop, 9 software stop+enable, 17 enable+stop motion. Any other OR of the five bits
    ''' gets the red warning.
    ''' </summary>
    Private Sub CheckValidity(ByVal input As Integer)

        If input = 0 Or input = 1 Or input = 3 Or input = 5 Or input = 8 Or input = 9 Or input = 17 Then
            LabelValidityCheck.Text = "command combination valid"
            LabelValidityCheck.ForeColor = Color.Green
        Else
            LabelValidityCheck.Text = "command combination may not be valid"
            LabelValidityCheck.ForeColor = Color.Red
        End If


    End Sub

    Private Sub TimerCheckStatus_Tick(sender As System.Object, e As System.EventArgs) Handles TimerCheckStatus.Tick
        ' Static flag that keeps a tick from starting its reads while an earlier tick is still
        ' running; it is cleared only at the end of the guarded block.
        Static busy As Boolean
        Dim hostInControlBit, enByte, inMotionByte, homeByte, moBrk, estopBit As Int32
        Dim str() As String
        If busy = False Then
            busy = True
            ' Reset each tick so LabelPollInformation counts only this tick's registers;
            ' CheckPosition and the status read below each add 2 on success.
            PollInfoCounter = 0
            Dim timeStart As DateTime = DateTime.Now
            str = New String() {String.Empty, String.Empty}
            'empty string array

            'update position
            CheckPosition()

            'update faults for pilot lights
            CheckFaults()

            'update DigitalInputs
            UpdateDigitalInputs()

            'read status register
            If RadioButtonModbusTCP.Checked = True Then
                Try
                    ' Reads two registers starting at 304003. On failure both are replaced with
                    ' "0" so the lights below go dark instead of the conversion throwing. This
                    ' disable runs after CheckPosition, which can re-enable the timer, so a failed
                    ' status read is what stops polling.
                    str = ModbusTCPCom1.Read("304003", 2)
                    PanelConnection.BackColor = Color.Green
                    LabelConnectionStatus.Text = "Connected"
                    PollInfoCounter += 2
                Catch
                    TimerCheckStatus.Enabled = False
                    str = New String() {"0", "0"}
                    PanelConnection.BackColor = Color.Red
                    LabelConnectionStatus.Text = "Disconnected"

                End Try
            ElseIf RadioButtonModbusRTU.Checked = True Then
                Try
                    str = ModbusRTUCom1.Read("304003", 2)
                    PanelConnection.BackColor = Color.Green
                    LabelConnectionStatus.Text = "Connected"
                    PollInfoCounter += 2
                Catch
                    TimerCheckStatus.Enabled = False
                    str = New String() {"0", "0"}
                    PanelConnection.BackColor = Color.Red
                    LabelConnectionStatus.Text = "Disconnected"
                End Try
            End If

            'toggle bits by reading registers
            estopBit = Convert.ToInt32(str(0)) And &H8
            ' First register: 1 enabled, 2 homed, 4 in motion, 8 ESTOP. Second register: &H10
            ' brake, &H8000 host in control. Example: {"13","32768"} gives 13 = 8+4+1, so ESTOP,
            ' in motion and enable light up and homed stays off; 32768 lights host in control.
            enByte = Convert.ToInt32(str(0)) And &H1
            homeByte = Convert.ToInt32(str(0)) And &H2
            inMotionByte = Convert.ToInt32(str(0)) And &H4
            moBrk = Convert.ToInt32(str(1)) And &H10
            hostInControlBit = Convert.ToInt32(str(1)) And &H8000

            'motion Estop
            If estopBit > 0 Then
                PilotLightESTOP.Value = True
            Else
                PilotLightESTOP.Value = False
            End If
            'enabled
            If enByte > 0 Then
                PilotLightEnable.Value = True
            Else
                PilotLightEnable.Value = False
            End If
            'motion Homed
            If homeByte > 0 Then
                PilotLightHomed.Value = True
            Else
                PilotLightHomed.Value = False
            End If
            'motion in progress
            If inMotionByte > 0 Then
                PilotLightInMotion.Value = True
            Else
                PilotLightInMotion.Value = False
            End If
            'brake
            If moBrk > 0 Then
                ' The brake light is inverted: it is off when bit &H10 is set and on when that bit
                ' is clear.
                PilotLightBrake.Value = False
            Else
                PilotLightBrake.Value = True
            End If
            'host in Control
            If hostInControlBit > 0 Then
                PilotLightHostInControl.Value = True
            Else
                PilotLightHostInControl.Value = False
            End If

            ' The elapsed time covers the whole tick, including the position, fault and input
            ' updates, not only the status read.
            Dim timeStop As DateTime = DateTime.Now
            Dim ts As TimeSpan = timeStop.Subtract(timeStart)
            LabelPollInformation.Text = PollInfoCounter.ToString & " Registers in" & vbCrLf & ts.TotalSeconds.ToString & " Seconds"
            busy = False
        End If

    End Sub

    ''' <summary>
    ''' Reads two registers from 304001, converts each text to a signed 16-bit value and packs their
    ''' bytes with the first register as the low word. It then reads the first four bytes as a
    ''' Single. Example: {"0","16256"} gives bytes 00 00 80 3F, which is 1.0 on a little-endian
    ''' machine.
    ''' </summary>
    Private Sub CheckPosition()
        Dim position As Single
        Dim positionByteArray() As Byte
        Dim str() As String

        Dim posByteArray1() As Byte
        Dim posByteArray2() As Byte

        str = New String() {String.Empty, String.Empty}

        'read position
        Try
            ' The inner Catch blocks already handle read failures, so a failed read falls through
            ' with empty strings. The conversion below then throws, and the label keeps its last
            ' value.
            If RadioButtonModbusTCP.Checked = True Then
                'default register
                Try
                    str = ModbusTCPCom1.Read("304001", 2)
                    ' A successful position read switches polling back on. The status read later
                    ' in the same tick can switch it off again.
                    TimerCheckStatus.Enabled = True
                    PollInfoCounter += 2
                Catch
                    TimerCheckStatus.Enabled = False
                End Try
            ElseIf RadioButtonModbusRTU.Checked = True Then
                Try
                    str = ModbusRTUCom1.Read("304001", 2)
                    TimerCheckStatus.Enabled = True
                    PollInfoCounter += 2
                Catch
                    TimerCheckStatus.Enabled = False
                End Try
            End If

        Catch
            Exit Sub
        End Try

        'convert to int32
        Try
            ' Five bytes are allocated, but BitConverter.ToSingle uses only indexes 0 through 3.
            positionByteArray = New Byte(0 To 4) {}
            ' Convert.ToInt16 throws for empty text or values outside -32768..32767. The Catch
            ' below then leaves the position label unchanged.
            posByteArray1 = BitConverter.GetBytes(Convert.ToInt16(str(0)))
            posByteArray2 = BitConverter.GetBytes(Convert.ToInt16(str(1)))
            posByteArray1.CopyTo(positionByteArray, 0)
            posByteArray2.CopyTo(positionByteArray, 2)
            position = BitConverter.ToSingle(positionByteArray, 0)

            LabelCurrentPosition.Text = position.ToString & " mm"
        Catch
        End Try

    End Sub

End Class
