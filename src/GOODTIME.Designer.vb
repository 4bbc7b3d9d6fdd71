Partial Public Class GOODTIME
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(GOODTIME))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.mnuLang = New System.Windows.Forms.MenuItem()
        Me.mnuDE = New System.Windows.Forms.MenuItem()
        Me.mnuEN = New System.Windows.Forms.MenuItem()
        Me.mnuES = New System.Windows.Forms.MenuItem()
        Me.mnuFR = New System.Windows.Forms.MenuItem()
        Me.mnuIT = New System.Windows.Forms.MenuItem()
        Me.mnuPO = New System.Windows.Forms.MenuItem()
        Me.mnuInt = New System.Windows.Forms.MenuItem()
        Me.mnuAbout = New System.Windows.Forms.MenuItem()
        Me.lblInsdat = New System.Windows.Forms.Label()
        Me.GGG = New System.Windows.Forms.TextBox()
        Me.MMM = New System.Windows.Forms.TextBox()
        Me.AAA = New System.Windows.Forms.TextBox()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.lblGS = New System.Windows.Forms.Label()
        Me.MeA = New System.Windows.Forms.Label()
        Me.MO = New System.Windows.Forms.Label()
        Me.TU = New System.Windows.Forms.Label()
        Me.TH = New System.Windows.Forms.Label()
        Me.WE = New System.Windows.Forms.Label()
        Me.SA = New System.Windows.Forms.Label()
        Me.FR = New System.Windows.Forms.Label()
        Me.SU = New System.Windows.Forms.Label()
        Me.GG7 = New System.Windows.Forms.Label()
        Me.GG6 = New System.Windows.Forms.Label()
        Me.GG5 = New System.Windows.Forms.Label()
        Me.GG4 = New System.Windows.Forms.Label()
        Me.GG3 = New System.Windows.Forms.Label()
        Me.GG2 = New System.Windows.Forms.Label()
        Me.GG1 = New System.Windows.Forms.Label()
        Me.GG14 = New System.Windows.Forms.Label()
        Me.GG13 = New System.Windows.Forms.Label()
        Me.GG11 = New System.Windows.Forms.Label()
        Me.GG12 = New System.Windows.Forms.Label()
        Me.GG10 = New System.Windows.Forms.Label()
        Me.GG9 = New System.Windows.Forms.Label()
        Me.GG8 = New System.Windows.Forms.Label()
        Me.GG21 = New System.Windows.Forms.Label()
        Me.GG20 = New System.Windows.Forms.Label()
        Me.GG19 = New System.Windows.Forms.Label()
        Me.GG18 = New System.Windows.Forms.Label()
        Me.GG17 = New System.Windows.Forms.Label()
        Me.GG16 = New System.Windows.Forms.Label()
        Me.GG15 = New System.Windows.Forms.Label()
        Me.GG28 = New System.Windows.Forms.Label()
        Me.GG27 = New System.Windows.Forms.Label()
        Me.GG26 = New System.Windows.Forms.Label()
        Me.GG25 = New System.Windows.Forms.Label()
        Me.GG24 = New System.Windows.Forms.Label()
        Me.GG23 = New System.Windows.Forms.Label()
        Me.GG22 = New System.Windows.Forms.Label()
        Me.GG42 = New System.Windows.Forms.Label()
        Me.GG41 = New System.Windows.Forms.Label()
        Me.GG40 = New System.Windows.Forms.Label()
        Me.GG39 = New System.Windows.Forms.Label()
        Me.GG38 = New System.Windows.Forms.Label()
        Me.GG37 = New System.Windows.Forms.Label()
        Me.GG36 = New System.Windows.Forms.Label()
        Me.GG35 = New System.Windows.Forms.Label()
        Me.GG34 = New System.Windows.Forms.Label()
        Me.GG33 = New System.Windows.Forms.Label()
        Me.GG32 = New System.Windows.Forms.Label()
        Me.GG31 = New System.Windows.Forms.Label()
        Me.GG30 = New System.Windows.Forms.Label()
        Me.GG29 = New System.Windows.Forms.Label()
        Me.lblGP = New System.Windows.Forms.Label()
        Me.lblSantaPasqua = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuLang, Me.mnuInt})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 0
        Me.mnuExit.Text = "&Exit"
        '
        'mnuLang
        '
        Me.mnuLang.Index = 1
        Me.mnuLang.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDE, Me.mnuEN, Me.mnuES, Me.mnuFR, Me.mnuIT, Me.mnuPO})
        Me.mnuLang.Text = "&Language"
        '
        'mnuDE
        '
        Me.mnuDE.Index = 0
        Me.mnuDE.Text = "&Deutsch"
        '
        'mnuEN
        '
        Me.mnuEN.Checked = True
        Me.mnuEN.Index = 1
        Me.mnuEN.Text = "&English"
        '
        'mnuES
        '
        Me.mnuES.Index = 2
        Me.mnuES.Text = "E&spañol"
        '
        'mnuFR
        '
        Me.mnuFR.Index = 3
        Me.mnuFR.Text = "&Français"
        '
        'mnuIT
        '
        Me.mnuIT.Index = 4
        Me.mnuIT.Text = "&Italiano"
        '
        'mnuPO
        '
        Me.mnuPO.Index = 5
        Me.mnuPO.Text = "&Português"
        '
        'mnuInt
        '
        Me.mnuInt.Index = 2
        Me.mnuInt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAbout})
        Me.mnuInt.Text = "&?"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 0
        Me.mnuAbout.Text = "&About"
        '
        'lblInsdat
        '
        Me.lblInsdat.Location = New System.Drawing.Point(8, 8)
        Me.lblInsdat.Name = "lblInsdat"
        Me.lblInsdat.Size = New System.Drawing.Size(232, 16)
        Me.lblInsdat.TabIndex = 0
        Me.lblInsdat.Text = "Insert a date (dd/mm/yyyy)"
        Me.lblInsdat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GGG
        '
        Me.GGG.Location = New System.Drawing.Point(80, 32)
        Me.GGG.MaxLength = 2
        Me.GGG.Name = "GGG"
        Me.GGG.Size = New System.Drawing.Size(20, 20)
        Me.GGG.TabIndex = 1
        Me.GGG.Text = ""
        '
        'MMM
        '
        Me.MMM.Location = New System.Drawing.Point(100, 32)
        Me.MMM.MaxLength = 2
        Me.MMM.Name = "MMM"
        Me.MMM.Size = New System.Drawing.Size(20, 20)
        Me.MMM.TabIndex = 2
        Me.MMM.Text = ""
        '
        'AAA
        '
        Me.AAA.Location = New System.Drawing.Point(120, 32)
        Me.AAA.MaxLength = 4
        Me.AAA.Name = "AAA"
        Me.AAA.Size = New System.Drawing.Size(40, 20)
        Me.AAA.TabIndex = 3
        Me.AAA.Text = ""
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(24, 60)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(72, 24)
        Me.btnFind.TabIndex = 4
        Me.btnFind.Text = "Find!"
        '
        'lblGS
        '
        Me.lblGS.BackColor = System.Drawing.SystemColors.Window
        Me.lblGS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGS.Location = New System.Drawing.Point(104, 62)
        Me.lblGS.Name = "lblGS"
        Me.lblGS.Size = New System.Drawing.Size(112, 20)
        Me.lblGS.TabIndex = 5
        Me.lblGS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MeA
        '
        Me.MeA.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.MeA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MeA.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.MeA.Location = New System.Drawing.Point(51, 96)
        Me.MeA.Name = "MeA"
        Me.MeA.Size = New System.Drawing.Size(154, 20)
        Me.MeA.TabIndex = 6
        Me.MeA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MO
        '
        Me.MO.BackColor = System.Drawing.SystemColors.Window
        Me.MO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MO.ForeColor = System.Drawing.SystemColors.Highlight
        Me.MO.Location = New System.Drawing.Point(51, 116)
        Me.MO.Name = "MO"
        Me.MO.Size = New System.Drawing.Size(22, 20)
        Me.MO.TabIndex = 7
        Me.MO.Text = "MO"
        Me.MO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TU
        '
        Me.TU.BackColor = System.Drawing.SystemColors.Window
        Me.TU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TU.ForeColor = System.Drawing.SystemColors.Highlight
        Me.TU.Location = New System.Drawing.Point(73, 116)
        Me.TU.Name = "TU"
        Me.TU.Size = New System.Drawing.Size(22, 20)
        Me.TU.TabIndex = 8
        Me.TU.Text = "TU"
        Me.TU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TH
        '
        Me.TH.BackColor = System.Drawing.SystemColors.Window
        Me.TH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TH.ForeColor = System.Drawing.SystemColors.Highlight
        Me.TH.Location = New System.Drawing.Point(117, 116)
        Me.TH.Name = "TH"
        Me.TH.Size = New System.Drawing.Size(22, 20)
        Me.TH.TabIndex = 10
        Me.TH.Text = "TH"
        Me.TH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'WE
        '
        Me.WE.BackColor = System.Drawing.SystemColors.Window
        Me.WE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WE.ForeColor = System.Drawing.SystemColors.Highlight
        Me.WE.Location = New System.Drawing.Point(95, 116)
        Me.WE.Name = "WE"
        Me.WE.Size = New System.Drawing.Size(22, 20)
        Me.WE.TabIndex = 9
        Me.WE.Text = "WE"
        Me.WE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SA
        '
        Me.SA.BackColor = System.Drawing.SystemColors.Window
        Me.SA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SA.ForeColor = System.Drawing.SystemColors.Highlight
        Me.SA.Location = New System.Drawing.Point(161, 116)
        Me.SA.Name = "SA"
        Me.SA.Size = New System.Drawing.Size(22, 20)
        Me.SA.TabIndex = 12
        Me.SA.Text = "SA"
        Me.SA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FR
        '
        Me.FR.BackColor = System.Drawing.SystemColors.Window
        Me.FR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FR.ForeColor = System.Drawing.SystemColors.Highlight
        Me.FR.Location = New System.Drawing.Point(139, 116)
        Me.FR.Name = "FR"
        Me.FR.Size = New System.Drawing.Size(22, 20)
        Me.FR.TabIndex = 11
        Me.FR.Text = "FR"
        Me.FR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SU
        '
        Me.SU.BackColor = System.Drawing.SystemColors.Window
        Me.SU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SU.ForeColor = System.Drawing.SystemColors.Highlight
        Me.SU.Location = New System.Drawing.Point(183, 116)
        Me.SU.Name = "SU"
        Me.SU.Size = New System.Drawing.Size(22, 20)
        Me.SU.TabIndex = 13
        Me.SU.Text = "SU"
        Me.SU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG7
        '
        Me.GG7.BackColor = System.Drawing.SystemColors.Window
        Me.GG7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG7.Location = New System.Drawing.Point(183, 136)
        Me.GG7.Name = "GG7"
        Me.GG7.Size = New System.Drawing.Size(22, 20)
        Me.GG7.TabIndex = 20
        Me.GG7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG6
        '
        Me.GG6.BackColor = System.Drawing.SystemColors.Window
        Me.GG6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG6.Location = New System.Drawing.Point(161, 136)
        Me.GG6.Name = "GG6"
        Me.GG6.Size = New System.Drawing.Size(22, 20)
        Me.GG6.TabIndex = 19
        Me.GG6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG5
        '
        Me.GG5.BackColor = System.Drawing.SystemColors.Window
        Me.GG5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG5.Location = New System.Drawing.Point(139, 136)
        Me.GG5.Name = "GG5"
        Me.GG5.Size = New System.Drawing.Size(22, 20)
        Me.GG5.TabIndex = 18
        Me.GG5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG4
        '
        Me.GG4.BackColor = System.Drawing.SystemColors.Window
        Me.GG4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG4.Location = New System.Drawing.Point(117, 136)
        Me.GG4.Name = "GG4"
        Me.GG4.Size = New System.Drawing.Size(22, 20)
        Me.GG4.TabIndex = 17
        Me.GG4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG3
        '
        Me.GG3.BackColor = System.Drawing.SystemColors.Window
        Me.GG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG3.Location = New System.Drawing.Point(95, 136)
        Me.GG3.Name = "GG3"
        Me.GG3.Size = New System.Drawing.Size(22, 20)
        Me.GG3.TabIndex = 16
        Me.GG3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG2
        '
        Me.GG2.BackColor = System.Drawing.SystemColors.Window
        Me.GG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG2.Location = New System.Drawing.Point(73, 136)
        Me.GG2.Name = "GG2"
        Me.GG2.Size = New System.Drawing.Size(22, 20)
        Me.GG2.TabIndex = 15
        Me.GG2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG1
        '
        Me.GG1.BackColor = System.Drawing.SystemColors.Window
        Me.GG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG1.Location = New System.Drawing.Point(51, 136)
        Me.GG1.Name = "GG1"
        Me.GG1.Size = New System.Drawing.Size(22, 20)
        Me.GG1.TabIndex = 14
        Me.GG1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG14
        '
        Me.GG14.BackColor = System.Drawing.SystemColors.Window
        Me.GG14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG14.Location = New System.Drawing.Point(183, 156)
        Me.GG14.Name = "GG14"
        Me.GG14.Size = New System.Drawing.Size(22, 20)
        Me.GG14.TabIndex = 27
        Me.GG14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG13
        '
        Me.GG13.BackColor = System.Drawing.SystemColors.Window
        Me.GG13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG13.Location = New System.Drawing.Point(161, 156)
        Me.GG13.Name = "GG13"
        Me.GG13.Size = New System.Drawing.Size(22, 20)
        Me.GG13.TabIndex = 26
        Me.GG13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG11
        '
        Me.GG11.BackColor = System.Drawing.SystemColors.Window
        Me.GG11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG11.Location = New System.Drawing.Point(117, 156)
        Me.GG11.Name = "GG11"
        Me.GG11.Size = New System.Drawing.Size(22, 20)
        Me.GG11.TabIndex = 25
        Me.GG11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG12
        '
        Me.GG12.BackColor = System.Drawing.SystemColors.Window
        Me.GG12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG12.Location = New System.Drawing.Point(139, 156)
        Me.GG12.Name = "GG12"
        Me.GG12.Size = New System.Drawing.Size(22, 20)
        Me.GG12.TabIndex = 24
        Me.GG12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG10
        '
        Me.GG10.BackColor = System.Drawing.SystemColors.Window
        Me.GG10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG10.Location = New System.Drawing.Point(95, 156)
        Me.GG10.Name = "GG10"
        Me.GG10.Size = New System.Drawing.Size(22, 20)
        Me.GG10.TabIndex = 23
        Me.GG10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG9
        '
        Me.GG9.BackColor = System.Drawing.SystemColors.Window
        Me.GG9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG9.Location = New System.Drawing.Point(73, 156)
        Me.GG9.Name = "GG9"
        Me.GG9.Size = New System.Drawing.Size(22, 20)
        Me.GG9.TabIndex = 22
        Me.GG9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG8
        '
        Me.GG8.BackColor = System.Drawing.SystemColors.Window
        Me.GG8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG8.Location = New System.Drawing.Point(51, 156)
        Me.GG8.Name = "GG8"
        Me.GG8.Size = New System.Drawing.Size(22, 20)
        Me.GG8.TabIndex = 21
        Me.GG8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG21
        '
        Me.GG21.BackColor = System.Drawing.SystemColors.Window
        Me.GG21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG21.Location = New System.Drawing.Point(183, 176)
        Me.GG21.Name = "GG21"
        Me.GG21.Size = New System.Drawing.Size(22, 20)
        Me.GG21.TabIndex = 34
        Me.GG21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG20
        '
        Me.GG20.BackColor = System.Drawing.SystemColors.Window
        Me.GG20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG20.Location = New System.Drawing.Point(161, 176)
        Me.GG20.Name = "GG20"
        Me.GG20.Size = New System.Drawing.Size(22, 20)
        Me.GG20.TabIndex = 33
        Me.GG20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG19
        '
        Me.GG19.BackColor = System.Drawing.SystemColors.Window
        Me.GG19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG19.Location = New System.Drawing.Point(139, 176)
        Me.GG19.Name = "GG19"
        Me.GG19.Size = New System.Drawing.Size(22, 20)
        Me.GG19.TabIndex = 32
        Me.GG19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG18
        '
        Me.GG18.BackColor = System.Drawing.SystemColors.Window
        Me.GG18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG18.Location = New System.Drawing.Point(117, 176)
        Me.GG18.Name = "GG18"
        Me.GG18.Size = New System.Drawing.Size(22, 20)
        Me.GG18.TabIndex = 31
        Me.GG18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG17
        '
        Me.GG17.BackColor = System.Drawing.SystemColors.Window
        Me.GG17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG17.Location = New System.Drawing.Point(95, 176)
        Me.GG17.Name = "GG17"
        Me.GG17.Size = New System.Drawing.Size(22, 20)
        Me.GG17.TabIndex = 30
        Me.GG17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG16
        '
        Me.GG16.BackColor = System.Drawing.SystemColors.Window
        Me.GG16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG16.Location = New System.Drawing.Point(73, 176)
        Me.GG16.Name = "GG16"
        Me.GG16.Size = New System.Drawing.Size(22, 20)
        Me.GG16.TabIndex = 29
        Me.GG16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG15
        '
        Me.GG15.BackColor = System.Drawing.SystemColors.Window
        Me.GG15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG15.Location = New System.Drawing.Point(51, 176)
        Me.GG15.Name = "GG15"
        Me.GG15.Size = New System.Drawing.Size(22, 20)
        Me.GG15.TabIndex = 28
        Me.GG15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG28
        '
        Me.GG28.BackColor = System.Drawing.SystemColors.Window
        Me.GG28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG28.Location = New System.Drawing.Point(183, 196)
        Me.GG28.Name = "GG28"
        Me.GG28.Size = New System.Drawing.Size(22, 20)
        Me.GG28.TabIndex = 41
        Me.GG28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG27
        '
        Me.GG27.BackColor = System.Drawing.SystemColors.Window
        Me.GG27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG27.Location = New System.Drawing.Point(161, 196)
        Me.GG27.Name = "GG27"
        Me.GG27.Size = New System.Drawing.Size(22, 20)
        Me.GG27.TabIndex = 40
        Me.GG27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG26
        '
        Me.GG26.BackColor = System.Drawing.SystemColors.Window
        Me.GG26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG26.Location = New System.Drawing.Point(139, 196)
        Me.GG26.Name = "GG26"
        Me.GG26.Size = New System.Drawing.Size(22, 20)
        Me.GG26.TabIndex = 39
        Me.GG26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG25
        '
        Me.GG25.BackColor = System.Drawing.SystemColors.Window
        Me.GG25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG25.Location = New System.Drawing.Point(117, 196)
        Me.GG25.Name = "GG25"
        Me.GG25.Size = New System.Drawing.Size(22, 20)
        Me.GG25.TabIndex = 38
        Me.GG25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG24
        '
        Me.GG24.BackColor = System.Drawing.SystemColors.Window
        Me.GG24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG24.Location = New System.Drawing.Point(95, 196)
        Me.GG24.Name = "GG24"
        Me.GG24.Size = New System.Drawing.Size(22, 20)
        Me.GG24.TabIndex = 37
        Me.GG24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG23
        '
        Me.GG23.BackColor = System.Drawing.SystemColors.Window
        Me.GG23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG23.Location = New System.Drawing.Point(73, 196)
        Me.GG23.Name = "GG23"
        Me.GG23.Size = New System.Drawing.Size(22, 20)
        Me.GG23.TabIndex = 36
        Me.GG23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG22
        '
        Me.GG22.BackColor = System.Drawing.SystemColors.Window
        Me.GG22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG22.Location = New System.Drawing.Point(51, 196)
        Me.GG22.Name = "GG22"
        Me.GG22.Size = New System.Drawing.Size(22, 20)
        Me.GG22.TabIndex = 35
        Me.GG22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG42
        '
        Me.GG42.BackColor = System.Drawing.SystemColors.Window
        Me.GG42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG42.Location = New System.Drawing.Point(183, 236)
        Me.GG42.Name = "GG42"
        Me.GG42.Size = New System.Drawing.Size(22, 20)
        Me.GG42.TabIndex = 55
        Me.GG42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG41
        '
        Me.GG41.BackColor = System.Drawing.SystemColors.Window
        Me.GG41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG41.Location = New System.Drawing.Point(161, 236)
        Me.GG41.Name = "GG41"
        Me.GG41.Size = New System.Drawing.Size(22, 20)
        Me.GG41.TabIndex = 54
        Me.GG41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG40
        '
        Me.GG40.BackColor = System.Drawing.SystemColors.Window
        Me.GG40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG40.Location = New System.Drawing.Point(139, 236)
        Me.GG40.Name = "GG40"
        Me.GG40.Size = New System.Drawing.Size(22, 20)
        Me.GG40.TabIndex = 53
        Me.GG40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG39
        '
        Me.GG39.BackColor = System.Drawing.SystemColors.Window
        Me.GG39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG39.Location = New System.Drawing.Point(117, 236)
        Me.GG39.Name = "GG39"
        Me.GG39.Size = New System.Drawing.Size(22, 20)
        Me.GG39.TabIndex = 52
        Me.GG39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG38
        '
        Me.GG38.BackColor = System.Drawing.SystemColors.Window
        Me.GG38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG38.Location = New System.Drawing.Point(95, 236)
        Me.GG38.Name = "GG38"
        Me.GG38.Size = New System.Drawing.Size(22, 20)
        Me.GG38.TabIndex = 51
        Me.GG38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG37
        '
        Me.GG37.BackColor = System.Drawing.SystemColors.Window
        Me.GG37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG37.Location = New System.Drawing.Point(73, 236)
        Me.GG37.Name = "GG37"
        Me.GG37.Size = New System.Drawing.Size(22, 20)
        Me.GG37.TabIndex = 50
        Me.GG37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG36
        '
        Me.GG36.BackColor = System.Drawing.SystemColors.Window
        Me.GG36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG36.Location = New System.Drawing.Point(51, 236)
        Me.GG36.Name = "GG36"
        Me.GG36.Size = New System.Drawing.Size(22, 20)
        Me.GG36.TabIndex = 49
        Me.GG36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG35
        '
        Me.GG35.BackColor = System.Drawing.SystemColors.Window
        Me.GG35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG35.Location = New System.Drawing.Point(183, 216)
        Me.GG35.Name = "GG35"
        Me.GG35.Size = New System.Drawing.Size(22, 20)
        Me.GG35.TabIndex = 48
        Me.GG35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG34
        '
        Me.GG34.BackColor = System.Drawing.SystemColors.Window
        Me.GG34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG34.Location = New System.Drawing.Point(161, 216)
        Me.GG34.Name = "GG34"
        Me.GG34.Size = New System.Drawing.Size(22, 20)
        Me.GG34.TabIndex = 47
        Me.GG34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG33
        '
        Me.GG33.BackColor = System.Drawing.SystemColors.Window
        Me.GG33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG33.Location = New System.Drawing.Point(139, 216)
        Me.GG33.Name = "GG33"
        Me.GG33.Size = New System.Drawing.Size(22, 20)
        Me.GG33.TabIndex = 46
        Me.GG33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG32
        '
        Me.GG32.BackColor = System.Drawing.SystemColors.Window
        Me.GG32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG32.Location = New System.Drawing.Point(117, 216)
        Me.GG32.Name = "GG32"
        Me.GG32.Size = New System.Drawing.Size(22, 20)
        Me.GG32.TabIndex = 45
        Me.GG32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG31
        '
        Me.GG31.BackColor = System.Drawing.SystemColors.Window
        Me.GG31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG31.Location = New System.Drawing.Point(95, 216)
        Me.GG31.Name = "GG31"
        Me.GG31.Size = New System.Drawing.Size(22, 20)
        Me.GG31.TabIndex = 44
        Me.GG31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG30
        '
        Me.GG30.BackColor = System.Drawing.SystemColors.Window
        Me.GG30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG30.Location = New System.Drawing.Point(73, 216)
        Me.GG30.Name = "GG30"
        Me.GG30.Size = New System.Drawing.Size(22, 20)
        Me.GG30.TabIndex = 43
        Me.GG30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GG29
        '
        Me.GG29.BackColor = System.Drawing.SystemColors.Window
        Me.GG29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GG29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.GG29.Location = New System.Drawing.Point(51, 216)
        Me.GG29.Name = "GG29"
        Me.GG29.Size = New System.Drawing.Size(22, 20)
        Me.GG29.TabIndex = 42
        Me.GG29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGP
        '
        Me.lblGP.Location = New System.Drawing.Point(8, 264)
        Me.lblGP.Name = "lblGP"
        Me.lblGP.Size = New System.Drawing.Size(232, 16)
        Me.lblGP.TabIndex = 56
        Me.lblGP.Text = "The Easter day in  is on"
        Me.lblGP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSantaPasqua
        '
        Me.lblSantaPasqua.BackColor = System.Drawing.SystemColors.Window
        Me.lblSantaPasqua.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSantaPasqua.Location = New System.Drawing.Point(80, 288)
        Me.lblSantaPasqua.Name = "lblSantaPasqua"
        Me.lblSantaPasqua.Size = New System.Drawing.Size(86, 20)
        Me.lblSantaPasqua.TabIndex = 57
        Me.lblSantaPasqua.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GOODTIME
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(246, 327)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblSantaPasqua, Me.lblGP, Me.GG42, Me.GG41, Me.GG40, Me.GG39, Me.GG38, Me.GG37, Me.GG36, Me.GG35, Me.GG34, Me.GG33, Me.GG32, Me.GG31, Me.GG30, Me.GG29, Me.GG28, Me.GG27, Me.GG26, Me.GG25, Me.GG24, Me.GG23, Me.GG22, Me.GG21, Me.GG20, Me.GG19, Me.GG18, Me.GG17, Me.GG16, Me.GG15, Me.GG14, Me.GG13, Me.GG11, Me.GG12, Me.GG10, Me.GG9, Me.GG8, Me.GG7, Me.GG6, Me.GG5, Me.GG4, Me.GG3, Me.GG2, Me.GG1, Me.SU, Me.SA, Me.FR, Me.TH, Me.WE, Me.TU, Me.MO, Me.MeA, Me.lblGS, Me.btnFind, Me.AAA, Me.MMM, Me.GGG, Me.lblInsdat})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "GOODTIME"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GOODTIME!"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
