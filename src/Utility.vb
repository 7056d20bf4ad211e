' Shared helpers for image handling and text. They resize an image to fit a bounding box, convert
' images to and from Base64 JPEG text, find an installed GDI+ encoder for a format, capitalize a
' string's first letter, and list brace tokens with their names. The methods share no state and
' can be called in any order. Because ImageToBase64 always writes JPEG, Base64ToImage on its
' output returns a JPEG-decoded image rather than the original format.
Imports System.Drawing.Imaging

''' <summary>
''' Raccoglie funzioni utili all'applicativo.
''' </summary>
Public Class Utility

    ''' <summary>
    ''' Ridimensiona un immagine.
    ''' </summary>
    ''' <param name="ImmagineOriginale">Immagine di partenza.</param>
    ''' <param name="MassimaX">Massima dimensione in pixel orizzontale.</param>
    ''' <param name="MassimaY">Massima dimensione in pixel verticale.</param>
    ''' <param name="ConservaScala">Permette di ridimensionare l'immagine mantenendo le scale.</param>
    Public Shared Function RidimensionaImmagine(ByVal ImmagineOriginale As Image, ByVal MassimaX As Integer, ByVal MassimaY As Integer, ByVal ConservaScala As Boolean) As Drawing.Bitmap
        Dim ImmagineDisegnabile As Drawing.Bitmap
        Dim GraphicsImage As Drawing.Graphics
        Dim nuovaDimensione As Size

        Dim OriginalX As Integer = ImmagineOriginale.Width
        Dim OriginalY As Integer = ImmagineOriginale.Height

        Dim ZoomPercentuale As Double
        ' The ratios can be above 1, so images smaller than the box are enlarged, not only shrunk.
        Dim ratioX As Double = MassimaX / OriginalX
        Dim ratioY As Double = MassimaY / OriginalY

        ZoomPercentuale = 0
        ' Taking the smaller ratio makes both sides fit the box. For example, 800x600 into 400x400
        ' gives ratioX 0.5 and ratioY 0.667, so the zoom is 0.5 and the result is 400x300.
        If (ratioY < ratioX) Then
            ZoomPercentuale = ratioY
        Else
            ZoomPercentuale = ratioX
        End If

        Dim nuovaAltezza As Integer
        Dim nuovaLarghezza As Integer
        ' CInt rounds to the nearest integer, so the kept proportions are approximate by up to
        ' half a pixel.
        nuovaLarghezza = CInt(OriginalX * ZoomPercentuale)
        nuovaAltezza = CInt(OriginalY * ZoomPercentuale)
        If ConservaScala Then
            nuovaDimensione = New Size(nuovaLarghezza, nuovaAltezza)
        Else
            ' Without scale preservation the image is stretched to exactly MassimaX by MassimaY,
            ' and the computed zoom is unused.
            nuovaDimensione = New Size(MassimaX, MassimaY)
        End If

        ' This Bitmap constructor already scales the image to the new size. The drawing below
        ' repaints it with high-quality settings.
        ImmagineDisegnabile = New Bitmap(ImmagineOriginale, nuovaDimensione)
        Try
            GraphicsImage = Graphics.FromImage(ImmagineDisegnabile)
        Catch
            ' If a Graphics cannot be created, the bitmap scaled by the constructor is returned
            ' without the high-quality redraw.
            Return ImmagineDisegnabile
        End Try

        GraphicsImage.SmoothingMode = Drawing.Drawing2D.SmoothingMode.HighQuality
        GraphicsImage.InterpolationMode = Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        GraphicsImage.PixelOffsetMode = Drawing.Drawing2D.PixelOffsetMode.HighQuality
        GraphicsImage.DrawImage(ImmagineOriginale, 0, 0, nuovaDimensione.Width, nuovaDimensione.Height)

        ' Only the Graphics is released. The returned bitmap belongs to the caller.
        GraphicsImage.Dispose()
        Return ImmagineDisegnabile
    End Function

    ''' <summary>
    ''' Ritorna l'elenco dei simboli trasformabili in immagine tramite la funzione TrasformaTestoInImmagine.
    ''' </summary>
    ''' <returns>Una collection di simboli.</returns>
    Public Shared Function GetTrasformatoreTesto() As Specialized.NameValueCollection
        ' Keys are brace tokens and values are names or digits. Add appends values under an
        ' existing key, so repeating a key would merge entries.
        Dim Trasformatori As New Specialized.NameValueCollection
        Trasformatori.Add("{B}", "Bianco")
        Trasformatori.Add("{L}", "Blu")
        Trasformatori.Add("{N}", "Nero")
        Trasformatori.Add("{R}", "Rosso")
        Trasformatori.Add("{V}", "Verde")
        Trasformatori.Add("{X}", "X")
        Trasformatori.Add("{0}", "0")
        Trasformatori.Add("{1}", "1")
        Trasformatori.Add("{2}", "2")
        Trasformatori.Add("{3}", "3")
        Trasformatori.Add("{4}", "4")
        Trasformatori.Add("{5}", "5")
        Trasformatori.Add("{6}", "6")
        Trasformatori.Add("{7}", "7")
        Trasformatori.Add("{8}", "8")
        Trasformatori.Add("{9}", "9")
        Trasformatori.Add("{T}", "Tap")
        Return Trasformatori
    End Function

    ''' <summary>
    ''' Trasforma la prima lettera di una stringa in maiuscola.
    ''' </summary>
    ''' <param name="s">Stringa di partenza.</param>
    ''' <returns>Stringa trasformata.</returns>
    Public Shared Function PrimaLetteraMaiuscola(s As String) As String
        Dim b() As Char = Nothing
        Dim ChangedString As String = ""

        ' In Visual Basic, Nothing compares equal to "", so both Nothing and empty input return
        ' "".
        If s <> "" Then
            b = s.ToCharArray
            ' Char.ToUpper uses the current culture.
            b(0) = Char.ToUpper(b(0))
            ChangedString = New String(b)
        End If

        Return ChangedString
    End Function

    ''' <summary>
    ''' Trasforma un immagine in una stringa.
    ''' </summary>
    ''' <param name="img">Immagine da trasformare.</param>
    ''' <returns>Immagine trasformata in stringa.</returns>
    Public Shared Function ImageToBase64(img As Image) As String
        Dim ReturnValue As String = ""

        ' Nothing yields an empty string.
        If Not IsNothing(img) Then

            Dim imageBytes As Byte()
            Dim bufferimg As New IO.MemoryStream
            ' The image is always re-encoded as JPEG, which is lossy and drops transparency.
            img.Save(bufferimg, Imaging.ImageFormat.Jpeg)
            imageBytes = bufferimg.ToArray()

            ReturnValue = Convert.ToBase64String(imageBytes)
        End If

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Trasform una stringa in immagine.
    ''' </summary>
    ''' <param name="base64String">Stringa da trasformare.</param>
    ''' <returns>Stringa trasformata in immagine.</returns>
    Public Shared Function Base64ToImage(base64String As String) As Image
        Dim ReturnedImage As Image = Nothing

        ' A null or empty string returns Nothing. Malformed Base64 makes FromBase64String throw.
        If Not String.IsNullOrEmpty(base64String) Then
            Dim b As Byte() = System.Convert.FromBase64String(base64String)

            Dim ms As New IO.MemoryStream(b, 0, b.Length)
            ms.Write(b, 0, b.Length)
            ' The stream is not closed, since an Image loaded with FromStream needs its stream
            ' open for its lifetime.
            ReturnedImage = Drawing.Image.FromStream(ms, True)

        End If

        Return ReturnedImage

    End Function

    Public Shared Function GetEncoderInfo(format As ImageFormat) As ImageCodecInfo
        Dim j As Integer
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders()
        j = 0
        ' This is a linear search matching each encoder's FormatID to the format's Guid. It
        ' returns Nothing when no installed encoder matches.
        While j < encoders.Length
            If encoders(j).FormatID = format.Guid Then
                Return encoders(j)
            End If
            j += 1
        End While
        Return Nothing

    End Function


End Class
