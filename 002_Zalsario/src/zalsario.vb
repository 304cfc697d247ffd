' Loads a text file of tone commands, shows its text in a console box and plays it through the
' system beeper. Opening a file through the menu's file dialog appends its contents to the
' console. The dialog's FileName is the only link between opening and playing, so pressing space
' plays whatever path the dialog last held. Beeper reads the file line by line, turning rest lines
' into sleeps and play lines into Console.Beep calls whose lengths come from the tempo control,
' and a repeat line rewinds to the top. Playback runs on the UI thread, so the window does not
' respond until it ends or an error stops it.
Imports System.IO

Public Class Zalsario
    Dim filename As String
    ''' <summary>
    ''' Wired to both the form and the console box, so the spacebar is caught whichever of them has
    ''' the key event; any other key is ignored. Playback starts only after the user confirms, since
    ''' Beeper blocks until it finishes.
    ''' </summary>
    Private Sub Froachep_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles consoleBox.KeyDown, MyBase.KeyDown
        If e.KeyCode = Keys.Space Then
            If MessageBox.Show("You will not be able to do anything while the beeper is playing." & vbCrLf & "Are you sure you want to play it?", "Froachep", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Beeper()
            End If
        End If

    End Sub
    Private Sub Froachep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The menu is drawn by the professional renderer using the colors from
        ' MyProfessionalColorTable instead of the system defaults.
        zalsarioMenu.Renderer = New ToolStripProfessionalRenderer(New MyProfessionalColorTable)

        ' The console starts with the banner text; file() later appends to it rather than
        ' replacing it.
        consoleBox.Text = DisplayMessage()
    End Sub
    Private Sub exitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitButton.Click
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Returns the fixed welcome banner; no return type is declared, so the caller receives it as
    ''' Object holding a String.
    ''' </summary>
    Private Function DisplayMessage()
        Return "*******************************************************************" & vbCrLf _
            & "Copyright (C) Alex Morgan 2009" & vbCrLf _
            & "*******************************************************************" & vbCrLf _
            & "Welcome to Zalsario v1.0! To play your beeper press the spacebar. Have fun!" & vbCrLf _
            & "*******************************************************************"
    End Function
    Private Sub aboutButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aboutButton.Click
        ' Shown modally, so the main window waits until the about window closes.
        about.ShowDialog()
    End Sub
    Private Sub openBeeper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openBeeper.Click
        ' Only an OK from the dialog loads the file; cancelling leaves the console unchanged.
        If openBeeperFile.ShowDialog() = DialogResult.OK Then file()

    End Sub
    ''' <summary>
    ''' Appends the chosen file's path, a separator row and its full text to the console, so opening
    ''' several files stacks them one after another. If no file exists at the path it does nothing.
    ''' </summary>
    Public Sub file()

        If System.IO.File.Exists(openBeeperFile.FileName) Then

            Dim reader As New StreamReader(openBeeperFile.FileName)
            consoleBox.Text &= vbCrLf & openBeeperFile.FileName & vbCrLf
            consoleBox.Text &= "*******************************************************************" & vbCrLf
            ' The whole file goes into the console unparsed; playback later reads the file again
            ' from disk, not this text.
            consoleBox.Text &= reader.ReadToEnd
            reader.Close()

        End If

    End Sub
    Public Sub Beeper()

        ' Playback reads from the path held by the open dialog, so edits made to the file on disk
        ' after it was opened are heard.
        If Not System.IO.File.Exists(openBeeperFile.FileName) Then
            Return
        End If

        Dim orgreader As New StreamReader(openBeeperFile.FileName)
        Dim line As String
        Dim noteDuration, noteFrequency As String

        Dim beatLength As Integer
        Try
            ' Milliseconds per beat from the tempo in beats per minute. The Decimal quotient is
            ' rounded into the Integer: a tempo of 120 gives 500, and 90 gives 666.67, stored as
            ' 667. A tempo of 0 throws here; the message is shown and beatLength keeps its default
            ' of 0 while playback goes on.
            beatLength = (60000 / NumericUpDown1.Value)
        Catch ex As Exception
            MessageBox.Show("An error occured while trying to play the beeper." & vbCrLf _
                            & "This may have been caused because the tempo is set to 0", "Zalsario", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Try
            ' The body runs before the end test, so a first line is read even from an empty file;
            ' ReadLine then returns Nothing and ToLower throws into the outer handler.
            Do



                line = orgreader.ReadLine()


                ' Lower-casing makes keywords and note names case-insensitive, so PLAY(A4,Quarter)
                ' matches the same cases as play(a4,quarter).
                line = line.ToLower


                ' Rest lines have the form rest(length). Only the closing parenthesis is stripped,
                ' so rest(quarter) becomes rest(quarter and is matched with its prefix still on.
                If line.Contains("rest") Then
                    line = line.Trim(")")
                    noteDuration = line
                    ' A name that is not listed falls through unchanged, which lets a raw
                    ' millisecond count such as rest(250) reach the next step.
                    Select Case noteDuration
                        Case "rest(triplet"
                            ' Each length is a multiple of one beat. With a beat of 750 ms a triplet
                            ' is 250 ms, an eighth 375, a quarter 750, a dotted quarter 1125, a half
                            ' 1500, a dotted half 2250, a whole 3000 and a dotted whole 4500. A
                            ' part of a beat is cut to whole milliseconds.
                            noteDuration = beatLength \ 3
                        Case "rest(eighth"
                            noteDuration = beatLength \ 2
                        Case "rest(dottedquarter"
                            noteDuration = ((beatLength \ 2) * 3)
                        Case "rest(quarter"
                            noteDuration = beatLength
                        Case "rest(dottedhalf"
                            noteDuration = beatLength * 3
                        Case "rest(half"
                            noteDuration = beatLength * 2
                        Case "rest(dottedwhole"
                            noteDuration = beatLength * 6
                        Case "rest(whole"
                            noteDuration = beatLength * 4
                    End Select
                    Try

                        'then converts the string into an integer (so its a number)
                        noteDuration = noteDuration.Trim("rest(".ToCharArray())
                        ' Trim removes the characters r, e, s, t and ( from both ends, not the
                        ' word, so rest(250 becomes 250; after a matched name the string is
                        ' already digits and stays as is. The conversion only checks the text: its
                        ' result is discarded, and a failure just shows the message.
                        Convert.ToInt32(noteDuration)

                    Catch ex As Exception
                        MessageBox.Show("An error occured while trying to play the beeper." & vbCrLf _
                                        & "This may have been caused by the following:" & vbCrLf _
                                        & "• the note you entered was not in the database" & vbCrLf _
                                        & "• the duration you enter is not a number", "Zalsario", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try
                    ' The String is converted to milliseconds implicitly here; text that is not a
                    ' number throws and ends playback through the outer handler.
                    Threading.Thread.Sleep(noteDuration)


                End If

                ' Play lines have the form play(note,length), where note is a name with an octave
                ' such as a4 or c#5, or a raw frequency.
                If line.Contains("play") Then

                    ' InStr is 1-based, so Left keeps everything up to and including the first
                    ' comma: play(a4,quarter) gives play(a4, and the Trim below drops the comma.
                    ' With no comma InStr returns 0 and the result is empty.
                    noteFrequency = Microsoft.VisualBasic.Left(line, InStr(line, ","))

                    noteFrequency = noteFrequency.Trim(",")

                    ' Each sharp and its flat twin share one frequency in hertz, and each octave
                    ' doubles the one below: a3 is 440, a4 880, a5 1760. An unlisted name passes
                    ' through unchanged.
                    Select Case noteFrequency

                        Case "play(d#0"
                            noteFrequency = 39
                        Case "play(eb0"
                            noteFrequency = 39

                        Case "play(e0"
                            noteFrequency = 41

                        Case "play(f0"
                            noteFrequency = 44

                        Case "play(f#0"
                            noteFrequency = 46
                        Case "play(gb0"
                            noteFrequency = 46

                        Case "play(g0"
                            noteFrequency = 49

                        Case "play(g#0"
                            noteFrequency = 52
                        Case "play(ab0"
                            noteFrequency = 52

                        Case "play(a0"
                            noteFrequency = 55

                        Case "play(a#0"
                            noteFrequency = 58
                        Case "play(bb0"
                            noteFrequency = 58

                        Case "play(b0"
                            noteFrequency = 62

                        Case "play(c1"
                            noteFrequency = 65

                        Case "play(c#1"
                            noteFrequency = 69
                        Case "play(db1"
                            noteFrequency = 69

                        Case "play(d1"
                            noteFrequency = 73

                        Case "play(d#1"
                            noteFrequency = 78
                        Case "play(eb1"
                            noteFrequency = 78

                        Case "play(e1"
                            noteFrequency = 82

                        Case "play(f1"
                            noteFrequency = 87

                        Case "play(f#1"
                            noteFrequency = 93
                        Case "play(gb1"
                            noteFrequency = 93

                        Case "play(g1"
                            noteFrequency = 98

                        Case "play(g#1"
                            noteFrequency = 104
                        Case "play(ab1"
                            noteFrequency = 104

                        Case "play(a1"
                            noteFrequency = 110

                        Case "play(a#1"
                            noteFrequency = 117
                        Case "play(bb1"
                            noteFrequency = 117

                        Case "play(b1"
                            noteFrequency = 123

                        Case "play(c2"
                            noteFrequency = 131

                        Case "play(c#2"
                            noteFrequency = 139
                        Case "play(db2"
                            noteFrequency = 139

                        Case "play(d2"
                            noteFrequency = 147

                        Case "play(d#2"
                            noteFrequency = 156
                        Case "play(eb2"
                            noteFrequency = 156

                        Case "play(e2"
                            noteFrequency = 165

                        Case "play(f2"
                            noteFrequency = 175

                        Case "play(f#2"
                            noteFrequency = 185
                        Case "play(gb2"
                            noteFrequency = 185

                        Case "play(g2"
                            noteFrequency = 196

                        Case "play(g#2"
                            noteFrequency = 208
                        Case "play(ab2"
                            noteFrequency = 208

                        Case "play(a2"
                            noteFrequency = 220

                        Case "play(a#2"
                            noteFrequency = 233
                        Case "play(bb2"
                            noteFrequency = 233

                        Case "play(b2"
                            noteFrequency = 247

                        Case "play(c3"
                            noteFrequency = 262

                        Case "play(c#3"
                            noteFrequency = 277
                        Case "play(db3"
                            noteFrequency = 277

                        Case "play(d3"
                            noteFrequency = 294

                        Case "play(d#3"
                            noteFrequency = 311
                        Case "play(eb3"
                            noteFrequency = 311

                        Case "play(e3"
                            noteFrequency = 330

                        Case "play(f3"
                            noteFrequency = 350

                        Case "play(f#3"
                            noteFrequency = 370
                        Case "play(gb3"
                            noteFrequency = 370

                        Case "play(g3"
                            noteFrequency = 392

                        Case "play(g#3"
                            noteFrequency = 415
                        Case "play(ab3"
                            noteFrequency = 415

                        Case "play(a3"
                            noteFrequency = 440

                        Case "play(a#3"
                            noteFrequency = 466
                        Case "play(bb3"
                            noteFrequency = 466

                        Case "play(b3"
                            noteFrequency = 494

                        Case "play(c4"
                            noteFrequency = 523

                        Case "play(c#4"
                            noteFrequency = 554
                        Case "play(db4"
                            noteFrequency = 554

                        Case "play(d4"
                            noteFrequency = 587

                        Case "play(d#4"
                            noteFrequency = 622
                        Case "play(eb4"
                            noteFrequency = 622

                        Case "play(e4"
                            noteFrequency = 659

                        Case "play(f4"
                            noteFrequency = 698

                        Case "play(f#4"
                            noteFrequency = 740
                        Case "play(gb4"
                            noteFrequency = 740

                        Case "play(g4"
                            noteFrequency = 784

                        Case "play(g#4"
                            noteFrequency = 831
                        Case "play(ab4"
                            noteFrequency = 831

                        Case "play(a4"
                            noteFrequency = 880

                        Case "play(a#4"
                            noteFrequency = 932
                        Case "play(bb4"
                            noteFrequency = 932

                        Case "play(b4"
                            noteFrequency = 988

                        Case "play(c5"
                            noteFrequency = 1047

                        Case "play(c#5"
                            noteFrequency = 1109
                        Case "play(db5"
                            noteFrequency = 1109

                        Case "play(d5"
                            noteFrequency = 1175

                        Case "play(d#5"
                            noteFrequency = 1245
                        Case "play(eb5"
                            noteFrequency = 1245

                        Case "play(e5"
                            noteFrequency = 1318

                        Case "play(f5"
                            noteFrequency = 1397

                        Case "play(f#5"
                            noteFrequency = 1480
                        Case "play(gb5"
                            noteFrequency = 1480

                        Case "play(g5"
                            noteFrequency = 1568

                        Case "play(g#5"
                            noteFrequency = 1661
                        Case "play(ab5"
                            noteFrequency = 1661

                        Case "play(a5"
                            noteFrequency = 1760

                        Case "play(a#5"
                            noteFrequency = 1865
                        Case "play(bb5"
                            noteFrequency = 1865

                        Case "play(b5"
                            noteFrequency = 1976

                        Case "play(c6"
                            noteFrequency = 2093

                        Case "play(c#6"
                            noteFrequency = 2217
                        Case "play(db6"
                            noteFrequency = 2217

                        Case "play(d6"
                            noteFrequency = 2349

                        Case "play(d#6"
                            noteFrequency = 2489
                        Case "play(eb6"
                            noteFrequency = 2489

                        Case "play(e6"
                            noteFrequency = 2637

                        Case "play(f6"
                            noteFrequency = 2794

                        Case "play(f#6"
                            noteFrequency = 2960
                        Case "play(gb6"
                            noteFrequency = 2960

                        Case "play(g6"
                            noteFrequency = 3136

                        Case "play(g#6"
                            noteFrequency = 3322
                        Case "play(ab6"
                            noteFrequency = 3322

                        Case "play(a6"
                            noteFrequency = 3520

                        Case "play(a#6"
                            noteFrequency = 3729
                        Case "play(bb6"
                            noteFrequency = 3729

                        Case "play(b6"
                            noteFrequency = 3951

                        Case "play(c7"
                            noteFrequency = 4186

                        Case "play(c#7"
                            noteFrequency = 4435
                        Case "play(db7"
                            noteFrequency = 4435

                        Case "play(d7"
                            noteFrequency = 4699

                        Case "play(d#7"
                            noteFrequency = 4978
                        Case "play(eb7"
                            noteFrequency = 4978

                        Case "play(e7"
                            noteFrequency = 5274

                        Case "play(f7"
                            noteFrequency = 5588

                        Case "play(f#7"
                            noteFrequency = 5920
                        Case "play(gb7"
                            noteFrequency = 5920

                        Case "play(g7"
                            noteFrequency = 6272

                        Case "play(g#7"
                            noteFrequency = 6645
                        Case "play(ab7"
                            noteFrequency = 6645

                        Case "play(a7"
                            noteFrequency = 7040

                        Case "play(a#7"
                            noteFrequency = 7459
                        Case "play(bb7"
                            noteFrequency = 7459

                        Case "play(b7"
                            noteFrequency = 7902

                    End Select

                    Try

                        ' After a match the text is already digits; otherwise the characters p, l,
                        ' a, y and ( are stripped from both ends, so play(440 yields 440 and a raw
                        ' frequency can be given.
                        noteFrequency = noteFrequency.Trim("play(".ToCharArray())
                        Convert.ToInt32(noteFrequency)

                    Catch ex As Exception
                        MessageBox.Show("An error occured while trying to play the beeper." & vbCrLf _
                                        & "This may have been caused by the following:" & vbCrLf _
                                        & "• the note you entered was not in the database" & vbCrLf _
                                        & "• the frequency you enter is not a number", "Zalsario", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try

                    ' The length is everything after the last comma, so play(a4,quarter) yields
                    ' quarter) and then, after the Trim, quarter.
                    noteDuration = line.Substring(line.LastIndexOf(",") + 1)

                    noteDuration = noteDuration.Trim(")")

                    ' Uses the same beat multiples as the rest table, and a raw number passes
                    ' through as milliseconds. With a beat of 667, dottedquarter is 333 times 3,
                    ' or 999, because the halving is cut to whole milliseconds first.
                    Select Case noteDuration

                        Case "triplet"
                            noteDuration = beatLength \ 3
                        Case "eighth"
                            noteDuration = beatLength \ 2
                        Case "dottedquarter"
                            noteDuration = ((beatLength \ 2) * 3)
                        Case "quarter"
                            noteDuration = beatLength
                        Case "dottedhalf"
                            noteDuration = beatLength * 3
                        Case "half"
                            noteDuration = beatLength * 2
                        Case "dottedwhole"
                            noteDuration = beatLength * 6
                        Case "whole"
                            noteDuration = beatLength * 4

                    End Select


                    Try
                        ' As with the frequency, this only checks the text; the result is unused
                        ' and the string itself is passed on.
                        Convert.ToInt32(noteDuration)
                    Catch ex As Exception
                        MessageBox.Show("An error occured while trying to play the beeper." & vbCrLf _
                                        & "This may have been caused by the following:" & vbCrLf _
                                        & "• the note you entered was not in the database" & vbCrLf _
                                        & "• the duration you enter is not a number", "Zalsario", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End Try

                    ' Both strings are converted to Integer implicitly. Console.Beep blocks for
                    ' the duration and throws for a frequency outside 37 to 32767 Hz or a duration
                    ' of 0 or less, which ends playback through the outer handler.
                    Console.Beep(noteFrequency, noteDuration)
                End If

                ' Reopening the file rewinds playback to the first line, so the loop's end test no
                ' longer finds the end and the piece plays again. A line containing repeat also
                ' runs any rest or play on that same line first.
                If line.Contains("repeat") Then

                    orgreader.Close()
                    orgreader = New StreamReader(openBeeperFile.FileName)

                End If

            Loop Until orgreader.EndOfStream


        Catch ex As Exception
            ' Any exception that no inner handler caught, whether from parsing, beeping or the
            ' file, stops playback here.
            MessageBox.Show("An error occured while trying to play the beeper." & vbCrLf _
                            & "This may have been caused by the following:" & vbCrLf _
                            & "• The beeper's syntax was wrong" & vbCrLf _
                            & "• The file you opened was not a beeper" & vbCrLf _
                            & "• An internal error occured inside of Zalsario" & vbCrLf _
                            & "• The beeper file is occupied" & vbCrLf _
                            & "• The beeper file was moved or deleted", "Zalsario", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Finally
            ' Closes whichever reader is current, including one opened by a repeat line.
            orgreader.Close()
        End Try

    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        ' Shown modally, like the about window.
        Help.ShowDialog()

    End Sub
End Class
