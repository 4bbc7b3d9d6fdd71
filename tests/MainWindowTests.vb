''' <summary>
''' Checks the main window's basic flow: Find fills the weekday, month grid, month caption and
''' Easter lines; each language menu item checks only itself and redraws captions and results in its
''' language; and bad input gives a message while the earlier results stay on screen.
''' </summary>
Public Class MainWindowTests
    Inherits WindowTest

    <Fact>
    Public Sub FindShowsWeekdayMonthGridAndEaster()
        Window.Find(form, "15", "12", "2026")

        Assert.Equal("TUESDAY", form.lblGS.Text)
        ' December 2026 starts on a Tuesday, so one blank precedes day 1 and 37 - 1 - 31 = 5
        ' blanks end the grid.
        Assert.Equal(". " & Window.Days(1, 31) & " . . . . .", Window.Grid(form))
        Assert.Equal("DECEMBER 2026", form.MeA.Text)
        Assert.Equal("The Easter day for the year 2026 is on:", form.lblGP.Text)
        Assert.Equal("5 APRIL", form.lblSantaPasqua.Text)
    End Sub

    <Fact>
    Public Sub LanguageMenuSwitchesCaptionsAndRedrawsTheDate()
        Window.Find(form, "15", "12", "2026")
        Dim menus = {form.mnuDE, form.mnuEN, form.mnuES, form.mnuFR, form.mnuIT, form.mnuPO}
        Dim expected = {
            {"Gib ein Datum ein (tt/mm/jjjj)", "SO", "DIENSTAG", "DEZEMBER 2026", "5 APRIL"},
            {"Insert a date (dd/mm/yyyy)", "SU", "TUESDAY", "DECEMBER 2026", "5 APRIL"},
            {"Inserte una fecha (gg/mm/aaaa)", "DO", "MARTES", "DICIEMBRE 2026", "5 ABRIL"},
            {"Tape une date (jj/mm/aaaa)", "DI", "MARDI", "DECEMBRE 2026", "5 AVRIL"},
            {"Inserisci una data (gg/mm/aaaa)", "DO", "MARTEDI'", "DICEMBRE 2026", "5 APRILE"},
            {"Insere uma data (dd/mm/aaaa)", "DO", "TERÇA-FEIRA", "DEZEMBRO 2026", "5 ABRIL"}}

        For i = 0 To menus.Length - 1
            menus(i).PerformClick()

            Assert.Equal({menus(i)}, menus.Where(Function(m) m.Checked))
            ' Trim keeps any spaces around these two captions out of the comparison, and the grid
            ' check below shows that the day cells do not change with the language.
            Assert.Equal(expected(i, 0), form.lblInsdat.Text.Trim())
            Assert.Equal(expected(i, 1), form.SU.Text)
            Assert.Equal(expected(i, 2), form.lblGS.Text)
            Assert.Equal(expected(i, 3), form.MeA.Text)
            Assert.Equal(expected(i, 4), form.lblSantaPasqua.Text.Trim())
            Assert.Equal(". " & Window.Days(1, 31) & " . . . . .", Window.Grid(form))
        Next
    End Sub

    <Fact>
    Public Sub InputErrorsGiveTheirMessageAndKeepTheResults()
        Window.Find(form, "15", "12", "2026")
        Dim messages As New List(Of String)

        Dialogs.WithDialogs(Sub() Window.Find(form, "", "12", "2026"), Dialogs.Answer(messages))
        Dialogs.WithDialogs(Sub() Window.Find(form, "15", "ab", "2026"), Dialogs.Answer(messages))
        ' An empty day, a non-numeric month and 31 April each give exactly one message, since a
        ' single handler means WithDialogs expects one modal window.
        Dialogs.WithDialogs(Sub() Window.Find(form, "31", "04", "2026"), Dialogs.Answer(messages))

        Assert.Equal({"Insert a valid date!", "Insert a valid date!", "Insert a valid date!"}, messages)
        Assert.Equal("TUESDAY", form.lblGS.Text)
        Assert.Equal("DECEMBER 2026", form.MeA.Text)
        Assert.Equal("5 APRIL", form.lblSantaPasqua.Text)

        ' 10 October 1582 is one of the days the reform skipped, so it gets a message of its own
        ' instead of the generic one.
        Dialogs.WithDialogs(Sub() Window.Find(form, "10", "10", "1582"), Dialogs.Answer(messages))
        Assert.StartsWith("Because of the Gregorian reform of the calendar", messages.Last())
    End Sub

End Class
