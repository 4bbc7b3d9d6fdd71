''' <summary>
''' Drives the main window the way a user does: the boxes are typed into and the button and menu
''' items are clicked.
''' </summary>
Friend Module Window

    ''' <summary>Opens the main window as GOODTIME.Main builds it, shown so its button can be clicked.</summary>
    Friend Function Open() As GOODTIME
        Dim form As New GOODTIME
        form.Show()
        Return form
    End Function

    ''' <summary>Types a date into the day, month and year boxes and clicks Find!</summary>
    Friend Sub Find(ByVal form As GOODTIME, ByVal day As String, ByVal month As String, ByVal year As String)
        form.GGG.Text = day
        form.MMM.Text = month
        form.AAA.Text = year
        form.btnFind.PerformClick()
    End Sub

    ''' <summary>The cells GG1 to GG37, Monday first, with "." for a blank cell.</summary>
    Friend Function Grid(ByVal form As GOODTIME) As String
        Dim cells As New List(Of String)
        For i = 1 To 37
            Dim text = form.Controls("GG" & i).Text.Trim()
            cells.Add(If(text = "", ".", text))
        Next
        Return String.Join(" ", cells)
    End Function

    ''' <summary>The days first to last as Grid shows them with no blank cell between: "1 2 ... n".</summary>
    Friend Function Days(ByVal first As Integer, ByVal last As Integer) As String
        Return String.Join(" ", Enumerable.Range(first, last - first + 1))
    End Function

End Module

''' <summary>Gives each test a main window of its own, closed after the test.</summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Protected ReadOnly form As GOODTIME = Window.Open()

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

End Class
