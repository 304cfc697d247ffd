''' <summary>
''' Closes the dialog after setting DialogResult to OK or Cancel, so code that showed it modally can
''' read which button was chosen.
''' </summary>
Public Class about

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
