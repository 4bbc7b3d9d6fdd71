' Switches the form to German and recomputes everything from the day, month and year boxes. The
' click checks only the German menu item and relabels the controls. It then validates the date and
' finds its weekday, using a Julian count before 5 October 1582 and a Gregorian one from 15
' October 1582. From that it fills a 37-cell month grid laid out Monday to Sunday and works out
' Easter Sunday for the year. Intermediate values live in variables not declared in this method,
' and the results go straight into labels.
Partial Public Class GOODTIME
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The date work below runs on every click, so switching language also refreshes the weekday,
    ''' the month grid and the Easter output for whatever is in the three boxes.
    ''' </summary>
    Private Sub mnuDE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDE.Click
        ' Only the German item ends up checked; the month-name and Easter-month branches further
        ' down also test mnuDE.Checked, so they always take their German values here.
        mnuIT.Checked = False
        mnuEN.Checked = False
        mnuDE.Checked = True
        mnuES.Checked = False
        mnuFR.Checked = False
        mnuPO.Checked = False

        lblInsdat.Text = "Gib ein Datum ein (tt/mm/jjjj) "
        btnFind.Text = "Find!"
        MO.Text = "MO"
        TU.Text = "DI"
        WE.Text = "MI"
        TH.Text = "DO"
        FR.Text = "FR"
        SA.Text = "SA"
        SU.Text = "SO"
        mnuExit.Text = "&Beende"
        mnuLang.Text = "&Sprache"
        ' Set before any parsing so the heading is German even when validation fails. It takes the
        ' year box text exactly as typed, and is set again after the Easter calculation.
        lblGP.Text = "Der Ostertag für das Jahr " & AAA.Text & " ist:"

        ' A failed conversion jumps to ErrHandler. The normal path also falls through to
        ' ErrHandler, where Err.Number is 0, so no message is shown then. Only error 13 (type
        ' mismatch, such as letters in a box) and error 6 (overflow) get the message.
        On Error GoTo ErrHandler

        ' Year is parsed first, then month, then day; a bad year jumps to ErrHandler before the
        ' month and day boxes are read.
        YYEAR = CType(AAA.Text, Short)
        MMONTH = CType(MMM.Text, Short)
        DDAY = CType(GGG.Text, Short)

        ' Rejects a zero or negative field, a month above 12, day 32 and above in 31-day months,
        ' and day 31 in 30-day months. For February it uses the Gregorian century rule from 1583
        ' on; before that every century year is leap, as in the Julian calendar.
        If YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or _
           (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 _
           Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31 Or _
           (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30 Or _
            MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29 Or _
            MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28 Or _
            MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28 Or _
            MMONTH = 2 And DDAY > 29 Then

            ' An invalid date gets a message and selects the day box for retyping. The Else branch
            ' is skipped, so the weekday, grid and Easter results from the previous run stay on
            ' screen.
            MsgBox("Gib ein gültiges Datum ein!", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()

        Else

            ' Counts of years divisible by 4, 100 and 400 before this year; the Julian count uses
            ' only A, the Gregorian uses A - B + C. For 2000: A = 499, B = 19, C = 4.
            A = (YYEAR - 1) \ 4 : B = (YYEAR - 1) \ 100 : C = (YYEAR - 1) \ 400

            ' BISESTILE is 1 for a leap year, split the same way as the validation: every century
            ' year before 1583 is leap, later ones only when divisible by 400. So 1500 gives 1,
            ' 1700 gives 0 and 2000 gives 1.
            If YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Then

                BISESTILE = 1

            ElseIf YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Then

                BISESTILE = 1

            ElseIf YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR > 1582 Then

                BISESTILE = 0

            ElseIf YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 Then

                BISESTILE = 1

            Else

                BISESTILE = 0

            End If

            ' D is the number of days in the months before MMONTH, plus one from March on in a
            ' leap year; March 2000 gives 59 + 1 = 60.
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

            ' TEMPO is the day of the year, 1 for 1 January.
            TEMPO = D + DDAY

            ' X2 counts days with the Gregorian rule and X1 with the Julian one. For 1582 their
            ' difference is -B + C + 2 = -15 + 3 + 2 = -10, the ten days dropped by the reform.
            ' For 1 January 2000, X2 = 2000 + 499 - 19 + 4 + 1 = 2485, and 2485 Mod 7 = 0.
            X2 = YYEAR + A - B + C + TEMPO : X1 = YYEAR + A + TEMPO - 2
            RISPARZ2 = X2 Mod 7 : RISPARZ1 = X1 Mod 7

            ' Dates are compared as yyyymmdd numbers: 4 October 1582 is 15821004 and takes the
            ' Julian count, while 15 October 1582 (15821015) onward takes the Gregorian one.
            LIMITE1 = 15821005 : LIMITE2 = 15821015

            ' Example for 4 October 1582: A = 395 and TEMPO = 273 + 4 = 277, so X1 = 1582 + 395 +
            ' 277 - 2 = 2252. Then 2252 Mod 7 = 5, which the table below shows as DONNERSTAG.
            If YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE1 Then

                RISULT = RISPARZ1

            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 Then

                ' Dates from 5 to 14 October 1582 leave through Exit Sub, which also skips
                ' ErrHandler and leaves all earlier output unchanged.
                MsgBox("Wegen der Gregorianischen Reform des Kalenders, existieren nicht die Tage, die nach dem Datum 04/10/1582 folgen und diejenigen, die vor dem Datum 15/10/1582 sind. Gib ein anderes Datum ein!", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                Exit Sub

            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY <= 99991231 Then

                RISULT = RISPARZ2

            End If

            ' Remainders map from 0 for Saturday up to 6 for Friday, matching the offsets built
            ' into X1 and X2.
            If RISULT = 0 Then

                lblGS.Text = "SAMSTAG"

            ElseIf RISULT = 1 Then

                lblGS.Text = "SONNTAG"

            ElseIf RISULT = 2 Then

                lblGS.Text = "MONTAG"

            ElseIf RISULT = 3 Then

                lblGS.Text = "DIENSTAG"

            ElseIf RISULT = 4 Then

                lblGS.Text = "MITTWOCH"

            ElseIf RISULT = 5 Then

                lblGS.Text = "DONNERSTAG"

            ElseIf RISULT = 6 Then

                lblGS.Text = "FREITAG"

            End If

            ' Repeats the weekday count for the first of the month, reusing A, B and C, so day 1
            ' can be placed in the grid.
            TEMPO1 = D + 1

            X2X = YYEAR + A - B + C + TEMPO1 : X1X = YYEAR + A + TEMPO1 - 2
            RISPARZ2X = X2X Mod 7 : RISPARZ1X = X1X Mod 7

            ' PUNTODIRIF is 1 October 1582 in yyyymmdd form. Its month gets its own grid layout
            ' because the days jump from 4 to 15.
            LIMITE1 = 15821005 : LIMITE2 = 15821015 : PUNTODIRIF = 15821001
            DATAAL1DELMESE = YYEAR * 10000 + MMONTH * 100 + 1

            If DATAAL1DELMESE < LIMITE1 Then

                RISULTX = RISPARZ1X

            ElseIf DATAAL1DELMESE < LIMITE2 Then

                MsgBox("Wegen der Gregorianischen Reform des Kalenders, existieren nicht die Tage, die nach dem Datum 04/10/1582 folgen und diejenigen, die vor dem Datum 15/10/1582 sind. Gib ein anderes Datum ein!", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()

            ElseIf DATAAL1DELMESE < 99991231 Then

                RISULTX = RISPARZ2X

            End If

            ' GG1 to GG7 form the first week, Monday to Sunday. A first-of-month remainder of 2
            ' (Monday) puts 1 in GG1, and 0 (Saturday) puts it in GG6. Cells before day 1 are
            ' blank, and every later cell is its left neighbour plus one.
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

                ' A blank cell holds a single space, so each cell checks its left neighbour for
                ' that space before converting it to a number.
                GG2.Text = CType(GG1.Text, Double) + 1

            End If

            If DATAAL1DELMESE = PUNTODIRIF Then

                GG3.Text = 3

            ElseIf RISULTX = 4 Then

                GG3.Text = 1

            ElseIf GG2.Text = " " Then

                GG3.Text = " "

            Else

                GG3.Text = CType(GG2.Text, Double) + 1

            End If

            If DATAAL1DELMESE = PUNTODIRIF Then

                GG4.Text = 4

            ElseIf RISULTX = 5 Then

                GG4.Text = 1

            ElseIf GG3.Text = " " Then

                GG4.Text = " "

            Else

                GG4.Text = CType(GG3.Text, Double) + 1

            End If

            ' For October 1582, GG1 to GG4 show 1 to 4 and GG5 is blank. The first of that month
            ' is a Monday by the Julian count, so GG6 and GG7 also come out blank without their
            ' own check.
            If DATAAL1DELMESE = PUNTODIRIF Then

                GG5.Text = " "

            ElseIf RISULTX = 6 Then

                GG5.Text = 1

            ElseIf GG4.Text = " " Then

                GG5.Text = " "

            Else

                GG5.Text = CType(GG4.Text, Double) + 1

            End If

            If RISULTX = 0 Then

                GG6.Text = 1

            ElseIf GG5.Text = " " Then

                GG6.Text = " "

            Else

                GG6.Text = CType(GG5.Text, Double) + 1

            End If

            If RISULTX = 1 Then

                GG7.Text = 1

            ElseIf GG6.Text = " " Then

                GG7.Text = " "

            Else

                GG7.Text = CType(GG6.Text, Double) + 1

            End If

            ' In October 1582, GG8 to GG11 stay blank and GG12, the second Friday cell, shows 15.
            ' This fits 15 October following Thursday 4 October.
            If DATAAL1DELMESE = PUNTODIRIF Then

                GG8.Text = " "

            Else

                GG8.Text = CType(GG7.Text, Double) + 1

            End If

            If DATAAL1DELMESE = PUNTODIRIF Then

                GG9.Text = " "

            Else

                GG9.Text = CType(GG8.Text, Double) + 1

            End If

            If DATAAL1DELMESE = PUNTODIRIF Then

                GG10.Text = " "

            Else

                GG10.Text = CType(GG9.Text, Double) + 1

            End If

            If DATAAL1DELMESE = PUNTODIRIF Then

                GG11.Text = " "

            Else

                GG11.Text = CType(GG10.Text, Double) + 1

            End If

            If DATAAL1DELMESE = PUNTODIRIF Then

                GG12.Text = 15

            Else

                GG12.Text = CType(GG11.Text, Double) + 1

            End If

            ' GG7 always holds a number by this point, so these sixteen cells increment without
            ' checks. GG28 reaches at most 28 when a month starts on Monday, and 31 in October
            ' 1582.
            GG13.Text = CType(GG12.Text, Double) + 1
            GG14.Text = CType(GG13.Text, Double) + 1
            GG15.Text = CType(GG14.Text, Double) + 1
            GG16.Text = CType(GG15.Text, Double) + 1
            GG17.Text = CType(GG16.Text, Double) + 1
            GG18.Text = CType(GG17.Text, Double) + 1
            GG19.Text = CType(GG18.Text, Double) + 1
            GG20.Text = CType(GG19.Text, Double) + 1
            GG21.Text = CType(GG20.Text, Double) + 1
            GG22.Text = CType(GG21.Text, Double) + 1
            GG23.Text = CType(GG22.Text, Double) + 1
            GG24.Text = CType(GG23.Text, Double) + 1
            GG25.Text = CType(GG24.Text, Double) + 1
            GG26.Text = CType(GG25.Text, Double) + 1
            GG27.Text = CType(GG26.Text, Double) + 1
            GG28.Text = CType(GG27.Text, Double) + 1

            ' From GG29 on, each cell stops at the month length. February takes GG28 + 1 in a leap
            ' year by the same rule as BISESTILE; otherwise it does so only while GG28 < 28, so a
            ' common February starting on Monday ends at GG28 = 28.
            If DATAAL1DELMESE = PUNTODIRIF Then

                GG29.Text = " "

            ElseIf MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Or _
            MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or _
            MMONTH = 10 Or MMONTH = 12 Or MMONTH = 2 And (YYEAR Mod 100 = 0 And _
            YYEAR Mod 400 = 0 Or YYEAR Mod 100 = 0 And _
            YYEAR Mod 400 > 0 And YYEAR < 1583 Or YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) Then

                GG29.Text = CType(GG28.Text, Double) + 1

            ElseIf MMONTH = 2 And CType(GG28.Text, Double) < 28 Then

                GG29.Text = CType(GG28.Text, Double) + 1

            Else

                GG29.Text = " "

            End If

            ' A blank left neighbour blanks this cell, and through the same test every cell after
            ' it.
            If DATAAL1DELMESE = PUNTODIRIF Or GG29.Text = " " Then

                GG30.Text = " "

            ElseIf MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Or _
            MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or _
            MMONTH = 10 Or MMONTH = 12 Or MMONTH = 2 And BISESTILE = 1 And _
            CType(GG29.Text, Double) < 29 Or MMONTH = 2 And BISESTILE = 0 And _
            CType(GG29.Text, Double) < 28 Then

                GG30.Text = CType(GG29.Text, Double) + 1

            Else

                GG30.Text = " "

            End If

            ' These conditions rely on And binding tighter than Or. They allow values up to 31 in
            ' 31-day months, 30 in 30-day months, 29 in a leap February and 28 in any other
            ' February.
            If DATAAL1DELMESE = PUNTODIRIF Or GG30.Text = " " Then

                GG31.Text = " "

            ElseIf MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or _
                MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
                MMONTH = 12 Or (MMONTH = 4 Or MMONTH = 6 Or _
                MMONTH = 9 Or MMONTH = 11) And CType(GG30.Text, Double) < 30 _
                Or MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or _
                YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or _
                YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And CType(GG30.Text, Double) < 29 _
                Or MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And _
                CType(GG30.Text, Double) < 28 Or MMONTH = 2 And CType(GG30.Text, Double) < 28 Then

                GG31.Text = CType(GG30.Text, Double) + 1

            Else

                GG31.Text = " "

            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG31.Text = " " Then

                GG32.Text = " "

            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or _
                MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
                MMONTH = 12) And CType(GG31.Text, Double) < 31 Or _
                (MMONTH = 4 Or MMONTH = 6 Or _
                MMONTH = 9 Or MMONTH = 11) And CType(GG31.Text, Double) < 30 Or _
                MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or _
                YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or _
                YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And CType(GG31.Text, Double) < 29 Or _
                MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And _
                CType(GG31.Text, Double) < 28 Or MMONTH = 2 And _
                CType(GG31.Text, Double) < 28 Then

                GG32.Text = CType(GG31.Text, Double) + 1

            Else

                GG32.Text = " "

            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG32.Text = " " Then

                GG33.Text = " "

            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or _
                MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
                MMONTH = 12) And CType(GG32.Text, Double) < 31 Or _
                (MMONTH = 4 Or MMONTH = 6 Or _
                MMONTH = 9 Or MMONTH = 11) And CType(GG32.Text, Double) < 30 Or _
                MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or _
                YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or _
                YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And CType(GG32.Text, Double) < 29 Or _
                MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And _
                CType(GG32.Text, Double) < 28 Or MMONTH = 2 And _
                CType(GG32.Text, Double) < 28 Then

                GG33.Text = CType(GG32.Text, Double) + 1

            Else

                GG33.Text = " "

            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG33.Text = " " Then

                GG34.Text = " "

            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or _
                 MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
                 MMONTH = 12) And CType(GG33.Text, Double) < 31 Or _
                 (MMONTH = 4 Or MMONTH = 6 Or _
                 MMONTH = 9 Or MMONTH = 11) And CType(GG33.Text, Double) < 30 Or _
                 MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or _
                 YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or _
                 YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And CType(GG33.Text, Double) < 29 Or _
                 MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And _
                 CType(GG33.Text, Double) < 28 Or MMONTH = 2 And _
                 CType(GG33.Text, Double) < 28 Then

                GG34.Text = CType(GG33.Text, Double) + 1

            Else

                GG34.Text = " "

            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG34.Text = " " Then

                GG35.Text = " "

            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or _
                MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
                MMONTH = 12) And CType(GG34.Text, Double) < 31 Or _
                (MMONTH = 4 Or MMONTH = 6 Or _
                MMONTH = 9 Or MMONTH = 11) And CType(GG34.Text, Double) < 30 Or _
                MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Or _
                YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Or _
                YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And CType(GG34.Text, Double) < 29 Or _
                MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And _
                CType(GG34.Text, Double) < 28 Or MMONTH = 2 And _
                CType(GG34.Text, Double) < 28 Then

                GG35.Text = CType(GG34.Text, Double) + 1

            Else

                GG35.Text = " "

            End If

            ' GG36 and GG37 close the sixth row. February never reaches them, and GG37 fills only
            ' in 31-day months: a 31-day month starting on Sunday puts 1 in GG7 and 31 in GG37.
            If DATAAL1DELMESE = PUNTODIRIF Or GG35.Text = " " Or MMONTH = 2 Then

                GG36.Text = " "

            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or _
                MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
                MMONTH = 12) And CType(GG35.Text, Double) < 31 Or _
                (MMONTH = 4 Or MMONTH = 6 Or _
                MMONTH = 9 Or MMONTH = 11) And CType(GG35.Text, Double) < 30 Then

                GG36.Text = CType(GG35.Text, Double) + 1

            Else

                GG36.Text = " "

            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG36.Text = " " Or MMONTH = 2 Or _
            MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Then

                GG37.Text = " "

            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or _
                MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
                MMONTH = 12) And CType(GG36.Text, Double) < 31 Then

                GG37.Text = CType(GG36.Text, Double) + 1

            Else

                GG37.Text = " "

            End If

            ' MMM.Text is compared with numbers, so the text is converted to a number for each
            ' test and a month typed as 03 still matches 3.
            If MMM.Text = 1 And mnuDE.Checked Then

                MESECORRISPONDENTE = "JANUAR"

            ElseIf MMM.Text = 2 And mnuDE.Checked Then

                MESECORRISPONDENTE = "FEBRUAR"

            ElseIf MMM.Text = 3 And mnuDE.Checked Then

                MESECORRISPONDENTE = "MÄRZ"

            ElseIf MMM.Text = 4 And mnuDE.Checked Then

                MESECORRISPONDENTE = "APRIL"

            ElseIf MMM.Text = 5 And mnuDE.Checked Then

                MESECORRISPONDENTE = "MAI"

            ElseIf MMM.Text = 6 And mnuDE.Checked Then

                MESECORRISPONDENTE = "JUNI"

            ElseIf MMM.Text = 7 And mnuDE.Checked Then

                MESECORRISPONDENTE = "JULI"

            ElseIf MMM.Text = 8 And mnuDE.Checked Then

                MESECORRISPONDENTE = "AUGUST"

            ElseIf MMM.Text = 9 And mnuDE.Checked Then

                MESECORRISPONDENTE = "SEPTEMBER"

            ElseIf MMM.Text = 10 And mnuDE.Checked Then

                MESECORRISPONDENTE = "OKTOBER"

            ElseIf MMM.Text = 11 And mnuDE.Checked Then

                MESECORRISPONDENTE = "NOVEMBER"

            ElseIf MMM.Text = 12 And mnuDE.Checked Then

                MESECORRISPONDENTE = "DEZEMBER"

            End If

            ' The heading joins the German month name with the year box text as typed.
            MeA.Text = MESECORRISPONDENTE & " " & AAA.Text

            ' Easter depends only on the year. GD is the year's place in the 19-year lunar cycle
            ' and CD is the century number.
            AD = YYEAR : GD = AD Mod 19

            CD = AD \ 100
            ' HD includes the Gregorian century corrections, so it is used only in the branch for
            ' years after 1582.
            HD = (CD - CD \ 4 - (8 * CD + 13) \ 25 + 19 * GD + 15) Mod 30

            If AD > 1582 Then

                ' ID trims HD by one when HD is 29, or when HD is 28 and GD is above 10. JD is a
                ' weekday offset, and subtracting it moves the date to a Sunday.
                ID = HD - (HD \ 28) * (1 - ((HD \ 28) * ((29 \ (HD + 1)) * ((21 - GD) \ 11))))
                JD = ((AD + AD \ 4 + ID + 2 - CD + CD \ 4) Mod 7)

            Else

                ' The Julian branch has no century terms; here ID and JD come only from the lunar
                ' cycle and the year.
                ID = (19 * GD + 15) Mod 30
                JD = (AD + AD \ 4 + ID) Mod 7

            End If

            ' MD becomes 4 once LD is at least 4, and DayD then subtracts March's 31 days. For
            ' 2000: GD = 5, CD = 20, HD = 29, ID = 28, JD = 2, LD = 26, MD = 4, DayD = 23, giving
            ' 23 April. LD runs from -6 to 28, so results span 22 March to 25 April.
            LD = ID - JD
            MD = 3 + (LD + 40) \ 44
            DayD = LD + 28 - 31 * (MD \ 4)

            ' MeseD is always assigned here because mnuDE was checked at the top of the method.
            If MD < 4 And mnuDE.Checked Then

                MeseD = "MÄRZ"

            ElseIf MD > 3 And mnuDE.Checked Then

                MeseD = "APRIL"

            End If

            lblGP.Text = "Der Ostertag für das Jahr " & AAA.Text & " ist:"
            lblSantaPasqua.Text = DayD & " " & MeseD

        End If

' Reached after a conversion error and also at the end of normal processing. On error, all three
' boxes are fully selected but only the day box receives focus.
ErrHandler:     If Err.Number = 13 Or Err.Number = 6 Then

            MsgBox("Gib ein gültiges Datum ein!", MsgBoxStyle.ApplicationModal + MsgBoxStyle.Exclamation)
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
