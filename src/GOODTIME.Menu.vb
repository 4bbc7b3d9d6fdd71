' Menu handlers for the main form: one ends the program, the other shows an About dialog whose
' text follows the interface language. The About handler reads which language menu item is checked
' and fills a new Label with matching text before adding it to a fresh frmAbout. No state is
' shared between the two handlers beyond the language menu items' Checked flags, which are set
' elsewhere.
Option Strict On

Partial Public Class GOODTIME
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The End statement stops the process at once, so no form closing events or Finally blocks run
	''' after this point.
	''' </summary>
	Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click

		End

	End Sub

	''' <summary>
	''' A new dialog and label are built on every click, so nothing from an earlier About window
	''' carries over.
	''' </summary>
	Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
		Dim frm As New frmAbout, lbl As New Label

		' The branches are tested in the order English, Italian, German, Spanish, French,
		' Portuguese, and the first checked item wins. If two are checked, the earlier one is
		' used. If none is checked, the label keeps its empty default text and default bounds and
		' is still shown.
		If mnuEN.Checked Then
			' Space(1) inserts a single space between sentences joined across the line
			' continuations.
			lbl.Text = "GoodTime! is a freeware software that calculates the date of the Holy Easter from the year 1 to the year 9999" & _
			"." & Space(1) & "GoodTime! is also a perpetual calendar that can find the week " & _
			"day and the month of a date between 1 and 9999." & Space(1) & "GoodTime! calculates the date and days of Easter according to the Julian Calendar until the 4th of October 1582. It uses the Gregorian Calendar for the dates following the 15th of October 1582. GoodTime! is a freeware software, therefore it can be used and given for free " & _
			"if the author’s information is still present!"
			' Each language uses the same 280 by 184 box at (88, 16), so the text must fit there.
			' A Label made in code does not auto-size by default, so long text wraps inside this
			' fixed area.
			lbl.Size = New Drawing.Size(280, 184)
			lbl.Location = New Drawing.Point(88, 16)

		ElseIf mnuIT.Checked Then
			lbl.Text = "GoodTime! è un programma freeware che consente di calcolare la " & _
			"data della Santa Pasqua dall'anno 1 all'anno 9999." & Space(1) & "GoodTime! è " & _
			"anche un calendario perpetuo che trova il giorno della settimana ed il calendario " & _
			"mensile di una data compresa tra 1 e 9999." & Space(1) & "GoodTime! calcola le date " & _
			"e i giorni di Pasqua secondo il Calendario Giuliano fino al 4 ottobre 1582  " & _
			"mentre utilizza il Calendario Gregoriano per le date successive al 15 ottobre " & _
			"1582." & Space(1) & "GoodTime! È un programma freeware, lo si può quindi usare e distribuire " & _
			"gratuitamente purchè siano mantenute le informazioni sull’autore!"
			lbl.Size = New Drawing.Size(280, 184)
			lbl.Location = New Drawing.Point(88, 16)

		ElseIf mnuDE.Checked Then
			lbl.Text = "GoodTime! ist ein freeware Programm, das gestattet, das Datum vom Heiligen Osterfest vom Jahre 1 bis zum Jahre 9999 zu berechnen." & _
			Space(1) & "GoodTime! ist auch ein verewigter Kalender, der den Wochentag und den Monatskalender mit einem Datum inbegriffen zwischen " & _
			"1 und 9999 findet." & Space(1) & "GoodTime! kalkuliert die Daten und die Ostertage gemäß dem Julianischen Kalender bis zum 4. " & _
			"Oktober 1582, während er den Gregorianischen Kalender für die darauffolgenden Daten bis zum 15. Oktober 1582 benützt." & _
			Space(1) & "GoodTime! ist ein freeware Programm, man kann es also kostenlos benützen und verteilen, vorausgesetzt, dass die Informationen vom Autor unangetastet bleiben."
			lbl.Size = New Drawing.Size(280, 184)
			lbl.Location = New Drawing.Point(88, 16)

		ElseIf mnuES.Checked Then
			lbl.Text = "¡GoodTime! es un programa freeware que permite calcular la " & _
			"fecha del Santa Pascua del año 1 al año 9999." & Space(1) & "¡GoodTime! " & _
			"también es un calendario perpetuo que encuentra el día de la semana y el " & _
			"calendario mensual de una fecha incluida entre 1 y 9999." & Space(1) & "¡GoodTime! " & _
			"calcula las fechas y los días de Pascua según el Calendario Juliano hasta el 4 " & _
			"de octubre de 1582 mientras utiliza el Calendario Gregoriano por las fechas " & _
			"siguientes al 15 de octubre de 1582." & Space(1) & "¡GoodTime! ¡Es un programa " & _
			"freeware, se puede desde luego usar y distribuir gratis con que sean " & _
			"mantenidas las informaciones sobre el autor!"
			lbl.Size = New Drawing.Size(280, 184)
			lbl.Location = New Drawing.Point(88, 16)

		ElseIf mnuFR.Checked Then
			lbl.Text = "GoodTime! Est un programme gratuit qui permet de calculer la" & _
			" date de Pâques depuis l'année 1 jusqu'à l'année 9999. GoodTime! est aussi " & _
			"un calendrier perpétuel qui trouve le jour de la semaine et le calendrier  " & _
			"mensuel d'une date comprise entre 1 et 9999." & Space(1) & "Il calcule les dates et let les " & _
			"jours de Pâques selon le calendrier Julien jusqu'au 4 octobre 1582 alors qu'il " & _
			"utilise le calendrier grégorien pour les dates qui suivent le 15 octobre 1582." & Space(1) & _
			"GoodTime! est un programme gratuit, on peut donc l'utiliser et le distribuer " & _
			"gratuitement à condition que soient indiquées les informations sur l'auteur!"
			lbl.Size = New Drawing.Size(280, 184)
			lbl.Location = New Drawing.Point(88, 16)

		ElseIf mnuPO.Checked Then
			lbl.Text = "GoodTime! é um programa freeware que consente de cálcular a data da Santa Páscoa desde o ano 1 até ao 9999." & _
			"GoodTime! é também um calendário que encontra o dia da semana e " & _
			"o calendário mensal de uma data compreendida entre 1 e 9999." & Space(1) & _
			"GoodTime! Cálcula as datas e os dias de  Páscoa segundo o Calendário Juliano até ao 4 de outubro de 1582 " & _
			"enquanto usa o Calendário Gregoriano para" & Space(1) & "as datas sucessivas ao 15 " & _
			"de outubro de 1582." & Space(1) & "GoodTime! É um progama freeware por isso pode-se usar e distribuir " & _
			"gratuitamente contando que sejam mantidas as informações sobre " & _
			"o autor!"
			lbl.Size = New Drawing.Size(280, 184)
			lbl.Location = New Drawing.Point(88, 16)
		End If

		' The label becomes a child of the dialog, so it is disposed along with the form.
		frm.Controls.Add(lbl)
		' ShowDialog blocks this handler until the user closes the About window.
		frm.ShowDialog()
		' A form shown with ShowDialog is hidden, not disposed, when it closes. Disposing it here
		' frees the form and its label on each click.
		frm.Dispose()
	End Sub
End Class
