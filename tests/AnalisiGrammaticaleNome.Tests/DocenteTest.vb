''' <summary>
''' Checks the teacher's editing paths: creating an exercise, opening one with Modifica Esercizio,
''' inserting words and opening the word list. Each test starts Form1 in teacher mode through
''' ProvaForm and reads files back with leggi_esercizio, which decrypts them.
''' </summary>
Public Class DocenteTest
    Inherits ProvaForm

    <Fact>
    Public Sub crea_esercizio_scrive_un_file_con_la_sola_firma_e_apre_l_elenco_vuoto()
        Dim f As Form1 = avvia(docente:=True)
        ' Zero messages: a successful creation shows nothing.
        Assert.Equal(0, crea(f, "nuovo"))
        ' A new exercise holds only the signature line, which controlli_file needs as the last
        ' line to accept it.
        Assert.Equal({firma_no_cript}, leggi_esercizio(Path.Combine(cartella, "nuovo" + ext)))
        Assert.Empty(elenco_aperto().ListBox1.Items.Cast(Of String)())
        Assert.True(f.InserisciParolaToolStripMenuItem.Available)
        Assert.False(f.correggi.Enabled)
    End Sub

    <Fact>
    Public Sub crea_esercizio_che_non_riesce_lo_dice_e_non_apre_l_elenco()
        Dim f As Form1 = avvia(docente:=True)
        ' The folder "nomi 12" does not exist, so the file cannot be created.
        Assert.Equal(1, crea(f, "nomi 12/3"))
        ' The failed creation leaves no partial file in the folder.
        Assert.Empty(Directory.GetFileSystemEntries(cartella))
        Assert.Empty(Application.OpenForms.OfType(Of Elenco)())
    End Sub

    ''' <summary>Crea Esercizio in the test's folder with the given name; returns the messages shown.</summary>
    Private Function crea(ByVal f As Form1, ByVal nome_file As String) As Integer
        ' The timer answers the folder dialog through scegli_cartella, then the modal that has a
        ' TextBox with the file name; any other modal, such as an error message, is closed with
        ' Yes and counted.
        Return con_risposte(Sub() f.CreaEsercizioToolStripMenuItem.PerformClick(), Function(m)
                                                                                      If scegli_cartella(f, m) Then Return True
                                                                                      Dim nome = controlli(m).OfType(Of TextBox)().FirstOrDefault()
                                                                                      If nome Is Nothing Then Return False
                                                                                      nome.Text = nome_file
                                                                                      m.DialogResult = DialogResult.OK
                                                                                      Return True
                                                                                  End Function)
    End Function

    <Fact>
    Public Sub modifica_esercizio_apre_il_file_e_l_elenco_delle_parole()
        ' zebra is written before cane, so the expected sorted list shows the list is ordered, not
        ' in file order.
        Dim perc As String = file_esercizio(zebra.Concat(cane).ToArray())
        Dim f As Form1 = modifica(perc)
        Assert.Equal(perc, perc_file)
        Assert.Equal({"cane", "zebra"}, elenco_aperto().ListBox1.Items.Cast(Of String)())
        Assert.False(f.correggi.Enabled)
        ' The decrypted working copy is deleted once the lines are loaded.
        Assert.False(File.Exists(perc_file_tmp))
    End Sub

    <Fact>
    Public Sub modifica_rifiuta_un_file_che_non_e_un_esercizio_e_dimentica_quello_caricato()
        Dim f As Form1 = modifica(file_esercizio(cane))
        Dim in_chiaro As String = Path.Combine(cartella, "in_chiaro" + ext)
        File.WriteAllLines(in_chiaro, cane)
        ' in_chiaro was never encrypted, so decryption fails and the one message is the refusal.
        Assert.Equal(1, con_risposte(Sub() f.ModificaToolStripMenuItem.PerformClick(), Function(m) scegli_file(m, in_chiaro)))
        ' The refusal also drops the exercise loaded before: perc_file, the file label and
        ' array_linee_file back to a single element.
        Assert.Equal("", perc_file)
        Assert.Equal("", f.file.Text)
        Assert.Single(array_linee_file)
        Assert.Empty(Application.OpenForms.OfType(Of Elenco)())
    End Sub

    <Fact>
    Public Sub inserisci_parola_aggiunge_il_record_prima_della_firma()
        Dim perc As String = file_esercizio(cane)
        Dim f As Form1 = modifica(perc)
        f.ComboBox1.Text = "gatta"
        ' These choices build gatta's record, 0 2 1 0 1 0 0 0 1: comune, RadioButton5, femminile,
        ' RadioButton11, non composto, concreto.
        f.annulla_proprio.PerformClick()
        f.RadioButton5.Checked = True
        f.femminile.PerformClick()
        f.RadioButton11.Checked = True
        f.noncomposto.PerformClick()
        f.concreto.PerformClick()
        f.InserisciParolaToolStripMenuItem.PerformClick()
        Assert.False(File.Exists(perc_file_tmp))
        ' The new record goes after cane and before the signature, which must stay last for
        ' controlli_file.
        Assert.Equal(cane.Concat(gatta).Concat({firma_no_cript}), leggi_esercizio(perc))
        Assert.Equal({"cane", "gatta"}, elenco_aperto().ListBox1.Items.Cast(Of String)())
        Assert.Equal("", f.ComboBox1.Text)
    End Sub

    <Fact>
    Public Sub una_parola_gia_presente_o_vuota_non_e_inserita()
        Dim perc As String = file_esercizio(cane)
        Dim f As Form1 = modifica(perc)
        Dim prima As Byte() = File.ReadAllBytes(perc)
        f.ComboBox1.Text = "cane"
        ' Enter in ComboBox1 also inserts; cane is already in the file, so it is refused with one
        ' message.
        Assert.Equal(1, con_risposte(Sub() chiama(f.ComboBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))))
        f.ComboBox1.Text = " "
        Assert.Equal(1, con_risposte(Sub() f.InserisciParolaToolStripMenuItem.PerformClick()))
        ' Key and vector are fixed, so the same lines always encrypt to the same bytes; equal
        ' bytes show the content did not change.
        Assert.Equal(prima, File.ReadAllBytes(perc))
    End Sub

    <Fact>
    Public Sub elenco_parole_apre_l_elenco_del_file_caricato()
        Dim f As Form1 = avvia(docente:=True)
        ' With no file loaded, the list gives one message and opens nothing.
        Assert.Equal(1, con_risposte(Sub() f.ElencoParoleToolStripMenuItem.PerformClick()))
        Assert.Empty(Application.OpenForms.OfType(Of Elenco)())
        ' Setting perc_file is enough: the list is read from that path.
        perc_file = file_esercizio(gatta.Concat(cane).ToArray())
        f.ElencoParoleToolStripMenuItem.PerformClick()
        Assert.Equal({"cane", "gatta"}, elenco_aperto().ListBox1.Items.Cast(Of String)())
    End Sub
End Class
