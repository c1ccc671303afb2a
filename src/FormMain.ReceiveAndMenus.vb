Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Private Sub TimerTimeout_Tick(sender As Object, e As EventArgs) Handles TimerTimeout.Tick

        ' Stopped first so the timeout is reported once rather than on every tick.
        TimerTimeout.Enabled = False

        LabelStatus.Text = "Upload from CANbridge timeout!"
        ' Lets the user start another upload.
        ButtonUpLoadFromCANbridge.Enabled = True

    End Sub

    ''' <summary>
    ''' A packet is read only once RXpacketLength bytes are buffered, so a partial packet waits for
    ''' more data.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        ' Any exception jumps to the end and leaves quietly, and bytes still buffered wait for the
        ' next DataReceived event.
        On Error GoTo Err_

        ' keep reading and extract packet from the serial RX buffer until it is empty
        While SerialPort1.BytesToRead > RXpacketLength - 1

            'read in the next packet
            SerialPort1.Read(RXpacket, 0, RXpacketLength)

            'calulate the checksum of the recieved packet
            Dim CheckSum As Integer = 0
            ' Byte 0 and the last byte are left out of the sum, since the last byte carries the
            ' checksum itself. For example, bytes summing to 0x1F3 mask to 0xF3.
            For RXbytePointer As Integer = 1 To RXpacketLength - 2
                CheckSum = CheckSum + RXpacket(RXbytePointer)
            Next RXbytePointer
            'mask checksum into a byte, allowing for overflow
            CheckSum = CheckSum And &HFF

            'check the checksum of the recieved packet
            If (CheckSum = RXpacket(RXpacketLength - 1)) Then
                'call routine to extract the received CAN data
                ExtractRXcanDataZaldarenUk()
            Else
                CANrxCheckSumErrors = CANrxCheckSumErrors + 1
                'call routine to re-sync the serial comms 
                ReSyncComs()

            End If

        End While


Err_:
        ' ignore any errors that might occur from porcessing a mangled serial comms
        ' should never happen, but just in case
    End Sub


    Private Sub ShowEEPROMMapToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowEEPROMMapToolStripMenuItem.Click

        ' The check mark and grid visibility flip together, so they stay in step.
        If ShowEEPROMMapToolStripMenuItem.Checked = False Then
            ShowEEPROMMapToolStripMenuItem.Checked = True
            DataGridView1.Visible = True
        Else
            ShowEEPROMMapToolStripMenuItem.Checked = False
            DataGridView1.Visible = False
        End If

    End Sub

    Private Sub HelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HelpToolStripMenuItem.Click
        FormHelp.Show()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally so the base form is disposed even if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
