''' <summary>
''' Each call goes to the driver named by InterfaceType. Any other value does nothing.
''' </summary>
Module CANcommon
    Sub OpenCANcoms()
        If InterfaceType = "ECOM" Then OpenCANcomsECOM() Else If InterfaceType = "ZaldarenUK" Then OpenCANcomsZaldarenUK()
    End Sub

    Sub CloseCANcoms()
        If InterfaceType = "ECOM" Then CloseCANcomsECOM() Else If InterfaceType = "ZaldarenUK" Then CloseCANcomsZaldarenUK()
    End Sub

    Sub ResetCOMs()
        If InterfaceType = "ECOM" Then ResetComsECOM() Else If InterfaceType = "ZaldarenUK" Then ResetCOMsZaldarenUK()
    End Sub

    Sub ReSyncComs()
        ' Only the ZaldarenUK interface needs a resync. For ECOM this does nothing.
        If InterfaceType <> "ECOM" Then
            If InterfaceType = "ZaldarenUK" Then ReSyncComsZaldarenUK()
        End If
    End Sub

    'do all this functions here, one function does all that's necessary when either SDO, BAM or normal data used
    Sub TransmitSingleCANmessageExtended()
        If InterfaceType = "ECOM" Then TransmitSingleCANmessageECOMextended() Else If InterfaceType = "ZaldarenUK" Then TransmitSingleCANmessageZaldarenUKextended()
        If COMstatus = True Then FormMain.TextBoxTXpacketCount.Text = CANtxPacketCount
    End Sub

    Sub TransmitSingleCANmessageStandard()
        If InterfaceType = "ECOM" Then TransmitSingleCANmessageECOMstandard() Else If InterfaceType = "ZaldarenUK" Then TransmitSingleCANmessageZaldarenUKstandard()
        If COMstatus = True Then FormMain.TextBoxTXpacketCount.Text = CANtxPacketCount
    End Sub

    ''' <summary>
    ''' Repeated transmission exists only for ZaldarenUK. For ECOM the call is ignored.
    ''' </summary>
    Sub TransmitRepeatCANmessage(ByVal Index As Integer, ByVal RepeatPeriod As Long)
        If InterfaceType <> "ECOM" Then
            If InterfaceType = "ZaldarenUK" Then TransmitRepeatCANmessageZaldarenUK(Index, RepeatPeriod)
        End If
    End Sub

    Sub CancelRepeatCANmessage(ByVal Index As Integer)
        If InterfaceType <> "ECOM" Then
            If InterfaceType = "ZaldarenUK" Then CancelRepeatCANmessageZaldarenUK(Index)
        End If
    End Sub

    Sub CheckCANrx()
        ' ZaldarenUK polling is skipped while ZaldarenCANrxBusy is set, so a new check never starts
        ' over one in progress.
        If InterfaceType = "ECOM" Then CheckECOMCANrx() Else If InterfaceType = "ZaldarenUK" Then If ZaldarenCANrxBusy = False Then CheckZaldarenUKCANrx()
    End Sub

    ''' <summary>
    ''' In program mode, received frames go only to the bootloader and the counter boxes are not
    ''' refreshed. BAM checking runs in both modes.
    ''' </summary>
    Sub ProcessCANrx() 'called from formmain every time timer tick occurs***timer1 is every 200 ms
        If InProgramMode Then
            If CANrxValid Then BootLoader.ProgramModeCANrx()
        Else
            With FormMain
                .TextBoxRXpacketCount.Text = CANrxPacketCount
                .TextBoxTXpacketCount.Text = CANtxPacketCount
                .TextBoxRXerrorCount.Text = CANrxErrors
                .TextBoxTXerrorCount.Text = CANtxErrors
            End With
        End If
        CheckBAMmessages()
    End Sub

    ''' <summary>
    ''' Sends the profile tables as a J1939 broadcast announce frame followed by data frames.
    ''' </summary>
    Sub DownLoadConfigToCANbridge() 'special config just for CANbridge
        Dim DataBytes(346) As Integer
        Dim Index As Integer            'used to index the DataBytes array
        Dim Bank As Integer             'used to indicate what bank the config parameters is currently stored in
        Dim TotalNumberOfBanks As Integer         'used to indicate how many banks need to be downloaded
        Dim i As Integer

        DownLoadInProgress = True
        For Bank = 0 To EE_PROFILE_LENGTH
            DataBytes(Bank) = profileEE(Bank, 0)
        Next Bank
        For Bank = 0 To EE_PROFILE_LENGTH
            DataBytes(Bank + EE_PROFILE_LENGTH) = profileEE(Bank, 1)
        Next Bank
        ' This gives 49 frames of 7 bytes, 343 bytes in all, which covers the 336 bytes announced
        ' in the size field.
        TotalNumberOfBanks = Int(7 * 7 - 1) + 1

        'initial set up BAM request to send lengthy data to CAN bridge module
        CANtxData(0) = &H20
        CANtxData(1) = &H50
        CANtxData(2) = &H1
        CANtxData(3) = TotalNumberOfBanks
        CANtxData(4) = &HFF
        CANtxData(5) = &HF0
        CANtxData(6) = &HFF
        CANtxData(7) = &H0
        CANtxPriority = 24         'only 24 for this
        CANtxPGN = &HECFF
        CANtxSourceAddress = 0
        CANtxDataLength = 8

        TransmitSingleCANmessageExtended()
        DelayMs(2)
        'send lengthy data
        Index = 0
        For Bank = 1 To TotalNumberOfBanks
            ' Each data frame starts with its sequence number, counting from 1, followed by 7
            ' payload bytes.
            CANtxData(0) = Bank
            For i = 1 To 7
                CANtxData(i) = DataBytes(Index)
                Index = Index + 1
            Next
            CANtxPriority = 24         'only 24 for this
            CANtxPGN = &HEBFF
            CANtxSourceAddress = 0
            CANtxDataLength = 8

            TransmitSingleCANmessageExtended()
            DelayMs(2)
        Next Bank
        DownLoadInProgress = False
    End Sub

    ''' <summary>
    ''' Asks the module to send PGN &amp;HFFF0. The PGN is carried low byte first in three data
    ''' bytes.
    ''' </summary>
    Sub RequestConfigFromCANbridge() 'special config just for CANbridge
        CANtxPriority = 24         'only 24 for this
        CANtxPGN = &HEAFF
        CANtxSourceAddress = 0           'SOLO ASK
        CANtxDataLength = 3
        CANtxData(0) = &HF0              '  SOLO DESTINATION 
        CANtxData(1) = &HFF
        CANtxData(2) = 0

        TransmitSingleCANmessageExtended()
    End Sub

    'profile broadcast being received from the CANbridge
    Private BAMdata(255 * 7) As Byte
    Private BAMpacketTotal As Integer
    Private BAMinProgress As Boolean

    ''' <summary>
    ''' Receives the broadcast that the module sends in reply to RequestConfigFromCANbridge, in the
    ''' layout DownLoadConfigToCANbridge sends: an announce frame for PGN FFF0, then numbered data
    ''' frames of 7 bytes. Bytes 0 to 167 are column 0 of profileEE and bytes 168 to 335 column 1.
    ''' </summary>
    Sub CheckBAMmessages()
        Dim i As Integer

        If (CANrxPGN And &HFF00) = &HEC00 And CANrxData(0) = &H20 And CANrxData(5) = &HF0 And CANrxData(6) = &HFF And CANrxData(7) = 0 Then
            BAMpacketTotal = CANrxData(3)
            BAMinProgress = True
        ElseIf (CANrxPGN And &HFF00) = &HEB00 And BAMinProgress Then
            If CANrxData(0) >= 1 And CANrxData(0) <= BAMpacketTotal Then
                For i = 1 To 7
                    BAMdata((CANrxData(0) - 1) * 7 + i - 1) = CANrxData(i)
                Next
            End If
            If CANrxData(0) = BAMpacketTotal Then
                BAMinProgress = False
                For i = 0 To EE_PROFILE_LENGTH - 1
                    profileEE(i, 0) = BAMdata(i)
                    profileEE(i, 1) = BAMdata(i + EE_PROFILE_LENGTH)
                Next
                ConfigRXd = True
                With FormMain
                    .TimerTimeout.Enabled = False
                    .LabelStatus.Text = "Upload from CANbridge complete."
                    .ButtonUpLoadFromCANbridge.Enabled = True
                    .UpdateConfigDisplay()
                End With
            End If
        End If
    End Sub
End Module
