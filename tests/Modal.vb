''' <summary>
''' Runs an action that may open modal windows (message boxes, file dialogs, ShowDialog) and hands each
''' new window to a handler, which must close it so that no test hangs. Returns the windows seen.
''' </summary>
Friend Module Modal
    Function Run(act As Action, Optional handler As Action(Of Form) = Nothing) As List(Of Form)
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()
        Dim seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each window As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If window.Visible AndAlso Not before.Contains(window) AndAlso Not seen.Contains(window) Then
                        seen.Add(window)
                        If handler Is Nothing Then window.Close() Else handler(window)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>Accepts a file dialog with the FileName set on it before it opened.</summary>
    Sub Accept(dialog As Form)
        dialog.AcceptButton.PerformClick()
    End Sub

    Function TempPath() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".beep")
    End Function

    Function TempBeeper(ParamArray lines() As String) As String
        Dim path As String = TempPath()
        IO.File.WriteAllLines(path, lines)
        Return path
    End Function
End Module
