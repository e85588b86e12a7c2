' Stand-in for an outside part: the calls of Debian's libmodbus (libmodbus.so.5) that the driver
' stand-ins and the drive stand-in use, declared from libmodbus-dev's modbus.h.
Friend Module LibModbus
    Friend Const Library As String = "libmodbus.so.5"

    <DllImport(Library, SetLastError:=True)>
    Friend Function modbus_new_tcp(ip_address As String, port As Integer) As IntPtr
    End Function

    <DllImport(Library, SetLastError:=True)>
    Friend Function modbus_new_rtu(device As String, baud As Integer, parity As Byte, data_bit As Integer, stop_bit As Integer) As IntPtr
    End Function

    <DllImport(Library, SetLastError:=True)>
    Friend Function modbus_set_slave(ctx As IntPtr, slave As Integer) As Integer
    End Function

    <DllImport(Library, SetLastError:=True)>
    Friend Function modbus_connect(ctx As IntPtr) As Integer
    End Function

    <DllImport(Library)>
    Friend Sub modbus_close(ctx As IntPtr)
    End Sub

    <DllImport(Library)>
    Friend Sub modbus_free(ctx As IntPtr)
    End Sub

    <DllImport(Library, SetLastError:=True)>
    Friend Function modbus_read_registers(ctx As IntPtr, addr As Integer, nb As Integer, dest As Short()) As Integer
    End Function

    <DllImport(Library, SetLastError:=True)>
    Friend Function modbus_read_input_registers(ctx As IntPtr, addr As Integer, nb As Integer, dest As Short()) As Integer
    End Function

    <DllImport(Library, SetLastError:=True)>
    Friend Function modbus_write_register(ctx As IntPtr, reg_addr As Integer, value As UShort) As Integer
    End Function

    <DllImport(Library)>
    Private Function modbus_strerror(errnum As Integer) As IntPtr
    End Function

    ''' <summary>
    ''' libmodbus's text for the error of the last call that failed.
    ''' </summary>
    Friend Function LastError() As String
        Return Marshal.PtrToStringAnsi(modbus_strerror(Marshal.GetLastWin32Error()))
    End Function
End Module
