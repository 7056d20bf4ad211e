Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Text
Imports System.Xml


''' <summary>
''' Classe che permette la generazione di carte
''' </summary>
Public Class Carta

#Region "Enumeratori"
    ''' <summary>
    ''' Possibili colori dei bordi della carta
    ''' </summary>
    Public Enum Bordi
        ''' <summary>
        ''' Each member name is joined to "Bordo" to find the border resource (e.g. "BordoNero"),
        ''' and the number is what SalvaCarta writes, so both names and values must stay as they
        ''' are.
        ''' </summary>
        Bianco = 0
        Nero = 1
        Argento = 2
        Oro = 3
    End Enum

    ''' <summary>
    ''' Possibili colori di base della carta
    ''' </summary>
    Public Enum Colori
        ''' <summary>
        ''' The member name is joined to "Base" to find the base resource, and the number is stored
        ''' in the XML; Terra and Artefatto also change the illustration area.
        ''' </summary>
        Terra = 0
        Artefatto = 1
        Bianco = 2
        Blu = 3
        Nero = 4
        Rosso = 5
        Verde = 6
        Oro = 7
    End Enum
#End Region

#Region "Membri Pubblici"

    Public Bordo As Bordi
    Public Illustrazione As Bitmap
    Public Colore As Colori
    Public Flashback As Boolean
    Public NomeCarta As String
    Public Costo As String
    Public TipoCarta As String
    Public Edizione As Bitmap
    Public TestoCarta As String
    Public DimensioneTestoCarta As Integer
    Public TestoColore As String
    Public FC As String
    Public Autore As String
    Public AutoreCentrato As Boolean
    Public VAlignTestoColore As StringAlignment
#End Region

#Region "Membri Privati"
    ' Carta che verrà generata
    Private _Carta As Bitmap

    ' Posizione su carta
    Private PosColore As Point
    Private PosFlashback As Point
    Private RecNomeCartaCosto As Rectangle
    ''' <summary>
    ''' DisegnaCarta narrows this rectangle on the field itself for lands and shortens it for
    ''' artifacts, so the change stays for every later draw of this object.
    ''' </summary>
    Public RecIllustrazione As Rectangle
    Private RecTipo As Rectangle
    Public RecEdizione As Rectangle
    Private RecTesto As Rectangle
    Private RecTestoDiColore As Rectangle
    Private RecFC As Rectangle
    Private RecAutore As Rectangle
    Private RecCopy As Rectangle

    ' Costanti
    Private DimensioneGraficoCosto As Integer

    ' Il resource manager, per prelevare le immagini
    Private rm As Resources.ResourceManager

    ' Fonts
    Private FontMagicMedieval As FontFamily
    Private FontTimes As FontFamily
    Private FontPlantin As FontFamily
#End Region

#Region "Costruttore"
    ''' <summary>
    ''' Crea una nuova carta, grande quanto la picture box che la mostra
    ''' </summary>
    ''' <param name="pb">La picture box in cui verrà mostrata la carta</param>
    Public Sub New(ByVal pb As PictureBox)
        ' Carta da disegnare
        _Carta = New Bitmap(pb.Width, pb.Height)

        ' Posizioni su carta, per una carta di 328x461 con una cornice di 16 pixel
        PosColore = New Point(16, 16)
        PosFlashback = New Point(20, 22)
        RecNomeCartaCosto = New Rectangle(38, 22, 264, 20)
        RecIllustrazione = New Rectangle(33, 48, 262, 212)
        RecTipo = New Rectangle(30, 266, 246, 18)
        RecEdizione = New Rectangle(280, 266, 20, 18)
        RecTesto = New Rectangle(34, 290, 260, 100)
        RecTestoDiColore = RecTesto
        RecFC = New Rectangle(236, 394, 64, 24)
        RecAutore = New Rectangle(30, 418, 270, 16)
        RecCopy = New Rectangle(30, 434, 270, 10)

        ' Immagini e fonts
        rm = My.Resources.carta.ResourceManager
        FontMagicMedieval = FormPrincipale.pfc.Families(0)
        FontPlantin = FormPrincipale.pfc.Families(1)
        FontTimes = FormPrincipale.pfc.Families(2)

        ' Valori di una carta nuova
        Costo = ""
        DimensioneTestoCarta = 14
    End Sub
#End Region

