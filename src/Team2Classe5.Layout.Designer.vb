Partial Class Team2Classe5
    Inherits System.Windows.Forms.Form

    'WICHTIG: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListPrim = New System.Windows.Forms.ComboBox()
        Me.Shoutgun = New System.Windows.Forms.ComboBox()
        Me.Sniper = New System.Windows.Forms.ComboBox()
        Me.lightMa = New System.Windows.Forms.ComboBox()
        Me.SuBMA = New System.Windows.Forms.ComboBox()
        Me.Assault = New System.Windows.Forms.ComboBox()
        Me.PriFertig = New System.Windows.Forms.ComboBox()
        Me.PriPerk1 = New System.Windows.Forms.ComboBox()
        Me.PriPerk2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListSecin = New System.Windows.Forms.ComboBox()
        Me.HandGun = New System.Windows.Forms.ComboBox()
        Me.MachinePistols = New System.Windows.Forms.ComboBox()
        Me.Launchers = New System.Windows.Forms.ComboBox()
        Me.SecPerk = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListPerk1 = New System.Windows.Forms.ComboBox()
        Me.ListPerk2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ListPerk3 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ListLet = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ListTac = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ListDeath = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ImgDeath = New System.Windows.Forms.PictureBox()
        Me.ImgAuf2 = New System.Windows.Forms.PictureBox()
        Me.ImgSecAuf = New System.Windows.Forms.PictureBox()
        Me.ImgAuf = New System.Windows.Forms.PictureBox()
        Me.ImgFert = New System.Windows.Forms.PictureBox()
        Me.ImgTac = New System.Windows.Forms.PictureBox()
        Me.ImgPerk3 = New System.Windows.Forms.PictureBox()
        Me.ImgPerk2 = New System.Windows.Forms.PictureBox()
        Me.ImgPerk1 = New System.Windows.Forms.PictureBox()
        Me.ImgLet = New System.Windows.Forms.PictureBox()
        Me.ImgPri = New System.Windows.Forms.PictureBox()
        Me.ImgSec = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.MButton2 = New White_Theme_Sample.MButton()
        Me.MButton1 = New White_Theme_Sample.MButton()
        Me.MTheme1 = New White_Theme_Sample.MTheme()
        CType(Me.ImgDeath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgAuf2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSecAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgFert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgTac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgPerk3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgPerk2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgPerk1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgLet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgPri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgSec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(235, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 31)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Primary"
        '
        'ListPrim
        '
        Me.ListPrim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPrim.FormattingEnabled = True
        Me.ListPrim.Items.AddRange(New Object() {"Assault Rifles", "Sub Machine Guns", "Light Machine Guns", "Sniper Rifles", "Shoutguns", "Riot Shield"})
        Me.ListPrim.Location = New System.Drawing.Point(12, 63)
        Me.ListPrim.Name = "ListPrim"
        Me.ListPrim.Size = New System.Drawing.Size(121, 21)
        Me.ListPrim.TabIndex = 16
        '
        'Shoutgun
        '
        Me.Shoutgun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Shoutgun.FormattingEnabled = True
        Me.Shoutgun.Items.AddRange(New Object() {"USAS12", "KSG12", "SPAS-12", "AA-12", "STRIKER", "MODELL1887"})
        Me.Shoutgun.Location = New System.Drawing.Point(139, 63)
        Me.Shoutgun.Name = "Shoutgun"
        Me.Shoutgun.Size = New System.Drawing.Size(104, 21)
        Me.Shoutgun.TabIndex = 16
        '
        'Sniper
        '
        Me.Sniper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Sniper.FormattingEnabled = True
        Me.Sniper.Items.AddRange(New Object() {"BARETTKAL.50", "L118A", "DRAGUNOW", "AS50", "RSASS", "MSR"})
        Me.Sniper.Location = New System.Drawing.Point(139, 63)
        Me.Sniper.Name = "Sniper"
        Me.Sniper.Size = New System.Drawing.Size(104, 21)
        Me.Sniper.TabIndex = 16
        '
        'lightMa
        '
        Me.lightMa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lightMa.FormattingEnabled = True
        Me.lightMa.Items.AddRange(New Object() {"L86LSW", "MG36", "PKPPECHNEG", "MK46", "M60E4"})
        Me.lightMa.Location = New System.Drawing.Point(138, 63)
        Me.lightMa.Name = "lightMa"
        Me.lightMa.Size = New System.Drawing.Size(104, 21)
        Me.lightMa.TabIndex = 20
        '
        'SuBMA
        '
        Me.SuBMA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SuBMA.FormattingEnabled = True
        Me.SuBMA.Items.AddRange(New Object() {"MP5", "UMP45", "PP90M1", "P90", "PM-9", "MP7"})
        Me.SuBMA.Location = New System.Drawing.Point(139, 63)
        Me.SuBMA.Name = "SuBMA"
        Me.SuBMA.Size = New System.Drawing.Size(104, 21)
        Me.SuBMA.TabIndex = 16
        '
        'Assault
        '
        Me.Assault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Assault.FormattingEnabled = True
        Me.Assault.Items.AddRange(New Object() {"M4A1", "M16A4", "SCAR-L", "CM901", "TYP95", "G36C", "ACR6.8", "MK14", "AK-47", "FAD"})
        Me.Assault.Location = New System.Drawing.Point(139, 63)
        Me.Assault.Name = "Assault"
        Me.Assault.Size = New System.Drawing.Size(104, 21)
        Me.Assault.TabIndex = 16
        '
        'PriFertig
        '
        Me.PriFertig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriFertig.FormattingEnabled = True
        Me.PriFertig.Location = New System.Drawing.Point(249, 63)
        Me.PriFertig.Name = "PriFertig"
        Me.PriFertig.Size = New System.Drawing.Size(104, 21)
        Me.PriFertig.TabIndex = 16
        '
        'PriPerk1
        '
        Me.PriPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriPerk1.FormattingEnabled = True
        Me.PriPerk1.Location = New System.Drawing.Point(359, 63)
        Me.PriPerk1.Name = "PriPerk1"
        Me.PriPerk1.Size = New System.Drawing.Size(104, 21)
        Me.PriPerk1.TabIndex = 16
        '
        'PriPerk2
        '
        Me.PriPerk2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PriPerk2.FormattingEnabled = True
        Me.PriPerk2.Location = New System.Drawing.Point(469, 63)
        Me.PriPerk2.Name = "PriPerk2"
        Me.PriPerk2.Size = New System.Drawing.Size(104, 21)
        Me.PriPerk2.TabIndex = 16
        Me.PriPerk2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(212, 286)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 31)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Secondary"
        '
        'ListSecin
        '
        Me.ListSecin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListSecin.FormattingEnabled = True
        Me.ListSecin.Items.AddRange(New Object() {"Machine Pistols", "Hand Guns", "Launchers"})
        Me.ListSecin.Location = New System.Drawing.Point(232, 320)
        Me.ListSecin.Name = "ListSecin"
        Me.ListSecin.Size = New System.Drawing.Size(121, 21)
        Me.ListSecin.TabIndex = 13
        '
        'HandGun
        '
        Me.HandGun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HandGun.FormattingEnabled = True
        Me.HandGun.Items.AddRange(New Object() {"USP .45 Taktik", "P99", "MP412", ".44 Magnum", "Five-Seven", "Desert Eagle"})
        Me.HandGun.Location = New System.Drawing.Point(359, 320)
        Me.HandGun.Name = "HandGun"
        Me.HandGun.Size = New System.Drawing.Size(104, 21)
        Me.HandGun.TabIndex = 13
        '
        'MachinePistols
        '
        Me.MachinePistols.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MachinePistols.FormattingEnabled = True
        Me.MachinePistols.Items.AddRange(New Object() {"FMG9", "MP9", "Skorpion", "G18"})
        Me.MachinePistols.Location = New System.Drawing.Point(359, 320)
        Me.MachinePistols.Name = "MachinePistols"
        Me.MachinePistols.Size = New System.Drawing.Size(104, 21)
        Me.MachinePistols.TabIndex = 13
        '
        'Launchers
        '
        Me.Launchers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Launchers.FormattingEnabled = True
        Me.Launchers.Items.AddRange(New Object() {"SMAW", "Javelin", "Stinger", "XM25", "M320 GLM", "RPG-7"})
        Me.Launchers.Location = New System.Drawing.Point(359, 320)
        Me.Launchers.Name = "Launchers"
        Me.Launchers.Size = New System.Drawing.Size(104, 21)
        Me.Launchers.TabIndex = 13
        '
        'SecPerk
        '
        Me.SecPerk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecPerk.FormattingEnabled = True
        Me.SecPerk.Location = New System.Drawing.Point(469, 320)
        Me.SecPerk.Name = "SecPerk"
        Me.SecPerk.Size = New System.Drawing.Size(104, 21)
        Me.SecPerk.TabIndex = 13
        Me.SecPerk.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 15)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Perk 1"
        '
        'ListPerk1
        '
        Me.ListPerk1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPerk1.FormattingEnabled = True
        Me.ListPerk1.Items.AddRange(New Object() {"Recon", "Slight of Hand", "Blind Eye", "Extreme Conditioning", "Scavenger"})
        Me.ListPerk1.Location = New System.Drawing.Point(15, 120)
        Me.ListPerk1.Name = "ListPerk1"
        Me.ListPerk1.Size = New System.Drawing.Size(121, 21)
        Me.ListPerk1.TabIndex = 30
        '
        'ListPerk2
        '
        Me.ListPerk2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPerk2.FormattingEnabled = True
        Me.ListPerk2.Items.AddRange(New Object() {"Quickdraw", "Blast Shield", "Hardline", "Assassin", "Overkill"})
        Me.ListPerk2.Location = New System.Drawing.Point(15, 161)
        Me.ListPerk2.Name = "ListPerk2"
        Me.ListPerk2.Size = New System.Drawing.Size(121, 21)
        Me.ListPerk2.TabIndex = 32
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 15)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Perk 2"
        '
        'ListPerk3
        '
        Me.ListPerk3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListPerk3.FormattingEnabled = True
        Me.ListPerk3.Items.AddRange(New Object() {"Marksman", "Stalker", "Sitrep", "Steady Aim", "Dead Silence"})
        Me.ListPerk3.Location = New System.Drawing.Point(15, 202)
        Me.ListPerk3.Name = "ListPerk3"
        Me.ListPerk3.Size = New System.Drawing.Size(121, 21)
        Me.ListPerk3.TabIndex = 34
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 15)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Perk 3"
        '
        'ListLet
        '
        Me.ListLet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListLet.FormattingEnabled = True
        Me.ListLet.Items.AddRange(New Object() {"Frag", "Semtex", "Throwing Knife", "Bouncing Betty", "Claymore", "C4"})
        Me.ListLet.Location = New System.Drawing.Point(15, 243)
        Me.ListLet.Name = "ListLet"
        Me.ListLet.Size = New System.Drawing.Size(121, 21)
        Me.ListLet.TabIndex = 36
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(12, 225)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 15)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Lethal"
        '
        'ListTac
        '
        Me.ListTac.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListTac.FormattingEnabled = True
        Me.ListTac.Items.AddRange(New Object() {"Flash Grenade", "Concussion Grenade", "Scrambler", "EMP Grenade", "Smoke Grenade", "Trophy System", "Tactical Insertion", "Portable Radar"})
        Me.ListTac.Location = New System.Drawing.Point(15, 284)
        Me.ListTac.Name = "ListTac"
        Me.ListTac.Size = New System.Drawing.Size(121, 21)
        Me.ListTac.TabIndex = 43
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(12, 266)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 15)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Tactical"
        '
        'ListDeath
        '
        Me.ListDeath.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ListDeath.FormattingEnabled = True
        Me.ListDeath.Items.AddRange(New Object() {"Juiced", "Revenge", "Final Stand", "Martyrium", "Deadman's hand", "Hollow Points"})
        Me.ListDeath.Location = New System.Drawing.Point(15, 324)
        Me.ListDeath.Name = "ListDeath"
        Me.ListDeath.Size = New System.Drawing.Size(121, 21)
        Me.ListDeath.TabIndex = 45
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(12, 306)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 15)
        Me.Label8.TabIndex = 44
        Me.Label8.Text = "DeathStreak"
        '
        'ImgDeath
        '
        Me.ImgDeath.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgDeath.ImageLocation = ""
        Me.ImgDeath.Location = New System.Drawing.Point(515, 239)
        Me.ImgDeath.Name = "ImgDeath"
        Me.ImgDeath.Size = New System.Drawing.Size(52, 52)
        Me.ImgDeath.TabIndex = 46
        Me.ImgDeath.TabStop = False
        '
        'ImgAuf2
        '
        Me.ImgAuf2.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgAuf2.ImageLocation = ""
        Me.ImgAuf2.Location = New System.Drawing.Point(138, 227)
        Me.ImgAuf2.Name = "ImgAuf2"
        Me.ImgAuf2.Size = New System.Drawing.Size(80, 76)
        Me.ImgAuf2.TabIndex = 41
        Me.ImgAuf2.TabStop = False
        '
        'ImgSecAuf
        '
        Me.ImgSecAuf.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgSecAuf.ImageLocation = ""
        Me.ImgSecAuf.Location = New System.Drawing.Point(139, 347)
        Me.ImgSecAuf.Name = "ImgSecAuf"
        Me.ImgSecAuf.Size = New System.Drawing.Size(80, 76)
        Me.ImgSecAuf.TabIndex = 40
        Me.ImgSecAuf.TabStop = False
        '
        'ImgAuf
        '
        Me.ImgAuf.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgAuf.ImageLocation = ""
        Me.ImgAuf.Location = New System.Drawing.Point(138, 147)
        Me.ImgAuf.Name = "ImgAuf"
        Me.ImgAuf.Size = New System.Drawing.Size(80, 76)
        Me.ImgAuf.TabIndex = 39
        Me.ImgAuf.TabStop = False
        '
        'ImgFert
        '
        Me.ImgFert.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgFert.ImageLocation = ""
        Me.ImgFert.Location = New System.Drawing.Point(166, 90)
        Me.ImgFert.Name = "ImgFert"
        Me.ImgFert.Size = New System.Drawing.Size(52, 52)
        Me.ImgFert.TabIndex = 38
        Me.ImgFert.TabStop = False
        '
        'ImgTac
        '
        Me.ImgTac.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgTac.ImageLocation = ""
        Me.ImgTac.Location = New System.Drawing.Point(283, 239)
        Me.ImgTac.Name = "ImgTac"
        Me.ImgTac.Size = New System.Drawing.Size(52, 52)
        Me.ImgTac.TabIndex = 37
        Me.ImgTac.TabStop = False
        '
        'ImgPerk3
        '
        Me.ImgPerk3.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgPerk3.ImageLocation = ""
        Me.ImgPerk3.Location = New System.Drawing.Point(457, 239)
        Me.ImgPerk3.Name = "ImgPerk3"
        Me.ImgPerk3.Size = New System.Drawing.Size(52, 52)
        Me.ImgPerk3.TabIndex = 28
        Me.ImgPerk3.TabStop = False
        '
        'ImgPerk2
        '
        Me.ImgPerk2.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgPerk2.ImageLocation = ""
        Me.ImgPerk2.Location = New System.Drawing.Point(399, 239)
        Me.ImgPerk2.Name = "ImgPerk2"
        Me.ImgPerk2.Size = New System.Drawing.Size(52, 52)
        Me.ImgPerk2.TabIndex = 27
        Me.ImgPerk2.TabStop = False
        '
        'ImgPerk1
        '
        Me.ImgPerk1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgPerk1.ImageLocation = ""
        Me.ImgPerk1.Location = New System.Drawing.Point(341, 239)
        Me.ImgPerk1.Name = "ImgPerk1"
        Me.ImgPerk1.Size = New System.Drawing.Size(52, 52)
        Me.ImgPerk1.TabIndex = 26
        Me.ImgPerk1.TabStop = False
        '
        'ImgLet
        '
        Me.ImgLet.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgLet.ImageLocation = ""
        Me.ImgLet.Location = New System.Drawing.Point(225, 239)
        Me.ImgLet.Name = "ImgLet"
        Me.ImgLet.Size = New System.Drawing.Size(52, 52)
        Me.ImgLet.TabIndex = 25
        Me.ImgLet.TabStop = False
        '
        'ImgPri
        '
        Me.ImgPri.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgPri.ImageLocation = ""
        Me.ImgPri.Location = New System.Drawing.Point(225, 90)
        Me.ImgPri.Name = "ImgPri"
        Me.ImgPri.Size = New System.Drawing.Size(352, 143)
        Me.ImgPri.TabIndex = 23
        Me.ImgPri.TabStop = False
        '
        'ImgSec
        '
        Me.ImgSec.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.ImgSec.ImageLocation = ""
        Me.ImgSec.Location = New System.Drawing.Point(225, 347)
        Me.ImgSec.Name = "ImgSec"
        Me.ImgSec.Size = New System.Drawing.Size(352, 143)
        Me.ImgSec.TabIndex = 22
        Me.ImgSec.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer), CType(CType(41, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 477)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(70, 13)
        Me.LinkLabel1.TabIndex = 49
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "GameSite.example"
        '
        'MButton2
        '
        Me.MButton2.ForeColor = System.Drawing.Color.White
        Me.MButton2.Location = New System.Drawing.Point(520, 1)
        Me.MButton2.Name = "MButton2"
        Me.MButton2.Size = New System.Drawing.Size(40, 23)
        Me.MButton2.TabIndex = 48
        Me.MButton2.Text = "Save"
        '
        'MButton1
        '
        Me.MButton1.ForeColor = System.Drawing.Color.White
        Me.MButton1.Location = New System.Drawing.Point(560, 1)
        Me.MButton1.Name = "MButton1"
        Me.MButton1.Size = New System.Drawing.Size(23, 23)
        Me.MButton1.TabIndex = 47
        Me.MButton1.Text = "X"
        '
        'MTheme1
        '
        Me.MTheme1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTheme1.Location = New System.Drawing.Point(0, 0)
        Me.MTheme1.Name = "MTheme1"
        Me.MTheme1.Size = New System.Drawing.Size(585, 500)
        Me.MTheme1.TabIndex = 0
        Me.MTheme1.Text = "CustomClass5 Editor."
        Me.MTheme1.TitleAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MTheme1.TitleHeight = 25
        '
        'Team2Classe5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(585, 500)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.MButton2)
        Me.Controls.Add(Me.MButton1)
        Me.Controls.Add(Me.ImgDeath)
        Me.Controls.Add(Me.ListDeath)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ListTac)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ImgAuf2)
        Me.Controls.Add(Me.ImgSecAuf)
        Me.Controls.Add(Me.ImgAuf)
        Me.Controls.Add(Me.ImgFert)
        Me.Controls.Add(Me.ImgTac)
        Me.Controls.Add(Me.ListLet)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ListPerk3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ListPerk2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ListPerk1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ImgPerk3)
        Me.Controls.Add(Me.ImgPerk2)
        Me.Controls.Add(Me.ImgPerk1)
        Me.Controls.Add(Me.ImgLet)
        Me.Controls.Add(Me.ImgPri)
        Me.Controls.Add(Me.ImgSec)
        Me.Controls.Add(Me.SecPerk)
        Me.Controls.Add(Me.Launchers)
        Me.Controls.Add(Me.MachinePistols)
        Me.Controls.Add(Me.HandGun)
        Me.Controls.Add(Me.ListSecin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PriPerk2)
        Me.Controls.Add(Me.PriPerk1)
        Me.Controls.Add(Me.PriFertig)
        Me.Controls.Add(Me.Assault)
        Me.Controls.Add(Me.SuBMA)
        Me.Controls.Add(Me.lightMa)
        Me.Controls.Add(Me.Sniper)
        Me.Controls.Add(Me.Shoutgun)
        Me.Controls.Add(Me.ListPrim)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MTheme1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Team2Classe5"
        Me.Text = "Team1Classe1"
        CType(Me.ImgDeath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgAuf2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSecAuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgAuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgFert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgTac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgPerk3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgPerk2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgPerk1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgLet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgPri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgSec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
