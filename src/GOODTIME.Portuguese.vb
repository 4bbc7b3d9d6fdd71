' Relabels the form in Portuguese and recomputes its date output when the Portuguese menu item is
' chosen. It reads a day, month and year from the GGG, MMM and AAA text boxes and checks that they
' form a valid date. It then finds the weekday of that date and of the first of its month,
' switching from Julian to Gregorian reckoning at 15 October 1582. Finally it fills the month grid
' GG1 to GG37 and computes the Easter date for the year. Values such as YYEAR, D and BISESTILE are
' declared outside this method, and later steps read what earlier steps set, so the order of steps
' matters.
Option Strict Off
Option Explicit On
Partial Public Class GOODTIME
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Does all the work in one pass: localize the captions, parse, validate, compute the weekday,
    ''' lay out the month grid, then compute Easter. Any early Exit Sub leaves the grid and Easter
    ''' labels showing the previous result.
    ''' </summary>
    Private Sub mnuPO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPO.Click
        ' Only one language item stays checked. The month-name and Easter-month branches further
        ' down test mnuPO.Checked, which is set here.
        mnuIT.Checked = False
        mnuEN.Checked = False
        mnuDE.Checked = False
        mnuES.Checked = False
        mnuFR.Checked = False
        mnuPO.Checked = True
        lblInsdat.Text = "Insere uma data (dd/mm/aaaa)"
        btnFind.Text = "Incontra!"
        ' The weekday headers run Monday to Sunday, the same column order as GG1..GG7 and each
        ' later row of the grid.
        MO.Text = "SE"
        TU.Text = "TE"
        WE.Text = "QU"
        TH.Text = "QU"
        FR.Text = "SE"
        SA.Text = "SA"
        SU.Text = "DO"
        mnuExit.Text = "&Sair"
        mnuLang.Text = "&Lingua"
        lblGP.Text = "O dia da Páscoa para o ano " & AAA.Text & " é o:"
        ' The handler is armed only after the captions are changed, so relabelling still happens
        ' when the date text is invalid.
        On Error GoTo ErrHandler
        ' Non-numeric text raises error 13 and a number outside the Short range error 6, which the
        ' handler below reports.
        YYEAR = CShort(AAA.Text)
        MMONTH = CShort(MMM.Text)
        DDAY = CShort(GGG.Text)

        ' Rejects out-of-range parts and impossible days. February allows 29 days in leap years,
        ' and in century years up to 1582 under the Julian rule. From 1583 a century year allows
        ' 29 days only when it is divisible by 400.
        If YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0 And DDAY > 29) Or (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or (MMONTH = 2 And (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0) And YYEAR > 1582 And DDAY > 28) Or (MMONTH = 2 And DDAY > 29) Then
            MsgBox("Insere uma data válida!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            Exit Sub
        End If
        ' A, B and C count the multiples of 4, 100 and 400 below YYEAR, so A - B + C is the number
        ' of Gregorian leap days in earlier years and A alone is the Julian count.
        A = (YYEAR - 1) \ 4
        B = (YYEAR - 1) \ 100
        C = (YYEAR - 1) \ 400

        ' Julian rule before 1583 (every fourth year, centuries included) and Gregorian rule
        ' after. For example, 1500 gives 1 and 1700 gives 0.
        If ((YYEAR Mod 100 = 0) And (YYEAR Mod 400 = 0)) Then
            BISESTILE = 1
        ElseIf ((YYEAR Mod 100 = 0) And (YYEAR Mod 400 > 0) And (YYEAR < 1583)) Then
            BISESTILE = 1
        ElseIf ((YYEAR Mod 100 = 0) And (YYEAR Mod 400 > 0) And (YYEAR > 1582)) Then
            BISESTILE = 0
        ElseIf ((YYEAR Mod 100 > 0) And (YYEAR Mod 4 = 0)) Then
            BISESTILE = 1
        Else
            BISESTILE = 0
        End If

        ' D is the number of days before the first of MMONTH, and March onward adds the leap day.
        ' For example, April in a leap year gives 90 + 1 = 91.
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
        TEMPO = (D + DDAY)

        ' Both sums are day counts whose remainder mod 7 gives the weekday: X2 uses Gregorian leap
        ' days and X1 uses Julian ones. For 1582, B - C = 15 - 3 = 12, so X2 runs 10 days behind
        ' X1, which matches the ten dropped days.
        X2 = YYEAR + A - B + C + TEMPO
        X1 = YYEAR + A + TEMPO - 2

        RISPARZ2 = X2 Mod 7
        RISPARZ1 = X1 Mod 7

        ' The dates are encoded as yyyymmdd integers so they can be compared with plain
        ' arithmetic. The range from LIMITE1 up to but not including LIMITE2 covers 5 to 14
        ' October 1582.
        LIMITE1 = 15821005
        LIMITE2 = 15821015

        ' Example: 1 January 2000 gives A=499, B=19, C=4 and TEMPO=1, so X2 = 2485, and 2485 Mod 7
        ' = 0, which is SABADO. Example: 4 October 1582 takes the Julian branch with X1 = 1582 +
        ' 395 + 277 - 2 = 2252, and 2252 Mod 7 = 5, which is QUINTA-FEIRA.
        If (YYEAR * 10000 + MMONTH * 100 + DDAY) < LIMITE1 Then
            RISULT = RISPARZ1
        ElseIf (YYEAR * 10000 + MMONTH * 100 + DDAY) < LIMITE2 Then
            MsgBox("Por causa da reforma Gregoriana, não esistem os dias sucessivos ao 4/10/1582 e antecedentes ao 15/10/1582. Insere outra data!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            Exit Sub
        ElseIf (YYEAR * 10000 + MMONTH * 100 + DDAY) <= 99991231 Then
            RISULT = RISPARZ2
        End If

        ' The remainder maps to a weekday starting from 0 = Saturday. The grid code below relies
        ' on the same mapping.
        If RISULT = 0 Then
            lblGS.Text = "SABADO"
        ElseIf RISULT = 1 Then
            lblGS.Text = "DOMINGO"
        ElseIf RISULT = 2 Then
            lblGS.Text = "SEGUNDA-FEIRA"
        ElseIf RISULT = 3 Then
            lblGS.Text = "TERÇA-FEIRA"
        ElseIf RISULT = 4 Then
            lblGS.Text = "QUARTA-FEIRA"
        ElseIf RISULT = 5 Then
            lblGS.Text = "QUINTA-FEIRA"
        ElseIf RISULT = 6 Then
            lblGS.Text = "SEXTA-FEIRA"
        End If

        ' The same weekday formula is repeated for day 1 of the month, so that the grid knows in
        ' which column the month starts.
        TEMPO1 = (D + 1)

        X2X = YYEAR + A - B + C + TEMPO1
        X1X = YYEAR + A + TEMPO1 - 2

        RISPARZ2X = X2X Mod 7
        RISPARZ1X = X1X Mod 7

        LIMITE1 = 15821005
        LIMITE2 = 15821015
        PUNTODIRIF = 15821001
        ' PUNTODIRIF marks October 1582, the one month whose grid is laid out by hand below.
        DATAAL1DELMESE = (YYEAR * 10000 + MMONTH * 100 + 1)

        If (DATAAL1DELMESE < LIMITE1) Then
            RISULTX = RISPARZ1X
        ElseIf (DATAAL1DELMESE < LIMITE2) Then
            MsgBox("Por causa da reforma Gregoriana, não esistem os dias sucessivos ao 4/10/1582 e antecedentes ao 15/10/1582. Insere outra data!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            Exit Sub
        ElseIf (DATAAL1DELMESE < 99991231) Then
            RISULTX = RISPARZ2X
        End If

        ' GG1..GG7 form the first row, Monday to Sunday. The cell whose weekday code matches
        ' RISULTX gets 1, cells before it stay blank (a single space), and each cell after it
        ' counts on from its left neighbour. Example: a month starting on Wednesday (code 4) gives
        ' GG1 and GG2 blank, GG3 = 1 and GG4 = 2.
        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG1.Text = 1
        ElseIf RISULTX = 2 Then
            GG1.Text = 1
        Else
            GG1.Text = " "
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG2.Text = 2
        ElseIf RISULTX = 3 Then
            GG2.Text = 1
        ElseIf GG1.Text = " " Then
            GG2.Text = " "
        Else
            ' Str puts a leading space before positive numbers, so a number never equals the blank
            ' marker " ", and Val reads the number back regardless of the space.
            GG2.Text = Str(Val(GG1.Text) + 1)
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG3.Text = 3
        ElseIf RISULTX = 4 Then
            GG3.Text = 1
        ElseIf GG2.Text = " " Then
            GG3.Text = " "
        Else
            GG3.Text = Str(Val(GG2.Text) + 1)
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG4.Text = 4
        ElseIf RISULTX = 5 Then
            GG4.Text = 1
        ElseIf GG3.Text = " " Then
            GG4.Text = " "
        Else
            GG4.Text = Str(Val(GG3.Text) + 1)
        End If

        ' In October 1582 the days 1 to 4 fill Monday to Thursday. The days 5 to 14 do not exist,
        ' so GG5 to GG11 stay blank and numbering resumes at 15 in GG12.
        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG5.Text = " "
        ElseIf RISULTX = 6 Then
            GG5.Text = 1
        ElseIf GG4.Text = " " Then
            GG5.Text = " "
        Else
            GG5.Text = Str(Val(GG4.Text) + 1)
        End If

        ' The first row always ends in a number at GG7: a Sunday start puts 1 there, and any
        ' earlier start has already begun counting. For that reason GG8 onward increments without
        ' a blank check.
        If RISULTX = 0 Then
            GG6.Text = 1
        ElseIf GG5.Text = " " Then
            GG6.Text = " "
        Else
            GG6.Text = Str(Val(GG5.Text) + 1)
        End If

        If RISULTX = 1 Then
            GG7.Text = 1
        ElseIf GG6.Text = " " Then
            GG7.Text = " "
        Else
            GG7.Text = Str(Val(GG6.Text) + 1)
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG8.Text = " "
        Else
            GG8.Text = Str(Val(GG7.Text) + 1)
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG9.Text = " "
        Else
            GG9.Text = Str(Val(GG8.Text) + 1)
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG10.Text = " "
        Else
            GG10.Text = Str(Val(GG9.Text) + 1)
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG11.Text = " "
        Else
            GG11.Text = Str(Val(GG10.Text) + 1)
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Then
            ' GG12 is the Friday column of the second row. GG13 to GG28 then run from 16 to 31,
            ' which ends October 1582.
            GG12.Text = 15
        Else
            GG12.Text = Str(Val(GG11.Text) + 1)
        End If

        GG13.Text = Str(Val(GG12.Text) + 1)
        GG14.Text = Str(Val(GG13.Text) + 1)
        GG15.Text = Str(Val(GG14.Text) + 1)
        GG16.Text = Str(Val(GG15.Text) + 1)
        GG17.Text = Str(Val(GG16.Text) + 1)
        GG18.Text = Str(Val(GG17.Text) + 1)
        GG19.Text = Str(Val(GG18.Text) + 1)
        GG20.Text = Str(Val(GG19.Text) + 1)
        GG21.Text = Str(Val(GG20.Text) + 1)
        GG22.Text = Str(Val(GG21.Text) + 1)
        GG23.Text = Str(Val(GG22.Text) + 1)
        GG24.Text = Str(Val(GG23.Text) + 1)
        GG25.Text = Str(Val(GG24.Text) + 1)
        GG26.Text = Str(Val(GG25.Text) + 1)
        GG27.Text = Str(Val(GG26.Text) + 1)
        GG28.Text = Str(Val(GG27.Text) + 1)

        ' GG28 never exceeds 28, so GG29 can only overflow in a non-leap February. Example:
        ' February 2021 starts on Monday, so GG28 = 28 and GG29 is blank, and the cascade then
        ' blanks GG30 onward.
        If (DATAAL1DELMESE = PUNTODIRIF) Then
            GG29.Text = " "
        ElseIf MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Or MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0))) Then
            GG29.Text = Str(Val(GG28.Text) + 1)
        ElseIf (MMONTH = 2 And Val(GG28.Text) < 28) Then
            GG29.Text = Str(Val(GG28.Text) + 1)
        Else
            GG29.Text = " "
        End If

        ' From here on, each cell continues only while its left neighbour is below the month
        ' length: 31, 30, or 28/29 for February. A blank neighbour ends the count.
        If (DATAAL1DELMESE = PUNTODIRIF) Or (GG29.Text = " ") Then
            GG30.Text = " "
        ElseIf MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Or MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or (MMONTH = 2 And (BISESTILE = 1) And Val(GG29.Text) < 29) Or (MMONTH = 2 And (BISESTILE = 0) And Val(GG29.Text) < 28) Then
            GG30.Text = Str(Val(GG29.Text) + 1)
        Else
            GG30.Text = " "
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Or (GG30.Text = " ") Then
            GG31.Text = " "
        ElseIf MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And Val(GG30.Text) < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And Val(GG30.Text) < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And Val(GG30.Text) < 28) Or (MMONTH = 2 And Val(GG30.Text) < 28) Then
            GG31.Text = Str(Val(GG30.Text) + 1)
        Else
            GG31.Text = " "
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Or (GG31.Text = " ") Then
            GG32.Text = " "
        ElseIf ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And Val(GG31.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And Val(GG31.Text) < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And Val(GG31.Text) < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And Val(GG31.Text) < 28) Or (MMONTH = 2 And Val(GG31.Text) < 28) Then
            GG32.Text = Str(Val(GG31.Text) + 1)
        Else
            GG32.Text = " "
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Or (GG32.Text = " ") Then
            GG33.Text = " "
        ElseIf ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And Val(GG32.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And Val(GG32.Text) < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And Val(GG32.Text) < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And Val(GG32.Text) < 28) Or (MMONTH = 2 And Val(GG32.Text) < 28) Then
            GG33.Text = Str(Val(GG32.Text) + 1)
        Else
            GG33.Text = " "
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Or (GG33.Text = " ") Then
            GG34.Text = " "
        ElseIf (((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And Val(GG33.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And Val(GG33.Text) < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And Val(GG33.Text) < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And Val(GG33.Text) < 28) Or (MMONTH = 2 And Val(GG33.Text) < 28)) Then
            GG34.Text = Str(Val(GG33.Text) + 1)
        Else
            GG34.Text = " "
        End If

        If (DATAAL1DELMESE = PUNTODIRIF) Or (GG34.Text = " ") Then
            GG35.Text = " "
        ElseIf (((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And Val(GG34.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And Val(GG34.Text) < 30) Or (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) And Val(GG34.Text) < 29) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And Val(GG34.Text) < 28) Or (MMONTH = 2 And Val(GG34.Text) < 28)) Then
            GG35.Text = Str(Val(GG34.Text) + 1)
        Else
            GG35.Text = " "
        End If

        ' GG36 can never be needed in February, because 29 days at most can reach GG35.
        If (DATAAL1DELMESE = PUNTODIRIF) Or (GG35.Text = " ") Or (MMONTH = 2) Then
            GG36.Text = " "
        ElseIf ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And Val(GG35.Text) < 31) Or ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And Val(GG35.Text) < 30) Then
            GG36.Text = Str(Val(GG35.Text) + 1)
        Else
            GG36.Text = " "
        End If

        ' Only a 31-day month that starts on Sunday reaches GG37: GG7 = 1, so GG37 = 31.
        If (DATAAL1DELMESE = PUNTODIRIF) Or (GG36.Text = " ") Or (MMONTH = 2) Or (MMONTH = 4) Or (MMONTH = 6) Or (MMONTH = 9) Or (MMONTH = 11) Then
            GG37.Text = " "
        ElseIf ((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And Val(GG36.Text) < 31) Then
            GG37.Text = Str(Val(GG36.Text) + 1)
        Else
            GG37.Text = " "
        End If
        ' With Option Strict Off, the text of MMM is compared to each number after numeric
        ' conversion. mnuPO.Checked was set to True at the start of this method, so only the month
        ' number decides the branch.
        If MMM.Text = 1 And mnuPO.Checked = True Then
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
        MeA.Text = MESECORRISPONDENTE & " " & AAA.Text

        AD = YYEAR

        ' Easter computation: HD and then ID give the days from 21 March to the Paschal full moon,
        ' and JD gives that moon's weekday offset. From 1583 the Gregorian branch adds century
        ' corrections. Up to 1582 the Julian branch uses the fixed lunar cycle.
        GD = AD Mod 19
        CD = AD \ 100
        HD = ((CD - (CD \ 4) - ((8 * CD + 13) \ 25) + 19 * GD + 15) Mod 30)
        If AD > 1582 Then
            ID = (HD - ((HD \ 28) * (1 - ((HD \ 28)) * ((29 \ (HD + 1))) * (21 - GD) \ 11)))
            JD = ((AD + (AD \ 4) + ID + 2 - CD + (CD \ 4)) Mod 7)
        Else
            ID = (19 * GD + 15) Mod 30
            JD = (AD + (AD \ 4) + ID) Mod 7
        End If
        ' LD is the number of days after 21 March, minus 7, that Easter Sunday falls. LD + 40
        ' reaches 44 exactly when LD >= 4, which moves the date into April. Example for 2000:
        ' GD=5, CD=20, HD=29, ID=28 and JD=2, so LD=26, MD=4 and DayD = 26 + 28 - 31 = 23, which
        ' is 23 April.
        LD = ID - JD
        MD = 3 + ((LD + 40) \ 44)
        DayD = LD + 28 - 31 * (MD \ 4)

        If MD < 4 And mnuPO.Checked = True Then
            MeseD = "MARÇO"
        ElseIf MD > 3 And mnuPO.Checked = True Then
            MeseD = "ABRIL"
        End If
        lblGP.Text = "O dia da Páscoa para o ano " & AAA.Text & " é o:"
        lblSantaPasqua.Text = Str(DayD) & " " & MeseD

' Normal completion also falls through to this label. Err.Number is then 0 and nothing happens.
' Only conversion errors 13 and 6 produce a message, and any other error leaves the handler
' without one.
ErrHandler:  'Error has occurred.
        If Err.Number = 13 Or Err.Number = 6 Then
            MsgBox("Insere uma data válida!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()

            ' All three input boxes have their text selected so the user can retype any part, but
            ' the focus goes to the day box.
            MMM.SelectionStart = 0
            MMM.SelectionLength = Len(MMM.Text)
            AAA.SelectionStart = 0
            AAA.SelectionLength = Len(AAA.Text)
        End If
    End Sub
End Class
