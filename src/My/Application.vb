Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' The program's start: MainForm, pointed at the drive whose IP address is the first
        ''' command-line argument, where one is given.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.MainForm
            If CommandLineArgs.Count > 0 Then My.Forms.MainForm.ModbusTCPCom1.IPAddress = CommandLineArgs(0)
        End Sub
    End Class
End Namespace
