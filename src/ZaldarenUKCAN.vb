''' <summary>
''' Serial protocol for the CANbridge adapter on FormMain.SerialPort1. Commands are ":" plus letters
''' and hex fields, ending in CR LF. Received packets pass through the FIFO in Global_variables.
''' </summary>
Module ZaldarenUKCAN
    'All of the CAN functions for the CANbridge device

    'rx CAN message variables
    Private RXarbID As Long
    Private rxPGN As Long
    Private rxPriority As Byte
    Private rxSourceAddress As Byte
    Private rxPacketType As String
    Private rxDataLength As Byte
    Dim RXdata(8) As Byte
    Dim rxErrors As Byte
    Dim txErrors As Byte
    Dim rxStatus As Byte
    Dim rxTimeStamp As Long


    Public Sub OpenCANcomsZaldarenUK()
        ' Any failure shows the message and leaves COMstatus unchanged. This includes a failed
        ' Open or a non-numeric setting.
        On Error GoTo Start
        Dim ThisPort As System.IO.Ports.SerialPort

        ThisPort = FormMain.SerialPort1
        'the rx data is read by an interrupt for every character received.
        If ThisPort.IsOpen = False Then
            ThisPort.PortName = GetSetting("CANbridge config", "Settings", "USB Com Port", "COM1")
            ThisPort.BaudRate = GetSetting("CANbridge config", "Settings", "USB Baud Rate", "512000")
            ThisPort.ReadBufferSize = 40960
            RXpacketLength = GetSetting("CANbridge config", "Settings", "CAN To USB Data PAcket Length", "22")
            ' DataReceived then fires once per full packet (22 bytes by default) instead of once
            ' per byte.
            ThisPort.ReceivedBytesThreshold = RXpacketLength
            ThisPort.Parity = System.IO.Ports.Parity.None
            ThisPort.StopBits = System.IO.Ports.StopBits.One
            ThisPort.DataBits = 8
            ThisPort.Handshake = System.IO.Ports.Handshake.None
            ThisPort.Open()
        End If

        ' An unrecognised speed setting sends no speed command. The speed and terminator commands
        ' are sent on every call, even if the port was already open.
        Select Case GetSetting("CANbridge config", "Settings", "CAN Baud Rate", "250K")
            Case "125K"
                ThisPort.Write(":a" & vbCr & vbLf)
            Case "250K"
                ThisPort.Write(":b" & vbCr & vbLf)
            Case "500K"
                ThisPort.Write(":c" & vbCr & vbLf)
            Case "1Mb"
                ThisPort.Write(":d" & vbCr & vbLf)
        End Select
        DelayMs(50)

        'Set the 120R dongle terminator on or off
        If GetSetting("CANbridge config", "Settings", "Zaldaren UK Dongle Terminator", "Enabled") = "Enabled" Then
            ThisPort.Write(":W1" & vbCr & vbLf)
        Else
            ThisPort.Write(":W0" & vbCr & vbLf)
        End If
        DelayMs(50)

        'Calculate the time stamp start offset
        ZaldarenCANRxTimeStampStart = Now.Hour * 3600 * 1000
        ZaldarenCANRxTimeStampStart = ZaldarenCANRxTimeStampStart + (Now.Minute * 60 * 1000)
        ZaldarenCANRxTimeStampStart = ZaldarenCANRxTimeStampStart + (Now.Second * 1000)
        ZaldarenCANRxTimeStampStart = ZaldarenCANRxTimeStampStart + Now.Millisecond

        ' ":G" is sent only after the speed and terminator commands, each of which has a 50 ms
        ' pause.
        ThisPort.Write(":G" & vbCr & vbLf)
        ThisPort = Nothing
        COMstatus = True
        Exit Sub
