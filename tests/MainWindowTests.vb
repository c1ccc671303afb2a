''' <summary>The main window's jobs: start, bus settings, data flow, filters, .cfg files, map, upload.</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsTheDefaultProfile()
        ' StartMain is run and disposed only to clear settings and windows, so the real start
        ' below finds none.
        StartMain().Dispose()
        Dim seen As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        Dim ticks = 0
        ' Each 100 ms tick returns early until a main window exists with its open button enabled,
        ' or until 100 ticks (about 10 s) have passed; it then records the controls and closes the
        ' window.
        AddHandler timer.Tick, Sub()
                                   ticks += 1
                                   Dim started = Application.OpenForms.OfType(Of FormMain).FirstOrDefault()
                                   If started Is Nothing OrElse (Not started.ButtonOpenCOMS.Enabled AndAlso ticks < 100) Then Return
                                   timer.Stop()
                                   With started
                                       seen.AddRange({ .CheckBoxCANterm1.Checked, .CheckBoxCANterm2.Checked, .ComboBoxBaud1.Text, .ComboBoxBaud2.Text,
                                                       .ComboBox66.Text, .ComboBox65.Text, .GroupBox77.Visible, .TextBox82.Text, .TextBox81.Text,
                                                       .RadioButton39.Checked, .TextBox143.Text, .LabelHardwareInterface.Text, .ButtonOpenCOMS.Enabled})
                                       .Close()
                                   End With
                               End Sub
        timer.Start()
        ' Runs the program's own startup with no arguments; closing the main window in the tick
        ' ends Run.
        CANbridge_configurator.My.MyProject.Application.Run(New String() {})
        timer.Dispose()

        ' The list holds strings, so each Boolean is compared as "True" or "False".
        Assert.Equal({"True", "True", "250K", "250K", "All CAN messages", "All CAN messages", "False", "", "", "True", "",
                      "Interface: None Selected", "True"}, seen)
        ' Default profile bytes after the start, indexed as profileEE(byte, column).
        Assert.Equal({0, 255, 255, 255, 255, 0}, {profileEE(7, 1), profileEE(8, 0), profileEE(11, 0), profileEE(88, 1), profileEE(166, 1), profileEE(167, 1)})
    End Sub

    <Fact>
    Public Sub BusSettingsWriteOnlyTheirBits()
        Dim main = StartMain()
        profileEE(0, 0) = &H80
        profileEE(1, 1) = &H30
        ' Each control changes only its own bits: unchecking termination sets bit 0 of &H80,
        ' giving &H81, and baud index 1 puts 1 into the low bits of &H30, giving &H31.
        main.CheckBoxCANterm1.Checked = False
        main.ComboBoxBaud2.SelectedIndex = 1
        Assert.Equal({&H81, &H31}, {profileEE(0, 0), profileEE(1, 1)})

        main.CheckBoxCANterm1.Checked = True
        ' Checking the box again clears just that bit.
        Assert.Equal(&H80, profileEE(0, 0))

        ' a byte read back shows its bits, and an unknown baud code shows the first rate
        profileEE(0, 1) = 1
        profileEE(1, 0) = 1
        profileEE(1, 1) = 7
        ' UpdateConfigDisplay redraws every control from profileEE.
        main.UpdateConfigDisplay()
        Assert.False(main.CheckBoxCANterm2.Checked)
        Assert.Equal("500K", main.ComboBoxBaud1.Text)
        Assert.Equal("250K", main.ComboBoxBaud2.Text)
    End Sub

    <Fact>
    Public Sub DataFlowOptionShowsItsGroups()
        Dim main = StartMain()
        main.TabControlIDtest.SelectedTab = main.CH1to2flow
        ' Index 4 shows GroupBox77 only; the choices in ComboBox67 and ComboBox68 then reveal
        ' GroupBox78 but not GroupBox79.
        main.ComboBox66.SelectedIndex = 4
        Assert.True(main.GroupBox77.Visible)
        Assert.False(main.GroupBox80.Visible)
        Assert.False(main.GroupBox78.Visible)
        main.ComboBox67.SelectedIndex = 2
        main.ComboBox68.SelectedIndex = 1
        Assert.True(main.GroupBox78.Visible)
        Assert.False(main.GroupBox79.Visible)
        ' Each combo's index is stored unchanged in bytes 3, 4 and 5 of column 0.
        Assert.Equal({4, 2, 1}, {profileEE(3, 0), profileEE(4, 0), profileEE(5, 0)})

        main.ComboBox66.SelectedIndex = 5
        Assert.False(main.GroupBox77.Visible)
        Assert.True(main.GroupBox80.Visible)
        ' 300 is kept as its low byte, 300 − 256 = 44, and the non-number "x" is kept as 0.
        main.TextBox209.Text = "300"
        main.TextBox210.Text = "x"
        Assert.Equal({5, 44, 0}, {profileEE(3, 0), profileEE(6, 0), profileEE(7, 0)})

        main.TabControlIDtest.SelectedTab = main.CH2to1flow
        ' The CAN2 to CAN1 tab writes the same byte 3, but in column 1.
        main.ComboBox65.SelectedIndex = 3
        Assert.False(main.GroupBox2.Visible)
        Assert.False(main.GroupBox25.Visible)
        Assert.Equal(3, profileEE(3, 1))
    End Sub

    <Fact>
    Public Sub FilterEntriesWriteTheirRows()
        Dim main = StartMain()
        main.TabControlIDtest.SelectedTab = main.CH1to2flow
        main.ComboBox66.SelectedIndex = 4
        main.ComboBox67.SelectedIndex = 2
        main.ComboBox68.SelectedIndex = 2

        ' J1939 entry 15: bytes 83 to 87
        main.TextBox97.Text = "65226"
        main.TextBox98.Text = "35"
        main.RadioButton71.PerformClick()
        Assert.Equal(1, profileEE(87, 0))
        main.RadioButton70.PerformClick()
        ' PGN 65226 is &HFECA, stored high byte first as 254 and 202 after a 255 in byte 83; SA 35
        ' follows it, and RadioButton70 stores 0 where RadioButton71 stored 1.
        Assert.Equal({255, 254, 202, 35, 0}, {profileEE(83, 0), profileEE(84, 0), profileEE(85, 0), profileEE(86, 0), profileEE(87, 0)})
        main.TextBox97.Text = ""
        ' An empty PGN returns both bytes to 255.
        Assert.Equal({255, 255}, {profileEE(84, 0), profileEE(85, 0)})

        ' NMEA 2000 entry 12: bytes 148 to 152; TextBox118 is the SA of entry 13
        main.TextBox119.Text = "130306"
        main.TextBox118.Text = "7"
        main.RadioButton79.PerformClick()
        Click(main.CheckBox45)
        main.ComboBox45.SelectedIndex = 5
        ' PGN 130306 is &H1FD02, stored as 1, 253, 2; byte 151 stays 255. Byte 152 packs 1 from
        ' the radio button, 2 from the check box and combo index 5 times 4, 23 in all. Entry 13's
        ' SA lands at byte 156.
        Assert.Equal({1, 253, 2, 255, 1 + 2 + 5 * 4, 7}, {profileEE(148, 0), profileEE(149, 0), profileEE(150, 0), profileEE(151, 0), profileEE(152, 0), profileEE(156, 0)})

        ' and the same bytes in column 1 show in the CAN2 to CAN1 tables
        For i = 148 To 152
            profileEE(i, 1) = profileEE(i, 0)
        Next
        ' Redrawing from column 1 shows the same entry in the CAN2 to CAN1 controls.
        main.UpdateConfigDisplay()
        Assert.Equal({"130306", "", "True", "False", "1:6"}, New String() {main.TextBox151.Text, main.TextBox152.Text, main.RadioButton114.Checked, main.CheckBox52.Checked, main.ComboBox52.Text})
    End Sub

    <Fact>
    Public Sub CfgFileSavedLoadedBackAndRejected()
        Dim main = StartMain()
        Dim file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".cfg")
        main.CheckBoxCANterm2.Checked = False
        main.TextBox81.Text = "17"
        ' Ui's dialog timer answers the save dialog with the temp path.
        WithDialogs(file, Sub() main.SaveConfigToDiskToolStripMenuItem.PerformClick())
        Dim lines = IO.File.ReadAllLines(file)
        Assert.Equal(338, lines.Length)
        Assert.Equal({"017", "001"}, {lines(11), lines(169)})

        main.CheckBoxCANterm2.Checked = True
        main.TextBox81.Text = ""
        WithDialogs(file, Sub() main.LoadConfigFromDiskToolStripMenuItem.PerformClick())
        Assert.False(main.CheckBoxCANterm2.Checked)
        Assert.Equal("17", main.TextBox81.Text)
        ' A successful load remembers the path under "Config File".
        Assert.Equal(file, GetSetting("CANbridge config", "Config File", "Last Config File Name", ""))

        ' 256 does not fit in a byte, so loading this file reports "Error in CFG file".
        lines(200) = "256"
        IO.File.WriteAllLines(file, lines)
        main.CheckBoxCANterm2.Checked = True
        WithDialogs(file, Sub() main.LoadConfigFromDiskToolStripMenuItem.PerformClick())
        Assert.Equal({"Error in CFG file"}, Messages)
        Assert.Equal(1, profileEE(0, 1))
    End Sub

    <Fact>
    Public Sub EepromMapShowsTheProfile()
        Dim main = StartMain()
        profileEE(0, 1) = &HA5
        main.ShowEEPROMMapToolStripMenuItem.PerformClick()
        Assert.True(main.DataGridView1.Visible)
        Assert.True(main.ShowEEPROMMapToolStripMenuItem.Checked)
        ' The grid fills after the click, so the test waits for row 168, which is column 1's byte
        ' 0 at address &HA8, to read A5.
        Assert.True(WaitFor(Function() CStr(main.DataGridView1.Rows(168).Cells(1).Value) = "A5"))
        ' &HA5 shows as 10100101 in binary, and row 8 shows byte 8's default of 255 as FF.
        Assert.Equal({"00A8", "10100101", "FF"}, {main.DataGridView1.Rows(168).Cells(0).Value, main.DataGridView1.Rows(168).Cells(2).Value, main.DataGridView1.Rows(8).Cells(1).Value})
        main.ShowEEPROMMapToolStripMenuItem.PerformClick()
        Assert.False(main.DataGridView1.Visible)
    End Sub

    <Fact>
    Public Sub UploadReceivesTheProfileBroadcast()
        Dim main = StartMain()
        ' Puts the window in the state an upload click leaves it in: button disabled and timeout
        ' running; a complete reception reverses both.
        main.GroupBoxUpDownLoad.Enabled = True
        main.ButtonUpLoadFromCANbridge.Enabled = False
        main.TimerTimeout.Enabled = True
        ConfigRXd = False
        ' 49 frames of 7 bytes carry 343 bytes, of which the announce counts 336.
        Dim profile(342) As Byte
        profile(168) = 1        ' CAN2 termination off
        profile(1) = 1          ' CAN1 500K
        profile(11) = 35        ' SA of CAN1 to CAN2 J1939 entry 0

        ' data frames before an announce are not taken
        Receive(&HEBFF, 1, 9, 9, 9, 9, 9, 9, 9)
        Assert.Equal(0, profileEE(0, 0))

        ' The announce gives the size in bytes 1 and 2, low byte first, &H50 + 1 × 256 = 336, and
        ' in byte 3 the 49 frames to follow.
        Receive(&HECFF, &H20, &H50, 1, 49, &HFF, &HF0, &HFF, 0)
        For frame = 1 To 49
            Assert.False(ConfigRXd)
            ' Frame n carries profile bytes (n − 1) × 7 to (n − 1) × 7 + 6, so frame 25 brings
            ' byte 168, which is column 1's byte 0.
            Receive(&HEBFF, frame, profile((frame - 1) * 7), profile((frame - 1) * 7 + 1), profile((frame - 1) * 7 + 2), profile((frame - 1) * 7 + 3),
                    profile((frame - 1) * 7 + 4), profile((frame - 1) * 7 + 5), profile((frame - 1) * 7 + 6))
        Next
        ' Only after the 49th frame is the profile taken as a whole.
        Assert.True(ConfigRXd)
        Assert.Equal({1, 1, 35}, {profileEE(1, 0), profileEE(0, 1), profileEE(11, 0)})
        Assert.Equal({"500K", "35", "False", "Upload from CANbridge complete."}, New String() {main.ComboBoxBaud1.Text, main.TextBox81.Text, main.CheckBoxCANterm2.Checked, main.LabelStatus.Text})
        Assert.True(main.ButtonUpLoadFromCANbridge.Enabled)
        Assert.False(main.TimerTimeout.Enabled)
    End Sub

    <Fact>
    Public Sub HelpShowsTheManual()
        Dim main = StartMain()
        main.HelpToolStripMenuItem.PerformClick()
        Dim help = Application.OpenForms.OfType(Of FormHelp).Single()
        Assert.Contains("Download to CANbridge", help.RichTextBox1.Text)
    End Sub

    ''' <summary>Sets the received-frame globals as an adapter's driver does and processes the frame.</summary>
    Private Sub Receive(pgn As Long, ParamArray data As Integer())
        ' Every frame is given 8 data bytes, and CANrxValid is set to &HFF before ProcessCANrx
        ' reads these globals.
        CANrxPGN = pgn
        CANrxDataLength = 8
        For i = 0 To 7
            CANrxData(i) = data(i)
        Next
        CANrxValid = &HFF
        ProcessCANrx()
    End Sub

    ''' <summary>A user's click on a check box, which toggles it and raises Click.</summary>
    Private Sub Click(box As CheckBox)
        ' CheckBox has no PerformClick and OnClick is protected, so reflection calls it; setting
        ' Checked alone would not raise Click.
        GetType(CheckBox).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub
End Class
