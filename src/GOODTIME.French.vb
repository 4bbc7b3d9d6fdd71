' Part of the GOODTIME form that runs when the French language item is picked. It ticks that item,
' puts French captions on the controls, and then reads the day, month and year boxes as numbers
' and checks them. For a valid date it shows the weekday, fills a 37-cell month grid starting on
' Monday, and shows the month name and the Easter date for the year. Dates before 5 October 1582
' use Julian rules and dates from 15 October 1582 use Gregorian rules. Values computed early, such
' as A, B, C, D and BISESTILE, are used again by the later steps.
Partial Public Class GOODTIME
    Inherits System.Windows.Forms.Form

    Private Sub mnuFR_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFR.Click
        ' This leaves only the French item ticked. The month names further down check
        ' mnuFR.Checked, and it is already true by then.
        mnuIT.Checked = False
        mnuEN.Checked = False
        mnuDE.Checked = False
        mnuES.Checked = False
        mnuFR.Checked = True
        mnuPO.Checked = False

        lblInsdat.Text = "Tape une date (jj/mm/aaaa)"
        btnFind.Text = "Trouve!"
        MO.Text = "LU"
        TU.Text = "MA"
        WE.Text = "ME"
        TH.Text = "JE"
        FR.Text = "VE"
        SA.Text = "SA"
        SU.Text = "DI"
        mnuExit.Text = "&Sortie"
        mnuLang.Text = "&Langue"
        ' Set here as well as near the end, so the heading shows the typed year even when
        ' validation fails and the later assignment never runs.
        lblGP.Text = "Le jour de Pâques pour l’an " & AAA.Text & " est:"

        ' From here the text fields are read as numbers. A failed conversion raises error 13 and
        ' jumps to ErrHandler, skipping the rest.
        On Error GoTo ErrHandler
        ' The text is converted to a number on assignment. Text that is not a number raises the
        ' type mismatch that ErrHandler catches.
        YYEAR = AAA.Text
        MMONTH = MMM.Text
        DDAY = GGG.Text
        ' February first allows up to 29 in every year. It is then cut to 28 for a year not
        ' divisible by 4, and for a century year not divisible by 400 after 1582. Century years up
        ' to 1582 keep the Julian leap day, so 29/02/1500 passes while 29/02/1900 is refused.
        If YYEAR < 1 Or YYEAR > 9999 Or MMONTH < 1 Or DDAY < 1 Or MMONTH > 12 Or _
            (((MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) And DDAY > 31) Or _
            ((MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And DDAY > 30) Or _
            (MMONTH = 2 And DDAY > 29) Or _
            (MMONTH = 2 And YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0 And DDAY > 29) Or _
            (MMONTH = 2 And YYEAR Mod 100 > 0 And YYEAR Mod 4 > 0 And DDAY > 28) Or _
            (MMONTH = 2 And YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR > 1582 And DDAY > 28)) Then
            MsgBox("Tape une date valide!", MsgBoxStyle.Exclamation)
            ' The whole day text is selected and focused, so the user can type over it at once.
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
        Else
            ' A, B and C count the multiples of 4, 100 and 400 before YYEAR. They feed both
            ' weekday formulas: the one for the typed day and the one for the first of the month.
            A = (YYEAR - 1) \ 4
            B = (YYEAR - 1) \ 100
            C = (YYEAR - 1) \ 400
            ' BISESTILE is 1 in a leap year. Century years before 1583 follow the
            ' every-fourth-year rule, and later ones follow the 400 rule, so 1500 gives 1 and 1700
            ' gives 0.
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
            ' D is the number of days before the first of MMONTH, plus one from March on in a leap
            ' year. For example, March in a leap year gives 60.
            If MMONTH = 1 Then D = 0
            If MMONTH = 2 Then D = 31
            If MMONTH = 3 Then D = 59 + BISESTILE
            If MMONTH = 4 Then D = 90 + BISESTILE
            If MMONTH = 5 Then D = 120 + BISESTILE
            If MMONTH = 6 Then D = 151 + BISESTILE
            If MMONTH = 7 Then D = 181 + BISESTILE
            If MMONTH = 8 Then D = 212 + BISESTILE
            If MMONTH = 9 Then D = 243 + BISESTILE
            If MMONTH = 10 Then D = 273 + BISESTILE
            If MMONTH = 11 Then D = 304 + BISESTILE
            If MMONTH = 12 Then D = 334 + BISESTILE
            TEMPO = D + DDAY
            ' X2 is the Gregorian day count and X1 the Julian one, which has no century terms and
            ' is offset by 2. Mod 7 maps both onto 0 = Saturday through 6 = Friday, as used at the
            ' labels below. For 01/01/2000: A=499, B=19, C=4, TEMPO=1, so X2=2485, and 2485 Mod 7
            ' = 0 gives SAMEDI.
            X2 = YYEAR + A - B + C + TEMPO
            X1 = YYEAR + A + TEMPO - 2
            RISPARZ2 = X2 Mod 7
            RISPARZ1 = X1 Mod 7
            ' The date packed as yyyymmdd compares in calendar order. 04/10/1582 gives 15821004,
            ' which is below LIMITE1, so the Julian result is used (X1=2252, remainder 5, JEUDI).
            ' From 15821015 on the Gregorian result is used, and the ten days in between are
            ' refused.
            LIMITE1 = 15821005
            LIMITE2 = 15821015
            If YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE1 Then
                RISULT = RISPARZ1
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY < LIMITE2 Then
                MsgBox("Du fait de la réforme grégorienne du calendrier, les jours qui suivent le 04/10/1582 et n'existent pas de même que ceux qui précèdent le 15/10/1582. Tape une autre date!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
                ' Leaving here skips the grid, the month label and the Easter update, so those
                ' keep what the last run showed.
                Exit Sub
            ElseIf YYEAR * 10000 + MMONTH * 100 + DDAY <= 99991231 Then
                RISULT = RISPARZ2
            End If
            If RISULT = 0 Then lblGS.Text = "SAMEDI"
            If RISULT = 1 Then lblGS.Text = "DIMANCHE"
            If RISULT = 2 Then lblGS.Text = "LUNDI"
            If RISULT = 3 Then lblGS.Text = "MARDI"
            If RISULT = 4 Then lblGS.Text = "MERCREDI"
            If RISULT = 5 Then lblGS.Text = "JEUDI"
            If RISULT = 6 Then lblGS.Text = "VENDREDI"

            ' The same two formulas are run again for day 1 of the month. RISULTX uses the same 0
            ' = Saturday scale and picks the cell that gets day 1.
            TEMPO1 = D + 1
            X2X = YYEAR + A - B + C + TEMPO1
            X1X = YYEAR + A + TEMPO1 - 2
            RISPARZ2X = X2X Mod 7
            RISPARZ1X = X1X Mod 7
            LIMITE1 = 15821005
            LIMITE2 = 15821015
            ' PUNTODIRIF is October 1582, whose grid is set by hand. It has 1 to 4, then blanks,
            ' then 15 in GG12, with numbering going on from there.
            PUNTODIRIF = 15821001
            DATAAL1DELMESE = YYEAR * 10000 + MMONTH * 100 + 1
            If DATAAL1DELMESE < LIMITE1 Then
                RISULTX = RISPARZ1X
            ElseIf DATAAL1DELMESE < LIMITE2 Then
                MsgBox("Du fait de la réforme grégorienne du calendrier, les jours qui suivent le 04/10/1582 et n'existent pas de même que ceux qui précèdent le 15/10/1582. Tape une autre date!", MsgBoxStyle.Exclamation)
                GGG.SelectionStart = 0
                GGG.SelectionLength = Len(GGG.Text)
                GGG.Focus()
            ElseIf DATAAL1DELMESE < 99991231 Then
                RISULTX = RISPARZ2X
            End If

            ' GG1 to GG7 form the first row, Monday first like the MO..SU headers. A Monday start
            ' (RISULTX 2) puts 1 in GG1, a Tuesday start (3) puts it in GG2, and so on to a Sunday
            ' start (1) in GG7. Cells before the start are blank, and each later cell is its left
            ' neighbour plus one.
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
                ' The blank test must come before the addition. Text + 1 turns the text into a
                ' number, and " " does not convert, so it would raise a type mismatch and jump to
                ' ErrHandler.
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
            ' GG6 and GG7 need no October 1582 case. The Julian formula puts 1 October 1582 on a
            ' Monday (X1X=2249, remainder 2), so GG5 is already blank and the blanks carry on.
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
            ' Outside October 1582, GG7 always holds a number, so every cell from GG8 on follows a
            ' number and needs no blank test.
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
            If DATAAL1DELMESE = PUNTODIRIF Then
                ' GG12 is the Friday of the second row. That is the weekday the Gregorian formula
                ' gives 15/10/1582 (X2=2253, remainder 6).
                GG12.Text = 15
            Else
                GG12.Text = GG11.Text + 1
            End If
            ' Outside October 1582, GG28 equals GG7 plus 21, so it is at most 28. Up to here no
            ' month length can be passed.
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

            ' Every 30- and 31-day month, and February in a leap year under the same
            ' Julian/Gregorian rule, gets a 29th cell. A common February gets one only while GG28
            ' is below 28. February 2021 starts on a Monday, so GG28 is 28 and GG29 stays blank.
            If DATAAL1DELMESE = PUNTODIRIF Then
                GG29.Text = " "
            ElseIf (MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) Or _
            (MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or _
            MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12) Or _
            (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) Or _
            (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0))) Then
                GG29.Text = GG28.Text + 1
            ElseIf MMONTH = 2 And GG28.Text < 28 Then
                GG29.Text = GG28.Text + 1
            Else
                GG29.Text = " "
            End If


            ' A trailing cell is blank when the one before it is blank. Otherwise it is numbered
            ' only while the previous value is below the month's length. The blank check sits in
            ' the If so that the numeric comparison in the ElseIf never sees " ".
            If DATAAL1DELMESE = PUNTODIRIF Or GG29.Text = " " Then
                GG30.Text = " "
            ElseIf MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Or _
            MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or MMONTH = 7 Or _
            MMONTH = 8 Or MMONTH = 10 Or MMONTH = 12 Or _
            (MMONTH = 2 And (BISESTILE = 1) And (GG29.Text < 29)) Or _
            (MMONTH = 2 And (BISESTILE = 0) And (GG29.Text < 28)) Then
                GG30.Text = GG29.Text + 1
            Else
                GG30.Text = " "
            End If


            ' 31-day months need no limit here because GG30 is at most 30. 30-day months stop once
            ' GG30 reaches 30.
            If DATAAL1DELMESE = PUNTODIRIF Or GG30.Text = " " Then
                GG31.Text = " "
            ElseIf MMONTH = 1 Or MMONTH = 3 Or MMONTH = 5 Or _
            MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
            MMONTH = 12 Or ((MMONTH = 4 Or MMONTH = 6 Or _
            MMONTH = 9 Or MMONTH = 11) And (GG30.Text < 30)) Or _
            (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) _
            Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) _
            And (GG30.Text < 29)) Or _
            (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) And (GG30.Text < 28)) Or _
            (MMONTH = 2 And GG30.Text < 28) Then
                GG31.Text = GG30.Text + 1
            Else
                GG31.Text = " "
            End If


            ' From this cell on, 31-day months also need the limit, since the previous cell can
            ' already hold 31.
            If DATAAL1DELMESE = PUNTODIRIF Or GG31.Text = " " Then
                GG32.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or _
            MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
            MMONTH = 12) And (GG31.Text < 31) Or ((MMONTH = 4 Or _
            MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (GG31.Text < 30)) Or _
            (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) _
            Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) _
            And (GG31.Text < 29)) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) _
            And (GG31.Text < 28)) Or _
            (MMONTH = 2 And GG31.Text < 28) Then
                GG32.Text = GG31.Text + 1
            Else
                GG32.Text = " "
            End If

            If DATAAL1DELMESE = PUNTODIRIF Or GG32.Text = " " Then
                GG33.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or _
            MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
            MMONTH = 12) And (GG32.Text < 31) Or ((MMONTH = 4 Or _
            MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (GG32.Text < 30)) Or _
            (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) _
            Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) _
            And (GG32.Text < 29)) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) _
            And (GG32.Text < 28)) Or _
            (MMONTH = 2 And GG32.Text < 28) Then
                GG33.Text = GG32.Text + 1
            Else
                GG33.Text = " "
            End If


            If DATAAL1DELMESE = PUNTODIRIF Or GG33.Text = " " Then
                GG34.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or _
            MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
            MMONTH = 12) And (GG33.Text < 31) Or ((MMONTH = 4 Or _
            MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (GG33.Text < 30)) Or _
            (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) _
            Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) _
            And (GG33.Text < 29)) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) _
            And (GG33.Text < 28)) Or _
            (MMONTH = 2 And GG33.Text < 28) Then
                GG34.Text = GG33.Text + 1
            Else
                GG34.Text = " "
            End If


            If DATAAL1DELMESE = PUNTODIRIF Or GG34.Text = " " Then
                GG35.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or _
            MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
            MMONTH = 12) And (GG34.Text < 31) Or ((MMONTH = 4 Or _
            MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (GG34.Text < 30)) Or _
            (MMONTH = 2 And ((YYEAR Mod 100 = 0 And YYEAR Mod 400 = 0) _
            Or (YYEAR Mod 100 = 0 And YYEAR Mod 400 > 0 And YYEAR < 1583) Or (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0)) _
            And (GG34.Text < 29)) Or (MMONTH = 2 And (YYEAR Mod 100 > 0 And YYEAR Mod 4 = 0) _
            And (GG34.Text < 28)) Or _
            (MMONTH = 2 And GG34.Text < 28) Then
                GG35.Text = GG34.Text + 1
            Else
                GG35.Text = " "
            End If


            ' GG36 is GG7 plus 29, so it is always day 30 or later. February is shut out, and the
            ' cell is filled only for a Sunday start, or a Saturday start in a 31-day month.
            If DATAAL1DELMESE = PUNTODIRIF Or GG35.Text = " " Or MMONTH = 2 Then
                GG36.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or _
            MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
            MMONTH = 12) And (GG35.Text < 31) Or ((MMONTH = 4 Or _
            MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11) And (GG35.Text < 30)) Then
                GG36.Text = GG35.Text + 1
            Else
                GG36.Text = " "
            End If

            ' GG37 can only be day 31, which happens only when a 31-day month starts on a Sunday,
            ' so every other month is shut out.
            If DATAAL1DELMESE = PUNTODIRIF Or GG36.Text = " " Or MMONTH = 2 Or MMONTH = 4 Or MMONTH = 6 Or MMONTH = 9 Or MMONTH = 11 Then
                GG37.Text = " "
            ElseIf (MMONTH = 1 Or MMONTH = 3 Or _
            MMONTH = 5 Or MMONTH = 7 Or MMONTH = 8 Or MMONTH = 10 Or _
            MMONTH = 12) And (GG36.Text < 31) Then
                GG37.Text = GG36.Text + 1
            Else
                GG37.Text = " "
            End If

            ' MMM.Text is compared as a number here. The French name is chosen only because this
            ' handler has just ticked mnuFR.
            If MMM.Text = 1 And mnuFR.Checked Then MESECORRISPONDENTE = "JANVIER"
            If MMM.Text = 2 And mnuFR.Checked Then MESECORRISPONDENTE = "FEVRIER"
            If MMM.Text = 3 And mnuFR.Checked Then MESECORRISPONDENTE = "MARS"
            If MMM.Text = 4 And mnuFR.Checked Then MESECORRISPONDENTE = "AVRIL"
            If MMM.Text = 5 And mnuFR.Checked Then MESECORRISPONDENTE = "MAI"
            If MMM.Text = 6 And mnuFR.Checked Then MESECORRISPONDENTE = "JUIN"
            If MMM.Text = 7 And mnuFR.Checked Then MESECORRISPONDENTE = "JUILLET"
            If MMM.Text = 8 And mnuFR.Checked Then MESECORRISPONDENTE = "AOÛT"
            If MMM.Text = 9 And mnuFR.Checked Then MESECORRISPONDENTE = "SEPTEMBRE"
            If MMM.Text = 10 And mnuFR.Checked Then MESECORRISPONDENTE = "OCTOBRE"
            If MMM.Text = 11 And mnuFR.Checked Then MESECORRISPONDENTE = "NOVEMBRE"
            If MMM.Text = 12 And mnuFR.Checked Then MESECORRISPONDENTE = "DECEMBRE"
            MeA.Text = MESECORRISPONDENTE & " " & AAA.Text

            ' GD is the year's place in the 19-year lunar cycle. HD and ID give the days from 21
            ' March to the paschal full moon, and JD is a weekday term, so Easter falls LD days
            ' after 28 March.
            AD = YYEAR
            GD = AD Mod 19
            CD = AD \ 100
            HD = (((CD - (CD \ 4)) - ((8 * CD + 13) \ 25) + 19 * GD + 15) Mod 30)
            ' From 1583 the Gregorian form adds the century terms in CD and corrects the HD values
            ' 28 and 29. Up to 1582 the plain Julian form is used, the same switch point as the
            ' weekday code.
            If AD > 1582 Then ID = HD - (HD \ 28) * (1 - ((HD \ 28) * (29 \ (HD + 1)) * ((21 - GD) \ 11)))
            If AD > 1582 Then JD = (((AD + (AD \ 4) + ID + 2 - CD + (CD \ 4)) Mod 7))
            If AD < 1583 Then ID = ((19 * GD + 15) Mod 30)
            If AD < 1583 Then JD = (((AD + (AD \ 4) + ID) Mod 7))
            LD = ID - JD
            ' MD is 3 (March) until LD reaches 4, when LD + 40 reaches 44 and MD becomes 4
            ' (April); DayD then takes off March's 31 days. For 2000: GD=5, CD=20, HD=29, ID=28,
            ' JD=2, LD=26, MD=4, DayD=23, which gives 23 AVRIL.
            MD = 3 + ((LD + 40) \ 44)
            DayD = (LD + 28 - (31 * (MD \ 4)))


            If MD < 4 And mnuFR.Checked Then MeseD = "MARS"
            If MD > 3 And mnuFR.Checked Then MeseD = "AVRIL"


            lblGP.Text = "Le jour de Pâques pour l’an " & AAA.Text & " est:"
            lblSantaPasqua.Text = DayD & " " & MeseD
        End If
' Normal flow also reaches this label, with Err.Number at 0, so nothing is shown. Only a type
' mismatch (13) or an overflow (6) brings up the message.
ErrHandler:
        ' Other error numbers also reach this label, and the handler then ends with no message.
        If Err.Number = 13 Or Err.Number = 6 Then
            MsgBox("Tape une date valide!", MsgBoxStyle.Exclamation)
            GGG.SelectionStart = 0
            GGG.SelectionLength = Len(GGG.Text)
            GGG.Focus()
            ' All three boxes are selected because the bad value could be in any of them, while
            ' focus stays on the day box.
            MMM.SelectionStart = 0
            MMM.SelectionLength = Len(MMM.Text)
            AAA.SelectionStart = 0
            AAA.SelectionLength = Len(AAA.Text)
        End If
    End Sub

End Class
