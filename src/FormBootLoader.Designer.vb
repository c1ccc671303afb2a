<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBootLoader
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
        Me.GroupBoxManualSelect = New System.Windows.Forms.GroupBox()
        Me.LabelCurrentFile = New System.Windows.Forms.Label()
        Me.ButtonselectDownLoadFile = New System.Windows.Forms.Button()
        Me.GroupBoxDownload = New System.Windows.Forms.GroupBox()
        Me.LabelSwitchOn = New System.Windows.Forms.Label()
        Me.RichTextBoxStatus = New System.Windows.Forms.RichTextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ButtonCancelDownLoad = New System.Windows.Forms.Button()
        Me.ButtondownLoad = New System.Windows.Forms.Button()
        Me.GroupBoxManualSelect.SuspendLayout()
        Me.GroupBoxDownload.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBoxManualSelect
        '
        Me.GroupBoxManualSelect.Controls.Add(Me.LabelCurrentFile)
        Me.GroupBoxManualSelect.Controls.Add(Me.ButtonselectDownLoadFile)
        Me.GroupBoxManualSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxManualSelect.Location = New System.Drawing.Point(13, 30)
        Me.GroupBoxManualSelect.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBoxManualSelect.Name = "GroupBoxManualSelect"
        Me.GroupBoxManualSelect.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBoxManualSelect.Size = New System.Drawing.Size(1302, 108)
        Me.GroupBoxManualSelect.TabIndex = 6
        Me.GroupBoxManualSelect.TabStop = False
        Me.GroupBoxManualSelect.Text = "Select Download File"
        '
        'LabelCurrentFile
        '
        Me.LabelCurrentFile.AutoSize = True
        Me.LabelCurrentFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCurrentFile.Location = New System.Drawing.Point(295, 45)
        Me.LabelCurrentFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelCurrentFile.Name = "LabelCurrentFile"
        Me.LabelCurrentFile.Size = New System.Drawing.Size(144, 20)
        Me.LabelCurrentFile.TabIndex = 1
        Me.LabelCurrentFile.Text = "(No File Selected)"
        '
        'ButtonselectDownLoadFile
        '
        Me.ButtonselectDownLoadFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonselectDownLoadFile.Location = New System.Drawing.Point(24, 31)
        Me.ButtonselectDownLoadFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonselectDownLoadFile.Name = "ButtonselectDownLoadFile"
        Me.ButtonselectDownLoadFile.Size = New System.Drawing.Size(234, 49)
        Me.ButtonselectDownLoadFile.TabIndex = 0
        Me.ButtonselectDownLoadFile.Text = "Select File To Download"
        Me.ButtonselectDownLoadFile.UseVisualStyleBackColor = True
        '
        'GroupBoxDownload
        '
        Me.GroupBoxDownload.Controls.Add(Me.LabelSwitchOn)
        Me.GroupBoxDownload.Controls.Add(Me.RichTextBoxStatus)
        Me.GroupBoxDownload.Controls.Add(Me.ProgressBar1)
        Me.GroupBoxDownload.Controls.Add(Me.ButtonCancelDownLoad)
        Me.GroupBoxDownload.Controls.Add(Me.ButtondownLoad)
        Me.GroupBoxDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDownload.Location = New System.Drawing.Point(13, 148)
        Me.GroupBoxDownload.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBoxDownload.Name = "GroupBoxDownload"
        Me.GroupBoxDownload.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBoxDownload.Size = New System.Drawing.Size(1302, 314)
        Me.GroupBoxDownload.TabIndex = 9
        Me.GroupBoxDownload.TabStop = False
        Me.GroupBoxDownload.Text = "Download Via CAN"
        '
        'LabelSwitchOn
        '
        Me.LabelSwitchOn.AutoSize = True
        Me.LabelSwitchOn.Location = New System.Drawing.Point(468, 49)
        Me.LabelSwitchOn.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelSwitchOn.Name = "LabelSwitchOn"
        Me.LabelSwitchOn.Size = New System.Drawing.Size(30, 20)
        Me.LabelSwitchOn.TabIndex = 4
        Me.LabelSwitchOn.Text = "---"
        '
        'RichTextBoxStatus
        '
        Me.RichTextBoxStatus.Location = New System.Drawing.Point(24, 142)
        Me.RichTextBoxStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RichTextBoxStatus.Name = "RichTextBoxStatus"
        Me.RichTextBoxStatus.Size = New System.Drawing.Size(1246, 158)
        Me.RichTextBoxStatus.TabIndex = 3
        Me.RichTextBoxStatus.Text = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(24, 98)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1248, 31)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 2
        '
        'ButtonCancelDownLoad
        '
        Me.ButtonCancelDownLoad.Enabled = False
        Me.ButtonCancelDownLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCancelDownLoad.Location = New System.Drawing.Point(252, 37)
        Me.ButtonCancelDownLoad.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtonCancelDownLoad.Name = "ButtonCancelDownLoad"
        Me.ButtonCancelDownLoad.Size = New System.Drawing.Size(192, 49)
        Me.ButtonCancelDownLoad.TabIndex = 1
        Me.ButtonCancelDownLoad.Text = "Cancel"
        Me.ButtonCancelDownLoad.UseVisualStyleBackColor = True
        '
        'ButtondownLoad
        '
        Me.ButtondownLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtondownLoad.Location = New System.Drawing.Point(24, 37)
        Me.ButtondownLoad.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.ButtondownLoad.Name = "ButtondownLoad"
        Me.ButtondownLoad.Size = New System.Drawing.Size(210, 49)
        Me.ButtondownLoad.TabIndex = 0
        Me.ButtondownLoad.Text = "Download .HEX file"
        Me.ButtondownLoad.UseVisualStyleBackColor = True
        '
        'FormBootLoader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1329, 480)
        Me.Controls.Add(Me.GroupBoxDownload)
        Me.Controls.Add(Me.GroupBoxManualSelect)
        Me.Name = "FormBootLoader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Boot Loader"
        Me.GroupBoxManualSelect.ResumeLayout(False)
        Me.GroupBoxManualSelect.PerformLayout()
        Me.GroupBoxDownload.ResumeLayout(False)
        Me.GroupBoxDownload.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBoxManualSelect As GroupBox
    Friend WithEvents LabelCurrentFile As Label
    Friend WithEvents ButtonselectDownLoadFile As Button
    Friend WithEvents GroupBoxDownload As GroupBox
    Friend WithEvents LabelSwitchOn As Label
    Friend WithEvents RichTextBoxStatus As RichTextBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ButtonCancelDownLoad As Button
    Friend WithEvents ButtondownLoad As Button
End Class