#Region "Funzioni Pubbliche"
    ''' <summary>
    ''' Disegna la carta e la ritorna
    ''' </summary>
    ''' <returns>La carta disegnata</returns>
    Public Function DisegnaCarta() As Image
        ' Layers are painted in this order onto the same bitmap; later ones cover earlier ones,
        ' and nothing clears what an earlier call drew.
        Dim DimensioneTesto As Size
        ' Only a bound for measuring; it is far larger than any area on the card.
        Dim DimensioneMassima As Size = New Size(1000, 1000)
        Dim img As Image
        Dim g As Graphics
        Dim Font As Font = Nothing
        Dim N As Integer
        Dim sfAutoRidimensionante As StringFormat = New StringFormat(StringFormat.GenericTypographic)
        sfAutoRidimensionante.FormatFlags = StringFormatFlags.MeasureTrailingSpaces
        sfAutoRidimensionante.FormatFlags = sfAutoRidimensionante.FormatFlags Or StringFormatFlags.NoWrap
        Dim sfMod As StringFormat
        Dim sfNormale As StringFormat

        ' string format normale
        sfNormale = New StringFormat(StringFormat.GenericTypographic)
        sfNormale.FormatFlags = StringFormatFlags.MeasureTrailingSpaces
        sfNormale.Alignment = StringAlignment.Near
        sfNormale.LineAlignment = StringAlignment.Center

        g = Graphics.FromImage(_Carta)
        g.CompositingQuality = CompositingQuality.HighQuality
        g.InterpolationMode = InterpolationMode.HighQualityBicubic
        g.SmoothingMode = SmoothingMode.HighQuality

        ' Regola l'area delle illustrazioni
        ' Terreni
        If Colore = Colori.Terra Then RecIllustrazione.Width = 256
        ' Artefatti
        If Colore = Colori.Artefatto Then RecIllustrazione.Height = 207

        ' Disegna Bordo carta
        If IsNothing(Bordo) = False Then
            img = CType(rm.GetObject("Bordo" + Bordo.ToString), Image)
            g.DrawImage(img, 0, 0)
        End If

        ' Disegna Base carta
        If IsNothing(Colore) = False Then
            img = CType(rm.GetObject("Base" + Colore.ToString), Image)
            g.DrawImage(img, PosColore)
        End If

        ' Disegna FlashBack?
        If Flashback = True Then
            img = CType(rm.GetObject("flashback"), Image)
            g.DrawImage(img, PosFlashback)
        End If

        ' Stampa del costo
        ' - Inizializza rettangolo disegnabile ed il colore
        DimensioneGraficoCosto = 0
        ' The cost must be drawn before the name because the name sizing below subtracts
        ' DimensioneGraficoCosto from the available width.
        If Costo <> "" Then
            Dim X As Integer
            ' Symbols are laid out right to left from the right edge of the name area, so the last
            ' character of Costo ends up rightmost. Example with 15 px symbols and cost "2BB": the
            ' two B go at Right-16 and Right-32, the 2 at Right-48, and DimensioneGraficoCosto
            ' ends at 48.
            X = RecNomeCartaCosto.X + RecNomeCartaCosto.Width
            Dim Simbolo As Char
            img = Nothing
            ' - Ciclo il costo, dall'ultima lettera alla prima
            For N = Costo.Length - 1 To 0 Step -1
                Simbolo = Costo.Substring(N, 1)
                Select Case UCase(Simbolo)
                    Case "B"
                        img = CType(rm.GetObject("CostoBianco"), Image)
                    Case "L"
                        img = CType(rm.GetObject("CostoBlu"), Image)
                    Case "N"
                        img = CType(rm.GetObject("CostoNero"), Image)
                    Case "R"
                        img = CType(rm.GetObject("CostoRosso"), Image)
                    Case "V"
                        img = CType(rm.GetObject("CostoVerde"), Image)
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                        ' Each digit maps to its own resource, "Costo0" to "Costo9", so a cost of
                        ' 10 is drawn as two symbols, 1 and 0.
                        img = CType(rm.GetObject("Costo" + Simbolo), Image)
                    Case "X"
                        img = CType(rm.GetObject("CostoX"), Image)
                    Case Else
                        img = Nothing
                End Select

                ' Se c'è qualcosa lo disegna
                If img IsNot Nothing Then
                    Dim X2 As Integer
                    X2 = X - (img.Width + 1)
                    ' - Se il costo disegnato supererà il rectangle superiore significa che l'etichetta sta strippando sul costo. Blocco tutto.
                    If X2 < RecNomeCartaCosto.X Then
                        Exit For
                    Else
                        X = X2
                    End If
                    g.DrawImage(img, X2, RecNomeCartaCosto.Y)
                    DimensioneGraficoCosto = DimensioneGraficoCosto + img.Width + 1
                End If

            Next
        End If

        ' Stampa del nome della carta su uno sfondo nero. Faccio un po' di riduzione automatica se serve.
        If NomeCarta <> "" Then
            Dim Rec As Rectangle
            Rec = RecNomeCartaCosto
            ' The shadow copy goes one pixel down and right and is drawn first, so the white text
            ' lands on top of it.
            Rec.Offset(1, 1)
            ' Sizes 18, 17 and 16 px are tried in turn; if none fits, Font is left at 16 px and
            ' the name is still drawn.
            For N = 18 To 16 Step -1
                Font = New Font(FontMagicMedieval, N, FontStyle.Regular, GraphicsUnit.Pixel)
                DimensioneTesto = g.MeasureString(NomeCarta, Font, DimensioneMassima, sfAutoRidimensionante).ToSize
                If (DimensioneTesto.Width + DimensioneGraficoCosto) <= RecNomeCartaCosto.Width Then
                    Exit For
                End If
                If N = 16 Then
                    FormPrincipale.ErrorProvider1.SetError(FormPrincipale.txt_NomeCarta, "Ridimensionamento automatico impossibile")
                    If Costo <> "" Then
                        FormPrincipale.ErrorProvider1.SetError(FormPrincipale.Nud_Verde, "Costo di lancio troppo lungo")
                    End If
                End If
            Next
            g.DrawString(NomeCarta, Font, Brushes.Black, Rec, sfAutoRidimensionante)
            g.DrawString(NomeCarta, Font, Brushes.White, RecNomeCartaCosto, sfAutoRidimensionante)
        End If

        ' Disegna Illustrazione
        If Illustrazione IsNot Nothing Then g.DrawImage(Illustrazione, RecIllustrazione.Left, RecIllustrazione.Top)

        ' Disegna Tipo
        If TipoCarta <> "" Then
            Dim Rec As Rectangle
            Rec = RecTipo
            Rec.Offset(1, 1)
            ' Sizes 16, 15 and 14 px are tried; the shadow is half transparent (alpha 128) and the
            ' text nearly opaque (alpha 220).
            For N = 16 To 14 Step -1
                Font = New Font(FontTimes, N, FontStyle.Bold, GraphicsUnit.Pixel)
                DimensioneTesto = g.MeasureString(TipoCarta, Font, DimensioneMassima, sfAutoRidimensionante).ToSize
                If DimensioneTesto.Width <= RecTipo.Width Then
                    Exit For
                End If
                If N = 14 Then FormPrincipale.ErrorProvider1.SetError(FormPrincipale.txt_TipoCarta, "Ridimensionamento automatico impossibile")
            Next
            g.DrawString(TipoCarta, Font, New SolidBrush(Color.FromArgb(128, 0, 0, 0)), Rec, sfAutoRidimensionante)
            g.DrawString(TipoCarta, Font, New SolidBrush(Color.FromArgb(220, 255, 255, 255)), RecTipo, sfAutoRidimensionante)
        End If

        ' Disegna Edizione
        If Edizione IsNot Nothing Then
            img = RidimensionaImmagine(Edizione, RecEdizione.Width, RecEdizione.Height, False)
            g.DrawImage(img, RecEdizione.Left, RecEdizione.Top)
        End If

        Dim TestoSpostamento As Integer
        Dim RecWidth As Integer
        Dim RecHeight As Integer
        Dim BlocksTestoCarta() As String
        Dim StampaImmagine As Boolean
        Dim DimensioneBlocco As Size
        Dim DimensioneSpazio As Size
        Dim TrasformatoreTesto As Collections.Specialized.NameValueCollection
        Dim PosX As Integer
        Dim PosY As Integer
        Dim BlockTC As String
        Dim WordsOfBlock() As String
        Dim WordObject As Object
        Dim Word As String

        ' Disegna Testo
        If TestoCarta <> "" Then

            ' Correggi lo spostamento iniziale causato dal default font
            TestoSpostamento = DimensioneTestoCarta - 12

            ' Salva Width ed Height del rettangolo testo
            RecWidth = RecTesto.Width
            RecHeight = RecTesto.Height

            ' Carica transformazioni testo
            TrasformatoreTesto = GetTrasformatoreTesto()

            ' Setta sfondo
            img = Nothing

            ' Setto il font e calcolo dimensione spazio
            Font = New Font(FontPlantin, DimensioneTestoCarta, FontStyle.Regular, GraphicsUnit.Pixel)
            ' The size of "." gives both the line advance and the width used for an empty word,
            ' such as the one between two adjacent spaces.
            DimensioneSpazio = g.MeasureString(".", Font).ToSize

            ' Posizione testo, iniziale
            PosX = RecTesto.Left
            PosY = RecTesto.Top

            ' Spleet del testo per paragrafi e blocchi
            BlocksTestoCarta = TestoCarta.Split(vbLf)

            For Each BlockTC In BlocksTestoCarta
                ' Spleet del testo per blocchi
                WordsOfBlock = BlockTC.Split(" ")

                ' Controllo e disegno per ogni parola
                For Each Word In WordsOfBlock

                    ' Triming della parola
                    Word = Word.Trim

                    ' Carico parola dalla transformazione
                    WordObject = TrasformatoreTesto.GetValues(Word)

                    ' Se è nulla non c'è nessuna relazione
                    If WordObject IsNot Nothing Then
                        ' La parola esiste ed è un bitmap
                        StampaImmagine = True
                        ' The resource "Testo" plus the first mapped value must exist, otherwise
                        ' img is Nothing and reading its Size throws.
                        img = CType(rm.GetObject("Testo" + WordObject(0).ToString), Image)
                        DimensioneBlocco = img.Size
                    Else
                        ' La parola è testo
                        StampaImmagine = False
                        If Word = "" Then
                            ' Se il blocco è vuoto, misura uno spazio
                            DimensioneBlocco = DimensioneSpazio
                        Else
                            DimensioneBlocco = g.MeasureString(Word, Font).ToSize
                        End If
                    End If

                    ' Lo mando a capo se la larghezza non è sufficiente
                    If PosX + DimensioneBlocco.Width > RecTesto.Right Then
                        PosX = RecTesto.Left
                        PosY = PosY + DimensioneSpazio.Height
                    End If

                    ' Stampa blocco
                    If StampaImmagine Then
                        g.DrawImage(img, PosX, PosY + TestoSpostamento)
                    Else
                        g.DrawString(Word, Font, Brushes.Black, PosX, PosY, sfAutoRidimensionante)
                    End If

                    ' Increment della posizione
                    PosX = PosX + DimensioneBlocco.Width
                Next

                ' Increment della posizione
                PosY = PosY + DimensioneSpazio.Height
                PosX = RecTesto.Left ' inizia un nuovo paragrafo

            Next
        End If

        ' Disegna testo alternativo
        If TestoColore <> "" Then
            sfMod = CType(sfNormale.Clone, StringFormat)
            sfMod.LineAlignment = -[Enum].Parse(GetType(StringAlignment), VAlignTestoColore)
            Font = New Font(FontTimes, 12, FontStyle.Italic, GraphicsUnit.Pixel)
            g.DrawString(TestoColore, Font, Brushes.Black, RecTestoDiColore, sfMod)
        End If

        ' Disegna FC
        If FC <> "" Then
            ' Right-aligned 22 px bold text with a one-pixel black shadow under the white.
            sfMod = CType(sfAutoRidimensionante.Clone, StringFormat)
            sfMod.Alignment = StringAlignment.Far
            Dim Rec As Rectangle
            Rec = RecFC
            Rec.Offset(1, 1)
            Font = New Font(FontTimes, 22, FontStyle.Bold, GraphicsUnit.Pixel)
            g.DrawString(FC, Font, Brushes.Black, Rec, sfMod)
            g.DrawString(FC, Font, Brushes.White, RecFC, sfMod)
        End If

        ' Disegna Autore
        If Autore <> "" Then
            sfMod = CType(sfAutoRidimensionante.Clone, StringFormat)
            If AutoreCentrato Then sfMod.Alignment = StringAlignment.Center
            Dim Rec As Rectangle
            Rec = RecAutore
            Rec.Offset(1, 1)
            Font = New Font(FontTimes, 14, FontStyle.Regular, GraphicsUnit.Pixel)
            g.DrawString("Illus. " & Autore, Font, New SolidBrush(Color.FromArgb(128, 0, 0, 0)), Rec, sfMod)
            g.DrawString("Illus. " & Autore, Font, New SolidBrush(Color.FromArgb(220, 255, 255, 255)), RecAutore, sfMod)
        End If

        ' Disegna scritta Copyright
        sfMod = CType(sfAutoRidimensionante.Clone, StringFormat)
        ' - Se autore centrato, lo centro anche qui
        If AutoreCentrato Then sfMod.Alignment = StringAlignment.Center
        Font = New Font(FontTimes, 8, FontStyle.Regular, GraphicsUnit.Pixel)
        Dim Copy As String = Now.Year & " - www.pelmetro.com"
        Select Case Colore
            Case Colori.Bianco
                g.DrawString(Copy, Font, Brushes.Black, RecCopy, sfMod)
            Case Else
                g.DrawString(Copy, Font, Brushes.White, RecCopy, sfMod)
        End Select

        ' Libero memoria
        g.Dispose()
        ' The returned image is the _Carta field itself, not a copy; the next DisegnaCarta paints
        ' over it, so the caller must not dispose it.
        Return _Carta
    End Function

    ''' <summary>
    ''' Salva una carta
    ''' </summary>
    ''' <param name="sFileDaSalvare">La posizione di salvataggio della carta</param>
    ''' <returns>True/False a seconda del risultato</returns>
    Public Function SalvaCarta(ByVal sFileDaSalvare As String) As Boolean
        Dim strWriter As IO.FileStream
        Dim txtWriter As XmlTextWriter

        Try
            ' Apre/Crea il file
            strWriter = New IO.FileStream(sFileDaSalvare, IO.FileMode.Create)
            txtWriter = New XmlTextWriter(strWriter, System.Text.Encoding.UTF8)

            ' Inizializza
            txtWriter.Formatting = System.Xml.Formatting.Indented
            txtWriter.WriteStartDocument()
            txtWriter.WriteStartElement("Carta")

            ' NODI
            ' - Il bordo
            txtWriter.WriteStartElement("Bordo")
            txtWriter.WriteString(CInt(Bordo))
            txtWriter.WriteEndElement()
            ' - L'illustrazione
            txtWriter.WriteStartElement("Illustrazione")
            txtWriter.WriteString(ImageToBase64(Illustrazione))
            txtWriter.WriteEndElement()
            ' - Il colore di base
            txtWriter.WriteStartElement("Colore")
            txtWriter.WriteString(CInt(Colore))
            txtWriter.WriteEndElement()
            ' - Il Flashback
            txtWriter.WriteStartElement("FlashBack")
            txtWriter.WriteValue(Flashback)
            txtWriter.WriteEndElement()
            ' - Il nome della carta
            txtWriter.WriteStartElement("NomeCarta")
            txtWriter.WriteString(NomeCarta)
            txtWriter.WriteEndElement()
            ' - Il costo di lancio
            txtWriter.WriteStartElement("Costo")
            txtWriter.WriteString(Costo)
            txtWriter.WriteEndElement()
            ' - Il tipo della carta
            txtWriter.WriteStartElement("TipoCarta")
            txtWriter.WriteString(TipoCarta)
            txtWriter.WriteEndElement()
            ' - L'edizione
            txtWriter.WriteStartElement("Edizione")
            txtWriter.WriteString(ImageToBase64(Edizione))
            txtWriter.WriteEndElement()
            ' - Il testo della carta
            txtWriter.WriteStartElement("TestoCarta")
            ' The "\n" here is two literal characters, backslash and n, because Visual Basic
            ' strings have no escapes; LeggiCarta turns it back into vbCrLf, so a backslash-n
            ' typed by the user also comes back as a line break.
            txtWriter.WriteString(TestoCarta.Replace(vbCrLf, "\n"))
            txtWriter.WriteEndElement()
            ' - La dimensione del testo della carta
            txtWriter.WriteStartElement("DimensioneTestoCarta")
            txtWriter.WriteString(DimensioneTestoCarta)
            txtWriter.WriteEndElement()
            ' - Il testo aggiuntivo
            txtWriter.WriteStartElement("TestoColore")
            txtWriter.WriteString(TestoColore.Replace(vbCrLf, "\n"))
            txtWriter.WriteEndElement()
            txtWriter.WriteStartElement("VAlignTestoColore")
            txtWriter.WriteString(CInt(VAlignTestoColore))
            txtWriter.WriteEndElement()
            ' - La forza e la costituzione
            txtWriter.WriteStartElement("FC")
            txtWriter.WriteString(FC)
            txtWriter.WriteEndElement()
            ' - L'autore
            txtWriter.WriteStartElement("Autore")
            txtWriter.WriteString(Autore)
            txtWriter.WriteEndElement()
            ' - L'autore centrato
            txtWriter.WriteStartElement("AutoreCentrato")
            txtWriter.WriteValue(AutoreCentrato)
            txtWriter.WriteEndElement()
            txtWriter.WriteEndDocument()

            ' Salva il file
            txtWriter.Flush()

            ' Chiude il file
            txtWriter.Close()
            strWriter.Close()

        Catch ex As Exception
            ' The function either returns True or passes the exception to the caller, with the file closed.
            If strWriter IsNot Nothing Then strWriter.Close()
            Throw (ex)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Esporta una carta in un file esterno
    ''' </summary>
    ''' <param name="sFileDaEsportare">La posizione di salvataggio della carta</param>
    ''' <returns>True/False a seconda del risultato</returns>
    Public Function EsportaCarta(ByVal sFileDaEsportare As String) As Boolean
        Dim ImageCodecInfo As ImageCodecInfo
        Dim EncoderParameter As EncoderParameter
        Dim EncoderParameters As EncoderParameters

        Try
            ' Carica l'encoder
            ImageCodecInfo = GetEncoderInfo(ImageFormat.Jpeg)
            EncoderParameter = New EncoderParameter(Imaging.Encoder.Quality, 100)
            EncoderParameters = New EncoderParameters(1)
            EncoderParameters.Param(0) = EncoderParameter
            ' Salva Carta
            DisegnaCarta.Save(sFileDaEsportare, ImageCodecInfo, EncoderParameters)

        Catch ex As Exception
            ' As in SalvaCarta, the function either returns True or passes the exception on.
            Throw (ex)
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Legge una carta
    ''' </summary>
    ''' <param name="sFileDaLeggere">posizione del file</param>
    Public Sub LeggiCarta(ByVal sFileDaLeggere As String)
        Dim txtReader As XmlTextReader
        Dim NodeName As String

        txtReader = New XmlTextReader(sFileDaLeggere)
        ' With no resolver, external resources named in the file are not fetched.
        txtReader.XmlResolver = Nothing

        ' The reader is closed also when the file cannot be read, so the file is not left open.
        Try
            While txtReader.Read
                NodeName = txtReader.Name
                Select Case NodeName
                    Case "Bordo"
                        ' The stored integer is put into the enum with no check that it is one of the
                        ' defined values.
                        Bordo = txtReader.ReadElementContentAsInt
                    Case "Illustrazione"
                        Illustrazione = Base64ToImage(txtReader.ReadElementContentAsString)
                    Case "Colore"
                        ' Colore was saved as its number, so text like "3" converts back to the
                        ' matching member.
                        Colore = txtReader.ReadElementContentAsString
                    Case "FlashBack"
                        Flashback = txtReader.ReadElementContentAsBoolean
                    Case "NomeCarta"
                        NomeCarta = txtReader.ReadElementContentAsString
                    Case "Costo"
                        Costo = txtReader.ReadElementContentAsString
                    Case "TipoCarta"
                        TipoCarta = txtReader.ReadElementContentAsString
                    Case "Edizione"
                        Edizione = Base64ToImage(txtReader.ReadElementContentAsString)
                    Case "TestoCarta"
                        TestoCarta = txtReader.ReadElementContentAsString.Replace("\n", vbCrLf)
                    Case "DimensioneTestoCarta"
                        DimensioneTestoCarta = txtReader.ReadElementContentAsInt()
                    Case "TestoColore"
                        TestoColore = txtReader.ReadElementContentAsString.Replace("\n", vbCrLf)
                    Case "VAlignTestoColore"
                        VAlignTestoColore = txtReader.ReadElementContentAsInt()
                    Case "FC"
                        FC = txtReader.ReadElementContentAsString
                    Case "Autore"
                        Autore = txtReader.ReadElementContentAsString
                    Case "AutoreCentrato"
                        AutoreCentrato = txtReader.ReadElementContentAsBoolean

                End Select
            End While
        Finally
            txtReader.Close()
        End Try
    End Sub

#End Region

End Class
