''' <summary>
''' One test for each thing that MainForm does, through the form as the program joins it,
''' against the drive stand-in.
''' </summary>
Public Class MainFormTests

    ''' <summary>
    ''' The first block starts the form with a drive present and expects "Connected" and two writes
    ''' of zero; the second starts it after that drive's Using has ended, with no drive, and expects
    ''' the disconnected captions instead.
    ''' </summary>
    <Fact>
    Public Sub StartReadsTheStatusOrShowsDisconnected()
        Using drive As New DriveProcess("4003=9"), form As MainForm = StartForm()
            Assert.Equal("Connected", form.LabelConnectionStatus.Text)
            ' Each line read from the drive is one it prints for a single-register write,
            ' REGISTER=VALUE, with the 1-based register number.
            Assert.Equal("14003=0", drive.NextLine())
            Assert.True(drive.WaitFor("14014=0"))
            Assert.Equal("Enabled", form.ButtonEnable.Text)
            Assert.Equal("Software Stop Enabled", form.ButtonSoftwareStop.Text)
            Assert.StartsWith("Version ", form.LabelApplicationVersion.Text)
            Assert.NotNull(form.PictureBoxModbus.Image)
            Assert.NotNull(form.PictureBoxVendor.Image)
        End Using
        Using form As MainForm = StartForm()
            Assert.Equal("Disconnected", form.LabelConnectionStatus.Text)
            Assert.Equal("Toggle Enable Line", form.ButtonEnable.Text)
            Assert.Equal("Toggle Software Stop Line", form.ButtonSoftwareStop.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The three values show that one command word keeps its earlier bits: Enable gives 1 (bit 0),
    ''' Home adds bit 2 for 5, and Start Motion adds bit 1 for 7.
    ''' </summary>
    <Fact>
    Public Sub CommandButtonsWriteTheWholeWordAndCheckIt()
        Using drive As New DriveProcess(), form As MainForm = StartForm(drive)
            form.ButtonEnable.PerformClick()
            Assert.Equal("14001=1", drive.NextLine())
            form.ButtonHome.PerformClick()
            Assert.Equal("14001=5", drive.NextLine())
            Assert.Equal("command combination valid", form.LabelValidityCheck.Text)
            form.ButtonStartMotion.PerformClick()
            Assert.Equal("14001=7", drive.NextLine())
            Assert.Equal("command combination may not be valid", form.LabelValidityCheck.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StatusTimerShowsTheDriveAndClearsWhenItGoes()
        ' 12.3 is &H4144CCCD: its low word reads as a negative register.
        Using drive As New DriveProcess("4001=52429", "4002=16708", "4003=9", "4004=32768", "4005=5", "4008=129"), form As MainForm = StartForm()
            Assert.True(PumpUntil(Function() form.LabelCurrentPosition.Text = "12.3 mm"))
            Assert.StartsWith("8 Registers in", form.LabelPollInformation.Text)
            Assert.True(form.PilotLightPositiveLimit.Value AndAlso form.PilotLightestopFault.Value)
            Assert.False(form.PilotLightNegativeLimit.Value OrElse form.PilotLightWatchdog.Value)
            Assert.True(form.PilotLightESTOP.Value AndAlso form.PilotLightEnable.Value AndAlso form.PilotLightBrake.Value AndAlso form.PilotLightHostInControl.Value)
            Assert.False(form.PilotLightHomed.Value OrElse form.PilotLightInMotion.Value)
            Assert.True(form.CheckBoxInput1.Checked AndAlso form.CheckBoxInput8.Checked)
            Assert.False(form.CheckBoxInput2.Checked)

            ' Ending the drive here, while the form polls, checks the failure path: the status
            ' timer stops and the lamps drop, except the brake lamp, which the test expects lit.
            drive.Dispose()
            Assert.True(PumpUntil(Function() form.LabelConnectionStatus.Text = "Disconnected"))
            Assert.False(form.TimerCheckStatus.Enabled)
            Assert.False(form.PilotLightESTOP.Value OrElse form.PilotLightEnable.Value OrElse form.PilotLightHostInControl.Value OrElse form.PilotLightPositiveLimit.Value)
            Assert.True(form.PilotLightBrake.Value)
        End Using
    End Sub

    <Fact>
    Public Sub MoveSelectWritesItsNumber()
        Using drive As New DriveProcess(), form As MainForm = StartForm(drive)
            form.ComboBoxMoveSelect.SelectedIndex = 3
            Assert.Equal("14002=3", drive.NextLine())
        End Using
    End Sub

    <Fact>
    Public Sub TargetsAreSplitIntoLowAndHighWords()
        Using drive As New DriveProcess(), form As MainForm = StartForm(drive)
            ' A position is sent as a single, low word first: -1 is &HBF800000, so 14003 gets 0
            ' and 14004 gets &HBF80, which is 49024.
            form.TextBoxPosition.Text = "-1"
            Assert.Equal("14003=0", drive.NextLine())
            Assert.Equal("14004=49024", drive.NextLine())
            form.ComboBoxMotionType.SelectedIndex = 5
            Assert.True(drive.WaitFor("14014=5"))
            form.TextBoxPosition.Text = "not a number"
            ' Text that is not a number must cause no write within the given wait.
            Assert.Null(drive.NextLine(500))
        End Using
    End Sub

    <Fact>
    Public Sub OutputsArePackedIntoOneRegister()
        Using drive As New DriveProcess(), form As MainForm = StartForm(drive)
            ' Output3 is bit 2, so after Output1 the register holds 1 Or 4 = 5.
            form.CheckBoxOutput1.Checked = True
            Assert.Equal("14016=1", drive.NextLine())
            form.CheckBoxOutput3.Checked = True
            Assert.Equal("14016=5", drive.NextLine())
        End Using
    End Sub

    <Fact>
    Public Sub ModbusRtuCarriesTheCommands()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' socat joins two pseudo-terminals, A and B, as if by a cable; the drive serves RTU on B
        ' (slave 1, 19200 8N1), and the form talks on A.
        Dim cable As Process = Process.Start("socat", String.Format("pty,raw,echo=0,link={0}/A pty,raw,echo=0,link={0}/B", folder))
        Try
            ' socat makes the links only after it has started, so the test waits for them.
            Assert.True(PumpUntil(Function() File.Exists(folder & "/A") AndAlso File.Exists(folder & "/B")))
            Using drive As New DriveProcess("--rtu", folder & "/B"), form As MainForm = StartForm()
                form.RadioButtonModbusRTU.Checked = True
                form.TextBoxPortName.Text = folder & "/A"
                ' Text that is not a number must leave the baud rate at 19200, the rate the drive
                ' uses.
                form.TextBoxBaud.Text = "not a number"
                Assert.Equal(19200, form.ModbusRTUCom1.BaudRate)
                form.ButtonEnable.PerformClick()
                Assert.Equal("14001=1", drive.NextLine())
            End Using
        Finally
            ' The Finally block ends socat and removes the links even when an assertion fails.
            cable.Kill()
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub PingShowsTheReplyOrFailed()
        Using form As MainForm = StartForm()
            Assert.Equal("Success", ClickPing(form, "127.0.0.1"))
            ' The .invalid top-level domain is reserved never to resolve, so this ping always
            ' fails.
            Assert.Equal("Ping Failed", ClickPing(form, "no.such.host.invalid"))
        End Using
    End Sub

    ''' <summary>
    ''' Clicks Ping for the address and closes the message box it shows, returning its text.
    ''' </summary>
    Private Function ClickPing(form As MainForm, address As String) As String
        Dim shown As String = Nothing
        ' PerformClick does not return while the message box is open, so this timer closes the box
        ' from within its modal loop; its ticks come every 50 ms.
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                ' ToList takes a copy first, because closing a box changes Application.OpenForms
                ' during the loop.
                For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                    ' The box's text is taken from its private msgbox_text field by reflection.
                    shown = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box))
                    box.Close()
                Next
            End Sub
        form.TextBoxIPAddress.Text = address
        closer.Start()
        form.ButtonPing.PerformClick()
        ' The timer is disposed only after the click returns, that is, after the box has closed.
        closer.Dispose()
        Return shown
    End Function

    <Fact>
    Public Sub HidingTheFormStopsTheDrivers()
        Using form As MainForm = StartForm()
            ' Setting DisableSubscriptions True also closes each driver's open link; the next Read
            ' or Write opens it again.
            form.Hide()
            Assert.True(form.ModbusTCPCom1.DisableSubscriptions AndAlso form.ModbusRTUCom1.DisableSubscriptions)
            form.Show()
            Assert.False(form.ModbusTCPCom1.DisableSubscriptions OrElse form.ModbusRTUCom1.DisableSubscriptions)
        End Using
    End Sub
End Class
