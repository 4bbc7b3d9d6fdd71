''' <summary>
''' Closes the modal windows that a click opens, so a test can go on past MsgBox and ShowDialog.
''' </summary>
Friend Module Dialogs

    ''' <summary>
    ''' Runs action; each modal window that opens meanwhile goes, in order, to the next handler and
    ''' is then closed. A handler runs outside the timer's tick, so it may open another modal window.
    ''' </summary>
    Friend Sub WithDialogs(ByVal action As Action, ByVal ParamArray handlers() As Action(Of Form))
        Dim seen As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim shown = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso Not seen.Contains(f))
                                   If shown Is Nothing Then Return
                                   seen.Add(shown)
                                   Dim handler = If(seen.Count > handlers.Length, Nothing, handlers(seen.Count - 1))
                                   shown.BeginInvoke(Sub()
                                                         Try
                                                             If handler IsNot Nothing Then handler(shown)
                                                         Finally
                                                             shown.Close()
                                                         End Try
                                                     End Sub)
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
        Assert.Equal(handlers.Length, seen.Count)
    End Sub

    ''' <summary>Handler that keeps a message box's text in texts.</summary>
    Friend Function Answer(ByVal texts As List(Of String)) As Action(Of Form)
        Return Sub(box) texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
    End Function

End Module
