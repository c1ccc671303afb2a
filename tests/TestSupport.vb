<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program on the test thread, as its own message loop would: starts the main window,
''' pumps messages while waiting, and answers the program's modal dialogs from a timer.
''' </summary>
Module Ui
    ''' <summary>Texts of the message boxes that the program showed and the timer closed.</summary>
    Public Messages As New List(Of String)

    ''' <summary>The file name that file dialogs are answered with; Nothing cancels them.</summary>
    Private FileAnswer As String
    Private ReadOnly DialogTimer As New Timer With {.Interval = 200}

    Sub New()
        ' the ECOM stand-in's attached adapters, read at its first call
        Environment.SetEnvironmentVariable("ECOMSTUB_SERIALS", "1001, 1002")
        AddHandler DialogTimer.Tick, AddressOf AnswerDialogs
        DialogTimer.Start()
    End Sub

    ''' <summary>
    ''' Closes every window, clears the program's saved settings and COMS, and shows a new main
    ''' window, whose Load runs as at the program's start.
    ''' </summary>
    Function StartMain(Optional settings As String() = Nothing) As FormMain
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        If COMstatus Then CloseCANcoms()
        SelectedECOMserialNumber = 0
        For Each app In {"CANbridge config", "CANbridge"}
            Try
                DeleteSetting(app)
            Catch ex As ArgumentException
            End Try
        Next
        If settings IsNot Nothing Then
            For i = 0 To settings.Length - 1 Step 2
                SaveSetting("CANbridge config", "Settings", settings(i), settings(i + 1))
            Next
        End If
        Messages.Clear()
        Dim main = CANbridge_configurator.My.MyProject.Forms.FormMain
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Pumps messages until the condition holds or the time runs out.</summary>
    Function WaitFor(condition As Func(Of Boolean), Optional milliseconds As Integer = 20000) As Boolean
        Dim clock = Stopwatch.StartNew()
        Do Until condition()
            If clock.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
        Return True
    End Function

    ''' <summary>Runs the action with each file dialog answered by the file name.</summary>
    Sub WithDialogs(fileName As String, action As Action)
        FileAnswer = fileName
        Try
            action()
        Finally
            FileAnswer = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Ticks all along: closes each message box, keeping its text in Messages, and answers or
    ''' cancels each file dialog.
    ''' </summary>
    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        Const Hidden = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f)))
                    f.Close()
                Case "DialogForm"
                    Dim dialog = f.GetType().GetField("owner", Hidden).GetValue(f)
                    If FileAnswer Is Nothing OrElse Not TypeOf dialog Is FileDialog Then
                        f.Close()
                    Else
                        CType(GetType(FileDialog).GetField("fileNameComboBox", Hidden).GetValue(dialog), ComboBox).Text = FileAnswer
                        CType(GetType(FileDialog).GetField("openSaveButton", Hidden).GetValue(dialog), Button).PerformClick()
                    End If
            End Select
        Next
    End Sub
End Module
