''' <summary>
''' Asks for name, surname and teacher mode, refuses an empty name, and passes the answers to the
''' main form through nome_utente, dati_utente and modo_docente in Module1.
''' </summary>
Public Class login
    ''' <summary>
    ''' Set by Entra. Leaving the form any other way sets fine_lavoro, so Form1 closes everything.
    ''' </summary>
    Dim entrato As Boolean = False

    Private Sub entra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entra.Click
        If check_dati_ins(nome.Text) = False Then
            MsgBox("Inserire il Nome", MsgBoxStyle.Information, "Info")
            Exit Sub
        End If
        nome_utente = nome.Text
        ' The space is added even with no surname, so "Anna" alone gives "Anna ".
        dati_utente = nome.Text + " " + cognome.Text
        modo_docente = docente.Checked
        ' Must be set before Me.Close, because Close raises FormClosing, which reads entrato.
        entrato = True
        Me.Close()
    End Sub

    Private Sub esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles esci.Click
        Me.Close()
    End Sub

    Private Sub login_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If entrato = False Then
            fine_lavoro = True
        End If
    End Sub
End Class
