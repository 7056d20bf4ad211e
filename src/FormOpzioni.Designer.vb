<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOpzioni
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Me.chk_SalvaAutore = New System.Windows.Forms.CheckBox
        Me.chk_SalvaEdizione = New System.Windows.Forms.CheckBox
        Me.cmd_salva = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chk_SalvaAutore
        '
        Me.chk_SalvaAutore.AutoSize = True
        Me.chk_SalvaAutore.Location = New System.Drawing.Point(31, 27)
        Me.chk_SalvaAutore.Name = "chk_SalvaAutore"
        Me.chk_SalvaAutore.Size = New System.Drawing.Size(127, 17)
        Me.chk_SalvaAutore.TabIndex = 0
        Me.chk_SalvaAutore.Text = "Ricorda ultimo Autore"
        Me.chk_SalvaAutore.UseVisualStyleBackColor = True
        '
        'chk_SalvaEdizione
        '
        Me.chk_SalvaEdizione.AutoSize = True
        Me.chk_SalvaEdizione.Location = New System.Drawing.Point(31, 51)
        Me.chk_SalvaEdizione.Name = "chk_SalvaEdizione"
        Me.chk_SalvaEdizione.Size = New System.Drawing.Size(136, 17)
        Me.chk_SalvaEdizione.TabIndex = 1
        Me.chk_SalvaEdizione.Text = "Ricorda ultima Edizione"
        Me.chk_SalvaEdizione.UseVisualStyleBackColor = True
        '
        'cmd_salva
        '
        Me.cmd_salva.Location = New System.Drawing.Point(225, 116)
        Me.cmd_salva.Name = "cmd_salva"
        Me.cmd_salva.Size = New System.Drawing.Size(75, 23)
        Me.cmd_salva.TabIndex = 2
        Me.cmd_salva.Text = "Ok"
        Me.cmd_salva.UseVisualStyleBackColor = True
        '
        'FormOpzioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(319, 151)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmd_salva)
        Me.Controls.Add(Me.chk_SalvaEdizione)
        Me.Controls.Add(Me.chk_SalvaAutore)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "FormOpzioni"
        Me.Opacity = 0.95
        Me.Text = "Opzioni"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk_SalvaAutore As System.Windows.Forms.CheckBox
    Friend WithEvents chk_SalvaEdizione As System.Windows.Forms.CheckBox
    Friend WithEvents cmd_salva As System.Windows.Forms.Button
End Class
