<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Private ComboBoxDataFlowOption() As ComboBox
    Private TextBoxCAN1to2J1939SA() As TextBox
    Private TextBoxCAN1to2J1939PGN() As TextBox
    Private RadioButtonCAN1to2J1939accept() As RadioButton
    Private RadioButtonCAN1to2J1939reject() As RadioButton
    Private TextBoxCAN1to2NMEaSA() As TextBox
    Private TextBoxCAN1to2NMEaPGN() As TextBox
    Private RadioButtonCAN1to2NMEaAccept() As RadioButton
    Private RadioButtonCAN1to2NMEaReject() As RadioButton
    Private ComboBoxCAN1to2NMEaReTXRatio() As ComboBox
    Private CheckBoxCAN1to2NMEaFastPacket() As CheckBox

    Private TextBoxCAN2to1J1939SA() As TextBox
    Private TextBoxCAN2to1J1939PGN() As TextBox
    Private RadioButtonCAN2to1J1939accept() As RadioButton
    Private RadioButtonCAN2to1J1939reject() As RadioButton
    Private TextBoxCAN2to1NMEaSA() As TextBox
    Private TextBoxCAN2to1NMEaPGN() As TextBox
    Private RadioButtonCAN2to1NMEaAccept() As RadioButton
    Private RadioButtonCAN2to1NMEaReject() As RadioButton
    Private ComboBoxCAN2to1NMEaReTXRatio() As ComboBox
    Private CheckBoxCAN2to1NMEaFastPacket() As CheckBox

    Private GroupBoxJ1939NMEArules() As GroupBox
    Private GroupBoxSAshift() As GroupBox

    Private ComboBoxJ1939rules() As ComboBox
    Private ComboBoxNMEArules() As ComboBox
    Private GroupBoxJ1939rules() As GroupBox
    Private GroupBoxNMEArules() As GroupBox

    Private TextBoxSAexisting() As TextBox
    Private TextBoxSAnew() As TextBox


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LoadConfigFromDiskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommunicationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.LabelHardwareInterface = New System.Windows.Forms.Label()
        Me.TextBoxTXpacketCount = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBoxRXerrorCount = New System.Windows.Forms.TextBox()
        Me.TextBoxTXerrorCount = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBoxRXpacketCount = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ButtoncloseCOMS = New System.Windows.Forms.Button()
        Me.ButtonOpenCOMS = New System.Windows.Forms.Button()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TimerGP = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCOMsreSync = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCANrx = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDiag = New System.Windows.Forms.Timer(Me.components)
        Me.SaveConfigToDiskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBoxUpDownLoad = New System.Windows.Forms.GroupBox()
        Me.ButtonUpLoadFromCANbridge = New System.Windows.Forms.Button()
        Me.ButtonDownLoadToCANbridge = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TimerRequestConfig = New System.Windows.Forms.Timer(Me.components)
        Me.TabControlIDtest = New System.Windows.Forms.TabControl()
        Me.FirmwareUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CH1to2flow = New System.Windows.Forms.TabPage()
        Me.CANhardware = New System.Windows.Forms.TabPage()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxCANterm2 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBoxBaud2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBoxCANterm1 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBoxBaud1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox78 = New System.Windows.Forms.GroupBox()
        Me.TextBox97 = New System.Windows.Forms.TextBox()
        Me.TextBox98 = New System.Windows.Forms.TextBox()
        Me.TextBox99 = New System.Windows.Forms.TextBox()
        Me.TextBox100 = New System.Windows.Forms.TextBox()
        Me.TextBox101 = New System.Windows.Forms.TextBox()
        Me.TextBox102 = New System.Windows.Forms.TextBox()
        Me.TextBox103 = New System.Windows.Forms.TextBox()
        Me.TextBox104 = New System.Windows.Forms.TextBox()
        Me.TextBox105 = New System.Windows.Forms.TextBox()
        Me.TextBox106 = New System.Windows.Forms.TextBox()
        Me.TextBox107 = New System.Windows.Forms.TextBox()
        Me.TextBox108 = New System.Windows.Forms.TextBox()
        Me.TextBox109 = New System.Windows.Forms.TextBox()
        Me.TextBox110 = New System.Windows.Forms.TextBox()
        Me.TextBox111 = New System.Windows.Forms.TextBox()
        Me.TextBox112 = New System.Windows.Forms.TextBox()
        Me.TextBox95 = New System.Windows.Forms.TextBox()
        Me.TextBox96 = New System.Windows.Forms.TextBox()
        Me.TextBox93 = New System.Windows.Forms.TextBox()
        Me.TextBox94 = New System.Windows.Forms.TextBox()
        Me.TextBox91 = New System.Windows.Forms.TextBox()
        Me.TextBox92 = New System.Windows.Forms.TextBox()
        Me.TextBox89 = New System.Windows.Forms.TextBox()
        Me.TextBox90 = New System.Windows.Forms.TextBox()
        Me.TextBox87 = New System.Windows.Forms.TextBox()
        Me.TextBox88 = New System.Windows.Forms.TextBox()
        Me.TextBox85 = New System.Windows.Forms.TextBox()
        Me.TextBox86 = New System.Windows.Forms.TextBox()
        Me.TextBox83 = New System.Windows.Forms.TextBox()
        Me.TextBox84 = New System.Windows.Forms.TextBox()
        Me.TextBox82 = New System.Windows.Forms.TextBox()
        Me.TextBox81 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.GroupBox79 = New System.Windows.Forms.GroupBox()
        Me.CheckBox48 = New System.Windows.Forms.CheckBox()
        Me.CheckBox47 = New System.Windows.Forms.CheckBox()
        Me.CheckBox46 = New System.Windows.Forms.CheckBox()
        Me.CheckBox45 = New System.Windows.Forms.CheckBox()
        Me.CheckBox44 = New System.Windows.Forms.CheckBox()
        Me.CheckBox43 = New System.Windows.Forms.CheckBox()
        Me.CheckBox42 = New System.Windows.Forms.CheckBox()
        Me.CheckBox41 = New System.Windows.Forms.CheckBox()
        Me.CheckBox36 = New System.Windows.Forms.CheckBox()
        Me.CheckBox37 = New System.Windows.Forms.CheckBox()
        Me.CheckBox38 = New System.Windows.Forms.CheckBox()
        Me.CheckBox39 = New System.Windows.Forms.CheckBox()
        Me.CheckBox35 = New System.Windows.Forms.CheckBox()
        Me.CheckBox34 = New System.Windows.Forms.CheckBox()
        Me.CheckBox33 = New System.Windows.Forms.CheckBox()
        Me.CheckBox40 = New System.Windows.Forms.CheckBox()
        Me.ComboBox40 = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.TextBox113 = New System.Windows.Forms.TextBox()
        Me.TextBox114 = New System.Windows.Forms.TextBox()
        Me.TextBox115 = New System.Windows.Forms.TextBox()
        Me.TextBox116 = New System.Windows.Forms.TextBox()
        Me.TextBox117 = New System.Windows.Forms.TextBox()
        Me.TextBox118 = New System.Windows.Forms.TextBox()
        Me.TextBox119 = New System.Windows.Forms.TextBox()
        Me.TextBox120 = New System.Windows.Forms.TextBox()
        Me.TextBox121 = New System.Windows.Forms.TextBox()
        Me.TextBox122 = New System.Windows.Forms.TextBox()
        Me.TextBox123 = New System.Windows.Forms.TextBox()
        Me.TextBox124 = New System.Windows.Forms.TextBox()
        Me.TextBox125 = New System.Windows.Forms.TextBox()
        Me.TextBox126 = New System.Windows.Forms.TextBox()
        Me.TextBox127 = New System.Windows.Forms.TextBox()
        Me.TextBox128 = New System.Windows.Forms.TextBox()
        Me.TextBox129 = New System.Windows.Forms.TextBox()
        Me.TextBox130 = New System.Windows.Forms.TextBox()
        Me.TextBox131 = New System.Windows.Forms.TextBox()
        Me.TextBox132 = New System.Windows.Forms.TextBox()
        Me.TextBox133 = New System.Windows.Forms.TextBox()
        Me.TextBox134 = New System.Windows.Forms.TextBox()
        Me.TextBox135 = New System.Windows.Forms.TextBox()
        Me.TextBox136 = New System.Windows.Forms.TextBox()
        Me.TextBox137 = New System.Windows.Forms.TextBox()
        Me.TextBox138 = New System.Windows.Forms.TextBox()
        Me.TextBox139 = New System.Windows.Forms.TextBox()
        Me.TextBox140 = New System.Windows.Forms.TextBox()
        Me.TextBox141 = New System.Windows.Forms.TextBox()
        Me.TextBox142 = New System.Windows.Forms.TextBox()
        Me.TextBox143 = New System.Windows.Forms.TextBox()
        Me.TextBox144 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.RadioButton70 = New System.Windows.Forms.RadioButton()
        Me.RadioButton71 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.RadioButton68 = New System.Windows.Forms.RadioButton()
        Me.RadioButton69 = New System.Windows.Forms.RadioButton()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.RadioButton66 = New System.Windows.Forms.RadioButton()
        Me.RadioButton67 = New System.Windows.Forms.RadioButton()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.RadioButton64 = New System.Windows.Forms.RadioButton()
        Me.RadioButton65 = New System.Windows.Forms.RadioButton()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.RadioButton62 = New System.Windows.Forms.RadioButton()
        Me.RadioButton63 = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.RadioButton60 = New System.Windows.Forms.RadioButton()
        Me.RadioButton61 = New System.Windows.Forms.RadioButton()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.RadioButton58 = New System.Windows.Forms.RadioButton()
        Me.RadioButton59 = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.RadioButton56 = New System.Windows.Forms.RadioButton()
        Me.RadioButton57 = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.RadioButton51 = New System.Windows.Forms.RadioButton()
        Me.RadioButton52 = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.RadioButton49 = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.RadioButton47 = New System.Windows.Forms.RadioButton()
        Me.RadioButton48 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton45 = New System.Windows.Forms.RadioButton()
        Me.RadioButton46 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton43 = New System.Windows.Forms.RadioButton()
        Me.RadioButton44 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton41 = New System.Windows.Forms.RadioButton()
        Me.RadioButton42 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.GroupBox26 = New System.Windows.Forms.GroupBox()
        Me.RadioButton72 = New System.Windows.Forms.RadioButton()
        Me.RadioButton73 = New System.Windows.Forms.RadioButton()
        Me.GroupBox27 = New System.Windows.Forms.GroupBox()
        Me.RadioButton74 = New System.Windows.Forms.RadioButton()
        Me.RadioButton75 = New System.Windows.Forms.RadioButton()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.RadioButton76 = New System.Windows.Forms.RadioButton()
        Me.RadioButton77 = New System.Windows.Forms.RadioButton()
        Me.GroupBox29 = New System.Windows.Forms.GroupBox()
        Me.RadioButton78 = New System.Windows.Forms.RadioButton()
        Me.RadioButton79 = New System.Windows.Forms.RadioButton()
        Me.GroupBox30 = New System.Windows.Forms.GroupBox()
        Me.RadioButton80 = New System.Windows.Forms.RadioButton()
        Me.RadioButton81 = New System.Windows.Forms.RadioButton()
        Me.GroupBox31 = New System.Windows.Forms.GroupBox()
        Me.RadioButton82 = New System.Windows.Forms.RadioButton()
        Me.RadioButton83 = New System.Windows.Forms.RadioButton()
        Me.GroupBox32 = New System.Windows.Forms.GroupBox()
        Me.RadioButton84 = New System.Windows.Forms.RadioButton()
        Me.RadioButton85 = New System.Windows.Forms.RadioButton()
        Me.GroupBox33 = New System.Windows.Forms.GroupBox()
        Me.RadioButton86 = New System.Windows.Forms.RadioButton()
        Me.RadioButton87 = New System.Windows.Forms.RadioButton()
        Me.GroupBox34 = New System.Windows.Forms.GroupBox()
        Me.RadioButton88 = New System.Windows.Forms.RadioButton()
        Me.RadioButton89 = New System.Windows.Forms.RadioButton()
        Me.GroupBox35 = New System.Windows.Forms.GroupBox()
        Me.RadioButton90 = New System.Windows.Forms.RadioButton()
        Me.RadioButton91 = New System.Windows.Forms.RadioButton()
        Me.GroupBox36 = New System.Windows.Forms.GroupBox()
        Me.RadioButton92 = New System.Windows.Forms.RadioButton()
        Me.RadioButton93 = New System.Windows.Forms.RadioButton()
        Me.GroupBox37 = New System.Windows.Forms.GroupBox()
        Me.RadioButton94 = New System.Windows.Forms.RadioButton()
        Me.RadioButton95 = New System.Windows.Forms.RadioButton()
        Me.GroupBox38 = New System.Windows.Forms.GroupBox()
        Me.RadioButton96 = New System.Windows.Forms.RadioButton()
        Me.RadioButton97 = New System.Windows.Forms.RadioButton()
        Me.GroupBox39 = New System.Windows.Forms.GroupBox()
        Me.RadioButton98 = New System.Windows.Forms.RadioButton()
        Me.RadioButton99 = New System.Windows.Forms.RadioButton()
        Me.GroupBox40 = New System.Windows.Forms.GroupBox()
        Me.RadioButton100 = New System.Windows.Forms.RadioButton()
        Me.RadioButton101 = New System.Windows.Forms.RadioButton()
        Me.GroupBox41 = New System.Windows.Forms.GroupBox()
        Me.RadioButton102 = New System.Windows.Forms.RadioButton()
        Me.RadioButton103 = New System.Windows.Forms.RadioButton()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.CH2to1flow = New System.Windows.Forms.TabPage()
        Me.GroupBox42 = New System.Windows.Forms.GroupBox()
        Me.GroupBox43 = New System.Windows.Forms.GroupBox()
        Me.GroupBox44 = New System.Windows.Forms.GroupBox()
        Me.RadioButton107 = New System.Windows.Forms.RadioButton()
        Me.RadioButton108 = New System.Windows.Forms.RadioButton()
        Me.GroupBox45 = New System.Windows.Forms.GroupBox()
        Me.RadioButton109 = New System.Windows.Forms.RadioButton()
        Me.RadioButton110 = New System.Windows.Forms.RadioButton()
        Me.GroupBox46 = New System.Windows.Forms.GroupBox()
        Me.RadioButton111 = New System.Windows.Forms.RadioButton()
        Me.RadioButton112 = New System.Windows.Forms.RadioButton()
        Me.GroupBox47 = New System.Windows.Forms.GroupBox()
        Me.RadioButton113 = New System.Windows.Forms.RadioButton()
        Me.RadioButton114 = New System.Windows.Forms.RadioButton()
        Me.GroupBox48 = New System.Windows.Forms.GroupBox()
        Me.RadioButton115 = New System.Windows.Forms.RadioButton()
        Me.RadioButton116 = New System.Windows.Forms.RadioButton()
        Me.GroupBox49 = New System.Windows.Forms.GroupBox()
        Me.RadioButton117 = New System.Windows.Forms.RadioButton()
        Me.RadioButton118 = New System.Windows.Forms.RadioButton()
        Me.GroupBox50 = New System.Windows.Forms.GroupBox()
        Me.RadioButton119 = New System.Windows.Forms.RadioButton()
        Me.RadioButton120 = New System.Windows.Forms.RadioButton()
        Me.GroupBox51 = New System.Windows.Forms.GroupBox()
        Me.RadioButton121 = New System.Windows.Forms.RadioButton()
        Me.RadioButton122 = New System.Windows.Forms.RadioButton()
        Me.GroupBox52 = New System.Windows.Forms.GroupBox()
        Me.RadioButton123 = New System.Windows.Forms.RadioButton()
        Me.RadioButton124 = New System.Windows.Forms.RadioButton()
        Me.GroupBox53 = New System.Windows.Forms.GroupBox()
        Me.RadioButton125 = New System.Windows.Forms.RadioButton()
        Me.RadioButton126 = New System.Windows.Forms.RadioButton()
        Me.GroupBox54 = New System.Windows.Forms.GroupBox()
        Me.RadioButton127 = New System.Windows.Forms.RadioButton()
        Me.RadioButton128 = New System.Windows.Forms.RadioButton()
        Me.GroupBox55 = New System.Windows.Forms.GroupBox()
        Me.RadioButton129 = New System.Windows.Forms.RadioButton()
        Me.RadioButton130 = New System.Windows.Forms.RadioButton()
        Me.GroupBox56 = New System.Windows.Forms.GroupBox()
        Me.RadioButton131 = New System.Windows.Forms.RadioButton()
        Me.RadioButton132 = New System.Windows.Forms.RadioButton()
        Me.GroupBox57 = New System.Windows.Forms.GroupBox()
        Me.RadioButton133 = New System.Windows.Forms.RadioButton()
        Me.RadioButton134 = New System.Windows.Forms.RadioButton()
        Me.GroupBox58 = New System.Windows.Forms.GroupBox()
        Me.RadioButton135 = New System.Windows.Forms.RadioButton()
        Me.RadioButton136 = New System.Windows.Forms.RadioButton()
        Me.GroupBox59 = New System.Windows.Forms.GroupBox()
        Me.RadioButton137 = New System.Windows.Forms.RadioButton()
        Me.RadioButton138 = New System.Windows.Forms.RadioButton()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.CheckBox49 = New System.Windows.Forms.CheckBox()
        Me.ComboBox49 = New System.Windows.Forms.ComboBox()
        Me.CheckBox50 = New System.Windows.Forms.CheckBox()
        Me.ComboBox50 = New System.Windows.Forms.ComboBox()
        Me.CheckBox51 = New System.Windows.Forms.CheckBox()
        Me.ComboBox51 = New System.Windows.Forms.ComboBox()
        Me.CheckBox52 = New System.Windows.Forms.CheckBox()
        Me.ComboBox52 = New System.Windows.Forms.ComboBox()
        Me.CheckBox53 = New System.Windows.Forms.CheckBox()
        Me.ComboBox53 = New System.Windows.Forms.ComboBox()
        Me.CheckBox54 = New System.Windows.Forms.CheckBox()
        Me.ComboBox54 = New System.Windows.Forms.ComboBox()
        Me.CheckBox55 = New System.Windows.Forms.CheckBox()
        Me.ComboBox55 = New System.Windows.Forms.ComboBox()
        Me.CheckBox56 = New System.Windows.Forms.CheckBox()
        Me.ComboBox56 = New System.Windows.Forms.ComboBox()
        Me.CheckBox57 = New System.Windows.Forms.CheckBox()
        Me.ComboBox57 = New System.Windows.Forms.ComboBox()
        Me.CheckBox58 = New System.Windows.Forms.CheckBox()
        Me.ComboBox58 = New System.Windows.Forms.ComboBox()
        Me.CheckBox59 = New System.Windows.Forms.CheckBox()
        Me.ComboBox59 = New System.Windows.Forms.ComboBox()
        Me.CheckBox60 = New System.Windows.Forms.CheckBox()
        Me.ComboBox60 = New System.Windows.Forms.ComboBox()
        Me.CheckBox61 = New System.Windows.Forms.CheckBox()
        Me.ComboBox61 = New System.Windows.Forms.ComboBox()
        Me.CheckBox62 = New System.Windows.Forms.CheckBox()
        Me.ComboBox62 = New System.Windows.Forms.ComboBox()
        Me.CheckBox63 = New System.Windows.Forms.CheckBox()
        Me.ComboBox63 = New System.Windows.Forms.ComboBox()
        Me.CheckBox64 = New System.Windows.Forms.CheckBox()
        Me.ComboBox64 = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.TextBox145 = New System.Windows.Forms.TextBox()
        Me.TextBox146 = New System.Windows.Forms.TextBox()
        Me.TextBox147 = New System.Windows.Forms.TextBox()
        Me.TextBox148 = New System.Windows.Forms.TextBox()
        Me.TextBox149 = New System.Windows.Forms.TextBox()
        Me.TextBox150 = New System.Windows.Forms.TextBox()
        Me.TextBox151 = New System.Windows.Forms.TextBox()
        Me.TextBox152 = New System.Windows.Forms.TextBox()
        Me.TextBox153 = New System.Windows.Forms.TextBox()
        Me.TextBox154 = New System.Windows.Forms.TextBox()
        Me.TextBox155 = New System.Windows.Forms.TextBox()
        Me.TextBox156 = New System.Windows.Forms.TextBox()
        Me.TextBox157 = New System.Windows.Forms.TextBox()
        Me.TextBox158 = New System.Windows.Forms.TextBox()
        Me.TextBox159 = New System.Windows.Forms.TextBox()
        Me.TextBox160 = New System.Windows.Forms.TextBox()
        Me.TextBox161 = New System.Windows.Forms.TextBox()
        Me.TextBox162 = New System.Windows.Forms.TextBox()
        Me.TextBox163 = New System.Windows.Forms.TextBox()
        Me.TextBox164 = New System.Windows.Forms.TextBox()
        Me.TextBox165 = New System.Windows.Forms.TextBox()
        Me.TextBox166 = New System.Windows.Forms.TextBox()
        Me.TextBox167 = New System.Windows.Forms.TextBox()
        Me.TextBox168 = New System.Windows.Forms.TextBox()
        Me.TextBox169 = New System.Windows.Forms.TextBox()
        Me.TextBox170 = New System.Windows.Forms.TextBox()
        Me.TextBox171 = New System.Windows.Forms.TextBox()
        Me.TextBox172 = New System.Windows.Forms.TextBox()
        Me.TextBox173 = New System.Windows.Forms.TextBox()
        Me.TextBox174 = New System.Windows.Forms.TextBox()
        Me.TextBox175 = New System.Windows.Forms.TextBox()
        Me.TextBox176 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.ComboBox65 = New System.Windows.Forms.ComboBox()
        Me.GroupBox60 = New System.Windows.Forms.GroupBox()
        Me.GroupBox61 = New System.Windows.Forms.GroupBox()
        Me.RadioButton142 = New System.Windows.Forms.RadioButton()
        Me.RadioButton143 = New System.Windows.Forms.RadioButton()
        Me.GroupBox62 = New System.Windows.Forms.GroupBox()
        Me.RadioButton144 = New System.Windows.Forms.RadioButton()
        Me.RadioButton145 = New System.Windows.Forms.RadioButton()
        Me.GroupBox63 = New System.Windows.Forms.GroupBox()
        Me.RadioButton146 = New System.Windows.Forms.RadioButton()
        Me.RadioButton147 = New System.Windows.Forms.RadioButton()
        Me.GroupBox64 = New System.Windows.Forms.GroupBox()
        Me.RadioButton148 = New System.Windows.Forms.RadioButton()
        Me.RadioButton149 = New System.Windows.Forms.RadioButton()
        Me.GroupBox65 = New System.Windows.Forms.GroupBox()
        Me.RadioButton150 = New System.Windows.Forms.RadioButton()
        Me.RadioButton151 = New System.Windows.Forms.RadioButton()
        Me.GroupBox66 = New System.Windows.Forms.GroupBox()
        Me.RadioButton152 = New System.Windows.Forms.RadioButton()
        Me.RadioButton153 = New System.Windows.Forms.RadioButton()
        Me.GroupBox67 = New System.Windows.Forms.GroupBox()
        Me.RadioButton154 = New System.Windows.Forms.RadioButton()
        Me.RadioButton155 = New System.Windows.Forms.RadioButton()
        Me.GroupBox68 = New System.Windows.Forms.GroupBox()
        Me.RadioButton156 = New System.Windows.Forms.RadioButton()
        Me.RadioButton157 = New System.Windows.Forms.RadioButton()
        Me.GroupBox69 = New System.Windows.Forms.GroupBox()
        Me.RadioButton158 = New System.Windows.Forms.RadioButton()
        Me.RadioButton159 = New System.Windows.Forms.RadioButton()
        Me.GroupBox70 = New System.Windows.Forms.GroupBox()
        Me.RadioButton160 = New System.Windows.Forms.RadioButton()
        Me.RadioButton161 = New System.Windows.Forms.RadioButton()
        Me.GroupBox71 = New System.Windows.Forms.GroupBox()
        Me.RadioButton162 = New System.Windows.Forms.RadioButton()
        Me.RadioButton163 = New System.Windows.Forms.RadioButton()
        Me.GroupBox72 = New System.Windows.Forms.GroupBox()
        Me.RadioButton164 = New System.Windows.Forms.RadioButton()
        Me.RadioButton165 = New System.Windows.Forms.RadioButton()
        Me.GroupBox73 = New System.Windows.Forms.GroupBox()
        Me.RadioButton166 = New System.Windows.Forms.RadioButton()
        Me.RadioButton167 = New System.Windows.Forms.RadioButton()
        Me.GroupBox74 = New System.Windows.Forms.GroupBox()
        Me.RadioButton168 = New System.Windows.Forms.RadioButton()
        Me.RadioButton169 = New System.Windows.Forms.RadioButton()
        Me.GroupBox75 = New System.Windows.Forms.GroupBox()
        Me.RadioButton170 = New System.Windows.Forms.RadioButton()
        Me.RadioButton171 = New System.Windows.Forms.RadioButton()
        Me.GroupBox76 = New System.Windows.Forms.GroupBox()
        Me.RadioButton172 = New System.Windows.Forms.RadioButton()
        Me.RadioButton173 = New System.Windows.Forms.RadioButton()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TextBox177 = New System.Windows.Forms.TextBox()
        Me.TextBox178 = New System.Windows.Forms.TextBox()
        Me.TextBox179 = New System.Windows.Forms.TextBox()
        Me.TextBox180 = New System.Windows.Forms.TextBox()
        Me.TextBox181 = New System.Windows.Forms.TextBox()
        Me.TextBox182 = New System.Windows.Forms.TextBox()
        Me.TextBox183 = New System.Windows.Forms.TextBox()
        Me.TextBox184 = New System.Windows.Forms.TextBox()
        Me.TextBox185 = New System.Windows.Forms.TextBox()
        Me.TextBox186 = New System.Windows.Forms.TextBox()
        Me.TextBox187 = New System.Windows.Forms.TextBox()
        Me.TextBox188 = New System.Windows.Forms.TextBox()
        Me.TextBox189 = New System.Windows.Forms.TextBox()
        Me.TextBox190 = New System.Windows.Forms.TextBox()
        Me.TextBox191 = New System.Windows.Forms.TextBox()
        Me.TextBox192 = New System.Windows.Forms.TextBox()
        Me.TextBox193 = New System.Windows.Forms.TextBox()
        Me.TextBox194 = New System.Windows.Forms.TextBox()
        Me.TextBox195 = New System.Windows.Forms.TextBox()
        Me.TextBox196 = New System.Windows.Forms.TextBox()
        Me.TextBox197 = New System.Windows.Forms.TextBox()
        Me.TextBox198 = New System.Windows.Forms.TextBox()
        Me.TextBox199 = New System.Windows.Forms.TextBox()
        Me.TextBox200 = New System.Windows.Forms.TextBox()
        Me.TextBox201 = New System.Windows.Forms.TextBox()
        Me.TextBox202 = New System.Windows.Forms.TextBox()
        Me.TextBox203 = New System.Windows.Forms.TextBox()
        Me.TextBox204 = New System.Windows.Forms.TextBox()
        Me.TextBox205 = New System.Windows.Forms.TextBox()
        Me.TextBox206 = New System.Windows.Forms.TextBox()
        Me.TextBox207 = New System.Windows.Forms.TextBox()
        Me.TextBox208 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.ComboBox48 = New System.Windows.Forms.ComboBox()
        Me.ComboBox47 = New System.Windows.Forms.ComboBox()
        Me.ComboBox46 = New System.Windows.Forms.ComboBox()
        Me.ComboBox45 = New System.Windows.Forms.ComboBox()
        Me.ComboBox44 = New System.Windows.Forms.ComboBox()
        Me.ComboBox43 = New System.Windows.Forms.ComboBox()
        Me.ComboBox42 = New System.Windows.Forms.ComboBox()
        Me.ComboBox41 = New System.Windows.Forms.ComboBox()
        Me.ComboBox39 = New System.Windows.Forms.ComboBox()
        Me.ComboBox38 = New System.Windows.Forms.ComboBox()
        Me.ComboBox37 = New System.Windows.Forms.ComboBox()
        Me.ComboBox36 = New System.Windows.Forms.ComboBox()
        Me.ComboBox35 = New System.Windows.Forms.ComboBox()
        Me.ComboBox34 = New System.Windows.Forms.ComboBox()
        Me.ComboBox33 = New System.Windows.Forms.ComboBox()
        Me.ComboBox66 = New System.Windows.Forms.ComboBox()
        Me.GroupBox80 = New System.Windows.Forms.GroupBox()
        Me.TextBox210 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TextBox209 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.ComboBox68 = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.ComboBox67 = New System.Windows.Forms.ComboBox()
        Me.GroupBox77 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.TextBox211 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.TextBox212 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.ComboBox69 = New System.Windows.Forms.ComboBox()
        Me.ComboBox70 = New System.Windows.Forms.ComboBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.TimerTimeout = New System.Windows.Forms.Timer(Me.components)
        Me.DiagnosticsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowEEPROMMapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBoxUpDownLoad.SuspendLayout()
        Me.TabControlIDtest.SuspendLayout()
        Me.CH1to2flow.SuspendLayout()
        Me.CANhardware.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox78.SuspendLayout()
        Me.GroupBox79.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox26.SuspendLayout()
        Me.GroupBox27.SuspendLayout()
        Me.GroupBox28.SuspendLayout()
        Me.GroupBox29.SuspendLayout()
        Me.GroupBox30.SuspendLayout()
        Me.GroupBox31.SuspendLayout()
        Me.GroupBox32.SuspendLayout()
        Me.GroupBox33.SuspendLayout()
        Me.GroupBox34.SuspendLayout()
        Me.GroupBox35.SuspendLayout()
        Me.GroupBox36.SuspendLayout()
        Me.GroupBox37.SuspendLayout()
        Me.GroupBox38.SuspendLayout()
        Me.GroupBox39.SuspendLayout()
        Me.GroupBox40.SuspendLayout()
        Me.GroupBox41.SuspendLayout()
        Me.CH2to1flow.SuspendLayout()
        Me.GroupBox42.SuspendLayout()
        Me.GroupBox43.SuspendLayout()
        Me.GroupBox44.SuspendLayout()
        Me.GroupBox45.SuspendLayout()
        Me.GroupBox46.SuspendLayout()
        Me.GroupBox47.SuspendLayout()
        Me.GroupBox48.SuspendLayout()
        Me.GroupBox49.SuspendLayout()
        Me.GroupBox50.SuspendLayout()
        Me.GroupBox51.SuspendLayout()
        Me.GroupBox52.SuspendLayout()
        Me.GroupBox53.SuspendLayout()
        Me.GroupBox54.SuspendLayout()
        Me.GroupBox55.SuspendLayout()
        Me.GroupBox56.SuspendLayout()
        Me.GroupBox57.SuspendLayout()
        Me.GroupBox58.SuspendLayout()
        Me.GroupBox59.SuspendLayout()
        Me.GroupBox60.SuspendLayout()
        Me.GroupBox61.SuspendLayout()
        Me.GroupBox62.SuspendLayout()
        Me.GroupBox63.SuspendLayout()
        Me.GroupBox64.SuspendLayout()
        Me.GroupBox65.SuspendLayout()
        Me.GroupBox66.SuspendLayout()
        Me.GroupBox67.SuspendLayout()
        Me.GroupBox68.SuspendLayout()
        Me.GroupBox69.SuspendLayout()
        Me.GroupBox70.SuspendLayout()
        Me.GroupBox71.SuspendLayout()
        Me.GroupBox72.SuspendLayout()
        Me.GroupBox73.SuspendLayout()
        Me.GroupBox74.SuspendLayout()
        Me.GroupBox75.SuspendLayout()
        Me.GroupBox76.SuspendLayout()
        Me.GroupBox80.SuspendLayout()
        Me.GroupBox77.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.FirmwareUpdateToolStripMenuItem, Me.DiagnosticsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Size = New System.Drawing.Size(945, 24)
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoadConfigFromDiskToolStripMenuItem, Me.SaveConfigToDiskToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Text = "File"
        '
        'LoadConfigFromDiskToolStripMenuItem
        '
        Me.LoadConfigFromDiskToolStripMenuItem.Text = "Load Config From Disk"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CommunicationsToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'CommunicationsToolStripMenuItem
        '
        Me.CommunicationsToolStripMenuItem.Text = "Communications"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.LabelHardwareInterface)
        Me.GroupBox19.Controls.Add(Me.Label15)
        Me.GroupBox19.Controls.Add(Me.TextBoxRXpacketCount)
        Me.GroupBox19.Controls.Add(Me.Label11)
        Me.GroupBox19.Controls.Add(Me.TextBoxTXpacketCount)
        Me.GroupBox19.Controls.Add(Me.Label12)
        Me.GroupBox19.Controls.Add(Me.TextBoxRXerrorCount)
        Me.GroupBox19.Controls.Add(Me.Label13)
        Me.GroupBox19.Controls.Add(Me.TextBoxTXerrorCount)
        Me.GroupBox19.Controls.Add(Me.ButtonOpenCOMS)
        Me.GroupBox19.Controls.Add(Me.ButtoncloseCOMS)
        Me.GroupBox19.Location = New System.Drawing.Point(670, 27)
        Me.GroupBox19.Size = New System.Drawing.Size(260, 190)
        Me.GroupBox19.Text = "CAN interface"
        '
        'LabelHardwareInterface
        '
        Me.LabelHardwareInterface.AutoSize = True
        Me.LabelHardwareInterface.Location = New System.Drawing.Point(10, 20)
        Me.LabelHardwareInterface.Text = "Interface: None Selected"
        '
        'TextBoxTXpacketCount
        '
        Me.TextBoxTXpacketCount.Location = New System.Drawing.Point(90, 71)
        Me.TextBoxTXpacketCount.Size = New System.Drawing.Size(70, 20)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 74)
        Me.Label11.Text = "TX packets:"
        '
        'TextBoxRXerrorCount
        '
        Me.TextBoxRXerrorCount.Location = New System.Drawing.Point(90, 97)
        Me.TextBoxRXerrorCount.Size = New System.Drawing.Size(70, 20)
        '
        'TextBoxTXerrorCount
        '
        Me.TextBoxTXerrorCount.Location = New System.Drawing.Point(90, 123)
        Me.TextBoxTXerrorCount.Size = New System.Drawing.Size(70, 20)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 100)
        Me.Label12.Text = "RX errors:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 126)
        Me.Label13.Text = "TX errors:"
        '
        'TextBoxRXpacketCount
        '
        Me.TextBoxRXpacketCount.Location = New System.Drawing.Point(90, 45)
        Me.TextBoxRXpacketCount.Size = New System.Drawing.Size(70, 20)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 48)
        Me.Label15.Text = "RX packets:"
        '
        'ButtoncloseCOMS
        '
        Me.ButtoncloseCOMS.Location = New System.Drawing.Point(170, 80)
        Me.ButtoncloseCOMS.Size = New System.Drawing.Size(80, 28)
        Me.ButtoncloseCOMS.Text = "Close COMS"
        Me.ButtoncloseCOMS.Enabled = False
        '
        'ButtonOpenCOMS
        '
        Me.ButtonOpenCOMS.Location = New System.Drawing.Point(170, 45)
        Me.ButtonOpenCOMS.Size = New System.Drawing.Size(80, 28)
        Me.ButtonOpenCOMS.Text = "Open COMS"
        Me.ButtonOpenCOMS.Enabled = False
        '
        'TimerGP
        '
        Me.TimerGP.Interval = 1000
        '
        'TimerCOMsreSync
        '
        Me.TimerCOMsreSync.Interval = 500
        '
        'TimerCANrx
        '
        Me.TimerCANrx.Enabled = True
        Me.TimerCANrx.Interval = 200
        '
        'TimerDiag
        '
        Me.TimerDiag.Interval = 500
        '
        'SaveConfigToDiskToolStripMenuItem
        '
        Me.SaveConfigToDiskToolStripMenuItem.Text = "Save Config To Disk"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'GroupBoxUpDownLoad
        '
        Me.GroupBoxUpDownLoad.Controls.Add(Me.ButtonDownLoadToCANbridge)
        Me.GroupBoxUpDownLoad.Controls.Add(Me.ButtonUpLoadFromCANbridge)
        Me.GroupBoxUpDownLoad.Location = New System.Drawing.Point(670, 225)
        Me.GroupBoxUpDownLoad.Size = New System.Drawing.Size(260, 85)
        Me.GroupBoxUpDownLoad.Text = "CANbridge profile"
        Me.GroupBoxUpDownLoad.Enabled = False
        '
        'ButtonUpLoadFromCANbridge
        '
        Me.ButtonUpLoadFromCANbridge.Location = New System.Drawing.Point(10, 50)
        Me.ButtonUpLoadFromCANbridge.Size = New System.Drawing.Size(240, 28)
        Me.ButtonUpLoadFromCANbridge.Text = "Upload from CANbridge"
        '
        'ButtonDownLoadToCANbridge
        '
        Me.ButtonDownLoadToCANbridge.Location = New System.Drawing.Point(10, 20)
        Me.ButtonDownLoadToCANbridge.Size = New System.Drawing.Size(240, 28)
        Me.ButtonDownLoadToCANbridge.Text = "Download to CANbridge"
        '
        'DataGridView1
        '
        Me.DataGridView1.Location = New System.Drawing.Point(670, 340)
        Me.DataGridView1.Size = New System.Drawing.Size(260, 273)
        Me.DataGridView1.Visible = False
        '
        'TimerRequestConfig
        '
        Me.TimerRequestConfig.Interval = 500
        '
        'TabControlIDtest
        '
        Me.TabControlIDtest.Controls.Add(Me.CANhardware)
        Me.TabControlIDtest.Controls.Add(Me.CH1to2flow)
        Me.TabControlIDtest.Controls.Add(Me.CH2to1flow)
        Me.TabControlIDtest.Location = New System.Drawing.Point(12, 27)
        Me.TabControlIDtest.Size = New System.Drawing.Size(650, 586)
        '
        'FirmwareUpdateToolStripMenuItem
        '
        Me.FirmwareUpdateToolStripMenuItem.Text = "Firmware Update"
        '
        'CH1to2flow
        '
        Me.CH1to2flow.Controls.Add(Me.GroupBox13)
        Me.CH1to2flow.Controls.Add(Me.GroupBox80)
        Me.CH1to2flow.Controls.Add(Me.GroupBox77)
        Me.CH1to2flow.Controls.Add(Me.GroupBox13)
        Me.CH1to2flow.Controls.Add(Me.GroupBox80)
        Me.CH1to2flow.Controls.Add(Me.GroupBox77)
        Me.CH1to2flow.Location = New System.Drawing.Point(4, 22)
        Me.CH1to2flow.Size = New System.Drawing.Size(642, 560)
        Me.CH1to2flow.Text = "CAN1 to CAN2"
        '
        'CANhardware
        '
        Me.CANhardware.Controls.Add(Me.GroupBox1)
        Me.CANhardware.Controls.Add(Me.GroupBox18)
        Me.CANhardware.Location = New System.Drawing.Point(4, 22)
        Me.CANhardware.Size = New System.Drawing.Size(642, 560)
        Me.CANhardware.Text = "CAN hardware"
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.CheckBoxCANterm2)
        Me.GroupBox18.Controls.Add(Me.Label10)
        Me.GroupBox18.Controls.Add(Me.ComboBoxBaud2)
        Me.GroupBox18.Location = New System.Drawing.Point(262, 6)
        Me.GroupBox18.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox18.Text = "CAN2"
        '
        'CheckBoxCANterm2
        '
        Me.CheckBoxCANterm2.AutoSize = True
        Me.CheckBoxCANterm2.Location = New System.Drawing.Point(10, 20)
        Me.CheckBoxCANterm2.Text = "120R termination"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 50)
        Me.Label10.Text = "Baud rate:"
        '
        'ComboBoxBaud2
        '
        Me.ComboBoxBaud2.Location = New System.Drawing.Point(80, 47)
        Me.ComboBoxBaud2.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxBaud2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBoxCANterm1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxBaud1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox1.Text = "CAN1"
        '
        'CheckBoxCANterm1
        '
        Me.CheckBoxCANterm1.AutoSize = True
        Me.CheckBoxCANterm1.Location = New System.Drawing.Point(10, 20)
        Me.CheckBoxCANterm1.Text = "120R termination"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 50)
        Me.Label1.Text = "Baud rate:"
        '
        'ComboBoxBaud1
        '
        Me.ComboBoxBaud1.Location = New System.Drawing.Point(80, 47)
        Me.ComboBoxBaud1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxBaud1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label14)
        Me.GroupBox13.Controls.Add(Me.ComboBox66)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox13.Size = New System.Drawing.Size(300, 50)
        Me.GroupBox13.Text = "Data flow CAN1 to CAN2"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 22)
        Me.Label14.Text = "Pass:"
        '
        'GroupBox78
        '
        Me.GroupBox78.Controls.Add(Me.Label48)
        Me.GroupBox78.Controls.Add(Me.Label47)
        Me.GroupBox78.Controls.Add(Me.Label51)
        Me.GroupBox78.Controls.Add(Me.Label49)
        Me.GroupBox78.Controls.Add(Me.TextBox82)
        Me.GroupBox78.Controls.Add(Me.TextBox81)
        Me.GroupBox78.Controls.Add(Me.GroupBox5)
        Me.GroupBox78.Controls.Add(Me.TextBox83)
        Me.GroupBox78.Controls.Add(Me.TextBox84)
        Me.GroupBox78.Controls.Add(Me.GroupBox4)
        Me.GroupBox78.Controls.Add(Me.TextBox85)
        Me.GroupBox78.Controls.Add(Me.TextBox86)
        Me.GroupBox78.Controls.Add(Me.GroupBox6)
        Me.GroupBox78.Controls.Add(Me.TextBox87)
        Me.GroupBox78.Controls.Add(Me.TextBox88)
        Me.GroupBox78.Controls.Add(Me.GroupBox7)
        Me.GroupBox78.Controls.Add(Me.TextBox89)
        Me.GroupBox78.Controls.Add(Me.TextBox90)
        Me.GroupBox78.Controls.Add(Me.GroupBox8)
        Me.GroupBox78.Controls.Add(Me.TextBox91)
        Me.GroupBox78.Controls.Add(Me.TextBox92)
        Me.GroupBox78.Controls.Add(Me.GroupBox9)
        Me.GroupBox78.Controls.Add(Me.TextBox93)
        Me.GroupBox78.Controls.Add(Me.TextBox94)
        Me.GroupBox78.Controls.Add(Me.GroupBox11)
        Me.GroupBox78.Controls.Add(Me.TextBox95)
        Me.GroupBox78.Controls.Add(Me.TextBox96)
        Me.GroupBox78.Controls.Add(Me.GroupBox12)
        Me.GroupBox78.Controls.Add(Me.TextBox111)
        Me.GroupBox78.Controls.Add(Me.TextBox112)
        Me.GroupBox78.Controls.Add(Me.GroupBox14)
        Me.GroupBox78.Controls.Add(Me.TextBox109)
        Me.GroupBox78.Controls.Add(Me.TextBox110)
        Me.GroupBox78.Controls.Add(Me.GroupBox15)
        Me.GroupBox78.Controls.Add(Me.TextBox107)
        Me.GroupBox78.Controls.Add(Me.TextBox108)
        Me.GroupBox78.Controls.Add(Me.GroupBox16)
        Me.GroupBox78.Controls.Add(Me.TextBox105)
        Me.GroupBox78.Controls.Add(Me.TextBox106)
        Me.GroupBox78.Controls.Add(Me.GroupBox17)
        Me.GroupBox78.Controls.Add(Me.TextBox103)
        Me.GroupBox78.Controls.Add(Me.TextBox104)
        Me.GroupBox78.Controls.Add(Me.GroupBox21)
        Me.GroupBox78.Controls.Add(Me.TextBox101)
        Me.GroupBox78.Controls.Add(Me.TextBox102)
        Me.GroupBox78.Controls.Add(Me.GroupBox22)
        Me.GroupBox78.Controls.Add(Me.TextBox99)
        Me.GroupBox78.Controls.Add(Me.TextBox100)
        Me.GroupBox78.Controls.Add(Me.GroupBox23)
        Me.GroupBox78.Controls.Add(Me.TextBox97)
        Me.GroupBox78.Controls.Add(Me.TextBox98)
        Me.GroupBox78.Controls.Add(Me.GroupBox24)
        Me.GroupBox78.Location = New System.Drawing.Point(10, 50)
        Me.GroupBox78.Size = New System.Drawing.Size(230, 432)
        Me.GroupBox78.Text = "J1939 filters"
        Me.GroupBox78.Visible = False
        '
        'TextBox97
        '
        Me.TextBox97.Location = New System.Drawing.Point(10, 400)
        Me.TextBox97.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox98
        '
        Me.TextBox98.Location = New System.Drawing.Point(90, 400)
        Me.TextBox98.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox99
        '
        Me.TextBox99.Location = New System.Drawing.Point(10, 376)
        Me.TextBox99.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox100
        '
        Me.TextBox100.Location = New System.Drawing.Point(90, 376)
        Me.TextBox100.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox101
        '
        Me.TextBox101.Location = New System.Drawing.Point(10, 352)
        Me.TextBox101.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox102
        '
        Me.TextBox102.Location = New System.Drawing.Point(90, 352)
        Me.TextBox102.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox103
        '
        Me.TextBox103.Location = New System.Drawing.Point(10, 328)
        Me.TextBox103.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox104
        '
        Me.TextBox104.Location = New System.Drawing.Point(90, 328)
        Me.TextBox104.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox105
        '
        Me.TextBox105.Location = New System.Drawing.Point(10, 304)
        Me.TextBox105.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox106
        '
        Me.TextBox106.Location = New System.Drawing.Point(90, 304)
        Me.TextBox106.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox107
        '
        Me.TextBox107.Location = New System.Drawing.Point(10, 280)
        Me.TextBox107.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox108
        '
        Me.TextBox108.Location = New System.Drawing.Point(90, 280)
        Me.TextBox108.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox109
        '
        Me.TextBox109.Location = New System.Drawing.Point(10, 256)
        Me.TextBox109.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox110
        '
        Me.TextBox110.Location = New System.Drawing.Point(90, 256)
        Me.TextBox110.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox111
        '
        Me.TextBox111.Location = New System.Drawing.Point(10, 232)
        Me.TextBox111.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox112
        '
        Me.TextBox112.Location = New System.Drawing.Point(90, 232)
        Me.TextBox112.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox95
        '
        Me.TextBox95.Location = New System.Drawing.Point(10, 208)
        Me.TextBox95.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox96
        '
        Me.TextBox96.Location = New System.Drawing.Point(90, 208)
        Me.TextBox96.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox93
        '
        Me.TextBox93.Location = New System.Drawing.Point(10, 184)
        Me.TextBox93.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox94
        '
        Me.TextBox94.Location = New System.Drawing.Point(90, 184)
        Me.TextBox94.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox91
        '
        Me.TextBox91.Location = New System.Drawing.Point(10, 160)
        Me.TextBox91.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox92
        '
        Me.TextBox92.Location = New System.Drawing.Point(90, 160)
        Me.TextBox92.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox89
        '
        Me.TextBox89.Location = New System.Drawing.Point(10, 136)
        Me.TextBox89.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox90
        '
        Me.TextBox90.Location = New System.Drawing.Point(90, 136)
        Me.TextBox90.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox87
        '
        Me.TextBox87.Location = New System.Drawing.Point(10, 112)
        Me.TextBox87.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox88
        '
        Me.TextBox88.Location = New System.Drawing.Point(90, 112)
        Me.TextBox88.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox85
        '
        Me.TextBox85.Location = New System.Drawing.Point(10, 88)
        Me.TextBox85.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox86
        '
        Me.TextBox86.Location = New System.Drawing.Point(90, 88)
        Me.TextBox86.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox83
        '
        Me.TextBox83.Location = New System.Drawing.Point(10, 64)
        Me.TextBox83.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox84
        '
        Me.TextBox84.Location = New System.Drawing.Point(90, 64)
        Me.TextBox84.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox82
        '
        Me.TextBox82.Location = New System.Drawing.Point(10, 40)
        Me.TextBox82.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox81
        '
        Me.TextBox81.Location = New System.Drawing.Point(90, 40)
        Me.TextBox81.Size = New System.Drawing.Size(40, 20)
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(10, 20)
        Me.Label48.Text = "PGN"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(90, 20)
        Me.Label47.Text = "SA"
        '
        'GroupBox79
        '
        Me.GroupBox79.Controls.Add(Me.Label16)
        Me.GroupBox79.Controls.Add(Me.Label50)
        Me.GroupBox79.Controls.Add(Me.Label54)
        Me.GroupBox79.Controls.Add(Me.Label55)
        Me.GroupBox79.Controls.Add(Me.TextBox143)
        Me.GroupBox79.Controls.Add(Me.TextBox144)
        Me.GroupBox79.Controls.Add(Me.GroupBox41)
        Me.GroupBox79.Controls.Add(Me.TextBox141)
        Me.GroupBox79.Controls.Add(Me.TextBox142)
        Me.GroupBox79.Controls.Add(Me.GroupBox40)
        Me.GroupBox79.Controls.Add(Me.TextBox139)
        Me.GroupBox79.Controls.Add(Me.TextBox140)
        Me.GroupBox79.Controls.Add(Me.GroupBox39)
        Me.GroupBox79.Controls.Add(Me.TextBox137)
        Me.GroupBox79.Controls.Add(Me.TextBox138)
        Me.GroupBox79.Controls.Add(Me.GroupBox38)
        Me.GroupBox79.Controls.Add(Me.TextBox135)
        Me.GroupBox79.Controls.Add(Me.TextBox136)
        Me.GroupBox79.Controls.Add(Me.GroupBox37)
        Me.GroupBox79.Controls.Add(Me.TextBox133)
        Me.GroupBox79.Controls.Add(Me.TextBox134)
        Me.GroupBox79.Controls.Add(Me.GroupBox36)
        Me.GroupBox79.Controls.Add(Me.TextBox131)
        Me.GroupBox79.Controls.Add(Me.TextBox132)
        Me.GroupBox79.Controls.Add(Me.GroupBox35)
        Me.GroupBox79.Controls.Add(Me.TextBox129)
        Me.GroupBox79.Controls.Add(Me.TextBox130)
        Me.GroupBox79.Controls.Add(Me.GroupBox34)
        Me.GroupBox79.Controls.Add(Me.TextBox127)
        Me.GroupBox79.Controls.Add(Me.TextBox128)
        Me.GroupBox79.Controls.Add(Me.GroupBox33)
        Me.GroupBox79.Controls.Add(Me.TextBox125)
        Me.GroupBox79.Controls.Add(Me.TextBox126)
        Me.GroupBox79.Controls.Add(Me.GroupBox32)
        Me.GroupBox79.Controls.Add(Me.TextBox123)
        Me.GroupBox79.Controls.Add(Me.TextBox124)
        Me.GroupBox79.Controls.Add(Me.GroupBox31)
        Me.GroupBox79.Controls.Add(Me.TextBox121)
        Me.GroupBox79.Controls.Add(Me.TextBox122)
        Me.GroupBox79.Controls.Add(Me.GroupBox30)
        Me.GroupBox79.Controls.Add(Me.TextBox119)
        Me.GroupBox79.Controls.Add(Me.TextBox120)
        Me.GroupBox79.Controls.Add(Me.GroupBox29)
        Me.GroupBox79.Controls.Add(Me.TextBox117)
        Me.GroupBox79.Controls.Add(Me.TextBox118)
        Me.GroupBox79.Controls.Add(Me.GroupBox28)
        Me.GroupBox79.Controls.Add(Me.TextBox115)
        Me.GroupBox79.Controls.Add(Me.TextBox116)
        Me.GroupBox79.Controls.Add(Me.GroupBox27)
        Me.GroupBox79.Controls.Add(Me.TextBox113)
        Me.GroupBox79.Controls.Add(Me.TextBox114)
        Me.GroupBox79.Controls.Add(Me.GroupBox26)
        Me.GroupBox79.Controls.Add(Me.Label52)
        Me.GroupBox79.Controls.Add(Me.Label53)
        Me.GroupBox79.Controls.Add(Me.CheckBox40)
        Me.GroupBox79.Controls.Add(Me.ComboBox40)
        Me.GroupBox79.Controls.Add(Me.CheckBox33)
        Me.GroupBox79.Controls.Add(Me.ComboBox33)
        Me.GroupBox79.Controls.Add(Me.CheckBox34)
        Me.GroupBox79.Controls.Add(Me.ComboBox34)
        Me.GroupBox79.Controls.Add(Me.CheckBox35)
        Me.GroupBox79.Controls.Add(Me.ComboBox35)
        Me.GroupBox79.Controls.Add(Me.CheckBox39)
        Me.GroupBox79.Controls.Add(Me.ComboBox36)
        Me.GroupBox79.Controls.Add(Me.CheckBox38)
        Me.GroupBox79.Controls.Add(Me.ComboBox37)
        Me.GroupBox79.Controls.Add(Me.CheckBox37)
        Me.GroupBox79.Controls.Add(Me.ComboBox38)
        Me.GroupBox79.Controls.Add(Me.CheckBox36)
        Me.GroupBox79.Controls.Add(Me.ComboBox39)
        Me.GroupBox79.Controls.Add(Me.CheckBox41)
        Me.GroupBox79.Controls.Add(Me.ComboBox41)
        Me.GroupBox79.Controls.Add(Me.CheckBox42)
        Me.GroupBox79.Controls.Add(Me.ComboBox42)
        Me.GroupBox79.Controls.Add(Me.CheckBox43)
        Me.GroupBox79.Controls.Add(Me.ComboBox43)
        Me.GroupBox79.Controls.Add(Me.CheckBox44)
        Me.GroupBox79.Controls.Add(Me.ComboBox44)
        Me.GroupBox79.Controls.Add(Me.CheckBox45)
        Me.GroupBox79.Controls.Add(Me.ComboBox45)
        Me.GroupBox79.Controls.Add(Me.CheckBox46)
        Me.GroupBox79.Controls.Add(Me.ComboBox46)
        Me.GroupBox79.Controls.Add(Me.CheckBox47)
        Me.GroupBox79.Controls.Add(Me.ComboBox47)
        Me.GroupBox79.Controls.Add(Me.CheckBox48)
        Me.GroupBox79.Controls.Add(Me.ComboBox48)
        Me.GroupBox79.Location = New System.Drawing.Point(250, 50)
        Me.GroupBox79.Size = New System.Drawing.Size(230, 432)
        Me.GroupBox79.Text = "NMEA 2000 filters"
        Me.GroupBox79.Visible = False
        Me.GroupBox79.Size = New System.Drawing.Size(360, 432)
        '
        'CheckBox48
        '
        Me.CheckBox48.Location = New System.Drawing.Point(245, 403)
        Me.CheckBox48.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox47
        '
        Me.CheckBox47.Location = New System.Drawing.Point(245, 379)
        Me.CheckBox47.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox46
        '
        Me.CheckBox46.Location = New System.Drawing.Point(245, 355)
        Me.CheckBox46.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox45
        '
        Me.CheckBox45.Location = New System.Drawing.Point(245, 331)
        Me.CheckBox45.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox44
        '
        Me.CheckBox44.Location = New System.Drawing.Point(245, 307)
        Me.CheckBox44.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox43
        '
        Me.CheckBox43.Location = New System.Drawing.Point(245, 283)
        Me.CheckBox43.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox42
        '
        Me.CheckBox42.Location = New System.Drawing.Point(245, 259)
        Me.CheckBox42.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox41
        '
        Me.CheckBox41.Location = New System.Drawing.Point(245, 235)
        Me.CheckBox41.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox36
        '
        Me.CheckBox36.Location = New System.Drawing.Point(245, 211)
        Me.CheckBox36.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox37
        '
        Me.CheckBox37.Location = New System.Drawing.Point(245, 187)
        Me.CheckBox37.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox38
        '
        Me.CheckBox38.Location = New System.Drawing.Point(245, 163)
        Me.CheckBox38.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox39
        '
        Me.CheckBox39.Location = New System.Drawing.Point(245, 139)
        Me.CheckBox39.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox35
        '
        Me.CheckBox35.Location = New System.Drawing.Point(245, 115)
        Me.CheckBox35.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox34
        '
        Me.CheckBox34.Location = New System.Drawing.Point(245, 91)
        Me.CheckBox34.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox33
        '
        Me.CheckBox33.Location = New System.Drawing.Point(245, 67)
        Me.CheckBox33.Size = New System.Drawing.Size(15, 14)
        '
        'CheckBox40
        '
        Me.CheckBox40.Location = New System.Drawing.Point(245, 43)
        Me.CheckBox40.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox40
        '
        Me.ComboBox40.Location = New System.Drawing.Point(280, 40)
        Me.ComboBox40.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox40.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(228, 20)
        Me.Label52.Text = "Fast packet"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(290, 20)
        Me.Label53.Text = "Ratio"
        '
        'TextBox113
        '
        Me.TextBox113.Location = New System.Drawing.Point(10, 400)
        Me.TextBox113.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox114
        '
        Me.TextBox114.Location = New System.Drawing.Point(90, 400)
        Me.TextBox114.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox115
        '
        Me.TextBox115.Location = New System.Drawing.Point(10, 376)
        Me.TextBox115.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox116
        '
        Me.TextBox116.Location = New System.Drawing.Point(90, 376)
        Me.TextBox116.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox117
        '
        Me.TextBox117.Location = New System.Drawing.Point(10, 352)
        Me.TextBox117.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox118
        '
        Me.TextBox118.Location = New System.Drawing.Point(90, 352)
        Me.TextBox118.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox119
        '
        Me.TextBox119.Location = New System.Drawing.Point(10, 328)
        Me.TextBox119.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox120
        '
        Me.TextBox120.Location = New System.Drawing.Point(90, 328)
        Me.TextBox120.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox121
        '
        Me.TextBox121.Location = New System.Drawing.Point(10, 304)
        Me.TextBox121.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox122
        '
        Me.TextBox122.Location = New System.Drawing.Point(90, 304)
        Me.TextBox122.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox123
        '
        Me.TextBox123.Location = New System.Drawing.Point(10, 280)
        Me.TextBox123.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox124
        '
        Me.TextBox124.Location = New System.Drawing.Point(90, 280)
        Me.TextBox124.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox125
        '
        Me.TextBox125.Location = New System.Drawing.Point(10, 256)
        Me.TextBox125.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox126
        '
        Me.TextBox126.Location = New System.Drawing.Point(90, 256)
        Me.TextBox126.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox127
        '
        Me.TextBox127.Location = New System.Drawing.Point(10, 232)
        Me.TextBox127.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox128
        '
        Me.TextBox128.Location = New System.Drawing.Point(90, 232)
        Me.TextBox128.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox129
        '
        Me.TextBox129.Location = New System.Drawing.Point(10, 208)
        Me.TextBox129.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox130
        '
        Me.TextBox130.Location = New System.Drawing.Point(90, 208)
        Me.TextBox130.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox131
        '
        Me.TextBox131.Location = New System.Drawing.Point(10, 184)
        Me.TextBox131.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox132
        '
        Me.TextBox132.Location = New System.Drawing.Point(90, 184)
        Me.TextBox132.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox133
        '
        Me.TextBox133.Location = New System.Drawing.Point(10, 160)
        Me.TextBox133.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox134
        '
        Me.TextBox134.Location = New System.Drawing.Point(90, 160)
        Me.TextBox134.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox135
        '
        Me.TextBox135.Location = New System.Drawing.Point(10, 136)
        Me.TextBox135.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox136
        '
        Me.TextBox136.Location = New System.Drawing.Point(90, 136)
        Me.TextBox136.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox137
        '
        Me.TextBox137.Location = New System.Drawing.Point(10, 112)
        Me.TextBox137.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox138
        '
        Me.TextBox138.Location = New System.Drawing.Point(90, 112)
        Me.TextBox138.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox139
        '
        Me.TextBox139.Location = New System.Drawing.Point(10, 88)
        Me.TextBox139.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox140
        '
        Me.TextBox140.Location = New System.Drawing.Point(90, 88)
        Me.TextBox140.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox141
        '
        Me.TextBox141.Location = New System.Drawing.Point(10, 64)
        Me.TextBox141.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox142
        '
        Me.TextBox142.Location = New System.Drawing.Point(90, 64)
        Me.TextBox142.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox143
        '
        Me.TextBox143.Location = New System.Drawing.Point(10, 40)
        Me.TextBox143.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox144
        '
        Me.TextBox144.Location = New System.Drawing.Point(90, 40)
        Me.TextBox144.Size = New System.Drawing.Size(40, 20)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 20)
        Me.Label16.Text = "PGN"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(90, 20)
        Me.Label50.Text = "SA"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RadioButton71)
        Me.GroupBox24.Controls.Add(Me.RadioButton70)
        Me.GroupBox24.Location = New System.Drawing.Point(140, 396)
        Me.GroupBox24.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton70
        '
        Me.RadioButton70.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton70.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton71
        '
        Me.RadioButton71.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton71.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.RadioButton69)
        Me.GroupBox23.Controls.Add(Me.RadioButton68)
        Me.GroupBox23.Location = New System.Drawing.Point(140, 372)
        Me.GroupBox23.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton68
        '
        Me.RadioButton68.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton68.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton69
        '
        Me.RadioButton69.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton69.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.RadioButton67)
        Me.GroupBox22.Controls.Add(Me.RadioButton66)
        Me.GroupBox22.Location = New System.Drawing.Point(140, 348)
        Me.GroupBox22.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton66
        '
        Me.RadioButton66.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton66.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton67
        '
        Me.RadioButton67.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton67.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.RadioButton65)
        Me.GroupBox21.Controls.Add(Me.RadioButton64)
        Me.GroupBox21.Location = New System.Drawing.Point(140, 324)
        Me.GroupBox21.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton64
        '
        Me.RadioButton64.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton64.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton65
        '
        Me.RadioButton65.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton65.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.RadioButton63)
        Me.GroupBox17.Controls.Add(Me.RadioButton62)
        Me.GroupBox17.Location = New System.Drawing.Point(140, 300)
        Me.GroupBox17.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton62
        '
        Me.RadioButton62.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton62.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton63
        '
        Me.RadioButton63.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton63.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.RadioButton61)
        Me.GroupBox16.Controls.Add(Me.RadioButton60)
        Me.GroupBox16.Location = New System.Drawing.Point(140, 276)
        Me.GroupBox16.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton60
        '
        Me.RadioButton60.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton60.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton61
        '
        Me.RadioButton61.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton61.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.RadioButton59)
        Me.GroupBox15.Controls.Add(Me.RadioButton58)
        Me.GroupBox15.Location = New System.Drawing.Point(140, 252)
        Me.GroupBox15.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton58
        '
        Me.RadioButton58.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton58.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton59
        '
        Me.RadioButton59.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton59.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.RadioButton57)
        Me.GroupBox14.Controls.Add(Me.RadioButton56)
        Me.GroupBox14.Location = New System.Drawing.Point(140, 228)
        Me.GroupBox14.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton56
        '
        Me.RadioButton56.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton56.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton57
        '
        Me.RadioButton57.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton57.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.RadioButton52)
        Me.GroupBox12.Controls.Add(Me.RadioButton51)
        Me.GroupBox12.Location = New System.Drawing.Point(140, 204)
        Me.GroupBox12.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton51
        '
        Me.RadioButton51.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton51.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton52
        '
        Me.RadioButton52.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton52.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButton50)
        Me.GroupBox11.Controls.Add(Me.RadioButton49)
        Me.GroupBox11.Location = New System.Drawing.Point(140, 180)
        Me.GroupBox11.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton49
        '
        Me.RadioButton49.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton49.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton50
        '
        Me.RadioButton50.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton50.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.RadioButton48)
        Me.GroupBox9.Controls.Add(Me.RadioButton47)
        Me.GroupBox9.Location = New System.Drawing.Point(140, 156)
        Me.GroupBox9.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton47
        '
        Me.RadioButton47.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton47.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton48
        '
        Me.RadioButton48.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton48.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton46)
        Me.GroupBox8.Controls.Add(Me.RadioButton45)
        Me.GroupBox8.Location = New System.Drawing.Point(140, 132)
        Me.GroupBox8.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton45
        '
        Me.RadioButton45.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton45.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton46
        '
        Me.RadioButton46.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton46.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton44)
        Me.GroupBox7.Controls.Add(Me.RadioButton43)
        Me.GroupBox7.Location = New System.Drawing.Point(140, 108)
        Me.GroupBox7.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton43
        '
        Me.RadioButton43.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton43.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton44
        '
        Me.RadioButton44.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton44.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton42)
        Me.GroupBox6.Controls.Add(Me.RadioButton41)
        Me.GroupBox6.Location = New System.Drawing.Point(140, 84)
        Me.GroupBox6.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton41
        '
        Me.RadioButton41.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton41.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton42
        '
        Me.RadioButton42.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton42.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RadioButton38)
        Me.GroupBox4.Controls.Add(Me.RadioButton37)
        Me.GroupBox4.Location = New System.Drawing.Point(140, 60)
        Me.GroupBox4.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton37
        '
        Me.RadioButton37.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton37.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton38
        '
        Me.RadioButton38.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton38.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton40)
        Me.GroupBox5.Controls.Add(Me.RadioButton39)
        Me.GroupBox5.Location = New System.Drawing.Point(140, 36)
        Me.GroupBox5.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton39
        '
        Me.RadioButton39.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton39.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton40
        '
        Me.RadioButton40.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton40.Size = New System.Drawing.Size(15, 14)
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(140, 20)
        Me.Label51.Text = "Accept"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(180, 20)
        Me.Label49.Text = "Reject"
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.RadioButton73)
        Me.GroupBox26.Controls.Add(Me.RadioButton72)
        Me.GroupBox26.Location = New System.Drawing.Point(140, 396)
        Me.GroupBox26.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton72
        '
        Me.RadioButton72.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton72.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton73
        '
        Me.RadioButton73.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton73.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox27
        '
        Me.GroupBox27.Controls.Add(Me.RadioButton75)
        Me.GroupBox27.Controls.Add(Me.RadioButton74)
        Me.GroupBox27.Location = New System.Drawing.Point(140, 372)
        Me.GroupBox27.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton74
        '
        Me.RadioButton74.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton74.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton75
        '
        Me.RadioButton75.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton75.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.RadioButton77)
        Me.GroupBox28.Controls.Add(Me.RadioButton76)
        Me.GroupBox28.Location = New System.Drawing.Point(140, 348)
        Me.GroupBox28.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton76
        '
        Me.RadioButton76.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton76.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton77
        '
        Me.RadioButton77.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton77.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.RadioButton79)
        Me.GroupBox29.Controls.Add(Me.RadioButton78)
        Me.GroupBox29.Location = New System.Drawing.Point(140, 324)
        Me.GroupBox29.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton78
        '
        Me.RadioButton78.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton78.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton79
        '
        Me.RadioButton79.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton79.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox30
        '
        Me.GroupBox30.Controls.Add(Me.RadioButton81)
        Me.GroupBox30.Controls.Add(Me.RadioButton80)
        Me.GroupBox30.Location = New System.Drawing.Point(140, 300)
        Me.GroupBox30.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton80
        '
        Me.RadioButton80.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton80.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton81
        '
        Me.RadioButton81.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton81.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox31
        '
        Me.GroupBox31.Controls.Add(Me.RadioButton83)
        Me.GroupBox31.Controls.Add(Me.RadioButton82)
        Me.GroupBox31.Location = New System.Drawing.Point(140, 276)
        Me.GroupBox31.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton82
        '
        Me.RadioButton82.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton82.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton83
        '
        Me.RadioButton83.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton83.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox32
        '
        Me.GroupBox32.Controls.Add(Me.RadioButton85)
        Me.GroupBox32.Controls.Add(Me.RadioButton84)
        Me.GroupBox32.Location = New System.Drawing.Point(140, 252)
        Me.GroupBox32.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton84
        '
        Me.RadioButton84.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton84.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton85
        '
        Me.RadioButton85.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton85.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox33
        '
        Me.GroupBox33.Controls.Add(Me.RadioButton87)
        Me.GroupBox33.Controls.Add(Me.RadioButton86)
        Me.GroupBox33.Location = New System.Drawing.Point(140, 228)
        Me.GroupBox33.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton86
        '
        Me.RadioButton86.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton86.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton87
        '
        Me.RadioButton87.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton87.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.RadioButton89)
        Me.GroupBox34.Controls.Add(Me.RadioButton88)
        Me.GroupBox34.Location = New System.Drawing.Point(140, 204)
        Me.GroupBox34.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton88
        '
        Me.RadioButton88.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton88.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton89
        '
        Me.RadioButton89.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton89.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.RadioButton91)
        Me.GroupBox35.Controls.Add(Me.RadioButton90)
        Me.GroupBox35.Location = New System.Drawing.Point(140, 180)
        Me.GroupBox35.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton90
        '
        Me.RadioButton90.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton90.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton91
        '
        Me.RadioButton91.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton91.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox36
        '
        Me.GroupBox36.Controls.Add(Me.RadioButton93)
        Me.GroupBox36.Controls.Add(Me.RadioButton92)
        Me.GroupBox36.Location = New System.Drawing.Point(140, 156)
        Me.GroupBox36.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton92
        '
        Me.RadioButton92.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton92.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton93
        '
        Me.RadioButton93.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton93.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox37
        '
        Me.GroupBox37.Controls.Add(Me.RadioButton95)
        Me.GroupBox37.Controls.Add(Me.RadioButton94)
        Me.GroupBox37.Location = New System.Drawing.Point(140, 132)
        Me.GroupBox37.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton94
        '
        Me.RadioButton94.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton94.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton95
        '
        Me.RadioButton95.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton95.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox38
        '
        Me.GroupBox38.Controls.Add(Me.RadioButton97)
        Me.GroupBox38.Controls.Add(Me.RadioButton96)
        Me.GroupBox38.Location = New System.Drawing.Point(140, 108)
        Me.GroupBox38.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton96
        '
        Me.RadioButton96.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton96.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton97
        '
        Me.RadioButton97.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton97.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox39
        '
        Me.GroupBox39.Controls.Add(Me.RadioButton99)
        Me.GroupBox39.Controls.Add(Me.RadioButton98)
        Me.GroupBox39.Location = New System.Drawing.Point(140, 84)
        Me.GroupBox39.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton98
        '
        Me.RadioButton98.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton98.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton99
        '
        Me.RadioButton99.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton99.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox40
        '
        Me.GroupBox40.Controls.Add(Me.RadioButton101)
        Me.GroupBox40.Controls.Add(Me.RadioButton100)
        Me.GroupBox40.Location = New System.Drawing.Point(140, 60)
        Me.GroupBox40.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton100
        '
        Me.RadioButton100.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton100.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton101
        '
        Me.RadioButton101.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton101.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox41
        '
        Me.GroupBox41.Controls.Add(Me.RadioButton103)
        Me.GroupBox41.Controls.Add(Me.RadioButton102)
        Me.GroupBox41.Location = New System.Drawing.Point(140, 36)
        Me.GroupBox41.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton102
        '
        Me.RadioButton102.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton102.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton103
        '
        Me.RadioButton103.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton103.Size = New System.Drawing.Size(15, 14)
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(140, 20)
        Me.Label54.Text = "Accept"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(180, 20)
        Me.Label55.Text = "Reject"
        '
        'CH2to1flow
        '
        Me.CH2to1flow.Controls.Add(Me.GroupBox42)
        Me.CH2to1flow.Controls.Add(Me.GroupBox25)
        Me.CH2to1flow.Controls.Add(Me.GroupBox2)
        Me.CH2to1flow.Controls.Add(Me.GroupBox42)
        Me.CH2to1flow.Controls.Add(Me.GroupBox25)
        Me.CH2to1flow.Controls.Add(Me.GroupBox2)
        Me.CH2to1flow.Location = New System.Drawing.Point(4, 22)
        Me.CH2to1flow.Size = New System.Drawing.Size(642, 560)
        Me.CH2to1flow.Text = "CAN2 to CAN1"
        '
        'GroupBox42
        '
        Me.GroupBox42.Controls.Add(Me.Label62)
        Me.GroupBox42.Controls.Add(Me.ComboBox65)
        Me.GroupBox42.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox42.Size = New System.Drawing.Size(300, 50)
        Me.GroupBox42.Text = "Data flow CAN2 to CAN1"
        '
        'GroupBox43
        '
        Me.GroupBox43.Controls.Add(Me.Label60)
        Me.GroupBox43.Controls.Add(Me.Label61)
        Me.GroupBox43.Controls.Add(Me.Label56)
        Me.GroupBox43.Controls.Add(Me.Label57)
        Me.GroupBox43.Controls.Add(Me.TextBox175)
        Me.GroupBox43.Controls.Add(Me.TextBox176)
        Me.GroupBox43.Controls.Add(Me.GroupBox59)
        Me.GroupBox43.Controls.Add(Me.TextBox173)
        Me.GroupBox43.Controls.Add(Me.TextBox174)
        Me.GroupBox43.Controls.Add(Me.GroupBox58)
        Me.GroupBox43.Controls.Add(Me.TextBox171)
        Me.GroupBox43.Controls.Add(Me.TextBox172)
        Me.GroupBox43.Controls.Add(Me.GroupBox57)
        Me.GroupBox43.Controls.Add(Me.TextBox169)
        Me.GroupBox43.Controls.Add(Me.TextBox170)
        Me.GroupBox43.Controls.Add(Me.GroupBox56)
        Me.GroupBox43.Controls.Add(Me.TextBox167)
        Me.GroupBox43.Controls.Add(Me.TextBox168)
        Me.GroupBox43.Controls.Add(Me.GroupBox55)
        Me.GroupBox43.Controls.Add(Me.TextBox165)
        Me.GroupBox43.Controls.Add(Me.TextBox166)
        Me.GroupBox43.Controls.Add(Me.GroupBox54)
        Me.GroupBox43.Controls.Add(Me.TextBox163)
        Me.GroupBox43.Controls.Add(Me.TextBox164)
        Me.GroupBox43.Controls.Add(Me.GroupBox53)
        Me.GroupBox43.Controls.Add(Me.TextBox161)
        Me.GroupBox43.Controls.Add(Me.TextBox162)
        Me.GroupBox43.Controls.Add(Me.GroupBox52)
        Me.GroupBox43.Controls.Add(Me.TextBox159)
        Me.GroupBox43.Controls.Add(Me.TextBox160)
        Me.GroupBox43.Controls.Add(Me.GroupBox51)
        Me.GroupBox43.Controls.Add(Me.TextBox157)
        Me.GroupBox43.Controls.Add(Me.TextBox158)
        Me.GroupBox43.Controls.Add(Me.GroupBox50)
        Me.GroupBox43.Controls.Add(Me.TextBox155)
        Me.GroupBox43.Controls.Add(Me.TextBox156)
        Me.GroupBox43.Controls.Add(Me.GroupBox49)
        Me.GroupBox43.Controls.Add(Me.TextBox153)
        Me.GroupBox43.Controls.Add(Me.TextBox154)
        Me.GroupBox43.Controls.Add(Me.GroupBox48)
        Me.GroupBox43.Controls.Add(Me.TextBox151)
        Me.GroupBox43.Controls.Add(Me.TextBox152)
        Me.GroupBox43.Controls.Add(Me.GroupBox47)
        Me.GroupBox43.Controls.Add(Me.TextBox149)
        Me.GroupBox43.Controls.Add(Me.TextBox150)
        Me.GroupBox43.Controls.Add(Me.GroupBox46)
        Me.GroupBox43.Controls.Add(Me.TextBox147)
        Me.GroupBox43.Controls.Add(Me.TextBox148)
        Me.GroupBox43.Controls.Add(Me.GroupBox45)
        Me.GroupBox43.Controls.Add(Me.TextBox145)
        Me.GroupBox43.Controls.Add(Me.TextBox146)
        Me.GroupBox43.Controls.Add(Me.GroupBox44)
        Me.GroupBox43.Controls.Add(Me.Label58)
        Me.GroupBox43.Controls.Add(Me.Label59)
        Me.GroupBox43.Controls.Add(Me.CheckBox64)
        Me.GroupBox43.Controls.Add(Me.ComboBox64)
        Me.GroupBox43.Controls.Add(Me.CheckBox63)
        Me.GroupBox43.Controls.Add(Me.ComboBox63)
        Me.GroupBox43.Controls.Add(Me.CheckBox62)
        Me.GroupBox43.Controls.Add(Me.ComboBox62)
        Me.GroupBox43.Controls.Add(Me.CheckBox61)
        Me.GroupBox43.Controls.Add(Me.ComboBox61)
        Me.GroupBox43.Controls.Add(Me.CheckBox60)
        Me.GroupBox43.Controls.Add(Me.ComboBox60)
        Me.GroupBox43.Controls.Add(Me.CheckBox59)
        Me.GroupBox43.Controls.Add(Me.ComboBox59)
        Me.GroupBox43.Controls.Add(Me.CheckBox58)
        Me.GroupBox43.Controls.Add(Me.ComboBox58)
        Me.GroupBox43.Controls.Add(Me.CheckBox57)
        Me.GroupBox43.Controls.Add(Me.ComboBox57)
        Me.GroupBox43.Controls.Add(Me.CheckBox56)
        Me.GroupBox43.Controls.Add(Me.ComboBox56)
        Me.GroupBox43.Controls.Add(Me.CheckBox55)
        Me.GroupBox43.Controls.Add(Me.ComboBox55)
        Me.GroupBox43.Controls.Add(Me.CheckBox54)
        Me.GroupBox43.Controls.Add(Me.ComboBox54)
        Me.GroupBox43.Controls.Add(Me.CheckBox53)
        Me.GroupBox43.Controls.Add(Me.ComboBox53)
        Me.GroupBox43.Controls.Add(Me.CheckBox52)
        Me.GroupBox43.Controls.Add(Me.ComboBox52)
        Me.GroupBox43.Controls.Add(Me.CheckBox51)
        Me.GroupBox43.Controls.Add(Me.ComboBox51)
        Me.GroupBox43.Controls.Add(Me.CheckBox50)
        Me.GroupBox43.Controls.Add(Me.ComboBox50)
        Me.GroupBox43.Controls.Add(Me.CheckBox49)
        Me.GroupBox43.Controls.Add(Me.ComboBox49)
        Me.GroupBox43.Location = New System.Drawing.Point(250, 50)
        Me.GroupBox43.Size = New System.Drawing.Size(230, 432)
        Me.GroupBox43.Text = "NMEA 2000 filters"
        Me.GroupBox43.Visible = False
        Me.GroupBox43.Size = New System.Drawing.Size(360, 432)
        '
        'GroupBox44
        '
        Me.GroupBox44.Controls.Add(Me.RadioButton108)
        Me.GroupBox44.Controls.Add(Me.RadioButton107)
        Me.GroupBox44.Location = New System.Drawing.Point(140, 396)
        Me.GroupBox44.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton107
        '
        Me.RadioButton107.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton107.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton108
        '
        Me.RadioButton108.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton108.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox45
        '
        Me.GroupBox45.Controls.Add(Me.RadioButton110)
        Me.GroupBox45.Controls.Add(Me.RadioButton109)
        Me.GroupBox45.Location = New System.Drawing.Point(140, 372)
        Me.GroupBox45.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton109
        '
        Me.RadioButton109.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton109.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton110
        '
        Me.RadioButton110.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton110.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox46
        '
        Me.GroupBox46.Controls.Add(Me.RadioButton112)
        Me.GroupBox46.Controls.Add(Me.RadioButton111)
        Me.GroupBox46.Location = New System.Drawing.Point(140, 348)
        Me.GroupBox46.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton111
        '
        Me.RadioButton111.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton111.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton112
        '
        Me.RadioButton112.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton112.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox47
        '
        Me.GroupBox47.Controls.Add(Me.RadioButton114)
        Me.GroupBox47.Controls.Add(Me.RadioButton113)
        Me.GroupBox47.Location = New System.Drawing.Point(140, 324)
        Me.GroupBox47.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton113
        '
        Me.RadioButton113.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton113.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton114
        '
        Me.RadioButton114.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton114.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox48
        '
        Me.GroupBox48.Controls.Add(Me.RadioButton116)
        Me.GroupBox48.Controls.Add(Me.RadioButton115)
        Me.GroupBox48.Location = New System.Drawing.Point(140, 300)
        Me.GroupBox48.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton115
        '
        Me.RadioButton115.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton115.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton116
        '
        Me.RadioButton116.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton116.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox49
        '
        Me.GroupBox49.Controls.Add(Me.RadioButton118)
        Me.GroupBox49.Controls.Add(Me.RadioButton117)
        Me.GroupBox49.Location = New System.Drawing.Point(140, 276)
        Me.GroupBox49.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton117
        '
        Me.RadioButton117.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton117.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton118
        '
        Me.RadioButton118.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton118.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox50
        '
        Me.GroupBox50.Controls.Add(Me.RadioButton120)
        Me.GroupBox50.Controls.Add(Me.RadioButton119)
        Me.GroupBox50.Location = New System.Drawing.Point(140, 252)
        Me.GroupBox50.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton119
        '
        Me.RadioButton119.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton119.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton120
        '
        Me.RadioButton120.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton120.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox51
        '
        Me.GroupBox51.Controls.Add(Me.RadioButton122)
        Me.GroupBox51.Controls.Add(Me.RadioButton121)
        Me.GroupBox51.Location = New System.Drawing.Point(140, 228)
        Me.GroupBox51.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton121
        '
        Me.RadioButton121.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton121.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton122
        '
        Me.RadioButton122.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton122.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox52
        '
        Me.GroupBox52.Controls.Add(Me.RadioButton124)
        Me.GroupBox52.Controls.Add(Me.RadioButton123)
        Me.GroupBox52.Location = New System.Drawing.Point(140, 204)
        Me.GroupBox52.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton123
        '
        Me.RadioButton123.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton123.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton124
        '
        Me.RadioButton124.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton124.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox53
        '
        Me.GroupBox53.Controls.Add(Me.RadioButton126)
        Me.GroupBox53.Controls.Add(Me.RadioButton125)
        Me.GroupBox53.Location = New System.Drawing.Point(140, 180)
        Me.GroupBox53.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton125
        '
        Me.RadioButton125.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton125.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton126
        '
        Me.RadioButton126.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton126.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox54
        '
        Me.GroupBox54.Controls.Add(Me.RadioButton128)
        Me.GroupBox54.Controls.Add(Me.RadioButton127)
        Me.GroupBox54.Location = New System.Drawing.Point(140, 156)
        Me.GroupBox54.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton127
        '
        Me.RadioButton127.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton127.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton128
        '
        Me.RadioButton128.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton128.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox55
        '
        Me.GroupBox55.Controls.Add(Me.RadioButton130)
        Me.GroupBox55.Controls.Add(Me.RadioButton129)
        Me.GroupBox55.Location = New System.Drawing.Point(140, 132)
        Me.GroupBox55.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton129
        '
        Me.RadioButton129.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton129.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton130
        '
        Me.RadioButton130.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton130.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox56
        '
        Me.GroupBox56.Controls.Add(Me.RadioButton132)
        Me.GroupBox56.Controls.Add(Me.RadioButton131)
        Me.GroupBox56.Location = New System.Drawing.Point(140, 108)
        Me.GroupBox56.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton131
        '
        Me.RadioButton131.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton131.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton132
        '
        Me.RadioButton132.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton132.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox57
        '
        Me.GroupBox57.Controls.Add(Me.RadioButton134)
        Me.GroupBox57.Controls.Add(Me.RadioButton133)
        Me.GroupBox57.Location = New System.Drawing.Point(140, 84)
        Me.GroupBox57.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton133
        '
        Me.RadioButton133.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton133.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton134
        '
        Me.RadioButton134.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton134.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.RadioButton136)
        Me.GroupBox58.Controls.Add(Me.RadioButton135)
        Me.GroupBox58.Location = New System.Drawing.Point(140, 60)
        Me.GroupBox58.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton135
        '
        Me.RadioButton135.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton135.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton136
        '
        Me.RadioButton136.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton136.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox59
        '
        Me.GroupBox59.Controls.Add(Me.RadioButton138)
        Me.GroupBox59.Controls.Add(Me.RadioButton137)
        Me.GroupBox59.Location = New System.Drawing.Point(140, 36)
        Me.GroupBox59.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton137
        '
        Me.RadioButton137.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton137.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton138
        '
        Me.RadioButton138.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton138.Size = New System.Drawing.Size(15, 14)
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(140, 20)
        Me.Label56.Text = "Accept"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(180, 20)
        Me.Label57.Text = "Reject"
        '
        'CheckBox49
        '
        Me.CheckBox49.Location = New System.Drawing.Point(245, 403)
        Me.CheckBox49.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox49
        '
        Me.ComboBox49.Location = New System.Drawing.Point(280, 400)
        Me.ComboBox49.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox49.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox50
        '
        Me.CheckBox50.Location = New System.Drawing.Point(245, 379)
        Me.CheckBox50.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox50
        '
        Me.ComboBox50.Location = New System.Drawing.Point(280, 376)
        Me.ComboBox50.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox50.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox51
        '
        Me.CheckBox51.Location = New System.Drawing.Point(245, 355)
        Me.CheckBox51.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox51
        '
        Me.ComboBox51.Location = New System.Drawing.Point(280, 352)
        Me.ComboBox51.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox51.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox52
        '
        Me.CheckBox52.Location = New System.Drawing.Point(245, 331)
        Me.CheckBox52.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox52
        '
        Me.ComboBox52.Location = New System.Drawing.Point(280, 328)
        Me.ComboBox52.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox52.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox53
        '
        Me.CheckBox53.Location = New System.Drawing.Point(245, 307)
        Me.CheckBox53.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox53
        '
        Me.ComboBox53.Location = New System.Drawing.Point(280, 304)
        Me.ComboBox53.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox53.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox54
        '
        Me.CheckBox54.Location = New System.Drawing.Point(245, 283)
        Me.CheckBox54.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox54
        '
        Me.ComboBox54.Location = New System.Drawing.Point(280, 280)
        Me.ComboBox54.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox54.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox55
        '
        Me.CheckBox55.Location = New System.Drawing.Point(245, 259)
        Me.CheckBox55.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox55
        '
        Me.ComboBox55.Location = New System.Drawing.Point(280, 256)
        Me.ComboBox55.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox55.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox56
        '
        Me.CheckBox56.Location = New System.Drawing.Point(245, 235)
        Me.CheckBox56.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox56
        '
        Me.ComboBox56.Location = New System.Drawing.Point(280, 232)
        Me.ComboBox56.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox56.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox56.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox57
        '
        Me.CheckBox57.Location = New System.Drawing.Point(245, 211)
        Me.CheckBox57.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox57
        '
        Me.ComboBox57.Location = New System.Drawing.Point(280, 208)
        Me.ComboBox57.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox57.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox57.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox58
        '
        Me.CheckBox58.Location = New System.Drawing.Point(245, 187)
        Me.CheckBox58.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox58
        '
        Me.ComboBox58.Location = New System.Drawing.Point(280, 184)
        Me.ComboBox58.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox58.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox58.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox59
        '
        Me.CheckBox59.Location = New System.Drawing.Point(245, 163)
        Me.CheckBox59.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox59
        '
        Me.ComboBox59.Location = New System.Drawing.Point(280, 160)
        Me.ComboBox59.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox59.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox59.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox60
        '
        Me.CheckBox60.Location = New System.Drawing.Point(245, 139)
        Me.CheckBox60.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox60
        '
        Me.ComboBox60.Location = New System.Drawing.Point(280, 136)
        Me.ComboBox60.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox60.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox60.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox61
        '
        Me.CheckBox61.Location = New System.Drawing.Point(245, 115)
        Me.CheckBox61.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox61
        '
        Me.ComboBox61.Location = New System.Drawing.Point(280, 112)
        Me.ComboBox61.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox61.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox62
        '
        Me.CheckBox62.Location = New System.Drawing.Point(245, 91)
        Me.CheckBox62.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox62
        '
        Me.ComboBox62.Location = New System.Drawing.Point(280, 88)
        Me.ComboBox62.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox62.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox63
        '
        Me.CheckBox63.Location = New System.Drawing.Point(245, 67)
        Me.CheckBox63.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox63
        '
        Me.ComboBox63.Location = New System.Drawing.Point(280, 64)
        Me.ComboBox63.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox63.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CheckBox64
        '
        Me.CheckBox64.Location = New System.Drawing.Point(245, 43)
        Me.CheckBox64.Size = New System.Drawing.Size(15, 14)
        '
        'ComboBox64
        '
        Me.ComboBox64.Location = New System.Drawing.Point(280, 40)
        Me.ComboBox64.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox64.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(228, 20)
        Me.Label58.Text = "Fast packet"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(290, 20)
        Me.Label59.Text = "Ratio"
        '
        'TextBox145
        '
        Me.TextBox145.Location = New System.Drawing.Point(10, 400)
        Me.TextBox145.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox146
        '
        Me.TextBox146.Location = New System.Drawing.Point(90, 400)
        Me.TextBox146.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox147
        '
        Me.TextBox147.Location = New System.Drawing.Point(10, 376)
        Me.TextBox147.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox148
        '
        Me.TextBox148.Location = New System.Drawing.Point(90, 376)
        Me.TextBox148.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox149
        '
        Me.TextBox149.Location = New System.Drawing.Point(10, 352)
        Me.TextBox149.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox150
        '
        Me.TextBox150.Location = New System.Drawing.Point(90, 352)
        Me.TextBox150.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox151
        '
        Me.TextBox151.Location = New System.Drawing.Point(10, 328)
        Me.TextBox151.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox152
        '
        Me.TextBox152.Location = New System.Drawing.Point(90, 328)
        Me.TextBox152.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox153
        '
        Me.TextBox153.Location = New System.Drawing.Point(10, 304)
        Me.TextBox153.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox154
        '
        Me.TextBox154.Location = New System.Drawing.Point(90, 304)
        Me.TextBox154.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox155
        '
        Me.TextBox155.Location = New System.Drawing.Point(10, 280)
        Me.TextBox155.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox156
        '
        Me.TextBox156.Location = New System.Drawing.Point(90, 280)
        Me.TextBox156.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox157
        '
        Me.TextBox157.Location = New System.Drawing.Point(10, 256)
        Me.TextBox157.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox158
        '
        Me.TextBox158.Location = New System.Drawing.Point(90, 256)
        Me.TextBox158.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox159
        '
        Me.TextBox159.Location = New System.Drawing.Point(10, 232)
        Me.TextBox159.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox160
        '
        Me.TextBox160.Location = New System.Drawing.Point(90, 232)
        Me.TextBox160.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox161
        '
        Me.TextBox161.Location = New System.Drawing.Point(10, 208)
        Me.TextBox161.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox162
        '
        Me.TextBox162.Location = New System.Drawing.Point(90, 208)
        Me.TextBox162.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox163
        '
        Me.TextBox163.Location = New System.Drawing.Point(10, 184)
        Me.TextBox163.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox164
        '
        Me.TextBox164.Location = New System.Drawing.Point(90, 184)
        Me.TextBox164.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox165
        '
        Me.TextBox165.Location = New System.Drawing.Point(10, 160)
        Me.TextBox165.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox166
        '
        Me.TextBox166.Location = New System.Drawing.Point(90, 160)
        Me.TextBox166.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox167
        '
        Me.TextBox167.Location = New System.Drawing.Point(10, 136)
        Me.TextBox167.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox168
        '
        Me.TextBox168.Location = New System.Drawing.Point(90, 136)
        Me.TextBox168.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox169
        '
        Me.TextBox169.Location = New System.Drawing.Point(10, 112)
        Me.TextBox169.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox170
        '
        Me.TextBox170.Location = New System.Drawing.Point(90, 112)
        Me.TextBox170.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox171
        '
        Me.TextBox171.Location = New System.Drawing.Point(10, 88)
        Me.TextBox171.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox172
        '
        Me.TextBox172.Location = New System.Drawing.Point(90, 88)
        Me.TextBox172.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox173
        '
        Me.TextBox173.Location = New System.Drawing.Point(10, 64)
        Me.TextBox173.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox174
        '
        Me.TextBox174.Location = New System.Drawing.Point(90, 64)
        Me.TextBox174.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox175
        '
        Me.TextBox175.Location = New System.Drawing.Point(10, 40)
        Me.TextBox175.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox176
        '
        Me.TextBox176.Location = New System.Drawing.Point(90, 40)
        Me.TextBox176.Size = New System.Drawing.Size(40, 20)
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(10, 20)
        Me.Label60.Text = "PGN"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(90, 20)
        Me.Label61.Text = "SA"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(10, 22)
        Me.Label62.Text = "Pass:"
        '
        'ComboBox65
        '
        Me.ComboBox65.Location = New System.Drawing.Point(60, 19)
        Me.ComboBox65.Size = New System.Drawing.Size(230, 21)
        Me.ComboBox65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox60
        '
        Me.GroupBox60.Controls.Add(Me.Label65)
        Me.GroupBox60.Controls.Add(Me.Label66)
        Me.GroupBox60.Controls.Add(Me.Label63)
        Me.GroupBox60.Controls.Add(Me.Label64)
        Me.GroupBox60.Controls.Add(Me.TextBox207)
        Me.GroupBox60.Controls.Add(Me.TextBox208)
        Me.GroupBox60.Controls.Add(Me.GroupBox76)
        Me.GroupBox60.Controls.Add(Me.TextBox205)
        Me.GroupBox60.Controls.Add(Me.TextBox206)
        Me.GroupBox60.Controls.Add(Me.GroupBox75)
        Me.GroupBox60.Controls.Add(Me.TextBox203)
        Me.GroupBox60.Controls.Add(Me.TextBox204)
        Me.GroupBox60.Controls.Add(Me.GroupBox74)
        Me.GroupBox60.Controls.Add(Me.TextBox201)
        Me.GroupBox60.Controls.Add(Me.TextBox202)
        Me.GroupBox60.Controls.Add(Me.GroupBox73)
        Me.GroupBox60.Controls.Add(Me.TextBox199)
        Me.GroupBox60.Controls.Add(Me.TextBox200)
        Me.GroupBox60.Controls.Add(Me.GroupBox72)
        Me.GroupBox60.Controls.Add(Me.TextBox197)
        Me.GroupBox60.Controls.Add(Me.TextBox198)
        Me.GroupBox60.Controls.Add(Me.GroupBox71)
        Me.GroupBox60.Controls.Add(Me.TextBox195)
        Me.GroupBox60.Controls.Add(Me.TextBox196)
        Me.GroupBox60.Controls.Add(Me.GroupBox70)
        Me.GroupBox60.Controls.Add(Me.TextBox193)
        Me.GroupBox60.Controls.Add(Me.TextBox194)
        Me.GroupBox60.Controls.Add(Me.GroupBox69)
        Me.GroupBox60.Controls.Add(Me.TextBox191)
        Me.GroupBox60.Controls.Add(Me.TextBox192)
        Me.GroupBox60.Controls.Add(Me.GroupBox68)
        Me.GroupBox60.Controls.Add(Me.TextBox189)
        Me.GroupBox60.Controls.Add(Me.TextBox190)
        Me.GroupBox60.Controls.Add(Me.GroupBox67)
        Me.GroupBox60.Controls.Add(Me.TextBox187)
        Me.GroupBox60.Controls.Add(Me.TextBox188)
        Me.GroupBox60.Controls.Add(Me.GroupBox66)
        Me.GroupBox60.Controls.Add(Me.TextBox185)
        Me.GroupBox60.Controls.Add(Me.TextBox186)
        Me.GroupBox60.Controls.Add(Me.GroupBox65)
        Me.GroupBox60.Controls.Add(Me.TextBox183)
        Me.GroupBox60.Controls.Add(Me.TextBox184)
        Me.GroupBox60.Controls.Add(Me.GroupBox64)
        Me.GroupBox60.Controls.Add(Me.TextBox181)
        Me.GroupBox60.Controls.Add(Me.TextBox182)
        Me.GroupBox60.Controls.Add(Me.GroupBox63)
        Me.GroupBox60.Controls.Add(Me.TextBox179)
        Me.GroupBox60.Controls.Add(Me.TextBox180)
        Me.GroupBox60.Controls.Add(Me.GroupBox62)
        Me.GroupBox60.Controls.Add(Me.TextBox177)
        Me.GroupBox60.Controls.Add(Me.TextBox178)
        Me.GroupBox60.Controls.Add(Me.GroupBox61)
        Me.GroupBox60.Location = New System.Drawing.Point(10, 50)
        Me.GroupBox60.Size = New System.Drawing.Size(230, 432)
        Me.GroupBox60.Text = "J1939 filters"
        Me.GroupBox60.Visible = False
        '
        'GroupBox61
        '
        Me.GroupBox61.Controls.Add(Me.RadioButton143)
        Me.GroupBox61.Controls.Add(Me.RadioButton142)
        Me.GroupBox61.Location = New System.Drawing.Point(140, 396)
        Me.GroupBox61.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton142
        '
        Me.RadioButton142.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton142.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton143
        '
        Me.RadioButton143.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton143.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox62
        '
        Me.GroupBox62.Controls.Add(Me.RadioButton145)
        Me.GroupBox62.Controls.Add(Me.RadioButton144)
        Me.GroupBox62.Location = New System.Drawing.Point(140, 372)
        Me.GroupBox62.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton144
        '
        Me.RadioButton144.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton144.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton145
        '
        Me.RadioButton145.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton145.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox63
        '
        Me.GroupBox63.Controls.Add(Me.RadioButton147)
        Me.GroupBox63.Controls.Add(Me.RadioButton146)
        Me.GroupBox63.Location = New System.Drawing.Point(140, 348)
        Me.GroupBox63.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton146
        '
        Me.RadioButton146.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton146.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton147
        '
        Me.RadioButton147.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton147.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox64
        '
        Me.GroupBox64.Controls.Add(Me.RadioButton149)
        Me.GroupBox64.Controls.Add(Me.RadioButton148)
        Me.GroupBox64.Location = New System.Drawing.Point(140, 324)
        Me.GroupBox64.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton148
        '
        Me.RadioButton148.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton148.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton149
        '
        Me.RadioButton149.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton149.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox65
        '
        Me.GroupBox65.Controls.Add(Me.RadioButton151)
        Me.GroupBox65.Controls.Add(Me.RadioButton150)
        Me.GroupBox65.Location = New System.Drawing.Point(140, 300)
        Me.GroupBox65.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton150
        '
        Me.RadioButton150.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton150.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton151
        '
        Me.RadioButton151.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton151.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox66
        '
        Me.GroupBox66.Controls.Add(Me.RadioButton153)
        Me.GroupBox66.Controls.Add(Me.RadioButton152)
        Me.GroupBox66.Location = New System.Drawing.Point(140, 276)
        Me.GroupBox66.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton152
        '
        Me.RadioButton152.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton152.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton153
        '
        Me.RadioButton153.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton153.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox67
        '
        Me.GroupBox67.Controls.Add(Me.RadioButton155)
        Me.GroupBox67.Controls.Add(Me.RadioButton154)
        Me.GroupBox67.Location = New System.Drawing.Point(140, 252)
        Me.GroupBox67.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton154
        '
        Me.RadioButton154.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton154.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton155
        '
        Me.RadioButton155.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton155.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.RadioButton157)
        Me.GroupBox68.Controls.Add(Me.RadioButton156)
        Me.GroupBox68.Location = New System.Drawing.Point(140, 228)
        Me.GroupBox68.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton156
        '
        Me.RadioButton156.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton156.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton157
        '
        Me.RadioButton157.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton157.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox69
        '
        Me.GroupBox69.Controls.Add(Me.RadioButton159)
        Me.GroupBox69.Controls.Add(Me.RadioButton158)
        Me.GroupBox69.Location = New System.Drawing.Point(140, 204)
        Me.GroupBox69.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton158
        '
        Me.RadioButton158.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton158.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton159
        '
        Me.RadioButton159.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton159.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox70
        '
        Me.GroupBox70.Controls.Add(Me.RadioButton161)
        Me.GroupBox70.Controls.Add(Me.RadioButton160)
        Me.GroupBox70.Location = New System.Drawing.Point(140, 180)
        Me.GroupBox70.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton160
        '
        Me.RadioButton160.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton160.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton161
        '
        Me.RadioButton161.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton161.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox71
        '
        Me.GroupBox71.Controls.Add(Me.RadioButton163)
        Me.GroupBox71.Controls.Add(Me.RadioButton162)
        Me.GroupBox71.Location = New System.Drawing.Point(140, 156)
        Me.GroupBox71.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton162
        '
        Me.RadioButton162.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton162.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton163
        '
        Me.RadioButton163.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton163.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox72
        '
        Me.GroupBox72.Controls.Add(Me.RadioButton165)
        Me.GroupBox72.Controls.Add(Me.RadioButton164)
        Me.GroupBox72.Location = New System.Drawing.Point(140, 132)
        Me.GroupBox72.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton164
        '
        Me.RadioButton164.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton164.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton165
        '
        Me.RadioButton165.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton165.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox73
        '
        Me.GroupBox73.Controls.Add(Me.RadioButton167)
        Me.GroupBox73.Controls.Add(Me.RadioButton166)
        Me.GroupBox73.Location = New System.Drawing.Point(140, 108)
        Me.GroupBox73.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton166
        '
        Me.RadioButton166.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton166.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton167
        '
        Me.RadioButton167.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton167.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox74
        '
        Me.GroupBox74.Controls.Add(Me.RadioButton169)
        Me.GroupBox74.Controls.Add(Me.RadioButton168)
        Me.GroupBox74.Location = New System.Drawing.Point(140, 84)
        Me.GroupBox74.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton168
        '
        Me.RadioButton168.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton168.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton169
        '
        Me.RadioButton169.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton169.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox75
        '
        Me.GroupBox75.Controls.Add(Me.RadioButton171)
        Me.GroupBox75.Controls.Add(Me.RadioButton170)
        Me.GroupBox75.Location = New System.Drawing.Point(140, 60)
        Me.GroupBox75.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton170
        '
        Me.RadioButton170.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton170.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton171
        '
        Me.RadioButton171.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton171.Size = New System.Drawing.Size(15, 14)
        '
        'GroupBox76
        '
        Me.GroupBox76.Controls.Add(Me.RadioButton173)
        Me.GroupBox76.Controls.Add(Me.RadioButton172)
        Me.GroupBox76.Location = New System.Drawing.Point(140, 36)
        Me.GroupBox76.Size = New System.Drawing.Size(80, 24)
        '
        'RadioButton172
        '
        Me.RadioButton172.Location = New System.Drawing.Point(52, 8)
        Me.RadioButton172.Size = New System.Drawing.Size(15, 14)
        '
        'RadioButton173
        '
        Me.RadioButton173.Location = New System.Drawing.Point(12, 8)
        Me.RadioButton173.Size = New System.Drawing.Size(15, 14)
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(140, 20)
        Me.Label63.Text = "Accept"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(180, 20)
        Me.Label64.Text = "Reject"
        '
        'TextBox177
        '
        Me.TextBox177.Location = New System.Drawing.Point(10, 400)
        Me.TextBox177.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox178
        '
        Me.TextBox178.Location = New System.Drawing.Point(90, 400)
        Me.TextBox178.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox179
        '
        Me.TextBox179.Location = New System.Drawing.Point(10, 376)
        Me.TextBox179.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox180
        '
        Me.TextBox180.Location = New System.Drawing.Point(90, 376)
        Me.TextBox180.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox181
        '
        Me.TextBox181.Location = New System.Drawing.Point(10, 352)
        Me.TextBox181.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox182
        '
        Me.TextBox182.Location = New System.Drawing.Point(90, 352)
        Me.TextBox182.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox183
        '
        Me.TextBox183.Location = New System.Drawing.Point(10, 328)
        Me.TextBox183.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox184
        '
        Me.TextBox184.Location = New System.Drawing.Point(90, 328)
        Me.TextBox184.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox185
        '
        Me.TextBox185.Location = New System.Drawing.Point(10, 304)
        Me.TextBox185.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox186
        '
        Me.TextBox186.Location = New System.Drawing.Point(90, 304)
        Me.TextBox186.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox187
        '
        Me.TextBox187.Location = New System.Drawing.Point(10, 280)
        Me.TextBox187.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox188
        '
        Me.TextBox188.Location = New System.Drawing.Point(90, 280)
        Me.TextBox188.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox189
        '
        Me.TextBox189.Location = New System.Drawing.Point(10, 256)
        Me.TextBox189.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox190
        '
        Me.TextBox190.Location = New System.Drawing.Point(90, 256)
        Me.TextBox190.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox191
        '
        Me.TextBox191.Location = New System.Drawing.Point(10, 232)
        Me.TextBox191.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox192
        '
        Me.TextBox192.Location = New System.Drawing.Point(90, 232)
        Me.TextBox192.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox193
        '
        Me.TextBox193.Location = New System.Drawing.Point(10, 208)
        Me.TextBox193.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox194
        '
        Me.TextBox194.Location = New System.Drawing.Point(90, 208)
        Me.TextBox194.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox195
        '
        Me.TextBox195.Location = New System.Drawing.Point(10, 184)
        Me.TextBox195.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox196
        '
        Me.TextBox196.Location = New System.Drawing.Point(90, 184)
        Me.TextBox196.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox197
        '
        Me.TextBox197.Location = New System.Drawing.Point(10, 160)
        Me.TextBox197.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox198
        '
        Me.TextBox198.Location = New System.Drawing.Point(90, 160)
        Me.TextBox198.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox199
        '
        Me.TextBox199.Location = New System.Drawing.Point(10, 136)
        Me.TextBox199.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox200
        '
        Me.TextBox200.Location = New System.Drawing.Point(90, 136)
        Me.TextBox200.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox201
        '
        Me.TextBox201.Location = New System.Drawing.Point(10, 112)
        Me.TextBox201.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox202
        '
        Me.TextBox202.Location = New System.Drawing.Point(90, 112)
        Me.TextBox202.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox203
        '
        Me.TextBox203.Location = New System.Drawing.Point(10, 88)
        Me.TextBox203.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox204
        '
        Me.TextBox204.Location = New System.Drawing.Point(90, 88)
        Me.TextBox204.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox205
        '
        Me.TextBox205.Location = New System.Drawing.Point(10, 64)
        Me.TextBox205.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox206
        '
        Me.TextBox206.Location = New System.Drawing.Point(90, 64)
        Me.TextBox206.Size = New System.Drawing.Size(40, 20)
        '
        'TextBox207
        '
        Me.TextBox207.Location = New System.Drawing.Point(10, 40)
        Me.TextBox207.Size = New System.Drawing.Size(70, 20)
        '
        'TextBox208
        '
        Me.TextBox208.Location = New System.Drawing.Point(90, 40)
        Me.TextBox208.Size = New System.Drawing.Size(40, 20)
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(10, 20)
        Me.Label65.Text = "PGN"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(90, 20)
        Me.Label66.Text = "SA"
        '
        'ComboBox48
        '
        Me.ComboBox48.Location = New System.Drawing.Point(280, 400)
        Me.ComboBox48.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox48.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox47
        '
        Me.ComboBox47.Location = New System.Drawing.Point(280, 376)
        Me.ComboBox47.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox47.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox46
        '
        Me.ComboBox46.Location = New System.Drawing.Point(280, 352)
        Me.ComboBox46.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox46.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox45
        '
        Me.ComboBox45.Location = New System.Drawing.Point(280, 328)
        Me.ComboBox45.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox45.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox44
        '
        Me.ComboBox44.Location = New System.Drawing.Point(280, 304)
        Me.ComboBox44.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox44.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox43
        '
        Me.ComboBox43.Location = New System.Drawing.Point(280, 280)
        Me.ComboBox43.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox43.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox42
        '
        Me.ComboBox42.Location = New System.Drawing.Point(280, 256)
        Me.ComboBox42.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox42.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox41
        '
        Me.ComboBox41.Location = New System.Drawing.Point(280, 232)
        Me.ComboBox41.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox41.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox39
        '
        Me.ComboBox39.Location = New System.Drawing.Point(280, 208)
        Me.ComboBox39.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox39.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox38
        '
        Me.ComboBox38.Location = New System.Drawing.Point(280, 184)
        Me.ComboBox38.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox38.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox37
        '
        Me.ComboBox37.Location = New System.Drawing.Point(280, 160)
        Me.ComboBox37.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox37.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox36
        '
        Me.ComboBox36.Location = New System.Drawing.Point(280, 136)
        Me.ComboBox36.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox36.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox35
        '
        Me.ComboBox35.Location = New System.Drawing.Point(280, 112)
        Me.ComboBox35.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox35.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox34
        '
        Me.ComboBox34.Location = New System.Drawing.Point(280, 88)
        Me.ComboBox34.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox34.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox33
        '
        Me.ComboBox33.Location = New System.Drawing.Point(280, 64)
        Me.ComboBox33.Size = New System.Drawing.Size(70, 21)
        Me.ComboBox33.Items.AddRange(New Object() {"1:1", "1:2", "1:3", "1:4", "1:5", "1:6", "1:7", "1:8"})
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox66
        '
        Me.ComboBox66.Location = New System.Drawing.Point(60, 19)
        Me.ComboBox66.Size = New System.Drawing.Size(230, 21)
        Me.ComboBox66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox80
        '
        Me.GroupBox80.Controls.Add(Me.Label67)
        Me.GroupBox80.Controls.Add(Me.TextBox209)
        Me.GroupBox80.Controls.Add(Me.Label68)
        Me.GroupBox80.Controls.Add(Me.TextBox210)
        Me.GroupBox80.Location = New System.Drawing.Point(312, 6)
        Me.GroupBox80.Size = New System.Drawing.Size(318, 50)
        Me.GroupBox80.Text = "Source address shift"
        Me.GroupBox80.Visible = False
        '
        'TextBox210
        '
        Me.TextBox210.Location = New System.Drawing.Point(225, 19)
        Me.TextBox210.Size = New System.Drawing.Size(50, 20)
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(170, 22)
        Me.Label68.Text = "New SA:"
        '
        'TextBox209
        '
        Me.TextBox209.Location = New System.Drawing.Point(85, 19)
        Me.TextBox209.Size = New System.Drawing.Size(50, 20)
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(10, 22)
        Me.Label67.Text = "Existing SA:"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(250, 22)
        Me.Label70.Text = "NMEA 2000:"
        '
        'ComboBox68
        '
        Me.ComboBox68.Location = New System.Drawing.Point(325, 19)
        Me.ComboBox68.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox68.Items.AddRange(New Object() {"All NMEA 2000 messages", "No NMEA 2000 messages", "By NMEA 2000 filter table"})
        Me.ComboBox68.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(10, 22)
        Me.Label69.Text = "J1939:"
        '
        'ComboBox67
        '
        Me.ComboBox67.Location = New System.Drawing.Point(60, 19)
        Me.ComboBox67.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox67.Items.AddRange(New Object() {"All J1939 messages", "No J1939 messages", "By J1939 filter table"})
        Me.ComboBox67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox77
        '
        Me.GroupBox77.Controls.Add(Me.Label69)
        Me.GroupBox77.Controls.Add(Me.ComboBox67)
        Me.GroupBox77.Controls.Add(Me.Label70)
        Me.GroupBox77.Controls.Add(Me.ComboBox68)
        Me.GroupBox77.Controls.Add(Me.GroupBox78)
        Me.GroupBox77.Controls.Add(Me.GroupBox79)
        Me.GroupBox77.Location = New System.Drawing.Point(6, 62)
        Me.GroupBox77.Size = New System.Drawing.Size(624, 492)
        Me.GroupBox77.Text = "J1939 / NMEA 2000 rules"
        Me.GroupBox77.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label73)
        Me.GroupBox2.Controls.Add(Me.ComboBox69)
        Me.GroupBox2.Controls.Add(Me.Label74)
        Me.GroupBox2.Controls.Add(Me.ComboBox70)
        Me.GroupBox2.Controls.Add(Me.GroupBox60)
        Me.GroupBox2.Controls.Add(Me.GroupBox43)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 62)
        Me.GroupBox2.Size = New System.Drawing.Size(624, 492)
        Me.GroupBox2.Text = "J1939 / NMEA 2000 rules"
        Me.GroupBox2.Visible = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label72)
        Me.GroupBox25.Controls.Add(Me.TextBox212)
        Me.GroupBox25.Controls.Add(Me.Label71)
        Me.GroupBox25.Controls.Add(Me.TextBox211)
        Me.GroupBox25.Location = New System.Drawing.Point(312, 6)
        Me.GroupBox25.Size = New System.Drawing.Size(318, 50)
        Me.GroupBox25.Text = "Source address shift"
        Me.GroupBox25.Visible = False
        '
        'TextBox211
        '
        Me.TextBox211.Location = New System.Drawing.Point(225, 19)
        Me.TextBox211.Size = New System.Drawing.Size(50, 20)
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(170, 22)
        Me.Label71.Text = "New SA:"
        '
        'TextBox212
        '
        Me.TextBox212.Location = New System.Drawing.Point(85, 19)
        Me.TextBox212.Size = New System.Drawing.Size(50, 20)
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(10, 22)
        Me.Label72.Text = "Existing SA:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(10, 22)
        Me.Label73.Text = "J1939:"
        '
        'ComboBox69
        '
        Me.ComboBox69.Location = New System.Drawing.Point(60, 19)
        Me.ComboBox69.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox69.Items.AddRange(New Object() {"All J1939 messages", "No J1939 messages", "By J1939 filter table"})
        Me.ComboBox69.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'ComboBox70
        '
        Me.ComboBox70.Location = New System.Drawing.Point(325, 19)
        Me.ComboBox70.Size = New System.Drawing.Size(170, 21)
        Me.ComboBox70.Items.AddRange(New Object() {"All NMEA 2000 messages", "No NMEA 2000 messages", "By NMEA 2000 filter table"})
        Me.ComboBox70.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(250, 22)
        Me.Label74.Text = "NMEA 2000:"
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(670, 318)
        Me.LabelStatus.Text = ""
        '
        'TimerTimeout
        '
        Me.TimerTimeout.Interval = 5000
        '
        'DiagnosticsToolStripMenuItem
        '
        Me.DiagnosticsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowEEPROMMapToolStripMenuItem})
        Me.DiagnosticsToolStripMenuItem.Text = "Diagnostics"
        '
        'ShowEEPROMMapToolStripMenuItem
        '
        Me.ShowEEPROMMapToolStripMenuItem.Text = "Show EEPROM Map"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(945, 625)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControlIDtest)
        Me.Controls.Add(Me.GroupBox19)
        Me.Controls.Add(Me.GroupBoxUpDownLoad)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.DataGridView1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Text = "CANbridge Configurator"
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBoxUpDownLoad.ResumeLayout(False)
        Me.GroupBoxUpDownLoad.PerformLayout()
        Me.TabControlIDtest.ResumeLayout(False)
        Me.CH1to2flow.ResumeLayout(False)
        Me.CH1to2flow.PerformLayout()
        Me.CANhardware.ResumeLayout(False)
        Me.CANhardware.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox78.ResumeLayout(False)
        Me.GroupBox78.PerformLayout()
        Me.GroupBox79.ResumeLayout(False)
        Me.GroupBox79.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.CH2to1flow.ResumeLayout(False)
        Me.CH2to1flow.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox48.ResumeLayout(False)
        Me.GroupBox48.PerformLayout()
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.GroupBox63.ResumeLayout(False)
        Me.GroupBox63.PerformLayout()
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        Me.GroupBox65.ResumeLayout(False)
        Me.GroupBox65.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.GroupBox69.ResumeLayout(False)
        Me.GroupBox69.PerformLayout()
        Me.GroupBox70.ResumeLayout(False)
        Me.GroupBox70.PerformLayout()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        Me.GroupBox72.ResumeLayout(False)
        Me.GroupBox72.PerformLayout()
        Me.GroupBox73.ResumeLayout(False)
        Me.GroupBox73.PerformLayout()
        Me.GroupBox74.ResumeLayout(False)
        Me.GroupBox74.PerformLayout()
        Me.GroupBox75.ResumeLayout(False)
        Me.GroupBox75.PerformLayout()
        Me.GroupBox76.ResumeLayout(False)
        Me.GroupBox76.PerformLayout()
        Me.GroupBox80.ResumeLayout(False)
        Me.GroupBox80.PerformLayout()
        Me.GroupBox77.ResumeLayout(False)
        Me.GroupBox77.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoadConfigFromDiskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CommunicationsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents LabelHardwareInterface As Label
    Friend WithEvents TextBoxTXpacketCount As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBoxRXerrorCount As TextBox
    Friend WithEvents TextBoxTXerrorCount As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents TextBoxRXpacketCount As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents ButtoncloseCOMS As Button
    Friend WithEvents ButtonOpenCOMS As Button
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents TimerGP As Timer
    Friend WithEvents TimerCOMsreSync As Timer
    Friend WithEvents TimerCANrx As Timer
    Friend WithEvents TimerDiag As Timer
    Friend WithEvents SaveConfigToDiskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBoxUpDownLoad As GroupBox
    Friend WithEvents ButtonUpLoadFromCANbridge As Button
    Friend WithEvents ButtonDownLoadToCANbridge As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents TimerRequestConfig As Timer
    Friend WithEvents TabControlIDtest As TabControl
    Friend WithEvents FirmwareUpdateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CH1to2flow As TabPage
    Friend WithEvents CANhardware As TabPage
    Friend WithEvents GroupBox18 As GroupBox
    Friend WithEvents CheckBoxCANterm2 As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents ComboBoxBaud2 As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents CheckBoxCANterm1 As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ComboBoxBaud1 As ComboBox
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents Label14 As Label
    Friend WithEvents GroupBox78 As GroupBox
    Friend WithEvents TextBox97 As TextBox
    Friend WithEvents TextBox98 As TextBox
    Friend WithEvents TextBox99 As TextBox
    Friend WithEvents TextBox100 As TextBox
    Friend WithEvents TextBox101 As TextBox
    Friend WithEvents TextBox102 As TextBox
    Friend WithEvents TextBox103 As TextBox
    Friend WithEvents TextBox104 As TextBox
    Friend WithEvents TextBox105 As TextBox
    Friend WithEvents TextBox106 As TextBox
    Friend WithEvents TextBox107 As TextBox
    Friend WithEvents TextBox108 As TextBox
    Friend WithEvents TextBox109 As TextBox
    Friend WithEvents TextBox110 As TextBox
    Friend WithEvents TextBox111 As TextBox
    Friend WithEvents TextBox112 As TextBox
    Friend WithEvents TextBox95 As TextBox
    Friend WithEvents TextBox96 As TextBox
    Friend WithEvents TextBox93 As TextBox
    Friend WithEvents TextBox94 As TextBox
    Friend WithEvents TextBox91 As TextBox
    Friend WithEvents TextBox92 As TextBox
    Friend WithEvents TextBox89 As TextBox
    Friend WithEvents TextBox90 As TextBox
    Friend WithEvents TextBox87 As TextBox
    Friend WithEvents TextBox88 As TextBox
    Friend WithEvents TextBox85 As TextBox
    Friend WithEvents TextBox86 As TextBox
    Friend WithEvents TextBox83 As TextBox
    Friend WithEvents TextBox84 As TextBox
    Friend WithEvents TextBox82 As TextBox
    Friend WithEvents TextBox81 As TextBox
    Friend WithEvents Label48 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents GroupBox79 As GroupBox
    Friend WithEvents CheckBox48 As CheckBox
    Friend WithEvents CheckBox47 As CheckBox
    Friend WithEvents CheckBox46 As CheckBox
    Friend WithEvents CheckBox45 As CheckBox
    Friend WithEvents CheckBox44 As CheckBox
    Friend WithEvents CheckBox43 As CheckBox
    Friend WithEvents CheckBox42 As CheckBox
    Friend WithEvents CheckBox41 As CheckBox
    Friend WithEvents CheckBox36 As CheckBox
    Friend WithEvents CheckBox37 As CheckBox
    Friend WithEvents CheckBox38 As CheckBox
    Friend WithEvents CheckBox39 As CheckBox
    Friend WithEvents CheckBox35 As CheckBox
    Friend WithEvents CheckBox34 As CheckBox
    Friend WithEvents CheckBox33 As CheckBox
    Friend WithEvents CheckBox40 As CheckBox
    Friend WithEvents ComboBox40 As ComboBox
    Friend WithEvents Label52 As Label
    Friend WithEvents Label53 As Label
    Friend WithEvents TextBox113 As TextBox
    Friend WithEvents TextBox114 As TextBox
    Friend WithEvents TextBox115 As TextBox
    Friend WithEvents TextBox116 As TextBox
    Friend WithEvents TextBox117 As TextBox
    Friend WithEvents TextBox118 As TextBox
    Friend WithEvents TextBox119 As TextBox
    Friend WithEvents TextBox120 As TextBox
    Friend WithEvents TextBox121 As TextBox
    Friend WithEvents TextBox122 As TextBox
    Friend WithEvents TextBox123 As TextBox
    Friend WithEvents TextBox124 As TextBox
    Friend WithEvents TextBox125 As TextBox
    Friend WithEvents TextBox126 As TextBox
    Friend WithEvents TextBox127 As TextBox
    Friend WithEvents TextBox128 As TextBox
    Friend WithEvents TextBox129 As TextBox
    Friend WithEvents TextBox130 As TextBox
    Friend WithEvents TextBox131 As TextBox
    Friend WithEvents TextBox132 As TextBox
    Friend WithEvents TextBox133 As TextBox
    Friend WithEvents TextBox134 As TextBox
    Friend WithEvents TextBox135 As TextBox
    Friend WithEvents TextBox136 As TextBox
    Friend WithEvents TextBox137 As TextBox
    Friend WithEvents TextBox138 As TextBox
    Friend WithEvents TextBox139 As TextBox
    Friend WithEvents TextBox140 As TextBox
    Friend WithEvents TextBox141 As TextBox
    Friend WithEvents TextBox142 As TextBox
    Friend WithEvents TextBox143 As TextBox
    Friend WithEvents TextBox144 As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents GroupBox24 As GroupBox
    Friend WithEvents RadioButton70 As RadioButton
    Friend WithEvents RadioButton71 As RadioButton
    Friend WithEvents GroupBox23 As GroupBox
    Friend WithEvents RadioButton68 As RadioButton
    Friend WithEvents RadioButton69 As RadioButton
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents RadioButton66 As RadioButton
    Friend WithEvents RadioButton67 As RadioButton
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents RadioButton64 As RadioButton
    Friend WithEvents RadioButton65 As RadioButton
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents RadioButton62 As RadioButton
    Friend WithEvents RadioButton63 As RadioButton
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents RadioButton60 As RadioButton
    Friend WithEvents RadioButton61 As RadioButton
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents RadioButton58 As RadioButton
    Friend WithEvents RadioButton59 As RadioButton
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents RadioButton56 As RadioButton
    Friend WithEvents RadioButton57 As RadioButton
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents RadioButton51 As RadioButton
    Friend WithEvents RadioButton52 As RadioButton
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents RadioButton49 As RadioButton
    Friend WithEvents RadioButton50 As RadioButton
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents RadioButton47 As RadioButton
    Friend WithEvents RadioButton48 As RadioButton
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents RadioButton45 As RadioButton
    Friend WithEvents RadioButton46 As RadioButton
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents RadioButton43 As RadioButton
    Friend WithEvents RadioButton44 As RadioButton
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RadioButton41 As RadioButton
    Friend WithEvents RadioButton42 As RadioButton
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RadioButton37 As RadioButton
    Friend WithEvents RadioButton38 As RadioButton
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents RadioButton39 As RadioButton
    Friend WithEvents RadioButton40 As RadioButton
    Friend WithEvents Label51 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents GroupBox26 As GroupBox
    Friend WithEvents RadioButton72 As RadioButton
    Friend WithEvents RadioButton73 As RadioButton
    Friend WithEvents GroupBox27 As GroupBox
    Friend WithEvents RadioButton74 As RadioButton
    Friend WithEvents RadioButton75 As RadioButton
    Friend WithEvents GroupBox28 As GroupBox
    Friend WithEvents RadioButton76 As RadioButton
    Friend WithEvents RadioButton77 As RadioButton
    Friend WithEvents GroupBox29 As GroupBox
    Friend WithEvents RadioButton78 As RadioButton
    Friend WithEvents RadioButton79 As RadioButton
    Friend WithEvents GroupBox30 As GroupBox
    Friend WithEvents RadioButton80 As RadioButton
    Friend WithEvents RadioButton81 As RadioButton
    Friend WithEvents GroupBox31 As GroupBox
    Friend WithEvents RadioButton82 As RadioButton
    Friend WithEvents RadioButton83 As RadioButton
    Friend WithEvents GroupBox32 As GroupBox
    Friend WithEvents RadioButton84 As RadioButton
    Friend WithEvents RadioButton85 As RadioButton
    Friend WithEvents GroupBox33 As GroupBox
    Friend WithEvents RadioButton86 As RadioButton
    Friend WithEvents RadioButton87 As RadioButton
    Friend WithEvents GroupBox34 As GroupBox
    Friend WithEvents RadioButton88 As RadioButton
    Friend WithEvents RadioButton89 As RadioButton
    Friend WithEvents GroupBox35 As GroupBox
    Friend WithEvents RadioButton90 As RadioButton
    Friend WithEvents RadioButton91 As RadioButton
    Friend WithEvents GroupBox36 As GroupBox
    Friend WithEvents RadioButton92 As RadioButton
    Friend WithEvents RadioButton93 As RadioButton
    Friend WithEvents GroupBox37 As GroupBox
    Friend WithEvents RadioButton94 As RadioButton
    Friend WithEvents RadioButton95 As RadioButton
    Friend WithEvents GroupBox38 As GroupBox
    Friend WithEvents RadioButton96 As RadioButton
    Friend WithEvents RadioButton97 As RadioButton
    Friend WithEvents GroupBox39 As GroupBox
    Friend WithEvents RadioButton98 As RadioButton
    Friend WithEvents RadioButton99 As RadioButton
    Friend WithEvents GroupBox40 As GroupBox
    Friend WithEvents RadioButton100 As RadioButton
    Friend WithEvents RadioButton101 As RadioButton
    Friend WithEvents GroupBox41 As GroupBox
    Friend WithEvents RadioButton102 As RadioButton
    Friend WithEvents RadioButton103 As RadioButton
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents CH2to1flow As TabPage
    Friend WithEvents GroupBox42 As GroupBox
    Friend WithEvents GroupBox43 As GroupBox
    Friend WithEvents GroupBox44 As GroupBox
    Friend WithEvents RadioButton107 As RadioButton
    Friend WithEvents RadioButton108 As RadioButton
    Friend WithEvents GroupBox45 As GroupBox
    Friend WithEvents RadioButton109 As RadioButton
    Friend WithEvents RadioButton110 As RadioButton
    Friend WithEvents GroupBox46 As GroupBox
    Friend WithEvents RadioButton111 As RadioButton
    Friend WithEvents RadioButton112 As RadioButton
    Friend WithEvents GroupBox47 As GroupBox
    Friend WithEvents RadioButton113 As RadioButton
    Friend WithEvents RadioButton114 As RadioButton
    Friend WithEvents GroupBox48 As GroupBox
    Friend WithEvents RadioButton115 As RadioButton
    Friend WithEvents RadioButton116 As RadioButton
    Friend WithEvents GroupBox49 As GroupBox
    Friend WithEvents RadioButton117 As RadioButton
    Friend WithEvents RadioButton118 As RadioButton
    Friend WithEvents GroupBox50 As GroupBox
    Friend WithEvents RadioButton119 As RadioButton
    Friend WithEvents RadioButton120 As RadioButton
    Friend WithEvents GroupBox51 As GroupBox
    Friend WithEvents RadioButton121 As RadioButton
    Friend WithEvents RadioButton122 As RadioButton
    Friend WithEvents GroupBox52 As GroupBox
    Friend WithEvents RadioButton123 As RadioButton
    Friend WithEvents RadioButton124 As RadioButton
    Friend WithEvents GroupBox53 As GroupBox
    Friend WithEvents RadioButton125 As RadioButton
    Friend WithEvents RadioButton126 As RadioButton
    Friend WithEvents GroupBox54 As GroupBox
    Friend WithEvents RadioButton127 As RadioButton
    Friend WithEvents RadioButton128 As RadioButton
    Friend WithEvents GroupBox55 As GroupBox
    Friend WithEvents RadioButton129 As RadioButton
    Friend WithEvents RadioButton130 As RadioButton
    Friend WithEvents GroupBox56 As GroupBox
    Friend WithEvents RadioButton131 As RadioButton
    Friend WithEvents RadioButton132 As RadioButton
    Friend WithEvents GroupBox57 As GroupBox
    Friend WithEvents RadioButton133 As RadioButton
    Friend WithEvents RadioButton134 As RadioButton
    Friend WithEvents GroupBox58 As GroupBox
    Friend WithEvents RadioButton135 As RadioButton
    Friend WithEvents RadioButton136 As RadioButton
    Friend WithEvents GroupBox59 As GroupBox
    Friend WithEvents RadioButton137 As RadioButton
    Friend WithEvents RadioButton138 As RadioButton
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents CheckBox49 As CheckBox
    Friend WithEvents ComboBox49 As ComboBox
    Friend WithEvents CheckBox50 As CheckBox
    Friend WithEvents ComboBox50 As ComboBox
    Friend WithEvents CheckBox51 As CheckBox
    Friend WithEvents ComboBox51 As ComboBox
    Friend WithEvents CheckBox52 As CheckBox
    Friend WithEvents ComboBox52 As ComboBox
    Friend WithEvents CheckBox53 As CheckBox
    Friend WithEvents ComboBox53 As ComboBox
    Friend WithEvents CheckBox54 As CheckBox
    Friend WithEvents ComboBox54 As ComboBox
    Friend WithEvents CheckBox55 As CheckBox
    Friend WithEvents ComboBox55 As ComboBox
    Friend WithEvents CheckBox56 As CheckBox
    Friend WithEvents ComboBox56 As ComboBox
    Friend WithEvents CheckBox57 As CheckBox
    Friend WithEvents ComboBox57 As ComboBox
    Friend WithEvents CheckBox58 As CheckBox
    Friend WithEvents ComboBox58 As ComboBox
    Friend WithEvents CheckBox59 As CheckBox
    Friend WithEvents ComboBox59 As ComboBox
    Friend WithEvents CheckBox60 As CheckBox
    Friend WithEvents ComboBox60 As ComboBox
    Friend WithEvents CheckBox61 As CheckBox
    Friend WithEvents ComboBox61 As ComboBox
    Friend WithEvents CheckBox62 As CheckBox
    Friend WithEvents ComboBox62 As ComboBox
    Friend WithEvents CheckBox63 As CheckBox
    Friend WithEvents ComboBox63 As ComboBox
    Friend WithEvents CheckBox64 As CheckBox
    Friend WithEvents ComboBox64 As ComboBox
    Friend WithEvents Label58 As Label
    Friend WithEvents Label59 As Label
    Friend WithEvents TextBox145 As TextBox
    Friend WithEvents TextBox146 As TextBox
    Friend WithEvents TextBox147 As TextBox
    Friend WithEvents TextBox148 As TextBox
    Friend WithEvents TextBox149 As TextBox
    Friend WithEvents TextBox150 As TextBox
    Friend WithEvents TextBox151 As TextBox
    Friend WithEvents TextBox152 As TextBox
    Friend WithEvents TextBox153 As TextBox
    Friend WithEvents TextBox154 As TextBox
    Friend WithEvents TextBox155 As TextBox
    Friend WithEvents TextBox156 As TextBox
    Friend WithEvents TextBox157 As TextBox
    Friend WithEvents TextBox158 As TextBox
    Friend WithEvents TextBox159 As TextBox
    Friend WithEvents TextBox160 As TextBox
    Friend WithEvents TextBox161 As TextBox
    Friend WithEvents TextBox162 As TextBox
    Friend WithEvents TextBox163 As TextBox
    Friend WithEvents TextBox164 As TextBox
    Friend WithEvents TextBox165 As TextBox
    Friend WithEvents TextBox166 As TextBox
    Friend WithEvents TextBox167 As TextBox
    Friend WithEvents TextBox168 As TextBox
    Friend WithEvents TextBox169 As TextBox
    Friend WithEvents TextBox170 As TextBox
    Friend WithEvents TextBox171 As TextBox
    Friend WithEvents TextBox172 As TextBox
    Friend WithEvents TextBox173 As TextBox
    Friend WithEvents TextBox174 As TextBox
    Friend WithEvents TextBox175 As TextBox
    Friend WithEvents TextBox176 As TextBox
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents Label62 As Label
    Friend WithEvents ComboBox65 As ComboBox
    Friend WithEvents GroupBox60 As GroupBox
    Friend WithEvents GroupBox61 As GroupBox
    Friend WithEvents RadioButton142 As RadioButton
    Friend WithEvents RadioButton143 As RadioButton
    Friend WithEvents GroupBox62 As GroupBox
    Friend WithEvents RadioButton144 As RadioButton
    Friend WithEvents RadioButton145 As RadioButton
    Friend WithEvents GroupBox63 As GroupBox
    Friend WithEvents RadioButton146 As RadioButton
    Friend WithEvents RadioButton147 As RadioButton
    Friend WithEvents GroupBox64 As GroupBox
    Friend WithEvents RadioButton148 As RadioButton
    Friend WithEvents RadioButton149 As RadioButton
    Friend WithEvents GroupBox65 As GroupBox
    Friend WithEvents RadioButton150 As RadioButton
    Friend WithEvents RadioButton151 As RadioButton
    Friend WithEvents GroupBox66 As GroupBox
    Friend WithEvents RadioButton152 As RadioButton
    Friend WithEvents RadioButton153 As RadioButton
    Friend WithEvents GroupBox67 As GroupBox
    Friend WithEvents RadioButton154 As RadioButton
    Friend WithEvents RadioButton155 As RadioButton
    Friend WithEvents GroupBox68 As GroupBox
    Friend WithEvents RadioButton156 As RadioButton
    Friend WithEvents RadioButton157 As RadioButton
    Friend WithEvents GroupBox69 As GroupBox
    Friend WithEvents RadioButton158 As RadioButton
    Friend WithEvents RadioButton159 As RadioButton
    Friend WithEvents GroupBox70 As GroupBox
    Friend WithEvents RadioButton160 As RadioButton
    Friend WithEvents RadioButton161 As RadioButton
    Friend WithEvents GroupBox71 As GroupBox
    Friend WithEvents RadioButton162 As RadioButton
    Friend WithEvents RadioButton163 As RadioButton
    Friend WithEvents GroupBox72 As GroupBox
    Friend WithEvents RadioButton164 As RadioButton
    Friend WithEvents RadioButton165 As RadioButton
    Friend WithEvents GroupBox73 As GroupBox
    Friend WithEvents RadioButton166 As RadioButton
    Friend WithEvents RadioButton167 As RadioButton
    Friend WithEvents GroupBox74 As GroupBox
    Friend WithEvents RadioButton168 As RadioButton
    Friend WithEvents RadioButton169 As RadioButton
    Friend WithEvents GroupBox75 As GroupBox
    Friend WithEvents RadioButton170 As RadioButton
    Friend WithEvents RadioButton171 As RadioButton
    Friend WithEvents GroupBox76 As GroupBox
    Friend WithEvents RadioButton172 As RadioButton
    Friend WithEvents RadioButton173 As RadioButton
    Friend WithEvents Label63 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents TextBox177 As TextBox
    Friend WithEvents TextBox178 As TextBox
    Friend WithEvents TextBox179 As TextBox
    Friend WithEvents TextBox180 As TextBox
    Friend WithEvents TextBox181 As TextBox
    Friend WithEvents TextBox182 As TextBox
    Friend WithEvents TextBox183 As TextBox
    Friend WithEvents TextBox184 As TextBox
    Friend WithEvents TextBox185 As TextBox
    Friend WithEvents TextBox186 As TextBox
    Friend WithEvents TextBox187 As TextBox
    Friend WithEvents TextBox188 As TextBox
    Friend WithEvents TextBox189 As TextBox
    Friend WithEvents TextBox190 As TextBox
    Friend WithEvents TextBox191 As TextBox
    Friend WithEvents TextBox192 As TextBox
    Friend WithEvents TextBox193 As TextBox
    Friend WithEvents TextBox194 As TextBox
    Friend WithEvents TextBox195 As TextBox
    Friend WithEvents TextBox196 As TextBox
    Friend WithEvents TextBox197 As TextBox
    Friend WithEvents TextBox198 As TextBox
    Friend WithEvents TextBox199 As TextBox
    Friend WithEvents TextBox200 As TextBox
    Friend WithEvents TextBox201 As TextBox
    Friend WithEvents TextBox202 As TextBox
    Friend WithEvents TextBox203 As TextBox
    Friend WithEvents TextBox204 As TextBox
    Friend WithEvents TextBox205 As TextBox
    Friend WithEvents TextBox206 As TextBox
    Friend WithEvents TextBox207 As TextBox
    Friend WithEvents TextBox208 As TextBox
    Friend WithEvents Label65 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents ComboBox48 As ComboBox
    Friend WithEvents ComboBox47 As ComboBox
    Friend WithEvents ComboBox46 As ComboBox
    Friend WithEvents ComboBox45 As ComboBox
    Friend WithEvents ComboBox44 As ComboBox
    Friend WithEvents ComboBox43 As ComboBox
    Friend WithEvents ComboBox42 As ComboBox
    Friend WithEvents ComboBox41 As ComboBox
    Friend WithEvents ComboBox39 As ComboBox
    Friend WithEvents ComboBox38 As ComboBox
    Friend WithEvents ComboBox37 As ComboBox
    Friend WithEvents ComboBox36 As ComboBox
    Friend WithEvents ComboBox35 As ComboBox
    Friend WithEvents ComboBox34 As ComboBox
    Friend WithEvents ComboBox33 As ComboBox
    Friend WithEvents ComboBox66 As ComboBox
    Friend WithEvents GroupBox80 As GroupBox
    Friend WithEvents TextBox210 As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents TextBox209 As TextBox
    Friend WithEvents Label67 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents ComboBox68 As ComboBox
    Friend WithEvents Label69 As Label
    Friend WithEvents ComboBox67 As ComboBox
    Friend WithEvents GroupBox77 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox25 As GroupBox
    Friend WithEvents TextBox211 As TextBox
    Friend WithEvents Label71 As Label
    Friend WithEvents TextBox212 As TextBox
    Friend WithEvents Label72 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents ComboBox69 As ComboBox
    Friend WithEvents ComboBox70 As ComboBox
    Friend WithEvents Label74 As Label
    Friend WithEvents LabelStatus As Label
    Friend WithEvents TimerTimeout As Timer
    Friend WithEvents DiagnosticsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ShowEEPROMMapToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
End Class
