''' <summary>
''' Converts numbers to and from hexadecimal or binary text, takes the value after the equals sign
''' in a settings line, and waits while still pumping Windows Forms messages. The hex helpers only
''' left-pad the Hex result with zeros, so a wider value comes back longer and is never cut. The
''' functions share no state.
''' </summary>
Module Functions
    Public Function DecToHex2(DecValue As Byte) As String
        Dim TempVar As String

        TempVar = Hex(DecValue)

        Do Until Len(TempVar) >= 2
            TempVar = "0" & TempVar
        Loop

        DecToHex2 = TempVar

    End Function
    Public Function DecToHex4(DecValue As Long) As String
        Dim TempVar As String

        TempVar = Hex(DecValue)

        ' 300 gives 012C, but 70000 gives 11170.
        Do Until Len(TempVar) >= 4
            TempVar = "0" & TempVar
        Loop

        DecToHex4 = TempVar
    End Function
    Public Function DecToHex5(DecValue As Long) As String
        Dim TempVar As String


        TempVar = Hex(DecValue)

        Do Until Len(TempVar) >= 5
            TempVar = "0" & TempVar
        Loop

        DecToHex5 = TempVar


    End Function

    Public Function DecToHex8(DecValue As Long) As String
        Dim TempVar As String


        TempVar = Hex(DecValue)

        Do Until Len(TempVar) >= 8
            TempVar = "0" & TempVar
        Loop

        DecToHex8 = TempVar


    End Function

    Public Function HexToDecimal(HexValue As String) As Long
        Dim i As Integer
        Dim TempVar As Long


        TempVar = 0
        For i = 0 To Len(HexValue) - 1
            ' Weights each digit from the right by 16 to the power i: 1F gives 15 plus 1 times 16,
            ' which is 31.
            TempVar = TempVar + Val("&H" & Mid$(HexValue, Len(HexValue) - i, 1)) * 16 ^ i
        Next i
        HexToDecimal = TempVar

    End Function

    Public Function BinaryToDecimal(BinaryValue As String) As Long
        Dim i As Integer
        Dim TempVar As Long


        TempVar = 0
        For i = 0 To Len(BinaryValue) - 1
            ' Weights each digit from the left by 2 to the power of the places after it: 101 gives
            ' 4 plus 0 plus 1, which is 5.
            TempVar = TempVar + Val(Mid$(BinaryValue, i + 1, 1)) * 2 ^ (Len(BinaryValue) - i - 1)
        Next i
        BinaryToDecimal = TempVar

    End Function

    Public Function DecToBinary(DecValue As Long) As String
        Dim BinaryString As String

        BinaryString = ""
        Do Until DecValue <= 0
            If (DecValue And 1) = 1 Then
                BinaryString = "1" & BinaryString
                ' Clearing the low bit keeps the floating-point halving below exact.
                DecValue = DecValue - 1
            Else
                BinaryString = "0" & BinaryString
            End If

            DecValue = DecValue / 2
        Loop

        ' 5 gives 00000101; zero or a negative value gives 00000000.
        If Len(BinaryString) < 8 Then
            Do Until Len(BinaryString) >= 8
                BinaryString = "0" & BinaryString
            Loop
        End If

        DecToBinary = BinaryString
    End Function

    Public Function GetVariableFromLine(WholeLine As String) As String
        'Function to extract the Setting Label value from a line of settings
        'EG for line "Setting=3" will return "3"
        Dim TempVar As String
        Dim i As Integer

        ' Only the first equals sign counts, so A=B=C gives B=C.
        i = InStr(WholeLine, "=")

        If i <> 0 Then
            TempVar = Right(WholeLine, Len(WholeLine) - i)
        Else
            TempVar = ""
        End If

        GetVariableFromLine = TempVar   ' Assign return value.

    End Function
    Public Function DelayMs(Delay As Integer) As String
        Dim Chrono As Stopwatch = New Stopwatch()
        Chrono.Start()
        ' DoEvents lets timers and UI events run during the wait, so other handlers can execute
        ' before this returns.
        Do
            System.Windows.Forms.Application.DoEvents()
        Loop Until Chrono.ElapsedMilliseconds >= Delay
        DelayMs = "done"
    End Function

End Module
