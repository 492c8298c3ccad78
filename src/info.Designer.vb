<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class info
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chiudi = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(400, 190)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Esercizio: apri un file esercizio, scegli una parola dall'elenco, classificala e premi CORREGGI: " & _
            "le scelte sbagliate diventano rosse, quelle giuste verdi, e il punteggio va da 0 a 9." & vbCrLf & vbCrLf & _
            "Compito: scrivi una parola, classificala e premi Salva Parola per salvare l'immagine della risposta in una cartella." & vbCrLf & vbCrLf & _
            "Docente: con Crea Esercizio o Modifica Esercizio scegli il file, poi scrivi la parola, classificala " & _
            "e premi Inserisci Parola (o Invio); Elenco Parole mostra le parole e permette di eliminarle."
        '
        'chiudi
        '
        Me.chiudi.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.chiudi.Location = New System.Drawing.Point(169, 213)
        Me.chiudi.Name = "chiudi"
        Me.chiudi.Size = New System.Drawing.Size(85, 25)
        Me.chiudi.TabIndex = 1
        Me.chiudi.Text = "OK"
        '
        'info
        '
        Me.AcceptButton = Me.chiudi
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 250)
        Me.Controls.Add(Me.chiudi)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "info"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Info"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chiudi As System.Windows.Forms.Button
End Class
