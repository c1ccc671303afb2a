''' <summary>
''' The Zaldaren UK dongle's receiving side, which needs no port: packets decoded into the receive
''' FIFO and passed on from it to the program.
''' </summary>
Public Class ZaldarenUkTests

    <Fact>
    Public Sub PacketsPassThroughTheFifoInOrder()
        Dim main = StartMain()
        Dim count = CANrxPacketCount
        ' near the end of the FIFO, so that its pointers wrap
        FIFOCANrxInPointer = CANRXFIFOSIZE - 1
        FIFOCANrxOutPointer = CANRXFIFOSIZE - 1

        ' the module's profile broadcast, then a standard frame of 2 bytes
        Packet(&H18ECFF80, &H48, &H20, &H50, 1, 49, &HFF, &HF0, &HFF, 0)
        For frame = 1 To 49
            Packet(&H18EBFF80, &H48, frame, frame, 0, 0, 0, 0, 0, 0)
        Next
        Packet(&H123, 2, 1, 2, 9, 9, 9, 9, 9, 9)
        CheckZaldarenUKCANrx()

        Assert.Equal(count + 51, CANrxPacketCount)
        Assert.Equal(FIFOCANrxInPointer, FIFOCANrxOutPointer)
        Assert.True(ConfigRXd)
        Assert.Equal({1, 2, 25}, {profileEE(0, 0), profileEE(7, 0), profileEE(0, 1)})
        Assert.Equal({&H123, 1, &H23}, {CANrxARBID, CANrxPGN, CANrxSourceAddress})
        Assert.Equal("STANDARD", CANrxPacketType)
        Assert.Equal({2, 1, 2, &HFF}, {CANrxDataLength, CANrxData(0), CANrxData(1), CANrxData(2)})
        Assert.Equal({3, 4, 5, &H1020304}, {CANrxErrors, CANtxErrors, CANrxStatus, CANrxTimeStamp})
        Assert.Equal("3", main.TextBoxRXerrorCount.Text)
    End Sub

    ''' <summary>A packet as the dongle sends it, decoded as DataReceived does after its checksum.</summary>
    Private Sub Packet(id As Long, flags As Byte, ParamArray data As Integer())
        RXpacket(1) = (id >> 24) And &HFF
        RXpacket(2) = (id >> 16) And &HFF
        RXpacket(3) = (id >> 8) And &HFF
        RXpacket(4) = id And &HFF
        RXpacket(5) = flags
        For i = 0 To 7
            RXpacket(6 + i) = data(i)
        Next
        RXpacket(14) = 3
        RXpacket(15) = 4
        RXpacket(16) = 5
        For i = 1 To 4
            RXpacket(16 + i) = i
        Next
        ExtractRXcanDataZaldarenUk()
    End Sub
End Class
