Imports QuizButtons

' Each test shows Form1 as the program does, so that Form1_Load runs (it shows the serial-port error
' here, which the test closes), and hands board codes in as SerialPort1_DataReceived does.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Settings live in settings.txt beside the program, and the tests read it back as one line per
    ''' team, team 1 first.
    ''' </summary>
    Private ReadOnly SettingsPath As String = QuizButtons.My.MyProject.Application.Info.DirectoryPath & "\settings.txt"
    ''' <summary>
    ''' GetTempFileName creates an empty file, so this path names a file that exists; the test uses
    ''' it as a picked sound, and Dispose deletes it.
    ''' </summary>
    Private ReadOnly Sound As String = Path.GetTempFileName()
    Private TheForm As Form1

    Public Sub New()
        ' Deleting the settings file gives every test the same start, with no sounds left by an
        ' earlier test.
        File.Delete(SettingsPath)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If TheForm IsNot Nothing Then TheForm.Dispose()
        File.Delete(Sound)
    End Sub

    ' Runs Action while a timer answers the first window that opens on top of Form1.
    Private Sub Answering(Answer As Action(Of Form), Action As Action)
        ' This is a Windows Forms timer, so Tick runs on this thread only while messages are
        ' pumped, in practice while Action shows a modal window.
        Using Waiter As New Timer With {.Interval = 100}
            AddHandler Waiter.Tick, Sub()
                                        ' Until some form other than Form1 is open, each tick does
                                        ' nothing and the timer keeps waiting.
                                        Dim Dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(Open) Not TypeOf Open Is Form1)
                                        If Dialog Is Nothing Then Return
                                        ' Stopping before Answer runs means each call answers one
                                        ' window only, even if Answer opens or closes others.
                                        Waiter.Stop()
                                        Answer(Dialog)
                                    End Sub
            Waiter.Start()
            ' If Action opens a modal window, it returns only after Answer has closed that window.
            Action()
        End Using
    End Sub

    Private Sub ShowForm()
        TheForm = New Form1
        ' Show runs Form1_Load, and its error window is the one this closes.
        Answering(Sub(Dialog) Dialog.Close(), Sub() TheForm.Show())
    End Sub

    Private Sub Send(ParamArray Codes As String())
        For Each Code As String In Codes
            ' Invoke runs the form's handler synchronously, so the codes are handled in order and
            ' each takes effect before the next assert.
            TheForm.Invoke(TheForm.TextboxUpdaterDelegate, Code)
        Next
    End Sub

    <Fact>
    Sub TeamPressLogsFirstPressAndBoldsOnlyThatTeam()
        ShowForm()
        TheForm.Team2TextBox.Text = "The Owls"
        ' Team 2 presses before team 1, so only the "2" line says first, and the team's own name
        ' replaces "Team 2".
        Send("2", "1")
        Assert.Equal("The Owls pressed their button first!" & vbCrLf & "Team 1 pressed their button." & vbCrLf, TheForm.StatusTextBox.Text)
        Assert.True(TheForm.Team2TextBox.Font.Bold)
        Assert.False(TheForm.Team1TextBox.Font.Bold)
    End Sub

    <Fact>
    Sub ResetClearsLogAndUnboldsSoNextPressIsFirst()
        ShowForm()
        ' The reset in the middle clears the log and the bold, so "4" counts as first again.
        Send("3", "0", "4")
        Assert.Equal("The reset button was pressed" & vbCrLf & "Team 4 pressed their button first!" & vbCrLf, TheForm.StatusTextBox.Text)
        Assert.False(TheForm.Team3TextBox.Font.Bold)
    End Sub

    <Fact>
    Sub SeveralAtOnceCorrectAndWrongAreLoggedWithTheirSounds()
        ShowForm()
        Send("x", "c", "w")
        ' These asserts only check that both sounds exist as resources; whether they play isn't
        ' observed.
        Assert.NotNull(QuizButtons.My.Resources.Correct)
        Assert.NotNull(QuizButtons.My.Resources.Wrong)
        Assert.Equal(vbCrLf & "Multiple presses were registered at once!" & vbCrLf & "Correct Answer!" & vbCrLf & "Wrong Answer!" & vbCrLf, TheForm.StatusTextBox.Text)
    End Sub

    <Fact>
    Sub UnknownCodeChangesNothing()
        ShowForm()
        ' "13" isn't a board code, so it leaves no line and doesn't use up the first press.
        Send("13", "1")
        Assert.Equal("Team 1 pressed their button first!" & vbCrLf, TheForm.StatusTextBox.Text)
    End Sub

    <Fact>
    Sub PickedSoundIsSavedAsThatTeamsLineAndCancelKeepsTheLines()
        ShowForm()
        Answering(Sub(Dialog)
                      ' The editable combo box of the file dialog takes the path, and Open accepts
                      ' it for team 3, the third line.
                      Dialog.Controls.OfType(Of ComboBox)().First(Function(Box) Box.DropDownStyle = ComboBoxStyle.DropDown).Text = Sound
                      Dialog.Controls.OfType(Of Button)().First(Function(Choice) Choice.Text = "Open").PerformClick()
                  End Sub, AddressOf TheForm.Team3Button.PerformClick)
        Assert.Equal({"", "", Sound, ""}, File.ReadAllLines(SettingsPath))
        ' Closing team 1's dialog without a choice leaves the saved lines as they were.
        Answering(Sub(Dialog) Dialog.Close(), AddressOf TheForm.Team1Button.PerformClick)
        Assert.Equal({"", "", Sound, ""}, File.ReadAllLines(SettingsPath))
    End Sub

    <Fact>
    Sub SoundsAreReadBackAtLoadAndAShortFileLeavesLaterTeamsSilent()
        ' A one-line file gives team 1 a sound, and teams 2 to 4 get none.
        File.WriteAllLines(SettingsPath, {Sound})
        ShowForm()
        Send("2")
        Assert.Equal("Team 2 pressed their button first!" & vbCrLf, TheForm.StatusTextBox.Text)
        Answering(Sub(Dialog) Dialog.Close(), AddressOf TheForm.Team4Button.PerformClick)
        ' After team 4's dialog is closed, the file holds four lines, and the missing ones are
        ' empty.
        Assert.Equal({Sound, "", "", ""}, File.ReadAllLines(SettingsPath))
    End Sub

    <Fact>
    Sub MediaPauseSendsASpaceOnFirstPressOnlyWhenChecked()
        ShowForm()
        ' Putting the caret at the end makes any sent space append to "Team 4".
        TheForm.Team4TextBox.Select(TheForm.Team4TextBox.TextLength, 0)
        TheForm.Team4TextBox.Focus()
        ' The space goes to the active window, which a window manager makes of Form1.
        Dim Until As Date = Now.AddSeconds(5)
        ' The wait gives up after five seconds, so a window manager that never activates Form1
        ' can't hang the test.
        Do While Form.ActiveForm IsNot TheForm AndAlso Now < Until
            Application.DoEvents()
        Loop
        Send("1")
        Application.DoEvents()
        ' With the box unchecked, a first press sends nothing.
        Assert.Equal("Team 4", TheForm.Team4TextBox.Text)
        TheForm.MediaPauseCheckBox.Checked = True
        ' The reset makes "1" a first press again, now with the box checked.
        Send("0", "1")
        Application.DoEvents()
        Assert.Equal("Team 4 ", TheForm.Team4TextBox.Text)
    End Sub
End Class
