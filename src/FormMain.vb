' Sets up the main configuration window and links the bridge's profile bytes to the screen and to
' disk. Load groups the designer controls into arrays that share one handler each, and picks the
' hardware interface from the stored registry settings. It then builds a fixed diagnostic grid,
' applies the default profile, refreshes the display and probes the last used port. Buttons open
' and close the CAN link, and timers poll for messages and repaint the grid from profileEE. Save
' and load write that same two-column profileEE array as one number per line, column 0 first.
Imports System.IO
Imports System.IO.Ports

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before Load, because Load collects the designer controls into
    ''' arrays and would get Nothing entries otherwise.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Order matters here. Control arrays and handlers come first, then the interface choice and
    ''' the default profile, then the grid rows that TimerDiag writes into. Only after the grid
    ''' exists is the diagnostic timer started and the display refreshed, and the port probe comes
    ''' last because it reads InterfaceType.
    ''' </summary>
    Private Sub FormMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim k As Integer
        Dim num As Integer

        ' Both baud lists offer the same two rates, and index 0 (250K) is selected by default.
        ComboBoxBaud1.Items.Add("250K")
        ComboBoxBaud1.Items.Add("500K")
        ComboBoxBaud1.SelectedIndex = 0
        ComboBoxBaud2.Items.Add("250K")
        ComboBoxBaud2.Items.Add("500K")
        ComboBoxBaud2.SelectedIndex = 0

        'Setup control arrays

        TextBoxCAN1to2J1939SA = New TextBox() {TextBox81, TextBox84, TextBox86, TextBox88, TextBox90, TextBox92, TextBox94, TextBox96, TextBox112, TextBox110, TextBox108, TextBox106, TextBox104, TextBox102, TextBox100, TextBox98}

        ' All sixteen boxes share one TextChanged handler, so the handler can only tell them apart
        ' by its sender. The array order above is the one place where each control gets its slot
        ' number.
        For Each var As TextBox In TextBoxCAN1to2J1939SA
            AddHandler var.TextChanged, AddressOf TextBoxCAN1to2J1939SA_text_changed
        Next var

        TextBoxCAN1to2J1939PGN = New TextBox() {TextBox82, TextBox83, TextBox85, TextBox87, TextBox89, TextBox91, TextBox93, TextBox95, TextBox111, TextBox109, TextBox107, TextBox105, TextBox103, TextBox101, TextBox99, TextBox97}

        For Each var As TextBox In TextBoxCAN1to2J1939PGN
            AddHandler var.TextChanged, AddressOf TextBoxCAN1to2J1939PGN_text_changed
        Next var

        ' Click is used rather than CheckedChanged. In WinForms, setting Checked from code raises
        ' CheckedChanged but not Click, so code that redraws these buttons does not run the
        ' handler again.
        RadioButtonCAN1to2J1939accept = New RadioButton() {RadioButton40, RadioButton38, RadioButton42, RadioButton44, RadioButton46, RadioButton48, RadioButton50, RadioButton52, RadioButton57, RadioButton59, RadioButton61, RadioButton63, RadioButton65, RadioButton67, RadioButton69, RadioButton71}

        For Each var As RadioButton In RadioButtonCAN1to2J1939accept
            AddHandler var.Click, AddressOf RadioButtonCAN1to2J1939accept_click
        Next var

        ' The reject buttons mirror the accept array position for position, each with its own
        ' shared Click handler.
        RadioButtonCAN1to2J1939reject = New RadioButton() {RadioButton39, RadioButton37, RadioButton41, RadioButton43, RadioButton45, RadioButton47, RadioButton49, RadioButton51, RadioButton56, RadioButton58, RadioButton60, RadioButton62, RadioButton64, RadioButton66, RadioButton68, RadioButton70}

        For Each var As RadioButton In RadioButtonCAN1to2J1939reject
            AddHandler var.Click, AddressOf RadioButtonCAN1to2J1939reject_click
        Next var

        ' The NMEA 2000 group repeats the J1939 pattern of sixteen SA boxes, sixteen PGN boxes and
        ' accept/reject pairs, each with its own handlers.
        TextBoxCAN1to2NMEaSA = New TextBox() {TextBox144, TextBox142, TextBox140, TextBox138, TextBox136, TextBox134, TextBox132, TextBox130, TextBox128, TextBox126, TextBox124, TextBox122, TextBox120, TextBox118, TextBox116, TextBox114}

        For Each var As TextBox In TextBoxCAN1to2NMEaSA
            AddHandler var.TextChanged, AddressOf TextBoxCAN1to2NMEaSA_text_changed
        Next var

        TextBoxCAN1to2NMEaPGN = New TextBox() {TextBox143, TextBox141, TextBox139, TextBox137, TextBox135, TextBox133, TextBox131, TextBox129, TextBox127, TextBox125, TextBox123, TextBox121, TextBox119, TextBox117, TextBox115, TextBox113}

        For Each var As TextBox In TextBoxCAN1to2NMEaPGN
            AddHandler var.TextChanged, AddressOf TextBoxCAN1to2NMEaPGN_text_changed
        Next var

        RadioButtonCAN1to2NMEaAccept = New RadioButton() {RadioButton103, RadioButton101, RadioButton99, RadioButton97, RadioButton95, RadioButton93, RadioButton91, RadioButton89, RadioButton87, RadioButton85, RadioButton83, RadioButton81, RadioButton79, RadioButton77, RadioButton75, RadioButton73}

        For Each var As RadioButton In RadioButtonCAN1to2NMEaAccept
            AddHandler var.Click, AddressOf RadioButtonCAN1to2NMEAaccept_click
        Next var

        RadioButtonCAN1to2NMEaReject = New RadioButton() {RadioButton102, RadioButton100, RadioButton98, RadioButton96, RadioButton94, RadioButton92, RadioButton90, RadioButton88, RadioButton86, RadioButton84, RadioButton82, RadioButton80, RadioButton78, RadioButton76, RadioButton74, RadioButton72}

        For Each var As RadioButton In RadioButtonCAN1to2NMEaReject
            AddHandler var.Click, AddressOf RadioButtonCAN1to2NMEaReject_click
        Next var

        ' Unlike Click, SelectedIndexChanged also fires when code sets SelectedIndex. Any code
        ' that fills these combos from the profile will run this handler too.
        ComboBoxCAN1to2NMEaReTXRatio = New ComboBox() {ComboBox40, ComboBox33, ComboBox34, ComboBox35, ComboBox36, ComboBox37, ComboBox38, ComboBox39, ComboBox41, ComboBox42, ComboBox43, ComboBox44, ComboBox45, ComboBox46, ComboBox47, ComboBox48}

        For Each var As ComboBox In ComboBoxCAN1to2NMEaReTXRatio
            AddHandler var.SelectedIndexChanged, AddressOf ComboBoxCAN1to2NMEaReTxRatio_selectedIndexChanged
        Next var

        ' Click on a CheckBox fires for user toggles only, not when Checked is set in code, so
        ' redrawing the fast-packet boxes does not re-enter the handler.
        CheckBoxCAN1to2NMEaFastPacket = New CheckBox() {CheckBox40, CheckBox33, CheckBox34, CheckBox35, CheckBox39, CheckBox38, CheckBox37, CheckBox36, CheckBox41, CheckBox42, CheckBox43, CheckBox44, CheckBox45, CheckBox46, CheckBox47, CheckBox48}

        For Each var As CheckBox In CheckBoxCAN1to2NMEaFastPacket
            AddHandler var.Click, AddressOf CheckBoxCAN1to2NMEaFastPacket_click
        Next

        ' The CAN2-to-CAN1 arrays repeat the CAN1-to-CAN2 layout, again sixteen entries each,
        ' wired to a separate set of handlers.
        TextBoxCAN2to1J1939SA = New TextBox() {TextBox208, TextBox206, TextBox204, TextBox202, TextBox200, TextBox198, TextBox196, TextBox194, TextBox192, TextBox190, TextBox188, TextBox186, TextBox184, TextBox182, TextBox180, TextBox178}

        For Each var As TextBox In TextBoxCAN2to1J1939SA
            AddHandler var.TextChanged, AddressOf TextBoxCAN2to1J1939SA_text_changed
        Next var

        TextBoxCAN2to1J1939PGN = New TextBox() {TextBox207, TextBox205, TextBox203, TextBox201, TextBox199, TextBox197, TextBox195, TextBox193, TextBox191, TextBox189, TextBox187, TextBox185, TextBox183, TextBox181, TextBox179, TextBox177}

        For Each var As TextBox In TextBoxCAN2to1J1939PGN
            AddHandler var.TextChanged, AddressOf TextBoxCAN2to1J1939PGN_text_changed
        Next var

        RadioButtonCAN2to1J1939accept = New RadioButton() {RadioButton173, RadioButton171, RadioButton169, RadioButton167, RadioButton165, RadioButton163, RadioButton161, RadioButton159, RadioButton157, RadioButton155, RadioButton153, RadioButton151, RadioButton149, RadioButton147, RadioButton145, RadioButton143}

        For Each var As RadioButton In RadioButtonCAN2to1J1939accept
            AddHandler var.Click, AddressOf RadioButtonCAN2to1J1939accept_click
        Next var

        RadioButtonCAN2to1J1939reject = New RadioButton() {RadioButton172, RadioButton170, RadioButton168, RadioButton166, RadioButton164, RadioButton162, RadioButton160, RadioButton158, RadioButton156, RadioButton154, RadioButton152, RadioButton150, RadioButton148, RadioButton146, RadioButton144, RadioButton142}

        For Each var As RadioButton In RadioButtonCAN2to1J1939reject
            AddHandler var.Click, AddressOf RadioButtonCAN2to1J1939reject_click
        Next var

        TextBoxCAN2to1NMEaSA = New TextBox() {TextBox176, TextBox174, TextBox172, TextBox170, TextBox168, TextBox166, TextBox164, TextBox162, TextBox160, TextBox158, TextBox156, TextBox154, TextBox152, TextBox150, TextBox148, TextBox146}

        For Each var As TextBox In TextBoxCAN2to1NMEaSA
            AddHandler var.TextChanged, AddressOf TextBoxCAN2to1NMEaSA_text_changed
        Next var

        TextBoxCAN2to1NMEaPGN = New TextBox() {TextBox175, TextBox173, TextBox171, TextBox169, TextBox167, TextBox165, TextBox163, TextBox161, TextBox159, TextBox157, TextBox155, TextBox153, TextBox151, TextBox149, TextBox147, TextBox145}

        For Each var As TextBox In TextBoxCAN2to1NMEaPGN
            AddHandler var.TextChanged, AddressOf TextBoxCAN2to1NMEaPGN_text_changed
        Next var

        RadioButtonCAN2to1NMEaAccept = New RadioButton() {RadioButton138, RadioButton136, RadioButton134, RadioButton132, RadioButton130, RadioButton128, RadioButton126, RadioButton124, RadioButton122, RadioButton120, RadioButton118, RadioButton116, RadioButton114, RadioButton112, RadioButton110, RadioButton108}

        For Each var As RadioButton In RadioButtonCAN2to1NMEaAccept
            AddHandler var.Click, AddressOf RadioButtonCAN2to1NMEAaccept_click
        Next var

        RadioButtonCAN2to1NMEaReject = New RadioButton() {RadioButton137, RadioButton135, RadioButton133, RadioButton131, RadioButton129, RadioButton127, RadioButton125, RadioButton123, RadioButton121, RadioButton119, RadioButton117, RadioButton115, RadioButton113, RadioButton111, RadioButton109, RadioButton107}

        For Each var As RadioButton In RadioButtonCAN2to1NMEaReject
            AddHandler var.Click, AddressOf RadioButtonCAN2to1NMEaReject_click
        Next var

        ComboBoxCAN2to1NMEaReTXRatio = New ComboBox() {ComboBox64, ComboBox63, ComboBox62, ComboBox61, ComboBox60, ComboBox59, ComboBox58, ComboBox57, ComboBox56, ComboBox55, ComboBox54, ComboBox53, ComboBox52, ComboBox51, ComboBox50, ComboBox49}

        For Each var As ComboBox In ComboBoxCAN2to1NMEaReTXRatio
            AddHandler var.SelectedIndexChanged, AddressOf ComboBoxCAN2to1NMEaReTxRatio_selectedIndexChanged
        Next var

        CheckBoxCAN2to1NMEaFastPacket = New CheckBox() {CheckBox64, CheckBox63, CheckBox62, CheckBox61, CheckBox60, CheckBox59, CheckBox58, CheckBox57, CheckBox56, CheckBox55, CheckBox54, CheckBox53, CheckBox52, CheckBox51, CheckBox50, CheckBox49}

        For Each var As CheckBox In CheckBoxCAN2to1NMEaFastPacket
            AddHandler var.Click, AddressOf CheckBoxCAN2to1NMEaFastPacket_click
        Next

        ' These group box pairs get no handlers. They only let code address the same panel for
        ' either direction by index 0 or 1.
        GroupBoxJ1939NMEArules = New GroupBox() {GroupBox77, GroupBox2}
        GroupBoxJ1939rules = New GroupBox() {GroupBox78, GroupBox60}
        GroupBoxNMEArules = New GroupBox() {GroupBox79, GroupBox43}
        GroupBoxSAshift = New GroupBox() {GroupBox80, GroupBox25}

        ' Both rule-mode combos share one handler, so it has to find its index by comparing the
        ' sender with the array entries.
        ComboBoxJ1939rules = New ComboBox() {ComboBox67, ComboBox69}
        AddHandler ComboBoxJ1939rules(0).SelectedIndexChanged, AddressOf ComboBoxJ1939rules_selectedIndexChanged
        AddHandler ComboBoxJ1939rules(1).SelectedIndexChanged, AddressOf ComboBoxJ1939rules_selectedIndexChanged

        ComboBoxNMEArules = New ComboBox() {ComboBox68, ComboBox70}
        AddHandler ComboBoxNMEArules(0).SelectedIndexChanged, AddressOf ComboBoxNMEArules_selectedIndexChanged
        AddHandler ComboBoxNMEArules(1).SelectedIndexChanged, AddressOf ComboBoxNMEArules_selectedIndexChanged

        ComboBoxDataFlowOption = New ComboBox() {ComboBox66, ComboBox65}

        ' The item order fixes the meaning of each index. For example, 0 is all messages, 4 is the
        ' J1939/NMEA 2000 rules and 5 is source address shift. Code that reads SelectedIndex
        ' depends on this order.
        For num = 0 To 1
            ComboBoxDataFlowOption(num).Items.Add("All CAN messages")
            ComboBoxDataFlowOption(num).Items.Add("No CAN messages")
            ComboBoxDataFlowOption(num).Items.Add("29-bit (Extended) messages only")
            ComboBoxDataFlowOption(num).Items.Add("11-bit (Standard) messages only")
            ComboBoxDataFlowOption(num).Items.Add("By J1939 / NMEA 2000 rules")
            ComboBoxDataFlowOption(num).Items.Add("Source address shift")
            ComboBoxDataFlowOption(num).SelectedIndex = 0
        Next num
        ' The handlers are attached only after SelectedIndex was set to 0 above, so the default
        ' selection does not fire ComboBoxDataFlowOption_selectedIndexChanged during startup.
        AddHandler ComboBoxDataFlowOption(0).SelectedIndexChanged, AddressOf ComboBoxDataFlowOption_selectedIndexChanged
        AddHandler ComboBoxDataFlowOption(1).SelectedIndexChanged, AddressOf ComboBoxDataFlowOption_selectedIndexChanged

        ' The existing and new source address boxes come as pairs, one per direction, each pair
        ' with a shared TextChanged handler.
        TextBoxSAexisting = New TextBox() {TextBox209, TextBox212}
        AddHandler TextBoxSAexisting(0).TextChanged, AddressOf TextBoxSAexisting_text_changed
        AddHandler TextBoxSAexisting(1).TextChanged, AddressOf TextBoxSAexisting_text_changed

        TextBoxSAnew = New TextBox() {TextBox210, TextBox211}
        AddHandler TextBoxSAnew(0).TextChanged, AddressOf TextBoxSAnew_text_changed
        AddHandler TextBoxSAnew(1).TextChanged, AddressOf TextBoxSAnew_text_changed

        ' The stored setting "Zaldaren UK" maps to the InterfaceType value "ZaldarenUK" without
        ' the space, so code comparing InterfaceType must use the second form.
        If GetSetting("CANbridge config", "Settings", "Interface Type", "NONE SET") = "ECOM" Then
            ' The serial number is read twice, once as text for the label and once through Val,
            ' which keeps only the leading number of the stored text.
            LabelHardwareInterface.Text = "Interface: ECOM Ser No. " & GetSetting("CANbridge config", "Settings", "ECOM Serial Number", "")
            InterfaceType = "ECOM"
            SelectedECOMserialNumber = Val(GetSetting("CANbridge config", "Settings", "ECOM Serial Number", ""))
        ElseIf GetSetting("CANbridge config", "Settings", "Interface Type", "NONE SET") = "Zaldaren UK" Then
            ' The label shows the stored COM port name, or "--" when none has been saved.
            LabelHardwareInterface.Text = "Interface: Zaldaren UK" & " on " & GetSetting("CANbridge config", "Settings", "USB Com Port", "--")
            InterfaceType = "ZaldarenUK"
        Else
            ' Any other stored value, including the "NONE SET" default for a missing key, ends up
            ' here and sets InterfaceType to "NONE".
            LabelHardwareInterface.Text = "Interface: None Selected"
            InterfaceType = "NONE"
        End If

        'set up default configuration
        SetDefaultProfile()

        'setup data grid
        With DataGridView1
            ' Clearing the columns first keeps the three-column layout (address, hex, binary) from
            ' growing if this setup runs more than once.
            .Columns.Clear()

            Dim AddColumn1 As New DataGridViewTextBoxColumn
            AddColumn1.SortMode = DataGridViewColumnSortMode.NotSortable
            AddColumn1.HeaderText = "Address"
            AddColumn1.Name = "Address"
            AddColumn1.Width = 60
            DataGridView1.Columns.Add(AddColumn1)
            Dim AddColumn2 As New DataGridViewTextBoxColumn
            AddColumn2.SortMode = DataGridViewColumnSortMode.NotSortable
            AddColumn2.HeaderText = "Data (Hex)"
            AddColumn2.Name = "DataHex"
            AddColumn2.Width = 60
            DataGridView1.Columns.Add(AddColumn2)
            Dim AddColumn3 As New DataGridViewTextBoxColumn
            AddColumn3.SortMode = DataGridViewColumnSortMode.NotSortable
            AddColumn3.HeaderText = "Data (Bin)"
            AddColumn3.Name = "DataHex"
            AddColumn3.Width = 60
            DataGridView1.Columns.Add(AddColumn3)
            ' This builds 336 rows labelled 0 to 335 through DecToHex4. TimerDiag writes rows 0 to
            ' 2*EE_PROFILE_LENGTH-1, so that range has to fit inside these rows.
            For k = 0 To 335
                .Rows.Add()
                .Rows(k).Cells(0).Value = DecToHex4(k)
            Next k
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ' With adding and deleting rows switched off, the row count stays fixed, which
            ' TimerDiag relies on because it indexes rows directly.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .Refresh()
        End With

        DownLoadInProgress = False

        ' The timer starts only now because its tick writes into grid rows that did not exist
        ' earlier. DoEvents then lets pending window messages run before the display update.
        TimerDiag.Enabled = True
        Application.DoEvents()

        ' Runs after the default profile and the grid are in place.
        UpdateConfigDisplay()

        ' This runs last because it reads the InterfaceType chosen above.
        AutoDetectLastUsedDongle()
    End Sub

    Private Sub CommunicationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CommunicationsToolStripMenuItem.Click
        FormCOMS.Show()
    End Sub

    ''' <summary>
    ''' This one-shot timer switches itself off and raises GPtimeout for code that polls the flag.
    ''' </summary>
    Private Sub TimerGP_Tick(sender As Object, e As EventArgs) Handles TimerGP.Tick
        TimerGP.Enabled = False
        GPtimeout = True
    End Sub

    ''' <summary>
    ''' Works like TimerGP: it raises ReSyncTimeOut once and stops.
    ''' </summary>
    Private Sub TimerCOMsreSync_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCOMsreSync.Tick
        ReSyncTimeOut = True
        TimerCOMsreSync.Enabled = False
    End Sub

    ''' <summary>
    ''' Checks that a stored USB serial port can still be opened. Whether or not it can, the Open
    ''' button is enabled. If opening fails, the communications form is also shown so another port
    ''' can be chosen. Interface types other than the USB one are not probed.
    ''' </summary>
    Sub AutoDetectLastUsedDongle()
        'auto detect last used interface hardware

        'to add a new interface, do the appropriate driver calls etc to find the hardware here
        'set the global variable "InterfaceType" to your hardware name.
        'follow the pattern of the existing code

        'Check previously selected hardware exists

        If InterfaceType <> "ECOM" Then
            If InterfaceType = "ZaldarenUK" Then
                'check if the selected hardware (USB interface) is connected
                On Error GoTo COMS_not_found
                ' From here on, any runtime error, such as a missing or busy port, jumps to
                ' COMS_not_found instead of raising an exception.
                With SerialPort1
                    ' A port that is already open is taken as present and is not probed again.
                    If .IsOpen = False Then
                        ' Without a stored port name, the probe tries COM1.
                        .PortName = GetSetting("CANbridge config", "Settings", "USB Com Port", "COM1")
                        .Open()
                        ' The port is held open for 500 ms through DelayMs and then released, so
                        ' it stays free for OpenCANcoms.
                        DelayMs(500)
                        .Close()
                    End If
                End With
            End If
        End If

        ' Exit Sub is needed so the normal path does not fall through into the error label below.
        ButtonOpenCOMS.Enabled = True
        Exit Sub
