Imports System.Reflection

<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Raggiunge la finestra principale come la usa il programma, e le sue parti private.
''' </summary>
Friend Module Aiuto

    ''' <summary>
    ''' La FormPrincipale predefinita di My.Forms, mostrata, con una carta nuova.
    ''' </summary>
    Friend Function Principale() As FormPrincipale
        Dim f As FormPrincipale = Global.GeneratoreDiCarte.My.MyProject.Forms.FormPrincipale
        If Not f.Visible Then f.Show()
        f.ToolStrip_Nuovo.PerformClick()
        Return f
    End Function

    Friend Function CartaDi(ByVal f As FormPrincipale) As Carta
        Return GetType(FormPrincipale).GetField("c", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    Friend Function Chiama(ByVal f As FormPrincipale, ByVal metodo As String, ByVal ParamArray argomenti() As Object) As Object
        Return GetType(FormPrincipale).GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, argomenti)
    End Function

    ''' <summary>
    ''' Una copia dell'immagine, perché la carta ridisegna sempre la stessa bitmap.
    ''' </summary>
    Friend Function Copia(ByVal img As Image) As Bitmap
        Return New Bitmap(img)
    End Function

    Friend Function Uguali(ByVal a As Bitmap, ByVal b As Bitmap) As Boolean
        For x As Integer = 0 To a.Width - 1
            For y As Integer = 0 To a.Height - 1
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    Friend Function Tinta(ByVal colore As Color, ByVal larghezza As Integer, ByVal altezza As Integer) As Bitmap
        Dim b As New Bitmap(larghezza, altezza)
        Using g As Graphics = Graphics.FromImage(b)
            g.Clear(colore)
        End Using
        Return b
    End Function

    Friend UltimoMessaggio As String

    ''' <summary>
    ''' Chiude il prossimo messaggio che il programma mostra, e ne tiene il titolo in UltimoMessaggio.
    ''' </summary>
    Friend Sub ChiudiIlProssimoMessaggio()
        UltimoMessaggio = Nothing
        Dim orologio As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler orologio.Tick, Sub()
                                      For Each finestra As Form In Application.OpenForms
                                          If finestra.Modal Then
                                              orologio.Stop()
                                              UltimoMessaggio = finestra.Text
                                              finestra.Close()
                                              Exit For
                                          End If
                                      Next
                                  End Sub
        orologio.Start()
    End Sub

    Friend Function FileTemporaneo(ByVal estensione As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & estensione)
    End Function

End Module
