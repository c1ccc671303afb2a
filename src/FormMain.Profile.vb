' Maps a two-column byte array, profileEE, onto the form's configuration controls. Column 0 serves
' CAN1 and the CAN1-to-CAN2 direction, and column 1 serves CAN2 and the CAN2-to-CAN1 direction.
' UpdateConfigDisplay decodes the bytes into controls, SetDefaultProfile fills the array with
' unused entries, and the control event handlers encode each user edit back into its bits, so the
' array is the state they all share. Bytes 0 to 7 hold the port settings, followed by 16 five-byte
' J1939 entries from byte 8 and 16 five-byte NMEA 2000 entries from byte 88. The upload and
' download buttons move the array to and from the bridge through RequestConfigFromCANbridge,
' DownLoadConfigToCANbridge and two timers.
Imports System.IO 'file reading/writing
Imports System.IO.Ports  'serial port 


Partial Public Class FormMain
    Inherits Form

    ''' <summary>
    ''' Reads every field of profileEE and sets the matching control, so it is the inverse of the
    ''' handlers further down; a change to the byte layout has to be made in both places.
    ''' </summary>
    Sub UpdateConfigDisplay()
        Dim i As Integer
        Dim j As Integer
        Dim Value As Long
        Dim TempData As Integer
        ' A failing assignment is skipped and the next field is still shown, for example a
        ' SelectedIndex beyond a combo box's item count.
        On Error Resume Next

        ' Bit 0 of byte 0 set means termination off, so the check box shows the inverted bit and a
        ' zeroed profile shows termination on.
        If (profileEE(0, 0) And 1) = 1 Then
            CheckBoxCANterm1.Checked = False
        Else
            CheckBoxCANterm1.Checked = True
        End If

        ' Same inverted reading for port 2, held in column 1.
        If (profileEE(0, 1) And 1) = 1 Then
            CheckBoxCANterm2.Checked = False
        Else
            CheckBoxCANterm2.Checked = True
        End If

        ' The low nibble of byte 1 is the baud rate index: 0 to 2 select the matching item and 3
        ' to 15 fall back to item 0. Setting SelectedIndex raises the Handles handler below, which
        ' rewrites the nibble from the new index when the index actually changes.
        Select Case profileEE(1, 0) And 15
            Case 0
                ComboBoxBaud1.SelectedIndex = 0
            Case 1
                ComboBoxBaud1.SelectedIndex = 1
            Case 2
                ComboBoxBaud1.SelectedIndex = 2
            Case Else
                ComboBoxBaud1.SelectedIndex = 0
        End Select

        ' Same decoding for port 2 in column 1.
        Select Case (profileEE(1, 1) And 15)
            Case 0
                ComboBoxBaud2.SelectedIndex = 0
            Case 1
                ComboBoxBaud2.SelectedIndex = 1
            Case 2
                ComboBoxBaud2.SelectedIndex = 2
            Case Else
                ComboBoxBaud2.SelectedIndex = 0
        End Select

        ' The low three bits of byte 3 give the data flow option, 0 to 7; the data flow handler,
        ' when attached, also shows or hides the rule group boxes for that column.
        TempData = profileEE(3, 0) And 7
        ComboBoxDataFlowOption(0).SelectedIndex = TempData 'data flow can1 to can2

        TempData = profileEE(3, 1) And 7
        ComboBoxDataFlowOption(1).SelectedIndex = TempData 'data flow can2 to can1

        ' Bytes 4 and 5 keep their rule option in the low two bits, giving indexes 0 to 3.
        TempData = profileEE(4, 0) And 3
        ComboBoxJ1939rules(0).SelectedIndex = TempData 'j1939 rules option for can1 to can2

        TempData = profileEE(4, 1) And 3
        ComboBoxJ1939rules(1).SelectedIndex = TempData 'j1939 rules option for can2 to can1

        TempData = profileEE(5, 0) And 3
        ComboBoxNMEArules(0).SelectedIndex = TempData 'nmea2000 rules option for can1 to can2

        TempData = profileEE(5, 1) And 3
        ComboBoxNMEArules(1).SelectedIndex = TempData 'nmea2000 rules option for can2 to can1

        ' Bytes 6 and 7 are shown as plain numbers, so 255 appears as 255 here, unlike the table
        ' SA fields below, where 255 means blank.
        TextBoxSAexisting(0).Text = profileEE(6, 0) 'exsisting SA for SA shift rule can1 to can2 
        TextBoxSAexisting(1).Text = profileEE(6, 1) 'exsisting SA for SA shift rule can2 to can1

        TextBoxSAnew(0).Text = profileEE(7, 0) 'new SA for SA shift rule can1 to can2
        TextBoxSAnew(1).Text = profileEE(7, 1) 'new SA for SA shift rule can2 to can1

        ' Each J1939 entry j starts at byte i = 8 + 5j: i+1 and i+2 hold the PGN high and low
        ' bytes, i+3 the source address and i+4 the flags, so entry 2 uses bytes 18 to 22.
        For j = 0 To 15
            'j1939 SA 
            i = 8 + (j * 5)
            ' 255 is the unused marker for an SA and is shown as an empty box.
            If profileEE(i + 3, 0) = 255 Then
                TextBoxCAN1to2J1939SA(j).Text = ""
            Else
                TextBoxCAN1to2J1939SA(j).Text = profileEE(i + 3, 0)
            End If

            'j1939 PGN
            If ((profileEE(i, 0) = 255) And (profileEE(i + 1, 0) = 255) And (profileEE(i + 2, 0) = 255)) Then
                TextBoxCAN1to2J1939PGN(j).Text = ""
            Else
                ' Only bytes i+1 and i+2 build the value; byte i counts only in the blank test.
                ' Example: 254 and 238 give 254*256 + 238 = 65262.
                Value = profileEE(i + 1, 0)
                Value = Value * 256
                Value = Value + profileEE(i + 2, 0)
                TextBoxCAN1to2J1939PGN(j).Text = Value
            End If

            'j1939 accept/reject option
            i = 12 + (j * 5)
            ' i now points to the flag byte, 12 + 5j or i+4 of the entry; bit 0 set means accept.
            If (profileEE(i, 0) And 1) = 1 Then
                RadioButtonCAN1to2J1939accept(j).Checked = True
            Else
                RadioButtonCAN1to2J1939reject(j).Checked = True
            End If

        Next

        ' Same decoding as the loop above, reading column 1 for the CAN2 to CAN1 table.
        For j = 0 To 15
            'j1939 SA 
            i = 8 + (j * 5)
            If profileEE(i + 3, 1) = 255 Then
                TextBoxCAN2to1J1939SA(j).Text = ""
            Else
                TextBoxCAN2to1J1939SA(j).Text = profileEE(i + 3, 1)
            End If

            'j1939 PGN
            If ((profileEE(i, 1) = 255) And (profileEE(i + 1, 1) = 255) And (profileEE(i + 2, 1) = 255)) Then
                TextBoxCAN2to1J1939PGN(j).Text = ""
            Else
                Value = profileEE(i + 1, 1)
                Value = Value * 256
                Value = Value + profileEE(i + 2, 1)
                TextBoxCAN2to1J1939PGN(j).Text = Value
            End If

            'j1939 accept/reject option
            i = 12 + (j * 5)
            If (profileEE(i, 1) And 1) = 1 Then
                RadioButtonCAN2to1J1939accept(j).Checked = True
            Else
                RadioButtonCAN2to1J1939reject(j).Checked = True
            End If

        Next


        ' NMEA entries start at byte 88 + 5j, after the 80 bytes of the 16 J1939 entries. The PGN
        ' takes three bytes because values above 65535 need a seventeenth bit, held in bit 0 of
        ' byte i.
        For j = 0 To 15
            'nmea address
            i = 88 + (j * 5)
            If (profileEE(i + 3, 0) = 255) Then
                TextBoxCAN1to2NMEaSA(j).Text = ""
            Else
                TextBoxCAN1to2NMEaSA(j).Text = profileEE(i + 3, 0)
            End If

            'nmea PGN
            If ((profileEE(i, 0) = 255) And (profileEE(i + 1, 0) = 255) And (profileEE(i + 2, 0) = 255)) Then
                TextBoxCAN1to2NMEaPGN(j).Text = ""
            Else
                ' Example: bytes 1, 241 and 18 give ((1*256) + 241)*256 + 18 = 127250; the other
                ' bits of byte i are dropped.
                Value = profileEE(i, 0) And 1
                Value = Value * 256
                Value = Value + profileEE(i + 1, 0)
                Value = Value * 256
                Value = Value + profileEE(i + 2, 0)
                TextBoxCAN1to2NMEaPGN(j).Text = Value
            End If

            ' Byte 92 + 5j, i+4 of the entry, is the flag byte: bit 0 accept, bit 1 set for fast
            ' packet off, bits 2 to 4 the retransmit ratio index.
            i = 92 + (j * 5)
            'nmea accept/reject option, low nibble in byte
            If (profileEE(i, 0) And 1) = 1 Then
                RadioButtonCAN1to2NMEaAccept(j).Checked = True
            Else
                RadioButtonCAN1to2NMEaReject(j).Checked = True
            End If

            'can1 to can2 nmea retransmit
            i = 92 + (j * 5)
            ' The check box shows bit 1 inverted, so the default flag byte 0 shows fast packet
            ' checked.
            If ((profileEE(i, 0) And 2) = 2) Then
                CheckBoxCAN1to2NMEaFastPacket(j).Checked = False
            Else
                CheckBoxCAN1to2NMEaFastPacket(j).Checked = True
            End If

            i = 92 + (j * 5)
            ' Mask 28 keeps bits 2 to 4 and dividing by 4 shifts them down, so flag byte 9 gives
            ' 8/4 = index 2. The masked value is a multiple of 4, so the division stays whole.
            TempData = (profileEE(i, 0) And 28)
            TempData = TempData / 4
            ComboBoxCAN1to2NMEaReTXRatio(j).SelectedIndex = TempData

        Next

        ' Same decoding for column 1, the CAN2 to CAN1 NMEA table.
        For j = 0 To 15
            'nmea address
            i = 88 + (j * 5)
            If (profileEE(i + 3, 1) = 255) Then
                TextBoxCAN2to1NMEaSA(j).Text = ""
            Else
                TextBoxCAN2to1NMEaSA(j).Text = profileEE(i + 3, 1)
            End If

            'nmea PGN
            If ((profileEE(i, 1) = 255) And (profileEE(i + 1, 1) = 255) And (profileEE(i + 2, 1) = 255)) Then
                TextBoxCAN2to1NMEaPGN(j).Text = ""
            Else
                Value = profileEE(i, 1) And 1
                Value = Value * 256
                Value = Value + profileEE(i + 1, 1)
                Value = Value * 256
                Value = Value + profileEE(i + 2, 1)
                TextBoxCAN2to1NMEaPGN(j).Text = Value
            End If

            i = 92 + (j * 5)
            'nmea accept/reject option, low nibble in byte
            If (profileEE(i, 1) And 1) = 1 Then
                RadioButtonCAN2to1NMEaAccept(j).Checked = True
            Else
                RadioButtonCAN2to1NMEaReject(j).Checked = True
            End If

            'can2 to can1 nmea retransmit
            i = 92 + (j * 5)
            If ((profileEE(i, 1) And 2) = 2) Then
                CheckBoxCAN2to1NMEaFastPacket(j).Checked = False
            Else
                CheckBoxCAN2to1NMEaFastPacket(j).Checked = True
            End If

            i = 92 + (j * 5)
            TempData = (profileEE(i, 1) And 28)
            TempData = TempData / 4
            ComboBoxCAN2to1NMEaReTXRatio(j).SelectedIndex = TempData

        Next
    End Sub


    ''' <summary>
    ''' The profile of a new module: termination on, the first baud rate, all messages in both
    ''' directions, and every J1939 and NMEA 2000 entry unused (PGN and SA bytes 255, flags 0).
    ''' </summary>
    Sub SetDefaultProfile()
        Dim i As Integer
        Dim j As Integer

        ' Both columns get identical defaults.
        For j = 0 To 1
            For i = 0 To 7
                ' Zero in bytes 0 to 7 gives termination on, baud index 0, data flow option 0,
                ' rule options 0 and both SA shift bytes 0.
                profileEE(i, j) = 0
            Next i
            ' A single five-byte stride from byte 8 covers both tables, because both use five-byte
            ' entries and the NMEA table starts straight after the J1939 one at byte 88.
            For i = 8 To EE_PROFILE_LENGTH - 1 Step 5
                profileEE(i, j) = 255
                profileEE(i + 1, j) = 255
                profileEE(i + 2, j) = 255
                profileEE(i + 3, j) = 255
                ' A flag byte of 0 decodes as reject, fast packet checked and retransmit index 0.
                profileEE(i + 4, j) = 0
            Next i
        Next j
    End Sub

    ''' <summary>
    ''' DownLoadConfigToCANbridge runs to its end before the status is set to complete, and the
    ''' button stays disabled while it runs.
    ''' </summary>
    Private Sub ButtonDownLoadToCANbridge_Click(sender As Object, e As EventArgs) Handles ButtonDownLoadToCANbridge.Click
        ButtonDownLoadToCANbridge.Enabled = False
        LabelStatus.Text = "Downloading to CANbridge..."
        DownLoadConfigToCANbridge()
        LabelStatus.Text = "Download complete."
        ButtonDownLoadToCANbridge.Enabled = True
    End Sub

    ''' <summary>
    ''' Clearing ConfigRXd makes the request timer keep asking the bridge for the configuration, and
    ''' TimerTimeout starts at the same time; the upload button is left disabled here.
    ''' </summary>
    Private Sub ButtonUpLoadFromCANbridge_Click(sender As Object, e As EventArgs) Handles ButtonUpLoadFromCANbridge.Click
        ButtonUpLoadFromCANbridge.Enabled = False
        LabelStatus.Text = "Uploading from CANbridge..."
        TimerTimeout.Enabled = True
        ConfigRXd = False
        TimerRequestConfig.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends one request per tick while ConfigRXd is False, so the request repeats at the timer
    ''' interval until an answer is flagged, then the timer stops itself.
    ''' </summary>
    Private Sub TimerRequestConfig_Tick(sender As Object, e As EventArgs) Handles TimerRequestConfig.Tick
        If ConfigRXd = False Then
            RequestConfigFromCANbridge()
        Else
            TimerRequestConfig.Enabled = False
        End If
    End Sub

    Private Sub FirmwareUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FirmwareUpdateToolStripMenuItem.Click
        ' Show opens the boot loader form modelessly, so this form stays usable.
        FormBootLoader.Show()
    End Sub

    ''' <summary>
    ''' Writes the inverted encoding that UpdateConfigDisplay reads: checked clears bit 0 with mask
    ''' 254, unchecked sets it, and the other bits of byte 0 are unchanged.
    ''' </summary>
    Private Sub CheckBoxCANterm1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCANterm1.CheckedChanged
        If CheckBoxCANterm1.Checked = True Then
            profileEE(0, 0) = profileEE(0, 0) And 254
        Else
            profileEE(0, 0) = profileEE(0, 0) Or 1
        End If
    End Sub

    ''' <summary>
    ''' Same encoding for port 2 in column 1.
    ''' </summary>
    Private Sub CheckBoxCANterm2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCANterm2.CheckedChanged
        If CheckBoxCANterm2.Checked = True Then
            profileEE(0, 1) = profileEE(0, 1) And 254
        Else
            profileEE(0, 1) = profileEE(0, 1) Or 1
        End If
    End Sub

    ''' <summary>
    ''' Mask 240 clears the low nibble and keeps the upper one, and index 1 then adds 1, so byte 1 =
    ''' &amp;H35 with index 1 becomes &amp;H31.
    ''' </summary>
    Private Sub ComboBoxBaud1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBaud1.SelectedIndexChanged
        Select Case ComboBoxBaud1.SelectedIndex
            Case 0
                profileEE(1, 0) = (profileEE(1, 0) And 240)
            Case 1
                profileEE(1, 0) = (profileEE(1, 0) And 240)
                profileEE(1, 0) += 1
        End Select
    End Sub

    ''' <summary>
    ''' Same encoding for port 2 in column 1.
    ''' </summary>
    Private Sub ComboBoxBaud2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxBaud2.SelectedIndexChanged
        Select Case ComboBoxBaud2.SelectedIndex
            Case 0
                profileEE(1, 1) = (profileEE(1, 1) And 240)
            Case 1
                profileEE(1, 1) = (profileEE(1, 1) And 240)
                profileEE(1, 1) += 1
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves both data flow combo boxes: Array.IndexOf turns the sender into its
    ''' column, 0 or 1. These handlers have no Handles clause, so they run only for controls
    ''' attached to them with AddHandler.
    ''' </summary>
    Sub ComboBoxDataFlowOption_selectedIndexChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim j As Integer = Array.IndexOf(ComboBoxDataFlowOption, (Sender))
        Dim TempData As Byte


        TempData = ComboBoxDataFlowOption(j).SelectedIndex
        ' Mask 248 clears the low three bits and keeps bits 3 to 7 before the index is added, so
        ' byte 9 with index 4 becomes 8 + 4 = 12.
        profileEE(3, j) = (profileEE(3, j) And 248)
        profileEE(3, j) += TempData

        ' Option 4 shows the J1939 and NMEA rules group and option 5 the SA shift group. Options 0
        ' to 3 hide both, and 6 or 7 leave visibility as it was.
        Select Case (ComboBoxDataFlowOption(j).SelectedIndex)
            Case Is = 0
                GroupBoxJ1939NMEArules(j).Visible = False
                GroupBoxSAshift(j).Visible = False
            Case Is = 1
                GroupBoxJ1939NMEArules(j).Visible = False
                GroupBoxSAshift(j).Visible = False
            Case Is = 2
                GroupBoxJ1939NMEArules(j).Visible = False
                GroupBoxSAshift(j).Visible = False
            Case Is = 3
                GroupBoxJ1939NMEArules(j).Visible = False
                GroupBoxSAshift(j).Visible = False
            Case Is = 4
                GroupBoxJ1939NMEArules(j).Visible = True
                GroupBoxSAshift(j).Visible = False
            Case Is = 5
                GroupBoxJ1939NMEArules(j).Visible = False
                GroupBoxSAshift(j).Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern for byte 4: mask 252 clears the two low bits before the index is added, and
    ''' index 2 shows GroupBoxJ1939rules for the column.
    ''' </summary>
    Sub ComboBoxJ1939rules_selectedIndexChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim j As Integer = Array.IndexOf(ComboBoxJ1939rules, (Sender))
        Dim TempData As Byte

        TempData = ComboBoxJ1939rules(j).SelectedIndex
        profileEE(4, j) = (profileEE(4, j) And 252)
        profileEE(4, j) += TempData

        Select Case (ComboBoxJ1939rules(j).SelectedIndex)
            Case Is = 0
                GroupBoxJ1939rules(j).Visible = False
            Case Is = 1
                GroupBoxJ1939rules(j).Visible = False
            Case Is = 2
                GroupBoxJ1939rules(j).Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' Byte 5 uses the same two-bit encoding, and index 2 shows GroupBoxNMEArules.
    ''' </summary>
    Sub ComboBoxNMEArules_selectedIndexChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim j As Integer = Array.IndexOf(ComboBoxNMEArules, (Sender))
        Dim TempData As Byte

        TempData = ComboBoxNMEArules(j).SelectedIndex
        profileEE(5, j) = (profileEE(5, j) And 252)
        profileEE(5, j) += TempData

        Select Case (ComboBoxNMEArules(j).SelectedIndex)
            Case Is = 0
                GroupBoxNMEArules(j).Visible = False
            Case Is = 1
                GroupBoxNMEArules(j).Visible = False
            Case Is = 2
                GroupBoxNMEArules(j).Visible = True
        End Select

    End Sub
    ''' <summary>
    ''' Val reads the leading number of the text, so an empty or non-numeric box stores 0, and And
    ''' &amp;HFF keeps the low byte, turning 300 into 44. This field has no blank marker.
    ''' </summary>
    Sub TextBoxSAexisting_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim j As Integer = Array.IndexOf(TextBoxSAexisting, (Sender))
        Dim TempData As Long

        TempData = Val(TextBoxSAexisting(j).Text)
        TempData = TempData And &HFF
        profileEE(6, j) = TempData
    End Sub

    ''' <summary>
    ''' Same conversion into byte 7, the new SA of the shift rule.
    ''' </summary>
    Sub TextBoxSAnew_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim j As Integer = Array.IndexOf(TextBoxSAnew, (Sender))
        Dim TempData As Long

        TempData = Val(TextBoxSAnew(j).Text)
        TempData = TempData And &HFF
        profileEE(7, j) = TempData
    End Sub

    ''' <summary>
    ''' The SA of entry k sits at byte 5k + 11, which is i+3 for i = 8 + 5k. An empty box stores 255
    ''' so UpdateConfigDisplay shows it blank; other text goes through Val and is cut to one byte.
    ''' </summary>
    Sub TextBoxCAN1to2J1939SA_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(TextBoxCAN1to2J1939SA, (Sender))
        Dim TempData As Long
        Dim j As Integer

        j = (k * 5) + 11
        If TextBoxCAN1to2J1939SA(k).Text = "" Then
            profileEE(j, 0) = 255
        Else
            TempData = Val(TextBoxCAN1to2J1939SA(k).Text)
            TempData = TempData And &HFF
            profileEE(j, 0) = TempData
        End If

    End Sub
    ''' <summary>
    ''' Column 1 counterpart for the CAN2 to CAN1 table.
    ''' </summary>
    Sub TextBoxCAN2to1J1939SA_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(TextBoxCAN2to1J1939SA, (Sender))
        Dim TempData As Long
        Dim j As Integer

        j = (k * 5) + 11
        If TextBoxCAN2to1J1939SA(k).Text = "" Then
            profileEE(j, 1) = 255
        Else
            TempData = Val(TextBoxCAN2to1J1939SA(k).Text)
            TempData = TempData And &HFF
            profileEE(j, 1) = TempData
        End If

    End Sub
    ''' <summary>
    ''' j = 5k + 9 is i+1 of the entry. A blank box writes 255 to the two PGN bytes only, and byte i
    ''' keeps what SetDefaultProfile or the loaded profile left there, which the blank test in
    ''' UpdateConfigDisplay also checks.
    ''' </summary>
    Sub TextBoxCAN1to2J1939PGN_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(TextBoxCAN1to2J1939PGN, (Sender))
        Dim TempData As Long
        Dim j As Integer

        j = (k * 5) + 9
        If TextBoxCAN1to2J1939PGN(k).Text = "" Then
            profileEE(j, 0) = 255
            profileEE(j + 1, 0) = 255
        Else
            TempData = Val(TextBoxCAN1to2J1939PGN(k).Text)
            ' Only the low 16 bits are kept, so 70000 is stored as 4464, while 65262 splits into
            ' 254 and 238.
            TempData = TempData And &HFFFF
            profileEE(j, 0) = (TempData And &HFF00) / 256
            profileEE(j + 1, 0) = (TempData And &HFF)
        End If
    End Sub

    ''' <summary>
    ''' Column 1 counterpart for the CAN2 to CAN1 table.
    ''' </summary>
    Sub TextBoxCAN2to1J1939PGN_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(TextBoxCAN2to1J1939PGN, (Sender))
        Dim TempData As Long
        Dim j As Integer

        j = (k * 5) + 9
        If TextBoxCAN2to1J1939PGN(k).Text = "" Then
            profileEE(j, 1) = 255
            profileEE(j + 1, 1) = 255
        Else
            TempData = Val(TextBoxCAN2to1J1939PGN(k).Text)
            TempData = TempData And &HFFFF
            profileEE(j, 1) = (TempData And &HFF00) / 256
            profileEE(j + 1, 1) = (TempData And &HFF)
        End If
    End Sub
    ''' <summary>
    ''' The flag byte of entry k is 5k + 12, and bit 0 set means accept. The accept and reject
    ''' handlers write the same bit in opposite senses, so whichever of the pair fires leaves the
    ''' bit matching the checked button.
    ''' </summary>
    Sub RadioButtonCAN1to2J1939accept_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(RadioButtonCAN1to2J1939accept, (Sender))
        Dim j As Integer

        j = (k * 5) + 12

        If RadioButtonCAN1to2J1939accept(k).Checked = True Then
            profileEE(j, 0) = profileEE(j, 0) Or 1
        Else
            profileEE(j, 0) = profileEE(j, 0) And 254
        End If
    End Sub
    ''' <summary>
    ''' Column 1 counterpart, same bit 0 rule.
    ''' </summary>
    Sub RadioButtonCAN2to1J1939accept_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(RadioButtonCAN2to1J1939accept, (Sender))
        Dim j As Integer

        j = (k * 5) + 12

        If RadioButtonCAN2to1J1939accept(k).Checked = True Then
            profileEE(j, 1) = profileEE(j, 1) Or 1
        Else
            profileEE(j, 1) = profileEE(j, 1) And 254
        End If
    End Sub
    ''' <summary>
    ''' Reject checked clears bit 0 and unchecked sets it, the mirror of the accept handler.
    ''' </summary>
    Sub RadioButtonCAN1to2J1939reject_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(RadioButtonCAN1to2J1939reject, (Sender))
        Dim j As Integer

        j = (k * 5) + 12

        If RadioButtonCAN1to2J1939reject(k).Checked = True Then
            profileEE(j, 0) = profileEE(j, 0) And 254
        Else
            profileEE(j, 0) = profileEE(j, 0) Or 1
        End If

    End Sub
    ''' <summary>
    ''' Column 1 counterpart of the reject rule.
    ''' </summary>
    Sub RadioButtonCAN2to1J1939reject_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(RadioButtonCAN2to1J1939reject, (Sender))
        Dim j As Integer

        j = (k * 5) + 12

        If RadioButtonCAN2to1J1939reject(k).Checked = True Then
            profileEE(j, 1) = profileEE(j, 1) And 254
        Else
            profileEE(j, 1) = profileEE(j, 1) Or 1
        End If

    End Sub
    ''' <summary>
    ''' The NMEA SA is at byte 5k + 91, i+3 of the entry that starts at 88 + 5k, and an empty box
    ''' stores 255.
    ''' </summary>
    Sub TextBoxCAN1to2NMEaSA_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(TextBoxCAN1to2NMEaSA, (Sender))
        Dim TempData As Long
        Dim j As Integer

        j = (k * 5) + 91
        If TextBoxCAN1to2NMEaSA(k).Text = "" Then
            profileEE(j, 0) = 255
        Else
            TempData = Val(TextBoxCAN1to2NMEaSA(k).Text)
            TempData = TempData And &HFF
            profileEE(j, 0) = TempData
        End If

    End Sub
    ''' <summary>
    ''' Column 1 counterpart for the CAN2 to CAN1 NMEA table.
    ''' </summary>
    Sub TextBoxCAN2to1NMEaSA_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(TextBoxCAN2to1NMEaSA, (Sender))
        Dim TempData As Long
        Dim j As Integer

        j = (k * 5) + 91
        If TextBoxCAN2to1NMEaSA(k).Text = "" Then
            profileEE(j, 1) = 255
        Else
            TempData = Val(TextBoxCAN2to1NMEaSA(k).Text)
            TempData = TempData And &HFF
            profileEE(j, 1) = TempData
        End If

    End Sub
    ''' <summary>
    ''' Splits the PGN over three bytes from 88 + 5k: bit 16 goes to byte j as 0 or 1, then the
    ''' middle and low bytes, so 127250 gives 1, 241 and 18. Each division is exact because the
    ''' masked value is a multiple of its divisor.
    ''' </summary>
    Sub TextBoxCAN1to2NMEaPGN_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(TextBoxCAN1to2NMEaPGN, (Sender))
        Dim TempData As Long
        Dim j As Integer

        j = (k * 5) + 88
        If TextBoxCAN1to2NMEaPGN(k).Text = "" Then
            profileEE(j, 0) = 255
            profileEE(j + 1, 0) = 255
            profileEE(j + 2, 0) = 255
        Else
            TempData = Val(TextBoxCAN1to2NMEaPGN(k).Text)
            ' Mask &H1FFFF keeps 17 bits, so 200000 is stored as 68928.
            TempData = TempData And &H1FFFF
            profileEE(j, 0) = (TempData And &H10000) / 65536
            profileEE(j + 1, 0) = (TempData And &HFF00) / 256
            profileEE(j + 2, 0) = (TempData And &HFF)
        End If


    End Sub
    ''' <summary>
    ''' Column 1 counterpart with the same three-byte split.
    ''' </summary>
    Sub TextBoxCAN2to1NMEaPGN_text_changed(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(TextBoxCAN2to1NMEaPGN, (Sender))
        Dim TempData As Long
        Dim j As Integer

        j = (k * 5) + 88
        If TextBoxCAN2to1NMEaPGN(k).Text = "" Then
            profileEE(j, 1) = 255
            profileEE(j + 1, 1) = 255
            profileEE(j + 2, 1) = 255
        Else
            TempData = Val(TextBoxCAN2to1NMEaPGN(k).Text)
            TempData = TempData And &H1FFFF
            profileEE(j, 1) = (TempData And &H10000) / 65536
            profileEE(j + 1, 1) = (TempData And &HFF00) / 256
            profileEE(j + 2, 1) = (TempData And &HFF)
        End If
    End Sub


    ''' <summary>
    ''' Bit 0 of flag byte 92 + 5k, using the same paired accept and reject scheme as the J1939
    ''' buttons.
    ''' </summary>
    Sub RadioButtonCAN1to2NMEAaccept_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(RadioButtonCAN1to2NMEaAccept, (Sender))
        Dim j As Integer

        j = (k * 5) + 92

        If RadioButtonCAN1to2NMEaAccept(k).Checked = True Then
            profileEE(j, 0) = profileEE(j, 0) Or 1
        Else
            profileEE(j, 0) = profileEE(j, 0) And 254
        End If

    End Sub
    Sub RadioButtonCAN2to1NMEAaccept_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(RadioButtonCAN2to1NMEaAccept, (Sender))
        Dim j As Integer

        j = (k * 5) + 92

        If RadioButtonCAN2to1NMEaAccept(k).Checked = True Then
            profileEE(j, 1) = profileEE(j, 1) Or 1
        Else
            profileEE(j, 1) = profileEE(j, 1) And 254
        End If

    End Sub
    ''' <summary>
    ''' Reject checked clears bit 0 and unchecked sets it.
    ''' </summary>
    Sub RadioButtonCAN1to2NMEaReject_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(RadioButtonCAN1to2NMEaReject, (Sender))
        Dim j As Integer

        j = (k * 5) + 92

        If RadioButtonCAN1to2NMEaReject(k).Checked = True Then
            profileEE(j, 0) = profileEE(j, 0) And 254
        Else
            profileEE(j, 0) = profileEE(j, 0) Or 1
        End If

    End Sub
    Sub RadioButtonCAN2to1NMEaReject_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(RadioButtonCAN2to1NMEaReject, (Sender))
        Dim j As Integer

        j = (k * 5) + 92

        If RadioButtonCAN2to1NMEaReject(k).Checked = True Then
            profileEE(j, 1) = profileEE(j, 1) And 254
        Else
            profileEE(j, 1) = profileEE(j, 1) Or 1
        End If

    End Sub
    ''' <summary>
    ''' Mask 227 clears bits 2 to 4 and keeps the others, then index times 4 places the index there,
    ''' so flag byte 29 with index 2 becomes 1 + 8 = 9.
    ''' </summary>
    Sub ComboBoxCAN1to2NMEaReTxRatio_selectedIndexChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(ComboBoxCAN1to2NMEaReTXRatio, (Sender))
        Dim j As Integer
        Dim TempData As Byte


        j = (k * 5) + 92
        TempData = ComboBoxCAN1to2NMEaReTXRatio(k).SelectedIndex
        profileEE(j, 0) = (profileEE(j, 0) And 227)
        profileEE(j, 0) += (TempData * 4)
    End Sub
    ''' <summary>
    ''' Column 1 counterpart of the retransmit ratio encoding.
    ''' </summary>
    Sub ComboBoxCAN2to1NMEaReTxRatio_selectedIndexChanged(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(ComboBoxCAN2to1NMEaReTXRatio, (Sender))
        Dim j As Integer
        Dim TempData As Byte

        j = (k * 5) + 92
        TempData = ComboBoxCAN2to1NMEaReTXRatio(k).SelectedIndex
        profileEE(j, 1) = (profileEE(j, 1) And 227)
        profileEE(j, 1) += (TempData * 4)
    End Sub
    ''' <summary>
    ''' Checked clears bit 1 with mask 253 and unchecked sets it, matching the inverted reading in
    ''' UpdateConfigDisplay.
    ''' </summary>
    Sub CheckBoxCAN1to2NMEaFastPacket_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(CheckBoxCAN1to2NMEaFastPacket, (Sender))
        Dim j As Integer

        j = (k * 5) + 92

        If CheckBoxCAN1to2NMEaFastPacket(k).Checked = True Then
            profileEE(j, 0) = profileEE(j, 0) And 253
        Else
            profileEE(j, 0) = profileEE(j, 0) Or 2
        End If

    End Sub
    ''' <summary>
    ''' Column 1 counterpart of the fast packet bit.
    ''' </summary>
    Sub CheckBoxCAN2to1NMEaFastPacket_click(ByVal Sender As System.Object, ByVal e As System.EventArgs)
        Dim k As Integer = Array.IndexOf(CheckBoxCAN2to1NMEaFastPacket, (Sender))
        Dim j As Integer

        j = (k * 5) + 92


        If CheckBoxCAN2to1NMEaFastPacket(k).Checked = True Then
            profileEE(j, 1) = profileEE(j, 1) And 253
        Else
            profileEE(j, 1) = profileEE(j, 1) Or 2
        End If
    End Sub
End Class
