Option Explicit On
Partial Public Class GOODTIME : Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads the day, month and year from GGG, MMM and AAA and checks the date. It then fills the
    ''' weekday label, the grid GG1 to GG37, the month caption and the Easter date, in the language
    ''' whose menu item is checked.
    ''' </summary>
    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        ' Errors from here on jump to FINE. CShort raises error 13 for empty or non-numeric text
        ' and error 6 for a number past the Short range, which FINE reports. Decimal text is
        ' rounded, so a day typed as 3.6 becomes 4.
        On Error GoTo FINE
        'Inizio giusto

        YYEAR = CShort(AAA.Text)
        ' The year was converted just above, so a bad year jumps to FINE before MMONTH and DDAY
        ' are read. They keep values from an earlier click, but nothing after FINE reads them.
        ' CShort rounds a half to the even number, so a month typed as 2.5 becomes 2.
        MMONTH = CShort(MMM.Text)
        ' The day is read last, so all three fields must convert before any range test runs.
        DDAY = CShort(GGG.Text)
        ' The six branches repeat one date test and differ only in their message, so a change to
        ' the rule must go into every copy. February allows day 29 only when the year divides by
        ' 400, or by 4 but not by 100, or is a century year before 1583 (Julian).
        If mnuIT.Checked = True And (YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 And DDAY > 29) Or (MMONTH = 2 And DDAY > 29)) Then
            ' The six tests run in menu order: Italian, English, German, Spanish, French,
            ' Portuguese. Each needs its own item checked, so the first checked item that also
            ' finds the date invalid picks the message. For 29/02/1900 the century term after 1582
            ' rejects the date. 29/02/1500 passes because no term rejects a century year before
            ' 1583.
            MsgBox("Devi inserire una data valida!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            ' Only the day box is selected and focused here. Control then leaves the If, runs the
            ' selection code after it and reaches FINE with no error number, so no second message
            ' appears.
            GGG.Focus()
            ' The handler target stays FINE, the same label set at the top.
            On Error GoTo FINE
        ElseIf mnuEN.Checked = True And (YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 And DDAY > 29) Or (MMONTH = 2 And DDAY > 29)) Then
            ' English text for the same rejection. The range test in this condition must stay
            ' identical to the Italian one above it.
            MsgBox("Insert a valid date!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            On Error GoTo FINE
        ElseIf mnuDE.Checked = True And (YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 And DDAY > 29) Or (MMONTH = 2 And DDAY > 29)) Then
            ' German message. The test before it is the same expression again, so a date the
            ' Italian test would reject is rejected here too when German is checked.
            MsgBox("Gib ein gültiges Datum ein!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            On Error GoTo FINE
        ElseIf mnuES.Checked = True And (YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 And DDAY > 29) Or (MMONTH = 2 And DDAY > 29)) Then
            ' Spanish message, worded differently from the Spanish text FINE shows when a field
            ' does not convert.
            MsgBox("Insertas una fecha válida.", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            On Error GoTo FINE
        ElseIf mnuFR.Checked = True And (YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 And DDAY > 29) Or (MMONTH = 2 And DDAY > 29)) Then
            ' French message. The focus and selection steps that follow match every other branch.
            MsgBox("Tape une date valide!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            On Error GoTo FINE
        ElseIf mnuPO.Checked = True And (YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 And DDAY > 29) Or (MMONTH = 2 And DDAY > 29)) Then
            ' Portuguese message, last in the menu order these tests use.
            MsgBox("Insere uma data válida!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            On Error GoTo FINE
        Else
            'ottenimento giorno della settimana
            On Error GoTo FINE
            'giorno esatto dell'anno di riferimento
            A = (YYEAR - 1) \ 4
            ' A, B and C count the multiples of 4, 100 and 400 among the years 1 to YYEAR - 1. A -
            ' B + C is then the number of Gregorian leap years before YYEAR, while A alone is the
            ' Julian count. For 1583 that gives 395, 15 and 3.
            B = (YYEAR - 1) \ 100
            C = (YYEAR - 1) \ 400
            'determinazione anno bisestile
            If YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 Then
                ' Century years divisible by 400, such as 2000, are leap under both rules.
                BISESTILE = 1
            ElseIf YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583 Then
                ' Before 1583 a century year such as 1500 is still leap, as in the Julian
                ' calendar, so February of that year gets 29 days in D and in the grid.
                BISESTILE = 1
            ElseIf YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR > 1582 Then
                ' From 1583 on, a century year not divisible by 400, such as 1900, has 28 days in
                ' February.
                BISESTILE = 0
            ElseIf YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 Then
                ' Every other year divisible by 4, such as 2024, is leap. The remaining years,
                ' such as 2023, fall to the Else.
                BISESTILE = 1
            Else
                BISESTILE = 0
            End If
            'giorni intercorsi nell'anno di riferimento prima del mese di riferimento
            If MMONTH = 1 Then
                ' D counts the days in the months before MMONTH, so D + DDAY is the day of the
                ' year. 1 March 2024 gives 60 + 1 = 61.
                D = 0
            ElseIf MMONTH = 2 Then
                D = 31
            ElseIf MMONTH = 3 Then
                ' From March on the total includes February, so BISESTILE adds the leap day here
                ' and in every later month.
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
                ' 334 is the sum of the eleven months before December in a common year, 365 - 31.
                D = 334 + BISESTILE
            End If
            'confezionamento pacco
            TEMPO = D + DDAY
            ' Gregorian weekday count: 0 is Saturday, 1 Sunday, up to 6 for Friday. For 1 January
            ' 2000, A is 499, B 19, C 4 and TEMPO 1, so X2 is 2485, which is 0 Mod 7, a Saturday.
            X2 = (YYEAR + A - B + C + TEMPO)
            ' The Julian count drops the century terms B and C and subtracts 2, which puts 4 and
            ' 15 October 1582 on consecutive weekdays. For 4 October 1582: 1582 + 395 + 277 - 2 is
            ' 2252, 5 Mod 7, a Thursday. X2 for 15 October 1582 is 2253, 6 Mod 7, a Friday.
            X1 = ((YYEAR + A + TEMPO) - 2)
            ' Both counts are reduced for every date, though only one is used below. For years
            ' from 1 on neither count is negative, so each remainder lies in 0..6 and maps
            ' straight to a day name.
            RISPARZ2 = X2 Mod 7
            RISPARZ1 = X1 Mod 7
            ' Dates compare as a YYYYMMDD number, so 4 October 1582 is 15821004. Dates below
            ' LIMITE1 use the Julian count and dates from LIMITE2 on use the Gregorian one. The
            ' ten days in between get the reform message instead.
            LIMITE1 = 15821005
            LIMITE2 = 15821015
            If YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE1 Then
                ' Dates before 5 October 1582, including every earlier year, take the Julian
                ' weekday.
                RISULT = RISPARZ1
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 And mnuIT.Checked = True Then
                ' The reform message is picked by the same language items as the range test, and
                ' each of these branches leaves the Sub at once.
                MsgBox("A causa della riforma Gregoriana del calendario, sono inesistenti i giorni successivi al 04/10/1582 e antecedenti al 15/10/1582. Inserisci un'altra data!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                ' Exit Sub returns before the grid, the month caption and the Easter label are
                ' written, so they keep the previous result. The selection code after End If does
                ' not run either.
                Exit Sub
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 And mnuEN.Checked = True Then
                ' English reform message, matched only for dates from 15821005 to 15821014.
                MsgBox("Because of the Gregorian reform of the calendar, the days between 04/10/1582 and 15/10/1582 do not exist. Insert another date!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                Exit Sub
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 And mnuDE.Checked = True Then
                MsgBox("Wegen der Gregorianischen Reform des Kalenders, existieren nicht die Tage, die nach dem Datum 04/10/1582 folgen und diejenigen, die vor dem Datum 15/10/1582 sind. Gib ein anderes Datum ein!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                Exit Sub
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 And mnuES.Checked = True Then
                MsgBox("¡A causa de la reforma Gregoriana del calendario, son inexistentes los días siguientes del 04/10/1582 y antecedentes al 15/10/1582. - Insertas una otra fecha!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                Exit Sub
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 And mnuFR.Checked = True Then
                MsgBox("Du fait de la réforme grégorienne du calendrier, les jours qui suivent le 04/10/1582 et n'existent pas de même que ceux qui précèdent le 15/10/1582. Tape une autre date!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                Exit Sub
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 And mnuPO.Checked = True Then
                ' Portuguese text, the last language tested for the skipped days.
                MsgBox("Por causa da reforma Gregoriana, não esistem os dias sucessivos ao 4/10/1582 e antecedentes ao 15/10/1582. Insere outra data!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                Exit Sub
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY <= 99991231 Then
                ' Any date that passed the range test is at most 99991231. So this branch holds
                ' for every date from 15 October 1582 on, and RISULT is set before the lookup.
                RISULT = RISPARZ2
            End If
            'ora siamo pronti ad attribuire i 7 giorni della settimana
            If RISULT = 0 And mnuIT.Checked = True Then
                ' The lookup tries all seven remainders for Italian, then for each later language,
                ' so with English checked it passes seven Italian tests first. Only the branch
                ' whose remainder and checked item both match writes lblGS.
                lblGS.Text = "SABATO"
            ElseIf RISULT = 1 And mnuIT.Checked = True Then
                lblGS.Text = "DOMENICA"
            ElseIf RISULT = 2 And mnuIT.Checked = True Then
                lblGS.Text = "LUNEDI'"
            ElseIf RISULT = 3 And mnuIT.Checked = True Then
                lblGS.Text = "MARTEDI'"
            ElseIf RISULT = 4 And mnuIT.Checked = True Then
                lblGS.Text = "MERCOLEDI'"
            ElseIf RISULT = 5 And mnuIT.Checked = True Then
                lblGS.Text = "GIOVEDI'"
            ElseIf RISULT = 6 And mnuIT.Checked = True Then
                lblGS.Text = "VENERDI'"
            ElseIf RISULT = 0 And mnuEN.Checked = True Then
                ' English names start here, again from 0 for Saturday to 6 for Friday.
                lblGS.Text = "SATURDAY"
            ElseIf RISULT = 1 And mnuEN.Checked = True Then
                lblGS.Text = "SUNDAY"
            ElseIf RISULT = 2 And mnuEN.Checked = True Then
                lblGS.Text = "MONDAY"
            ElseIf RISULT = 3 And mnuEN.Checked = True Then
                lblGS.Text = "TUESDAY"
            ElseIf RISULT = 4 And mnuEN.Checked = True Then
                lblGS.Text = "WEDNESDAY"
            ElseIf RISULT = 5 And mnuEN.Checked = True Then
                lblGS.Text = "THURSDAY"
            ElseIf RISULT = 6 And mnuEN.Checked = True Then
                lblGS.Text = "FRIDAY"
            ElseIf RISULT = 0 And mnuDE.Checked = True Then
                ' German block, in the same remainder order.
                lblGS.Text = "SAMSTAG"
            ElseIf RISULT = 1 And mnuDE.Checked = True Then
                lblGS.Text = "SONNTAG"
            ElseIf RISULT = 2 And mnuDE.Checked = True Then
                lblGS.Text = "MONTAG"
            ElseIf RISULT = 3 And mnuDE.Checked = True Then
                lblGS.Text = "DIENSTAG"
            ElseIf RISULT = 4 And mnuDE.Checked = True Then
                lblGS.Text = "MITTWOCH"
            ElseIf RISULT = 5 And mnuDE.Checked = True Then
                lblGS.Text = "DONNERSTAG"
            ElseIf RISULT = 6 And mnuDE.Checked = True Then
                lblGS.Text = "FREITAG"
            ElseIf RISULT = 0 And mnuES.Checked = True Then
                lblGS.Text = "SABADO"
            ElseIf RISULT = 1 And mnuES.Checked = True Then
                lblGS.Text = "DOMINGO"
            ElseIf RISULT = 2 And mnuES.Checked = True Then
                lblGS.Text = "LUNES"
            ElseIf RISULT = 3 And mnuES.Checked = True Then
                lblGS.Text = "MARTES"
            ElseIf RISULT = 4 And mnuES.Checked = True Then
                lblGS.Text = "MIERCOLES"
            ElseIf RISULT = 5 And mnuES.Checked = True Then
                lblGS.Text = "JUEVES"
            ElseIf RISULT = 6 And mnuES.Checked = True Then
                lblGS.Text = "VIERNES"
            ElseIf RISULT = 0 And mnuFR.Checked = True Then
                lblGS.Text = "SAMEDI"
            ElseIf RISULT = 1 And mnuFR.Checked = True Then
                lblGS.Text = "DIMANCHE"
            ElseIf RISULT = 2 And mnuFR.Checked = True Then
                lblGS.Text = "LUNDI"
            ElseIf RISULT = 3 And mnuFR.Checked = True Then
                lblGS.Text = "MARDI"
            ElseIf RISULT = 4 And mnuFR.Checked = True Then
                lblGS.Text = "MERCREDI"
            ElseIf RISULT = 5 And mnuFR.Checked = True Then
                lblGS.Text = "JEUDI"
            ElseIf RISULT = 6 And mnuFR.Checked = True Then
                lblGS.Text = "VENDREDI"
            ElseIf RISULT = 0 And mnuPO.Checked = True Then
                lblGS.Text = "SABADO"
            ElseIf RISULT = 1 And mnuPO.Checked = True Then
                lblGS.Text = "DOMINGO"
            ElseIf RISULT = 2 And mnuPO.Checked = True Then
                lblGS.Text = "SEGUNDA-FEIRA"
            ElseIf RISULT = 3 And mnuPO.Checked = True Then
                lblGS.Text = "TERÇA-FEIRA"
            ElseIf RISULT = 4 And mnuPO.Checked = True Then
                lblGS.Text = "QUARTA-FEIRA"
            ElseIf RISULT = 5 And mnuPO.Checked = True Then
                lblGS.Text = "QUINTA-FEIRA"
            ElseIf RISULT = 6 And mnuPO.Checked = True Then
                lblGS.Text = "SEXTA-FEIRA"
            End If
            'FINE del giorno di riferimento

            On Error GoTo FINE
            'inizio del primo giorno del mese di riferimento
            'giorni intercorsi nell'anno di riferimento prima del mese di riferimento
            TEMPO1 = D + 1
            ' This repeats the weekday count for day 1 of the same month, reusing A, B, C and D
            ' from the chosen date. RISULTX then picks the grid column for day 1.
            X2X = (YYEAR + A - B + C + TEMPO1)
            ' Same Julian count as X1, with TEMPO1 in place of TEMPO. For October 1582 it is 1582
            ' + 395 + 274 - 2 = 2249, which is 2 Mod 7, a Monday.
            X1X = ((YYEAR + A + TEMPO1) - 2)
            RISPARZ2X = X2X Mod 7
            RISPARZ1X = X1X Mod 7
            ' LIMITE1 and LIMITE2 get the same values already set for the chosen date.
            LIMITE1 = 15821005
            LIMITE2 = 15821015
            ' PUNTODIRIF is 1 October 1582, the one month whose grid skips the days removed by the
            ' reform.
            PUNTODIRIF = 15821001
            ' The first of the month as YYYYMMDD. Any date in October 1582, including 15 October,
            ' gives 15821001, so the whole month takes the fixed layout below.
            DATAAL1DELMESE = (YYEAR * 10000) + (MMONTH * 100) + 1
            ' For October 1582, DATAAL1DELMESE is 15821001, which is below LIMITE1, so the month's
            ' first day gets the Julian weekday: Monday.
            If DATAAL1DELMESE < LIMITE1 Then
                RISULTX = RISPARZ1X
            ElseIf DATAAL1DELMESE < LIMITE2 And mnuIT.Checked = True Then
                MsgBox("A causa della riforma Gregoriana del calendario, sono inesistenti i giorni successivi al 04/10/1582 e antecedenti al 15/10/1582. Inserisci un'altra data!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < LIMITE2 And mnuEN.Checked = True Then
                MsgBox("Because of the Gregorian reform of the calendar, the days between 04/10/1582 and 15/10/1582 do not exist. Insert another date!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < LIMITE2 And mnuDE.Checked = True Then
                MsgBox("Wegen der Gregorianischen Reform des Kalenders, existieren nicht die Tage, die nach dem Datum 04/10/1582 folgen und diejenigen, die vor dem Datum 15/10/1582 sind. Gib ein anderes Datum ein!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < LIMITE2 And mnuES.Checked = True Then
                MsgBox("¡A causa de la reforma Gregoriana del calendario, son inexistentes los días siguientes del 04/10/1582 y antecedentes al 15/10/1582. - Insertas una otra fecha!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < LIMITE2 And mnuFR.Checked = True Then
                MsgBox("Du fait de la réforme grégorienne du calendrier, les jours qui suivent le 04/10/1582 et n'existent pas de même que ceux qui précèdent le 15/10/1582. Tape une autre date!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < LIMITE2 And mnuPO.Checked = True Then
                MsgBox("Por causa da reforma Gregoriana, não esistem os dias sucessivos ao 4/10/1582 e antecedentes ao 15/10/1582. Insere outra data!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < 99991231 Then
                ' The first of any month up to December 9999 is at most 99991201, so every month
                ' from November 1582 on gets the Gregorian weekday here.
                RISULTX = RISPARZ2X
            End If

            ' Grid columns run Monday to Sunday: GG1 gets day 1 when RISULTX is 2 (Monday), and
            ' GG7 gets it when RISULTX is 1 (Sunday). October 1582 has a fixed layout: days 1 to 4
            ' in GG1 to GG4, then blanks up to GG11. GG12 holds 15, on the Friday of row two, and
            ' 16 to 31 follow through GG28.
            If DATAAL1DELMESE = PUNTODIRIF Then
                ' For October 1582 both tests put 1 in GG1, since its first day is a Monday under
                ' the Julian count. The first test also fixes 2, 3 and 4 in the next three cells.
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
                ' + between the text and 1 converts the text to a number, so "1" + 1 stores 2 as
                ' text. Each later cell follows the one before it this way.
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
                ' For a month starting on Thursday (RISULTX 5), GG1 to GG3 stay blank and GG4 to
                ' GG7 hold 1 to 4.
                GG4.Text = 1
            ElseIf GG3.Text = " " Then
                GG4.Text = " "
            Else
                GG4.Text = GG3.Text + 1
            End If
            If DATAAL1DELMESE = PUNTODIRIF Then
                ' October 1582 leaves GG5 blank, the Friday after 4 October, since the grid skips
                ' from 4 to 15.
                GG5.Text = " "
            ElseIf RISULTX = 6 Then
                GG5.Text = 1
            ElseIf GG4.Text = " " Then
                GG5.Text = " "
            Else
                GG5.Text = GG4.Text + 1
            End If
            ' GG6 and GG7 need no October 1582 test: in that month GG5 is blank and RISULTX is 2,
            ' so both stay blank.
            If RISULTX = 0 Then
                ' Saturday is remainder 0 and Sunday 1, so the grid columns take remainders 2, 3,
                ' 4, 5, 6, 0 and 1 from left to right. January 2000 starts on a Saturday and puts
                ' 1 in GG6.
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
            ' RISULTX comes from a Mod 7, so it lies in 0..6 and one of GG1 to GG7 holds 1. That
            ' keeps GG7 from being blank here. Adding 1 to a blank cell would raise error 13.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG8.Text = " "
            Else
                ' GG8 starts row two, the Monday after GG7. For January 2000 it holds 3.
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
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG12.Text = 15
            Else
                GG12.Text = GG11.Text + 1
            End If
            ' GG13 to GG28 always hold a day. GG12 is at least 6 (a month starting on Sunday) and
            ' GG28 is at most 28 (a month starting on Monday), which fits even a 28-day February.
            ' In October 1582 these cells run from 16 to 31.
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
            ' For January 2000, with 1 in GG6, each cell holds its index minus 5, so GG28 is 23.
            GG28.Text = GG27.Text + 1
            ' From GG29 on, each cell stays blank once the one before it is blank or has reached
            ' the month's length. The grid's 37 cells hold at most 6 leading blanks plus 31 days.
            If DATAAL1DELMESE = PUNTODIRIF Then
                ' In October 1582 GG28 already holds 31, the month's last day, so GG29 and all
                ' later cells stay blank.
                GG29.Text = " "
                'I numeri seguenti (30, 31) sono giorni massimi dei mesi allora
            ElseIf MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Or MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or ((YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And (YYEAR < 1583)) Or ((YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)))) Then
                ' Every month except a common February takes the next number without a check. GG28
                ' is at most 28, so GG29 is at most 29, which fits even a leap February. The year
                ' conditions match those that make BISESTILE 1.
                GG29.Text = GG28.Text + 1
            ElseIf MMONTH = 2 And GG28.Text < 28 Then
                ' GG28.Text < 28 compares as numbers because the text is converted. A common
                ' February starting on Tuesday has 27 in GG28 and gets 28 here, while one starting
                ' on Monday already ends at GG28.
                GG29.Text = GG28.Text + 1
            Else
                GG29.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG29.Text = " " Then
                ' The blank test sits in the If, so the ElseIf only runs on a cell that holds a
                ' number. Comparing the blank text with 29 or 28 would raise error 13.
                GG30.Text = " "
            ElseIf MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Or MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or MMONTH = 2 And BISESTILE = 1 And GG29.Text < 29 Or MMONTH = 2 And BISESTILE = 0 And GG29.Text < 28 Then
                ' And binds tighter than Or, so each February term reads as month, leap flag and
                ' limit together. Other months need no limit yet, since GG29 is at most 29.
                ' February 2000 starts on a Tuesday: GG29 is 28, GG30 becomes 29, and GG31 stays
                ' blank.
                GG30.Text = GG29.Text + 1
            Else
                GG30.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG30.Text = " " Then
                GG31.Text = " "
            ElseIf MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG30.Text < 30 Or MMONTH = 2 And (((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0))) And GG30.Text < 29 Or MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG30.Text < 28 Or MMONTH = 2 And GG30.Text < 28 Then
                ' Months of 31 days take the next number without a limit, as GG30 is at most 30.
                ' Thirty-day months stop once GG30 is 30, and February stops at 29 or 28 by the
                ' year rules.
                GG31.Text = GG30.Text + 1
            Else
                GG31.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG31.Text = " " Then
                GG32.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG31.Text < 31 Or (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG31.Text < 30 Or MMONTH = 2 And (((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0))) And GG31.Text < 29 Or MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG31.Text < 28 Or MMONTH = 2 And GG31.Text < 28 Then
                ' From here on every month group has its own limit: a 31-day month stops when the
                ' previous cell holds 31, and a 30-day month stops at 30.
                GG32.Text = GG31.Text + 1
            Else
                GG32.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG32.Text = " " Then
                GG33.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG32.Text < 31 Or (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG32.Text < 30 Or MMONTH = 2 And (((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0))) And GG32.Text < 29 Or MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG32.Text < 28 Or MMONTH = 2 And GG32.Text < 28 Then
                ' For a month starting on Sunday, GG7 holds 1 and each cell holds its index minus
                ' 6, so GG33 becomes 27.
                GG33.Text = GG32.Text + 1
            Else
                GG33.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG33.Text = " " Then
                GG34.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG33.Text < 31 Or (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG33.Text < 30 Or MMONTH = 2 And (((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0))) And GG33.Text < 29 Or MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG33.Text < 28 Or MMONTH = 2 And GG33.Text < 28 Then
                ' The February terms still matter here, since a February starting on Saturday or
                ' Sunday runs into GG34.
                GG34.Text = GG33.Text + 1
            Else
                GG34.Text = " "
            End If
            If DATAAL1DELMESE = PUNTODIRIF Or GG34.Text = " " Then
                GG35.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG34.Text < 31 Or (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG34.Text < 30 Or MMONTH = 2 And (((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0))) And GG34.Text < 29 Or MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And GG34.Text < 28 Or MMONTH = 2 And GG34.Text < 28 Then
                ' A common February starting on Sunday ends with 28 in GG34, so GG35 stays blank.
                ' A leap one gets 29 here.
                GG35.Text = GG34.Text + 1
            Else
                GG35.Text = " "
            End If
            ' February never reaches GG36: 29 days plus at most 6 leading blanks fill 35 cells.
            If DATAAL1DELMESE = PUNTODIRIF Or GG35.Text = " " Or MMONTH = 2 Then
                GG36.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG35.Text < 31 Or (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And GG35.Text < 30 Then
                ' A 31-day month starting on Saturday has 30 in GG35 and gets 31 here. A 30-day
                ' month starting on Sunday gets 30.
                GG36.Text = GG35.Text + 1
            Else
                GG36.Text = " "
            End If
            ' Only 31-day months reach GG37. A 30-day month with 6 leading blanks ends at GG36.
            If DATAAL1DELMESE = PUNTODIRIF Or GG36.Text = " " Or MMONTH = 2 Or MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Then
                GG37.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And GG36.Text < 31 Then
                ' The GG36.Text < 31 test leaves GG37 blank when a Saturday start has already
                ' reached 31 in GG36.
                GG37.Text = GG36.Text + 1
            Else
                GG37.Text = " "
            End If

            ' MMM.Text is compared as a number here, so text such as "02" still matches 2.
            If MMM.Text = 1 And mnuIT.Checked = True Then
                ' Italian names come first. The checked item and the month number together select
                ' one of the 72 branches.
                MESECORRISPONDENTE = "GENNAIO"
            ElseIf MMM.Text = 2 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "FEBBRAIO"
            ElseIf MMM.Text = 3 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "MARZO"
            ElseIf MMM.Text = 4 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "APRILE"
            ElseIf MMM.Text = 5 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "MAGGIO"
            ElseIf MMM.Text = 6 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "GIUGNO"
            ElseIf MMM.Text = 7 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "LUGLIO"
            ElseIf MMM.Text = 8 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "AGOSTO"
            ElseIf MMM.Text = 9 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "SETTEMBRE"
            ElseIf MMM.Text = 10 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "OTTOBRE"
            ElseIf MMM.Text = 11 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "NOVEMBRE"
            ElseIf MMM.Text = 12 And mnuIT.Checked = True Then
                MESECORRISPONDENTE = "DICEMBRE"
            ElseIf MMM.Text = 1 And mnuEN.Checked = True Then
                ' English block, in month order.
                MESECORRISPONDENTE = "JANUARY"
            ElseIf MMM.Text = 2 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "FEBRUARY"
            ElseIf MMM.Text = 3 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "MARCH"
            ElseIf MMM.Text = 4 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "APRIL"
            ElseIf MMM.Text = 5 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "MAY"
            ElseIf MMM.Text = 6 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "JUNE"
            ElseIf MMM.Text = 7 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "JULY"
            ElseIf MMM.Text = 8 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "AUGUST"
            ElseIf MMM.Text = 9 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "SEPTEMBER"
            ElseIf MMM.Text = 10 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "OCTOBER"
            ElseIf MMM.Text = 11 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "NOVEMBER"
            ElseIf MMM.Text = 12 And mnuEN.Checked = True Then
                MESECORRISPONDENTE = "DECEMBER"
            ElseIf MMM.Text = 1 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "JANUAR"
            ElseIf MMM.Text = 2 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "FEBRUAR"
            ElseIf MMM.Text = 3 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "MÄRZ"
            ElseIf MMM.Text = 4 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "APRIL"
            ElseIf MMM.Text = 5 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "MAI"
            ElseIf MMM.Text = 6 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "JUNI"
            ElseIf MMM.Text = 7 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "JULI"
            ElseIf MMM.Text = 8 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "AUGUST"
            ElseIf MMM.Text = 9 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "SEPTEMBER"
            ElseIf MMM.Text = 10 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "OKTOBER"
            ElseIf MMM.Text = 11 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "NOVEMBER"
            ElseIf MMM.Text = 12 And mnuDE.Checked = True Then
                MESECORRISPONDENTE = "DEZEMBER"
            ElseIf MMM.Text = 1 And mnuES.Checked = True Then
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
            ElseIf MMM.Text = 1 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "JANVIER"
            ElseIf MMM.Text = 2 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "FEVRIER"
            ElseIf MMM.Text = 3 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "MARS"
            ElseIf MMM.Text = 4 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "AVRIL"
            ElseIf MMM.Text = 5 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "MAI"
            ElseIf MMM.Text = 6 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "JUIN"
            ElseIf MMM.Text = 7 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "JUILLET"
            ElseIf MMM.Text = 8 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "AOÛT"
            ElseIf MMM.Text = 9 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "SEPTEMBRE"
            ElseIf MMM.Text = 10 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "OCTOBRE"
            ElseIf MMM.Text = 11 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "NOVEMBRE"
            ElseIf MMM.Text = 12 And mnuFR.Checked = True Then
                MESECORRISPONDENTE = "DECEMBRE"
            ElseIf MMM.Text = 1 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "JANEIRO"
            ElseIf MMM.Text = 2 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "FEVEREIRO"
            ElseIf MMM.Text = 3 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "MARÇO"
            ElseIf MMM.Text = 4 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "ABRIL"
            ElseIf MMM.Text = 5 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "MAIO"
            ElseIf MMM.Text = 6 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "JUNHO"
            ElseIf MMM.Text = 7 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "JULHO"
            ElseIf MMM.Text = 8 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "AGOSTO"
            ElseIf MMM.Text = 9 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "SETEMBRO"
            ElseIf MMM.Text = 10 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "OUTUBRO"
            ElseIf MMM.Text = 11 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "NOVEMBRO"
            ElseIf MMM.Text = 12 And mnuPO.Checked = True Then
                MESECORRISPONDENTE = "DEZEMBRO"
            End If
            'FINE del primo giorno e del mese di riferimento
            MeA.Text = MESECORRISPONDENTE & " " & AAA.Text

            'INIZIO del giorno e mese di Pasqua
            AD = YYEAR
            ' GD is the year's place in the 19-year cycle, 0 to 18: 2000 gives 5 and 1500 gives
            ' 18.
            GD = AD Mod 19 'numero aureo
            ' CD is the year divided by 100 without remainder, so 1999 gives 19 and 2000 gives 20.
            CD = AD \ 100 'secolo
            ' For 2000: GD is 5, CD is 20 and (8 * 20 + 13) \ 25 is 6, so HD is (20 - 5 - 6 + 95 +
            ' 15) Mod 30 = 29.
            HD = (CD - (CD \ 4) - ((8 * CD + 13) \ 25) + (19 * GD) + 15) Mod 30
            ' Years up to 1582 use the Julian formula. Easter falls in March or April, before the
            ' October 1582 switch, so 1582 belongs with them.
            If AD > 1582 Then
                ' ID equals HD, except that it is HD - 1 when HD is 29, or when HD is 28 and GD is
                ' 11 or more. For 2000, HD 29 gives ID 28, and JD is 2515 Mod 7, which is 2.
                ID = HD - ((HD \ 28) * (1 - (((HD \ 28) * (29 \ (HD + 1))) * ((21 - GD) \ 11))))
                ' The terms 2 - CD + CD \ 4 shift the weekday for the Gregorian century rule. For
                ' 1583, CD is 15, so they add 2 - 15 + 3 = -10.
                JD = (((AD + (AD \ 4) + ID + 2 - CD + (CD \ 4))) Mod 7)
            Else
                ' Under the Julian rule ID depends on GD alone. For 1500, GD 18 gives (342 + 15)
                ' Mod 30 = 27, and JD is (1500 + 375 + 27) Mod 7 = 5. So LD is 22, MD is 4 and
                ' DayD is 19: 19 April.
                ID = ((19 * GD) + 15) Mod 30
                JD = (AD + (AD \ 4) + ID) Mod 7
            End If
            ' ID is at most 29 and JD runs from 0 to 6, so LD lies from -6 to 29 and DayD runs
            ' from 22 March to at most 26 April. LD + 40 stays positive, so the integer division
            ' below always works on a positive number.
            LD = ID - JD
            ' MD is 3 while LD is at most 3, and 4 from LD 4 on. DayD is LD + 28 in March and LD -
            ' 3 in April. For 2000, LD is 26, which gives MD 4 and DayD 23: 23 April.
            MD = 3 + ((LD + 40) \ 44)
            DayD = LD + 28 - (31 * (MD \ 4))
            ' MD is only ever 3 or 4, so each language needs just two month names here.
            If MD < 4 And mnuIT.Checked = True Then
                ' MeseD is picked by the checked item, while the day number DayD is shared by
                ' every language.
                MeseD = "MARZO"
            ElseIf MD > 3 And mnuIT.Checked = True Then
                MeseD = "APRILE"
            ElseIf MD < 4 And mnuEN.Checked = True Then
                MeseD = "MARCH"
            ElseIf MD > 3 And mnuEN.Checked = True Then
                MeseD = "APRIL"
            ElseIf MD < 4 And mnuDE.Checked = True Then
                MeseD = "MÄRZ"
            ElseIf MD > 3 And mnuDE.Checked = True Then
                MeseD = "APRIL"
            ElseIf MD < 4 And mnuES.Checked = True Then
                MeseD = "MARZO"
            ElseIf MD > 3 And mnuES.Checked = True Then
                MeseD = "ABRIL"
            ElseIf MD < 4 And mnuFR.Checked = True Then
                MeseD = "MARS"
            ElseIf MD > 3 And mnuFR.Checked = True Then
                MeseD = "AVRIL"
            ElseIf MD < 4 And mnuPO.Checked = True Then
                MeseD = "MARÇO"
            ElseIf MD > 3 And mnuPO.Checked = True Then
                MeseD = "ABRIL"
            End If
            'FINE giorno e mese di Pasqua
            If mnuEN.Checked Then
                ' English is tested first here, unlike the lookups above. One label gets the
                ' sentence and the other gets the Easter date, such as 23 APRIL for 2000.
                lblGP.Text = "The Easter day for the year " & AAA.Text & " is on:"
                lblSantaPasqua.Text = DayD & " " & MeseD
            ElseIf mnuIT.Checked Then
                ' Italian wording. The date part is built the same way in each branch.
                lblGP.Text = "Il giorno di Pasqua per l'anno " & AAA.Text & " è il"
                lblSantaPasqua.Text = DayD & " " & MeseD
            ElseIf mnuDE.Checked Then
                lblGP.Text = "Der Ostertag für das Jahr " & AAA.Text & " ist:"
                lblSantaPasqua.Text = DayD & " " & MeseD
            ElseIf mnuES.Checked Then
                lblGP.Text = "El día de Pascua por el año " & AAA.Text & " es el:"
                lblSantaPasqua.Text = DayD & " " & MeseD
            Else
                ' French and Portuguese sit in a nested If inside the Else, which gives the same
                ' result as two more ElseIf branches.
                If mnuFR.Checked Then
                    lblGP.Text = "Le jour de Pâques pour l’an " & AAA.Text & " est:"
                    lblSantaPasqua.Text = DayD & " " & MeseD
                ElseIf mnuPO.Checked Then
                    lblGP.Text = "O dia da Páscoa para o ano " & AAA.Text & " é o:"
                    lblSantaPasqua.Text = DayD & " " & MeseD
                End If
            End If
        End If

        ' The three inputs are selected so the next entry overwrites them, and focus returns to
        ' the day box.
        GGG.SelectionStart = 0
        GGG.SelectionLength = Len(GGG.Text)
        GGG.Focus()
        ' MMM and AAA get their text selected but not the focus, which stays on the day box.
        MMM.SelectionStart = 0
        MMM.SelectionLength = Len(MMM.Text)
        AAA.SelectionStart = 0
        AAA.SelectionLength = Len(AAA.Text)
' FINE is also reached after a normal run, with Err.Number 0. Only errors 13 and 6 get a message
' and a selection reset here; any other number matches no branch.
FINE:
        ' Err.Number still holds the code of the failed conversion or operation. Each branch shows
        ' the message for the checked item and ends the Sub. With no error, no branch matches and
        ' the Sub ends at End Sub.
        If (Err.Number = 13 Or Err.Number = 6) And mnuIT.Checked = True Then
            MsgBox("Inserisci una data valida!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            MMM.SelectionStart = 0
            MMM.SelectionLength = Len(MMM.Text)
            AAA.SelectionStart = 0
            AAA.SelectionLength = Len(AAA.Text)
            ' Exit Sub ends the procedure here, and leaving this way also clears the Err object.
            Exit Sub
        ElseIf (Err.Number = 13 Or Err.Number = 6) And mnuEN.Checked = True Then
            ' English text, the same as the range-test message, so the user sees one wording for a
            ' bad number and for a date out of range.
            MsgBox("Insert a valid date!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            MMM.SelectionStart = 0
            MMM.SelectionLength = Len(MMM.Text)
            AAA.SelectionStart = 0
            AAA.SelectionLength = Len(AAA.Text)
            Exit Sub
        ElseIf (Err.Number = 13 Or Err.Number = 6) And mnuDE.Checked = True Then
            MsgBox("Gib ein gültiges Datum ein!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            MMM.SelectionStart = 0
            MMM.SelectionLength = Len(MMM.Text)
            AAA.SelectionStart = 0
            AAA.SelectionLength = Len(AAA.Text)
            Exit Sub
        ElseIf (Err.Number = 13 Or Err.Number = 6) And mnuES.Checked = True Then
            MsgBox("¡Inserte una fecha válida!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            MMM.SelectionStart = 0
            MMM.SelectionLength = Len(MMM.Text)
            AAA.SelectionStart = 0
            AAA.SelectionLength = Len(AAA.Text)
            Exit Sub
        ElseIf (Err.Number = 13 Or Err.Number = 6) And mnuFR.Checked = True Then
            ' French text, with the same wording as the French range-test message.
            MsgBox("Tape une date valide!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            MMM.SelectionStart = 0
            MMM.SelectionLength = Len(MMM.Text)
            AAA.SelectionStart = 0
            AAA.SelectionLength = Len(AAA.Text)
            Exit Sub
        ElseIf (Err.Number = 13 Or Err.Number = 6) And mnuPO.Checked = True Then
            ' Portuguese text. The selection and focus reset repeats in every branch, so a change
            ' to it must be made six times.
            MsgBox("Insere uma data válida!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            MMM.SelectionStart = 0
            MMM.SelectionLength = Len(MMM.Text)
            AAA.SelectionStart = 0
            AAA.SelectionLength = Len(AAA.Text)
            Exit Sub
        End If

        'Fine giusto


    End Sub
End Class
