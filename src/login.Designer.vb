<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class login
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
        Me.nome = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cognome = New System.Windows.Forms.TextBox()
        Me.docente = New System.Windows.Forms.CheckBox()
        Me.entra = New System.Windows.Forms.Button()
        Me.esci = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nome"
        '
        'nome
        '
        Me.nome.Location = New System.Drawing.Point(80, 12)
        Me.nome.Name = "nome"
        Me.nome.Size = New System.Drawing.Size(180, 20)
        Me.nome.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Cognome"
        '
        'cognome
        '
        Me.cognome.Location = New System.Drawing.Point(80, 38)
        Me.cognome.Name = "cognome"
        Me.cognome.Size = New System.Drawing.Size(180, 20)
        Me.cognome.TabIndex = 3
        '
        'docente
        '
        Me.docente.AutoSize = True
        Me.docente.Location = New System.Drawing.Point(80, 64)
        Me.docente.Name = "docente"
        Me.docente.Size = New System.Drawing.Size(67, 17)
        Me.docente.TabIndex = 4
        Me.docente.Text = "Docente"
        '
        'entra
        '
        Me.entra.Location = New System.Drawing.Point(80, 90)
        Me.entra.Name = "entra"
        Me.entra.Size = New System.Drawing.Size(85, 25)
        Me.entra.TabIndex = 5
        Me.entra.Text = "Entra"
        '
        'esci
        '
        Me.esci.Location = New System.Drawing.Point(175, 90)
        Me.esci.Name = "esci"
        Me.esci.Size = New System.Drawing.Size(85, 25)
        Me.esci.TabIndex = 6
        Me.esci.Text = "Esci"
        '
        'login
        '
        Me.AcceptButton = Me.entra
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(274, 127)
        Me.Controls.Add(Me.esci)
        Me.Controls.Add(Me.entra)
        Me.Controls.Add(Me.docente)
        Me.Controls.Add(Me.cognome)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nome)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "login"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nome As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cognome As System.Windows.Forms.TextBox
    Friend WithEvents docente As System.Windows.Forms.CheckBox
    Friend WithEvents entra As System.Windows.Forms.Button
    Friend WithEvents esci As System.Windows.Forms.Button
End Class
