' Handles the Spanish entry of the language menu on this form: it switches the menu check marks
' and captions to Spanish, then reads the date from the day, month and year boxes and checks it.
' For a valid date it works out the weekday, fills a one-month calendar grid and computes Easter
' Sunday for that year. Dates up to 4 October 1582 use Julian arithmetic and dates from 15 October
' 1582 use Gregorian arithmetic; the days in between are refused. Non-numeric or overflowing input
' jumps to a shared error handler at the end of the method.
Partial Public Class GOODTIME
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs every step in one pass: captions, then the date check, weekday, calendar grid, month
	''' title and Easter date, so choosing the menu entry also recomputes everything for the date
	''' already typed.
	''' </summary>
	Private Sub mnuES_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuES.Click
        ' Only the Spanish item ends up checked; the month-name and Easter-month branches further
        ' down test mnuES.Checked and rely on it being set here first.
        mnuIT.Checked = False
        mnuEN.Checked = False
        mnuDE.Checked = False
        mnuES.Checked = True
        mnuFR.Checked = False
        mnuPO.Checked = False
        lblInsdat.Text = "Inserte una fecha (gg/mm/aaaa)"
        btnFind.Text = "¡Encuentra!"
        ' Day headers run Monday to Sunday, which is the column order of the grid boxes GG1 to
        ' GG37 filled below.
        MO.Text = "LU"
        TU.Text = "MA"
        WE.Text = "MI"
        TH.Text = "JU"
        FR.Text = "VI"
        SA.Text = "SA"
        SU.Text = "DO"
        mnuExit.Text = "&Salga"
        mnuLang.Text = "&Lengua"
        ' Set before the date is read, so the heading changes even when the date is later
        ' rejected.
        lblGP.Text = "El día de Pascua por el año " & AAA.Text & " es el:"
        ' From here on, a failed text-to-number conversion jumps to ErrHandler instead of raising
        ' an exception.
        On Error GoTo ErrHandler
        ' The box texts are converted on assignment; text that is not a number, or one too large,
        ' raises error 13 or 6, which ErrHandler reports.
        YYEAR = AAA.Text
        MMONTH = MMM.Text
        DDAY = GGG.Text
        ' This rejects a month outside 1 to 12 and a day beyond the month's length. The February
        ' limit follows the 4/100/400 rule from 1583 on, and the Julian every-fourth-year rule
        ' before.
        If YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28) Or (MMONTH = 2 And DDAY > 29) Then
            MsgBox("Insertas una fecha válida.", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
        Else
            ' A, B and C count the multiples of 4, 100 and 400 among the years before YYEAR, i.e.
            ' the leap days of earlier years under each rule.
            A = (YYEAR - 1) \ 4
            B = (YYEAR - 1) \ 100
            C = (YYEAR - 1) \ 400
            ' BISESTILE is 1 for a leap year: every fourth year up to 1582, and the 4/100/400 rule
            ' from 1583 on, matching the February check above.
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
            ' D is the number of days before the first of the month; from March on, the leap flag
            ' adds February's 29th day.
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
            ' TEMPO is the day of the year, e.g. 1 March of a leap year gives 59 + 1 + 1 = 61.
            TEMPO = D + DDAY
            ' Gregorian day count kept mod 7. For 1 January 2000: A = 499, B = 19, C = 4, TEMPO =
            ' 1, so X2 = 2485 and 2485 Mod 7 = 0, which maps to Saturday below.
            X2 = YYEAR + A - B + C + TEMPO
            ' Julian count, with no century correction and an offset of 2. For 4 October 1582: A =
            ' 395, TEMPO = 277, X1 = 2252 and 2252 Mod 7 = 5, which maps to Thursday.
            X1 = YYEAR + A + TEMPO - 2
            RISPARZ2 = X2 Mod 7
            RISPARZ1 = X1 Mod 7
            LIMITE1 = 15821005
            LIMITE2 = 15821015
            ' Packs the date as the number YYYYMMDD so one comparison orders it against the reform
            ' dates, e.g. 15821004 < 15821005 selects the Julian result.
            If YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE1 Then
                RISULT = RISPARZ1
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 Then
                MsgBox("¡A causa de la reforma Gregoriana del calendario, son inexistentes los días siguientes del 04/10/1582 y antecedentes al 15/10/1582. - Insertas una otra fecha!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                Exit Sub
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY <= 99991231 Then
                RISULT = RISPARZ2
            End If
            ' Remainder 0 is Saturday, 1 is Sunday, and 2 to 6 run Monday to Friday.
            If RISULT = 0 Then
                lblGS.Text = "SABADO"
            ElseIf RISULT = 1 Then
                lblGS.Text = "DOMINGO"
            ElseIf RISULT = 2 Then
                lblGS.Text = "LUNES"
            ElseIf RISULT = 3 Then
                lblGS.Text = "MARTES"
            ElseIf RISULT = 4 Then
                lblGS.Text = "MIERCOLES"
            ElseIf RISULT = 5 Then
                lblGS.Text = "JUEVES"
            ElseIf RISULT = 6 Then
                lblGS.Text = "VIERNES"
            End If
            ' Same formulas applied to day 1 of the month, so RISULTX is the weekday of the
            ' month's first day, using the same mapping.
            TEMPO1 = D + 1
            X2X = YYEAR + A - B + C + TEMPO1
            X1X = YYEAR + A + TEMPO1 - 2
            RISPARZ2X = X2X Mod 7
            RISPARZ1X = X1X Mod 7
            LIMITE1 = 15821005
            LIMITE2 = 15821015
            PUNTODIRIF = 15821001
            ' The month's first day as YYYYMMDD; PUNTODIRIF marks October 1582, whose layout is
            ' handled as a special case.
            DATAAL1DELMESE = YYEAR * 10000 + MMONTH * 100 + 1
            If DATAAL1DELMESE < LIMITE1 Then
                RISULTX = RISPARZ1X
            ElseIf DATAAL1DELMESE < LIMITE2 Then
                MsgBox("¡A causa de la reforma Gregoriana del calendario, son inexistentes los días siguientes del 04/10/1582 y antecedentes al 15/10/1582. - Insertas una otra fecha!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < 99991231 Then
                RISULTX = RISPARZ2X
            End If
            ' Each of GG1 to GG5 gets 1 when the month starts on that weekday, stays blank while
            ' earlier cells are blank, and otherwise adds 1 to the previous cell. The Text + 1
            ' steps rely on late-bound string-to-number conversion.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG1.Text = 1
            ElseIf RISULTX = 2 Then
                GG1.Text = 1
            Else
                GG1.Text = " "
            End If
            ' October 1582 is forced to 1, 2, 3, 4 in the Monday to Thursday cells, since 1
            ' October 1582 falls on a Monday under the Julian count.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG2.Text = 2
            ElseIf RISULTX = 3 Then
                GG2.Text = 1
            ElseIf GG1.Text = " " Then
                GG2.Text = " "
            Else
                GG2.Text = GG1.Text + 1
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG3.Text = 3
            ElseIf RISULTX = 4 Then
                GG3.Text = 1
            ElseIf GG2.Text = " " Then
                GG3.Text = " "
            Else
                GG3.Text = GG2.Text + 1
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG4.Text = 4
            ElseIf RISULTX = 5 Then
                GG4.Text = 1
            ElseIf GG3.Text = " " Then
                GG4.Text = " "
            Else
                GG4.Text = GG3.Text + 1
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG5.Text = " "
            ElseIf RISULTX = 6 Then
                GG5.Text = 1
            ElseIf GG4.Text = " " Then
                GG5.Text = " "
            Else
                GG5.Text = GG4.Text + 1
            End If
            ' Saturday and Sunday start the count when RISULTX is 0 or 1; for October 1582 they
            ' stay blank through the chain because GG5 is blank.
            If RISULTX = 0 Then
                GG6.Text = 1
            ElseIf GG5.Text = " " Then
                GG6.Text = " "
            Else
                GG6.Text = GG5.Text + 1
            End If
            If RISULTX = 1 Then
                GG7.Text = 1
            ElseIf GG6.Text = " " Then
                GG7.Text = " "
            Else
                GG7.Text = GG6.Text + 1
            End If
            ' GG8 to GG11 are blank only for October 1582, where 5 to 14 October are skipped;
            ' otherwise GG7 always holds a number, so the count can continue.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG8.Text = " "
            Else
                GG8.Text = GG7.Text + 1
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG9.Text = " "
            Else
                GG9.Text = GG8.Text + 1
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG10.Text = " "
            Else
                GG10.Text = GG9.Text + 1
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG11.Text = " "
            Else
                GG11.Text = GG10.Text + 1
            End If
            ' 15 October 1582 is placed in the Friday cell of the second row, right after Thursday
            ' 4 October, and GG13 to GG28 then run on to 31.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG12.Text = 15
            Else
                GG12.Text = GG11.Text + 1
            End If
            ' Not checked against the month length because GG28 is at most 28: it is 22 when the
            ' month starts on Sunday and 28 when it starts on Monday.
            GG13.Text = GG12.Text + 1
            GG14.Text = GG13.Text + 1
            GG15.Text = GG14.Text + 1
            GG16.Text = GG15.Text + 1
            GG17.Text = GG16.Text + 1
            GG18.Text = GG17.Text + 1
            GG19.Text = GG18.Text + 1
            GG20.Text = GG19.Text + 1
            GG21.Text = GG20.Text + 1
            GG22.Text = GG21.Text + 1
            GG23.Text = GG22.Text + 1
            GG24.Text = GG23.Text + 1
            GG25.Text = GG24.Text + 1
            GG26.Text = GG25.Text + 1
            GG27.Text = GG26.Text + 1
            GG28.Text = GG27.Text + 1
            ' From here each cell continues only while the month has days left. For February 2021,
            ' which starts on a Monday and is not a leap year, GG28 is already 28, so GG29 stays
            ' blank.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG29.Text = " "
            ElseIf MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Or MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0))) Then
                GG29.Text = GG28.Text + 1
            ElseIf MMONTH = 2 And GG28.Text < 28 Then
                GG29.Text = GG28.Text + 1
            Else
                GG29.Text = " "
            End If
            ' A blank cell blanks every later one; otherwise the cell continues up to 30 or 31
            ' days, or 29 or 28 for February by the leap rule.
            If DATAAL1DELMESE = PUNTODIRIF Or GG29.Text = " " Then
                GG30.Text = " "
            ElseIf MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Or MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or (MMONTH = 2 And BISESTILE = 1 And GG29.Text < 29) Or (MMONTH = 2 And BISESTILE = 0 And GG29.Text < 28) Then
                GG30.Text = GG29.Text + 1
            Else
                GG30.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG30.Text = " " Then
                GG31.Text = " "
            ElseIf MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG30.Text < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And GG30.Text < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG30.Text < 28) Or (MMONTH = 2 And GG30.Text < 28) Then
                GG31.Text = GG30.Text + 1
            Else
                GG31.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG31.Text = " " Then
                GG32.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG31.Text < 31 Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG31.Text < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And GG31.Text < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG31.Text < 28) Or (MMONTH = 2 And GG31.Text < 28) Then
                GG32.Text = GG31.Text + 1
            Else
                GG32.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG32.Text = " " Then
                GG33.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG32.Text < 31 Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG32.Text < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And GG32.Text < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG32.Text < 28) Or (MMONTH = 2 And GG32.Text < 28) Then
                GG33.Text = GG32.Text + 1
            Else
                GG33.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG33.Text = " " Then
                GG34.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG33.Text < 31 Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG33.Text < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And GG33.Text < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG33.Text < 28) Or (MMONTH = 2 And GG33.Text < 28) Then
                GG34.Text = GG33.Text + 1
            Else
                GG34.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG34.Text = " " Then
                GG35.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG34.Text < 31 Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG34.Text < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And GG34.Text < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG34.Text < 28) Or (MMONTH = 2 And GG34.Text < 28) Then
                GG35.Text = GG34.Text + 1
            Else
                GG35.Text = " "
            End If
            ' February never reaches this cell: its count here would be at least 30.
            If DATAAL1DELMESE = PUNTODIRIF Or GG35.Text = " " Or MMONTH = 2 Then
                GG36.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG35.Text < 31 Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG35.Text < 30) Then
                GG36.Text = GG35.Text + 1
            Else
                GG36.Text = " "
            End If
            ' Only 31-day months starting on Sunday reach the last cell, which then holds 31.
            If DATAAL1DELMESE = PUNTODIRIF Or GG36.Text = " " Or MMONTH = 2 Or MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Then
                GG37.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG36.Text < 31 Then
                GG37.Text = GG36.Text + 1
            Else
                GG37.Text = " "
            End If
            ' Compares the month box text to numbers through late-bound conversion; the name shown
            ' depends on the Spanish item being checked.
            If MMM.Text = 1 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "ENERO"
            ElseIf MMM.Text = 2 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "FEBRERO"
            ElseIf MMM.Text = 3 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "MARZO"
            ElseIf MMM.Text = 4 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "ABRIL"
            ElseIf MMM.Text = 5 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "MAYO"
            ElseIf MMM.Text = 6 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "JUNIO"
            ElseIf MMM.Text = 7 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "JULIO"
            ElseIf MMM.Text = 8 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "AGOSTO"
            ElseIf MMM.Text = 9 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "SEPTIEMBRE"
            ElseIf MMM.Text = 10 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "OCTUBRE"
            ElseIf MMM.Text = 11 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "NOVIEMBRE"
            ElseIf MMM.Text = 12 And mnuES.Checked = True Then
                MESECORRISPONDENTE = "DICIEMBRE"
            End If
            ' MeA shows the title above the grid, e.g. "FEBRERO 2021".
            MeA.Text = MESECORRISPONDENTE & " " & AAA.Text
            AD = YYEAR
            ' Easter arithmetic: GD is the year's position in the 19-year cycle and CD its
            ' century, both from integer division.
            GD = AD Mod 19
            CD = AD \ 100
            ' HD is the Gregorian epact-style value: the century corrections CD - CD\4 -
            ' (8*CD+13)\25 are added to 19*GD + 15, then reduced mod 30.
            HD = (CD - CD \ 4 - (8 * CD + 13) \ 25 + 19 * GD + 15) Mod 30
            If AD > 1582 Then
                ' From 1583 on, HD is reduced by one when it is 29, or when it is 28 and GD > 10.
                ' JD is the weekday offset. For 2000: GD = 5, CD = 20, HD = 29, ID = 28, JD = 2515
                ' Mod 7 = 2.
                ID = HD - ((HD \ 28) * (1 - (HD \ 28) * (29 \ (HD + 1)) * ((21 - GD) \ 11)))
                JD = ((AD + (AD \ 4) + ID + 2 - CD + (CD \ 4)) Mod 7)
            Else
                ' Up to 1582 the Julian form is used, with no century terms.
                ID = (19 * GD + 15) Mod 30
                JD = ((AD + (AD \ 4) + ID) Mod 7)
            End If
            LD = ID - JD
            ' LD lies between -6 and 29, so (LD + 40) \ 44 is 0 or 1 and MD is 3 for March or 4
            ' for April.
            MD = 3 + ((LD + 40) \ 44)
            ' March gives LD + 28 and April gives LD - 3. For 2000, LD = 26, MD = 4 and DayD = 23,
            ' i.e. 23 April.
            DayD = LD + 28 - (31 * (MD \ 4))
            If MD < 4 And mnuES.Checked Then
                MeseD = "MARZO"
            ElseIf MD > 3 And mnuES.Checked Then
                MeseD = "ABRIL"
            End If
            lblGP.Text = "El día de Pascua por el año " & AAA.Text & " es el:"
            lblSantaPasqua.Text = DayD & " " & MeseD
        End If
' Also reached by falling through after the normal path; acting only on error 13 (type mismatch)
' or 6 (overflow) keeps a message from appearing when no conversion failed.
ErrHandler:
        If Err.Number = 13 Or Err.Number = 6 Then
            MsgBox("Insertas una fecha válida.", MsgBoxStyle.Exclamation)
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
