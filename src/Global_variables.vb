''' <summary>
''' Holds the program-wide state shared by the CAN code: port and timeout flags, counters, a ring
''' buffer of received messages kept as parallel arrays indexed by shared in and out pointers, the
''' current received and to-be-sent message, and EEPROM download state.
''' </summary>
Module Global_variables

    ''' <summary>
    ''' Array bounds in these declarations are upper indices, so each FIFO array holds CANRXFIFOSIZE
    ''' plus one entries, 0 to 1000.
    ''' </summary>
    Public Const CANRXFIFOSIZE As Integer = 1000

    Public COMstatus As Boolean
    Public GPtimeout As Boolean


    'CANbridge CAN rx/tx global variables
    Public ErrorCount As Integer
    Public ZaldarenCANtxBusy As Boolean
    Public ZaldarenCANrxBusy As Boolean
    Public ZaldarenCANRxTimeStamp As Long
    Public ZaldarenCANRxTimeStampStart As Long
    Public RXpacketLength As Integer
    Public ReSyncTimeOut As Boolean


    'CANbridge usb data packet
    Public RXpacket(100) As Byte
    Public RXtemp() As Byte

    'CAN rx FIFO buffer
    Public FIFOCANrxARBID(CANRXFIFOSIZE) As Long
    Public FIFOCANrxPGN(CANRXFIFOSIZE) As Long
    Public FIFOCANrxPriority(CANRXFIFOSIZE) As Byte
    Public FIFOCANrxSourceAddress(CANRXFIFOSIZE) As Byte
    Public FIFOCANrxDataLength(CANRXFIFOSIZE) As Byte
    ''' <summary>
    ''' The second index runs 0 to 8, though eight data bytes per entry are stored.
    ''' </summary>
    Public FIFOCANrxData(CANRXFIFOSIZE, 8) As Byte
    Public FIFOCANrxPacketType(CANRXFIFOSIZE) As String
    Public FIFOCANrxErrors(CANRXFIFOSIZE) As Byte
    Public FIFOCANtxErrors(CANRXFIFOSIZE) As Byte
    Public FIFOCANrxStatus(CANRXFIFOSIZE) As Byte
    Public FIFOCANrxTimeStamp(CANRXFIFOSIZE) As Long
    ''' <summary>
    ''' Equal in and out pointers mean the buffer is empty; both wrap to 0 after passing
    ''' CANRXFIFOSIZE.
    ''' </summary>
    Public FIFOCANrxInPointer As Integer
    Public FIFOCANrxOutPointer As Integer
    Public FIFOlevel As Integer

    Public CANrxFIFOstatus As Byte


    'rx CAN message variables
    Public CANrxARBID As Long
    Public CANrxPGN As Long
    Public CANrxPriority As Byte
    Public CANrxSourceAddress As Byte
    Public CANrxDataLength As Byte
    Public CANrxData(8) As Byte
    Public CANrxPacketType As String
    ''' <summary>
    ''' Set to &amp;HFF when a message was pulled from the buffer and to 0 when it was empty.
    ''' </summary>
    Public CANrxValid As Byte
    Public CANrxErrors As Byte
    Public CANtxErrors As Byte
    Public CANrxStatus As Byte
    Public CANrxTimeStamp As Long
    Public CANrxPacketCount As Long
    Public CANtxPacketCount As Long
    Public CANrxCheckSumErrors As Long

    'tx CAN message variables
    'Extended
    Public CANtxPGN As Long
    Public CANtxPriority As Byte
    Public CANtxSourceAddress As Byte
    'Standard
    Public CANtxStandardID As Integer
    'Both
    Public CANtxDataLength As Byte
    Public CANtxData(8) As Byte

    Public InterfaceType As String

    ' EEPROM variables
    Public DownLoadInProgress As Boolean
    Public Const EE_PROFILE_LENGTH As Integer = 168
    ''' <summary>
    ''' Dimensions 168 and 2 give 169 rows of three bytes.
    ''' </summary>
    Public profileEE(EE_PROFILE_LENGTH, 2) As Byte
    Public ConfigRXd As Boolean
    Public DownLoadFileName As String

    ' Timer running and ESC -> CAN message in progress
    Public InProgramMode As Boolean

End Module
