Imports Analisi_Grammaticale_Nome.My

''' <summary>
''' Checks start-up: Form1's Load shows the login, whose answers set the window title, the name
''' label and the teacher-only menus, while leaving the login without entering ends the program.
''' Each test starts from the Module1 state that ProvaForm resets.
''' </summary>
Public Class AvvioTest
    Inherits ProvaForm

    <Fact>
    Public Sub avvio_mostra_il_login_poi_la_finestra_con_il_nome_dell_alunno()
        Dim f As Form1 = avvia()
        ' The title joins program name, version, the student role and dati_utente, so "Mario
        ' Rossi" is name plus surname.
        Assert.Equal(softw + " " + vers + " - ALUNNO: Mario Rossi", f.Text)
        Assert.Equal("Mario", f.n_utente.Text)
        ' Available is checked rather than Visible because Visible is also false while the menu
        ' itself is not shown.
        Assert.False(f.ModificaToolStripMenuItem.Available)
        Assert.False(f.CreaEsercizioToolStripMenuItem.Available)
    End Sub

    <Fact>
    Public Sub docente_al_login_mostra_modifica_e_crea_esercizio()
        Dim f As Form1 = avvia(docente:=True)
        Assert.True(f.ModificaToolStripMenuItem.Available)
        Assert.True(f.CreaEsercizioToolStripMenuItem.Available)
    End Sub

    <Fact>
    Public Sub login_rifiuta_un_nome_vuoto()
        Dim tentativi As Integer = 0
        ' ShowDialog blocks, so the timer answers the login twice: first with the name left empty,
        ' whose refusal message is closed with Yes and counted, then with "Anna".
        Dim messaggi As Integer = con_risposte(Sub() MyProject.Forms.login.ShowDialog(), Function(m)
                                                                                              Dim l = TryCast(m, login)
                                                                                              If l Is Nothing Then Return False
                                                                                              tentativi += 1
                                                                                              If tentativi = 2 Then l.nome.Text = "Anna"
                                                                                              l.entra.PerformClick()
                                                                                              Return True
                                                                                          End Function)
        ' Only the first, empty attempt is refused, hence one message.
        Assert.Equal(1, messaggi)
        Assert.Equal(2, tentativi)
        Assert.Equal("Anna", nome_utente)
        ' Entering set entrato, so the login's closing left fine_lavoro False.
        Assert.False(fine_lavoro)
    End Sub

    <Fact>
    Public Sub esci_dal_login_chiude_il_programma()
        Dim f As Form1 = MyProject.Forms.Form1
        con_risposte(Sub() f.Show(), Function(m)
                                         If Not TypeOf m Is login Then Return False
                                         CType(m, login).esci.PerformClick()
                                         Return True
                                     End Function)
        Assert.True(fine_lavoro)
        ' The window system activates the form once it is shown.
        chiama(f, "OnActivated", EventArgs.Empty)
        ' Once fine_lavoro is set, Form1 closes itself on activation, and a form shown with Show
        ' is disposed when closed.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub chiudere_la_finestra_principale_chiude_le_altre()
        Dim f As Form1 = avvia()
        MyProject.Forms.Elenco.Show()
        f.Close()
        ' Closing Form1 alone must also close the Elenco shown beside it.
        Assert.Empty(Application.OpenForms)
    End Sub
End Class
