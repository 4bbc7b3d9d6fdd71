Partial Public Class GOODTIME
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The 42 day labels GG1 to GG42 make a six-by-seven grid. Six rows are needed because a 31-day
    ''' month starting on the last column of a week spans six weeks. The fields are declared out of
    ''' numeric order, so any code that fills the grid must not rely on declaration order.
    ''' </summary>
    Friend WithEvents GG20 As System.Windows.Forms.Label
    Friend WithEvents GG21 As System.Windows.Forms.Label
    Friend WithEvents GG8 As System.Windows.Forms.Label
    Friend WithEvents GG9 As System.Windows.Forms.Label
    Friend WithEvents GG10 As System.Windows.Forms.Label
    Friend WithEvents GG12 As System.Windows.Forms.Label
    Friend WithEvents GG11 As System.Windows.Forms.Label
    Friend WithEvents GG13 As System.Windows.Forms.Label
    Friend WithEvents GG18 As System.Windows.Forms.Label
    Friend WithEvents GG17 As System.Windows.Forms.Label
    Friend WithEvents GG16 As System.Windows.Forms.Label
    Friend WithEvents GG14 As System.Windows.Forms.Label
    Friend WithEvents GG15 As System.Windows.Forms.Label
    Friend WithEvents GG28 As System.Windows.Forms.Label
    Friend WithEvents GG27 As System.Windows.Forms.Label
    Friend WithEvents GG1 As System.Windows.Forms.Label
    Friend WithEvents GG26 As System.Windows.Forms.Label
    Friend WithEvents GG25 As System.Windows.Forms.Label
    Friend WithEvents GG24 As System.Windows.Forms.Label
    Friend WithEvents GG2 As System.Windows.Forms.Label
    Friend WithEvents GG23 As System.Windows.Forms.Label
    Friend WithEvents GG22 As System.Windows.Forms.Label
    Friend WithEvents GG42 As System.Windows.Forms.Label
    Friend WithEvents GG3 As System.Windows.Forms.Label
    Friend WithEvents GG41 As System.Windows.Forms.Label
    Friend WithEvents GG40 As System.Windows.Forms.Label
    Friend WithEvents GG39 As System.Windows.Forms.Label
    Friend WithEvents GG4 As System.Windows.Forms.Label
    Friend WithEvents GG38 As System.Windows.Forms.Label
    Friend WithEvents GG37 As System.Windows.Forms.Label
    Friend WithEvents GG36 As System.Windows.Forms.Label
    Friend WithEvents GG5 As System.Windows.Forms.Label
    Friend WithEvents GG35 As System.Windows.Forms.Label
    Friend WithEvents GG34 As System.Windows.Forms.Label
    Friend WithEvents GG33 As System.Windows.Forms.Label
    Friend WithEvents GG6 As System.Windows.Forms.Label
    Friend WithEvents GG32 As System.Windows.Forms.Label
    Friend WithEvents GG31 As System.Windows.Forms.Label
    Friend WithEvents GG30 As System.Windows.Forms.Label
    Friend WithEvents GG7 As System.Windows.Forms.Label
    Friend WithEvents GG29 As System.Windows.Forms.Label
    Friend WithEvents lblGP As System.Windows.Forms.Label
    Friend WithEvents SU As System.Windows.Forms.Label
    Friend WithEvents lblSantaPasqua As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents FR As System.Windows.Forms.Label
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuLang As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDE As System.Windows.Forms.MenuItem
    Friend WithEvents SA As System.Windows.Forms.Label
    Friend WithEvents mnuEN As System.Windows.Forms.MenuItem
    Friend WithEvents mnuES As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFR As System.Windows.Forms.MenuItem
    Friend WithEvents WE As System.Windows.Forms.Label
    Friend WithEvents mnuIT As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPO As System.Windows.Forms.MenuItem
    Friend WithEvents mnuInt As System.Windows.Forms.MenuItem
    Friend WithEvents TH As System.Windows.Forms.Label
    Friend WithEvents TU As System.Windows.Forms.Label
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MO As System.Windows.Forms.Label
    Friend WithEvents MeA As System.Windows.Forms.Label
    Friend WithEvents lblGS As System.Windows.Forms.Label
    Friend WithEvents lblInsdat As System.Windows.Forms.Label
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents AAA As System.Windows.Forms.TextBox
    Friend WithEvents MMM As System.Windows.Forms.TextBox
    Friend WithEvents GGG As System.Windows.Forms.TextBox
    Friend WithEvents GG19 As System.Windows.Forms.Label

    Private components As System.ComponentModel.IContainer
    '------------------------DICHIARAZIONE VARIEBILI

    '  A = vetore nomi mesi (Varia fra 01 e 12 )

    '  B = vetore nomi giorni (Varia fra 02 e 31 )

    '  C = vetore giorni settimana (Varia fra 02 e 08 )

    '  D = nomi del mesi totali    (Varia fra 01 e 84 )., D = (Mese Corrente + Mese Digitato
    '                                                    Sulla Maschera ) * 7;

    '  BISESTILE = giorno in più in caso di bisestilità' =. 1 (Bisestile ). Oppure = 0 (Non 
    '   bisestile) )
    '  TEMPO = l'anno digitato sulla maschera,
    'RISPARZ1 = parte della lettera Domenicale
    'RISPARZ2 = parte delle Indulgenze 
    'RISULT = Lettera Domenicale
    'LIMITE = Numero di giorni che dividono la serie delle x fra 1 e 1/2 rispetto alla serie 
    'delle x fra 1/2 e 1
    'TEMPO1 = l'anno digitato con l'aggiunta dell'anno base ( 1.600 )
    'Commenti relativi a X1x, X2x, RISPARZX, RISULTx, DATAAL1DELMESE :
    '     1)  Non si fa coincidere D = PUNTODIRIF include, poiche' vi si aggiungono giorni 
    '         in media pari alla meta' dei giorni necessari per arrivare al giorno 1
    '     2)  X1X = PUNTODIRIF/7
    '     3)  X2X = PUNTODIRIF/14
    '     4)  RISPARZX = parte della lettera Domenicale prima della correzzione
    '         ( vedere commento 1 )
    '     5)  RISULTx = Lettera Domenicale prima della correzzione ( vedere commento 1 )
    '     6)  DATAAL1DELMESE = numero giorno relativo a tale data con riferimento al mese
    '         in cui si e' inseriti
    'PUNTODIRIF = punto di riferimento per la visualizzazione liturgica del mese in cui ci troviamo.
    '                    E' dato dal giorno 1 del mese piu' i giorni di differenza fra la
    '                    lettera domenicale inserita e la lettera domenicale del giorno 1.
    'MESECORRISPONDENTE = (Mese Corrente + Mese Digitato Sulla Maschera).

    '   Fine Dichiarazione Variabili



    '  Variabili relative ai nomi festa

    'AD = nome giorno festa per Ceramico 1
    'CD = nome giorno festa per Ceramico 2
    '	DD = Pasqua Mese Corrente 
    'HD = nome giorno festa per Ceramico 3
    'ID = Pasqua Mese Successivo
    'JD = nome giorno festa per Ceramico 3
    'LD = Pasqua Mese precedente
    'MD = Pasqua Mese Ceramico 4
    'DayD = variable in cui memorizzo il giorno

    ' MeseD = variable in cui memorizzo il mese relativo al giorno della variable DayD

    '-------------FINE DICHIARAZIONE VARIABILI RELATIVE AL NOME DEL GIORNO

    Dim DDAY As Short 'Giorno del mese da inserire nella maschera
    ''' <summary>
    ''' Short holds -32768 to 32767. This covers day 1 to 31, month 1 to 12 and any four-digit year,
    ''' but a larger typed year overflows on conversion.
    ''' </summary>
    Dim MMONTH As Short ' Mese da inserire nella maschera
    Dim YYEAR As Short 'Anno da inserire nella maschera

    ''' <summary>
    ''' Fields declared without As are Object. They only compile with Option Strict Off, and the
    ''' arithmetic on them is late-bound. Giving them a type changes rounding: a Double from /
    ''' stored in a Short or Integer is rounded, not truncated.
    ''' </summary>
    Dim A ' vettore nome mesi
    Dim B ' vettore nome giorni
    Dim C ' vettore giorno settimana
    Dim D ' Mese somma
    Dim BISESTILE As Short ' Giorno aggiunto per bisestilità'
    Dim TEMPO ' Anno digitato sulla maschera

    '-------------FINE DICHIARAZIONE VARIABILI MODULO GIORNO SETTIMANA
    Dim X2 ' Numero giorni fra 1/01/tempo e 31/12/tempo fratti 14 ( visto 2 domeniche )
    ''' <summary>
    ''' A common year has 365 days, which is 52 weeks and 1 day, and a leap year has 52 weeks and 2
    ''' days. That remainder is what moves the weekday of 1 January from one year to the next.
    ''' </summary>
    Dim X1 ' Numero giorni fra 1/01/tempo e 31/12/tempo fratti 7 ( vista 1 domnica )
    Dim RISPARZ2 ' Parte delle 2 domeniche ( parte Indulgenza )
    Dim RISPARZ1 ' Parte parte lettera Domenicale
    Dim RISULT ' Lettera Domenicale


    ''' <summary>
    ''' These interval lengths are Integer, unlike the Object counters they are compared against.
    ''' </summary>
    Dim LIMITE1 As Integer  'Lunghezza intervallo X1
    Dim LIMITE2 As Integer  'Lunghezza intervallo X1 e X2
    Dim TEMPO1 ' Viene assegnato l'anno di riferiemnto digitato sulla maschera

    ''' <summary>
    ''' Over two weeks, 365 days is 26 fortnights and 1 day, and 366 days is 26 fortnights and 2
    ''' days.
    ''' </summary>
    Dim X2X 'X2X = giorni / 14
    ' X2X = PUNTODIR / 14
    ' X2X : X2 a cui si aggiungono giorni pari
    ' alla meta' del numero di giorno necessari per arrivare al 1...
    Dim X1X 'X1X = giorni / 7
    ' X1X : X1 a cui si aggiungono giorni pari
    ' alla meta' del numero di giorno necessari per arrivare al 1...
    Dim RISPARZ2X ' Parte delle due domeniche prima della correzzione
    Dim RISPARZ1X 'Parte della lettera Domenicale prima della correzzione
    Dim RISULTX 'Lettera Domenicale prima della correzzione

    Dim DATAAL1DELMESE 'numero giorno relativo a tale data con riferimento al mese
    ' in cui si e' inseriti


    Dim PUNTODIRIF 'Punto di riferimento per la descrizione del mese in cui siamo

    '-------------FINE DICHIARAZIONE VARIABILI MODULO CERAMICO 1
    'Variabili del giorno di Santa Pasqua
    Dim MESECORRISPONDENTE
    ''' <summary>
    ''' AD is typed as Short, while CD to MD are Object. Mixing them in expressions follows
    ''' late-bound conversion rules.
    ''' </summary>
    Dim AD As Short
    Dim CD
    Dim GD
    Dim HD
    Dim ID
    Dim JD
    Dim LD
    Dim MD
    '-------------FINE DICHIARAZIONI VATIABILI RELATIVE AL NOME DEL GIORNO
    Dim DayD As Short
    ''' <summary>
    ''' The month paired with DayD is kept as a String, so comparing or adding to it numerically
    ''' needs an explicit conversion first.
    ''' </summary>
    Dim MeseD As String

    ''' <summary>
    ''' Windows Forms needs the single-threaded apartment on the UI thread. Without it, COM-based
    ''' features such as the clipboard, drag and drop and common dialogs can fail.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Run blocks until this form closes, and closing it ends the program. There is only one
        ' main window.
        System.Windows.Forms.Application.Run(New GOODTIME)
    End Sub

End Class
