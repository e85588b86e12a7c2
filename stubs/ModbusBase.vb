' Stand-in for an outside part: the HMI framework's Modbus driver base class. It hands the
' protocol to libmodbus and keeps only the members that MainForm calls.

Namespace AdvancedHMIDrivers
    Public MustInherit Class ModbusBase
        Inherits Component

        Private Context As IntPtr
        Private ContextSettings As String
        Private m_DisableSubscriptions As Boolean

        Public Property PollRateOverride As Integer
        Public Property SynchronizingObject As ISynchronizeInvoke

        ''' <summary>
        ''' Set True, it closes the open link; the next Read or Write opens it again.
        ''' </summary>
        Public Property DisableSubscriptions As Boolean
            Get
                Return m_DisableSubscriptions
            End Get
            Set(value As Boolean)
                m_DisableSubscriptions = value
                If value Then CloseLink()
            End Set
        End Property

        ''' <summary>
        ''' The link settings as one text: the link is opened again when they change.
        ''' </summary>
        Protected MustOverride ReadOnly Property LinkSettings As String

        ''' <summary>
        ''' A new libmodbus context for the link, with its slave set; IntPtr.Zero when libmodbus
        ''' refuses the settings.
        ''' </summary>
        Protected MustOverride Function NewContext() As IntPtr

        Public Function Read(address As String) As String
            Return Read(address, 1)(0)
        End Function

        ''' <summary>
        ''' Reads numberOfElements registers from a 3xxxxx (input) or 4xxxxx (holding) address and
        ''' returns each register's signed 16-bit value in decimal.
        ''' </summary>
        Public Function Read(address As String, numberOfElements As Integer) As String()
            Dim values(numberOfElements - 1) As Short
            Dim register As Integer = RegisterOf(address)
            If address(0) = "3"c Then
                Check(modbus_read_input_registers(Link(), register, numberOfElements, values))
            Else
                Check(modbus_read_registers(Link(), register, numberOfElements, values))
            End If
            Return Array.ConvertAll(values, Function(v) v.ToString())
        End Function

        ''' <summary>
        ''' Writes a decimal from -32768 to 65535 to a 4xxxxx holding register as its low 16 bits.
        ''' </summary>
        Public Sub Write(address As String, value As String)
            Dim number As Integer = Convert.ToInt32(value)
            If number < -32768 OrElse number > 65535 Then Throw New ArgumentOutOfRangeException(NameOf(value), value, "A register holds -32768 to 65535.")
            Dim register As Integer = RegisterOf(address)
            If address(0) <> "4"c Then Throw New ArgumentException("Only holding registers (4xxxxx) can be written: " & address)
            Check(modbus_write_register(Link(), register, CUShort(number And &HFFFF)))
        End Sub

        ''' <summary>
        ''' The protocol address of "3xxxxx" or "4xxxxx": the 1-based register number less one.
        ''' </summary>
        Private Shared Function RegisterOf(address As String) As Integer
            If address.Length < 2 OrElse (address(0) <> "3"c AndAlso address(0) <> "4"c) Then Throw New ArgumentException("Not a 3xxxxx or 4xxxxx register address: " & address)
            Return Integer.Parse(address.Substring(1)) - 1
        End Function

        Private Function Link() As IntPtr
            If Context <> IntPtr.Zero AndAlso ContextSettings = LinkSettings Then Return Context
            CloseLink()
            ContextSettings = LinkSettings
            Context = NewContext()
            If Context = IntPtr.Zero Then Throw New IOException(LastError())
            Check(modbus_connect(Context))
            Return Context
        End Function

        Private Sub Check(result As Integer)
            If result < 0 Then
                Dim message As String = LastError()
                CloseLink()
                Throw New IOException(message)
            End If
        End Sub

        Private Sub CloseLink()
            If Context <> IntPtr.Zero Then
                modbus_close(Context)
                modbus_free(Context)
                Context = IntPtr.Zero
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            CloseLink()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
