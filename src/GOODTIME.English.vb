' Switches the form's interface to English, then recomputes everything from the day, month and
' year typed in GGG, MMM and AAA. The handler validates the date (Julian leap rule up to 1582,
' Gregorian after), finds its weekday from a day-of-year count, and rejects the days dropped by
' the 1582 reform. It then finds the weekday of the month's first day and fills the cells GG1 to
' GG37 as a Monday-first month grid, each cell built from the one before, and finally computes
' Easter Sunday for the year. Intermediate values such as YYEAR, BISESTILE and RISULTX are
' variables declared outside this method and set in this one pass, so the steps must run in order.
' Conversion errors jump to ErrHandler, which reports an invalid date.
Partial Public Class GOODTIME

    Inherits System.Windows.Forms.Form

    Private Sub mnuEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEN.Click

        ' Only English stays checked; later branches that pick the month name and the Easter month
        ' test mnuEN.Checked, so this must run first.
        mnuIT.Checked = False
        mnuEN.Checked = True
        mnuDE.Checked = False
        mnuES.Checked = False
        mnuFR.Checked = False
        mnuPO.Checked = False

        ' Captions change before any validation, so they switch to English even when the date
        ' turns out invalid.
        lblInsdat.Text = "Insert a date (dd/mm/yyyy)"
        btnFind.Text = "Find!"
        MO.Text = "MO"
        TU.Text = "TU"
        WE.Text = "WE"
        TH.Text = "TH"
        FR.Text = "FR"
        SA.Text = "SA"
        SU.Text = "SU"
        mnuExit.Text = "&Exit"
        mnuLang.Text = "&Language"

        ' The heading uses the raw year text before it is checked; it is written again after
        ' Easter is computed.
        lblGP.Text = "The Easter day for the year " + AAA.Text + " is on:"

        ' If a text field does not convert to a number, error 13 sends control to ErrHandler.
        On Error GoTo ErrHandler
        ' These assignments rely on implicit conversion from text; a number out of range for the
        ' variable raises error 6 (overflow), which ErrHandler also treats as an invalid date.
        YYEAR = AAA.Text
        MMONTH = MMM.Text
        DDAY = GGG.Text
        ' Rejects years outside 1 to 9999, months outside 1 to 12, days below 1 or past the month
        ' length. February allows 29 only in leap years, and a century year not divisible by 400
        ' still counts as leap up to 1582: 29/02/1500 passes, 29/02/1900 fails, 29/02/2001 fails.
        If YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or ((MMONTH = 2) And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29)) Or ((MMONTH = 2) And (YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0) And DDAY > 28) Or ((MMONTH = 2) And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28)) Or ((MMONTH = 2) And DDAY > 29) Then
            ' The Else part is then skipped and control falls to ErrHandler with no error set, so
            ' the grid, weekday and Easter labels keep their previous content.
            MsgBox("Insert a valid date!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
        Else
            ' A, B and C count the multiples of 4, 100 and 400 among the years before YYEAR, i.e.
            ' the leap days already passed; for 2000 they are 499, 19 and 4.
            A = (YYEAR - 1) \ 4
            B = (YYEAR - 1) \ 100
            C = (YYEAR - 1) \ 400
            ' BISESTILE is 1 in a leap year and 0 otherwise, under the Julian rule up to 1582 and
            ' the Gregorian rule from 1583; it shifts the month offsets from March on.
            If (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Then
                BISESTILE = 1
            ElseIf (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR < 1583 Then
                BISESTILE = 1
            ElseIf (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 Then
                BISESTILE = 0
            ElseIf YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 Then
                BISESTILE = 1
            Else
                BISESTILE = 0
            End If
            ' D is the number of days in the months before MMONTH; March gets 59 = 31 + 28, plus
            ' one in a leap year.
            If MMONTH = 1 Then
                D = 0
            ElseIf MMONTH = 2 Then
                D = 31
            ElseIf MMONTH = 3 Then
                D = 59 + BISESTILE
            ElseIf MMONTH = 4 Then
                D = 90 + BISESTILE
            ElseIf MMONTH = 5 Then
                D = 120 + BISESTILE
            ElseIf MMONTH = 6 Then
                D = 151 + BISESTILE
            ElseIf MMONTH = 7 Then
                D = 181 + BISESTILE
            ElseIf MMONTH = 8 Then
                D = 212 + BISESTILE
            ElseIf MMONTH = 9 Then
                D = 243 + BISESTILE
            ElseIf MMONTH = 10 Then
                D = 273 + BISESTILE
            ElseIf MMONTH = 11 Then
                D = 304 + BISESTILE
            ElseIf MMONTH = 12 Then
                D = 334 + BISESTILE
            End If
            TEMPO = D + DDAY
            ' X2 is a Gregorian day count and X1 a Julian one without the century terms; Mod 7
            ' gives 0 for Saturday up to 6 for Friday. For 01/01/2000: X2 = 2000 + 499 - 19 + 4 +
            ' 1 = 2485, and 2485 Mod 7 = 0, Saturday.
            X2 = YYEAR + A - B + C + TEMPO
            X1 = YYEAR + A + TEMPO - 2
            RISPARZ2 = X2 Mod 7
            RISPARZ1 = X1 Mod 7
            ' The limits are dates packed as YYYYMMDD: 5 and 15 October 1582.
            LIMITE1 = 15821005
            LIMITE2 = 15821015
            ' 04/10/1582 packs to 15821004, below LIMITE1, so the Julian count is used: X1 = 1582
            ' + 395 + 277 - 2 = 2252, Mod 7 = 5, Thursday. 05/10 to 14/10/1582 fall between the
            ' limits and are rejected; later dates use the Gregorian count.
            If (YYEAR * 10000 + MMONTH * 100 + DDAY) < LIMITE1 Then
                RISULT = RISPARZ1
            ElseIf (YYEAR * 10000 + MMONTH * 100 + DDAY) < LIMITE2 Then
                ' Exit Sub leaves the weekday, grid and Easter labels as they were; only captions
                ' and menu checks have changed.
                MsgBox("Because of the Gregorian reform of the calendar, the days between 04/10/1582 and 15/10/1582 do not exist. Insert another date!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                Exit Sub
            ElseIf (YYEAR * 10000 + MMONTH * 100 + DDAY) <= 99991231 Then
                RISULT = RISPARZ2
            End If


            If RISULT = 0 Then
                lblGS.Text = "SATURDAY"
            ElseIf RISULT = 1 Then
                lblGS.Text = "SUNDAY"
            ElseIf RISULT = 2 Then
                lblGS.Text = "MONDAY"
            ElseIf RISULT = 3 Then
                lblGS.Text = "TUESDAY"
            ElseIf RISULT = 4 Then
                lblGS.Text = "WEDNESDAY"
            ElseIf RISULT = 5 Then
                lblGS.Text = "THURSDAY"
            ElseIf RISULT = 6 Then
                lblGS.Text = "FRIDAY"
            End If


            ' The same weekday formula is applied to the first of the month (day of year D + 1);
            ' A, B and C are reused since the year is the same. RISULTX then places day 1 in the
            ' grid.
            TEMPO1 = D + 1
            X2X = YYEAR + A - B + C + TEMPO1
            X1X = YYEAR + A + TEMPO1 - 2
            RISPARZ2X = X2X Mod 7
            RISPARZ1X = X1X Mod 7


            LIMITE1 = 15821005
            LIMITE2 = 15821015
            ' PUNTODIRIF is 1 October 1582; the grid steps below test it to lay out that month by
            ' hand: 1 to 4 on Monday to Thursday, then 15 onward from the Friday of the second
            ' row.
            PUNTODIRIF = 15821001
            DATAAL1DELMESE = (YYEAR * 10000 + MMONTH * 100 + 1)
            If DATAAL1DELMESE < LIMITE1 Then
                RISULTX = RISPARZ1X
            ElseIf DATAAL1DELMESE < LIMITE2 Then
                MsgBox("Because of the Gregorian reform of the calendar, the days between 04/10/1582 and 15/10/1582 do not exist. Insert another date!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < 99991231 Then
                RISULTX = RISPARZ2X
            End If
            ' GG1 to GG7 form the first row, Monday to Sunday, matching RISULTX 2 to 6, then 0 and
            ' 1. The cell matching RISULTX gets 1, each later cell adds one to its left neighbour,
            ' and cells before day 1 hold a single space, the blank marker every later test
            ' checks. Values are stored as text and read back with CDbl.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG1.Text = 1
            ElseIf RISULTX = 2 Then
                GG1.Text = 1
            Else
                GG1.Text = " "
            End If

            If DATAAL1DELMESE = PUNTODIRIF Then
                GG2.Text = 2
            ElseIf RISULTX = 3 Then
                GG2.Text = 1
            ElseIf GG1.Text = " " Then
                GG2.Text = " "
            Else
                GG2.Text = CDbl(GG1.Text) + 1
            End If

            If DATAAL1DELMESE = PUNTODIRIF Then
                GG3.Text = 3
            ElseIf RISULTX = 4 Then
                GG3.Text = 1
            ElseIf GG2.Text = " " Then
                GG3.Text = " "
            Else
                GG3.Text = CDbl(GG2.Text) + 1
            End If

            If DATAAL1DELMESE = PUNTODIRIF Then
                GG4.Text = 4
            ElseIf RISULTX = 5 Then
                GG4.Text = 1
            ElseIf GG3.Text = " " Then
                GG4.Text = " "
            Else
                GG4.Text = CDbl(GG3.Text) + 1
            End If


            ' In October 1582 the fifth cell is forced blank because the 5th to 14th do not exist.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG5.Text = " "
            ElseIf RISULTX = 6 Then
                GG5.Text = 1
            ElseIf GG4.Text = " " Then
                GG5.Text = " "
            Else
                GG5.Text = CDbl(GG4.Text) + 1
            End If

            ' GG6 and GG7 need no October 1582 branch: that month starts on a Monday (RISULTX 2)
            ' and GG5 is already blank, so both come out blank.
            If RISULTX = 0 Then
                GG6.Text = 1
            ElseIf GG5.Text = " " Then
                GG6.Text = " "
            Else
                GG6.Text = CDbl(GG5.Text) + 1
            End If

            If RISULTX = 1 Then
                GG7.Text = 1
            ElseIf GG6.Text = " " Then
                GG7.Text = " "
            Else
                GG7.Text = CDbl(GG6.Text) + 1
            End If

            ' In October 1582 GG7 is blank, and CDbl of a blank cell would fail and end at
            ' ErrHandler with the invalid-date message. These branches keep GG8-GG11 blank instead.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG8.Text = " "
            Else
                GG8.Text = CDbl(GG7.Text) + 1
            End If

            If DATAAL1DELMESE = PUNTODIRIF Then
                GG9.Text = " "
            Else
                GG9.Text = CDbl(GG8.Text) + 1
            End If

            If DATAAL1DELMESE = PUNTODIRIF Then
                GG10.Text = " "
            Else
                GG10.Text = CDbl(GG9.Text) + 1
            End If

            If DATAAL1DELMESE = PUNTODIRIF Then
                GG11.Text = " "
            Else
                GG11.Text = CDbl(GG10.Text) + 1
            End If

            ' In October 1582 the second row resumes at 15 on the Friday.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG12.Text = 15
            Else
                GG12.Text = CDbl(GG11.Text) + 1
            End If

            ' None of GG13 to GG28 can be blank or pass the month end: GG28 is at most 28, when
            ' day 1 is in GG1, or 31 in October 1582, whose later cells are blanked.
            GG13.Text = CDbl(GG12.Text) + 1
            GG14.Text = CDbl(GG13.Text) + 1
            GG15.Text = CDbl(GG14.Text) + 1
            GG16.Text = CDbl(GG15.Text) + 1
            GG17.Text = CDbl(GG16.Text) + 1
            GG18.Text = CDbl(GG17.Text) + 1
            GG19.Text = CDbl(GG18.Text) + 1
            GG20.Text = CDbl(GG19.Text) + 1
            GG21.Text = CDbl(GG20.Text) + 1
            GG22.Text = CDbl(GG21.Text) + 1
            GG23.Text = CDbl(GG22.Text) + 1
            GG24.Text = CDbl(GG23.Text) + 1
            GG25.Text = CDbl(GG24.Text) + 1
            GG26.Text = CDbl(GG25.Text) + 1
            GG27.Text = CDbl(GG26.Text) + 1
            GG28.Text = CDbl(GG27.Text) + 1


            ' GG29 to GG37 hold days that may pass the month end. Each is blank after a blank cell
            ' or in October 1582; otherwise it takes the previous value plus one only while that
            ' stays within the month, using the same leap rule as the validation. February 2021
            ' starts on a Monday, so GG28 is 28 and GG29 stays blank.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG29.Text = " "
            ElseIf (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) Or (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0))) Then
                GG29.Text = CDbl(GG28.Text) + 1
            ElseIf MMONTH = 2 And (CDbl(GG28.Text) < 28) Then
                GG29.Text = CDbl(GG28.Text) + 1
            Else
                GG29.Text = " "
            End If

            ' GG29 is at most 29, so only February needs a cap here: 29 when BISESTILE is 1, 28
            ' otherwise.
            If DATAAL1DELMESE = PUNTODIRIF Or GG29.Text = " " Then
                GG30.Text = " "
            ElseIf (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) Or (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) Or (MMONTH = 2 And BISESTILE = 1 And (CDbl(GG29.Text) < 29)) Or (MMONTH = 2 And BISESTILE = 0 And (CDbl(GG29.Text) < 28)) Then
                GG30.Text = CDbl(GG29.Text) + 1
            Else
                GG30.Text = " "
            End If

            ' GG30 is at most 30, so 31-day months always continue here, while 30-day months stop
            ' at 30.
            If DATAAL1DELMESE = PUNTODIRIF Or GG30.Text = " " Then
                GG31.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (CDbl(GG30.Text) < 30)) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG30.Text) < 29)) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG30.Text) < 28)) Or (MMONTH = 2 And (CDbl(GG30.Text) < 28)) Then
                GG31.Text = CDbl(GG30.Text) + 1
            Else
                GG31.Text = " "
            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG31.Text = " " Then
                GG32.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And (CDbl(GG31.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (CDbl(GG31.Text) < 30)) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG31.Text) < 29)) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG31.Text) < 28)) Or (MMONTH = 2 And (CDbl(GG31.Text) < 28)) Then
                GG32.Text = CDbl(GG31.Text) + 1
            Else
                GG32.Text = " "
            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG32.Text = " " Then
                GG33.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And (CDbl(GG32.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (CDbl(GG32.Text) < 30)) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG32.Text) < 29)) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG32.Text) < 28)) Or (MMONTH = 2 And (CDbl(GG32.Text) < 28)) Then
                GG33.Text = CDbl(GG32.Text) + 1
            Else
                GG33.Text = " "
            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG33.Text = " " Then
                GG34.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And (CDbl(GG33.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (CDbl(GG33.Text) < 30)) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG33.Text) < 29)) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG33.Text) < 28)) Or (MMONTH = 2 And (CDbl(GG33.Text) < 28)) Then
                GG34.Text = CDbl(GG33.Text) + 1
            Else
                GG34.Text = " "
            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG34.Text = " " Then
                GG35.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And (CDbl(GG34.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (CDbl(GG34.Text) < 30)) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG34.Text) < 29)) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (CDbl(GG34.Text) < 28)) Or (MMONTH = 2 And (CDbl(GG34.Text) < 28)) Then
                GG35.Text = CDbl(GG34.Text) + 1
            Else
                GG35.Text = " "
            End If

            ' GG36 is never filled in February, which ends by GG35 even when a leap February
            ' starts on Sunday.
            If DATAAL1DELMESE = PUNTODIRIF Or GG35.Text = " " Or MMONTH = 2 Then
                GG36.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And (CDbl(GG35.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (CDbl(GG35.Text) < 30)) Then
                GG36.Text = CDbl(GG35.Text) + 1
            Else
                GG36.Text = " "
            End If

            ' Only 31-day months reach GG37, when day 1 falls on Sunday (GG7) and day 31 lands in
            ' this last cell.
            If DATAAL1DELMESE = PUNTODIRIF Or GG36.Text = " " Or MMONTH = 2 Or MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Then
                GG37.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And (CDbl(GG36.Text) < 31) Then
                GG37.Text = CDbl(GG36.Text) + 1
            Else
                GG37.Text = " "
            End If


            ' The month is converted again from MMM.Text; mnuEN.Checked is already true, so a
            ' month from 1 to 12 picks its English name.
            If CDbl(MMM.Text) = 1 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "JANUARY"
            ElseIf CDbl(MMM.Text) = 2 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "FEBRUARY"
            ElseIf CDbl(MMM.Text) = 3 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "MARCH"
            ElseIf CDbl(MMM.Text) = 4 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "APRIL"
            ElseIf CDbl(MMM.Text) = 5 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "MAY"
            ElseIf CDbl(MMM.Text) = 6 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "JUNE"
            ElseIf CDbl(MMM.Text) = 7 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "JULY"
            ElseIf CDbl(MMM.Text) = 8 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "AUGUST"
            ElseIf CDbl(MMM.Text) = 9 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "SEPTEMBER"
            ElseIf CDbl(MMM.Text) = 10 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "OCTOBER"
            ElseIf CDbl(MMM.Text) = 11 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "NOVEMBER"
            ElseIf CDbl(MMM.Text) = 12 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "DECEMBER"
            End If

            ' Shows the month name with the year text as typed, such as "OCTOBER 1582".
            MeA.Text = MESECORRISPONDENTE & " " & AAA.Text


            AD = YYEAR

            ' Easter computus: GD is the year's place in the 19-year lunar cycle and CD its
            ' century.
            GD = AD Mod 19
            CD = AD \ 100
            ' HD adds the century corrections (CD - CD \ 4 for skipped leap days, (8 * CD + 13) \
            ' 25 for the Moon) to the lunar term; only the branch for years after 1582 uses it.
            HD = (CD - CD \ 4 - (8 * CD + 13) \ 25 + 19 * GD + 15) Mod 30

            If AD > 1582 Then
                ' ID is HD lowered by one when HD is 29, or 28 with GD above 10; it counts days
                ' from 21 March to the paschal full moon. JD is that day's weekday with 0 as
                ' Sunday.
                ID = HD - (HD \ 28) * (1 - ((HD \ 28) * (29 \ (HD + 1)) * ((21 - GD) \ 11)))
                JD = (AD + AD \ 4 + ID + 2 - CD + CD \ 4) Mod 7
            Else
                ' Up to 1582 the Julian computus is used: the full moon comes from GD alone and
                ' the weekday term has no century part.
                ID = (19 * GD + 15) Mod 30
                JD = (AD + AD \ 4 + ID) Mod 7
            End If

            ' Easter is day LD + 28 counted from 1 March; MD becomes 4 once that passes 31. For
            ' 2000: GD 5, HD 29, ID 28, JD 2, LD 26, MD 4, DayD 26 + 28 - 31 = 23, so 23 April.
            LD = ID - JD
            MD = 3 + (LD + 40) \ 44
            DayD = LD + 28 - 31 * (MD \ 4)

            If MD < 4 And mnuEN.Checked = True Then
                MeseD = "MARCH"
            ElseIf MD > 3 And mnuEN.Checked = True Then
                MeseD = "APRIL"
            End If

            lblGP.Text = "The Easter day for the year " + AAA.Text + " is on:"
            lblSantaPasqua.Text = DayD & " " & MeseD

        End If
' In normal flow control reaches ErrHandler with Err.Number 0, so this block is skipped. Error
' numbers other than 13 and 6 also reach here, with no message.
ErrHandler:
        ' Error 13 (type mismatch) and 6 (overflow) come from the text conversions; all three
        ' fields are selected and the day field focused so the user can retype.
        If Err.Number = 13 Or Err.Number = 6 Then
            MsgBox("Insert a valid date!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            MMM.SelectionStart = 0
            MMM.SelectionLength = Len(MMM.Text)
            AAA.SelectionStart = 0
            AAA.SelectionLength = Len(AAA.Text)
        End If
    End Sub

End Class
