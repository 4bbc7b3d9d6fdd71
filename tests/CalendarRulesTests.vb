''' <summary>
''' Checks the calendar rules behind the main window's results: weekday and Easter follow the Julian
''' calendar up to the 1582 reform and the Gregorian one after it, October 1582 lacks the skipped
''' days, February gets a 29th only in leap years, and impossible dates raise a message.
''' </summary>
Public Class CalendarRulesTests
    Inherits WindowTest

    <Theory>
    <InlineData("1", "3", "1500", "SUNDAY")>
    <InlineData("4", "10", "1582", "THURSDAY")>
    <InlineData("15", "10", "1582", "FRIDAY")>
    <InlineData("1", "3", "1900", "THURSDAY")>
    <InlineData("1", "3", "2000", "WEDNESDAY")>
    <InlineData("31", "12", "9999", "FRIDAY")>
    Public Sub WeekdayIsJulianUpTo4October1582AndGregorianFrom15October(ByVal day As String, ByVal month As String, ByVal year As String, ByVal weekday As String)
        Window.Find(form, day, month, year)

        Assert.Equal(weekday, form.lblGS.Text)
    End Sub

    <Fact>
    Public Sub October1582GridSkipsTheTenDaysOfTheReform()
        Window.Find(form, "20", "10", "1582")

        ' October 1582 starts on a Monday, so 1 sits in the first cell; the seven blanks after 4
        ' put 15 in cell 12, a Friday, and 4 + 7 + 17 days plus 9 blanks fill all 37 cells.
        Assert.Equal("1 2 3 4 . . . . . . . " & Window.Days(15, 31) & " . . . . . . . . .", Window.Grid(form))
    End Sub

    <Theory>
    <InlineData("2023", ". . ", 28)>
    <InlineData("2024", ". . . ", 29)>
    <InlineData("1900", ". . . ", 28)>
    <InlineData("2000", ". ", 29)>
    <InlineData("1500", ". . . . . ", 29)>
    Public Sub FebruaryHasItsLeapDayOnlyInLeapYears(ByVal year As String, ByVal blanks As String, ByVal length As Integer)
        Window.Find(form, "1", "2", year)

        ' Trailing blanks are dropped, so only leading blanks and month length are compared; 1900
        ' gets 28 days by the Gregorian century rule, while 1500, still Julian, gets 29.
        Assert.Equal(blanks & Window.Days(1, length), String.Join(" ", Window.Grid(form).Split(" "c).Reverse().SkipWhile(Function(c) c = ".").Reverse()))
    End Sub

    <Fact>
    Public Sub TwentyNinthOfFebruaryIsRefusedInACommonYear()
        Dim messages As New List(Of String)

        Window.Find(form, "29", "2", "2024")
        Dialogs.WithDialogs(Sub() Window.Find(form, "29", "2", "2023"), Dialogs.Answer(messages))

        Assert.Equal({"Insert a valid date!"}, messages)
        Assert.Equal("FEBRUARY 2024", form.MeA.Text)
    End Sub

    <Fact>
    Public Sub ThirtiethOfFebruaryInALeapYearIsRefusedWhenALanguageRedrawsTheDate()
        Dim messages As New List(Of String)
        Window.Find(form, "29", "2", "2024")
        ' The day changes without a click on Find, so only each language switch rereads it, and
        ' the weekday stays that of 29 February 2024.
        form.GGG.Text = "30"

        Dialogs.WithDialogs(Sub() form.mnuDE.PerformClick(), Dialogs.Answer(messages))
        Dialogs.WithDialogs(Sub() form.mnuEN.PerformClick(), Dialogs.Answer(messages))

        Assert.Equal({"Gib ein gültiges Datum ein!", "Insert a valid date!"}, messages)
        Assert.Equal("THURSDAY", form.lblGS.Text)
    End Sub

    <Theory>
    <InlineData("1000", "31 MARCH")>
    <InlineData("1582", "15 APRIL")>
    <InlineData("2024", "31 MARCH")>
    <InlineData("1954", "18 APRIL")>
    <InlineData("1981", "19 APRIL")>
    Public Sub EasterIsJulianUpTo1582AndGregorianAfter(ByVal year As String, ByVal easter As String)
        Window.Find(form, "1", "1", year)

        Assert.Equal(easter, form.lblSantaPasqua.Text)
    End Sub

End Class
