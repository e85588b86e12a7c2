' Stand-in for an outside part: the HMI framework's Modbus RTU driver, on libmodbus.

Namespace AdvancedHMIDrivers.ModbusRTU
    Public Class ModbusRTUCom
        Inherits ModbusBase

        Public Property PortName As String
        Public Property BaudRate As Integer
        Public Property DataBits As Integer
        Public Property Parity As Parity
        Public Property StopBits As StopBits
        Public Property StationAddress As Byte

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Protected Overrides ReadOnly Property LinkSettings As String
            Get
                Return String.Join(":", PortName, BaudRate, DataBits, Parity, StopBits, StationAddress)
            End Get
        End Property

        Protected Overrides Function NewContext() As IntPtr
            ' libmodbus takes the parity as 'N', 'O' or 'E', in the order of the Parity enum.
            Dim ctx As IntPtr = modbus_new_rtu(PortName, BaudRate, AscW("NOEMS"(Parity)), DataBits, StopBits)
            If ctx <> IntPtr.Zero Then modbus_set_slave(ctx, StationAddress)
            Return ctx
        End Function
    End Class
End Namespace
