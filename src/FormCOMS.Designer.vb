<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCOMS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonApply = New System.Windows.Forms.Button()
        Me.GroupBoxZaldarenUKcommunications = New System.Windows.Forms.GroupBox()
        Me.ComboBoxCANtermintion = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonRefreshCOMports = New System.Windows.Forms.Button()
        Me.ComboBoxUkCANbaudRate = New System.Windows.Forms.ComboBox()
        Me.TextBoxDataPacketLength = New System.Windows.Forms.TextBox()
        Me.ComboBoxUSBbaudRate = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCOMports = New System.Windows.Forms.ComboBox()
        Me.TextBoxCurrentCOMport = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonZaldarenUK = New System.Windows.Forms.RadioButton()
        Me.RadioButtonECOM = New System.Windows.Forms.RadioButton()
        Me.GroupBoxECOMcommunications = New System.Windows.Forms.GroupBox()
        Me.ComboBoxEcomCANbaudRate = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonECOMscan = New System.Windows.Forms.Button()
        Me.ComboBoxECOMselect = New System.Windows.Forms.ComboBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.TimerRX = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBoxZaldarenUKcommunications.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxECOMcommunications.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(195, 433)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(89, 29)
        Me.ButtonCancel.TabIndex = 18
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonApply
        '
        Me.ButtonApply.Location = New System.Drawing.Point(27, 433)
        Me.ButtonApply.Name = "ButtonApply"
        Me.ButtonApply.Size = New System.Drawing.Size(89, 29)
        Me.ButtonApply.TabIndex = 17
        Me.ButtonApply.Text = "Apply"
        Me.ButtonApply.UseVisualStyleBackColor = True
        '
        'GroupBoxZaldarenUKcommunications
        '
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.ComboBoxCANtermintion)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.Label7)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.ButtonRefreshCOMports)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.ComboBoxUkCANbaudRate)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.TextBoxDataPacketLength)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.ComboBoxUSBbaudRate)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.ComboBoxCOMports)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.TextBoxCurrentCOMport)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.Label5)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.Label4)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.Label3)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.Label2)
        Me.GroupBoxZaldarenUKcommunications.Controls.Add(Me.Label1)
        Me.GroupBoxZaldarenUKcommunications.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxZaldarenUKcommunications.Location = New System.Drawing.Point(12, 214)
        Me.GroupBoxZaldarenUKcommunications.Name = "GroupBoxZaldarenUKcommunications"
        Me.GroupBoxZaldarenUKcommunications.Size = New System.Drawing.Size(490, 203)
        Me.GroupBoxZaldarenUKcommunications.TabIndex = 16
        Me.GroupBoxZaldarenUKcommunications.TabStop = False
        Me.GroupBoxZaldarenUKcommunications.Text = "Select Zaldaren UK Interface"
        Me.GroupBoxZaldarenUKcommunications.Visible = False
        '
        'ComboBoxCANtermintion
        '
        Me.ComboBoxCANtermintion.FormattingEnabled = True
        Me.ComboBoxCANtermintion.Location = New System.Drawing.Point(184, 173)
        Me.ComboBoxCANtermintion.Name = "ComboBoxCANtermintion"
        Me.ComboBoxCANtermintion.Size = New System.Drawing.Size(94, 21)
        Me.ComboBoxCANtermintion.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(70, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(107, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "120R termination:"
        '
        'ButtonRefreshCOMports
        '
        Me.ButtonRefreshCOMports.Location = New System.Drawing.Point(288, 52)
        Me.ButtonRefreshCOMports.Name = "ButtonRefreshCOMports"
        Me.ButtonRefreshCOMports.Size = New System.Drawing.Size(96, 20)
        Me.ButtonRefreshCOMports.TabIndex = 28
        Me.ButtonRefreshCOMports.Text = "Refresh"
        Me.ButtonRefreshCOMports.UseVisualStyleBackColor = True
        '
        'ComboBoxUkCANbaudRate
        '
        Me.ComboBoxUkCANbaudRate.FormattingEnabled = True
        Me.ComboBoxUkCANbaudRate.Location = New System.Drawing.Point(184, 144)
        Me.ComboBoxUkCANbaudRate.Name = "ComboBoxUkCANbaudRate"
        Me.ComboBoxUkCANbaudRate.Size = New System.Drawing.Size(93, 21)
        Me.ComboBoxUkCANbaudRate.TabIndex = 26
        '
        'TextBoxDataPacketLength
        '
        Me.TextBoxDataPacketLength.Location = New System.Drawing.Point(184, 116)
        Me.TextBoxDataPacketLength.Name = "TextBoxDataPacketLength"
        Me.TextBoxDataPacketLength.Size = New System.Drawing.Size(62, 20)
        Me.TextBoxDataPacketLength.TabIndex = 25
        '
        'ComboBoxUSBbaudRate
        '
        Me.ComboBoxUSBbaudRate.FormattingEnabled = True
        Me.ComboBoxUSBbaudRate.Location = New System.Drawing.Point(184, 84)
        Me.ComboBoxUSBbaudRate.Name = "ComboBoxUSBbaudRate"
        Me.ComboBoxUSBbaudRate.Size = New System.Drawing.Size(94, 21)
        Me.ComboBoxUSBbaudRate.TabIndex = 24
        '
        'ComboBoxCOMports
        '
        Me.ComboBoxCOMports.FormattingEnabled = True
        Me.ComboBoxCOMports.Location = New System.Drawing.Point(184, 52)
        Me.ComboBoxCOMports.Name = "ComboBoxCOMports"
        Me.ComboBoxCOMports.Size = New System.Drawing.Size(94, 21)
        Me.ComboBoxCOMports.TabIndex = 23
        '
        'TextBoxCurrentCOMport
        '
        Me.TextBoxCurrentCOMport.Location = New System.Drawing.Point(184, 24)
        Me.TextBoxCurrentCOMport.Name = "TextBoxCurrentCOMport"
        Me.TextBoxCurrentCOMport.Size = New System.Drawing.Size(65, 20)
        Me.TextBoxCurrentCOMport.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(80, 148)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "CAN Baud Rate:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(167, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "CAN to USB Packet Length:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(80, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "USB Baud Rate"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(68, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Current COM port:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(52, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Available COM ports:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButtonZaldarenUK)
        Me.GroupBox1.Controls.Add(Me.RadioButtonECOM)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 76)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Interface Type:"
        '
        'RadioButtonZaldarenUK
        '
        Me.RadioButtonZaldarenUK.AutoSize = True
        Me.RadioButtonZaldarenUK.Location = New System.Drawing.Point(16, 48)
        Me.RadioButtonZaldarenUK.Name = "RadioButtonZaldarenUK"
        Me.RadioButtonZaldarenUK.Size = New System.Drawing.Size(142, 17)
        Me.RadioButtonZaldarenUK.TabIndex = 10
        Me.RadioButtonZaldarenUK.TabStop = True
        Me.RadioButtonZaldarenUK.Text = "Zaldaren UK Interface"
        Me.RadioButtonZaldarenUK.UseVisualStyleBackColor = True
        '
        'RadioButtonECOM
        '
        Me.RadioButtonECOM.AutoSize = True
        Me.RadioButtonECOM.Location = New System.Drawing.Point(16, 24)
        Me.RadioButtonECOM.Name = "RadioButtonECOM"
        Me.RadioButtonECOM.Size = New System.Drawing.Size(115, 17)
        Me.RadioButtonECOM.TabIndex = 9
        Me.RadioButtonECOM.TabStop = True
        Me.RadioButtonECOM.Text = "ECOM Interface"
        Me.RadioButtonECOM.UseVisualStyleBackColor = True
        '
        'GroupBoxECOMcommunications
        '
        Me.GroupBoxECOMcommunications.Controls.Add(Me.ComboBoxEcomCANbaudRate)
        Me.GroupBoxECOMcommunications.Controls.Add(Me.Label6)
        Me.GroupBoxECOMcommunications.Controls.Add(Me.ButtonECOMscan)
        Me.GroupBoxECOMcommunications.Controls.Add(Me.ComboBoxECOMselect)
        Me.GroupBoxECOMcommunications.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxECOMcommunications.Location = New System.Drawing.Point(12, 100)
        Me.GroupBoxECOMcommunications.Name = "GroupBoxECOMcommunications"
        Me.GroupBoxECOMcommunications.Size = New System.Drawing.Size(490, 108)
        Me.GroupBoxECOMcommunications.TabIndex = 14
        Me.GroupBoxECOMcommunications.TabStop = False
        Me.GroupBoxECOMcommunications.Text = "Select ECOM Interface:"
        Me.GroupBoxECOMcommunications.Visible = False
        '
        'ComboBoxEcomCANbaudRate
        '
        Me.ComboBoxEcomCANbaudRate.FormattingEnabled = True
        Me.ComboBoxEcomCANbaudRate.Location = New System.Drawing.Point(183, 71)
        Me.ComboBoxEcomCANbaudRate.Name = "ComboBoxEcomCANbaudRate"
        Me.ComboBoxEcomCANbaudRate.Size = New System.Drawing.Size(93, 21)
        Me.ComboBoxEcomCANbaudRate.TabIndex = 27
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(76, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "CAN Baud Rate:"
        '
        'ButtonECOMscan
        '
        Me.ButtonECOMscan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonECOMscan.Location = New System.Drawing.Point(308, 23)
        Me.ButtonECOMscan.Name = "ButtonECOMscan"
        Me.ButtonECOMscan.Size = New System.Drawing.Size(164, 28)
        Me.ButtonECOMscan.TabIndex = 1
        Me.ButtonECOMscan.Text = "Scan For ECOM Interfaces"
        Me.ButtonECOMscan.UseVisualStyleBackColor = True
        '
        'ComboBoxECOMselect
        '
        Me.ComboBoxECOMselect.FormattingEnabled = True
        Me.ComboBoxECOMselect.Location = New System.Drawing.Point(8, 28)
        Me.ComboBoxECOMselect.Name = "ComboBoxECOMselect"
        Me.ComboBoxECOMselect.Size = New System.Drawing.Size(268, 21)
        Me.ComboBoxECOMselect.TabIndex = 0
        '
        'FormCOMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(515, 479)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonApply)
        Me.Controls.Add(Me.GroupBoxZaldarenUKcommunications)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBoxECOMcommunications)
        Me.Name = "FormCOMS"
        Me.Text = "CAN Interface Settings"
        Me.GroupBoxZaldarenUKcommunications.ResumeLayout(False)
        Me.GroupBoxZaldarenUKcommunications.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxECOMcommunications.ResumeLayout(False)
        Me.GroupBoxECOMcommunications.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents ButtonApply As Button
    Friend WithEvents GroupBoxZaldarenUKcommunications As GroupBox
    Friend WithEvents ComboBoxCANtermintion As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents ButtonRefreshCOMports As Button
    Friend WithEvents ComboBoxUkCANbaudRate As ComboBox
    Friend WithEvents TextBoxDataPacketLength As TextBox
    Friend WithEvents ComboBoxUSBbaudRate As ComboBox
    Friend WithEvents ComboBoxCOMports As ComboBox
    Friend WithEvents TextBoxCurrentCOMport As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButtonZaldarenUK As RadioButton
    Friend WithEvents RadioButtonECOM As RadioButton
    Friend WithEvents GroupBoxECOMcommunications As GroupBox
    Friend WithEvents ComboBoxEcomCANbaudRate As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents ButtonECOMscan As Button
    Friend WithEvents ComboBoxECOMselect As ComboBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents TimerRX As Timer
End Class
