' A stand-in for the quiz board, a device on serial port com8 that can't be had here (and Mono's
' SerialPort never raises DataReceived). It starts QuizButtons through the program's own entry
' point, then hands each line typed on standard input to the open Form1 on its UI thread, as
' SerialPort1_DataReceived does: "0" reset, "1" to "4" a team, "x" several at once, "c" correct,
' "w" wrong.
Module Board
    <STAThread()>
    Sub Main(args As String())
        Dim Reader As New Threading.Thread(AddressOf HandOnCodes)
        Reader.IsBackground = True
        Reader.Start()
        QuizButtons.My.MyApplication.Main(args)
    End Sub

    Private Sub HandOnCodes()
        Dim Code As String = Console.ReadLine()
        Do While Code IsNot Nothing
            For Each TheForm As QuizButtons.Form1 In Windows.Forms.Application.OpenForms.OfType(Of QuizButtons.Form1)()
                TheForm.Invoke(TheForm.TextboxUpdaterDelegate, Code)
            Next
            Code = Console.ReadLine()
        Loop
    End Sub
End Module
