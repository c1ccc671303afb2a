''' <summary>The jobs that run through the ECOM adapter, with the stand-in in stubs/.</summary>
Public Class EcomTests

    <Fact>
    Public Sub ScanSelectsTheLastUsedAdapterElseTheFirst()
        ' StartMain saves the setting before the main window loads, so the communications form
        ' opens with " 1002" as the last used adapter; the attached serials come from
        ' ECOMSTUB_SERIALS, which the Ui module sets.
        Dim main = StartMain({"ECOM Serial Number", " 1002"})
        main.CommunicationsToolStripMenuItem.PerformClick()
        Dim coms = Application.OpenForms.OfType(Of FormCOMS).Single()
        ' Each attached serial is listed with a leading space, the same form in which the setting
        ' is saved.
        Assert.Equal({" 1001", " 1002"}, coms.ComboBoxECOMselect.Items.Cast(Of String))
        Assert.Equal(" 1002", coms.ComboBoxECOMselect.Text)
        ' The chosen item also sets the global serial number, parsed without its space as 1002.
        Assert.Equal(1002UI, SelectedECOMserialNumber)

        ' " 999" matches no attached adapter, so the rescan falls back to the first item and
        ' writes that item back into the setting.
        SaveSetting("CANbridge config", "Settings", "ECOM Serial Number", " 999")
        coms.ButtonECOMscan.PerformClick()
        Assert.Equal(" 1001", coms.ComboBoxECOMselect.Text)
        Assert.Equal(1001UI, SelectedECOMserialNumber)
        Assert.Equal(" 1001", GetSetting("CANbridge config", "Settings", "ECOM Serial Number", ""))
    End Sub

    <Fact>
    Public Sub ApplySavesTheChosenInterface()
        Dim main = StartMain()
        main.CommunicationsToolStripMenuItem.PerformClick()
        Dim coms = Application.OpenForms.OfType(Of FormCOMS).Single()
        ' Index 1 picks " 1002". Apply stores the interface, the item text with its space and the
        ' baud text, then disposes the form.
        coms.RadioButtonECOM.Checked = True
        coms.ComboBoxECOMselect.SelectedIndex = 1
        coms.ComboBoxEcomCANbaudRate.Text = "500K"
        coms.ButtonApply.PerformClick()
        Assert.True(coms.IsDisposed)
        Assert.Equal({"ECOM", " 1002", "500K"}, {Setting("Interface Type"), Setting("ECOM Serial Number"), Setting("CAN Baud Rate")})
        ' Apply also sets the globals that the rest of the program reads: the interface name and
        ' the serial as a number.
        Assert.Equal({"ECOM", "1002"}, {InterfaceType, CStr(SelectedECOMserialNumber)})

        main.CommunicationsToolStripMenuItem.PerformClick()
        coms = Application.OpenForms.OfType(Of FormCOMS).Single()
        Assert.True(coms.RadioButtonECOM.Checked)
        ' The reopened form shows the saved rate in the other interface's baud combo as well,
        ' since both read the one "CAN Baud Rate" setting.
        Assert.Equal("500K", coms.ComboBoxUkCANbaudRate.Text)
        coms.RadioButtonZaldarenUK.Checked = True
        Assert.True(coms.GroupBoxZaldarenUKcommunications.Visible)
        coms.TextBoxCurrentCOMport.Text = "/dev/ttyUSB3"
        ' Index 3 is saved as "1024000" and termination index 0 as "Disabled"; the packet length
        ' "22" is saved although this test never sets it.
        coms.ComboBoxUSBbaudRate.SelectedIndex = 3
        coms.ComboBoxCANtermintion.SelectedIndex = 0
        coms.ButtonApply.PerformClick()
        Assert.Equal({"Zaldaren UK", "/dev/ttyUSB3", "1024000", "22", "500K", "Disabled"},
                     {Setting("Interface Type"), Setting("USB Com Port"), Setting("USB Baud Rate"), Setting("CAN To USB Data PAcket Length"),
                      Setting("CAN Baud Rate"), Setting("Zaldaren UK Dongle Terminator")})
        ' The global interface name lacks the space that the saved setting has.
        Assert.Equal("ZaldarenUK", InterfaceType)
    End Sub

    <Fact>
    Public Sub OpenAndCloseComs()
        Dim main = StartMain({"Interface Type", "ECOM", "ECOM Serial Number", " 1001"})
        ' The label appends the serial setting with its leading space, hence the two spaces after
        ' "No.".
        Assert.Equal("Interface: ECOM Ser No.  1001", main.LabelHardwareInterface.Text)
        main.ButtonOpenCOMS.PerformClick()
        ' Opening sets COMstatus, enables the upload/download group and locks the settings menu
        ' and the open button; closing undoes each of these.
        Assert.True(COMstatus)
        Assert.True(main.GroupBoxUpDownLoad.Enabled)
        Assert.False(main.SettingsToolStripMenuItem.Enabled)
        Assert.False(main.ButtonOpenCOMS.Enabled)

        main.ButtoncloseCOMS.PerformClick()
        Assert.False(COMstatus)
        Assert.False(main.GroupBoxUpDownLoad.Enabled)
        Assert.True(main.SettingsToolStripMenuItem.Enabled)
        Assert.True(main.ButtonOpenCOMS.Enabled)

        ' with logging on, the open, a standard frame and the close go to the one log
        Directory.CreateDirectory("C:/1")
        CANlogEnable = True
        Try
            main.ButtonOpenCOMS.PerformClick()
            ' The frame has ID &H123 and one data byte; the log line shows the ID as 8 hex digits
            ' and the length as 01.
            CANtxStandardID = &H123
            CANtxDataLength = 1
            TransmitSingleCANMessageStandard()
            main.ButtoncloseCOMS.PerformClick()
        Finally
            ' Cleared in Finally because CANlogEnable is a shared global that would make later
            ' tests log.
            CANlogEnable = False
        End Try
        Dim log = File.ReadAllLines("C:/1/log.txt")
        ' The open is the first line and the close the last, so the frame's line lies between
        ' them.
        Assert.Equal({"Port opened", "Port Closed"}, {log.First(), log.Last()})
        Assert.Contains(log, Function(line) line.StartsWith("TX 000001  00000123  01"))
    End Sub

    <Fact>
    Public Sub OpenComsFailsForAnUnknownAdapter()
        ' 4242 is not among the attached serials, so the open fails and leaves COMstatus False and
        ' the group disabled, while the close button stays enabled.
        Dim main = StartMain({"Interface Type", "ECOM", "ECOM Serial Number", " 4242"})
        main.ButtonOpenCOMS.PerformClick()
        Assert.False(COMstatus)
        Assert.False(main.GroupBoxUpDownLoad.Enabled)
        Assert.True(main.ButtoncloseCOMS.Enabled)
    End Sub

    <Fact>
    Public Sub ChangedProfileDownloadedThenUploadedBack()
        Dim profile = Path.GetTempFileName()
        ' The file named here receives the profile that the download sends and later supplies the
        ' upload, so the test can check both directions.
        Environment.SetEnvironmentVariable("ECOMSTUB_PROFILE", profile)
        Dim main = StartMain({"Interface Type", "ECOM", "ECOM Serial Number", " 1001"})
        main.ButtonOpenCOMS.PerformClick()
        ' Index 1 writes 1 into byte 1 of column 0, and "42" goes into byte 11 of column 1.
        main.ComboBoxBaud1.SelectedIndex = 1
        main.TextBox208.Text = "42"
        main.ButtonDownLoadToCANbridge.PerformClick()
        Assert.Equal("Download complete.", main.LabelStatus.Text)
        Dim stored = File.ReadAllBytes(profile)
        ' The image is column 0 followed by column 1, 168 bytes each, so column 1's byte 11 sits
        ' at 168 + 11 = 179, and byte 10 next to it keeps 255.
        Assert.Equal(336, stored.Length)
        Assert.Equal({1, 255, 42}, {stored(1), stored(168 + 10), stored(168 + 11)})

        ' The controls are cleared so that only the upload can bring "500K" and "42" back.
        main.ComboBoxBaud1.SelectedIndex = 0
        main.TextBox208.Text = ""
        main.ButtonUpLoadFromCANbridge.PerformClick()
        ' The frames arrive through timers, so the test pumps messages until the whole profile has
        ' been received.
        Assert.True(WaitFor(Function() ConfigRXd))
        Assert.Equal("Upload from CANbridge complete.", main.LabelStatus.Text)
        Assert.Equal({"500K", "42"}, {main.ComboBoxBaud1.Text, main.TextBox208.Text})
        Assert.True(WaitFor(Function() Not main.TimerRequestConfig.Enabled))
        Environment.SetEnvironmentVariable("ECOMSTUB_PROFILE", Nothing)
    End Sub

    <Fact>
    Public Sub UploadTimesOutWithoutTheModule()
        Dim main = StartMain({"Interface Type", "ECOM", "ECOM Serial Number", " 1001"})
        main.ButtonOpenCOMS.PerformClick()
        ' A 300 ms timeout keeps the wait short.
        main.TimerTimeout.Interval = 300
        COMstatus = False       ' frames are no longer fetched, as when nothing answers
        Try
            main.ButtonUpLoadFromCANbridge.PerformClick()
            Assert.True(WaitFor(Function() main.ButtonUpLoadFromCANbridge.Enabled))
            Assert.Equal("Upload from CANbridge timeout!", main.LabelStatus.Text)
        Finally
            ' COMstatus must be True again so that the next StartMain closes the port this test
            ' opened.
            COMstatus = True
        End Try
    End Sub

    <Fact>
    Public Sub FirmwareUpdateReachesTheModuleInOrder()
        Dim program = Path.GetTempFileName()
        ' The file named here gets one line per packet the module receives, numbered in order of
        ' arrival.
        Environment.SetEnvironmentVariable("ECOMSTUB_PROGRAM", program)
        Dim bootLoader = StartBootLoader()
        ' COMS is opened first, so the update must reopen it once it has finished with the port.
        Application.OpenForms.OfType(Of FormMain).Single().ButtonOpenCOMS.PerformClick()
        bootLoader.ButtondownLoad.PerformClick()
        Environment.SetEnvironmentVariable("ECOMSTUB_PROGRAM", Nothing)

        ' The hex file's 20 data bytes arrive as 8, 8 and 4 at addresses 0000, 0008 and 0010,
        ' after one other packet.
        Assert.Equal({"1 AB 0000", "2 AA 0000 0001020304050607", "3 AA 0008 08090A0B0C0D0E0F", "4 AA 0010 10111213"}, File.ReadAllLines(program))
        Assert.Equal(100, bootLoader.ProgressBar1.Value)
        Assert.Equal("Complete", bootLoader.LabelSwitchOn.Text)
        Assert.Contains("Packet total:  4", bootLoader.RichTextBoxStatus.Text)
        Assert.True(DownLoadSuccess)
        Assert.False(InProgramMode)
        Assert.True(COMstatus)      ' open before, so opened again
    End Sub

    <Fact>
    Public Sub FirmwareUpdateCancelled()
        Dim program = Path.GetTempFileName()
        Environment.SetEnvironmentVariable("ECOMSTUB_PROGRAM", program)
        Dim bootLoader = StartBootLoader()
        ' The download click returns only when the download ends, so this 20 ms timer, run by the
        ' messages the download pumps, clicks Cancel part way through.
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub() bootLoader.ButtonCancelDownLoad.PerformClick()
        timer.Start()
        bootLoader.ButtondownLoad.PerformClick()
        timer.Dispose()
        Environment.SetEnvironmentVariable("ECOMSTUB_PROGRAM", Nothing)

        Assert.Equal("Aborted", bootLoader.LabelSwitchOn.Text)
        Assert.Contains("User Abort", bootLoader.RichTextBoxStatus.Text)
        Assert.False(DownLoadSuccess)
        Assert.True(File.ReadAllLines(program).Length < 4)
        Assert.True(bootLoader.ButtondownLoad.Enabled)
        ' COMS was not open before, so it stays closed after the abort.
        Assert.False(COMstatus)
    End Sub

    <Fact>
    Public Sub FirmwareUpdateWithoutAnInterface()
        Dim bootLoader = StartBootLoader()
        ' Set after StartBootLoader has loaded 1001, so the download looks for an adapter that is
        ' not attached.
        SelectedECOMserialNumber = 4242
        bootLoader.ButtondownLoad.PerformClick()
        Assert.Contains("No ECOM interface found.", Messages)
        Assert.False(InProgramMode)
        Assert.True(bootLoader.ButtondownLoad.Enabled)
    End Sub

    ''' <summary>Shows the firmware update screen and chooses a small hex file of this test's own.</summary>
    Private Function StartBootLoader() As FormBootLoader
        Dim hex = Path.GetTempFileName()
        ' A small image with 20 data bytes in two data records, so the download needs 3 data
        ' packets.
        File.WriteAllLines(hex, {";PIC24FJ128GA406", ":020000040000FA", ":10000000000102030405060708090A0B0C0D0E0F78", ":0400100010111213A6", ":00000001FF"})
        Dim main = StartMain({"Interface Type", "ECOM", "ECOM Serial Number", " 1001"})
        main.FirmwareUpdateToolStripMenuItem.PerformClick()
        Dim bootLoader = Application.OpenForms.OfType(Of FormBootLoader).Single()
        ' Ui's dialog timer answers the open-file dialog with the hex path.
        WithDialogs(hex, Sub() bootLoader.ButtonselectDownLoadFile.PerformClick())
        Assert.Equal("Current File: " & hex, bootLoader.LabelCurrentFile.Text)
        Return bootLoader
    End Function

    Private Function Setting(key As String) As String
        ' Reads the same key that StartMain writes, giving empty text when it is absent.
        Return GetSetting("CANbridge config", "Settings", key, "")
    End Function
End Class
