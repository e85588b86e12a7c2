<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the drive stand-in from stubs/ as its own process and hands on the holding-register
''' writes that it prints, one "REGISTER=VALUE" line each.
''' </summary>
Friend NotInheritable Class DriveProcess
    Implements IDisposable

    Private ReadOnly Drive As Process
    Private ReadOnly Lines As New BlockingCollection(Of String)

    Public Sub New(ParamArray arguments As String())
        Dim exe As String = Path.Combine(Path.GetDirectoryName(GetType(DriveProcess).Assembly.Location), "Drive.exe")
        Dim info As New ProcessStartInfo("mono", """" & exe & """ " & String.Join(" ", arguments)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Drive = Process.Start(info)
        AddHandler Drive.OutputDataReceived, Sub(sender, e) If e.Data IsNot Nothing Then Lines.Add(e.Data)
        Drive.BeginOutputReadLine()
        Assert.Equal("drive ready", NextLine(10000))
    End Sub

    ''' <summary>
    ''' The next line the drive printed, or Nothing when none comes within the time; the form's
    ''' timers go on while it waits.
    ''' </summary>
    Public Function NextLine(Optional milliseconds As Integer = 3000) As String
        Dim line As String = Nothing
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do Until Lines.TryTake(line, 20) OrElse Date.Now > until
            Application.DoEvents()
        Loop
        Return line
    End Function

    ''' <summary>
    ''' Skips lines until the one given, and says whether it came.
    ''' </summary>
    Public Function WaitFor(expected As String) As Boolean
        Dim line As String
        Do
            line = NextLine()
        Loop Until line Is Nothing OrElse line = expected
        Return line IsNot Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Drive.HasExited Then Drive.Kill()
        Drive.WaitForExit()
    End Sub
End Class

Friend Module Program
    ''' <summary>
    ''' MainForm as the start makes it, pointed at 127.0.0.1, shown so that Load runs; given the
    ''' drive, the targets that Load sends it are skipped.
    ''' </summary>
    Friend Function StartForm(Optional drive As DriveProcess = Nothing) As MainForm
        Dim form As New MainForm()
        form.ModbusTCPCom1.IPAddress = "127.0.0.1"
        form.Show()
        Application.DoEvents()
        If drive IsNot Nothing Then drive.WaitFor("14014=0")
        Return form
    End Function

    ''' <summary>
    ''' Lets the form's message loop run until the condition holds or the time is up.
    ''' </summary>
    Friend Function PumpUntil(condition As Func(Of Boolean), Optional milliseconds As Integer = 5000) As Boolean
        Dim until As Date = Date.Now.AddMilliseconds(milliseconds)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function
End Module
