' Switches the form to Italian, then turns the day, month and year typed in GGG, MMM and AAA into
' four outputs: the weekday of that date, a Monday-first grid of the whole month, the month name
' with the year, and the date of Easter for that year. Dates before 5 October 1582 are counted
' with Julian rules and dates from 15 October 1582 with Gregorian rules, and the ten days in
' between are refused. One handler does all of it in sequence on shared fields, and each grid cell
' is derived from the one before it. A conversion error at any point jumps to FINE, where bad
' input is reported.
Partial Public Class GOODTIME
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click recomputes everything from the current text of the three input boxes. Nothing is
    ''' carried over from an earlier run except what this run writes.
    ''' </summary>
    Private Sub mnuIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIT.Click
        ' Exactly one language item ends up checked. The month-name and Easter-month lookups
        ' further down only assign while mnuIT.Checked is True, and this line guarantees that for
        ' the rest of the handler.
        mnuIT.Checked = True
        mnuEN.Checked = False
        mnuDE.Checked = False
        mnuES.Checked = False
        mnuFR.Checked = False
        mnuPO.Checked = False

        lblInsdat.Text = "Inserisci una data (gg/mm/aaaa)"
        btnFind.Text = "Trova!"

        ' The headers run Monday to Sunday and line up with the first-week cells GG1 to GG7 filled
        ' below.
        MO.Text = "LU"
        TU.Text = "MA"
        WE.Text = "ME"
        TH.Text = "GI"
        FR.Text = "VE"
        SA.Text = "SA"
        SU.Text = "DO"

        mnuExit.Text = "&Esci"
        mnuLang.Text = "&Lingua"

        ' The caption uses the raw year text before any parsing, so it changes even when the date
        ' is then rejected.
        lblGP.Text = "Il giorno di Pasqua per l'anno " + AAA.Text + " è il"

        ' From here on, CShort on empty or non-numeric text (error 13) or on a number outside the
        ' Short range (error 6) jumps straight to FINE and skips all output.
        On Error GoTo FINE
        YYEAR = CShort(AAA.Text)
        MMONTH = CShort(MMM.Text)
        DDAY = CShort(GGG.Text)

        ' February 29 passes only when the year is divisible by 4 but not by 100, or is divisible
        ' by 400, or is a century year before 1583. VB's And binds tighter than Or, so each month
        ' group pairs with its own day limit.
        If YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or _
        ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
         MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11)) _
         And DDAY > 30 Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29)) _
         Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or _
         (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28)) Or _
         (MMONTH = 2 And DDAY > 29) Then
            ' A rejected date only reselects and refocuses the day field. No result label is
            ' cleared, so the previous weekday, grid and Easter date stay on screen.
            MsgBox("Inserisci una data valida!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
        Else : A = (YYEAR - 1) \ 4 : B = (YYEAR - 1) \ 100 : C = (YYEAR - 1) \ 400
            ' BISESTILE is 1 in a leap year under a mixed rule: up to 1582 every fourth year
            ' counts, centuries included, and from 1583 a century counts only when divisible by
            ' 400. So 1500 gives 1, 1700 gives 0, 1900 gives 0 and 2000 gives 1.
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

            ' D is the number of days in the year before the first of MMONTH, plus one from March
            ' onward in a leap year. For example, March 2000 gives 59 + 1 = 60.
            If MMONTH = 1 Then : D = 0
            ElseIf MMONTH = 2 Then : D = 31
            ElseIf MMONTH = 3 Then : D = 59 + BISESTILE
            ElseIf MMONTH = 4 Then : D = 90 + BISESTILE
            ElseIf MMONTH = 5 Then : D = 120 + BISESTILE
            ElseIf MMONTH = 6 Then : D = 151 + BISESTILE
            ElseIf MMONTH = 7 Then : D = 181 + BISESTILE
            ElseIf MMONTH = 8 Then : D = 212 + BISESTILE
            ElseIf MMONTH = 9 Then : D = 243 + BISESTILE
            ElseIf MMONTH = 10 Then : D = 273 + BISESTILE
            ElseIf MMONTH = 11 Then : D = 304 + BISESTILE
            ElseIf MMONTH = 12 Then : D = 334 + BISESTILE
            End If

            ' TEMPO is the day of the year. A, B and C count the earlier years divisible by 4, 100
            ' and 400, so X2 applies Gregorian leap rules and X1 applies Julian ones.
            TEMPO = D + DDAY
            X2 = YYEAR + A - B + C + TEMPO
            X1 = YYEAR + A + TEMPO - 2
            ' For 1 January 2000: A=499, B=19, C=4, TEMPO=1, so X2 = 2000+499-19+4+1 = 2485. 2485
            ' Mod 7 = 0, which means Saturday.
            RISPARZ2 = X2 Mod 7
            RISPARZ1 = X1 Mod 7

            ' Dates are compared as YYYYMMDD integers, so 5 October 1582 is 15821005. Anything
            ' below LIMITE1 takes the Julian count, anything below LIMITE2 is refused, and the
            ' rest take the Gregorian count.
            LIMITE1 = 15821005
            LIMITE2 = 15821015

            ' For 4 October 1582: TEMPO=277 and X1 = 1582+395+277-2 = 2252, whose Mod 7 is 5,
            ' Thursday. For 15 October 1582: X2 = 1582+395-15+3+288 = 2253, whose Mod 7 is 6,
            ' Friday. The weekdays run on across the gap.
            If YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE1 Then
                RISULT = RISPARZ1
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 Then
                MsgBox("A causa della riforma Gregoriana del calendario, sono inesistenti i giorni successivi al 04/10/1582 e antecedenti al 15/10/1582. Inserisci un'altra data!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                ' Exit Sub leaves before FINE, so the error block there does not show a second
                ' message.
                Exit Sub
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY <= 99991231 Then
                RISULT = RISPARZ2
            End If

            ' RISULT 0 is Saturday, and each step of one moves to the next weekday, up to 6 for
            ' Friday.
            If RISULT = 0 Then : lblGS.Text = "SABATO"
            ElseIf RISULT = 1 Then : lblGS.Text = "DOMENICA"
            ElseIf RISULT = 2 Then : lblGS.Text = "LUNEDI'"
            ElseIf RISULT = 3 Then : lblGS.Text = "MARTEDI'"
            ElseIf RISULT = 4 Then : lblGS.Text = "MERCOLEDI'"
            ElseIf RISULT = 5 Then : lblGS.Text = "GIOVEDI'"
            ElseIf RISULT = 6 Then : lblGS.Text = "VENERDI'"
            End If

            ' The same two counts are repeated for day 1 of the month, with TEMPO1 = D + 1. Their
            ' weekday decides the column where the grid starts.
            TEMPO1 = D + 1
            X2X = YYEAR + A - B + C + TEMPO1
            X1X = YYEAR + A + TEMPO1 - 2
            RISPARZ2X = X2X Mod 7
            RISPARZ1X = X1X Mod 7

            LIMITE1 = 15821005
            LIMITE2 = 15821015
            ' PUNTODIRIF marks October 1582, whose grid is built by hand: 1 to 4, then 15 to 31,
            ' with the dropped days left out.
            PUNTODIRIF = 15821001
            ' October 1582 encodes as 15821001, which is below LIMITE1, so its first day gets the
            ' Julian weekday: X1 = 1582+395+274-2 = 2249, Mod 7 = 2, Monday.
            DATAAL1DELMESE = YYEAR * 10000 + MMONTH * 100 + 1

            If DATAAL1DELMESE < LIMITE1 Then
                RISULTX = RISPARZ1X
            ElseIf DATAAL1DELMESE < LIMITE2 Then
                MsgBox("A causa della riforma Gregoriana del calendario, sono inesistenti i giorni successivi al 04/10/1582 e antecedenti al 15/10/1582. Inserisci un'altra data!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < 99991231 Then
                RISULTX = RISPARZ2X
            End If

            'PROSSIMO 1° DEL MESE e giorni seguenti
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG1.Text = CStr(1)
            ElseIf RISULTX = 2 Then
                GG1.Text = CStr(1)
            Else : GG1.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG2.Text = CStr(2)
            ElseIf RISULTX = 3 Then
                GG2.Text = CStr(1)
            ElseIf GG1.Text = " " Then
                GG2.Text = " "
            Else : GG2.Text = CStr(CDbl(GG1.Text) + 1)
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG3.Text = CStr(3)
            ElseIf RISULTX = 4 Then
                GG3.Text = CStr(1)
            ElseIf GG2.Text = " " Then
                GG3.Text = " "
            Else : GG3.Text = CStr(CDbl(GG2.Text) + 1)
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG4.Text = CStr(4)
            ElseIf RISULTX = 5 Then
                GG4.Text = CStr(1)
            ElseIf GG3.Text = " " Then
                GG4.Text = " "
            Else : GG4.Text = CStr(CDbl(GG3.Text) + 1)
            End If
            ' In October 1582 the Friday cell stays blank because 5 October does not exist. GG6
            ' and GG7 then come out blank too, because RISULTX is 2 and GG5 is blank.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG5.Text = " "
            ElseIf RISULTX = 6 Then
                GG5.Text = CStr(1)
            ElseIf GG4.Text = " " Then
                GG5.Text = " "
            Else : GG5.Text = CStr(CDbl(GG4.Text) + 1)
            End If
            If RISULTX = 0 Then
                GG6.Text = CStr(1)
            ElseIf GG5.Text = " " Then
                GG6.Text = " "
            Else : GG6.Text = CStr(CDbl(GG5.Text) + 1)
            End If
            If RISULTX = 1 Then
                GG7.Text = CStr(1)
            ElseIf GG6.Text = " " Then
                GG7.Text = " "
            Else : GG7.Text = CStr(CDbl(GG6.Text) + 1)
            End If

            ' From GG8 onward, every cell holds a number except in October 1582. There the second
            ' week is blank Monday to Thursday and resumes with 15 in GG12, the Friday, so 15 to
            ' 31 fill GG12 to GG28.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG8.Text = " "
            Else : GG8.Text = CStr(CDbl(GG7.Text) + 1)
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG9.Text = " "
            Else : GG9.Text = CStr(CDbl(GG8.Text) + 1)
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG10.Text = " "
            Else : GG10.Text = CStr(CDbl(GG9.Text) + 1)
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG11.Text = " "
            Else : GG11.Text = CStr(CDbl(GG10.Text) + 1)
            End If

            If DATAAL1DELMESE = PUNTODIRIF Then 'PROSSIMO 15
                GG12.Text = CStr(15)
            Else : GG12.Text = CStr(CDbl(GG11.Text) + 1)
            End If
            ' Outside October 1582, GG28 ranges from 22, when day 1 is a Sunday, to 28, when it is
            ' a Monday. So GG13 to GG28 can never run past the end of any month and need no length
            ' check.
            GG13.Text = CStr(CDbl(GG12.Text) + 1)
            GG14.Text = CStr(CDbl(GG13.Text) + 1)
            GG15.Text = CStr(CDbl(GG14.Text) + 1)
            GG16.Text = CStr(CDbl(GG15.Text) + 1)
            GG17.Text = CStr(CDbl(GG16.Text) + 1)
            GG18.Text = CStr(CDbl(GG17.Text) + 1)
            GG19.Text = CStr(CDbl(GG18.Text) + 1)
            GG20.Text = CStr(CDbl(GG19.Text) + 1)
            GG21.Text = CStr(CDbl(GG20.Text) + 1)
            GG22.Text = CStr(CDbl(GG21.Text) + 1)
            GG23.Text = CStr(CDbl(GG22.Text) + 1)

            GG24.Text = CStr(CDbl(GG23.Text) + 1)
            GG25.Text = CStr(CDbl(GG24.Text) + 1)
            GG26.Text = CStr(CDbl(GG25.Text) + 1)
            GG27.Text = CStr(CDbl(GG26.Text) + 1)
            GG28.Text = CStr(CDbl(GG27.Text) + 1)

            If DATAAL1DELMESE = PUNTODIRIF Then 'PROSSIMO 29
                GG29.Text = " "
            Else
                ' GG29 gets a number in every month except a common-year February whose GG28
                ' already reached 28. The leap test here restates the BISESTILE rule.
                If (MMONTH = 4) Or (MMONTH = 6) Or (MMONTH = 9) Or (MMONTH = 11) Or _
                (MMONTH = 1) Or (MMONTH = 3) Or (MMONTH = 5) Or (MMONTH = 7) Or _
                (MMONTH = 8) Or (MMONTH = 10) Or (MMONTH = 12) Or _
                ((MMONTH = 2) And (((YYEAR Mod 100 = 0) And (YYEAR Mod 400 = 0)) Or _
                ((YYEAR Mod 100 = 0) And (YYEAR Mod 400 > 0) And (YYEAR < 1583)) Or _
                ((YYEAR Mod 100 > 0) And (YYEAR Mod 4 = 0)))) Then
                    GG29.Text = CStr(CDbl(GG28.Text) + 1)
                ElseIf (MMONTH = 2) And (CDbl(GG28.Text) < 28) Then
                    GG29.Text = CStr(CDbl(GG28.Text) + 1)
                Else : GG29.Text = " "
                End If
            End If

            ' From GG30 on, a cell turns blank as soon as its predecessor is blank. Otherwise it
            ' gets a number only while the predecessor is below the month's length: 31, 30, or 29
            ' or 28 for February. For February 2000, day 1 is a Tuesday, so GG2=1, GG28=27,
            ' GG29=28 and GG30=29, and GG31 is blank.
            If (DATAAL1DELMESE = PUNTODIRIF) Or (GG29.Text = " ") Then 'PROSSIMO 30
                GG30.Text = " "
            ElseIf (MMONTH = 4) Or (MMONTH = 6) Or (MMONTH = 9) Or (MMONTH = 11) Or _
            (MMONTH = 1) Or (MMONTH = 3) Or (MMONTH = 5) Or (MMONTH = 7) Or _
            (MMONTH = 8) Or (MMONTH = 10) Or (MMONTH = 12) Or _
            (((MMONTH = 2) And (BISESTILE = 1)) And (CDbl(GG29.Text) < 29)) Or _
            (((MMONTH = 2) And (BISESTILE = 0)) And (CDbl(GG29.Text) < 28)) Then
                GG30.Text = CStr(CDbl(GG29.Text) + 1)
            Else : GG30.Text = " "
            End If

            ' GG31 to GG35 repeat the same month-length limits. Once a month's last day is placed,
            ' every later cell goes blank through the blank-predecessor test.
            If (DATAAL1DELMESE = PUNTODIRIF) Or (GG30.Text = " ") Then 'PROSSIMO 31
                GG31.Text = " "
            ElseIf (MMONTH = 1) Or (MMONTH = 3) Or (MMONTH = 5) Or (MMONTH = 7) Or _
            (MMONTH = 8) Or (MMONTH = 10) Or (MMONTH = 12) Or (((MMONTH = 4) Or _
            (MMONTH = 6) Or (MMONTH = 9) Or (MMONTH = 11)) And (CDbl(GG30.Text) < 30)) Or _
            ((MMONTH = 2) And (((YYEAR Mod 100 = 0) And (YYEAR Mod 400 = 0)) Or _
            ((YYEAR Mod 100 = 0) And (YYEAR Mod 400 > 0) And (YYEAR < 1583)) Or _
            ((YYEAR Mod 100 > 0) And (YYEAR Mod 4 = 0))) And (CDbl(GG30.Text) < 29)) Or _
            ((MMONTH = 2) And ((YYEAR Mod 100 > 0) And (YYEAR Mod 4 = 0)) And (CDbl(GG30.Text) < 28)) Or _
            ((MMONTH = 2) And (CDbl(GG30.Text) < 28)) Then
                GG31.Text = CStr(CDbl(GG30.Text) + 1)
            Else : GG31.Text = " "
            End If

            If (DATAAL1DELMESE = PUNTODIRIF) Or (GG31.Text = " ") Then 'PROSSIMO 1° del mese successivo
                GG32.Text = " "
            ElseIf ((MMONTH = 1) Or (MMONTH = 3) Or (MMONTH = 5) Or (MMONTH = 7) Or _
            (MMONTH = 8) Or (MMONTH = 10) Or (MMONTH = 12)) And (CDbl(GG31.Text) < 31) Or _
            ((MMONTH = 4) Or (MMONTH = 6) Or (MMONTH = 9) Or (MMONTH = 11)) And _
            (CDbl(GG31.Text) < 30) Or ((MMONTH = 2) And (((YYEAR Mod 100 = 0) And _
            (YYEAR Mod 400 = 0)) Or ((YYEAR Mod 100 = 0) And (YYEAR Mod 400 > 0) And _
            (YYEAR < 1583)) Or ((YYEAR Mod 100 > 0) And (YYEAR Mod 4 = 0))) And _
            (CDbl(GG31.Text) < 29)) Or ((MMONTH = 2) And ((YYEAR Mod 100 > 0) And _
            (YYEAR Mod 4 = 0)) And (CDbl(GG31.Text) < 28)) Or _
            ((MMONTH = 2) And (CDbl(GG31.Text) < 28)) Then
                GG32.Text = CStr(CDbl(GG31.Text) + 1)
            Else : GG32.Text = " "
            End If

            If (DATAAL1DELMESE = PUNTODIRIF) Or (GG32.Text = " ") Then 'PROSSIMO 2° del mese successivo
                GG33.Text = " "
            ElseIf ((MMONTH = 1) Or (MMONTH = 3) Or (MMONTH = 5) Or (MMONTH = 7) Or _
            (MMONTH = 8) Or (MMONTH = 10) Or (MMONTH = 12)) And (CDbl(GG32.Text) < 31) Or _
            ((MMONTH = 4) Or (MMONTH = 6) Or (MMONTH = 9) Or (MMONTH = 11)) And _
            (CDbl(GG32.Text) < 30) Or ((MMONTH = 2) And (((YYEAR Mod 100 = 0) And _
            (YYEAR Mod 400 = 0)) Or ((YYEAR Mod 100 = 0) And (YYEAR Mod 400 > 0) And _
            (YYEAR < 1583)) Or ((YYEAR Mod 100 > 0) And (YYEAR Mod 4 = 0))) And _
            (CDbl(GG32.Text) < 29)) Or ((MMONTH = 2) And ((YYEAR Mod 100 > 0) And _
            (YYEAR Mod 4 = 0)) And (CDbl(GG32.Text) < 28)) Or _
            ((MMONTH = 2) And (CDbl(GG32.Text) < 28)) Then
                GG33.Text = CStr(CDbl(GG32.Text) + 1)
            Else : GG33.Text = " "
            End If

            If (DATAAL1DELMESE = PUNTODIRIF) Or (GG33.Text = " ") Then 'PROSSIMO 3° del mese successivo
                GG34.Text = " "
            ElseIf ((MMONTH = 1) Or (MMONTH = 3) Or (MMONTH = 5) Or (MMONTH = 7) Or _
            (MMONTH = 8) Or (MMONTH = 10) Or (MMONTH = 12)) And (CDbl(GG33.Text) < 31) Or _
            ((MMONTH = 4) Or (MMONTH = 6) Or (MMONTH = 9) Or (MMONTH = 11)) And _
            (CDbl(GG33.Text) < 30) Or ((MMONTH = 2) And (((YYEAR Mod 100 = 0) And _
            (YYEAR Mod 400 = 0)) Or ((YYEAR Mod 100 = 0) And (YYEAR Mod 400 > 0) And _
            (YYEAR < 1583)) Or ((YYEAR Mod 100 > 0) And (YYEAR Mod 4 = 0))) And _
            (CDbl(GG33.Text) < 29)) Or ((MMONTH = 2) And ((YYEAR Mod 100 > 0) And _
            (YYEAR Mod 4 = 0)) And (CDbl(GG33.Text) < 28)) Or _
            ((MMONTH = 2) And (CDbl(GG33.Text) < 28)) Then
                GG34.Text = CStr(CDbl(GG33.Text) + 1)
            Else : GG34.Text = " "
            End If

            If (DATAAL1DELMESE = PUNTODIRIF) Or (GG34.Text = " ") Then 'PROSSIMO 4° del mese successivo
                GG35.Text = " "
            ElseIf ((MMONTH = 1) Or (MMONTH = 3) Or (MMONTH = 5) Or (MMONTH = 7) Or _
            (MMONTH = 8) Or (MMONTH = 10) Or (MMONTH = 12)) And (CDbl(GG34.Text) < 31) Or _
            ((MMONTH = 4) Or (MMONTH = 6) Or (MMONTH = 9) Or (MMONTH = 11)) And _
            (CDbl(GG34.Text) < 30) Or ((MMONTH = 2) And (((YYEAR Mod 100 = 0) And _
            (YYEAR Mod 400 = 0)) Or ((YYEAR Mod 100 = 0) And (YYEAR Mod 400 > 0) And _
            (YYEAR < 1583)) Or ((YYEAR Mod 100 > 0) And (YYEAR Mod 4 = 0))) And _
            (CDbl(GG34.Text) < 29)) Or ((MMONTH = 2) And ((YYEAR Mod 100 > 0) And _
            (YYEAR Mod 4 = 0)) And (CDbl(GG34.Text) < 28)) Or _
            ((MMONTH = 2) And (CDbl(GG34.Text) < 28)) Then
                GG35.Text = CStr(CDbl(GG34.Text) + 1)
            Else : GG35.Text = " "
            End If

            ' February never reaches the sixth week, so it is excluded from GG36 outright. A
            ' 30-day month only fills GG36 when day 1 is a Sunday, because GG36 then holds 30.
            If (DATAAL1DELMESE = PUNTODIRIF) Or (GG35.Text = " ") Or (MMONTH = 2) Then 'PROSSIMO 5° del mese successivo
                GG36.Text = " "
            ElseIf ((MMONTH = 1) Or (MMONTH = 3) Or (MMONTH = 5) Or (MMONTH = 7) Or _
            (MMONTH = 8) Or (MMONTH = 10) Or (MMONTH = 12)) And (CDbl(GG35.Text) < 31) Or _
            ((MMONTH = 4) Or (MMONTH = 6) Or (MMONTH = 9) Or (MMONTH = 11)) And (CDbl(GG35.Text) < 30) Then
                GG36.Text = CStr(CDbl(GG35.Text) + 1)
            Else : GG36.Text = " "
            End If

            ' GG37, the sixth Sunday, is needed only by a 31-day month starting on a Sunday, where
            ' GG36 holds 30 and GG37 gets 31.
            If (DATAAL1DELMESE = PUNTODIRIF) Or (GG36.Text = " ") Or (MMONTH = 2) Or (MMONTH = 4) Or (MMONTH = 6) Or _
            (MMONTH = 9) Or (MMONTH = 11) Then 'PROSSIMO 6° del mese successivo
                GG37.Text = " "
            ElseIf ((MMONTH = 1) Or (MMONTH = 3) Or (MMONTH = 5) Or (MMONTH = 7) Or _
            (MMONTH = 8) Or (MMONTH = 10) Or (MMONTH = 12)) And (CDbl(GG36.Text) < 31) Then
                GG37.Text = CStr(CDbl(GG36.Text) + 1)
            Else : GG37.Text = " "
            End If

            ' The month number is read again from MMM.Text, which holds the same value already
            ' parsed into MMONTH. The Italian condition always holds in this handler.
            If CDbl(MMM.Text) = 1 And mnuIT.Checked Then
                MESECORRISPONDENTE = "GENNAIO"
            ElseIf CDbl(MMM.Text) = 2 And mnuIT.Checked Then
                MESECORRISPONDENTE = "FEBBRAIO"
            ElseIf CDbl(MMM.Text) = 3 And mnuIT.Checked Then
                MESECORRISPONDENTE = "MARZO"
            ElseIf CDbl(MMM.Text) = 4 And mnuIT.Checked Then
                MESECORRISPONDENTE = "APRILE"
            ElseIf CDbl(MMM.Text) = 5 And mnuIT.Checked Then
                MESECORRISPONDENTE = "MAGGIO"
            ElseIf CDbl(MMM.Text) = 6 And mnuIT.Checked Then
                MESECORRISPONDENTE = "GIUGNO"
            ElseIf CDbl(MMM.Text) = 7 And mnuIT.Checked Then
                MESECORRISPONDENTE = "LUGLIO"
            ElseIf CDbl(MMM.Text) = 8 And mnuIT.Checked Then
                MESECORRISPONDENTE = "AGOSTO"
            ElseIf CDbl(MMM.Text) = 9 And mnuIT.Checked Then
                MESECORRISPONDENTE = "SETTEMBRE"
            ElseIf CDbl(MMM.Text) = 10 And mnuIT.Checked Then
                MESECORRISPONDENTE = "OTTOBRE"
            ElseIf CDbl(MMM.Text) = 11 And mnuIT.Checked Then
                MESECORRISPONDENTE = "NOVEMBRE"
            ElseIf CDbl(MMM.Text) = 12 And mnuIT.Checked Then
                MESECORRISPONDENTE = "DICEMBRE"
            End If

            ' The heading joins the month name with the year exactly as typed, not the parsed
            ' YYEAR.
            MeA.Text = MESECORRISPONDENTE & " " & AAA.Text


            '###################################################################
            'QUESTA PARTE SERVE A DETERMINARE LA DATA DI PASQUA DEL ANNO IN OGGETTO
            'CON LOGICA PROPRIA E NON INSERENDOSI NEL SOLCO DI TUTTO IL RESTO DEL
            'PROGRAMM A. DIFATTI LAVORARE SU DUE PROGRAMMI DIVERSI E' VENUTO 
            'NATURALE E LOGICAMENTE NON E' ERRATO. PASSIAMO OLTRE.

            AD = YYEAR
            ' AD is the year. GD is its position in a 19-year cycle and CD its century. HD is a
            ' Mod 30 value built from both and is used only in the Gregorian branch.
            GD = AD Mod 19
            CD = AD \ 100
            HD = (CD - CD \ 4 - (8 * CD + 13) \ 25 + 19 * GD + 15) Mod 30

            ' Years after 1582 take the Gregorian formulas with century corrections. Years up to
            ' 1582 take the Julian ones, which ignore HD and CD.
            If AD > 1582 Then
                ID = HD - ((HD \ 28) * (1 - ((HD \ 28) * (29 \ (HD + 1))) * ((21 - GD) \ 11)))
                JD = ((AD + (AD \ 4) + ID + 2 - CD + (CD \ 4)) Mod 7)
            Else
                ID = (19 * GD + 15) Mod 30
                JD = (AD + (AD \ 4) + ID) Mod 7
            End If

            ' In March DayD is 28 + LD. Once LD reaches 4, MD becomes 4 and 31 is subtracted, so
            ' LD = 4 gives 1 April. For 2000: GD=5, CD=20, HD=29, ID=28, JD = 2515 Mod 7 = 2,
            ' LD=26, MD=4, DayD = 26+28-31 = 23, giving 23 April.
            LD = ID - JD
            MD = 3 + (LD + 40) \ 44
            DayD = LD + 28 - 31 * (MD \ 4)

            ' MeseD is assigned only while the Italian item is checked, which is always the case
            ' here, so MD alone picks the month name.
            If MD < 4 And mnuIT.Checked = True Then
                MeseD = "MARZO"
            ElseIf MD > 3 And mnuIT.Checked = True Then
                MeseD = "APRILE"
            End If

            lblGP.Text = "Il giorno di Pasqua per l'anno " + AAA.Text + " è il"
            ' DayD is a number and is joined to the month name with &, so the label shows text
            ' like "23 APRILE".
            lblSantaPasqua.Text = DayD & " " & MeseD

            '###################################################################
        End If
FINE:
        ' FINE is also reached after a normal run, when Err.Number is 0. Only 13, a type mismatch
        ' from non-numeric text, and 6, an overflow, show the message and select all three fields.
        ' Any other error ends the handler without a message.
        If Err.Number = 13 Or Err.Number = 6 Then
            ' Unlike the validation message above, this path selects the full text of all three
            ' input fields, but focus goes only to the day field.
            MsgBox("Inserisci una data valida!", MsgBoxStyle.Exclamation)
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
