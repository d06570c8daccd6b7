<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Team1TextBox = New System.Windows.Forms.TextBox()
        Me.Team1Colour = New System.Windows.Forms.PictureBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Team4Button = New System.Windows.Forms.Button()
        Me.Team4Colour = New System.Windows.Forms.PictureBox()
        Me.Team4TextBox = New System.Windows.Forms.TextBox()
        Me.Team3Button = New System.Windows.Forms.Button()
        Me.Team3Colour = New System.Windows.Forms.PictureBox()
        Me.Team3TextBox = New System.Windows.Forms.TextBox()
        Me.Team2Button = New System.Windows.Forms.Button()
        Me.Team2Colour = New System.Windows.Forms.PictureBox()
        Me.Team2TextBox = New System.Windows.Forms.TextBox()
        Me.Team1Button = New System.Windows.Forms.Button()
        Me.StatusTextBox = New System.Windows.Forms.TextBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.MediaPauseCheckBox = New System.Windows.Forms.CheckBox()
        CType(Me.Team1Colour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.Team4Colour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team3Colour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Team2Colour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Team1TextBox
        '
        Me.Team1TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Team1TextBox.Location = New System.Drawing.Point(62, 32)
        Me.Team1TextBox.Name = "Team1TextBox"
        Me.Team1TextBox.Size = New System.Drawing.Size(255, 20)
        Me.Team1TextBox.TabIndex = 0
        Me.Team1TextBox.Text = "Team 1"
        '
        'Team1Colour
        '
        Me.Team1Colour.BackColor = System.Drawing.Color.Red
        Me.Team1Colour.Location = New System.Drawing.Point(16, 33)
        Me.Team1Colour.Name = "Team1Colour"
        Me.Team1Colour.Size = New System.Drawing.Size(40, 19)
        Me.Team1Colour.TabIndex = 1
        Me.Team1Colour.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 12)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.MediaPauseCheckBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team4Button)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team4Colour)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team4TextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team3Button)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team3Colour)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team3TextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team2Button)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team2Colour)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team2TextBox)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team1Button)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team1Colour)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Team1TextBox)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.StatusTextBox)
        Me.SplitContainer1.Size = New System.Drawing.Size(647, 239)
        Me.SplitContainer1.SplitterDistance = 363
        Me.SplitContainer1.TabIndex = 2
        Me.SplitContainer1.TabStop = False
        '
        'Team4Button
        '
        Me.Team4Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Team4Button.Image = My.Resources.Resources.Speaker
        Me.Team4Button.Location = New System.Drawing.Point(323, 105)
        Me.Team4Button.Name = "Team4Button"
        Me.Team4Button.Size = New System.Drawing.Size(37, 23)
        Me.Team4Button.TabIndex = 11
        Me.Team4Button.TabStop = False
        Me.Team4Button.UseVisualStyleBackColor = True
        '
        'Team4Colour
        '
        Me.Team4Colour.BackColor = System.Drawing.Color.Blue
        Me.Team4Colour.Location = New System.Drawing.Point(16, 108)
        Me.Team4Colour.Name = "Team4Colour"
        Me.Team4Colour.Size = New System.Drawing.Size(40, 19)
        Me.Team4Colour.TabIndex = 10
        Me.Team4Colour.TabStop = False
        '
        'Team4TextBox
        '
        Me.Team4TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Team4TextBox.Location = New System.Drawing.Point(62, 107)
        Me.Team4TextBox.Name = "Team4TextBox"
        Me.Team4TextBox.Size = New System.Drawing.Size(255, 20)
        Me.Team4TextBox.TabIndex = 3
        Me.Team4TextBox.Text = "Team 4"
        '
        'Team3Button
        '
        Me.Team3Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Team3Button.Image = My.Resources.Resources.Speaker
        Me.Team3Button.Location = New System.Drawing.Point(323, 80)
        Me.Team3Button.Name = "Team3Button"
        Me.Team3Button.Size = New System.Drawing.Size(37, 23)
        Me.Team3Button.TabIndex = 8
        Me.Team3Button.TabStop = False
        Me.Team3Button.UseVisualStyleBackColor = True
        '
        'Team3Colour
        '
        Me.Team3Colour.BackColor = System.Drawing.Color.Green
        Me.Team3Colour.Location = New System.Drawing.Point(16, 83)
        Me.Team3Colour.Name = "Team3Colour"
        Me.Team3Colour.Size = New System.Drawing.Size(40, 19)
        Me.Team3Colour.TabIndex = 7
        Me.Team3Colour.TabStop = False
        '
        'Team3TextBox
        '
        Me.Team3TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Team3TextBox.Location = New System.Drawing.Point(62, 82)
        Me.Team3TextBox.Name = "Team3TextBox"
        Me.Team3TextBox.Size = New System.Drawing.Size(255, 20)
        Me.Team3TextBox.TabIndex = 2
        Me.Team3TextBox.Text = "Team 3"
        '
        'Team2Button
        '
        Me.Team2Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Team2Button.Image = My.Resources.Resources.Speaker
        Me.Team2Button.Location = New System.Drawing.Point(323, 55)
        Me.Team2Button.Name = "Team2Button"
        Me.Team2Button.Size = New System.Drawing.Size(37, 23)
        Me.Team2Button.TabIndex = 5
        Me.Team2Button.TabStop = False
        Me.Team2Button.UseVisualStyleBackColor = True
        '
        'Team2Colour
        '
        Me.Team2Colour.BackColor = System.Drawing.Color.Yellow
        Me.Team2Colour.Enabled = False
        Me.Team2Colour.Location = New System.Drawing.Point(16, 58)
        Me.Team2Colour.Name = "Team2Colour"
        Me.Team2Colour.Size = New System.Drawing.Size(40, 19)
        Me.Team2Colour.TabIndex = 4
        Me.Team2Colour.TabStop = False
        '
        'Team2TextBox
        '
        Me.Team2TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Team2TextBox.Location = New System.Drawing.Point(62, 57)
        Me.Team2TextBox.Name = "Team2TextBox"
        Me.Team2TextBox.Size = New System.Drawing.Size(255, 20)
        Me.Team2TextBox.TabIndex = 1
        Me.Team2TextBox.Text = "Team 2"
        '
        'Team1Button
        '
        Me.Team1Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Team1Button.Image = My.Resources.Resources.Speaker
        Me.Team1Button.Location = New System.Drawing.Point(323, 30)
        Me.Team1Button.Name = "Team1Button"
        Me.Team1Button.Size = New System.Drawing.Size(37, 23)
        Me.Team1Button.TabIndex = 2
        Me.Team1Button.TabStop = False
        Me.Team1Button.UseVisualStyleBackColor = True
        '
        'StatusTextBox
        '
        Me.StatusTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusTextBox.Location = New System.Drawing.Point(3, 12)
        Me.StatusTextBox.Multiline = True
        Me.StatusTextBox.Name = "StatusTextBox"
        Me.StatusTextBox.Size = New System.Drawing.Size(275, 216)
        Me.StatusTextBox.TabIndex = 0
        Me.StatusTextBox.TabStop = False
        '
        'MediaPauseCheckBox
        '
        Me.MediaPauseCheckBox.AutoSize = True
        Me.MediaPauseCheckBox.Location = New System.Drawing.Point(82, 168)
        Me.MediaPauseCheckBox.Name = "MediaPauseCheckBox"
        Me.MediaPauseCheckBox.Size = New System.Drawing.Size(178, 17)
        Me.MediaPauseCheckBox.TabIndex = 12
        Me.MediaPauseCheckBox.Text = "Send a pause signal (space-bar)"
        Me.MediaPauseCheckBox.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(671, 263)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "QuizButtons"
        CType(Me.Team1Colour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.Team4Colour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team3Colour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Team2Colour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Team1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Team1Colour As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents StatusTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Team1Button As System.Windows.Forms.Button
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Team4Button As System.Windows.Forms.Button
    Friend WithEvents Team4Colour As System.Windows.Forms.PictureBox
    Friend WithEvents Team4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Team3Button As System.Windows.Forms.Button
    Friend WithEvents Team3Colour As System.Windows.Forms.PictureBox
    Friend WithEvents Team3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Team2Button As System.Windows.Forms.Button
    Friend WithEvents Team2Colour As System.Windows.Forms.PictureBox
    Friend WithEvents Team2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MediaPauseCheckBox As System.Windows.Forms.CheckBox

End Class
