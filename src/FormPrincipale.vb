' Runs the card editor window, keeping a Carta object and the form's controls in step in both
' directions. On load it fills the combo lists, loads the embedded fonts into a shared font
' collection and builds a new card, or loads the file passed as the single command-line argument.
' Control events copy the form into the card, flag missing or malformed fields and redraw the
' preview. Opening a file copies the card back into the controls with live updates switched off.
' Save, export, print and exit all work from the same card object.
Imports GeneratoreDiCarte.Carta
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Public Class FormPrincipale

    ''' <summary>
    ''' The single card being edited. It is replaced only by ApriCartaEsistente(""); opening a file
    ''' reads into this same instance, so it must exist before any file is opened.
    ''' </summary>
    Private c As Carta = Nothing       'Carta
    Public sFiltroFileGrafici As String = "File Immagine (*.bmp;*.gif;*.jpg;*.jpeg;*.tif)|*.bmp;*.gif;*.jpg;*.jpeg;*.tif|Bitmaps (*.bmp)|*.bmp|GIFs (*.gif)|*.gif|JPEGs (*.jpg)|*.jpg;*.jpeg|TIFs (*.tif)|*.tif"
    Public sPathImmagini As String = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
    Public sPathApplicazione As String = Path.GetDirectoryName(Application.ExecutablePath)
    ''' <summary>
    ''' Default folder for the open, save and export dialogs.
    ''' </summary>
    Public sPathInDocumenti As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Generatore Di Carte")
    Private FormDinamica As Boolean = False     'Variabile per gestire situazione in cui la form è inizzializzata ma non ancora pronta a ricevere comandi dell'utente
    Private ConnessioneInternet As Boolean = False  'La connessione internet c'e'?
    ''' <summary>
    ''' Accepts one to three characters, a slash, then one to three more, anchored only at the
    ''' start: "2/3" and "10/10" match, "12345/1" does not, and trailing text after the match is not
    ''' checked.
    ''' </summary>
    Private RegexFC As Regex = New Regex("^.{1,3}\/.{1,3}")
    ''' <summary>
    ''' Shared so the fonts loaded once at startup stay available to this form and to the print
    ''' handler for the life of the process.
    ''' </summary>
    Public Shared pfc As New Drawing.Text.PrivateFontCollection