COMS_not_found:
        ' On the error path the button is still enabled, so the user can retry after picking a
        ' port.
        ButtonOpenCOMS.Enabled = True

        'that IO port was not found, so show the connections screen
        FormCOMS.Show()
    End Sub

    ''' <summary>
    ''' The Open button and the settings menu are disabled before the link opens, so the interface
    ''' settings cannot change while it is open.
    ''' </summary>
    Private Sub ButtonOpenCOMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpenCOMS.Click
        'open COMS
        ButtonOpenCOMS.Enabled = False
        SettingsToolStripMenuItem.Enabled = False
        OpenCANcoms()
        ' The upload/download group is unlocked only if OpenCANcoms left COMstatus True.
        If COMstatus = True Then
            GroupBoxUpDownLoad.Enabled = True
        End If

        ' The Close button is enabled even when opening failed, so the user always has a way back
        ' to the closed state.
        ButtoncloseCOMS.Enabled = True
    End Sub

    Private Sub ButtoncloseCOMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtoncloseCOMS.Click
        'close COMS
        ButtoncloseCOMS.Enabled = False
        ' CloseCANcoms runs before the controls are re-enabled, so settings and the Open button
        ' come back only after the link is down.
        CloseCANcoms()
        SettingsToolStripMenuItem.Enabled = True
        GroupBoxUpDownLoad.Enabled = False
        ButtonOpenCOMS.Enabled = True
    End Sub

    Private Sub LoadConfigFromDiskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadConfigFromDiskToolStripMenuItem.Click
        ' Picks a .cfg file and loads it into profileEE. The dialog starts in the folder of the
        ' last config file used.
        Dim openFD As New OpenFileDialog
        Dim filePath As String

        'Set openFileDialog1.InitialDirectory to the desired folder to show when the form opens
        openFD.InitialDirectory = Path.GetDirectoryName(GetSetting("CANbridge config", "Config File", "Last Config File Name", "c:\"))
        'Set openFileDialog1.Filter to the desired filter text.
        openFD.Filter = "CFG files (*.cfg)|*.cfg"
        'Set openFileDialog1.FilterIndex to the desired filter.
        openFD.FilterIndex = 2
        ' Restore the directory to the previously selected directory.
        openFD.RestoreDirectory = True
        'Check result of open window and get file name.
        If openFD.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The path is saved before the file is read, so a file that is then rejected still
            ' becomes the starting folder next time.
            filePath = openFD.FileName
            SaveSetting("CANbridge config", "Config File", "Last Config File Name", filePath)
            LoadConfigFileFromDisk(filePath)
        End If

    End Sub

    ''' <summary>
    ''' CAN messages are polled on each tick, but only while COMstatus says the link is open.
    ''' </summary>
    Private Sub TimerCANrx_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCANrx.Tick
        'get CAN messages if coms are open
        If COMstatus = True Then
            CheckCANrx()
        End If
    End Sub

    ''' <summary>
    ''' Repaints the grid from profileEE on every tick. Column 0 fills rows 0 to EE_PROFILE_LENGTH-1
    ''' and column 1 the next EE_PROFILE_LENGTH rows, so byte 3 of column 1 lands in row
    ''' EE_PROFILE_LENGTH + 3.
    ''' </summary>
    Private Sub TimerDiag_Tick(sender As Object, e As EventArgs) Handles TimerDiag.Tick
        Dim i As Integer

        'display diag data
        For i = 0 To EE_PROFILE_LENGTH - 1
            DataGridView1.Rows(i).Cells(1).Value = DecToHex2(profileEE(i, 0))
            DataGridView1.Rows(i).Cells(2).Value = DecToBinary(profileEE(i, 0))

        Next i
        For i = 0 To EE_PROFILE_LENGTH - 1
            DataGridView1.Rows(EE_PROFILE_LENGTH + i).Cells(1).Value = DecToHex2(profileEE(i, 1))
            DataGridView1.Rows(EE_PROFILE_LENGTH + i).Cells(2).Value = DecToBinary(profileEE(i, 1))

        Next i
    End Sub

    ''' <summary>
    ''' CloseCANcoms runs first because End stops the program at once, without the form's closing
    ''' events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        CloseCANcoms()
        End
    End Sub

    ''' <summary>
    ''' Writes profileEE as plain text, one zero-padded number per CRLF-terminated line. All column
    ''' 0 lines come first, then all column 1 lines. LoadConfigFileFromDisk expects exactly this
    ''' layout.
    ''' </summary>
    Private Sub SaveConfigToDiskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveConfigToDiskToolStripMenuItem.Click
        Dim saveFD As New SaveFileDialog

        Dim filePath As String

        'Set openFileDialog1.InitialDirectory to the desired folder to show when the form opens
        saveFD.InitialDirectory = Path.GetDirectoryName(GetSetting("CANbridge config", "Config File", "Last Config File Name", "c:\"))
        'Set openFileDialog1.Filter to the desired filter text.
        saveFD.Filter = "CFG files (*.cfg)|*.cfg"
        'Set openFileDialog1.FilterIndex to the desired filter.
        saveFD.FilterIndex = 2
        ' Restore the directory to the previously selected directory.
        saveFD.RestoreDirectory = True
        'Check result of open window and get file name.
        If saveFD.ShowDialog() = Windows.Forms.DialogResult.OK Then

            filePath = saveFD.FileName
            SaveSetting("CANbridge config", "Config File", "Last Config File Name", filePath)


            Dim fs As StreamWriter
            Dim lineout As String
            Dim ProfileIndex As Long

            ' Only a non-Nothing path is written. The empty Then branch makes this a skip.
            If filePath Is Nothing Then
            Else
                ' Passing False for append truncates any existing file, so it is replaced rather
                ' than added to.
                fs = My.Computer.FileSystem.OpenTextFileWriter(filePath, False)

                ' The loop runs 0 To EE_PROFILE_LENGTH inclusive, giving EE_PROFILE_LENGTH+1 lines
                ' per column. Format "000" pads each value, so 7 is written as "007" and 255 as
                ' "255".
                For ProfileIndex = 0 To EE_PROFILE_LENGTH
                    lineout = Format(profileEE(ProfileIndex, 0), "000") & vbCrLf
                    fs.Write(lineout)

                Next ProfileIndex
                ' The column 1 lines follow straight after column 0, with no separator line.
                For ProfileIndex = 0 To EE_PROFILE_LENGTH
                    lineout = Format(profileEE(ProfileIndex, 1), "000") & vbCrLf
                    fs.Write(lineout)

                Next ProfileIndex

                fs.Close()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads back a file written by the save menu into profileEE. It takes EE_PROFILE_LENGTH+1
    ''' lines for column 0, then as many for column 1, and refreshes the display only when every
    ''' line passed.
    ''' </summary>
    Private Sub LoadConfigFileFromDisk(FileName As String)
        Dim ReadFileLineFromDisk As String
        Dim streamReader As StreamReader

        ' File.OpenText reads the file as UTF-8 text. The reader is closed on both the error exits
        ' and the normal exit.
        streamReader = File.OpenText(FileName)

        Dim count As Integer = 0


        ' Loop Until count > EE_PROFILE_LENGTH stops after index EE_PROFILE_LENGTH, which matches
        ' the inclusive loop the save uses.
        Do
            ReadFileLineFromDisk = streamReader.ReadLine()
            ' Val reads the leading number of the line, and text with no number reads as 0.
            ' A missing line, or anything below 0 or at 256 or above, rejects the file.
            If ReadFileLineFromDisk IsNot Nothing AndAlso Val(ReadFileLineFromDisk) >= 0 AndAlso Val(ReadFileLineFromDisk) < 256 Then
                ' Each value is stored as soon as it is read. For example, "12 abc" stores 12,
                ' "-1" and "300" are rejected, and "12.7" passes Val and is rounded by CByte to
                ' 13.
                profileEE(count, 0) = CByte(Val(ReadFileLineFromDisk))
            Else
                ' Entries read before the bad line stay in profileEE, and UpdateConfigDisplay is
                ' not called, so the screen can differ from the array until the next refresh.
                MsgBox("Error in CFG file", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                streamReader.Close()
                Exit Sub
            End If
            count += 1
        Loop Until (count > EE_PROFILE_LENGTH)

        ' The count is reset so the second block fills column 1 from index 0, continuing from
        ' where the column 0 lines ended.
        count = 0
        Do
            ReadFileLineFromDisk = streamReader.ReadLine()
            If ReadFileLineFromDisk IsNot Nothing AndAlso Val(ReadFileLineFromDisk) >= 0 AndAlso Val(ReadFileLineFromDisk) < 256 Then
                profileEE(count, 1) = CByte(Val(ReadFileLineFromDisk))
            Else
                MsgBox("Error in CFG file", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                streamReader.Close()
                Exit Sub
            End If
            count += 1
        Loop Until (count > EE_PROFILE_LENGTH)


        ' The display is refreshed only here, after both columns have loaded without error.
        streamReader.Close()

        'actually update display
        UpdateConfigDisplay()
    End Sub

End Class
