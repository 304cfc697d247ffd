Imports ZalsarioForm = Zalsario.Zalsario

Public Class ZalsarioTests
    ''' <summary>
    ''' Show raises the form's Load event, so the tests see the state set up on loading as well as
    ''' in the constructor.
    ''' </summary>
    Private Shared Function Shown() As ZalsarioForm
        Dim form As New ZalsarioForm()
        form.Show()
        Return form
    End Function

    <Fact>
    Sub StartShowsTheBannerUnderTheGreenMenu()
        Using form = Shown()
            Assert.Contains("Welcome to Zalsario v1.0! To play your beeper press the spacebar.", form.consoleBox.Text)
            ' The menu must draw with a professional renderer whose color table is the project's
            ' MyProfessionalColorTable.
            Dim renderer = Assert.IsType(Of ToolStripProfessionalRenderer)(form.zalsarioMenu.Renderer)
            Assert.IsType(Of Zalsario.MyProfessionalColorTable)(renderer.ColorTable)
        End Using
    End Sub

    <Fact>
    Sub OpenBeeperAppendsEachFileUnderItsPath()
        Dim first As String = TempBeeper("Play(C3,Half)")
        Dim second As String = TempBeeper("Rest(Whole)")
        Using form = Shown()
            ' The banner is captured first so that the expected text can be built on top of it.
            Dim banner As String = form.consoleBox.Text
            Dim separator As String = New String("*"c, 67) & vbCrLf
            For Each path In {first, second}
                form.openBeeperFile.FileName = path
                Modal.Run(Sub() form.openBeeper.PerformClick(), AddressOf Accept)
            Next
            Modal.Run(Sub() form.openBeeper.PerformClick()) ' cancelled: shows nothing again
            ' Each open appends CRLF, the path, CRLF, the separator and then the file text, whose
            ' lines end in a bare LF.
            Assert.Equal(banner & vbCrLf & first & vbCrLf & separator & "Play(C3,Half)" & vbLf &
                         vbCrLf & second & vbCrLf & separator & "Rest(Whole)" & vbLf, form.consoleBox.Text)
        End Using
    End Sub

    <Fact>
    Sub BeeperRestsItsBeatMultiplesAndPlaysKnownNotesAndRawFrequencies()
        Using form = Shown()
            ' The lines mix a lowercase play with a raw frequency and millisecond length, and a
            ' numeric Rest, and all must run without a warning.
            form.openBeeperFile.FileName = TempBeeper("Rest(Quarter)", "Play(Bb2,Eighth)", "Rest(Half)", "play(1000,100)", "Rest(100)")
            ' NumericUpDown1 sets the tempo from which each beat length is derived.
            form.NumericUpDown1.Value = 500
            Dim clock = Diagnostics.Stopwatch.StartNew()
            Assert.Empty(Modal.Run(AddressOf form.Beeper))
            ' A beat at 500 is 120 ms: a quarter rest sleeps one beat, a half rest two, Rest(100) 100 ms.
            Assert.True(clock.ElapsedMilliseconds >= 460, clock.ElapsedMilliseconds.ToString())

            ' A beat at 70 is 857 ms, which splits into no whole thirds or halves.
            form.NumericUpDown1.Value = 70
            form.openBeeperFile.FileName = TempBeeper("Play(A3,Triplet)", "Rest(Eighth)")
            ' No message box may appear for the uneven beat.
            Assert.Empty(Modal.Run(AddressOf form.Beeper))
        End Using
    End Sub

    <Fact>
    Sub BeeperWarnsOfANoteNotInTheTable()
        Using form = Shown()
            form.openBeeperFile.FileName = TempBeeper("Play(H2,Quarter)")
            ' Modal.Run closes each box and returns them all, so every warning shown is checked
            ' for its caption.
            Dim shown As List(Of Form) = Modal.Run(AddressOf form.Beeper)
            Assert.NotEmpty(shown)
            Assert.All(shown, Sub(box) Assert.Equal("Zalsario", box.Text))
        End Using
    End Sub

    <Fact>
    Sub HelpShowsTheTextOfEachTopic()
        Dim texts As New List(Of String)
        Using form = Shown()
            ' The handler runs while the Help dialog is modal and reads each topic's text there,
            ' so PerformClick returns only after help.Close.
            Modal.Run(Sub() form.HelpToolStripMenuItem.PerformClick(),
                      Sub(window)
                          Dim help = Assert.IsType(Of Zalsario.Help)(window)
                          For Each topic In {"How To Create A Beeper", "Play Your Beeper"}
                              help.ListBox1.SelectedItem = topic
                              texts.Add(help.TextBox1.Text)
                          Next
                          help.Close()
                      End Sub)
        End Using
        Assert.Contains("Play(C#1,Quarter)", texts(0))
        Assert.Contains("Press SpaceBar To Play", texts(1))
    End Sub

    <Fact>
    Sub AboutOpensWithItsImage()
        ' The image is read inside the handler because the window is closed right after.
        Dim image As Drawing.Image = Nothing
        Using form = Shown()
            Dim shown As List(Of Form) = Modal.Run(Sub() form.aboutButton.PerformClick(),
                                                   Sub(window)
                                                       image = window.BackgroundImage
                                                       window.Close()
                                                   End Sub)
            ' Exactly one window must open, and it must be the about form.
            Assert.IsType(Of Zalsario.about)(Assert.Single(shown))
        End Using
        Assert.Equal(New Drawing.Size(545, 274), image.Size)
    End Sub
End Class