#Region "Metodi per gestione FORM"
    '---------------------------------------------------------------------------------------
    Private Sub FormPrincipale_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Persists the remembered author and edition settings and ends the application whenever
        ' the window closes, not only through the toolbar exit.
        Esci()
    End Sub
    Private Sub FormPrincipale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Shows the running assembly's version number in the footer label.
        Me.lbl_versione.Text = "Versione " & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString()

        ' Lists are filled first so that ValorizzaFormDaDatiCarta can select the card's border and
        ' colour names among the combo items.
        CaricaCombo()
        ' Fonts are added to the collection before any card is drawn or printed.
        CaricaCaratteri()

        ApriCartaEsistente("")

        If My.Application.CommandLineArgs.Count = 1 Then
            ApriCartaEsistente(My.Application.CommandLineArgs.Item(0))
        End If

        ' Sampled once at startup; later network changes are not reflected.
        ConnessioneInternet = System.Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable

    End Sub
    '---------------------------------------------------------------------------------------
    Private Sub cmd_illustrazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_illustrazione.Click

        Dim Ofd As New OpenFileDialog
        Dim image1 As Image

        Ofd.InitialDirectory = Me.sPathImmagini
        Ofd.Filter = Me.sFiltroFileGrafici

        If Ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            image1 = Image.FromFile(Ofd.FileName)
            ' Scales the picked file to the card's illustration area before it goes into the
            ' picture box, so the card receives an image already sized for its layout.
            image1 = Utility.RidimensionaImmagine(image1, c.RecIllustrazione.Width, c.RecIllustrazione.Height, False)

            Me.pb_Illustrazione.Image = image1
            ' Calls the model update and redraw directly rather than through ModificaCarta, so
            ' this path runs even while FormDinamica is false and skips the error markers.
            ValorizzaDatiCartaDaForm()
            GeneraCarta()
        End If
        Ofd.Dispose()
    End Sub
    Private Sub cmd_edizione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_edizione.Click

        Dim Ofd As New OpenFileDialog
        Dim image1 As Image

        Ofd.InitialDirectory = Me.sPathImmagini
        Ofd.Filter = Me.sFiltroFileGrafici
        If Ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            image1 = Image.FromFile(Ofd.FileName)
            ' Same flow as the illustration button, but sized to the card's edition-symbol area.
            image1 = Utility.RidimensionaImmagine(image1, c.RecEdizione.Width, c.RecEdizione.Height, False)

            Me.pb_edizione.Image = image1
            ValorizzaDatiCartaDaForm()
            GeneraCarta()

        End If
        Ofd.Dispose()
    End Sub
    Private Sub ddl_Colore_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddl_Colore.SelectedIndexChanged
        'Abilita la disponibilità del costo di lancio a seconda del colore della carta
        Me.DDL_Neutro.Enabled = (Me.ddl_Colore.SelectedItem <> "Terra")
        ' A land card has no generic cost, no X symbol and no power/toughness field, so those
        ' controls are disabled for "Terra".
        Me.Dud_TestoX.Enabled = (Me.ddl_Colore.SelectedItem <> "Terra")
        ' Each colour enables only its own coloured-cost counter; "Oro" enables all five, and
        ' "Artefatto" and "Terra" enable none.
        Me.Nud_Bianco.Enabled = (Me.ddl_Colore.SelectedItem = "Bianco" Or Me.ddl_Colore.SelectedItem = "Oro")
        Me.Nud_Blu.Enabled = (Me.ddl_Colore.SelectedItem = "Blu" Or Me.ddl_Colore.SelectedItem = "Oro")
        Me.Nud_Nero.Enabled = (Me.ddl_Colore.SelectedItem = "Nero" Or Me.ddl_Colore.SelectedItem = "Oro")
        Me.Nud_Rosso.Enabled = (Me.ddl_Colore.SelectedItem = "Rosso" Or Me.ddl_Colore.SelectedItem = "Oro")
        Me.Nud_Verde.Enabled = (Me.ddl_Colore.SelectedItem = "Verde" Or Me.ddl_Colore.SelectedItem = "Oro")

        ' The symbol-insert buttons follow their counters, so text symbols are offered only for
        ' the colours the card can use.
        Me.cmd_TestoBianco.Enabled = Me.Nud_Bianco.Enabled
        Me.cmd_TestoBlu.Enabled = Me.Nud_Blu.Enabled
        Me.cmd_TestoNero.Enabled = Me.Nud_Nero.Enabled
        Me.cmd_TestoRosso.Enabled = Me.Nud_Rosso.Enabled
        Me.cmd_TestoVerde.Enabled = Me.Nud_Verde.Enabled

        Me.txt_FC.Enabled = (Me.ddl_Colore.SelectedItem <> "Terra")

        'Segno il fatto che il costo è annullato quando selezione una terra
        Select Case Me.ddl_Colore.SelectedItem
            Case Is = "Artefatto"
                Me.Nud_Bianco.Value = 0
                Me.Nud_Blu.Value = 0
                Me.Nud_Nero.Value = 0
                Me.Nud_Rosso.Value = 0
                Me.Nud_Verde.Value = 0

            Case Is = "Bianco"
                Me.Nud_Blu.Value = 0
                Me.Nud_Nero.Value = 0
                Me.Nud_Rosso.Value = 0
                Me.Nud_Verde.Value = 0

            Case Is = "Blu"
                Me.Nud_Bianco.Value = 0
                Me.Nud_Nero.Value = 0
                Me.Nud_Rosso.Value = 0
                Me.Nud_Verde.Value = 0

            Case Is = "Nero"
                Me.Nud_Bianco.Value = 0
                Me.Nud_Blu.Value = 0
                Me.Nud_Rosso.Value = 0
                Me.Nud_Verde.Value = 0

            Case Is = "Rosso"
                Me.Nud_Bianco.Value = 0
                Me.Nud_Blu.Value = 0
                Me.Nud_Nero.Value = 0
                Me.Nud_Verde.Value = 0

            Case Is = "Verde"
                Me.Nud_Bianco.Value = 0
                Me.Nud_Blu.Value = 0
                Me.Nud_Nero.Value = 0
                Me.Nud_Rosso.Value = 0

            Case Is = "Oro"
                'Non faccio niente

            Case Is = "Terra"
                Me.Nud_Bianco.Value = 0
                Me.Nud_Blu.Value = 0
                Me.Nud_Nero.Value = 0
                Me.Nud_Rosso.Value = 0
                Me.Nud_Verde.Value = 0
                ' Clearing the text also raises TextChanged and with it another ModificaCarta
                ' call.
                Me.txt_FC.Text = ""
        End Select


        ' Forwards to the common refresh so the new colour is copied into the card, checked and
        ' drawn.
        ModificaCarta(sender, e)

    End Sub
    ''' <summary>
    ''' Shared handler for every edit control. During ApriCartaEsistente the controls are set from
    ''' code with FormDinamica false, so these events do not redraw with a half-filled form.
    ''' </summary>
    Private Sub ModificaCarta(ByVal sender As Object, ByVal e As System.EventArgs) Handles tb_FontTesto.Scroll, txt_FC.TextChanged, txt_TestoCarta.TextChanged, txt_TipoCarta.TextChanged, txt_TestoColore.TextChanged, txt_NomeCarta.TextChanged, txt_Autore.TextChanged, Nud_Verde.ValueChanged, Nud_Rosso.ValueChanged, Nud_Nero.ValueChanged, Nud_Blu.ValueChanged, Nud_Bianco.ValueChanged, ddl_Bordo.SelectedIndexChanged, Chk_AutoreCentrato.CheckedChanged, chk_Flashback.CheckedChanged, Tb_ValignTestoColore.Scroll, DDL_Neutro.SelectedValueChanged
        'Metodo generale che chiama la generazione carta

        If Me.FormDinamica Then

            ' Order matters: the card is updated from the form first, because SegnalaErrori checks
            ' the card's values and GeneraCarta draws from them.
            ValorizzaDatiCartaDaForm()
            SegnalaErrori()
            GeneraCarta()

        End If

    End Sub
    Private Sub cmd_Testo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_TestoVerde.Click, cmd_TestoTap.Click, cmd_TestoRosso.Click, cmd_TestoNero.Click, cmd_TestoX.Click, cmd_TestoBlu.Click, cmd_TestoBianco.Click
        'Inserisce nel testo della carta il simbolo corrispondente al pulsante premuto

        Dim btn As Button = CType(sender, Button)

        ' Maps each button to the brace-wrapped code inserted into the rules text: T tap, B, L, N,
        ' R, V for the five colours.
        Select Case btn.Name
            Case Is = "cmd_TestoTap"
                AggiornaTestoCarta("{T}")
            Case Is = "cmd_TestoBianco"
                AggiornaTestoCarta("{B}")
            Case Is = "cmd_TestoBlu"
                AggiornaTestoCarta("{L}")
            Case Is = "cmd_TestoNero"
                AggiornaTestoCarta("{N}")
            Case Is = "cmd_TestoRosso"
                AggiornaTestoCarta("{R}")
            Case Is = "cmd_TestoVerde"
                AggiornaTestoCarta("{V}")
            Case Is = "cmd_TestoX"
                ' Inserts the value chosen in the domain list in braces, for example "{X}", and
                ' only when something is selected.
                If Me.Dud_TestoX.SelectedItem <> "" Then
                    AggiornaTestoCarta("{" & Me.Dud_TestoX.SelectedItem & "}")
                End If
        End Select
    End Sub
    Private Sub Dud_TestoX_SelectedItemChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dud_TestoX.SelectedItemChanged

        ' Keeps the insert button disabled until the list has a selection, matching the empty
        ' check in cmd_Testo_Click.
        Me.cmd_TestoX.Enabled = (Me.Dud_TestoX.SelectedItem <> "")

    End Sub

