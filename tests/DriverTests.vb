''' <summary>
''' The rules of the Modbus drivers that the form rests on: the address rule, signed reads and
''' low-16-bit writes, and failures that throw.
''' </summary>
Public Class DriverTests

    Private Shared Function Driver() As ModbusTCPCom
        Return New ModbusTCPCom(New ComponentModel.Container()) With {.IPAddress = "127.0.0.1"}
    End Function

    <Fact>
    Public Sub AddressNamesTheTableAndAOneBasedRegister()
        Using drive As New DriveProcess("4002=2", "4003=3"), tcp As ModbusTCPCom = Driver()
            Assert.Equal({"2", "3"}, tcp.Read("304002", 2))
            tcp.Write("414002", "7")
            Assert.Equal("14002=7", drive.NextLine())
            Assert.Equal("7", tcp.Read("414002"))
            Assert.Equal("0", tcp.Read("414001"))
        End Using
    End Sub

    <Fact>
    Public Sub ReadsAreSignedAndWritesKeepTheLow16Bits()
        Using drive As New DriveProcess("4001=52429"), tcp As ModbusTCPCom = Driver()
            Assert.Equal("-13107", tcp.Read("304001"))
            tcp.Write("414014", "-1")
            Assert.Equal("14014=65535", drive.NextLine())
            Assert.Equal("-1", tcp.Read("414014"))
            Assert.Throws(Of ArgumentOutOfRangeException)(Sub() tcp.Write("414014", "65536"))
        End Using
    End Sub

    <Fact>
    Public Sub FailuresThrowAndTheLinkOpensAgain()
        Using tcp As ModbusTCPCom = Driver()
            Assert.Throws(Of IOException)(Function() tcp.Read("304003"))
            Using drive As New DriveProcess("4003=9")
                Assert.Equal("9", tcp.Read("304003"))
                ' Register 4100 is not on the drive: it answers with an exception.
                Assert.Throws(Of IOException)(Function() tcp.Read("304100"))
                Assert.Throws(Of ArgumentException)(Function() tcp.Read("104003"))
                Assert.Equal("9", tcp.Read("304003"))
            End Using
        End Using
    End Sub
End Class
