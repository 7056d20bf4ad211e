<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPrincipale
    Inherits System.Windows.Forms.Form

    'Form sovrascrive il metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPrincipale))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt_NomeCarta = New System.Windows.Forms.TextBox()
        Me.ddl_Bordo = New System.Windows.Forms.ComboBox()
        Me.tb_FontTesto = New System.Windows.Forms.TrackBar()
        Me.Nud_Bianco = New System.Windows.Forms.NumericUpDown()
        Me.Nud_Verde = New System.Windows.Forms.NumericUpDown()
        Me.Nud_Rosso = New System.Windows.Forms.NumericUpDown()
        Me.Nud_Nero = New System.Windows.Forms.NumericUpDown()
        Me.Nud_Blu = New System.Windows.Forms.NumericUpDown()
        Me.Tb_ValignTestoColore = New System.Windows.Forms.TrackBar()
        Me.Dud_TestoX = New System.Windows.Forms.DomainUpDown()
        Me.txt_TestoCarta = New System.Windows.Forms.TextBox()
        Me.txt_TestoColore = New System.Windows.Forms.TextBox()
        Me.txt_Autore = New System.Windows.Forms.TextBox()
        Me.txt_FC = New System.Windows.Forms.TextBox()
        Me.ddl_Colore = New System.Windows.Forms.ComboBox()
        Me.cmd_illustrazione = New System.Windows.Forms.Button()
        Me.cmd_edizione = New System.Windows.Forms.Button()
        Me.chk_Flashback = New System.Windows.Forms.CheckBox()
        Me.Chk_AutoreCentrato = New System.Windows.Forms.CheckBox()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.DDL_Neutro = New System.Windows.Forms.ComboBox()
        Me.cmd_ScaricaEdizione = New System.Windows.Forms.Button()
        Me.cmd_ScaricaIllustrazione = New System.Windows.Forms.Button()
        Me.cmd_TestoTap = New System.Windows.Forms.Button()
        Me.cmd_TestoX = New System.Windows.Forms.Button()
        Me.cmd_TestoVerde = New System.Windows.Forms.Button()
        Me.cmd_TestoRosso = New System.Windows.Forms.Button()
        Me.cmd_TestoNero = New System.Windows.Forms.Button()
        Me.cmd_TestoBlu = New System.Windows.Forms.Button()
        Me.cmd_TestoBianco = New System.Windows.Forms.Button()
        Me.txt_TipoCarta = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStrip_Nuovo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_Apri = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_Salva = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_Esporta = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_Stampa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_Opzioni = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_Paypal = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip_Esci = New System.Windows.Forms.ToolStripButton()
        Me.lbl_versione = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_Stato = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pb_edizione = New System.Windows.Forms.PictureBox()
        Me.pb_Illustrazione = New System.Windows.Forms.PictureBox()
        Me.pb_carta = New System.Windows.Forms.PictureBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.lbl_scrivimi = New System.Windows.Forms.Label()
        CType(Me.tb_FontTesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud_Bianco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud_Verde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud_Rosso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud_Nero, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nud_Blu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_ValignTestoColore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_edizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_Illustrazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_carta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(346, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Colore"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(346, 215)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Illustrazione"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(346, 265)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Edizione"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(346, 142)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Nome"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(346, 239)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Tipo"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(346, 303)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Testo"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(346, 461)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 13)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Autore"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(346, 437)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Forza/Costituzione"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(346, 392)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Testo di colore"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(346, 123)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Flashback"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(346, 167)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Costo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(346, 72)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Bordo"
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'txt_NomeCarta
        '
        Me.txt_NomeCarta.Location = New System.Drawing.Point(456, 139)
        Me.txt_NomeCarta.MaxLength = 40
        Me.txt_NomeCarta.Name = "txt_NomeCarta"
        Me.txt_NomeCarta.Size = New System.Drawing.Size(213, 20)
        Me.txt_NomeCarta.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txt_NomeCarta, "Digita il nome della carta.")
        '
        'ddl_Bordo
        '
        Me.ddl_Bordo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddl_Bordo.FormattingEnabled = True
        Me.ddl_Bordo.Location = New System.Drawing.Point(456, 69)
        Me.ddl_Bordo.Name = "ddl_Bordo"
        Me.ddl_Bordo.Size = New System.Drawing.Size(213, 21)
        Me.ddl_Bordo.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ddl_Bordo, "Scegli il colore del bordo")
        '
        'tb_FontTesto
        '
        Me.tb_FontTesto.BackColor = System.Drawing.Color.OliveDrab
        Me.tb_FontTesto.CausesValidation = False
        Me.tb_FontTesto.Location = New System.Drawing.Point(676, 276)
        Me.tb_FontTesto.Maximum = 17
        Me.tb_FontTesto.Minimum = 13
        Me.tb_FontTesto.Name = "tb_FontTesto"
        Me.tb_FontTesto.Size = New System.Drawing.Size(60, 45)
        Me.tb_FontTesto.TabIndex = 37
        Me.tb_FontTesto.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.ToolTip1.SetToolTip(Me.tb_FontTesto, "Dimensione del carattere del testo")
        Me.tb_FontTesto.Value = 14
        '
        'Nud_Bianco
        '
        Me.Nud_Bianco.Enabled = False
        Me.Nud_Bianco.Location = New System.Drawing.Point(500, 184)
        Me.Nud_Bianco.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Nud_Bianco.Name = "Nud_Bianco"
        Me.Nud_Bianco.Size = New System.Drawing.Size(29, 20)
        Me.Nud_Bianco.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.Nud_Bianco, "Quantità di mana bianco")
        '
        'Nud_Verde
        '
        Me.Nud_Verde.Enabled = False
        Me.Nud_Verde.Location = New System.Drawing.Point(640, 184)
        Me.Nud_Verde.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Nud_Verde.Name = "Nud_Verde"
        Me.Nud_Verde.Size = New System.Drawing.Size(29, 20)
        Me.Nud_Verde.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.Nud_Verde, "Quantità di mana verde")
        '
        'Nud_Rosso
        '
        Me.Nud_Rosso.Enabled = False
        Me.Nud_Rosso.Location = New System.Drawing.Point(605, 184)
        Me.Nud_Rosso.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Nud_Rosso.Name = "Nud_Rosso"
        Me.Nud_Rosso.Size = New System.Drawing.Size(29, 20)
        Me.Nud_Rosso.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.Nud_Rosso, "Quantità di mana rosso")
        '
        'Nud_Nero
        '
        Me.Nud_Nero.Enabled = False
        Me.Nud_Nero.Location = New System.Drawing.Point(570, 184)
        Me.Nud_Nero.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Nud_Nero.Name = "Nud_Nero"
        Me.Nud_Nero.Size = New System.Drawing.Size(29, 20)
        Me.Nud_Nero.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.Nud_Nero, "Quantità di mana nero")
        '
        'Nud_Blu
        '
        Me.Nud_Blu.Enabled = False
        Me.Nud_Blu.Location = New System.Drawing.Point(535, 184)
        Me.Nud_Blu.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.Nud_Blu.Name = "Nud_Blu"
        Me.Nud_Blu.Size = New System.Drawing.Size(29, 20)
        Me.Nud_Blu.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.Nud_Blu, "Quantità di mana blu")
        '
        'Tb_ValignTestoColore
        '
        Me.Tb_ValignTestoColore.Location = New System.Drawing.Point(675, 389)
        Me.Tb_ValignTestoColore.Maximum = 0
        Me.Tb_ValignTestoColore.Minimum = -2
        Me.Tb_ValignTestoColore.Name = "Tb_ValignTestoColore"
        Me.Tb_ValignTestoColore.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Tb_ValignTestoColore.Size = New System.Drawing.Size(45, 41)
        Me.Tb_ValignTestoColore.TabIndex = 72
        Me.Tb_ValignTestoColore.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.ToolTip1.SetToolTip(Me.Tb_ValignTestoColore, "Posizione del testo di colore")
        '
        'Dud_TestoX
        '
        Me.Dud_TestoX.Items.Add("9")
        Me.Dud_TestoX.Items.Add("8")
        Me.Dud_TestoX.Items.Add("7")
        Me.Dud_TestoX.Items.Add("6")
        Me.Dud_TestoX.Items.Add("5")
        Me.Dud_TestoX.Items.Add("4")
        Me.Dud_TestoX.Items.Add("3")
        Me.Dud_TestoX.Items.Add("2")
        Me.Dud_TestoX.Items.Add("1")
        Me.Dud_TestoX.Items.Add("0")
        Me.Dud_TestoX.Items.Add("")
        Me.Dud_TestoX.Items.Add("X")
        Me.Dud_TestoX.Location = New System.Drawing.Point(481, 301)
        Me.Dud_TestoX.Name = "Dud_TestoX"
        Me.Dud_TestoX.Size = New System.Drawing.Size(35, 20)
        Me.Dud_TestoX.TabIndex = 86
        Me.ToolTip1.SetToolTip(Me.Dud_TestoX, "Quantità di mana neutro")
        '
        'txt_TestoCarta
        '
        Me.ErrorProvider1.SetIconAlignment(Me.txt_TestoCarta, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.txt_TestoCarta.Location = New System.Drawing.Point(456, 325)
        Me.txt_TestoCarta.Multiline = True
        Me.txt_TestoCarta.Name = "txt_TestoCarta"
        Me.txt_TestoCarta.Size = New System.Drawing.Size(212, 60)
        Me.txt_TestoCarta.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txt_TestoCarta, "Immetti il teto della carta")
        '
        'txt_TestoColore
        '
        Me.txt_TestoColore.Location = New System.Drawing.Point(456, 389)
        Me.txt_TestoColore.Multiline = True
        Me.txt_TestoColore.Name = "txt_TestoColore"
        Me.txt_TestoColore.Size = New System.Drawing.Size(213, 39)
        Me.txt_TestoColore.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.txt_TestoColore, "Inserisci qui il testo di colore")
        '
        'txt_Autore
        '
        Me.txt_Autore.Location = New System.Drawing.Point(456, 458)
        Me.txt_Autore.MaxLength = 40
        Me.txt_Autore.Name = "txt_Autore"
        Me.txt_Autore.Size = New System.Drawing.Size(213, 20)
        Me.txt_Autore.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.txt_Autore, "Digita l'autore")
        '
        'txt_FC
        '
        Me.txt_FC.Location = New System.Drawing.Point(631, 434)
        Me.txt_FC.Name = "txt_FC"
        Me.txt_FC.Size = New System.Drawing.Size(38, 20)
        Me.txt_FC.TabIndex = 12
        Me.txt_FC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ToolTip1.SetToolTip(Me.txt_FC, "Indica Forza e Costituzione")
        '
        'ddl_Colore
        '
        Me.ddl_Colore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddl_Colore.FormattingEnabled = True
        Me.ddl_Colore.Location = New System.Drawing.Point(456, 96)
        Me.ddl_Colore.Name = "ddl_Colore"
        Me.ddl_Colore.Size = New System.Drawing.Size(213, 21)
        Me.ddl_Colore.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ddl_Colore, "Scegli il colore della carta")
        '
        'cmd_illustrazione
        '
        Me.cmd_illustrazione.Location = New System.Drawing.Point(456, 210)
        Me.cmd_illustrazione.Name = "cmd_illustrazione"
        Me.cmd_illustrazione.Size = New System.Drawing.Size(73, 23)
        Me.cmd_illustrazione.TabIndex = 6
        Me.cmd_illustrazione.Text = "Carica"
        Me.ToolTip1.SetToolTip(Me.cmd_illustrazione, "Carica Illustrazione")
        Me.cmd_illustrazione.UseVisualStyleBackColor = True
        '
        'cmd_edizione
        '
        Me.cmd_edizione.Location = New System.Drawing.Point(456, 260)
        Me.cmd_edizione.Name = "cmd_edizione"
        Me.cmd_edizione.Size = New System.Drawing.Size(72, 23)
        Me.cmd_edizione.TabIndex = 7
        Me.cmd_edizione.Text = "Carica"
        Me.ToolTip1.SetToolTip(Me.cmd_edizione, "Carica Edizione")
        Me.cmd_edizione.UseVisualStyleBackColor = True
        '
        'chk_Flashback
        '
        Me.chk_Flashback.AutoSize = True
        Me.chk_Flashback.Location = New System.Drawing.Point(456, 122)
        Me.chk_Flashback.Name = "chk_Flashback"
        Me.chk_Flashback.Size = New System.Drawing.Size(15, 14)
        Me.chk_Flashback.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.chk_Flashback, "Abilità flashback")
        Me.chk_Flashback.UseVisualStyleBackColor = True
        '
        'Chk_AutoreCentrato
        '
        Me.Chk_AutoreCentrato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_AutoreCentrato.Location = New System.Drawing.Point(676, 461)
        Me.Chk_AutoreCentrato.Name = "Chk_AutoreCentrato"
        Me.Chk_AutoreCentrato.Size = New System.Drawing.Size(66, 17)
        Me.Chk_AutoreCentrato.TabIndex = 91
        Me.Chk_AutoreCentrato.Text = "Centrato"
        Me.ToolTip1.SetToolTip(Me.Chk_AutoreCentrato, "Specifica se l'autore è centrato")
        Me.Chk_AutoreCentrato.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowWebBrowserDrop = False
        Me.WebBrowser1.CausesValidation = False
        Me.WebBrowser1.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser1.Location = New System.Drawing.Point(462, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(234, 60)
        Me.WebBrowser1.TabIndex = 94
        Me.WebBrowser1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.WebBrowser1, "Un click qui... e grazie!")
        Me.WebBrowser1.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowser1.WebBrowserShortcutsEnabled = False
        '
        'DDL_Neutro
        '
        Me.DDL_Neutro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DDL_Neutro.FormattingEnabled = True
        Me.DDL_Neutro.Items.AddRange(New Object() {"", "X", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.DDL_Neutro.Location = New System.Drawing.Point(456, 184)
        Me.DDL_Neutro.Name = "DDL_Neutro"
        Me.DDL_Neutro.Size = New System.Drawing.Size(31, 21)
        Me.DDL_Neutro.TabIndex = 95
        Me.ToolTip1.SetToolTip(Me.DDL_Neutro, "Quantità di mana neutro")
        '
        'cmd_ScaricaEdizione
        '
        Me.cmd_ScaricaEdizione.BackgroundImage = CType(resources.GetObject("cmd_ScaricaEdizione.BackgroundImage"), System.Drawing.Image)
        Me.cmd_ScaricaEdizione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmd_ScaricaEdizione.Location = New System.Drawing.Point(641, 260)
        Me.cmd_ScaricaEdizione.Name = "cmd_ScaricaEdizione"
        Me.cmd_ScaricaEdizione.Size = New System.Drawing.Size(28, 23)
        Me.cmd_ScaricaEdizione.TabIndex = 90
        Me.ToolTip1.SetToolTip(Me.cmd_ScaricaEdizione, "Rimuovi Edizione")
        Me.cmd_ScaricaEdizione.UseVisualStyleBackColor = True
        '
        'cmd_ScaricaIllustrazione
        '
        Me.cmd_ScaricaIllustrazione.BackgroundImage = CType(resources.GetObject("cmd_ScaricaIllustrazione.BackgroundImage"), System.Drawing.Image)
        Me.cmd_ScaricaIllustrazione.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmd_ScaricaIllustrazione.Location = New System.Drawing.Point(640, 210)
        Me.cmd_ScaricaIllustrazione.Name = "cmd_ScaricaIllustrazione"
        Me.cmd_ScaricaIllustrazione.Size = New System.Drawing.Size(29, 23)
        Me.cmd_ScaricaIllustrazione.TabIndex = 89
        Me.ToolTip1.SetToolTip(Me.cmd_ScaricaIllustrazione, "Rimuovi Illustrazione")
        Me.cmd_ScaricaIllustrazione.UseVisualStyleBackColor = True
        '
        'cmd_TestoTap
        '
        Me.cmd_TestoTap.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_TestoTap.BackColor = System.Drawing.Color.Transparent
        Me.cmd_TestoTap.BackgroundImage = CType(resources.GetObject("cmd_TestoTap.BackgroundImage"), System.Drawing.Image)
        Me.cmd_TestoTap.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmd_TestoTap.Location = New System.Drawing.Point(456, 298)
        Me.cmd_TestoTap.Name = "cmd_TestoTap"
        Me.cmd_TestoTap.Size = New System.Drawing.Size(24, 23)
        Me.cmd_TestoTap.TabIndex = 71
        Me.ToolTip1.SetToolTip(Me.cmd_TestoTap, "Inserisci simbolo di Tap")
        Me.cmd_TestoTap.UseVisualStyleBackColor = False
        '
        'cmd_TestoX
        '
        Me.cmd_TestoX.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_TestoX.BackColor = System.Drawing.Color.Transparent
        Me.cmd_TestoX.BackgroundImage = CType(resources.GetObject("cmd_TestoX.BackgroundImage"), System.Drawing.Image)
        Me.cmd_TestoX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmd_TestoX.Location = New System.Drawing.Point(519, 298)
        Me.cmd_TestoX.Name = "cmd_TestoX"
        Me.cmd_TestoX.Size = New System.Drawing.Size(24, 23)
        Me.cmd_TestoX.TabIndex = 70
        Me.ToolTip1.SetToolTip(Me.cmd_TestoX, "Inserisci mana neutro")
        Me.cmd_TestoX.UseVisualStyleBackColor = False
        '
        'cmd_TestoVerde
        '
        Me.cmd_TestoVerde.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_TestoVerde.BackColor = System.Drawing.Color.Transparent
        Me.cmd_TestoVerde.BackgroundImage = CType(resources.GetObject("cmd_TestoVerde.BackgroundImage"), System.Drawing.Image)
        Me.cmd_TestoVerde.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmd_TestoVerde.Location = New System.Drawing.Point(645, 298)
        Me.cmd_TestoVerde.Name = "cmd_TestoVerde"
        Me.cmd_TestoVerde.Size = New System.Drawing.Size(24, 23)
        Me.cmd_TestoVerde.TabIndex = 69
        Me.ToolTip1.SetToolTip(Me.cmd_TestoVerde, "Inserisci simbolo di mana verde")
        Me.cmd_TestoVerde.UseVisualStyleBackColor = False
        '
        'cmd_TestoRosso
        '
        Me.cmd_TestoRosso.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_TestoRosso.BackColor = System.Drawing.Color.Transparent
        Me.cmd_TestoRosso.BackgroundImage = CType(resources.GetObject("cmd_TestoRosso.BackgroundImage"), System.Drawing.Image)
        Me.cmd_TestoRosso.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmd_TestoRosso.Location = New System.Drawing.Point(621, 298)
        Me.cmd_TestoRosso.Name = "cmd_TestoRosso"
        Me.cmd_TestoRosso.Size = New System.Drawing.Size(24, 23)
        Me.cmd_TestoRosso.TabIndex = 68
        Me.ToolTip1.SetToolTip(Me.cmd_TestoRosso, "Inserisci simbolo di mana rosso")
        Me.cmd_TestoRosso.UseVisualStyleBackColor = False
        '
        'cmd_TestoNero
        '
        Me.cmd_TestoNero.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_TestoNero.BackColor = System.Drawing.Color.Transparent
        Me.cmd_TestoNero.BackgroundImage = CType(resources.GetObject("cmd_TestoNero.BackgroundImage"), System.Drawing.Image)
        Me.cmd_TestoNero.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmd_TestoNero.Location = New System.Drawing.Point(597, 298)
        Me.cmd_TestoNero.Name = "cmd_TestoNero"
        Me.cmd_TestoNero.Size = New System.Drawing.Size(24, 23)
        Me.cmd_TestoNero.TabIndex = 67
        Me.ToolTip1.SetToolTip(Me.cmd_TestoNero, "Inserisci simbolo di mana nero")
        Me.cmd_TestoNero.UseVisualStyleBackColor = False
        '
        'cmd_TestoBlu
        '
        Me.cmd_TestoBlu.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_TestoBlu.BackColor = System.Drawing.Color.Transparent
        Me.cmd_TestoBlu.BackgroundImage = CType(resources.GetObject("cmd_TestoBlu.BackgroundImage"), System.Drawing.Image)
        Me.cmd_TestoBlu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmd_TestoBlu.Location = New System.Drawing.Point(573, 298)
        Me.cmd_TestoBlu.Name = "cmd_TestoBlu"
        Me.cmd_TestoBlu.Size = New System.Drawing.Size(24, 23)
        Me.cmd_TestoBlu.TabIndex = 66
        Me.ToolTip1.SetToolTip(Me.cmd_TestoBlu, "Inserisci simbolo di mana blu")
        Me.cmd_TestoBlu.UseVisualStyleBackColor = False
        '
        'cmd_TestoBianco
        '
        Me.cmd_TestoBianco.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmd_TestoBianco.BackColor = System.Drawing.Color.Transparent
        Me.cmd_TestoBianco.BackgroundImage = CType(resources.GetObject("cmd_TestoBianco.BackgroundImage"), System.Drawing.Image)
        Me.cmd_TestoBianco.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.cmd_TestoBianco.Location = New System.Drawing.Point(549, 298)
        Me.cmd_TestoBianco.Name = "cmd_TestoBianco"
        Me.cmd_TestoBianco.Size = New System.Drawing.Size(24, 23)
        Me.cmd_TestoBianco.TabIndex = 65
        Me.ToolTip1.SetToolTip(Me.cmd_TestoBianco, "Inserisci simbolo di mana bianco")
        Me.cmd_TestoBianco.UseVisualStyleBackColor = False
        '
        'txt_TipoCarta
        '
        Me.txt_TipoCarta.Location = New System.Drawing.Point(456, 236)
        Me.txt_TipoCarta.MaxLength = 38
        Me.txt_TipoCarta.Name = "txt_TipoCarta"
        Me.txt_TipoCarta.Size = New System.Drawing.Size(213, 20)
        Me.txt_TipoCarta.TabIndex = 9
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(32, 19)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.Olive
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip_Nuovo, Me.ToolStrip_Apri, Me.ToolStrip_Salva, Me.ToolStrip_Esporta, Me.ToolStrip_Stampa, Me.ToolStrip_Opzioni, Me.ToolStrip_Paypal, Me.ToolStrip_Esci})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(-1, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(743, 61)
        Me.ToolStrip1.TabIndex = 84
        '
        'ToolStrip_Nuovo
        '
        Me.ToolStrip_Nuovo.AutoSize = False
        Me.ToolStrip_Nuovo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Nuovo.Image = My.Resources.BottoniMenu.New32
        Me.ToolStrip_Nuovo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStrip_Nuovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_Nuovo.Name = "ToolStrip_Nuovo"
        Me.ToolStrip_Nuovo.Size = New System.Drawing.Size(36, 36)
        Me.ToolStrip_Nuovo.Text = "ToolStripButton1"
        Me.ToolStrip_Nuovo.ToolTipText = "Crea una nuova carta"
        '
        'ToolStrip_Apri
        '
        Me.ToolStrip_Apri.AutoSize = False
        Me.ToolStrip_Apri.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Apri.Image = My.Resources.BottoniMenu.Open32
        Me.ToolStrip_Apri.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStrip_Apri.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_Apri.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.ToolStrip_Apri.Name = "ToolStrip_Apri"
        Me.ToolStrip_Apri.Size = New System.Drawing.Size(36, 36)
        Me.ToolStrip_Apri.ToolTipText = "Apri una carta già salvata"
        '
        'ToolStrip_Salva
        '
        Me.ToolStrip_Salva.AutoSize = False
        Me.ToolStrip_Salva.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Salva.Image = My.Resources.BottoniMenu.Save32
        Me.ToolStrip_Salva.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStrip_Salva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_Salva.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.ToolStrip_Salva.Name = "ToolStrip_Salva"
        Me.ToolStrip_Salva.Size = New System.Drawing.Size(36, 36)
        Me.ToolStrip_Salva.ToolTipText = "Salva la carta corrente"
        '
        'ToolStrip_Esporta
        '
        Me.ToolStrip_Esporta.AutoSize = False
        Me.ToolStrip_Esporta.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Esporta.Image = My.Resources.BottoniMenu.Export32
        Me.ToolStrip_Esporta.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStrip_Esporta.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_Esporta.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.ToolStrip_Esporta.Name = "ToolStrip_Esporta"
        Me.ToolStrip_Esporta.Size = New System.Drawing.Size(36, 36)
        Me.ToolStrip_Esporta.ToolTipText = "Esporta la carta corrente"
        '
        'ToolStrip_Stampa
        '
        Me.ToolStrip_Stampa.AutoSize = False
        Me.ToolStrip_Stampa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Stampa.Image = My.Resources.BottoniMenu.Print32
        Me.ToolStrip_Stampa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStrip_Stampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_Stampa.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.ToolStrip_Stampa.Name = "ToolStrip_Stampa"
        Me.ToolStrip_Stampa.Size = New System.Drawing.Size(36, 36)
        Me.ToolStrip_Stampa.ToolTipText = "Stampa la carta corrente"
        '
        'ToolStrip_Opzioni
        '
        Me.ToolStrip_Opzioni.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Opzioni.Image = My.Resources.BottoniMenu.Properties32
        Me.ToolStrip_Opzioni.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_Opzioni.Margin = New System.Windows.Forms.Padding(3, 1, 25, 2)
        Me.ToolStrip_Opzioni.Name = "ToolStrip_Opzioni"
        Me.ToolStrip_Opzioni.Size = New System.Drawing.Size(36, 36)
        Me.ToolStrip_Opzioni.Text = "ToolStripButton2"
        Me.ToolStrip_Opzioni.ToolTipText = "Modifica le opzioni"
        '
        'ToolStrip_Paypal
        '
        Me.ToolStrip_Paypal.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Paypal.Image = My.Resources.BottoniMenu.paypal2
        Me.ToolStrip_Paypal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStrip_Paypal.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStrip_Paypal.Margin = New System.Windows.Forms.Padding(100, -2, 0, 2)
        Me.ToolStrip_Paypal.Name = "ToolStrip_Paypal"
        Me.ToolStrip_Paypal.Size = New System.Drawing.Size(192, 44)
        Me.ToolStrip_Paypal.ToolTipText = "Se vuoi contribuire..."
        '
        'ToolStrip_Esci
        '
        Me.ToolStrip_Esci.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStrip_Esci.AutoSize = False
        Me.ToolStrip_Esci.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStrip_Esci.Image = My.Resources.BottoniMenu.Exit32
        Me.ToolStrip_Esci.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStrip_Esci.ImageTransparentColor = System.Drawing.Color.MediumAquamarine
        Me.ToolStrip_Esci.Margin = New System.Windows.Forms.Padding(110, 1, 0, 2)
        Me.ToolStrip_Esci.Name = "ToolStrip_Esci"
        Me.ToolStrip_Esci.Size = New System.Drawing.Size(36, 36)
        Me.ToolStrip_Esci.ToolTipText = "Esci dal programma"
        '
        'lbl_versione
        '
        Me.lbl_versione.Location = New System.Drawing.Point(526, 518)
        Me.lbl_versione.Name = "lbl_versione"
        Me.lbl_versione.Size = New System.Drawing.Size(216, 13)
        Me.lbl_versione.TabIndex = 88
        Me.lbl_versione.Text = "Label15"
        Me.lbl_versione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Olive
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_Stato})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 534)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(742, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 93
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lbl_Stato
        '
        Me.lbl_Stato.Name = "lbl_Stato"
        Me.lbl_Stato.Size = New System.Drawing.Size(121, 17)
        Me.lbl_Stato.Text = "ToolStripStatusLabel1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(456, 164)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 51
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(640, 164)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 44
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(605, 164)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 43
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(570, 164)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 42
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(534, 164)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 41
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(500, 164)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'pb_edizione
        '
        Me.pb_edizione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_edizione.Location = New System.Drawing.Point(606, 260)
        Me.pb_edizione.Name = "pb_edizione"
        Me.pb_edizione.Size = New System.Drawing.Size(28, 23)
        Me.pb_edizione.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_edizione.TabIndex = 18
        Me.pb_edizione.TabStop = False
        '
        'pb_Illustrazione
        '
        Me.pb_Illustrazione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_Illustrazione.Location = New System.Drawing.Point(606, 210)
        Me.pb_Illustrazione.Name = "pb_Illustrazione"
        Me.pb_Illustrazione.Size = New System.Drawing.Size(28, 23)
        Me.pb_Illustrazione.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_Illustrazione.TabIndex = 16
        Me.pb_Illustrazione.TabStop = False
        '
        'pb_carta
        '
        Me.pb_carta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_carta.Location = New System.Drawing.Point(12, 67)
        Me.pb_carta.Name = "pb_carta"
        Me.pb_carta.Size = New System.Drawing.Size(328, 461)
        Me.pb_carta.TabIndex = 14
        Me.pb_carta.TabStop = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        '
        'lbl_scrivimi
        '
        Me.lbl_scrivimi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_scrivimi.Location = New System.Drawing.Point(349, 502)
        Me.lbl_scrivimi.Name = "lbl_scrivimi"
        Me.lbl_scrivimi.Size = New System.Drawing.Size(393, 13)
        Me.lbl_scrivimi.TabIndex = 96
        Me.lbl_scrivimi.Text = "In caso di errori o per segnalazioni scrivimi pure"
        Me.lbl_scrivimi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FormPrincipale
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.OliveDrab
        Me.ClientSize = New System.Drawing.Size(742, 556)
        Me.Controls.Add(Me.lbl_scrivimi)
        Me.Controls.Add(Me.DDL_Neutro)
        Me.Controls.Add(Me.lbl_versione)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Chk_AutoreCentrato)
        Me.Controls.Add(Me.cmd_ScaricaEdizione)
        Me.Controls.Add(Me.cmd_ScaricaIllustrazione)
        Me.Controls.Add(Me.Dud_TestoX)
        Me.Controls.Add(Me.Tb_ValignTestoColore)
        Me.Controls.Add(Me.cmd_TestoTap)
        Me.Controls.Add(Me.cmd_TestoX)
        Me.Controls.Add(Me.cmd_TestoVerde)
        Me.Controls.Add(Me.cmd_TestoRosso)
        Me.Controls.Add(Me.cmd_TestoNero)
        Me.Controls.Add(Me.cmd_TestoBlu)
        Me.Controls.Add(Me.cmd_TestoBianco)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Nud_Blu)
        Me.Controls.Add(Me.Nud_Nero)
        Me.Controls.Add(Me.Nud_Rosso)
        Me.Controls.Add(Me.Nud_Verde)
        Me.Controls.Add(Me.Nud_Bianco)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ddl_Bordo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.tb_FontTesto)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.chk_Flashback)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pb_edizione)
        Me.Controls.Add(Me.cmd_edizione)
        Me.Controls.Add(Me.pb_Illustrazione)
        Me.Controls.Add(Me.txt_NomeCarta)
        Me.Controls.Add(Me.txt_TipoCarta)
        Me.Controls.Add(Me.pb_carta)
        Me.Controls.Add(Me.cmd_illustrazione)
        Me.Controls.Add(Me.txt_FC)
        Me.Controls.Add(Me.txt_Autore)
        Me.Controls.Add(Me.txt_TestoCarta)
        Me.Controls.Add(Me.txt_TestoColore)
        Me.Controls.Add(Me.ddl_Colore)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.WebBrowser1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormPrincipale"
        Me.Text = "Generatore di carte magic"
        CType(Me.tb_FontTesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud_Bianco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud_Verde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud_Rosso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud_Nero, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nud_Blu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tb_ValignTestoColore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_edizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_Illustrazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_carta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_TipoCarta As System.Windows.Forms.TextBox
    Friend WithEvents txt_TestoCarta As System.Windows.Forms.TextBox
    Friend WithEvents txt_TestoColore As System.Windows.Forms.TextBox
    Friend WithEvents txt_Autore As System.Windows.Forms.TextBox
    Friend WithEvents ddl_Colore As System.Windows.Forms.ComboBox
    Friend WithEvents cmd_illustrazione As System.Windows.Forms.Button
    Public WithEvents pb_carta As System.Windows.Forms.PictureBox
    Friend WithEvents pb_Illustrazione As System.Windows.Forms.PictureBox
    Friend WithEvents pb_edizione As System.Windows.Forms.PictureBox
    Friend WithEvents cmd_edizione As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chk_Flashback As System.Windows.Forms.CheckBox
    Friend WithEvents tb_FontTesto As System.Windows.Forms.TrackBar
    Friend WithEvents ddl_Bordo As System.Windows.Forms.ComboBox
    Friend WithEvents Nud_Bianco As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nud_Blu As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nud_Nero As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nud_Rosso As System.Windows.Forms.NumericUpDown
    Friend WithEvents Nud_Verde As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmd_TestoVerde As System.Windows.Forms.Button
    Friend WithEvents cmd_TestoRosso As System.Windows.Forms.Button
    Friend WithEvents cmd_TestoNero As System.Windows.Forms.Button
    Friend WithEvents cmd_TestoBlu As System.Windows.Forms.Button
    Friend WithEvents cmd_TestoBianco As System.Windows.Forms.Button
    Friend WithEvents cmd_TestoTap As System.Windows.Forms.Button
    Friend WithEvents cmd_TestoX As System.Windows.Forms.Button
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Tb_ValignTestoColore As System.Windows.Forms.TrackBar
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip_Esci As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_Nuovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_Salva As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_Esporta As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_Stampa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_Apri As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip_Paypal As System.Windows.Forms.ToolStripButton
    Friend WithEvents Dud_TestoX As System.Windows.Forms.DomainUpDown
    Friend WithEvents lbl_versione As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmd_ScaricaEdizione As System.Windows.Forms.Button
    Friend WithEvents cmd_ScaricaIllustrazione As System.Windows.Forms.Button
    Friend WithEvents Chk_AutoreCentrato As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl_Stato As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip_Opzioni As System.Windows.Forms.ToolStripButton
    Friend WithEvents DDL_Neutro As System.Windows.Forms.ComboBox
    Friend WithEvents txt_FC As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txt_NomeCarta As System.Windows.Forms.TextBox
    Friend WithEvents lbl_scrivimi As System.Windows.Forms.Label
End Class
