''' <summary>
''' Shows two boolean user settings as check boxes when the form loads, and writes the boxes back to
''' My.Settings only when the save button is clicked, then closes.
''' </summary>
Public Class FormOpzioni
    Private Sub FormOpzioni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chk_SalvaAutore.Checked = My.Settings.SalvaAutore
        chk_SalvaEdizione.Checked = My.Settings.SalvaEdizione
    End Sub

    Private Sub cmd_salva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_salva.Click
        My.Settings.SalvaAutore = chk_SalvaAutore.Checked
        My.Settings.SalvaEdizione = chk_SalvaEdizione.Checked
        Me.Close()
    End Sub

End Class
