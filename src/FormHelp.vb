''' <summary>
''' Loads the help RTF file from the current directory into a rich text box. It resizes the box to
''' fit the form on every size change, and once more when the startup timer first ticks.
''' </summary>
Public Class FormHelp
    Private Sub FormHelp_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' If the file is missing or unreadable, the error is ignored and the box stays empty.
        On Error Resume Next
        RichTextBox1.LoadFile(My.Computer.FileSystem.CurrentDirectory & "\CANbridgeConfiguration Tool V003.01.rtf")
    End Sub

    Private Sub FormHelp_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd

    End Sub

    Private Sub FormHelp_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        ResizeRichTextBox()
    End Sub

    Sub ResizeRichTextBox()
        RichTextBox1.Width = Me.Width - 46
        RichTextBox1.Height = Me.Height - 80
    End Sub

    Private Sub TimerStartup_Tick(sender As Object, e As EventArgs) Handles TimerStartup.Tick
        ' The timer is switched off first, so the resize runs only once.
        TimerStartup.Enabled = False
        ResizeRichTextBox()
    End Sub
End Class
