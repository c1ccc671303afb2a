' Drives a CAN interface through the ecommlib.dll library, letting the program open and close the
' port, send J1939-style extended or standard frames, drain received frames and list attached
' devices. DetectECOMdevices fills the device selector and sets SelectedECOMserialNumber, which
' OpenCANcomsECOM reads to open the port and store ECOMhandle. Every later transmit, receive and
' close call goes through that handle. Received frames are unpacked into shared CANrx globals
' before ProcessCANrx runs, and sent frames come from shared CANtx globals. When CANlogEnable is
' set, each step adds a numbered line to one text log that is truncated on open.
Imports System.IO

Module ECOM_CAN
    'ECOM structures for transmitted and received CAN frames
    Structure CANTXframeStandard
        ''' <summary>
        ''' The four frame structures are passed ByRef to the library calls, so their field order
        ''' and types set the memory layout the library reads and writes. Reordering or retyping
        ''' fields changes what the library sees.
        ''' </summary>
        Dim CANtxIDH As Byte
        Dim CANtxIDL As Byte
        Dim CANtxData1 As Byte
        Dim CANtxData2 As Byte
        Dim CANtxData3 As Byte
        Dim CANtxData4 As Byte
        Dim CANtxData5 As Byte
        Dim CANtxData6 As Byte
        Dim CANtxData7 As Byte
        Dim CANtxData8 As Byte
        Dim CANtxOptions As Byte
        Dim CANtxDatalength As Byte
        Dim CANtxTimeStamp As Integer
    End Structure

    Structure CANRXframeStandard
        Dim CANrxIDH As Byte
        Dim CANrxIDL As Byte
        Dim CANrxData1 As Byte
        Dim CANrxData2 As Byte
        Dim CANrxData3 As Byte
        Dim CANrxData4 As Byte
        Dim CANrxData5 As Byte
        Dim CANrxData6 As Byte
        Dim CANrxData7 As Byte
        Dim CANrxData8 As Byte
        Dim CANrxOptions As Byte
        Dim CANrxDatalength As Byte
        Dim CANrxTimeStamp As Integer
    End Structure

    Structure CANTXframeExtended
        ''' <summary>
        ''' Holds the full 29-bit identifier as one number, not split into high and low bytes as in
        ''' the standard frame.
        ''' </summary>
        Dim CANtxARBid As UInt32
        Dim CANtxData1 As Byte
        Dim CANtxData2 As Byte
        Dim CANtxData3 As Byte
        Dim CANtxData4 As Byte
        Dim CANtxData5 As Byte
        Dim CANtxData6 As Byte
        Dim CANtxData7 As Byte
        Dim CANtxData8 As Byte
        Dim CANtxOptions As Byte
        Dim CANtxDatalength As Byte
        Dim CANtxTimeStamp As Integer
    End Structure

    Structure CANRXframeExtended
        Dim CANrxARBid As UInt32
        Dim CANrxData1 As Byte
        Dim CANrxData2 As Byte
        Dim CANrxData3 As Byte
        Dim CANrxData4 As Byte
        Dim CANrxData5 As Byte
        Dim CANrxData6 As Byte
        Dim CANrxData7 As Byte
        Dim CANrxData8 As Byte
        Dim CANrxOptions As Byte
        Dim CANrxDatalength As Byte
        Dim CANrxTimeStamp As Integer
    End Structure

    Const CAN_BAUD_250K As Integer = 0
    Const CAN_BAUD_500K As Integer = 1
    Const CAN_BAUD_1MB As Integer = 2
    Const CAN_BAUD_125K As Integer = 3

    Const CAN_PROPERTY_ASYNC As Integer = 0
    Const CAN_PROPERTY_SYNC As Integer = 1

    Const FIND_OPEN As Integer = 130
    Const FIND_UNOPEN As Integer = 131
    Const FIND_ALL As Integer = 135

    Const ECI_NO_ERROR As Integer = 0
    ''' <summary>
    ''' Flag values for GetQueueSize: 0 asks how many extended frames are waiting, 2 asks how many
    ''' standard frames are waiting.
    ''' </summary>
    Public Const CAN_GET_EFF_SIZE As Integer = 0
    Public Const CAN_GET_SFF_SIZE As Integer = 2

    Structure DeviceInfoStruct
        Dim SerialNumber As UInt32 'Serial number of device
        Dim CANopen As Byte 'Indicates if CAN connection has been made
        Dim SERopen As Byte 'Indicates if serial connection has been made
        Dim reserved As Byte  'Not used
        Dim SyncCANTx As Byte 'Indicates if sync transmit mode is used
        Dim HANDLE As IntPtr 'Device Handle (Blank if connection not established)
        Dim reserved1 As Byte 'Not used
        Dim reserved2 As Byte 'Not used
        Dim reserved3 As Byte 'Not used
        Dim reserved4 As Byte 'Not used
        Dim reserved5 As Byte 'Not used
    End Structure

    ''' <summary>
    ''' Set by DetectECOMdevices from the selector or the saved setting, then read by
    ''' OpenCANcomsECOM when it opens the port.
    ''' </summary>
    Public SelectedECOMserialNumber As UInt32
    ''' <summary>
    ''' Holds the return code of whichever library call ran last, so each call overwrites the
    ''' previous value.
    ''' </summary>
    Public CANerrorCode As Byte
    Public ECOMhandle As IntPtr
    Public CANlogEnable As Boolean
    ''' <summary>
    ''' Running line numbers for TX and RX log entries, reset to zero each time the port is opened
    ''' with logging on.
    ''' </summary>
    Public TXlogCount As Long
    Public RXlogCount As Long

    Private Declare Function CANOpen Lib "ecommlib.dll" (ByVal SerialNumber As Integer, ByVal BaudRate As Byte, ByRef ErrorReturnCode As Byte) As IntPtr
    Private Declare Function CANSetupDevice Lib "ecommlib.dll" (ByVal Handle As IntPtr, ByVal SetupCommand As Byte, ByVal SetupProprty As Byte) As IntPtr
    Private Declare Function CloseDevice Lib "ecommlib.dll" (ByVal Handle As IntPtr) As Byte
    Private Declare Function GetQueueSize Lib "ecommlib.dll" (ByVal Handle As IntPtr, ByVal Flag As Byte) As IntPtr

    'Extended frame Declares
    Private Declare Function CANTransmitMessageEx Lib "ecommlib.dll" (ByVal Handle As IntPtr, ByRef EFFmessage As CANTXframeExtended) As Byte
    Private Declare Function CANReceiveMessageEx Lib "ecommlib.dll" (ByVal Handle As IntPtr, ByRef EFFMessage As CANRXframeExtended) As Byte

    'Standard frame Declares
    Private Declare Function CANTransmitMessage Lib "ecommlib.dll" (ByVal Handle As IntPtr, ByRef SFFmessage As CANTXframeStandard) As Byte
    Private Declare Function CANReceiveMessage Lib "ecommlib.dll" (ByVal Handle As IntPtr, ByRef SFFMessage As CANRXframeStandard) As Byte

    Private Declare Function StartDeviceSearch Lib "ecommlib.dll" (ByVal Flag As Integer) As IntPtr  'Initiates new device search
    Private Declare Function CloseDeviceSearch Lib "ecommlib.dll" (ByVal Handle As IntPtr) As Byte   'Closes device search
    Private Declare Function FindNextDevice Lib "ecommlib.dll" (ByVal Handle As IntPtr, ByRef DeviceInformation As DeviceInfoStruct) As Byte 'Finds next device matching criteria

    ''' <summary>
    ''' Opens the port at the baud rate saved in the registry-backed settings, with "250K" as the
    ''' default when none is stored. Matching is exact, so only "125K", "250K", "500K" and "1Mb"
    ''' open the device.
    ''' </summary>
    Public Sub OpenCANcomsECOM()
        Dim CANbaudRate As String = GetSetting("CANbridge config", "Settings", "CAN Baud Rate", "250K")
        Select Case CANbaudRate
            Case "125K"
                ECOMhandle = CANOpen(SelectedECOMserialNumber, CAN_BAUD_125K, CANerrorCode)
            Case "250K"
                ECOMhandle = CANOpen(SelectedECOMserialNumber, CAN_BAUD_250K, CANerrorCode)
            Case "500K"
                ECOMhandle = CANOpen(SelectedECOMserialNumber, CAN_BAUD_500K, CANerrorCode)
            Case "1Mb"
                ECOMhandle = CANOpen(SelectedECOMserialNumber, CAN_BAUD_1MB, CANerrorCode)
            Case Else
                MsgBox("Invalid baud rate " & CANbaudRate)
                ' A handle of 0 is the failure value here, so the step below leaves COMstatus
                ' unchanged and skips device setup.
                ECOMhandle = 0
        End Select
        If ECOMhandle <> 0 Then
            COMstatus = True
            ' The setup call's result replaces the open call's error code in CANerrorCode.
            CANerrorCode = CANSetupDevice(ECOMhandle, CAN_PROPERTY_ASYNC, 0)
        End If
        If CANlogEnable Then
            ' A new StreamWriter on an existing path overwrites the file, so each open starts a
            ' fresh log. The close, transmit and receive routines then append to it.
            Using writer As StreamWriter = New StreamWriter("C:\1\log.txt")
                writer.WriteLine("Port opened")
            End Using
            TXlogCount = 0
            RXlogCount = 0
        End If
    End Sub

    ''' <summary>
    ''' Closes only when COMstatus says the port is open, then clears the flag so a second call does
    ''' nothing to the device.
    ''' </summary>
    Public Sub CloseCANcomsECOM()
        If COMstatus Then
            CANerrorCode = CloseDevice(ECOMhandle)
            COMstatus = False
        End If
        If CANlogEnable Then
            Using writer As StreamWriter = File.AppendText("C:\1\log.txt")
                writer.WriteLine("Port Closed")
            End Using
        End If
    End Sub

    Public Sub ResetComsECOM()
        Dim PortChangeFlag As Boolean

        ' The state is captured first because CloseCANcomsECOM clears COMstatus. The port is
        ' reopened at the end only if it was open on entry.
        PortChangeFlag = COMstatus

        Call CloseCANcomsECOM()
        'clear counters
        CANrxCheckSumErrors = 0
        CANrxPacketCount = 0
        CANtxPacketCount = 0
        With FormMain
            .TextBoxRXerrorCount.Text = 0
            .TextBoxTXerrorCount.Text = 0
            .TextBoxRXpacketCount.Text = 0
            .TextBoxTXpacketCount.Text = 0
        End With
        If PortChangeFlag Then OpenCANcomsECOM()
    End Sub

    ''' <summary>
    ''' Builds the extended identifier from priority, PGN and source address. For example, priority
    ''' 6, PGN &amp;HFEF1 and source &amp;H17 give &amp;H06000000 + &amp;HFEF100 + &amp;H17 =
    ''' &amp;H06FEF117.
    ''' </summary>
    Public Sub TransmitSingleCANmessageECOMextended()
        Dim ECOMdata As CANTXframeExtended
        Dim ECOMlog As String
        Dim I As Integer

        ECOMdata.CANtxARBid = CANtxPriority
        ECOMdata.CANtxARBid = ECOMdata.CANtxARBid * &H1000000
        ECOMdata.CANtxARBid = ECOMdata.CANtxARBid + (CANtxPGN * 256)
        ECOMdata.CANtxARBid = ECOMdata.CANtxARBid + CANtxSourceAddress

        ' All eight data bytes are copied whatever the length. The length field tells the library
        ' how many of them to send.
        ECOMdata.CANtxDatalength = CANtxDataLength
            ECOMdata.CANtxOptions = 16 '&H10 is always specified

            ECOMdata.CANtxData1 = CANtxData(0)
            ECOMdata.CANtxData2 = CANtxData(1)
            ECOMdata.CANtxData3 = CANtxData(2)
            ECOMdata.CANtxData4 = CANtxData(3)
            ECOMdata.CANtxData5 = CANtxData(4)
            ECOMdata.CANtxData6 = CANtxData(5)
            ECOMdata.CANtxData7 = CANtxData(6)
            ECOMdata.CANtxData8 = CANtxData(7)

        CANerrorCode = CANTransmitMessageEx(ECOMhandle, ECOMdata)
        If CANlogEnable Then
            TXlogCount = TXlogCount + 1

            ' Logs the identifier as eight hex digits, then the length, then only the first
            ' CANtxDataLength bytes. A length of 0 logs no data bytes.
            ECOMlog = DecToHex8(ECOMdata.CANtxARBid) & "  " & DecToHex2(ECOMdata.CANtxDatalength) & "  "
            For I = 1 To ECOMdata.CANtxDatalength
                ECOMlog = ECOMlog & DecToHex2(CANtxData(I - 1)) & " "
            Next
            Using writer As StreamWriter = File.AppendText("C:\1\log.txt")
                ' Format pads the counter to six digits, so entry 42 is written as "000042".
                writer.WriteLine("TX " & Format(TXlogCount, "000000") & "  " & ECOMlog)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Splits the identifier into two bytes. For example, &amp;H123 gives IDH = &amp;H100 / 256 = 1
    ''' and IDL = &amp;H23, and CANpacketReceivedECOM rebuilds it as IDH * 256 + IDL.
    ''' </summary>
    Public Sub TransmitSingleCANmessageECOMstandard()
        Dim ECOMdata As CANTXframeStandard
        Dim ECOMlog As String
        Dim I As Integer

        ECOMdata.CANtxIDH = (CANtxStandardID And &HFF00) / 256.0
        ECOMdata.CANtxIDL = CANtxStandardID And &HFF

        ECOMdata.CANtxDatalength = CANtxDataLength
            ECOMdata.CANtxOptions = 16 '&H10 is always specified

            ECOMdata.CANtxData1 = CANtxData(0)
            ECOMdata.CANtxData2 = CANtxData(1)
            ECOMdata.CANtxData3 = CANtxData(2)
            ECOMdata.CANtxData4 = CANtxData(3)
            ECOMdata.CANtxData5 = CANtxData(4)
            ECOMdata.CANtxData6 = CANtxData(5)
            ECOMdata.CANtxData7 = CANtxData(6)
            ECOMdata.CANtxData8 = CANtxData(7)

        CANerrorCode = CANTransmitMessage(ECOMhandle, ECOMdata)
        If CANlogEnable Then
            TXlogCount = TXlogCount + 1

            ECOMlog = DecToHex8(CANtxStandardID) & "  " & DecToHex2(ECOMdata.CANtxDatalength) & "  "
            For I = 1 To ECOMdata.CANtxDatalength
                ECOMlog = ECOMlog & DecToHex2(CANtxData(I - 1)) & " "
            Next
            Using writer As StreamWriter = File.AppendText("C:\1\log.txt")
                writer.WriteLine("TX " & Format(TXlogCount, "000000") & "  " & ECOMlog)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Drains all waiting extended frames before any standard frames. The queue size is read again
    ''' after each frame, so frames that arrive during the loop are also handled.
    ''' </summary>
    Public Sub CheckECOMCANrx()
        Dim QueueSize As Integer

        QueueSize = GetQueueSize(ECOMhandle, CAN_GET_EFF_SIZE) 'Find out how many EFF messages are waiting
        Do While QueueSize > 0
            ' Loads the next frame into the shared CANrx globals. ProcessCANrx runs afterward in
            ' the same pass, so it sees that frame's values.
            CANpacketReceivedECOM("EXTENDED")
            ' Lets the form handle pending UI messages between frames, so a long queue does not
            ' freeze the window.
            Application.DoEvents()
            QueueSize = GetQueueSize(ECOMhandle, CAN_GET_EFF_SIZE) 'Find out how many EFF messages are waiting
            ' Marks the shared receive data as valid just before ProcessCANrx is called.
            CANrxValid = &HFF
            ProcessCANrx()
        Loop
        QueueSize = GetQueueSize(ECOMhandle, CAN_GET_SFF_SIZE) 'Find out how many SFF messages are waiting
        Do While QueueSize > 0
            CANpacketReceivedECOM("STANDARD")
            Application.DoEvents()
            QueueSize = GetQueueSize(ECOMhandle, CAN_GET_SFF_SIZE) 'Find out how many SFF messages are waiting
            CANrxValid = &HFF
            ProcessCANrx()
        Loop
    End Sub

    ''' <summary>
    ''' The FrameType text selects which library receive call and which structure are used. Any
    ''' value other than "EXTENDED" is read as a standard frame.
    ''' </summary>
    Public Sub CANpacketReceivedECOM(ByVal FrameType As String)
        Dim ECOMrxPacket As CANRXframeExtended
        Dim ECOMrxPacketSFF As CANRXframeStandard
        Dim ECOMLog As String
        Dim I As Integer

        If FrameType = "EXTENDED" Then
            CANerrorCode = CANReceiveMessageEx(ECOMhandle, ECOMrxPacket)
            CANrxARBID = ECOMrxPacket.CANrxARBid
            ' Reverses the transmit packing. From &H06FEF117, masking and dividing give PGN
            ' &HFEF1, priority 6 and source address &H17.
            CANrxPGN = (ECOMrxPacket.CANrxARBid And &H1FFFF00) / 256
            CANrxPriority = (ECOMrxPacket.CANrxARBid And &HFF000000) / &H1000000
            CANrxSourceAddress = ECOMrxPacket.CANrxARBid And &HFFS
            CANrxDataLength = ECOMrxPacket.CANrxDatalength
            CANrxData(0) = ECOMrxPacket.CANrxData1
            CANrxData(1) = ECOMrxPacket.CANrxData2
            CANrxData(2) = ECOMrxPacket.CANrxData3
            CANrxData(3) = ECOMrxPacket.CANrxData4
            CANrxData(4) = ECOMrxPacket.CANrxData5
            CANrxData(5) = ECOMrxPacket.CANrxData6
            CANrxData(6) = ECOMrxPacket.CANrxData7
            CANrxData(7) = ECOMrxPacket.CANrxData8
            CANrxTimeStamp = ECOMrxPacket.CANrxTimeStamp
            ' The raw timestamp is scaled by 0.064, so a raw count of 1000 becomes 64.
            CANrxTimeStamp = CANrxTimeStamp * 0.064
            CANrxPacketType = "EXTENDED"
        Else
            CANerrorCode = CANReceiveMessage(ECOMhandle, ECOMrxPacketSFF)
            CANrxARBID = ECOMrxPacketSFF.CANrxIDH
            CANrxARBID = CANrxARBID * 256
            CANrxARBID = CANrxARBID + ECOMrxPacketSFF.CANrxIDL
            ' Standard frames have no J1939 fields, so these are zeroed to stop values from an
            ' earlier extended frame being left behind.
            CANrxPGN = 0
            CANrxPriority = 0
            CANrxSourceAddress = 0
            CANrxDataLength = ECOMrxPacketSFF.CANrxDatalength
            CANrxData(0) = ECOMrxPacketSFF.CANrxData1
            CANrxData(1) = ECOMrxPacketSFF.CANrxData2
            CANrxData(2) = ECOMrxPacketSFF.CANrxData3
            CANrxData(3) = ECOMrxPacketSFF.CANrxData4
            CANrxData(4) = ECOMrxPacketSFF.CANrxData5
            CANrxData(5) = ECOMrxPacketSFF.CANrxData6
            CANrxData(6) = ECOMrxPacketSFF.CANrxData7
            CANrxData(7) = ECOMrxPacketSFF.CANrxData8
            CANrxTimeStamp = ECOMrxPacketSFF.CANrxTimeStamp
            CANrxTimeStamp = CANrxTimeStamp * 0.064
            CANrxPacketType = "STANDARD"
        End If
        ' Counts every frame read, whatever its type. ResetComsECOM clears this count.
        CANrxPacketCount = CANrxPacketCount + 1
        If CANlogEnable Then
            RXlogCount = RXlogCount + 1
            ' RX entries get four extra leading spaces, which indents their identifier column
            ' further than TX entries in the shared log.
            ECOMLog = "    "
            ECOMLog = ECOMLog & DecToHex8(CANrxARBID) & "  " & DecToHex2(CANrxDataLength) & "  "
            For I = 1 To CANrxDataLength
                ECOMLog = ECOMLog & DecToHex2(CANrxData(I - 1)) & " "
            Next
            Using writer As StreamWriter = File.AppendText("C:\1\log.txt")
                writer.WriteLine("RX " & Format(RXlogCount, "000000") & "  " & ECOMLog)
            End Using
        End If
    End Sub
    ''' <summary>
    ''' Lists every device the library finds, then selects the saved serial number if it is present,
    ''' or the first entry if not.
    ''' </summary>
    Public Sub DetectECOMdevices()
        Dim ECOMdeviceInfo As DeviceInfoStruct
        Dim SearchHandle As IntPtr
        Dim ECOMcount As Integer = 0
        Dim ECOMlastDevice As String

        With FormCOMS
            .ComboBoxECOMselect.Items.Clear()

            'Find all devices
            SearchHandle = StartDeviceSearch(FIND_ALL)
            ' StartDeviceSearch returning -1 is treated as a failed search, and the combo box
            ' stays empty.
            If SearchHandle <> -1 Then
                Do
                    CANerrorCode = FindNextDevice(SearchHandle, ECOMdeviceInfo)
                    ' FindNextDevice returns nonzero when no further device matches, which ends
                    ' the loop.
                    If CANerrorCode <> 0 Then Exit Do
                    ' Str puts a leading space before positive numbers, so items look like "
                    ' 1234". The saved setting is written from this same text, so the Contains
                    ' check below can match it.
                    .ComboBoxECOMselect.Items.Add(Str(ECOMdeviceInfo.SerialNumber))
                    ECOMcount = ECOMcount + 1
                Loop
            Else
                MsgBox("Unexpected error allocating memory for device search")
            End If

            Call CloseDeviceSearch(SearchHandle)
            ' With no devices found, neither the selection nor SelectedECOMserialNumber is
            ' changed.
            If ECOMcount <> 0 Then
                ECOMlastDevice = GetSetting("CANbridge config", "Settings", "ECOM Serial Number", "")
                If .ComboBoxECOMselect.Items.Contains(ECOMlastDevice) Then
                    .ComboBoxECOMselect.SelectedIndex = .ComboBoxECOMselect.Items.IndexOf(ECOMlastDevice)
                    ' Val skips the leading space that Str added and converts the rest of the text
                    ' to the serial number.
                    SelectedECOMserialNumber = Val(ECOMlastDevice)
                Else
                    .ComboBoxECOMselect.SelectedIndex = 0
                    ' Saves the first device as the new default, so the next search picks it again
                    ' unless a saved entry is found.
                    Call SaveSetting("CANbridge config", "Settings", "ECOM Serial Number", .ComboBoxECOMselect.SelectedItem)
                    SelectedECOMserialNumber = Val(.ComboBoxECOMselect.SelectedItem)
                End If
            End If
        End With
    End Sub
End Module
