' Runs a quiz buzzer screen driven by a board on a serial port. Each character the board sends is
' passed from the port's worker thread to the UI thread through TextboxUpdaterDelegate, and then
' to UpdateTextbox and ButtonPressed. Those two methods share NumberPressed, which counts presses
' since the last reset, so only the first press after a "0" is bolded and played. Team sound paths
' are read from settings.txt beside the program at load, and the whole file is rewritten whenever
' a team's sound button is clicked.
Imports System.IO.Ports
Imports System.IO
Class Form1
    ''' <summary>
    ''' Zero means nobody has pressed since the last reset code; it grows by one for every press.
    ''' </summary>
    Private NumberPressed As Integer = 0
    Private TeamTextboxes As New List(Of TextBox)
    ''' <summary>
    ''' Holds five slots, 0 to 4. Slot 0 is never used, so a team's number is its index here, while
    ''' TeamTextboxes is zero-based.
    ''' </summary>
    Private TeamSounds(4) As String
    Private AudioPath As String
    Delegate Sub TextboxUpdater(TheMessage As String)
    Public TextboxUpdaterDelegate As New TextboxUpdater(AddressOf UpdateTextbox)
    Private AudioBrowser As New OpenFileDialog
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            With SerialPort1
                ' PortName cannot be changed on an open SerialPort, so the port is closed first.
                .Close()
                .PortName = "com8"
                .BaudRate = 9600
                .Open()
                ' Drops bytes already waiting, so presses sent before the form loaded are not
                ' replayed.
                .DiscardInBuffer()
            End With
        Catch ex As Exception
            MsgBox("Unable to open the serial port!  Is the board connected to the computer?" & vbCrLf & ex.Message(), MsgBoxStyle.Critical, "Error")
        End Try
        ' The order of these adds fixes the mapping. Team n is always at index n - 1.
        TeamTextboxes.Add(Team1TextBox)
        TeamTextboxes.Add(Team2TextBox)
        TeamTextboxes.Add(Team3TextBox)
        TeamTextboxes.Add(Team4TextBox)
        With AudioBrowser
            .Filter = "Audio files (*.wav)|*.wav|All files (*.*)|*.*"
            .Title = "Select an audio clip"
            .AutoUpgradeEnabled = True
            .CheckFileExists = True
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyMusic
            .RestoreDirectory = False
        End With

        If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\settings.txt") Then
            Dim ReadFile As FileStream = Nothing
            Dim TheReader As StreamReader = Nothing
            Try

                ReadFile = New FileStream(My.Application.Info.DirectoryPath & "\settings.txt", FileMode.Open)
                TheReader = New StreamReader(ReadFile)
                ' One line is read per team into slots 1 to 4. If the file is short, ReadLine
                ' returns Nothing for the missing lines, and those teams stay silent. If a read
                ' fails, the Catch only closes the streams, keeping whatever was read so far.
                For Team As Integer = 1 To 4
                    TeamSounds(Team) = TheReader.ReadLine()
                Next
                TheReader.Close()
                ReadFile.Close()
            Catch ex As Exception
                If TheReader IsNot Nothing Then TheReader.Close()
                If ReadFile IsNot Nothing Then ReadFile.Close()
            End Try
        End If
    End Sub
    Private Sub UpdateTextbox(TheMessage As String)
        ' The codes are "0" for reset, "1" to "4" for teams, "x" for simultaneous presses, "c" for
        ' correct and "w" for wrong. Any other character is ignored.
        If TheMessage = "0" Then
            StatusTextBox.Clear()
            StatusTextBox.AppendText("The reset button was pressed" & vbCrLf)
            For Each Team As TextBox In TeamTextboxes
                Team.Font = New Drawing.Font(Me.Font, FontStyle.Regular)
            Next
            NumberPressed = 0
        ElseIf TheMessage = "1" Then
            ButtonPressed(1)
        ElseIf TheMessage = "2" Then
            ButtonPressed(2)
        ElseIf TheMessage = "3" Then
            ButtonPressed(3)
        ElseIf TheMessage = "4" Then
            ButtonPressed(4)
        ElseIf TheMessage = "x" Then
            StatusTextBox.AppendText(vbCrLf & "Multiple presses were registered at once!" & vbCrLf)
        ElseIf TheMessage = "c" Then
            My.Computer.Audio.Play(My.Resources.Correct, AudioPlayMode.Background)
            StatusTextBox.AppendText("Correct Answer!" & vbCrLf)
        ElseIf TheMessage = "w" Then
            My.Computer.Audio.Play(My.Resources.Wrong, AudioPlayMode.Background)
            StatusTextBox.AppendText("Wrong Answer!" & vbCrLf)
        End If
    End Sub
    Private Sub ButtonPressed(TeamNumber As Integer)
        ' For example, code "3" reads the text of TeamTextboxes(2) and the path in TeamSounds(3).
        StatusTextBox.AppendText(TeamTextboxes(TeamNumber - 1).Text & " pressed their button")
        If NumberPressed = 0 Then
            StatusTextBox.AppendText(" first!" & vbCrLf)
            TeamTextboxes(TeamNumber - 1).Font = New Drawing.Font(Me.Font, FontStyle.Bold)
            If MediaPauseCheckBox.Checked = True Then
                ' Sends a space keystroke to whichever window currently has focus.
                My.Computer.Keyboard.SendKeys(" ")
            End If
            If Not String.IsNullOrEmpty(TeamSounds(TeamNumber)) Then
                ' A moved or unplayable sound file must not stop the press from being counted.
                Try
                    My.Computer.Audio.Play(TeamSounds(TeamNumber))
                Catch ex As Exception

                End Try
            End If
        Else
            ' Later presses only end the line with a period. After a reset, presses from team 2
            ' and then team 4 log "…first!" followed by "…pressed their button.", and
            ' NumberPressed goes from 0 to 1 to 2.
            StatusTextBox.AppendText("." & vbCrLf)
        End If
        NumberPressed += 1
    End Sub

    Private Sub SerialPort1_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Try
            ' DataReceived runs on a worker thread, so each code is marshalled to the UI thread
            ' before any control is touched. ReadExisting can return several characters at once
            ' (for example "12"), so each character is handed on as a code of its own.
            For Each Code As Char In SerialPort1.ReadExisting()
                Invoke(TextboxUpdaterDelegate, CStr(Code))
            Next
        Catch ex As Exception

        End Try

    End Sub
    Private Sub Team1Button_Click(sender As Object, e As EventArgs) Handles Team1Button.Click
        EditAudio(1)
    End Sub
    Private Sub Team2Button_Click(sender As Object, e As EventArgs) Handles Team2Button.Click
        EditAudio(2)
    End Sub
    Private Sub Team3Button_Click(sender As Object, e As EventArgs) Handles Team3Button.Click
        EditAudio(3)
    End Sub
    Private Sub Team4Button_Click(sender As Object, e As EventArgs) Handles Team4Button.Click
        EditAudio(4)
    End Sub
    Private Sub EditAudio(TeamNumber As Integer)

        ' AudioPath is empty until the first pick. After that, the dialog opens in the folder of
        ' the last chosen file.
        If AudioPath <> "" Then AudioBrowser.InitialDirectory = AudioPath
        If AudioBrowser.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TeamSounds(TeamNumber) = AudioBrowser.FileName
            AudioPath = My.Computer.FileSystem.GetParentPath(AudioBrowser.FileName)
        End If
        ' The file is rewritten even if the dialog was cancelled. FileMode.Create truncates it,
        ' and all four slots are written as one line each, empty for unset teams, in the order the
        ' load loop expects.
        Dim WriteFile As FileStream = Nothing
        Dim TheWriter As StreamWriter = Nothing
        Try

            WriteFile = New FileStream(My.Application.Info.DirectoryPath & "\settings.txt", FileMode.Create)
            TheWriter = New StreamWriter(WriteFile)
            For Team As Integer = 1 To 4
                TheWriter.WriteLine(TeamSounds(Team))
            Next
            TheWriter.Close()
            WriteFile.Close()
        Catch ex As Exception
            If TheWriter IsNot Nothing Then TheWriter.Close()
            If WriteFile IsNot Nothing Then WriteFile.Close()
            MsgBox("Unable to save the team sounds!" & vbCrLf & ex.Message(), MsgBoxStyle.Critical, "Error")
        End Try
    End Sub


End Class
