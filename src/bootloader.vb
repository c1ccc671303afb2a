''' <summary>
''' Sends a program image from an Intel HEX file to a CAN device over whichever interface CANcommon
''' selects. DownLoadProgram calls DetermineCPU and LoadHexFilePackets to fill the packet tables,
''' announces the packet count, then enters program mode so received frames reach ProgramModeCANrx.
''' That routine only raises or clears ProgramDataRequest and ProgramDownLoadDone. DownLoadProgram
''' polls those flags while pumping Windows messages, and answers each request with the packet the
''' device names. QuitProgramming ends the polling at any point, and comms are reopened afterwards
''' only if they were open on entry.
''' </summary>
Module BootLoader
    Public Const PROGRAM_MEMORY As Integer = 64000                      'for PIC24FJ128GA406=352k
    Public Const BIG As Integer = 1
    Public Const SMALL As Integer = 0

    ''' <summary>
    ''' Packet tables are indexed from 1 to PacketTotal within PROGRAM_MEMORY. A ProgDataLength of 0
    ''' marks an address-page packet whose ProgAddress holds the upper address word. ProgData
    ''' columns 1 to 8 hold data bytes.
    ''' </summary>
    Private ProgAddress(PROGRAM_MEMORY) As Long
    Private ProgData(PROGRAM_MEMORY, 8)
    Private ProgDataLength(PROGRAM_MEMORY)
    Private PacketTotal As Long
    Private DownLoadStartTime As Long
    Public ProgramDataRequest As Boolean
    Public ProgramDownLoadDone As Boolean
    Private ProgramPacketCount As Long
    Private TargetCPU As String
    Private CPUtype As Byte
    ''' <summary>
    ''' Polled by both wait loops in DownLoadProgram; setting it True ends the download as aborted.
    ''' </summary>
    Public QuitProgramming As Boolean
    Public TimerProgModeRequestTimeout As Boolean
    Public DownLoadSuccess As Boolean
    Public LastCOMstatus As Boolean
    ''' <summary>
    ''' Runs the whole download on the UI thread, keeping the form responsive with
    ''' Application.DoEvents. DownLoadSuccess becomes True only when the end frame arrives before
    ''' QuitProgramming is set.
    ''' </summary>
    Sub DownLoadProgram(ByVal FileName As String)           'Download file to CAN device
        Dim TempPacketCount As Integer
        Dim RequestedPacket As Long
        Dim LastProgCount As Object
        Dim TxID As String
        Dim FormBL As FormBootLoader

        FormBL = FormBootLoader
        DownLoadSuccess = False
        FormBL.ButtondownLoad.Enabled = False
        FormBL.ButtonCancelDownLoad.Enabled = True
        FormBL.ProgressBar1.Value = 0
        ProgramPacketCount = 0
        FormBL.LabelSwitchOn.Text = "Wait For Switch ON....."

        Application.DoEvents()
        DetermineCPU(FileName)
        ' A CPU name containing "PIC24" selects BIG, which makes LoadHexFilePackets honour
        ' extended address records. Any other name, including an empty one, selects SMALL.
        If InStr(TargetCPU, "PIC24", CompareMethod.Binary) > 0 Then CPUtype = BIG Else CPUtype = SMALL
        LoadHexFilePackets(FileName)
        LastCOMstatus = COMstatus
        ' LastCOMstatus lets the end of the download reopen comms only if they were open on entry.
        If COMstatus = False Then OpenCANcoms() Else ResetCOMs()
        If InterfaceType = "ZaldarenUK" Then FormMain.SerialPort1.Write(":P" & vbCrLf)
        ' With InProgramMode set, ProcessCANrx passes valid received frames to ProgramModeCANrx
        ' instead of updating the counters.
        InProgramMode = True
        If COMstatus = True Then
            ProgramDataRequest = False
            ProgramDownLoadDone = False
            QuitProgramming = False
            CANtxPriority = 0
            CANtxPGN = 42325
            CANtxSourceAddress = 170
            CANtxDataLength = 2
            ' The packet count goes out low byte first; for 300 packets CANtxData(1) is 1 and
            ' CANtxData(0) is 44.
            CANtxData(1) = Int(PacketTotal / 256)
            CANtxData(0) = PacketTotal - CANtxData(1) * 256
            TransmitSingleCANMessageExtended()                  'number of packets to send
            FormBL.LabelSwitchOn.Text = "Switch ON Now"
            LastProgCount = -1
            ' Waits with no timeout for the first request or a user quit.
            Do
                Application.DoEvents()
            Loop While QuitProgramming = False And ProgramDataRequest = False 'got '~_0055aa55 request from PPS 
            'programming data packets start here
            Do
                Application.DoEvents()
                If ProgramDataRequest = True Then               'got '~_0055aa55 request from PPS
                    ProgramDataRequest = False
                    If FormBL.LabelSwitchOn.Text = "Switch ON Now" Then FormBL.LabelSwitchOn.Text = "Erasing FLASH..."
                    ' The device names the wanted packet low byte first in CANrxData(0) and (1),
                    ' so the device sets the order and can ask for a packet again.
                    RequestedPacket = CANrxData(1)           'get packet number requested by PPS
                    RequestedPacket = RequestedPacket * 256 + CANrxData(0)
                    If RequestedPacket >= 0 And RequestedPacket <= PacketTotal And RequestedPacket <= UBound(ProgDataLength) Then
                        ProgramPacketCount = RequestedPacket
                        ' Page packets go out with length 0 on PGN base &HAB00, while data packets
                        ' use &HAA00 and carry their bytes.
                        If ProgDataLength(ProgramPacketCount) = 0 Then
                            ' The first two characters of the hex text from DecToHex4 become the
                            ' PGN's low byte and the last two become the source address. If
                            ' DecToHex4 yields "1234", a data packet gets PGN &HAA12 and source
                            ' &H34.
                            TxID = DecToHex4(ProgAddress(ProgramPacketCount))
                            CANtxPriority = 0
                            CANtxPGN = &HAB00& + HexToDecimal(Microsoft.VisualBasic.Left(TxID, 2))
                            CANtxSourceAddress = HexToDecimal(Microsoft.VisualBasic.Right(TxID, 2))
                            CANtxDataLength = ProgDataLength(ProgramPacketCount)
                        Else
                            TxID = DecToHex4(ProgAddress(ProgramPacketCount))
                            CANtxPriority = 0
                            CANtxPGN = &HAA00& + HexToDecimal(Microsoft.VisualBasic.Left(TxID, 2))
                            CANtxSourceAddress = HexToDecimal(Microsoft.VisualBasic.Right(TxID, 2))
                            CANtxDataLength = ProgDataLength(ProgramPacketCount)
                            ' Column 0 is skipped because data bytes are stored from column 1.
                            For TempPacketCount = 1 To CANtxDataLength
                                CANtxData(TempPacketCount - 1) = ProgData(ProgramPacketCount, TempPacketCount)
                            Next TempPacketCount
                        End If
                        TransmitSingleCANMessageExtended()      'send up to 8 bytes of data with PGN=&HAAxx or &HABxx
                        FormBL.LabelSwitchOn.Text = "Programming: " & Format((ProgramPacketCount / PacketTotal * 100), "0.0") & "%"
                    End If
                End If
                'update progress bar
                If PacketTotal > 0 AndAlso Int(ProgramPacketCount / PacketTotal * 100) <> LastProgCount Then
                    FormBL.ProgressBar1.Value = ProgramPacketCount / PacketTotal * 100
                    LastProgCount = Int(ProgramPacketCount / PacketTotal * 100)
                End If
            Loop While ProgramDownLoadDone = False And QuitProgramming = False
            If QuitProgramming = False Then
                FormBL.RichTextBoxStatus.Text &= "Download successful." & vbCrLf
                FormBL.LabelSwitchOn.Text = "Complete"
                DownLoadSuccess = True
            Else
                FormBL.RichTextBoxStatus.Text &= "***** User Abort *****"
                FormBL.LabelSwitchOn.Text = "Aborted"
            End If
            ' Comms are closed and, after a 500 ms pause, reopened only if they were open before
            ' the download.
            CloseCANcoms()
            InProgramMode = False
            DelayMs(500)
            If LastCOMstatus = True Then OpenCANcoms()
            FormBL.ButtondownLoad.Enabled = True
            FormBL.ButtonCancelDownLoad.Enabled = False
        Else
            ' Reached when opening or resetting the interface left COMstatus False.
            MsgBox("No ECOM interface found.", MsgBoxStyle.Critical)
            InProgramMode = False
            With FormBootLoader
                .RichTextBoxStatus.Text = ""
                .LabelSwitchOn.Text = ""
                .ButtondownLoad.Enabled = True
                .ButtonCancelDownLoad.Enabled = False
            End With
        End If
        FormBL = Nothing
    End Sub

    ''' <summary>
    ''' Reads the whole file and keeps the last ";" line containing "PIC", minus the semicolon, as
    ''' TargetCPU; with no such line TargetCPU stays empty.
    ''' </summary>
    Private Sub DetermineCPU(ByVal FileName As String)      'look for the comment line naming the CPU the program is for
        Dim FileLine As Object
        TargetCPU = ""
        Using MyReader As New System.IO.StreamReader(FileName)
            Do
                FileLine = MyReader.ReadLine
                If FileLine IsNot Nothing Then
                    If Microsoft.VisualBasic.Left(FileLine, 1) = ";" Then
                        If InStr(1, FileLine, "PIC") <> 0 Then TargetCPU = Microsoft.VisualBasic.Right(FileLine, Len(FileLine) - 1)
                    End If
                End If
            Loop Until FileLine Is Nothing
        End Using
        ' Replaces the status text; LoadHexFilePackets, which runs next, appends to it.
        FormBootLoader.RichTextBoxStatus.Text = "CPU: " & TargetCPU & vbCrLf
    End Sub

    ''' <summary>
    ''' In each Intel HEX record, characters 2–3 give the byte count, 4–7 the address and 8–9 the
    ''' record type, and data starts at character 10. Records are split into packets of at most 8
    ''' bytes.
    ''' </summary>
    Private Sub LoadHexFilePackets(ByVal FileName As String)
        Dim FileLine As String
        Dim PacketLength As Integer, i As Integer, j As Integer
        Dim PacketAddress As Integer = 0
        Dim HighAddressSkipFlag As Boolean = False

        FormBootLoader.RichTextBoxStatus.Text &= "Calculating number of packets to send...." & vbCrLf
        ' Packets are numbered from 1, so PacketTotal starts at 1 and is reduced by one after the
        ' last record, leaving the packet count.
        PacketTotal = 1
        Using MyReader As New System.IO.StreamReader(FileName)
            Do
                FileLine = MyReader.ReadLine
                ' At end of file ReadLine returns Nothing and Left gives an empty string, so
                ' nothing is parsed and the Until test ends the loop.
                If Microsoft.VisualBasic.Left(FileLine, 1) = ":" Then
                    If Strings.Mid(FileLine, 8, 2) = "04" Then
                        If CPUtype = SMALL Then
                        ElseIf CPUtype = BIG Then 'ignore if small CPU (with CPUtype=BIG then PacketAddress is already incremented by 2 from that of FormIspPass)
                            PacketAddress = HexToDecimal(Strings.Mid(FileLine, 10, 4))            'get high bytes of address
                            ' An upper address word above 2 sets HighAddressSkipFlag, and data
                            ' records are then dropped until a word of 2 or less clears it.
                            ' Accepted words become a length-0 page packet.
                            If PacketAddress > 2 Then HighAddressSkipFlag = True Else HighAddressSkipFlag = False
                            If Not HighAddressSkipFlag Then
                                ProgAddress(PacketTotal) = PacketAddress    'used as +2 to bring to par with FormISPpass=0
                                ProgData(PacketTotal, 0) = "new data page"
                                ProgDataLength(PacketTotal) = 0
                                PacketTotal += 1
                            End If
                        End If
                    ElseIf Strings.Mid(FileLine, 8, 2) = "00" And HighAddressSkipFlag = False Then  'normal code
                        PacketLength = HexToDecimal(Strings.Mid(FileLine, 2, 2))    'get packet length
                        If PacketLength < 9 Then            'keep from defining 16 bytes as length=8 & address of upper byte of data
                            ProgAddress(PacketTotal) = HexToDecimal(Strings.Mid(FileLine, 4, 4))
                            For i = 1 To PacketLength
                                ' Data byte i sits at character 8 + 2i, so byte 1 is read from
                                ' characters 10 and 11.
                                ProgData(PacketTotal, i) = HexToDecimal(Strings.Mid(FileLine, 8 + i * 2, 2))
                            Next
                            ProgDataLength(PacketTotal) = PacketLength
                            PacketTotal += 1
                        Else        'handle more than 8 bytes
                            ProgAddress(PacketTotal) = HexToDecimal(Strings.Mid(FileLine, 4, 4))    'first 8 bytes
                            For i = 1 To 8
                                ProgData(PacketTotal, i) = HexToDecimal(Strings.Mid(FileLine, 8 + i * 2, 2))
                            Next
                            ProgDataLength(PacketTotal) = 8
                            PacketTotal += 1
                            ' A 20-byte record at &H0100 gives packets at &H0100 and &H0108 with 8
                            ' bytes each, and at &H0110 with the last 4.
                            For j = 8 To PacketLength - 1 Step 8        'then up to 8 bytes a packet
                                ProgAddress(PacketTotal) = HexToDecimal(Strings.Mid(FileLine, 4, 4)) + j    'this address is +8 from the packet before
                                For i = j + 1 To Math.Min(j + 8, PacketLength)
                                    ProgData(PacketTotal, i - j) = HexToDecimal(Strings.Mid(FileLine, 8 + i * 2, 2))
                                Next
                                ProgDataLength(PacketTotal) = Math.Min(8, PacketLength - j)
                                PacketTotal += 1
                            Next
                        End If
                    End If
                End If
            Loop Until FileLine Is Nothing
        End Using
        PacketTotal -= 1
        FormBootLoader.RichTextBoxStatus.Text &= "Packet total: " & Str(PacketTotal) & vbCrLf
    End Sub

    ''' <summary>
    ''' Called for each valid frame in program mode. The request ID sets ProgramDataRequest, the end
    ''' ID sets ProgramDownLoadDone, and any other ID clears both flags.
    ''' </summary>
    Sub ProgramModeCANrx()
        If CANrxARBID = HexToDecimal("0055AA55") Then     'request for portion of program PPS wants
            ProgramDataRequest = True
        ElseIf CANrxARBID = HexToDecimal("005A5A5A") Then     'end of programming packet from PPS
            ProgramDownLoadDone = True
        Else
            ProgramDataRequest = False
            ProgramDownLoadDone = False
        End If
    End Sub
End Module