#End Region
#Region "Metodi per la gestione dei comandi da toolbar"

    Private Sub ToolStrip_Nuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Nuovo.Click

        ' A new card replaces the current one without asking to save.
        ApriCartaEsistente("")

    End Sub
    Private Sub ToolStrip_Apri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Apri.Click

        Dim oApri As OpenFileDialog = New OpenFileDialog()
        Dim strNomeFile As String = ""

        oApri.DefaultExt = ".gdc"
        oApri.AddExtension = True
        oApri.Filter = "File Generatore di carte (*.gdc)|*.gdc;"
        oApri.InitialDirectory = Me.sPathInDocumenti

        If oApri.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strNomeFile = oApri.FileName
        Else
            ' A cancelled dialog is reported in the status bar and the current card is left
            ' unchanged.
            Me.lbl_Stato.Text = "Errore durante il caricamento"
            Windows.Forms.Application.DoEvents()
            Exit Sub
        End If

        ApriCartaEsistente(strNomeFile)

    End Sub
    Private Sub ToolStrip_Salva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Salva.Click
        ' Copies the form into the card and redraws first, so the saved file matches what is on
        ' screen.
        ValorizzaDatiCartaDaForm()
        GeneraCarta()

        CambiaStatoForm("Salvataggio...", Cursors.WaitCursor)

        Dim strNomeFile As String = ""
        Dim oSalva As New SaveFileDialog()

        oSalva.DefaultExt = ".gdc"
        oSalva.AddExtension = True
        oSalva.FileName = "Nuova Carta"
        oSalva.Filter = "File Generatore di carte (*.gdc)|*.gdc;"
        oSalva.InitialDirectory = Me.sPathInDocumenti

        ' Suggests the card's name as the file name, falling back to "Nuova Carta" when the name
        ' is empty.
        If c.NomeCarta <> "" Then
            oSalva.FileName = c.NomeCarta
        End If

        If oSalva.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strNomeFile = oSalva.FileName
        End If

        oSalva.Dispose()

        ' An empty name means the dialog was cancelled, and only the status is reset. Failures
        ' while writing are shown to the user rather than propagated.
        If strNomeFile <> "" Then
            Try
                c.SalvaCarta(strNomeFile)
                CambiaStatoForm("Salvataggio completato. Pronto", Cursors.Default)
            Catch ex As Exception
                CambiaStatoForm("Salvataggio in errore. Pronto", Cursors.Default)
                SegnalaErroreGrave(ex.Message)
            End Try
        Else
            CambiaStatoForm("Pronto", Cursors.Default)
        End If

    End Sub
    Private Sub ToolStrip_Esporta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Esporta.Click

        ' Refreshes the card first so the exported image reflects the current form.
        ValorizzaDatiCartaDaForm()
        GeneraCarta()

        CambiaStatoForm("Esportazione...", Cursors.WaitCursor)

        Dim strNomeFile As String = ""
        Dim oSalva As New SaveFileDialog()

        oSalva.DefaultExt = ".jpg"
        oSalva.AddExtension = True

        If c.NomeCarta <> "" Then
            oSalva.FileName = c.NomeCarta
        Else
            oSalva.FileName = "Nuova Carta"
        End If
        oSalva.Filter = "File immagine (*.jpg)|*.jpg;"
        oSalva.InitialDirectory = Me.sPathInDocumenti

        If oSalva.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strNomeFile = oSalva.FileName
        End If

        oSalva.Dispose()

        If strNomeFile <> "" Then
            Try
                ' Writes the card as a JPEG file at the chosen path; errors are reported the same
                ' way as for saving.
                c.EsportaCarta(strNomeFile)
                CambiaStatoForm("Esportazione completata. Pronto", Cursors.Default)
            Catch ex As Exception
                CambiaStatoForm("Esportazione in errore. Pronto", Cursors.Default)
                SegnalaErroreGrave(ex.Message)
            End Try
        Else
            CambiaStatoForm("Pronto", Cursors.Default)
        End If

    End Sub
    Private Sub ToolStrip_Stampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Stampa.Click
        If (Me.PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then

            Me.PrintDocument1.DocumentName = c.NomeCarta
            ' Print raises PrintPage, where the page content is drawn; the document name is the
            ' card name.
            Me.PrintDocument1.Print()


        End If
    End Sub
    Private Sub ToolStrip_Opzioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStrip_Opzioni.Click
        Dim oForm As FormOpzioni = New FormOpzioni()
        ' Opened modeless, so the editor stays usable while options are open.
        oForm.Show()
    End Sub
    Private Sub ToolStrip_Paypal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip_Paypal.Click

        Dim sMsg As StringBuilder = New StringBuilder()

        sMsg.AppendLine("La donazione non è assolutamente richiesta.")
        sMsg.Append(vbNewLine)
        sMsg.Append("E' solo un modo per dimostrare affezione, gratifica e supporto")
        sMsg.Append(" a questo progetto che nasce dal desiderio di condividere le mie conoscenze e le mie esperienze con altre persone.")
        sMsg.Append(vbNewLine)
        sMsg.Append(vbNewLine)
        sMsg.Append("Offrire questo lavoro a tutti, gratuitamente, è per me una grande soddisfazione; ma si tratta di una operazione relativamente onerosa.")
        sMsg.Append(vbNewLine)
        sMsg.Append("Sostieni anche tu questo progetto con un tuo contributo (anche simbolico).")
        sMsg.Append(vbNewLine)
        sMsg.Append(vbNewLine)
        sMsg.Append("Con la tua donazione contribuirai all'aggiornamento ed allo sviluppo del progetto,")
        sMsg.Append(" ed alla sua diffusione gratuita.")
        sMsg.Append(vbNewLine)
        sMsg.Append(vbNewLine)
        sMsg.Append("Il tuo contributo è anche un bel modo di dire grazie per il lavoro svolto per questo progetto.")
        sMsg.Append(vbNewLine)
        sMsg.Append("Che ne dici di donare qualcosa oggi?")
        sMsg.Append(vbNewLine)
        sMsg.Append(vbNewLine)
        sMsg.Append("E' facile e puoi farlo proprio ora mediante il famoso e sicuro sito web PayPal")
        sMsg.Append(" con carta di credito o con moneta elettronica.")
        sMsg.Append(vbNewLine)
        sMsg.Append(vbNewLine)
        sMsg.Append("Entrerai nel sito di PayPal dove potrai indicare l'importo che desideri e digitare in sicurezza i dati della carta.")

        ' Only an explicit Yes opens the donation page, through the default handler registered for
        ' web links.
        If MsgBox(sMsg.ToString(), vbYesNo + vbInformation, "Procedere con la donazione") = MsgBoxResult.Yes Then

            Dim s_collegamento As String = "https://www.paypal.com/cgi-bin/webscr?cmd=_xclick&business=autore%40carte%2eexample&item_name=Generatore%20di%20carte%20Magic&no_shipping=1&cn=&tax=&currency_code=EUR&lc=IT&bn=PP%2dDonationsBF&charset=UTF%2d8"
            Process.Start(s_collegamento)
        Else
            Exit Sub
        End If

    End Sub
    Private Sub ToolStrip_Esci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStrip_Esci.Click
        ' Asks for confirmation before saving settings and ending the application.
        If MsgBox("Uscire?", MsgBoxStyle.YesNo, "Uscita") = MsgBoxResult.Yes Then
            Esci()
        End If
    End Sub

#End Region

#Region "Metodi per mappare/valorizzare dati a video"

    Private Sub ApriCartaEsistente(ByVal sFileDaLeggere As String)
        'Gestione apertura carta, sia da file che da nuova

        CambiaStatoForm("Caricamento...", Cursors.WaitCursor)

        ' Suspends live updates while the controls are being filled from the card.
        FormDinamica = False

        If sFileDaLeggere <> "" Then

            ' LeggiCarta fills the existing Carta in place, so a card must already exist here;
            ' Load builds one with ApriCartaEsistente("") before any file is opened. A file that
            ' cannot be read is reported, and the card keeps what was read before the error.
            Try
                c.LeggiCarta(sFileDaLeggere)
            Catch ex As Exception
                SegnalaErroreGrave(ex.Message)
            End Try

        Else

            ' The new card is tied to the preview picture box and starts with the remembered
            ' author and edition image from the user settings when they are not empty.
            c = New Carta(Me.pb_carta)

            'Non sto leggendo una carta esistente, valorizzo parametri di default della nuova carta
            If My.Settings.Autore <> "" Then
                c.Autore = My.Settings.Autore
            End If

            If My.Settings.Edizione <> "" Then
                Try
                    ' The edition image is stored in settings as Base64 text; a value that cannot
                    ' be decoded is reported, and the card keeps no edition image.
                    c.Edizione = CType(Utility.Base64ToImage(My.Settings.Edizione), Bitmap)
                Catch ex As Exception
                    SegnalaErroreGrave(ex.Message)
                End Try
            End If

        End If

        ' The controls are refreshed from the card even after a failed read, so the form always
        ' shows the card's current state.
        ValorizzaFormDaDatiCarta()
        GeneraCarta()

        ' From here on, each control event copies the form into the card, checks it and redraws
        ' it.
        FormDinamica = True 'Da ora in poi effettuo aggiornamenti real time su ogni modifica dell'utente

        CambiaStatoForm("Caricamento completato. Pronto", Cursors.Default)

    End Sub
    Private Sub ValorizzaDatiCartaDaForm()

        CambiaStatoForm("Impostazione Carta...", Cursors.WaitCursor)

        ' Guards against being called before the first card exists.
        If c Is Nothing = False Then

            ' Combo items are the enum names loaded by CaricaCombo, so parsing the selected text
            ' gives back the matching member.
            c.Bordo = [Enum].Parse(GetType(Carta.Bordi), Me.ddl_Bordo.SelectedItem)
            c.Colore = [Enum].Parse(GetType(Carta.Colori), Me.ddl_Colore.SelectedItem)
            c.Flashback = Me.chk_Flashback.Checked
            ' Names and types are stored with the first letter capitalised whatever the user
            ' typed.
            c.NomeCarta = Utility.PrimaLetteraMaiuscola(Me.txt_NomeCarta.Text)
            c.Illustrazione = Me.pb_Illustrazione.Image
            c.Edizione = Me.pb_edizione.Image
            ' The cost is rebuilt as a string from the neutral selector and the five colour
            ' counters.
            c.Costo = GetCosto()
            c.TipoCarta = Utility.PrimaLetteraMaiuscola(Me.txt_TipoCarta.Text)
            c.TestoCarta = Me.txt_TestoCarta.Text
            c.DimensioneTestoCarta = Me.tb_FontTesto.Value
            ' The trackbar position 0, 1 or 2 is read as the StringAlignment value Near, Center or
            ' Far for the vertical placement of the flavour text.
            c.VAlignTestoColore = [Enum].Parse(GetType(StringAlignment), Me.Tb_ValignTestoColore.Value)
            c.TestoColore = Me.txt_TestoColore.Text
            c.FC = Me.txt_FC.Text
            c.Autore = Me.txt_Autore.Text
            c.AutoreCentrato = Me.Chk_AutoreCentrato.Checked

        End If

        CambiaStatoForm("Pronto", Cursors.Default)

    End Sub
    Private Sub ValorizzaFormDaDatiCarta()

        CambiaStatoForm("Lettura carta...", Cursors.WaitCursor)

        ' Setting the colour fires ddl_Colore_SelectedIndexChanged, which zeroes some counters.
        ' MostraCosto runs afterwards so the card's cost is restored over those zeros.
        Me.ddl_Colore.SelectedItem = System.Enum.GetName(GetType(Carta.Colori), c.Colore)
        Me.ddl_Bordo.SelectedItem = System.Enum.GetName(GetType(Carta.Bordi), c.Bordo)
        Me.pb_Illustrazione.Image = c.Illustrazione
        Me.chk_Flashback.Checked = c.Flashback
        Me.txt_NomeCarta.Text = c.NomeCarta
        MostraCosto()
        Me.txt_TipoCarta.Text = c.TipoCarta
        Me.pb_edizione.Image = c.Edizione
        Me.txt_TestoCarta.Text = c.TestoCarta
        Me.tb_FontTesto.Value = c.DimensioneTestoCarta
        Me.txt_TestoColore.Text = c.TestoColore
        ' Converts the card's alignment back to a StringAlignment so it becomes the matching
        ' trackbar position.
        Me.Tb_ValignTestoColore.Value = [Enum].Parse(GetType(StringAlignment), c.VAlignTestoColore)
        Me.txt_FC.Text = c.FC
        Me.txt_Autore.Text = c.Autore
        Me.Chk_AutoreCentrato.Checked = c.AutoreCentrato

        CambiaStatoForm("Lettura completata...", Cursors.Default)

    End Sub
    Private Sub GeneraCarta()

        CambiaStatoForm("Generazione Carta...", Cursors.WaitCursor)
        ' Replaces the preview with a fresh image drawn from the card's current values.
        Me.pb_carta.Image = c.DisegnaCarta
        CambiaStatoForm("Pronto", Cursors.Default)

    End Sub
    ''' <summary>
    ''' Builds the cost string as the neutral part followed by one letter per coloured mana, in the
    ''' order B, L, N, R, V. For example neutral "2", one white and two red give "2BRR".
    ''' </summary>
    Private Function GetCosto() As String

        Dim strCosto As String = ""

        strCosto += Me.DDL_Neutro.Text

        If Me.Nud_Bianco.Value <> 0 Then
            ' Space(n) with each space replaced by the letter repeats the letter n times.
            strCosto += Replace(Space(CInt(Me.Nud_Bianco.Value)), " ", "B")
        End If

        If Me.Nud_Blu.Value <> 0 Then
            strCosto += Replace(Space(CInt(Me.Nud_Blu.Value)), " ", "L")
        End If

        If Me.Nud_Nero.Value <> 0 Then
            strCosto += Replace(Space(CInt(Me.Nud_Nero.Value)), " ", "N")
        End If

        If Me.Nud_Rosso.Value <> 0 Then
            strCosto += Replace(Space(CInt(Me.Nud_Rosso.Value)), " ", "R")
        End If

        If Me.Nud_Verde.Value <> 0 Then
            strCosto += Replace(Space(CInt(Me.Nud_Verde.Value)), " ", "V")
        End If

        Return strCosto

    End Function
    ''' <summary>
    ''' Reverses GetCosto: all counters and the neutral selector are cleared first, then each letter
    ''' of the card's cost adds one to its counter.
    ''' </summary>
    Private Sub MostraCosto()
        'prende la stringa di costo della carta e la inserisce negli opportuni controlli

        Me.Nud_Bianco.Value = 0
        Me.Nud_Blu.Value = 0
        Me.Nud_Nero.Value = 0
        Me.Nud_Rosso.Value = 0
        Me.Nud_Verde.Value = 0
        Me.DDL_Neutro.SelectedItem = ""

        Dim cCarattere As Char

        For Each cCarattere In c.Costo
            Select Case cCarattere
                Case Is = "B"
                    Me.Nud_Bianco.Value += 1
                Case Is = "L"
                    Me.Nud_Blu.Value += 1
                Case Is = "N"
                    Me.Nud_Nero.Value += 1
                Case Is = "R"
                    Me.Nud_Rosso.Value += 1
                Case Is = "V"
                    Me.Nud_Verde.Value += 1
                ' A digit or X sets the neutral selector to that single character; other
                ' characters are skipped.
                Case Is = "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "X"
                    Me.DDL_Neutro.SelectedItem = cCarattere.ToString
                Case Else
                    'Non faccio niente
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Sets or clears one ErrorProvider marker per field on each call, so fixed fields lose their
    ''' warning on the next edit.
    ''' </summary>
    Private Sub SegnalaErrori()
        'Controlla i campi necessari ed evidenzia gli errori

        With c

            If .NomeCarta = "" Then
                Me.ErrorProvider1.SetError(Me.txt_NomeCarta, "Nome carta Necessario")
            Else
                Me.ErrorProvider1.SetError(Me.txt_NomeCarta, "")
            End If

            If IsNothing(c.Illustrazione) Then
                Me.ErrorProvider1.SetError(Me.cmd_ScaricaIllustrazione, "Illustrazione necessaria")
            Else
                Me.ErrorProvider1.SetError(Me.cmd_ScaricaIllustrazione, String.Empty)
            End If

            ' Lands are the only colour allowed an empty cost.
            If .Colore <> Carta.Colori.Terra AndAlso .Costo = "" Then
                Me.ErrorProvider1.SetError(Me.Nud_Verde, "Costo necessario")
            Else
                Me.ErrorProvider1.SetError(Me.Nud_Verde, String.Empty)
            End If

            If .TestoCarta = "" Then
                Me.ErrorProvider1.SetError(Me.txt_TestoCarta, "Testo necessario")
            Else
                Me.ErrorProvider1.SetError(Me.txt_TestoCarta, String.Empty)
            End If

            ' The pattern is applied only when the field is not empty, so an empty power/toughness
            ' field is accepted.
            If .FC <> "" AndAlso Me.RegexFC.IsMatch(Me.txt_FC.Text) = False Then
                Me.ErrorProvider1.SetError(Me.txt_FC, "Formato xx/xx")
            Else
                Me.ErrorProvider1.SetError(Me.txt_FC, String.Empty)
            End If

            If .TipoCarta = "" Then
                Me.ErrorProvider1.SetError(Me.txt_TipoCarta, "Tipo carta Necessario")
            Else
                Me.ErrorProvider1.SetError(Me.txt_TipoCarta, String.Empty)
            End If

            ' Placed last because it shares the Nud_Verde marker with the missing-cost check and
            ' must override it: a cost of 12 or more characters always shows this message.
            If .Costo.Length >= 12 Then
                Me.ErrorProvider1.SetError(Me.Nud_Verde, "Costo di lancio troppo lungo")
            End If

        End With

    End Sub
    ''' <summary>
    ''' Shows any unexpected exception text in a message box under a short explanation, so the user
    ''' can copy and report it.
    ''' </summary>
    Private Sub SegnalaErroreGrave(ByVal s As String)

        Dim sMsg As StringBuilder = New StringBuilder()

        sMsg.AppendLine("Ops :(")
        sMsg.AppendLine("Purtroppo non ho previsto questo errore!")
        sMsg.AppendLine("Se vuoi segnalarmelo copia le informazioni qui sotto e inviamele per email.")
        sMsg.AppendLine("Grazie")
        sMsg.AppendLine()
        sMsg.Append(s)

        MsgBox(sMsg.ToString, MsgBoxStyle.OkOnly, "Errore non gestito")


    End Sub
    ''' <summary>
    ''' Inserts a symbol code in place of the current selection, adding a space on either side only
    ''' when the neighbouring character is not a space or brace and not a line feed.
    ''' </summary>
    Private Sub AggiornaTestoCarta(ByVal strTesto As String)
        'Inserisce il testo al cursore, aggiungendo uno spazio prima e dopo se serve
        Dim cCaratterePrima As Char
        Dim cCaratterePoi As Char
        Dim testo As String = Me.txt_TestoCarta.Text
        Dim selectionStart As Integer
        Dim selectionLength As Integer

        selectionStart = Me.txt_TestoCarta.SelectionStart
        selectionLength = Me.txt_TestoCarta.SelectionLength

        ' A Char that is never assigned stays vbNullChar, which the checks below read as the start
        ' or end of the text.
        If selectionStart > 0 Then
            cCaratterePrima = testo.Substring(selectionStart - 1, 1)
        End If

        If selectionStart + selectionLength < testo.Length Then
            cCaratterePoi = testo.Substring(selectionStart + selectionLength, 1)
        End If

        ' Example: text "Tap:" with the caret at 4. The character before is ':', so "{T}" becomes
        ' " {T}", nothing follows, the result is "Tap: {T}" and the caret ends at 8.
        Select Case cCaratterePrima
            Case Is = vbNullChar, vbLf
                'Il cursore è all'inizio
            Case Else
                If cCaratterePrima <> " " And cCaratterePrima <> "{" Then
                    strTesto = " " & strTesto
                End If
        End Select

        Select Case cCaratterePoi
            Case Is = vbNullChar, vbLf
                'Il cursore è alla fine
            Case Else
                If cCaratterePoi <> " " And cCaratterePoi <> "}" Then
                    strTesto = strTesto & " "
                End If
        End Select

        ' Rebuilds the text around the selection, so any selected characters are replaced by the
        ' symbol.
        testo = testo.Substring(0, selectionStart) & strTesto & testo.Substring(selectionStart + selectionLength)
        Me.txt_TestoCarta.Text = testo

        ' The caret moves past the inserted text, including any padding spaces added, and nothing
        ' stays selected.
        selectionStart = selectionStart + strTesto.Length
        Me.txt_TestoCarta.SelectionStart = selectionStart
        Me.txt_TestoCarta.SelectionLength = 0


    End Sub


#End Region

#Region "Gestione stampa"

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Uses the third family in the private font collection, so it depends on the fonts added
        ' in CaricaCaratteri.
        Dim myFont As Font = New Font(pfc.Families(2), 14, FontStyle.Regular, GraphicsUnit.Pixel)
        Dim marginX As Integer
        Dim image As Image


        With e.Graphics

            .CompositingQuality = CompositingQuality.HighQuality
            .InterpolationMode = InterpolationMode.HighQualityBicubic
            .SmoothingMode = SmoothingMode.HighQuality

            'Stampa del nome
            .DrawString(Me.c.NomeCarta, myFont, Brushes.Black, marginX + 10, 10)
            .DrawLine(Pens.Black, marginX, 30, 300, 30)


            'Immagine
            image = Utility.RidimensionaImmagine(Me.pb_carta.Image, 242, 340, True)
            .DrawImage(image, New System.Drawing.PointF(marginX + 10, 45))
            .DrawLine(Pens.Black, marginX, 410, 300, 410)

            'Stampa delle note
            .DrawString(Now & " " & c.Autore, myFont, Brushes.Black, marginX + 10, 420)


        End With

        myFont.Dispose()
        ' Both the font and the scaled copy of the preview are created here and released once the
        ' page is drawn.
        image.Dispose()

    End Sub

#End Region

#Region "Gestione varie"

    Private Sub Esci()

        ' Both stored values are cleared first, so turning an option off in settings also erases
        ' what was remembered before.
        My.Settings.Autore = ""
        My.Settings.Edizione = ""

        If My.Settings.SalvaAutore Then
            My.Settings.Autore = c.Autore
        End If

        If My.Settings.SalvaEdizione Then
            ' The edition image is stored as Base64 text, the same form ApriCartaEsistente decodes
            ' for a new card.
            My.Settings.Edizione = Utility.ImageToBase64(c.Edizione)
        End If

        My.Settings.Save()

        Application.Exit()

    End Sub
    Private Sub cmd_ScaricaImmagine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ScaricaEdizione.Click, cmd_ScaricaIllustrazione.Click
        'Scarica edizione ed illustrazione
        Dim btn As Button = CType(sender, Button)

        ' Clears the picture that belongs to the clicked button and then runs the common refresh,
        ' whose handler does not use its arguments.
        Select Case btn.Name
            Case Is = Me.cmd_ScaricaIllustrazione.Name
                Me.pb_Illustrazione.Image = Nothing
            Case Is = Me.cmd_ScaricaEdizione.Name
                Me.pb_edizione.Image = Nothing
        End Select

        ModificaCarta(Nothing, Nothing)

    End Sub
#End Region

#Region "Gestione Caratteri"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

    End Sub

    ''' <summary>
    ''' AddMemoryFont takes a pointer, so the stream bytes are copied into unmanaged memory first.
    ''' The collection keeps using that memory, so it stays allocated as long as the shared pfc.
    ''' </summary>
    Private Sub AggiungiFont(ByVal fontStream As System.IO.Stream)

        ' Allocates the unmanaged block for the font bytes; the stream is closed after the data is
        ' handed to the collection.
        Dim data As IntPtr = Marshal.AllocCoTaskMem(fontStream.Length)
        Dim fontData As Byte() = New Byte(fontStream.Length) {}

        fontStream.Read(fontData, 0, fontStream.Length)

        Marshal.Copy(fontData, 0, data, fontStream.Length)
        pfc.AddMemoryFont(data, fontStream.Length)
        fontStream.Close()

    End Sub

    Private Sub CaricaCaratteri()
        'Carica tutti i caratteri presenti nell'applicazione
        CambiaStatoForm("Caricamento Fonts...", Cursors.WaitCursor)

        ' Loads the embedded TrueType resources in a fixed order, which sets the collection
        ' contents that the print handler indexes.
        AggiungiFont(Me.GetType().Assembly.GetManifestResourceStream("GeneratoreDiCarte.MagicMedieval.ttf"))
        AggiungiFont(Me.GetType().Assembly.GetManifestResourceStream("GeneratoreDiCarte.Plantin.ttf"))
        AggiungiFont(Me.GetType().Assembly.GetManifestResourceStream("GeneratoreDiCarte.times.ttf"))
        AggiungiFont(Me.GetType().Assembly.GetManifestResourceStream("GeneratoreDiCarte.timesbd.ttf"))
        AggiungiFont(Me.GetType().Assembly.GetManifestResourceStream("GeneratoreDiCarte.timesi.ttf"))

        CambiaStatoForm("Pronto", Cursors.Default)

    End Sub

    Private Sub CaricaCombo()
        'Carica tutte le componenti selezionabili da combo del form

        CambiaStatoForm("Caricamento Elenchi...", Cursors.WaitCursor)

        ' The combo lists are bound to the enum names, the same strings that
        ' ValorizzaDatiCartaDaForm parses back.
        Me.ddl_Bordo.DataSource = [Enum].GetNames(GetType(Carta.Bordi))
        Me.ddl_Colore.DataSource = [Enum].GetNames(GetType(Carta.Colori))

        CambiaStatoForm("Pronto", Cursors.Default)

    End Sub

    Private Sub CambiaStatoForm(ByVal sMsg As String, ByVal Cursore As Cursor)
        Me.lbl_Stato.Text = sMsg
        Me.Cursor = Cursore
        ' DoEvents lets the label and cursor repaint during long work; it also lets any pending
        ' events run before the caller continues.
        Application.DoEvents()
    End Sub

    Private Sub lbl_scrivimi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lbl_scrivimi.Click
        Try
            Dim smailto As String = "mailto:autore@carte.example?subject=GeneratoreDiCarte"
            ' Opens the user's default mail program with a prefilled subject; if that fails, the
            ' address is shown in a message box instead.
            Process.Start(smailto)
        Catch ex As Exception
            MsgBox("Il mio indirizzo è: autore@carte.example")
        End Try
    End Sub

#End Region

End Class
