Imports System.Drawing.Printing

''' <summary>
''' Un test per ogni lavoro del programma, attraverso la sua finestra principale.
''' </summary>
<TestFixture>
Public Class Lavori

    <Test>
    Public Sub AvvioMostraVersioneElenchiECarta()
        ' Principale always returns the same default form from My.Forms and clicks New, so every
        ' test shares one form object but starts from a fresh card.
        Dim f = Principale()
        Assert.That(f.lbl_versione.Text, Does.StartWith("Versione "))
        Assert.That(f.ddl_Bordo.Items.Count, [Is].EqualTo(4))
        Assert.That(f.ddl_Colore.Items.Count, [Is].EqualTo(8))
        ' The drawn card bitmap is sized to fill the picture box exactly.
        Assert.That(f.pb_carta.Image.Size, [Is].EqualTo(f.pb_carta.Size))
    End Sub

    <Test>
    Public Sub ApriCartaMetteIValoriNeiControlli()
        Dim f = Principale()
        Dim percorso = FileTemporaneo(".gdc")
        ' Costo "4RR" is expected to split into neutral 4 and a red count of 2. The literal \n in
        ' TestoCarta is expected to split into two text-box lines.
        IO.File.WriteAllText(percorso, "<?xml version=""1.0"" encoding=""utf-8""?><Carta>" & vbLf &
            "<Bordo>1</Bordo>" & vbLf & "<Colore>5</Colore>" & vbLf & "<NomeCarta>Drago</NomeCarta>" & vbLf &
            "<Costo>4RR</Costo>" & vbLf & "<TestoCarta>Volare\nRapidità</TestoCarta>" & vbLf &
            "<DimensioneTestoCarta>16</DimensioneTestoCarta>" & vbLf & "<FC>5/5</FC>" & vbLf & "</Carta>")
        Chiama(f, "ApriCartaEsistente", percorso)
        Assert.That(f.ddl_Bordo.SelectedItem, [Is].EqualTo("Nero"))
        Assert.That(f.ddl_Colore.SelectedItem, [Is].EqualTo("Rosso"))
        Assert.That(f.txt_NomeCarta.Text, [Is].EqualTo("Drago"))
        Assert.That(f.DDL_Neutro.Text, [Is].EqualTo("4"))
        Assert.That(f.Nud_Rosso.Value, [Is].EqualTo(2))
        Assert.That(f.txt_TestoCarta.Lines, [Is].EqualTo({"Volare", "Rapidità"}))
        Assert.That(f.tb_FontTesto.Value, [Is].EqualTo(16))
        Assert.That(f.txt_FC.Text, [Is].EqualTo("5/5"))

        ' Un file rovinato è segnalato, la carta resta modificabile e il file non resta aperto
        IO.File.WriteAllText(percorso, "<Carta>" & vbLf & "<NomeCarta>Lupo</NomeCarta>" & vbLf & "<Bordo>")
        ' This must be armed before the call. The error box is modal and blocks
        ' ApriCartaEsistente, and the timer still fires inside the dialog's message loop to close
        ' it.
        ChiudiIlProssimoMessaggio()
        Chiama(f, "ApriCartaEsistente", percorso)
        Assert.That(UltimoMessaggio, [Is].EqualTo("Errore non gestito"))
        ' After the failed load the wait cursor must be back to the default.
        Assert.That(f.Cursor, [Is].EqualTo(Cursors.Default))
        f.txt_NomeCarta.Text = "orso"
        ' A lowercase name typed in the box reaches the card with its first letter capitalised, so
        ' the card is still bound to the controls.
        Assert.That(CartaDi(f).NomeCarta, [Is].EqualTo("Orso"))
        ' Writing to the file succeeds only if the failed read released it.
        IO.File.WriteAllText(percorso, "")
    End Sub

    <Test>
    Public Sub ModificaRidisegnaLaCarta()
        Dim f = Principale()
        ' A copy is needed because the card redraws into the same bitmap, so comparing against the
        ' live image would always match.
        Dim prima = Copia(f.pb_carta.Image)
        f.txt_NomeCarta.Text = "drago rosso"
        f.chk_Flashback.Checked = True
        Assert.That(CartaDi(f).NomeCarta, [Is].EqualTo("Drago rosso"))
        Assert.That(Uguali(prima, f.pb_carta.Image), [Is].False)
    End Sub

    <Test>
    Public Sub IlColoreAbilitaEAzzeraIContatori()
        Dim f = Principale()
        ' Gold enables both the white and red counters, so both can hold a value before the colour
        ' changes.
        f.ddl_Colore.SelectedItem = "Oro"
        f.Nud_Bianco.Value = 2
        f.Nud_Rosso.Value = 1
        ' Switching to red disables the white counter and resets it to 0, while red keeps its 1,
        ' leaving the cost as "R".
        f.ddl_Colore.SelectedItem = "Rosso"
        Assert.That({f.Nud_Bianco.Enabled, f.Nud_Rosso.Enabled, f.cmd_TestoRosso.Enabled}, [Is].EqualTo({False, True, True}))
        Assert.That({f.Nud_Bianco.Value, f.Nud_Rosso.Value}, [Is].EqualTo({0, 1}))
        Assert.That(CartaDi(f).Costo, [Is].EqualTo("R"))

        f.txt_FC.Text = "2/2"
        ' Land disables the neutral cost, the X symbol and the power/toughness box, and it clears
        ' the FC text and the red count.
        f.ddl_Colore.SelectedItem = "Terra"
        Assert.That({f.DDL_Neutro.Enabled, f.Dud_TestoX.Enabled, f.txt_FC.Enabled}, [Is].EqualTo({False, False, False}))
        Assert.That(f.Nud_Rosso.Value, [Is].EqualTo(0))
        Assert.That(f.txt_FC.Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub ISimboliEntranoNelTestoAlCursore()
        Dim f = Principale()
        f.ddl_Colore.SelectedItem = "Rosso"
        f.txt_TestoCarta.Text = "abcd"
        f.txt_TestoCarta.SelectionStart = 2
        ' With the cursor at 2 in "abcd", the red symbol is inserted with a space on each side,
        ' giving "ab {R} cd".
        f.cmd_TestoRosso.PerformClick()
        Assert.That(f.txt_TestoCarta.Text, [Is].EqualTo("ab {R} cd"))

        ' An empty X selection disables the X button.
        f.Dud_TestoX.SelectedItem = ""
        Assert.That(f.cmd_TestoX.Enabled, [Is].False)
        f.txt_TestoCarta.Text = ""
        f.Dud_TestoX.SelectedItem = "X"
        ' On empty text the symbol is inserted with no spaces.
        f.cmd_TestoX.PerformClick()
        Assert.That(f.txt_TestoCarta.Text, [Is].EqualTo("{X}"))
    End Sub

    <Test>
    Public Sub IllustrazioneEdEdizioneSiDisegnanoESiTolgono()
        Dim f = Principale()
        Dim c = CartaDi(f)
        ' False stretches each solid image to the exact rectangle size, so the rectangle's centre
        ' pixel is surely that colour.
        f.pb_Illustrazione.Image = RidimensionaImmagine(Tinta(Color.Magenta, 50, 40), c.RecIllustrazione.Width, c.RecIllustrazione.Height, False)
        f.pb_edizione.Image = RidimensionaImmagine(Tinta(Color.Cyan, 30, 30), c.RecEdizione.Width, c.RecEdizione.Height, False)
        ' The form's values are copied into the card before GeneraCarta draws it, so the images
        ' are part of the render.
        Chiama(f, "ValorizzaDatiCartaDaForm")
        Chiama(f, "GeneraCarta")
        Dim carta As Bitmap = f.pb_carta.Image
        ' The centre uses integer division. For example, a rectangle at (10,20) sized 101x60 gives
        ' (60,50).
        Dim centroIllustrazione = c.RecIllustrazione.Location + New Size(c.RecIllustrazione.Width \ 2, c.RecIllustrazione.Height \ 2)
        Dim centroEdizione = c.RecEdizione.Location + New Size(c.RecEdizione.Width \ 2, c.RecEdizione.Height \ 2)
        Assert.That(carta.GetPixel(centroIllustrazione.X, centroIllustrazione.Y).ToArgb, [Is].EqualTo(Color.Magenta.ToArgb))
        Assert.That(carta.GetPixel(centroEdizione.X, centroEdizione.Y).ToArgb, [Is].EqualTo(Color.Cyan.ToArgb))

        ' carta still refers to the bitmap that is redrawn in place, so after unloading it shows
        ' the card without the images.
        f.cmd_ScaricaIllustrazione.PerformClick()
        f.cmd_ScaricaEdizione.PerformClick()
        Assert.That(c.Illustrazione, [Is].Null)
        Assert.That(c.Edizione, [Is].Null)
        Assert.That(carta.GetPixel(centroIllustrazione.X, centroIllustrazione.Y).ToArgb, [Is].Not.EqualTo(Color.Magenta.ToArgb))
        Assert.That(carta.GetPixel(centroEdizione.X, centroEdizione.Y).ToArgb, [Is].Not.EqualTo(Color.Cyan.ToArgb))
    End Sub

    <Test>
    Public Sub GliErroriSonoSegnalati()
        Dim f = Principale()
        ' Blue with no name, no text and no cost flags every required field at once. The cost
        ' error sits on the green counter.
        f.ddl_Colore.SelectedItem = "Blu"
        ' "23" has no slash, so it fails the xx/xx format.
        f.txt_FC.Text = "23"
        Assert.That(f.ErrorProvider1.GetError(f.txt_NomeCarta), [Is].EqualTo("Nome carta Necessario"))
        Assert.That(f.ErrorProvider1.GetError(f.txt_TestoCarta), [Is].EqualTo("Testo necessario"))
        Assert.That(f.ErrorProvider1.GetError(f.Nud_Verde), [Is].EqualTo("Costo necessario"))
        Assert.That(f.ErrorProvider1.GetError(f.txt_FC), [Is].EqualTo("Formato xx/xx"))

        f.txt_FC.Text = "2/3"
        Assert.That(f.ErrorProvider1.GetError(f.txt_FC), [Is].Empty)
        ' Any non-zero cost clears the cost error.
        f.DDL_Neutro.SelectedItem = "3"
        f.Nud_Blu.Value = 9
        Assert.That(f.ErrorProvider1.GetError(f.Nud_Verde), [Is].Empty)
        f.ddl_Colore.SelectedItem = "Oro"
        f.Nud_Bianco.Value = 2
        ' With gold and white 2 added, the cost is reported as too long.
        Assert.That(f.ErrorProvider1.GetError(f.Nud_Verde), [Is].EqualTo("Costo di lancio troppo lungo"))
    End Sub

    <Test>
    Public Sub NuovaCartaPrendeAutoreEdEdizioneDalleImpostazioni()
        Dim impostazioni = Global.GeneratoreDiCarte.My.MySettings.Default
        ' The settings are set before Principale, because the New click reads them into the fresh
        ' card. The Finally block empties them so the other tests, which share the same settings
        ' object, are not affected.
        impostazioni.Autore = "Mario Rossi"
        ' The edition image is stored as Base64. The 20x18 check shows it comes back at its own
        ' size, not scaled.
        impostazioni.Edizione = ImageToBase64(Tinta(Color.Cyan, 20, 18))
        Try
            Dim f = Principale()
            Assert.That(f.txt_Autore.Text, [Is].EqualTo("Mario Rossi"))
            Assert.That(f.pb_edizione.Image.Size, [Is].EqualTo(New Size(20, 18)))
        Finally
            impostazioni.Autore = ""
            impostazioni.Edizione = ""
        End Try
    End Sub

    <Test>
    Public Sub SalvaERileggeLaStessaCarta()
        Dim f = Principale()
        ' This card draws on the form's picture box but is separate from the form's own card.
        Dim c As New Carta(f.pb_carta)
        c.Bordo = Carta.Bordi.Oro
        c.Colore = Carta.Colori.Verde
        c.Flashback = True
        c.NomeCarta = "Elfo"
        c.Costo = "1V"
        c.TipoCarta = "Creatura"
        c.Illustrazione = Tinta(Color.Green, 40, 30)
        c.TestoCarta = "Prima riga" & vbCrLf & "{T}: aggiungi {V}"
        c.DimensioneTestoCarta = 15
        c.TestoColore = "Verde" & vbCrLf & "bosco"
        ' A negative vertical offset must survive the round trip. CInt is used because the
        ' property's type is compared as an integer.
        c.VAlignTestoColore = -2
        c.FC = "1/1"
        c.Autore = "Mario"
        c.AutoreCentrato = True
        Dim percorso = FileTemporaneo(".gdc")
        Assert.That(c.SalvaCarta(percorso), [Is].True)

        Dim letta As New Carta(f.pb_carta)
        ' Saving again to the same path right after reading shows that LeggiCarta left the file
        ' closed.
        letta.LeggiCarta(percorso)
        ' La carta letta si può salvare sullo stesso file
        Assert.That(letta.SalvaCarta(percorso), [Is].True)
        Assert.That(letta.Bordo, [Is].EqualTo(Carta.Bordi.Oro))
        Assert.That(letta.Colore, [Is].EqualTo(Carta.Colori.Verde))
        Assert.That(CInt(letta.VAlignTestoColore), [Is].EqualTo(-2))
        Assert.That({letta.NomeCarta, letta.Costo, letta.TipoCarta, letta.TestoCarta, letta.TestoColore, letta.FC, letta.Autore},
                    [Is].EqualTo({c.NomeCarta, c.Costo, c.TipoCarta, c.TestoCarta, c.TestoColore, c.FC, c.Autore}))
        Assert.That({letta.Flashback, letta.AutoreCentrato}, [Is].EqualTo({True, True}))
        Assert.That(letta.DimensioneTestoCarta, [Is].EqualTo(15))
        Assert.That(letta.Illustrazione.Size, [Is].EqualTo(New Size(40, 30)))
        ' The edition was never set, so the reloaded value must stay Nothing rather than an empty
        ' image.
        Assert.That(letta.Edizione, [Is].Null)
    End Sub

    <Test>
    Public Sub EsportaUnJpegGrandeQuantoLaCarta()
        Dim f = Principale()
        Dim percorso = FileTemporaneo(".jpg")
        CartaDi(f).EsportaCarta(percorso)
        Using img = Image.FromFile(percorso)
            ' The format is checked by the decoder's GUID, not by the file extension.
            Assert.That(img.RawFormat.Guid, [Is].EqualTo(Imaging.ImageFormat.Jpeg.Guid))
            Assert.That(img.Size, [Is].EqualTo(f.pb_carta.Size))
        End Using
        ' Un percorso che non si può scrivere è un errore, non un'esportazione riuscita
        Assert.That(Sub() CartaDi(f).EsportaCarta(IO.Path.Combine(percorso, "carta.jpg")), Throws.Exception)
    End Sub

    <Test>
    Public Sub StampaUnaPagina()
        Dim f = Principale()
        ' The preview controller renders pages in memory, so no printer is needed, and it reports
        ' how many pages were produced.
        Dim anteprima As New PreviewPrintController()
        f.PrintDocument1.PrintController = anteprima
        f.PrintDocument1.Print()
        Assert.That(anteprima.GetPreviewPageInfo().Length, [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub OpzioniSalvaLeSpunte()
        Dim opzioni As New FormOpzioni()
        opzioni.Show()
        opzioni.chk_SalvaAutore.Checked = True
        opzioni.chk_SalvaEdizione.Checked = False
        ' Save stores both checkboxes in the settings and hides the options form.
        opzioni.cmd_salva.PerformClick()
        Assert.That(Global.GeneratoreDiCarte.My.MySettings.Default.SalvaAutore, [Is].True)
        Assert.That(Global.GeneratoreDiCarte.My.MySettings.Default.SalvaEdizione, [Is].False)
        Assert.That(opzioni.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub UscitaRicordaLAutoreSeRichiesto()
        Dim impostazioni = Global.GeneratoreDiCarte.My.MySettings.Default
        Dim f = Principale()
        f.txt_Autore.Text = "Mario Rossi"
        impostazioni.SalvaAutore = True
        ' Esci writes the author to the settings only when SalvaAutore is True.
        Chiama(f, "Esci")
        Assert.That(impostazioni.Autore, [Is].EqualTo("Mario Rossi"))

        ' Principale is called again so the form is shown with a new card before the second exit.
        f = Principale()
        f.txt_Autore.Text = "Luigi"
        impostazioni.SalvaAutore = False
        Chiama(f, "Esci")
        ' With SalvaAutore False, the stored author ends up empty rather than keeping the earlier
        ' value.
        Assert.That(impostazioni.Autore, [Is].Empty)
    End Sub

End Class
