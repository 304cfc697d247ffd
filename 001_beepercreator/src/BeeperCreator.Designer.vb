<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BeeperCreator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BeeperCreator))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenBeeperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveBeeperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Command = New System.Windows.Forms.ComboBox()
        Me.Notetype = New System.Windows.Forms.ComboBox()
        Me.Note = New System.Windows.Forms.ComboBox()
        Me.Write = New System.Windows.Forms.Button()
        Me.BeeperBox = New System.Windows.Forms.TextBox()
        Me.OpenBeeperFile = New System.Windows.Forms.OpenFileDialog()
        Me.SaveBeeperFile = New System.Windows.Forms.SaveFileDialog()
        Me.play = New System.Windows.Forms.Button()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(624, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenBeeperToolStripMenuItem, Me.SaveBeeperToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenBeeperToolStripMenuItem
        '
        Me.OpenBeeperToolStripMenuItem.Name = "OpenBeeperToolStripMenuItem"
        Me.OpenBeeperToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.OpenBeeperToolStripMenuItem.Text = "Open Beeper"
        '
        'SaveBeeperToolStripMenuItem
        '
        Me.SaveBeeperToolStripMenuItem.Name = "SaveBeeperToolStripMenuItem"
        Me.SaveBeeperToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.SaveBeeperToolStripMenuItem.Text = "Save Beeper"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Command
        '
        Me.Command.FormattingEnabled = True
        Me.Command.Items.AddRange(New Object() {"Play", "Rest", "Repeat"})
        Me.Command.Location = New System.Drawing.Point(12, 27)
        Me.Command.Name = "Command"
        Me.Command.Size = New System.Drawing.Size(57, 21)
        Me.Command.TabIndex = 1
        '
        'Notetype
        '
        Me.Notetype.FormattingEnabled = True
        Me.Notetype.Items.AddRange(New Object() {"Eighth", "Quarter", "DottedQuarter", "Half", "DottedHalf", "Whole", "DottedWhole"})
        Me.Notetype.Location = New System.Drawing.Point(76, 27)
        Me.Notetype.Name = "Notetype"
        Me.Notetype.Size = New System.Drawing.Size(91, 21)
        Me.Notetype.TabIndex = 2
        '
        'Note
        '
        Me.Note.FormattingEnabled = True
        Me.Note.Items.AddRange(New Object() {"D#0", "Eb0", "E0", "F0", "F#0", "Gb0", "G0", "G#0", "Ab0", "A0", "A#0", "Bb0", "B0", "C1", "C#1", "Db1", "D1", "D#1", "Eb1", "E1", "F1", "F#1", "Gb1", "G1", "G#1", "Ab1", "A1", "A#1", "Bb1", "B1", "C2", "C#2", "Db2", "D2", "D#2", "Eb2", "E2", "F2", "F#2", "Gb2", "G2", "G#2", "Ab2", "A2", "A#2", "Bb2", "B2", "C3", "C#3", "Db3", "D3", "D#3", "Eb3", "E3", "F3", "F#3", "Gb3", "G3", "G#3", "Ab3", "A3", "A#3", "Bb3", "B3", "C4", "C#4", "Db4", "D4", "D#4", "Eb4", "E4", "F4", "F#4", "Gb4", "G4", "G#4", "Ab4", "A4", "A#4", "Bb4", "B4", "C5", "C#5", "Db5", "D5", "D#5", "Eb5", "E5", "F5", "F#5", "Gb5", "G5", "G#5", "Ab5", "A5", "A#5", "Bb5", "B5", "C6", "C#6", "Db6", "D6", "D#6", "Eb6", "E6", "F6", "F#6", "Gb6", "G6", "G#6", "Ab6", "A6", "A#6", "Bb6", "B6", "C7", "C#7", "Db7", "D7", "D#7", "Eb7", "E7", "F7", "F#7", "Gb7", "G7", "G#7", "Ab7", "A7", "A#7", "Bb7", "B7"})
        Me.Note.Location = New System.Drawing.Point(173, 28)
        Me.Note.Name = "Note"
        Me.Note.Size = New System.Drawing.Size(52, 21)
        Me.Note.TabIndex = 3
        '
        'Write
        '
        Me.Write.Location = New System.Drawing.Point(537, 28)
        Me.Write.Name = "Write"
        Me.Write.Size = New System.Drawing.Size(75, 23)
        Me.Write.TabIndex = 4
        Me.Write.Text = "Write"
        Me.Write.UseVisualStyleBackColor = True
        '
        'BeeperBox
        '
        Me.BeeperBox.Location = New System.Drawing.Point(0, 55)
        Me.BeeperBox.Multiline = True
        Me.BeeperBox.Name = "BeeperBox"
        Me.BeeperBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.BeeperBox.Size = New System.Drawing.Size(624, 426)
        Me.BeeperBox.TabIndex = 5
        Me.BeeperBox.WordWrap = False
        '
        'OpenBeeperFile
        '
        Me.OpenBeeperFile.Filter = "BeeperFiles|*.beep"
        '
        'SaveBeeperFile
        '
        Me.SaveBeeperFile.Filter = "BeeperFiles|*.beep"
        '
        'play
        '
        Me.play.Location = New System.Drawing.Point(456, 28)
        Me.play.Name = "play"
        Me.play.Size = New System.Drawing.Size(75, 23)
        Me.play.TabIndex = 6
        Me.play.Text = "Play"
        Me.play.UseVisualStyleBackColor = True
        '
        'BeeperCreator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 484)
        Me.Controls.Add(Me.play)
        Me.Controls.Add(Me.BeeperBox)
        Me.Controls.Add(Me.Write)
        Me.Controls.Add(Me.Note)
        Me.Controls.Add(Me.Notetype)
        Me.Controls.Add(Me.Command)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "BeeperCreator"
        Me.Text = "BeeperCreator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenBeeperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveBeeperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Command As System.Windows.Forms.ComboBox
    Friend WithEvents Notetype As System.Windows.Forms.ComboBox
    Friend WithEvents Note As System.Windows.Forms.ComboBox
    Friend WithEvents Write As System.Windows.Forms.Button
    Friend WithEvents BeeperBox As System.Windows.Forms.TextBox
    Friend WithEvents OpenBeeperFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveBeeperFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents play As System.Windows.Forms.Button
End Class
