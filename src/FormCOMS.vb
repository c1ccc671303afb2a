''' <summary>
''' Loads the stored bridge settings into a dialog where the user chooses between an ECOM interface
''' and a serial-port Zaldaren UK interface, along with their communication parameters, and then
''' saves the choices. On load, each value is read with GetSetting, falling back to a default, and
''' matched against fixed combo-box lists. CurrentCOMport is shared by the load, the port scan and
''' the port-selection handler, so it must be read before CheckForAvailableCOMports runs. Apply
''' saves only the fields of the selected interface and sets InterfaceType before closing. Cancel
''' closes without saving.
''' </summary>
Public Class FormCOMS
    Dim CurrentCOMport As String
    Dim USBbaudRate As String
    Dim CANbaudRate As String
    Dim CANtoUSBpacketLength As String
    Private Sub FormCOMS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DetectECOMdevices()

        ' The "COM1" default appears only in the text box, because CheckForAvailableCOMports never
        ' lists COM1 and so cannot select it.
        CurrentCOMport = GetSetting("CANbridge config", "Settings", "USB Com Port", "COM1")
        TextBoxCurrentCOMport.Text = CurrentCOMport


        ' This must run after CurrentCOMport is read, because the scan uses that value to
        ' preselect the matching port.
        CheckForAvailableCOMports()

        ComboBoxUSBbaudRate.Items.Add("57600")
        ComboBoxUSBbaudRate.Items.Add("256000")
        ComboBoxUSBbaudRate.Items.Add("512000")
        ComboBoxUSBbaudRate.Items.Add("1024000")
        USBbaudRate = GetSetting("CANbridge config", "Settings", "USB Baud Rate", "512000")
        ' Each index follows the order of the Items.Add calls above. A stored rate outside these
        ' four leaves the list with nothing selected.
        Select Case USBbaudRate
            Case "57600"
                ComboBoxUSBbaudRate.SelectedIndex = 0
            Case "256000"
                ComboBoxUSBbaudRate.SelectedIndex = 1
            Case "512000"
                ComboBoxUSBbaudRate.SelectedIndex = 2
            Case "1024000"
                ComboBoxUSBbaudRate.SelectedIndex = 3
        End Select

        ' The key spelling "PAcket" must match the one in ButtonApply_Click exactly, or the saved
        ' value would never be read back. The value is kept as text and is not checked as a
        ' number.
        CANtoUSBpacketLength = GetSetting("CANbridge config", "Settings", "CAN To USB Data PAcket Length", "22")
        TextBoxDataPacketLength.Text = CANtoUSBpacketLength

        ComboBoxUkCANbaudRate.Items.Add("125K")
        ComboBoxUkCANbaudRate.Items.Add("250K")
        ComboBoxUkCANbaudRate.Items.Add("500K")
        ComboBoxUkCANbaudRate.Items.Add("1Mb")

        ComboBoxEcomCANbaudRate.Items.Add("125K")
        ComboBoxEcomCANbaudRate.Items.Add("250K")
        ComboBoxEcomCANbaudRate.Items.Add("500K")
        ComboBoxEcomCANbaudRate.Items.Add("1Mb")

        CANbaudRate = GetSetting("CANbridge config", "Settings", "CAN Baud Rate", "250K")
        ' The ECOM and Zaldaren UK interfaces share one "CAN Baud Rate" setting, so both lists get
        ' the same index. Any other value is shown as-is, and both lists are left unselected.
        Select Case CANbaudRate
            Case "125K"
                ComboBoxUkCANbaudRate.SelectedIndex = 0
                ComboBoxEcomCANbaudRate.SelectedIndex = 0
            Case "250K"
                ComboBoxUkCANbaudRate.SelectedIndex = 1
                ComboBoxEcomCANbaudRate.SelectedIndex = 1
            Case "500K"
                ComboBoxUkCANbaudRate.SelectedIndex = 2
                ComboBoxEcomCANbaudRate.SelectedIndex = 2
            Case "1Mb"
                ComboBoxUkCANbaudRate.SelectedIndex = 3
                ComboBoxEcomCANbaudRate.SelectedIndex = 3
            Case Else
                MsgBox(CANbaudRate)
        End Select

        ComboBoxCANtermintion.Items.Add("Disabled")
        ComboBoxCANtermintion.Items.Add("Enabled")
        ' Any stored value other than exactly "Enabled" shows as Disabled.
        If GetSetting("CANbridge config", "Settings", "Zaldaren UK Dongle Terminator", "Enabled") = "Enabled" Then
            ComboBoxCANtermintion.SelectedIndex = 1
        Else
            ComboBoxCANtermintion.SelectedIndex = 0
        End If


        ' Any value other than "ECOM" selects the UK interface, and that includes the "Zaldaren
        ' UK" string that Apply saves.
        If GetSetting("CANbridge config", "Settings", "Interface Type", "ECOM") = "ECOM" Then

            RadioButtonECOM.Checked = True
        Else
            RadioButtonZaldarenUK.Checked = True
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the port list and preselects CurrentCOMport. CounterCOMname counts the added items
    ''' from 1, so a match at count n means index n-1. For example, with ports COM1, COM3 and COM5
    ''' and a current port of COM5, COM1 is skipped, COM3 gets count 1 and COM5 gets count 2, which
    ''' selects index 1.
    ''' </summary>
    Sub CheckForAvailableCOMports()
        Dim CounterCOMname As Integer = 0
        Dim CounterMatchingCOMnumber As Integer = 0

        ComboBoxCOMports.Items.Clear()
        For Each COMname As String In My.Computer.Ports.SerialPortNames
            If COMname <> "COM1" Then
                CounterCOMname = CounterCOMname + 1
                ComboBoxCOMports.Items.Add(COMname)
                If COMname = CurrentCOMport Then
                    CounterMatchingCOMnumber = CounterCOMname
                End If
            End If
        Next COMname

        ' A zero count means no port matched, so the cleared list stays unselected and the text
        ' box keeps the stored port.
        If CounterMatchingCOMnumber > 0 Then
            ' Setting SelectedIndex raises ComboBoxCOMports_SelectedIndexChanged, which writes the
            ' same port back into the text box and CurrentCOMport.
            ComboBoxCOMports.SelectedIndex = CounterMatchingCOMnumber - 1
        End If


    End Sub

    ''' <summary>
    ''' This handler runs whenever the button is checked or unchecked, and it does not look at
    ''' Checked.
    ''' </summary>
    Private Sub RadioButtonECOM_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonECOM.CheckedChanged
        GroupBoxECOMcommunications.Visible = True
        GroupBoxZaldarenUKcommunications.Visible = False
    End Sub

    Private Sub RadioButtonZaldarenUK_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonZaldarenUK.CheckedChanged
        GroupBoxECOMcommunications.Visible = False
        GroupBoxZaldarenUKcommunications.Visible = True
    End Sub

    Private Sub ButtonECOMscan_Click(sender As Object, e As EventArgs) Handles ButtonECOMscan.Click

        DetectECOMdevices()

    End Sub

    Private Sub ButtonRefreshCOMports_Click(sender As Object, e As EventArgs) Handles ButtonRefreshCOMports.Click

        CheckForAvailableCOMports()

    End Sub

    Private Sub ButtonApply_Click(sender As Object, e As EventArgs) Handles ButtonApply.Click

        ' The UK branch saves the port from the text box rather than the combo, so a port that was
        ' never matched in the scan is still kept.
        If RadioButtonECOM.Checked = True Then
            SaveSetting("CANbridge config", "Settings", "Interface Type", "ECOM")
            SaveSetting("CANbridge config", "Settings", "ECOM Serial Number", ComboBoxECOMselect.Text)
            SaveSetting("CANbridge config", "Settings", "CAN Baud Rate", ComboBoxEcomCANbaudRate.Text)
            InterfaceType = "ECOM"
            ' Val reads only the leading numeric part of the text, so text that does not start
            ' with a number gives 0.
            SelectedECOMserialNumber = Val(ComboBoxECOMselect.Text)
        Else
            SaveSetting("CANbridge config", "Settings", "Interface Type", "Zaldaren UK")
            SaveSetting("CANbridge config", "Settings", "USB Com Port", TextBoxCurrentCOMport.Text)
            SaveSetting("CANbridge config", "Settings", "USB Baud Rate", ComboBoxUSBbaudRate.Text)
            SaveSetting("CANbridge config", "Settings", "CAN To USB Data PAcket Length", TextBoxDataPacketLength.Text)
            ' Both branches write the same "CAN Baud Rate" key, so the last interface applied
            ' decides the rate for both.
            SaveSetting("CANbridge config", "Settings", "CAN Baud Rate", ComboBoxUkCANbaudRate.Text)
            SaveSetting("CANbridge config", "Settings", "Zaldaren UK Dongle Terminator", ComboBoxCANtermintion.Text)
            ' The stored string is "Zaldaren UK" but this value has no space.
            InterfaceType = "ZaldarenUK"
        End If

        Me.Close()

    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub ComboBoxEcomCANbaudRate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEcomCANbaudRate.SelectedIndexChanged

        ' Syncing runs only from the ECOM list to the UK list. Both lists were filled in the same
        ' order, so copying the index copies the rate.
        ComboBoxUkCANbaudRate.SelectedIndex = ComboBoxEcomCANbaudRate.SelectedIndex

    End Sub

    Private Sub ComboBoxCOMports_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCOMports.SelectedIndexChanged
        ' Apply saves the port from this text box, so picking a port here is what changes the
        ' saved port.
        TextBoxCurrentCOMport.Text = ComboBoxCOMports.Text
        CurrentCOMport = ComboBoxCOMports.Text
    End Sub
End Class
