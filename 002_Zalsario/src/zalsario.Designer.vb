<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zalsario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zalsario))
        Me.zalsarioMenu = New System.Windows.Forms.MenuStrip
        Me.fileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.openBeeper = New System.Windows.Forms.ToolStripMenuItem
        Me.exitButton = New System.Windows.Forms.ToolStripMenuItem
        Me.helpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.aboutButton = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.consoleBox = New System.Windows.Forms.TextBox
        Me.openBeeperFile = New System.Windows.Forms.OpenFileDialog
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.tempo = New System.Windows.Forms.Label
        Me.zalsarioMenu.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'zalsarioMenu
        '
        Me.zalsarioMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.fileMenu, Me.helpMenu})
        Me.zalsarioMenu.Location = New System.Drawing.Point(0, 0)
        Me.zalsarioMenu.Name = "zalsarioMenu"
        Me.zalsarioMenu.Size = New System.Drawing.Size(495, 24)
        Me.zalsarioMenu.TabIndex = 1
        Me.zalsarioMenu.Text = "MenuStrip1"
        '
        'fileMenu
        '
        Me.fileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.openBeeper, Me.exitButton})
        Me.fileMenu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fileMenu.Name = "fileMenu"
        Me.fileMenu.Size = New System.Drawing.Size(37, 20)
        Me.fileMenu.Text = "File"
        '
        'openBeeper
        '
        Me.openBeeper.BackColor = System.Drawing.Color.ForestGreen
        Me.openBeeper.ForeColor = System.Drawing.Color.White
        Me.openBeeper.Name = "openBeeper"
        Me.openBeeper.Size = New System.Drawing.Size(152, 22)
        Me.openBeeper.Text = "Open Beeper"
        '
        'exitButton
        '
        Me.exitButton.BackColor = System.Drawing.Color.ForestGreen
        Me.exitButton.ForeColor = System.Drawing.Color.White
        Me.exitButton.Name = "exitButton"
        Me.exitButton.Size = New System.Drawing.Size(152, 22)
        Me.exitButton.Text = "Exit Zalsario"
        '
        'helpMenu
        '
        Me.helpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.aboutButton, Me.HelpToolStripMenuItem})
        Me.helpMenu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpMenu.Name = "helpMenu"
        Me.helpMenu.Size = New System.Drawing.Size(44, 20)
        Me.helpMenu.Text = "Help"
        '
        'aboutButton
        '
        Me.aboutButton.BackColor = System.Drawing.Color.ForestGreen
        Me.aboutButton.ForeColor = System.Drawing.Color.White
        Me.aboutButton.Name = "aboutButton"
        Me.aboutButton.Size = New System.Drawing.Size(107, 22)
        Me.aboutButton.Text = "About"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackColor = System.Drawing.Color.ForestGreen
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'consoleBox
        '
        Me.consoleBox.BackColor = System.Drawing.Color.Green
        Me.consoleBox.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.consoleBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.consoleBox.Font = New System.Drawing.Font("Lucida Console", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.consoleBox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.consoleBox.Location = New System.Drawing.Point(0, 24)
        Me.consoleBox.Multiline = True
        Me.consoleBox.Name = "consoleBox"
        Me.consoleBox.ReadOnly = True
        Me.consoleBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.consoleBox.Size = New System.Drawing.Size(495, 326)
        Me.consoleBox.TabIndex = 3
        Me.consoleBox.TabStop = False
        '
        'openBeeperFile
        '
        Me.openBeeperFile.Filter = "Beeper Files|*.beep"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.Color.Green
        Me.NumericUpDown1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NumericUpDown1.Location = New System.Drawing.Point(441, 4)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(54, 20)
        Me.NumericUpDown1.TabIndex = 4
        Me.NumericUpDown1.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'tempo
        '
        Me.tempo.AutoSize = True
        Me.tempo.BackColor = System.Drawing.Color.ForestGreen
        Me.tempo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tempo.Location = New System.Drawing.Point(396, 10)
        Me.tempo.Name = "tempo"
        Me.tempo.Size = New System.Drawing.Size(40, 13)
        Me.tempo.TabIndex = 5
        Me.tempo.Text = "Tempo"
        '
        'Zalsario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 350)
        Me.Controls.Add(Me.tempo)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.consoleBox)
        Me.Controls.Add(Me.zalsarioMenu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Zalsario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zalsario"
        Me.zalsarioMenu.ResumeLayout(False)
        Me.zalsarioMenu.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents zalsarioMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents fileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents openBeeper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents exitButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents consoleBox As System.Windows.Forms.TextBox
    Friend WithEvents helpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents aboutButton As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents openBeeperFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents tempo As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
