' Stand-in for an outside part: the HMI framework's Modbus TCP driver, on libmodbus.

Namespace AdvancedHMIDrivers
    Public Class ModbusTCPCom
        Inherits ModbusBase

        Public Property IPAddress As String
        Public Property TcpipPort As UShort = 502
        Public Property UnitId As Byte = 1

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Protected Overrides ReadOnly Property LinkSettings As String
            Get
                Return String.Join(":", IPAddress, TcpipPort, UnitId)
            End Get
        End Property

        Protected Overrides Function NewContext() As IntPtr
            Dim ctx As IntPtr = modbus_new_tcp(IPAddress, TcpipPort)
            If ctx <> IntPtr.Zero Then modbus_set_slave(ctx, UnitId)
            Return ctx
        End Function
    End Class
End Namespace
