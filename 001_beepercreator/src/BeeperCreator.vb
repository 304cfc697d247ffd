' Builds a text script of beeper commands in a form and plays single notes through the console
' speaker. Picking a command in the Command list decides which of the Notetype and Note inputs are
' shown. Write turns the current choices into one line, such as Play(A4,Quarter), and appends it
' to BeeperBox. The menu items load that box from a file line by line and save it back unchanged,
' so the box text is the only state the file handlers share. The play button works apart from the
' box: it looks up the chosen note and note type, turns them into a frequency and a duration, and
' beeps once.
Imports System.Math
Imports System.Windows

Public Class BeeperCreator

    ''' <summary>
    ''' Holds the last line built by Write_Click and lives across clicks. When Command.Text matches
    ''' none of the three cases, the previous line is appended again. Before any match it is
    ''' Nothing, and only a line break is added.
    ''' </summary>
    Private processcomand As String

    Private Sub Command_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command.SelectedIndexChanged
        ' Play shows only the note type at first and clears both fields; the Note box appears
        ' later from Notetype_SelectedIndexChanged. Rest also shows only the note type but leaves
        ' Note.Text as it was. Repeat hides both because its line takes no arguments.
        Select Case Command.Text
            Case "Play"
                Notetype.Visible = True
                Note.Visible = False
                Notetype.Text = ""
                Note.Text = ""
            Case "Rest"
                Notetype.Visible = True
                Note.Visible = False
                Notetype.Text = ""
            Case "Repeat"
                Notetype.Visible = False
                Note.Visible = False
        End Select
    End Sub

    Private Sub BeeperCreator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both inputs start hidden, so nothing can be entered until a command is picked.
        Notetype.Visible = False
        Note.Visible = False
    End Sub


    Private Sub Notetype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Notetype.SelectedIndexChanged
        ' Only a Play command needs a note, so picking a note type under Rest leaves the Note box
        ' hidden.
        Select Case Command.Text
            Case "Play"
                Note.Visible = True
        End Select
    End Sub

    Private Sub Write_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Write.Click
        ' Each case builds the line from the fields as they stand, with no check that they are
        ' filled. For Note A4 and Notetype Quarter, Play gives Play(A4,Quarter), and Rest with
        ' Half gives Rest(Half).
        Select Case Command.Text
            Case "Play"
                processcomand = "Play(" + Note.Text + "," + Notetype.Text + ")"
            Case "Rest"
                processcomand = "Rest(" + Notetype.Text + ")"
            Case "Repeat"
                processcomand = "Repeat"
        End Select
        ' Each line ends with vbNewLine, which is what lets the save handler write the box
        ' unchanged.
        BeeperBox.Text = BeeperBox.Text + processcomand + vbNewLine
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit closes every open form of the program, not only this one.
        Application.Exit()
    End Sub

    Private Sub OpenBeeperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenBeeperToolStripMenuItem.Click
        Dim reader As System.IO.StreamReader
        ' Only an accepted dialog loads, so Cancel keeps the box and its unsaved lines. File.Exists
        ' decides whether anything is loaded, so an empty FileName loads nothing.
        If OpenBeeperFile.ShowDialog() = DialogResult.OK AndAlso IO.File.Exists(OpenBeeperFile.FileName) Then
            reader = New IO.StreamReader(OpenBeeperFile.FileName)
            BeeperBox.Text = ""
            ' The test sits after the body, so an empty file still makes one pass: ReadLine
            ' returns Nothing, which concatenates as an empty string, and the box ends with a
            ' single line break. Every line read gets vbNewLine, including a last line that had
            ' none in the file.
            Do
                BeeperBox.Text = BeeperBox.Text + reader.ReadLine() + vbNewLine
            Loop Until reader.EndOfStream
            reader.Close()
        End If
    End Sub

    Private Sub SaveBeeperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBeeperToolStripMenuItem.Click
        Dim writer As System.IO.StreamWriter
        If SaveBeeperFile.ShowDialog() = DialogResult.OK Then
            ' The one-argument constructor replaces any existing file at that path rather than
            ' adding to it.
            writer = New IO.StreamWriter(SaveBeeperFile.FileName)
            ' The text already ends with a line break from Write, so it is written as it stands and
            ' a save and reload gives the same lines back.
            writer.Write(BeeperBox.Text)
            ' Close flushes the buffered text, so the file is complete only after this call.
            writer.Close()
        End If
    End Sub

    Private Sub play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles play.Click
        Dim quarternote As Integer = 250
        Dim duration As String
        ' The note is prefixed with play( and lowercased below, so the table matches names in any
        ' case: A4 becomes play(a4 and maps to 880. Sharps and flats of the same pitch, such as
        ' c#4 and db4, share one value.
        Dim frequency As String = "play(" + Note.Text
        duration = Notetype.Text

        frequency = frequency.ToLower()
        ' Lowercasing lets Quarter or QUARTER match the cases below, which accept only single
        ' words such as dottedhalf.
        duration = duration.ToLower()
        ' A match replaces the text with an integer, which is stored as its digit string because
        ' frequency is declared as String. Without a match the prefixed text stays, and the Try
        ' block below decides whether it is usable.
        Select Case frequency
            Case "play(d#0"
                frequency = 39
            Case "play(eb0"
                frequency = 39
            Case "play(e0"
                frequency = 41
            Case "play(f0"
                frequency = 44
            Case "play(f#0"
                frequency = 46
            Case "play(gb0"
                frequency = 46
            Case "play(g0"
                frequency = 49
            Case "play(g#0"
                frequency = 52
            Case "play(ab0"
                frequency = 52
            Case "play(a0"
                frequency = 55
            Case "play(a#0"
                frequency = 58
            Case "play(bb0"
                frequency = 58
            Case "play(b0"
                frequency = 62
            Case "play(c1"
                frequency = 65
            Case "play(c#1"
                frequency = 69
            Case "play(db1"
                frequency = 69
            Case "play(d1"
                frequency = 73
            Case "play(d#1"
                frequency = 78
            Case "play(eb1"
                frequency = 78
            Case "play(e1"
                frequency = 82
            Case "play(f1"
                frequency = 87
            Case "play(f#1"
                frequency = 93
            Case "play(gb1"
                frequency = 93
            Case "play(g1"
                frequency = 98
            Case "play(g#1"
                frequency = 104
            Case "play(ab1"
                frequency = 104
            Case "play(a1"
                frequency = 110
            Case "play(a#1"
                frequency = 117
            Case "play(bb1"
                frequency = 117
            Case "play(b1"
                frequency = 123
            Case "play(c2"
                frequency = 131
            Case "play(c#2"
                frequency = 139
            Case "play(db2"
                frequency = 139
            Case "play(d2"
                frequency = 147
            Case "play(d#2"
                frequency = 156
            Case "play(eb2"
                frequency = 156
            Case "play(e2"
                frequency = 165
            Case "play(f2"
                frequency = 175
            Case "play(f#2"
                frequency = 185
            Case "play(gb2"
                frequency = 185
            Case "play(g2"
                frequency = 196
            Case "play(g#2"
                frequency = 208
            Case "play(ab2"
                frequency = 208
            Case "play(a2"
                frequency = 220
            Case "play(a#2"
                frequency = 233
            Case "play(bb2"
                frequency = 233
            Case "play(b2"
                frequency = 247
            Case "play(c3"
                frequency = 262
            Case "play(c#3"
                frequency = 277
            Case "play(db3"
                frequency = 277
            Case "play(d3"
                frequency = 294
            Case "play(d#3"
                frequency = 311
            Case "play(eb3"
                frequency = 311
            Case "play(e3"
                frequency = 330
            Case "play(f3"
                frequency = 350
            Case "play(f#3"
                frequency = 370
            Case "play(gb3"
                frequency = 370
            Case "play(g3"
                frequency = 392
            Case "play(g#3"
                frequency = 415
            Case "play(ab3"
                frequency = 415
            Case "play(a3"
                frequency = 440
            Case "play(a#3"
                frequency = 466
            Case "play(bb3"
                frequency = 466
            Case "play(b3"
                frequency = 494
            Case "play(c4"
                frequency = 523
            Case "play(c#4"
                frequency = 554
            Case "play(db4"
                frequency = 554
            Case "play(d4"
                frequency = 587
            Case "play(d#4"
                frequency = 622
            Case "play(eb4"
                frequency = 622
            Case "play(e4"
                frequency = 659
            Case "play(f4"
                frequency = 698
            Case "play(f#4"
                frequency = 740
            Case "play(gb4"
                frequency = 740
            Case "play(g4"
                frequency = 784
            Case "play(g#4"
                frequency = 831
            Case "play(ab4"
                frequency = 831
            Case "play(a4"
                frequency = 880
            Case "play(a#4"
                frequency = 932
            Case "play(bb4"
                frequency = 932
            Case "play(b4"
                frequency = 988
            Case "play(c5"
                frequency = 1047
            Case "play(c#5"
                frequency = 1109
            Case "play(db5"
                frequency = 1109
            Case "play(d5"
                frequency = 1175
            Case "play(d#5"
                frequency = 1245
            Case "play(eb5"
                frequency = 1245
            Case "play(e5"
                frequency = 1318
            Case "play(f5"
                frequency = 1397
            Case "play(f#5"
                frequency = 1480
            Case "play(gb5"
                frequency = 1480
            Case "play(g5"
                frequency = 1568
            Case "play(g#5"
                frequency = 1661
            Case "play(ab5"
                frequency = 1661
            Case "play(a5"
                frequency = 1760
            Case "play(a#5"
                frequency = 1865
            Case "play(bb5"
                frequency = 1865
            Case "play(b5"
                frequency = 1976
            Case "play(c6"
                frequency = 2093
            Case "play(c#6"
                frequency = 2217
            Case "play(db6"
                frequency = 2217
            Case "play(d6"
                frequency = 2349
            Case "play(d#6"
                frequency = 2489
            Case "play(eb6"
                frequency = 2489
            Case "play(e6"
                frequency = 2637
            Case "play(f6"
                frequency = 2794
            Case "play(f#6"
                frequency = 2960
            Case "play(gb6"
                frequency = 2960
            Case "play(g6"
                frequency = 3136
            Case "play(g#6"
                frequency = 3322
            Case "play(ab6"
                frequency = 3322
            Case "play(a6"
                frequency = 3520
            Case "play(a#6"
                frequency = 3729
            Case "play(bb6"
                frequency = 3729
            Case "play(b6"
                frequency = 3951
            Case "play(c7"
                frequency = 4186
            Case "play(c#7"
                frequency = 4435
            Case "play(db7"
                frequency = 4435
            Case "play(d7"
                frequency = 4699
            Case "play(d#7"
                frequency = 4978
            Case "play(eb7"
                frequency = 4978
            Case "play(e7"
                frequency = 5274
            Case "play(f7"
                frequency = 5588
            Case "play(f#7"
                frequency = 5920
            Case "play(gb7"
                frequency = 5920
            Case "play(g7"
                frequency = 6272
            Case "play(g#7"
                frequency = 6645
            Case "play(ab7"
                frequency = 6645
            Case "play(a7"
                frequency = 7040
            Case "play(a#7"
                frequency = 7459
            Case "play(bb7"
                frequency = 7459
            Case "play(b7"
                frequency = 7902
        End Select

        Try
            ' Strips the prefix characters so that unmatched text reaches Convert.ToInt32. A
            ' matched value holds only digits, which Trim leaves unchanged. The converted result
            ' is not kept. The call only triggers the message, after which nothing is played.
            frequency = frequency.Trim("p"c, "l"c, "a"c, "y"c, "("c)
            ' For a Note of 440, the text play(440 trims to 440 and passes, so a typed frequency
            ' plays directly. An empty Note leaves play(, which trims to an empty string and
            ' fails.
            Convert.ToInt32(frequency)
        Catch ex As Exception
            MessageBox.Show("An error occured while trying to play the beeper." + vbNewLine + "This may have been caused by the following:" + vbNewLine + _
"• the note you entered was not in the database" + vbNewLine + "• the frequency you enter is not a number", "Zalsario", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Durations are in milliseconds. A quarter note is 250, so eighth = 125,
        ' dotted quarter = 375, half = 500, dotted half = 750, whole = 1000 and dotted whole =
        ' 1500. A triplet is cut to whole milliseconds (83). The results are stored as text.
        Select Case duration
            ' Integer division gives 250 \ 3 = 83. The other cases use / or * and store the result
            ' as text, such as 125 for an eighth.
            Case "triplet"
                duration = quarternote \ 3
            Case "eighth"
                duration = (quarternote / 2)

            Case "dottedquarter"
                duration = (quarternote / 2 * 3)


            Case "quarter"
                duration = (quarternote)

            Case "dottedhalf"
                duration = (quarternote * 3)

            Case "half"
                duration = (quarternote * 2)


            Case "dottedwhole"
                duration = (quarternote * 6)

            Case "whole"
                duration = (quarternote * 4)

        End Select
        Try
            ' An unmatched note type is kept as typed, so a plain number such as 100 passes and is
            ' used directly as milliseconds. Any other text shows the message and stops.
            Convert.ToInt32(duration)
        Catch ex As Exception
            MessageBox.Show("An error occured while trying to play the beeper." + vbNewLine + "This may have been caused by the following:" + vbNewLine + _
"• the note you entered was not in the database" + vbNewLine + "• the duration you enter is not a number", "Zalsario", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        ' Both strings are converted to Integer on the call. Console.Beep runs on this thread and
        ' returns only after the tone ends, so the form does not respond during, for example, a
        ' 1500 ms dotted whole.
        Console.Beep(frequency, duration)
    End Sub

End Class
