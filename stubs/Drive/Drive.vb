' A plain stand-in for the linear actuator drive (a device): a Modbus slave on libmodbus's server
' calls that holds registers only, with no motion or logic of its own.
'   Drive.exe [--rtu DEVICE] [REGISTER=VALUE ...]
' Serves Modbus TCP on 127.0.0.1 port 502, or with --rtu Modbus RTU as slave 1 on DEVICE at
' 19200 8N1. REGISTER=VALUE sets an input register (4001-4009) before it serves. Each write to a
' holding register (14001-14016) is printed as one line REGISTER=VALUE.
Module Drive
    Private Const FirstInput As Integer = 4000
    Private Const FirstHolding As Integer = 14000

    ' modbus_mapping_t of modbus.h.
    <StructLayout(LayoutKind.Sequential)>
    Private Structure ModbusMapping
        Public nb_bits, start_bits, nb_input_bits, start_input_bits As Integer
        Public nb_input_registers, start_input_registers, nb_registers, start_registers As Integer
        Public tab_bits, tab_input_bits, tab_input_registers, tab_registers As IntPtr
    End Structure

    <DllImport(Library)>
    Private Function modbus_mapping_new_start_address(start_bits As UInteger, nb_bits As UInteger, start_input_bits As UInteger, nb_input_bits As UInteger, start_registers As UInteger, nb_registers As UInteger, start_input_registers As UInteger, nb_input_registers As UInteger) As IntPtr
    End Function

    <DllImport(Library, SetLastError:=True)>
    Private Function modbus_tcp_listen(ctx As IntPtr, nb_connection As Integer) As Integer
    End Function

    <DllImport(Library, SetLastError:=True)>
    Private Function modbus_tcp_accept(ctx As IntPtr, ByRef s As Integer) As Integer
    End Function

    <DllImport(Library)>
    Private Function modbus_get_header_length(ctx As IntPtr) As Integer
    End Function

    <DllImport(Library, SetLastError:=True)>
    Private Function modbus_receive(ctx As IntPtr, req As Byte()) As Integer
    End Function

    <DllImport(Library)>
    Private Function modbus_reply(ctx As IntPtr, req As Byte(), req_length As Integer, mb_mapping As IntPtr) As Integer
    End Function

    Function Main(args As String()) As Integer
        Dim mappingPointer As IntPtr = modbus_mapping_new_start_address(0, 0, 0, 0, FirstHolding, 16, FirstInput, 9)
        Dim mapping As ModbusMapping = Marshal.PtrToStructure(Of ModbusMapping)(mappingPointer)
        For Each setting As String In args.Where(Function(a) a.Contains("="))
            Dim parts As String() = setting.Split("="c)
            Dim register As Integer = Integer.Parse(parts(0)) - 1 - FirstInput
            If register < 0 OrElse register >= mapping.nb_input_registers Then Throw New ArgumentException("No such input register: " & setting)
            Marshal.WriteInt16(mapping.tab_input_registers, register * 2, BitConverter.ToInt16(BitConverter.GetBytes(Integer.Parse(parts(1))), 0))
        Next

        Dim rtu As Integer = Array.IndexOf(args, "--rtu")
        Dim ctx As IntPtr
        Dim server As Integer = -1
        If rtu >= 0 Then
            ctx = modbus_new_rtu(args(rtu + 1), 19200, AscW("N"c), 8, 1)
            modbus_set_slave(ctx, 1)
            If modbus_connect(ctx) < 0 Then Return Fail()
        Else
            ctx = modbus_new_tcp("127.0.0.1", 502)
            server = modbus_tcp_listen(ctx, 1)
            If server < 0 Then Return Fail()
        End If
        Console.WriteLine("drive ready")

        Dim header As Integer = modbus_get_header_length(ctx)
        Dim request(259) As Byte
        Do
            If rtu < 0 AndAlso modbus_tcp_accept(ctx, server) < 0 Then Return Fail()
            Do
                Dim length As Integer = modbus_receive(ctx, request)
                If length > 0 Then
                    ' Function 06, write single register: address and value follow, high byte first.
                    If request(header) = 6 Then
                        Console.WriteLine("{0}={1}", request(header + 1) * 256 + request(header + 2) + 1, request(header + 3) * 256 + request(header + 4))
                    End If
                    modbus_reply(ctx, request, length, mappingPointer)
                ElseIf length < 0 AndAlso rtu < 0 Then
                    ' The client has gone: close its socket and wait for the next.
                    modbus_close(ctx)
                    Exit Do
                End If
            Loop
        Loop
    End Function

    Private Function Fail() As Integer
        Console.Error.WriteLine("drive: " & LastError())
        Return 1
    End Function
End Module
