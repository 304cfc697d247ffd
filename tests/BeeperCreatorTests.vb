Imports beeper_creator

Public Class BeeperCreatorTests
    ''' <summary>
    ''' Showing the form matters: a child control reports Visible as False while its parent is
    ''' hidden, so the visibility asserts would fail on a form that was never shown.
    ''' </summary>
    Private Shared Function Shown() As BeeperCreator
        Dim form As New BeeperCreator()
        form.Show()
        Return form
    End Function

    <Fact>
    Sub WriteAddsOneLinePerCommandAndShowsTheBoxesItTakes()
        Using form = Shown()
            ' The boxes appear in a chain: Notetype only after a command that takes a length, and
            ' Note only once Play also has a length.
            Assert.False(form.Notetype.Visible)
            form.Command.SelectedItem = "Play"
            Assert.True(form.Notetype.Visible)
            Assert.False(form.Note.Visible)
            form.Notetype.SelectedItem = "Quarter"
            Assert.True(form.Note.Visible)
            form.Note.SelectedItem = "C#4"
            form.Write.PerformClick()

            ' Switching to Rest clears the length text and leaves Note hidden even after a length
            ' is picked, since Rest takes no note.
            form.Command.SelectedItem = "Rest"
            Assert.True(form.Notetype.Visible)
            Assert.False(form.Note.Visible)
            Assert.Equal("", form.Notetype.Text)
            form.Notetype.SelectedItem = "Half"
            Assert.False(form.Note.Visible)
            form.Write.PerformClick()

            ' Repeat takes no arguments, so both boxes hide.
            form.Command.SelectedItem = "Repeat"
            Assert.False(form.Notetype.Visible)
            Assert.False(form.Note.Visible)
            form.Write.PerformClick()

            ' Each Write appends one line ending in vbNewLine, in the order of the clicks.
            Assert.Equal("Play(C#4,Quarter)" & vbNewLine & "Rest(Half)" & vbNewLine & "Repeat" & vbNewLine, form.BeeperBox.Text)
        End Using
    End Sub

    <Fact>
    Sub OpenBeeperReplacesTheBoxWithTheFilesLines()
        Dim path As String = TempBeeper("Play(A3,Whole)", "Rest(Eighth)")
        Using form = Shown()
            ' Seeding the box shows that opening a file replaces its text rather than appending to
            ' it.
            form.BeeperBox.Text = "Repeat" & vbNewLine
            form.OpenBeeperFile.FileName = path
            ' Accept clicks the dialog's accept button, so the FileName set above is the file that
            ' gets opened.
            Modal.Run(Sub() form.OpenBeeperToolStripMenuItem.PerformClick(), AddressOf Accept)
            Assert.Equal("Play(A3,Whole)" & vbNewLine & "Rest(Eighth)" & vbNewLine, form.BeeperBox.Text)

            ' Cancel keeps the edited box: the last file is not loaded over it.
            form.BeeperBox.Text &= "Repeat" & vbNewLine
            ' With no handler, Modal.Run closes the dialog, which acts as a cancel.
            Modal.Run(Sub() form.OpenBeeperToolStripMenuItem.PerformClick())
            Assert.Equal("Play(A3,Whole)" & vbNewLine & "Rest(Eighth)" & vbNewLine & "Repeat" & vbNewLine, form.BeeperBox.Text)
        End Using
    End Sub

    <Fact>
    Sub SaveBeeperWritesTheBoxToTheChosenFile()
        Dim path As String = TempPath()
        Using form = Shown()
            form.BeeperBox.Text = "Play(G2,Half)" & vbNewLine & "Repeat" & vbNewLine
            form.SaveBeeperFile.FileName = path
            Modal.Run(Sub() form.SaveBeeperToolStripMenuItem.PerformClick(), AddressOf Accept)
            ' ReadAllLines drops the trailing newline, so exactly two lines are expected.
            Assert.Equal({"Play(G2,Half)", "Repeat"}, IO.File.ReadAllLines(path))
        End Using
    End Sub

    <Fact>
    Sub PlayBeepsANoteOfTheTableAndWarnsOnceOfAnyOtherNoteOrLength()
        Using form = Shown()
            form.Note.Text = "a4"
            form.Notetype.Text = "DottedQuarter"
            ' Lowercase a4 with DottedQuarter or Triplet must beep without showing any message
            ' box.
            Assert.Empty(Modal.Run(Sub() form.play.PerformClick()))
            form.Notetype.Text = "Triplet"
            Assert.Empty(Modal.Run(Sub() form.play.PerformClick()))

            form.Note.Text = "H4"
            ' An unknown note gives exactly one message box, captioned Zalsario.
            Assert.Equal("Zalsario", Assert.Single(Modal.Run(Sub() form.play.PerformClick())).Text)

            form.Note.Text = "A4"
            form.Notetype.Text = "Long"
            Assert.Equal("Zalsario", Assert.Single(Modal.Run(Sub() form.play.PerformClick())).Text)
        End Using
    End Sub
End Class
