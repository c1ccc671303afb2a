''' <summary>
''' Lets the user choose a .hex file and start or cancel its download. The chosen path is saved in
''' the registry settings ("CANbridge", "Settings", "Download File"). That saved value is copied
''' into the label and Global_variables.DownLoadFileName, both on load and after each successful
''' pick, so the choice persists between runs. Download passes that global path to
''' BootLoader.DownLoadProgram, and Cancel only sets BootLoader.QuitProgramming.
''' </summary>
Public Class FormBootLoader

    Private Sub FormBootLoader_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LabelCurrentFile.Text = "Current File: " & GetSetting("CANbridge", "Settings", "Download File", "<NONE>")
        Global_variables.DownLoadFileName = GetSetting("CANbridge", "Settings", "Download File", "<NONE>")
    End Sub

    Private Sub ButtonselectDownLoadFile_Click(sender As Object, e As EventArgs) Handles ButtonselectDownLoadFile.Click
        Dim OpenFileDialog1 As New OpenFileDialog
        Dim result As DialogResult

        ' Disabled while the dialog is open and re-enabled after it closes, whether or not a file
        ' was chosen.
        ButtonselectDownLoadFile.Enabled = False

        ' Opens in the folder of the last saved file, or at the dialog's own start when none is stored.
        OpenFileDialog1.InitialDirectory = System.IO.Path.GetDirectoryName(GetSetting("CANbridge", "Settings", "Download File", "c:\"))

        OpenFileDialog1.Filter = "Hex files (*.hex)|*.hex"
        OpenFileDialog1.FilterIndex = 2
        OpenFileDialog1.RestoreDirectory = True

        result = OpenFileDialog1.ShowDialog()

        If (result = DialogResult.OK) Then
            ' Saved first and then read back, so the label and the global always show the stored
            ' value.
            SaveSetting("CANbridge", "Settings", "Download File", OpenFileDialog1.FileName)

            LabelCurrentFile.Text = "Current File: " & GetSetting("CANbridge", "Settings", "Download File", "<NONE>")
            Global_variables.DownLoadFileName = GetSetting("CANbridge", "Settings", "Download File", "<NONE>")
        End If

        ButtonselectDownLoadFile.Enabled = True
    End Sub

    Private Sub ButtondownLoad_Click(sender As Object, e As EventArgs) Handles ButtondownLoad.Click

        ' "<NONE>" is the GetSetting default when no file was ever chosen; in that case the click
        ' does nothing.
        If Global_variables.DownLoadFileName <> "<NONE>" Then
            ' The stored file may have been moved or deleted since it was chosen.
            If System.IO.File.Exists(Global_variables.DownLoadFileName) Then
                BootLoader.DownLoadProgram(Global_variables.DownLoadFileName)
            Else
                MsgBox("File not found", vbCritical)
            End If
        End If

    End Sub

    Private Sub ButtonCancelDownLoad_Click(sender As Object, e As EventArgs) Handles ButtonCancelDownLoad.Click
        ' Only raises the flag; nothing in this form stops the download itself.
        BootLoader.QuitProgramming = True
    End Sub


End Class
