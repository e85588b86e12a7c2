' Exchanges motion and I/O data with a drive over Modbus, using the TCP driver or the RTU driver
' depending on which radio button is checked. Fault and digital-input words are read from input
' registers and split into bits that drive pilot lights and check boxes. Move targets, motion
' type, move selection and digital outputs are written to holding registers whenever the matching
' control changes. Each transport branch is duplicated, so an address or encoding change must be
' made in both. Write handlers share TimerCheckStatus and the connection panel: a successful write
' enables the timer, a failed one disables it, and PollInfoCounter counts registers read.
Option Strict On
Imports MfgControl.AdvancedHMI.Drivers
Imports System.IO.Ports
Imports System.Net.NetworkInformation

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads two input registers starting at 304005 through the selected driver and sets one pilot
    ''' light per fault bit of the first word. In the conventional six-digit Modbus notation, the
    ''' leading 3 selects input registers and the leading 4 selects holding registers.
    ''' </summary>
    Private Sub CheckFaults()
        Dim RawFaults() As String = New String() {String.Empty, String.Empty}
        Dim PL, NL, ES, PE, F, C, DT, OV, UV, FE, IT, SC, W As Integer
        If (RadioButtonModbusTCP.Checked) Then
            Try
                ' PollInfoCounter advances by the register count only after a read succeeds, so
                ' failed polls are not counted.
                RawFaults = ModbusTCPCom1.Read("304005", 2)
                PollInfoCounter += 2
            Catch ex As Exception
                ' Substituting zeros keeps the decoding below from throwing on a failed read, and
                ' it turns every fault light off.
                RawFaults = {"0", "0"}
            End Try
        ElseIf (RadioButtonModbusRTU.Checked) Then
            Try
                RawFaults = ModbusRTUCom1.Read("304005", 2)
                PollInfoCounter += 2
            Catch ex As Exception
                RawFaults = {"0", "0"}
            End Try
        End If

        ' Each mask is parsed from a binary string, giving 2^n: "1" is bit 0 (1) and "10000000" is
        ' bit 7 (128). Bit 6 is not mapped to any light. Example: a raw word of 260 is 256 + 4, so
        ' only ES (bit 2) and OV (bit 8) are nonzero and only those two lights turn on.
        PL = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("1", 2)
        NL = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("10", 2)
        ES = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("100", 2)
        PE = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("1000", 2)
        F = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("10000", 2)
        C = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("100000", 2)
        DT = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("10000000", 2)
        OV = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("100000000", 2)
        UV = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("1000000000", 2)
        FE = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("10000000000", 2)
        IT = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("100000000000", 2)
        SC = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("1000000000000", 2)
        W = Convert.ToInt32(RawFaults(0)) And Convert.ToInt32("10000000000000", 2)

        ' The And result is the mask value itself, not 1, so the test is > 0 rather than = 1. For
        ' example, W is 8192 when bit 13 is set.
        If (PL > 0) Then
            PilotLightPositiveLimit.Value = True
        Else
            PilotLightPositiveLimit.Value = False
        End If
        If (NL > 0) Then
            PilotLightNegativeLimit.Value = True
        Else
            PilotLightNegativeLimit.Value = False
        End If
        If (ES > 0) Then
            PilotLightestopFault.Value = True
        Else
            PilotLightestopFault.Value = False
        End If
        If (PE > 0) Then
            PilotLightPositionError.Value = True
        Else
            PilotLightPositionError.Value = False
        End If
        If (F > 0) Then
            PilotLightFeedback.Value = True
        Else
            PilotLightFeedback.Value = False
        End If
        If (C > 0) Then
            PilotLightOvercurrent.Value = True
        Else
            PilotLightOvercurrent.Value = False
        End If
        If (DT > 0) Then
            PilotLightDriveTemp.Value = True
        Else
            PilotLightDriveTemp.Value = False
        End If
        If (OV > 0) Then
            PilotLightOverVolt.Value = True
        Else
            PilotLightOverVolt.Value = False
        End If
        If (UV > 0) Then
            PilotLightUnderVoltage.Value = True
        Else
            PilotLightUnderVoltage.Value = False
        End If
        If (FE > 0) Then
            PilotLightFlashErr.Value = True
        Else
            PilotLightFlashErr.Value = False
        End If
        If (IT > 0) Then
            PilotLightI2T.Value = True
        Else
            PilotLightI2T.Value = False
        End If
        If (SC > 0) Then
            PilotLightShortCircuit.Value = True
        Else
            PilotLightShortCircuit.Value = False
        End If
        If (W > 0) Then
            PilotLightWatchdog.Value = True
        Else
            PilotLightWatchdog.Value = False
        End If

    End Sub

#Region "Digital I/O Polling"
    ''' <summary>
    ''' Follows the same read pattern as CheckFaults, using input register 304008. It decodes the
    ''' low eight bits of the first word into the eight input check boxes.
    ''' </summary>
    Private Sub UpdateDigitalInputs()

        Dim RawDigitalInputs() As String = New String() {String.Empty, String.Empty}
        Dim DI1, DI2, DI3, DI4, DI5, DI6, DI7, DI8 As Integer
        If (RadioButtonModbusTCP.Checked) Then
            Try
                RawDigitalInputs = ModbusTCPCom1.Read("304008", 2)
                PollInfoCounter += 2
            Catch ex As Exception
                RawDigitalInputs = {"0", "0"}
            End Try

        ElseIf (RadioButtonModbusRTU.Checked) Then
            Try
                RawDigitalInputs = ModbusRTUCom1.Read("304008", 2)
                PollInfoCounter += 2
            Catch ex As Exception
                RawDigitalInputs = {"0", "0"}
            End Try
        End If
        'now decode the digital inputs
        DI1 = Convert.ToInt32(RawDigitalInputs(0)) And Convert.ToInt32("1", 2)
        ' Example: a raw value of 5 sets bits 0 and 2, so DI1 is 1 and DI3 is 4 while the rest are
        ' 0, and inputs 1 and 3 become checked.
        DI2 = Convert.ToInt32(RawDigitalInputs(0)) And Convert.ToInt32("10", 2)
        DI3 = Convert.ToInt32(RawDigitalInputs(0)) And Convert.ToInt32("100", 2)
        DI4 = Convert.ToInt32(RawDigitalInputs(0)) And Convert.ToInt32("1000", 2)
        DI5 = Convert.ToInt32(RawDigitalInputs(0)) And Convert.ToInt32("10000", 2)
        DI6 = Convert.ToInt32(RawDigitalInputs(0)) And Convert.ToInt32("100000", 2)
        DI7 = Convert.ToInt32(RawDigitalInputs(0)) And Convert.ToInt32("1000000", 2)
        DI8 = Convert.ToInt32(RawDigitalInputs(0)) And Convert.ToInt32("10000000", 2)

        ' Checked is assigned on every poll, both true and false, so a bit cleared on the drive
        ' clears its box here too.
        If (DI1 > 0) Then CheckBoxInput1.Checked = True Else CheckBoxInput1.Checked = False
        If (DI2 > 0) Then CheckBoxInput2.Checked = True Else CheckBoxInput2.Checked = False
        If (DI3 > 0) Then CheckBoxInput3.Checked = True Else CheckBoxInput3.Checked = False
        If (DI4 > 0) Then CheckBoxInput4.Checked = True Else CheckBoxInput4.Checked = False
        If (DI5 > 0) Then CheckBoxInput5.Checked = True Else CheckBoxInput5.Checked = False
        If (DI6 > 0) Then CheckBoxInput6.Checked = True Else CheckBoxInput6.Checked = False
        If (DI7 > 0) Then CheckBoxInput7.Checked = True Else CheckBoxInput7.Checked = False
        If (DI8 > 0) Then CheckBoxInput8.Checked = True Else CheckBoxInput8.Checked = False

    End Sub
#End Region
    ''' <summary>
    ''' Writes the chosen move number to holding register 414002. The combo text must parse as a
    ''' 16-bit integer; anything else, such as empty text or a value above 32767, returns before any
    ''' write.
    ''' </summary>
    Private Sub ComboBoxMoveSelect_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxMoveSelect.SelectedIndexChanged
        Dim MoveRequest As Int16
        Try
            MoveRequest = Convert.ToInt16(ComboBoxMoveSelect.Text)
        Catch ex As Exception
            Return
        End Try
        If (RadioButtonModbusTCP.Checked) Then
            Try
                ' A successful write marks the link as connected and re-arms the status timer. Any
                ' write exception marks it disconnected and stops the timer.
                ModbusTCPCom1.Write("414002", MoveRequest.ToString)
                TimerCheckStatus.Enabled = True
                PanelConnection.BackColor = Color.Green
                LabelConnectionStatus.Text = "Connected"
            Catch ex As Exception
                TimerCheckStatus.Enabled = False
                PanelConnection.BackColor = Color.Red
                LabelConnectionStatus.Text = "Disconnected"
            End Try
        ElseIf (RadioButtonModbusRTU.Checked) Then
            Try
                ModbusRTUCom1.Write("414002", MoveRequest.ToString)
                TimerCheckStatus.Enabled = True
                PanelConnection.BackColor = Color.Green
                LabelConnectionStatus.Text = "Connected"
            Catch ex As Exception
                TimerCheckStatus.Enabled = False
                PanelConnection.BackColor = Color.Red
                LabelConnectionStatus.Text = "Disconnected"
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The conversion only validates the text; the parsed value is discarded, and UpdateTargets
    ''' rereads and writes every target, not just position. Partial input such as "-" or empty text
    ''' throws and is ignored, so nothing is sent until the box holds a number.
    ''' </summary>
    Private Sub TextBoxPosition_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxPosition.TextChanged
        Try
            Dim TestValue As Single = Convert.ToSingle(TextBoxPosition.Text)
            UpdateTargets()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same validate-then-send pattern as the position box.
    ''' </summary>
    Private Sub TextBoxVelocity_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxVelocity.TextChanged
        Try
            Dim TestValue As Single = Convert.ToSingle(TextBoxVelocity.Text)
            UpdateTargets()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same validate-then-send pattern as the position box.
    ''' </summary>
    Private Sub TextBoxAccel_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxAccel.TextChanged
        Try
            Dim TestValue As Single = Convert.ToSingle(TextBoxAccel.Text)
            UpdateTargets()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the same validate-then-send pattern as the position box.
    ''' </summary>
    Private Sub TextBoxDecel_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxDecel.TextChanged
        Try
            Dim TestValue As Single = Convert.ToSingle(TextBoxDecel.Text)
            UpdateTargets()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Uses the same validate-then-send pattern as the position box.
    ''' </summary>
    Private Sub TextBoxForce_TextChanged(sender As Object, e As System.EventArgs) Handles TextBoxForce.TextChanged
        Try
            Dim TestValue As Single = Convert.ToSingle(TextBoxForce.Text)
            UpdateTargets()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Sends position, velocity, acceleration, deceleration and force as 32-bit floats, each split
    ''' over two consecutive holding registers from 414003 to 414012 with the low word first. It
    ''' then sends the motion type index to 414014. Each field has its own outer Try, so a field
    ''' whose text does not parse is skipped while the others are still written.
    ''' </summary>
    Sub UpdateTargets()
        Dim Floats As Byte()
        Dim DoubleWordData As Int32
        Dim LowWord, HighWord As Int32
        Try  'Position
            ' The float's raw IEEE-754 bits are reinterpreted as an Int32, not converted
            ' numerically. Example: 1.0 gives &H3F800000, so LowWord is 0 and HighWord is &H3F80
            ' (16256).
            Floats = BitConverter.GetBytes(Convert.ToSingle(TextBoxPosition.Text))
            DoubleWordData = BitConverter.ToInt32(Floats, 0)
            LowWord = DoubleWordData And &HFFFF
            ' The >> operator binds tighter than And here. The shift is arithmetic, so a negative
            ' float such as -1.0 (&HBF800000) sign-extends; the mask keeps HighWord at &HBF80
            ' (49024), inside 0..65535.
            HighWord = DoubleWordData >> 16 And &HFFFF
            If (RadioButtonModbusTCP.Checked) Then
                Try
                    ' The low word goes to the lower address first, and the drive must use the
                    ' same word order to rebuild the float.
                    ModbusTCPCom1.Write("414003", LowWord.ToString)
                    ModbusTCPCom1.Write("414004", HighWord.ToString)
                    TimerCheckStatus.Enabled = True
                    PanelConnection.BackColor = Color.Green
                    LabelConnectionStatus.Text = "Connected"
                Catch ex As Exception
                    TimerCheckStatus.Enabled = False
                    PanelConnection.BackColor = Color.Red
                    LabelConnectionStatus.Text = "Disconnected"
                    ' Only a failed position write returns early, which skips every later field.
                    ' Failures in the later sections just disable the timer and carry on.
                    Return
                End Try
            ElseIf (RadioButtonModbusRTU.Checked) Then
                Try
                    ModbusRTUCom1.Write("414003", LowWord.ToString)
                    ModbusRTUCom1.Write("414004", HighWord.ToString)
                    TimerCheckStatus.Enabled = True
                    PanelConnection.BackColor = Color.Green
                    LabelConnectionStatus.Text = "Connected"
                Catch ex As Exception
                    TimerCheckStatus.Enabled = False
                    PanelConnection.BackColor = Color.Red
                    LabelConnectionStatus.Text = "Disconnected"
                    Return
                End Try

            End If
        Catch ex As Exception

        End Try

        Try  'Velocity
            ' Velocity uses the same encoding with registers 414005/414006. Acceleration,
            ' deceleration and force follow at 414007/414008, 414009/414010 and 414011/414012.
            Floats = BitConverter.GetBytes(Convert.ToSingle(TextBoxVelocity.Text))
            DoubleWordData = BitConverter.ToInt32(Floats, 0)
            LowWord = DoubleWordData And &HFFFF
            HighWord = DoubleWordData >> 16 And &HFFFF
            If (RadioButtonModbusTCP.Checked) Then
                Try
                    ModbusTCPCom1.Write("414005", LowWord.ToString)
                    ModbusTCPCom1.Write("414006", HighWord.ToString)
                    ' From here on, a successful or failed write updates only the timer, not the
                    ' connection panel or label.
                    TimerCheckStatus.Enabled = True

                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try
            ElseIf (RadioButtonModbusRTU.Checked) Then
                Try
                    ModbusRTUCom1.Write("414005", LowWord.ToString)
                    ModbusRTUCom1.Write("414006", HighWord.ToString)
                    TimerCheckStatus.Enabled = True

                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try

            End If
        Catch ex As Exception

        End Try

        Try  'Accel
            Floats = BitConverter.GetBytes(Convert.ToSingle(TextBoxAccel.Text))
            DoubleWordData = BitConverter.ToInt32(Floats, 0)
            LowWord = DoubleWordData And &HFFFF
            HighWord = DoubleWordData >> 16 And &HFFFF
            If (RadioButtonModbusTCP.Checked) Then
                Try
                    ModbusTCPCom1.Write("414007", LowWord.ToString)
                    ModbusTCPCom1.Write("414008", HighWord.ToString)
                    TimerCheckStatus.Enabled = True

                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try
            ElseIf (RadioButtonModbusRTU.Checked) Then
                Try
                    ModbusRTUCom1.Write("414007", LowWord.ToString)
                    ModbusRTUCom1.Write("414008", HighWord.ToString)
                    TimerCheckStatus.Enabled = True

                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try

            End If
        Catch ex As Exception

        End Try

        Try  'Decel
            Floats = BitConverter.GetBytes(Convert.ToSingle(TextBoxDecel.Text))
            DoubleWordData = BitConverter.ToInt32(Floats, 0)
            LowWord = DoubleWordData And &HFFFF
            HighWord = DoubleWordData >> 16 And &HFFFF
            If (RadioButtonModbusTCP.Checked) Then
                Try
                    ModbusTCPCom1.Write("414009", LowWord.ToString)
                    ModbusTCPCom1.Write("414010", HighWord.ToString)
                    TimerCheckStatus.Enabled = True

                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try
            ElseIf (RadioButtonModbusRTU.Checked) Then
                Try
                    ModbusRTUCom1.Write("414009", LowWord.ToString)
                    ModbusRTUCom1.Write("414010", HighWord.ToString)
                    TimerCheckStatus.Enabled = True

                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try

            End If
        Catch ex As Exception

        End Try

        Try   'Force
            Floats = BitConverter.GetBytes(Convert.ToSingle(TextBoxForce.Text))
            DoubleWordData = BitConverter.ToInt32(Floats, 0)
            LowWord = DoubleWordData And &HFFFF
            HighWord = DoubleWordData >> 16 And &HFFFF
            If (RadioButtonModbusTCP.Checked) Then
                Try
                    ModbusTCPCom1.Write("414011", LowWord.ToString)
                    ModbusTCPCom1.Write("414012", HighWord.ToString)
                    TimerCheckStatus.Enabled = True

                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try
            ElseIf (RadioButtonModbusRTU.Checked) Then
                Try
                    ModbusRTUCom1.Write("414011", LowWord.ToString)
                    ModbusRTUCom1.Write("414012", HighWord.ToString)
                    TimerCheckStatus.Enabled = True

                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try

            End If
        Catch ex As Exception

        End Try
        Try  'MotionType
            ' SelectedIndex is sent as it stands, so with no selection the value written is -1.
            Dim MotionType As Integer = ComboBoxMotionType.SelectedIndex
            If (RadioButtonModbusTCP.Checked) Then
                Try
                    ModbusTCPCom1.Write("414014", MotionType.ToString)
                    TimerCheckStatus.Enabled = True


                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try
            ElseIf (RadioButtonModbusRTU.Checked) Then
                Try
                    ModbusRTUCom1.Write("414014", MotionType.ToString)
                    TimerCheckStatus.Enabled = True

                Catch ex As Exception
                    TimerCheckStatus.Enabled = False

                End Try

            End If
            ' After all targets are written, the move selection text is set back to "0".
            ComboBoxMoveSelect.Text = "0"
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Changing the motion type resends every target, because UpdateTargets has no single-field
    ''' path.
    ''' </summary>
    Private Sub ComboBoxMotionType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxMotionType.SelectedIndexChanged
        UpdateTargets()
    End Sub

    ''' <summary>
    ''' Switching transport re-enables the status timer, which a failed write may have stopped.
    ''' </summary>
    Private Sub RadioButtonModbusTCP_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonModbusTCP.CheckedChanged
        TimerCheckStatus.Enabled = True
    End Sub

    Private Sub RadioButtonModbusRTU_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButtonModbusRTU.CheckedChanged
        TimerCheckStatus.Enabled = True
    End Sub

    Private Sub MainForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Each of the four output boxes routes through the same packing routine.
    ''' </summary>
    Private Sub CheckBoxOutput1_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxOutput1.CheckedChanged
        UpdateDigitalOutputControl()
    End Sub

    ''' <summary>
    ''' Packs the four output check boxes into bits 0 to 3 and writes the whole mask to holding
    ''' register 414016, so each change resends the state of all four outputs. Example: with outputs
    ''' 1 and 3 checked, the value is 1 Or 4 = 5.
    ''' </summary>
    Private Sub UpdateDigitalOutputControl()
        Dim DigitalControl As Integer = 0
        If (CheckBoxOutput1.Checked = True) Then DigitalControl = DigitalControl Or &H1
        If (CheckBoxOutput2.Checked = True) Then DigitalControl = DigitalControl Or &H2
        If (CheckBoxOutput3.Checked = True) Then DigitalControl = DigitalControl Or &H4
        If (CheckBoxOutput4.Checked = True) Then DigitalControl = DigitalControl Or &H8
        Try
            If (RadioButtonModbusTCP.Checked) Then

                    Try
                        ModbusTCPCom1.Write("414016", DigitalControl.ToString)
                        TimerCheckStatus.Enabled = True

                    Catch ex As Exception
                        TimerCheckStatus.Enabled = False
                    End Try
                ElseIf (RadioButtonModbusRTU.Checked) Then

                    Try
                        ModbusRTUCom1.Write("414016", DigitalControl.ToString)
                        TimerCheckStatus.Enabled = True

                    Catch ex As Exception
                        TimerCheckStatus.Enabled = False
                    End Try
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub CheckBoxOutput2_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxOutput2.CheckedChanged
        UpdateDigitalOutputControl()
    End Sub

    Private Sub CheckBoxOutput3_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxOutput3.CheckedChanged
        UpdateDigitalOutputControl()
    End Sub

    Private Sub CheckBoxOutput4_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxOutput4.CheckedChanged
        UpdateDigitalOutputControl()
    End Sub

    Private Sub CheckBoxInput3_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBoxInput3.CheckedChanged

    End Sub

    ''' <summary>
    ''' Pings the host or address typed in the text box and shows the reply status, such as Success
    ''' or TimedOut. Empty or unresolvable text makes Send throw, and that is reported as a generic
    ''' failure.
    ''' </summary>
    Private Sub ButtonPing_Click(sender As System.Object, e As System.EventArgs) Handles ButtonPing.Click
        Dim MyPing As Ping = New Ping
        Try
            Dim reply As PingReply = MyPing.Send(TextBoxIPAddress.Text)
            MessageBox.Show(reply.Status.ToString, "Ping Result")
        Catch ex As Exception
            MessageBox.Show("Ping Failed")
        End Try


    End Sub

    ''' <summary>
    ''' Opens a web page through the shell, which normally launches the default browser.
    ''' </summary>
    Private Sub PictureBoxVendor_Click(sender As System.Object, e As System.EventArgs) Handles PictureBoxVendor.Click
        System.Diagnostics.Process.Start("http://www.actuator-vendor.example/")
    End Sub

    ''' <summary>
    ''' Opens a protocol reference document the same way.
    ''' </summary>
    Private Sub PictureBoxModbus_Click(sender As System.Object, e As System.EventArgs) Handles PictureBoxModbus.Click
        System.Diagnostics.Process.Start("http://www.modbus.org/docs/Modbus_Application_Protocol_V1_1b.pdf")
    End Sub
End Class
