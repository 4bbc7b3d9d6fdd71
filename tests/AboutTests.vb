''' <summary>
''' Checks the About dialog opened from the main window's menu: its text follows the checked
''' language and its OK button closes it with OK, and its clock button opens a window holding a
''' picture box and a label. Dialogs.WithDialogs hands each modal window to the next handler and
''' fails the test when the count of windows opened differs from the count of handlers.
''' </summary>
Public Class AboutTests
    Inherits WindowTest

    <Fact>
    Public Sub AboutShowsTheTextOfTheCheckedLanguageAndOkCloses()
        Dim texts As New List(Of String)
        Dim results As New List(Of DialogResult)
        Dim read = Sub(dialog As Form)
                       Dim about = DirectCast(dialog, frmAbout)
                       ' The text is the label that mnuAbout_Click adds beside the dialog's own controls.
                       texts.Add(about.Controls.OfType(Of Label).Single(Function(l) Not TypeOf l Is LinkLabel AndAlso l IsNot about.LabelDM).Text)
                       about.btnAboutOK.PerformClick()
                       results.Add(about.DialogResult)
                   End Sub

        Dialogs.WithDialogs(Sub() form.mnuAbout.PerformClick(), read)
        ' A language switch rereads the typed date, so one is typed first to keep its message away.
        Window.Find(form, "1", "1", "2000")
        form.mnuIT.PerformClick()
        Dialogs.WithDialogs(Sub() form.mnuAbout.PerformClick(), read)

        Assert.StartsWith("GoodTime! is a freeware software", texts(0))
        Assert.StartsWith("GoodTime! è un programma freeware", texts(1))
        Assert.Equal({DialogResult.OK, DialogResult.OK}, results.ToArray())
    End Sub

    <Fact>
    Public Sub ClockButtonOpensTheClockWindow()
        Dim clock As frmClock = Nothing
        Dim parts As New List(Of Control)

        ' Two handlers follow the action, so exactly two modal windows must open: the About
        ' dialog, then the clock window its button opens while the dialog is still shown.
        Dialogs.WithDialogs(Sub() form.mnuAbout.PerformClick(),
                            Sub(about) DirectCast(about, frmAbout).btnClock.PerformClick(),
                            Sub(shown)
                                clock = DirectCast(shown, frmClock)
                                parts.AddRange(shown.Controls.Cast(Of Control))
                            End Sub)

        Assert.Equal(New Control() {clock.PictureBox1, clock.Label1}, parts)
    End Sub

End Class
