''' <summary>
''' Le regole su cui poggiano i lavori.
''' </summary>
<TestFixture>
Public Class Regole

    <Test>
    Public Sub CostoTraStringaEContatori()
        Dim f = Principale()
        f.ddl_Colore.SelectedItem = "Oro"
        CartaDi(f).Costo = "3BBR"
        Chiama(f, "MostraCosto")
        Assert.That({f.DDL_Neutro.Text, f.Nud_Bianco.Value, f.Nud_Rosso.Value, f.Nud_Blu.Value}, [Is].EqualTo({"3", 2, 1, 0}))
        Assert.That(Chiama(f, "GetCosto"), [Is].EqualTo("3BBR"))
    End Sub

    <Test>
    Public Sub RidimensionaConservaLaScalaOStira()
        Dim originale = Tinta(Color.Red, 800, 600)
        Assert.That(RidimensionaImmagine(originale, 400, 400, True).Size, [Is].EqualTo(New Size(400, 300)))
        Assert.That(RidimensionaImmagine(originale, 400, 400, False).Size, [Is].EqualTo(New Size(400, 400)))
    End Sub

    <Test>
    Public Sub ImmagineInBase64EIndietro()
        Assert.That(ImageToBase64(Nothing), [Is].Empty)
        Assert.That(Base64ToImage(""), [Is].Null)
        Dim img = Base64ToImage(ImageToBase64(Tinta(Color.Blue, 12, 7)))
        Assert.That(img.Size, [Is].EqualTo(New Size(12, 7)))
    End Sub

    <Test>
    Public Sub IlCostoSiFermaAlBordoSinistroDelNome()
        Dim f = Principale()
        Dim c = CartaDi(f)
        Dim senzaCosto = Copia(c.DisegnaCarta())
        c.Costo = New String("B"c, 9) & New String("L"c, 9) & New String("N"c, 9) & New String("R"c, 9) & New String("V"c, 9)
        Dim conCosto As Bitmap = c.DisegnaCarta()
        ' A sinistra della barra del nome, che comincia a 38, e sulla destra dove i simboli ci sono
        Assert.That(conCosto.GetPixel(28, 30), [Is].EqualTo(senzaCosto.GetPixel(28, 30)))
        Assert.That(conCosto.GetPixel(295, 30), [Is].Not.EqualTo(senzaCosto.GetPixel(295, 30)))
    End Sub

    <Test>
    Public Sub UnACapoNelTestoIniziaUnParagrafo()
        Dim f = Principale()
        f.txt_TestoCarta.Text = "Prima riga" & vbLf & "{R} seconda riga"
        ' libgdiplus a volte misura un'altezza assurda con i caratteri privati (README) e la seconda
        ' riga cade fuori dalla carta: in quel caso si ridisegna.
        Dim y As Integer
        For prova As Integer = 1 To 10
            Dim carta As Bitmap = f.pb_carta.Image
            ' Il simbolo rosso, 14 px, va al bordo sinistro del testo (34), sotto la prima riga (290)
            y = 290
            Do While y < 390 AndAlso carta.GetPixel(41, y).ToArgb() <> Color.FromArgb(200, 50, 42).ToArgb()
                y += 1
            Loop
            If y < 390 Then Exit For
            Chiama(f, "GeneraCarta")
        Next
        Assert.That(y, [Is].InRange(290 + 14, 389))
    End Sub

End Class