Start:  MsgBox("Error opening " & GetSetting("CANbridge config", "Settings", "USB Com Port", "1"))
    End Sub
    Public Sub CloseCANcomsZaldarenUK()
        Dim ThisPort As System.IO.Ports.SerialPort

        'Turn off the diag interface
        ThisPort = FormMain.SerialPort1
        If ThisPort.IsOpen Then
            ThisPort.Write(":R" & vbCr & vbLf)
            ThisPort.Close()
        End If
        ThisPort = Nothing

        With FormMain.TimerGP
            .Interval = 1000
            .Enabled = True
        End With
        GPtimeout = False
        ' The wait ends only when GPtimeout becomes True. TimerGP is started with a 1000 ms
        ' interval for this.
        Do Until GPtimeout = True
            Application.DoEvents()
        Loop

        COMstatus = False
    End Sub

    Public Sub ResetCOMsZaldarenUK()
        Dim PortChangeFlag As Boolean

        'close the CAN com port
        PortChangeFlag = COMstatus
        CloseCANcoms()

        CANrxCheckSumErrors = 0
        CANrxPacketCount = 0
        CANtxPacketCount = 0

        With FormMain
            .TextBoxRXerrorCount.Text = "0"
            .TextBoxTXerrorCount.Text = "0"
            .TextBoxRXpacketCount.Text = "0"
            .TextBoxTXpacketCount.Text = "0"
        End With

        If PortChangeFlag = True Then OpenCANcoms()

    End Sub

    Public Sub ReSyncComsZaldarenUK()
        'Attempt a resync of the CANbridge interface
        'Send ":X" message and wait till nothing is received.

        Dim tempBytesToRead As Integer
        Dim ThisPort As System.IO.Ports.SerialPort

        ThisPort = FormMain.SerialPort1
        'the rx data is read by an interrupt for every character received.
        'To allow for a long period of time with no reception, set ReceivedBytesThreahold to a high number.
        ThisPort.ReceivedBytesThreshold = 10000

        If ThisPort.IsOpen = False Then
            ThisPort.Open()
        End If

        'Send the resync message "X"
        ThisPort.Write(":X" & vbCr & vbLf)

        ReSyncTimeOut = False
        FormMain.TimerCOMsreSync.Enabled = True

        ' The wait ends when ReSyncTimeOut becomes True after TimerCOMsreSync is enabled. Events
        ' keep being processed meanwhile.
        Do Until ReSyncTimeOut = True
            Application.DoEvents()
        Loop

        'read in the rx data
        tempBytesToRead = ThisPort.BytesToRead
        ReDim RXtemp(tempBytesToRead - 1)
        If tempBytesToRead > 0 Then ThisPort.Read(RXtemp, 0, tempBytesToRead)

        'set the threshold back to the normal packet length
        ThisPort.ReceivedBytesThreshold = RXpacketLength

        'Send the g message which will put the CANbridge into auto data packet broadcast mode
        ThisPort.Write(":g" & vbCr & vbLf)

        ThisPort = Nothing

    End Sub
    Public Sub TransmitSingleCANmessageZaldarenUKextended()
        Dim TransmitString As String
        Dim count As Integer
        Dim ThisPort As System.IO.Ports.SerialPort

        ZaldarenCANtxBusy = True

        'Assemble the transmit string
        TransmitString = ":T"
        TransmitString = TransmitString & DecToHex2(CANtxPriority)
        TransmitString = TransmitString & DecToHex4(CANtxPGN)
        TransmitString = TransmitString & DecToHex2(CANtxSourceAddress)
        TransmitString = TransmitString & DecToHex2(CANtxDataLength)


        For count = 1 To CANtxDataLength
            TransmitString = TransmitString & DecToHex2(CANtxData(count - 1))
        Next
        If CANtxDataLength < 8 Then
            ' Runs 8 - DLC times, so every frame carries 16 data characters.
            For count = CANtxDataLength To 7
                TransmitString = TransmitString & "xx"
            Next
        End If
        TransmitString = TransmitString & vbCr & vbLf

        ThisPort = FormMain.SerialPort1
        If ThisPort.IsOpen = True Then
            ThisPort.Write(TransmitString)
            CANtxPacketCount = CANtxPacketCount + 1
        End If
        ThisPort = Nothing

        'Give the transmit some lead time
        For count = 1 To 5000
            Application.DoEvents()
        Next

        ZaldarenCANtxBusy = False

    End Sub
    Public Sub TransmitSingleCANmessageZaldarenUKstandard()
        Dim TransmitString As String
        Dim count As Integer
        Dim ThisPort As System.IO.Ports.SerialPort

        ZaldarenCANtxBusy = True

        'Assemble the transmit string
        TransmitString = ":t" & "0000" 'add a couple of reserved bytes to keep both settings the same format
        TransmitString = TransmitString & DecToHex4(CANtxStandardID)
        TransmitString = TransmitString & DecToHex2(CANtxDataLength)


        For count = 1 To CANtxDataLength
            TransmitString = TransmitString & DecToHex2(CANtxData(count - 1))
        Next
        If CANtxDataLength < 8 Then
            For count = CANtxDataLength To 7
                TransmitString = TransmitString & "xx"
            Next
        End If
        TransmitString = TransmitString & vbCr & vbLf

        ThisPort = FormMain.SerialPort1
        If ThisPort.IsOpen = True Then
            ThisPort.Write(TransmitString)
            CANtxPacketCount = CANtxPacketCount + 1
        End If
        ThisPort = Nothing

        'Give the transmit some lead time
        For count = 1 To 5000
            Application.DoEvents()
        Next

        ZaldarenCANtxBusy = False

    End Sub

    Public Sub CheckZaldarenUKCANrx()

        'Function to check the buffer and find if the rx packet has been fully received.
        'If received, organises the rx string to CAN message structure.

        ZaldarenCANrxBusy = True

        'the last rx message is in the buffer
        ' Process the single byte.
        Do Until FIFOCANrxInPointer = FIFOCANrxOutPointer
            'or there is more in the buffer
            Application.DoEvents()
            CanRXfifoPull()
            CANrxPacketCount = CANrxPacketCount + 1
            'and process each message in turn
            Call ProcessCANrx()
        Loop

        ZaldarenCANrxBusy = False

    End Sub
    ''' <summary>
    ''' Packet layout: bytes 1 to 4 are the big-endian arbitration ID. Byte 5 holds flags, with 0x40
    ''' marking extended and the low nibble the DLC. Bytes 6 to 13 are data, 14 is rx errors, 15 is
    ''' tx errors and 16 is status. Bytes 17 to 20 are a big-endian 32-bit timestamp.
    ''' </summary>
    Public Sub ExtractRXcanDataZaldarenUk()
        Dim count As Integer

        'Convert the RX string to CAN message variables

        RXarbID = RXpacket(1)
        RXarbID = RXarbID * 256
        RXarbID = RXarbID + RXpacket(2)
        RXarbID = RXarbID * 256
        RXarbID = RXarbID + RXpacket(3)
        RXarbID = RXarbID * 256
        RXarbID = RXarbID + RXpacket(4)

        ' The mask clears the low byte before the division, so the result is exact. ID 0x18FEF100
        ' masks to 0x00FEF100 and gives PGN 0xFEF1.
        rxPGN = (RXarbID And &H1FFFF00) / 256
        rxPriority = RXpacket(1)
        rxSourceAddress = RXpacket(4)
        'Assess if extended or standard
        If ((RXpacket(5) And &H40) = &H40) Then
            rxPacketType = "EXTENDED"
        Else
            rxPacketType = "STANDARD"
        End If

        rxDataLength = RXpacket(5) And &HF

        ' Slots beyond the DLC are filled with 0xFF. A nibble DLC above 8 still reads only the
        ' eight data bytes.
        For count = 1 To 8
            If count > rxDataLength Then
                RXdata(count - 1) = &HFF
            Else
                RXdata(count - 1) = RXpacket(count + 5)
            End If
        Next

        rxErrors = RXpacket(1 + 5 + 8)
        txErrors = RXpacket(2 + 5 + 8)
        rxStatus = RXpacket(3 + 5 + 8)

        rxTimeStamp = RXpacket(4 + 5 + 8)
        rxTimeStamp = rxTimeStamp * 256
        rxTimeStamp = rxTimeStamp + RXpacket(5 + 5 + 8)
        rxTimeStamp = rxTimeStamp * 256
        rxTimeStamp = rxTimeStamp + RXpacket(6 + 5 + 8)
        rxTimeStamp = rxTimeStamp * 256
        rxTimeStamp = rxTimeStamp + RXpacket(7 + 5 + 8)

        'Push the ext RX parameters to the FIFO buffer
        CanRXfifoPush()

    End Sub

    Public Sub CanRXfifoPush()
        Dim count As Integer

        'The next message has been received, store it in the main FIFO buffer.
        'To check if there is space in the FIFO buffer, the current main program OutPointer and the interrupt InPointer are compared.
        'If they are equal then the buffer is full and no more data can be accepted.
        FIFOCANrxARBID(FIFOCANrxInPointer) = RXarbID
        FIFOCANrxPGN(FIFOCANrxInPointer) = rxPGN
        FIFOCANrxPriority(FIFOCANrxInPointer) = rxPriority
        FIFOCANrxSourceAddress(FIFOCANrxInPointer) = rxSourceAddress
        FIFOCANrxPacketType(FIFOCANrxInPointer) = rxPacketType
        FIFOCANrxDataLength(FIFOCANrxInPointer) = rxDataLength
        For count = 0 To 7
            FIFOCANrxData(FIFOCANrxInPointer, count) = RXdata(count)
        Next
        FIFOCANrxErrors(FIFOCANrxInPointer) = rxErrors
        FIFOCANtxErrors(FIFOCANrxInPointer) = txErrors
        FIFOCANrxStatus(FIFOCANrxInPointer) = rxStatus
        FIFOCANrxTimeStamp(FIFOCANrxInPointer) = rxTimeStamp

        'increaent the InPointer
        FIFOCANrxInPointer = FIFOCANrxInPointer + 1

        'If the InPointer is > CANRXFIFOSIZE then set it back to 0
        If FIFOCANrxInPointer > CANRXFIFOSIZE Then FIFOCANrxInPointer = 0

        'To update the buffer level, compare the In and OutPointers.
        If FIFOCANrxInPointer > FIFOCANrxOutPointer Then
            FIFOlevel = FIFOCANrxInPointer - FIFOCANrxOutPointer
        ElseIf FIFOCANrxInPointer < FIFOCANrxOutPointer Then
            FIFOlevel = CANRXFIFOSIZE - FIFOCANrxOutPointer + FIFOCANrxInPointer
        Else
            FIFOlevel = 0
        End If

        'If the InPointer = OutPointer, the buffer is full
        If FIFOCANrxInPointer = FIFOCANrxOutPointer Then
            CANrxFIFOstatus = 0
            MsgBox("CAN rx FIFO overrun", vbCritical)
            End
        End If

    End Sub
    Public Sub CanRXfifoPull()
        Dim count As Integer

        'First, is anything in the main buffer?
        'The interrupt pushes on one side and the main program pulls from the other.
        'T check if there is something to pull from the buffer, measure the main programme OutPointer and the interrupt InPointer.
        'If the pointers are not equal then something is in the buffer.
        If FIFOCANrxInPointer <> FIFOCANrxOutPointer Then
            'there is something in the buffer...so pull the next message
            CANrxARBID = FIFOCANrxARBID(FIFOCANrxOutPointer)
            CANrxPGN = FIFOCANrxPGN(FIFOCANrxOutPointer)
            CANrxPriority = FIFOCANrxPriority(FIFOCANrxOutPointer)
            CANrxSourceAddress = FIFOCANrxSourceAddress(FIFOCANrxOutPointer)
            CANrxPacketType = FIFOCANrxPacketType(FIFOCANrxOutPointer)
            CANrxDataLength = FIFOCANrxDataLength(FIFOCANrxOutPointer)
            ' The DLC is clamped to 8 so callers can use it as a loop bound over CANrxData(0 to
            ' 7).
            If CANrxDataLength > 8 Then CANrxDataLength = 8
            For count = 0 To 7
                CANrxData(count) = FIFOCANrxData(FIFOCANrxOutPointer, count)
            Next
            CANrxErrors = FIFOCANrxErrors(FIFOCANrxOutPointer)
            CANtxErrors = FIFOCANtxErrors(FIFOCANrxOutPointer)
            CANrxStatus = FIFOCANrxStatus(FIFOCANrxOutPointer)
            CANrxTimeStamp = FIFOCANrxTimeStamp(FIFOCANrxOutPointer)

            'Move the out pointer point to prepare for the next message pull.
            FIFOCANrxOutPointer = FIFOCANrxOutPointer + 1
            If FIFOCANrxOutPointer > CANRXFIFOSIZE Then
                FIFOCANrxOutPointer = 0
            End If
            'Flag the rx message is valid.
            CANrxValid = &HFF
        Else
            'flag the rx message is not valid.
            CANrxValid = &H0
        End If

    End Sub
    Public Sub TransmitRepeatCANmessageZaldarenUK(Location As Integer, RepetitionMS As Long)
        Dim count As Integer
        Dim TransmitString As String
        Dim LocationByte As Byte
        Dim DataLength As Integer
        Dim ThisPort As System.IO.Ports.SerialPort

        TransmitString = ":N"

        ' Only the low 8 bits are sent, so 300 becomes slot 0x2C.
        LocationByte = CByte(Location And &HFF)
        TransmitString = TransmitString & DecToHex2(LocationByte)

        ' CANtxDataLength holds the DLC in its low nibble and a type flag above it. Values of 64
        ' or more take the extended layout, and the rest send the standard ID as 8 hex digits.
        ' Both layouts are 8 characters long.
        If CANtxDataLength >= 64 Then
            TransmitString = TransmitString & DecToHex2(CANtxPriority)
            TransmitString = TransmitString & DecToHex4(CANtxPGN)
            TransmitString = TransmitString & DecToHex2(CANtxSourceAddress)
        Else
            TransmitString = TransmitString & DecToHex8(CANtxStandardID)
        End If
        TransmitString = TransmitString & DecToHex2(CANtxDataLength)

        'Mask off the DLC from the packet type to extract the DLC only
        DataLength = CANtxDataLength And &HF
        For count = 1 To DataLength
            TransmitString = TransmitString & DecToHex2(CANtxData(count - 1))
        Next
        If DataLength < 8 Then
            For count = DataLength To 7
                TransmitString = TransmitString & "xx"
            Next
        End If


        ' The repeat period goes high byte first, so 1000 ms gives "03" then "E8". RepetitionMS
        ' must be 0 to 65535, or CByte raises an overflow.
        TransmitString = TransmitString & DecToHex2(CByte(Int(RepetitionMS / 256)))
        TransmitString = TransmitString & DecToHex2(CByte(RepetitionMS And &HFF))

        ThisPort = FormMain.SerialPort1

        If ThisPort.IsOpen = True Then
            ThisPort.Write(TransmitString & vbCr & vbLf)
            CANtxPacketCount = CANtxPacketCount + 1
        End If
        ThisPort = Nothing
    End Sub

    Public Sub CancelRepeatCANmessageZaldarenUK(MessageNo As Integer)
        Dim TransmitString As String
        Dim LocationByte As Byte
        Dim ThisPort As System.IO.Ports.SerialPort

        TransmitString = ":n"

        LocationByte = CByte(MessageNo And &HFF)
        TransmitString = TransmitString & DecToHex2(LocationByte)

        ThisPort = FormMain.SerialPort1

        If ThisPort.IsOpen = True Then
            ThisPort.Write(TransmitString & vbCr & vbLf)
            ' A cancel command also counts toward CANtxPacketCount.
            CANtxPacketCount = CANtxPacketCount + 1
        End If
        ThisPort = Nothing
    End Sub

End Module
