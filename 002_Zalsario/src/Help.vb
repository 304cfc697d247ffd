''' <summary>
''' Help window that fills a text box with written instructions for whichever topic is chosen in a
''' list box; the list selection is the only input and the text box is the only output.
''' </summary>
Public Class Help

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Matching compares the selected item's text exactly, so an item whose text matches no
        ' case leaves TextBox1 showing the previous topic.
        Select Case ListBox1.Text
            Case "How To Create A Beeper"

                ' Each vbCrLf starts a new line, and a pair of them leaves a blank line between
                ' sections; doubled quotes become literal quotation marks.
                TextBox1.Text = "Open Notepad" & vbCrLf & vbCrLf & _
                "Write Note" & vbCrLf & vbCrLf & _
                "Write:" & vbCrLf & _
                "Play(notename,note type)" & vbCrLf & _
                "Example:" & vbCrLf & _
                "Play(C#1,Quarter)" & vbCrLf & vbCrLf & _
                "Write frequency" & vbCrLf & vbCrLf & _
                "Write:" & vbCrLf & _
                "Play(frequency,duration)" & vbCrLf & _
                "Example:" & vbCrLf & _
                "play(1000,100)" & vbCrLf _
                & vbCrLf & "Rest" & vbCrLf & vbCrLf & _
                "Write:" & vbCrLf & _
                "Rest(notetype)" & vbCrLf & _
                "Example:" & vbCrLf & _
                "Rest(Quarter)" & vbCrLf _
                & vbCrLf & "Make It Repeat" & vbCrLf & vbCrLf & _
                "Write:" & vbCrLf & _
                "Repeat" & vbCrLf & vbCrLf & _
                "Save" & vbCrLf & vbCrLf & _
                "In NotePad Click ""File"" Then ""Save""" & vbCrLf & _
                "Save It As ""(YourBeeper).beep""" & vbCrLf & _
                vbCrLf & "Notes In Database" & vbCrLf & _
                "D#0 - b7" & vbCrLf & "Note: MiddleC is C3"
            Case "Play Your Beeper"
                TextBox1.Text = "In Zalsario Click ""File"" Then ""Open Beeper""" & vbCrLf & _
                "Open ""(YourBeeper).beep""" & vbCrLf & "Select Tempo" & vbCrLf & "Press SpaceBar To Play"
        End Select
    End Sub
End Class
