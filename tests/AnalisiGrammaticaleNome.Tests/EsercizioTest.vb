Imports System.Reflection

''' <summary>
''' Checks the student's exercise: the file's words fill ComboBox1 in order, correggi scores the
''' chosen answers against the word's record, and each choice is coloured green when right and red
''' when wrong. Files are opened as from the command line, by setting a private field and calling
''' apri_esercizio through reflection.
''' </summary>
Public Class EsercizioTest
    Inherits ProvaForm

    ''' <summary>Opens the file as Form1_Load does with a path from the command line.</summary>
    Private Function apri(ByVal perc As String) As Form1
        Dim f As Form1 = avvia()
        GetType(Form1).GetField("path_file_chiamante", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, perc)
        chiama(f, "apri_esercizio")
        Return f
    End Function

    ''' <summary>Gives cane's answers (comune di animale, not alterato, not composto, concreto) and corrects them.</summary>
    Private Sub correggi_le_risposte_giuste_per_cane(ByVal f As Form1)
        f.annulla_proprio.PerformClick()
        f.RadioButton5.Checked = True
        f.RadioButton11.Checked = True
        f.noncomposto.PerformClick()
        f.concreto.PerformClick()
        f.correggi.PerformClick()
    End Sub

    <Fact>
    Public Sub esercizio_riempie_l_elenco_ordinato_e_le_risposte_giuste_danno_9_in_verde()
        Dim f As Form1 = apri(file_esercizio(zebra.Concat(cane).Concat(gatta).ToArray()))
        ' Sorted, whatever the file order, and the first word is selected.
        Assert.Equal({"cane", "gatta", "zebra"}, f.ComboBox1.Items.Cast(Of String)())
        Assert.Equal("cane", f.ComboBox1.Text)
        correggi_le_risposte_giuste_per_cane(f)
        ' All nine answers right score 9, one point each.
        Assert.Equal("9", f.punteggio.Text)
        For Each scelta As Control In {f.RadioButton5, f.singolare, f.maschile, f.primitivo, f.RadioButton11, f.noncomposto, f.concreto, f.individuale}
            Assert.Equal(Color.LightGreen, scelta.BackColor)
        Next
    End Sub

    <Fact>
    Public Sub genere_e_alterato_sbagliati_danno_7_con_quelle_due_scelte_in_rosso()
        Dim f As Form1 = apri(file_esercizio(cane))
        f.annulla_proprio.PerformClick()
        f.RadioButton5.Checked = True
        f.femminile.PerformClick()
        f.noncomposto.PerformClick()
        f.concreto.PerformClick()
        f.correggi.PerformClick()
        Assert.Equal("7", f.punteggio.Text)
        Assert.Equal(Color.Red, f.femminile.BackColor)
        Assert.Equal(Color.Red, f.RadioButton7.BackColor)
        Assert.Equal(Color.LightGreen, f.maschile.BackColor)
        ' The right answers show green even when not chosen.
        Assert.Equal(Color.LightGreen, f.RadioButton11.BackColor)
    End Sub

    <Fact>
    Public Sub proprio_scelto_per_un_nome_comune_resta_rosso()
        Dim f As Form1 = apri(file_esercizio(cane))
        ' The proprio choice is left as it is: one wrong answer, 9 - 1 = 8.
        f.RadioButton11.Checked = True
        f.noncomposto.PerformClick()
        f.concreto.PerformClick()
        f.correggi.PerformClick()
        Assert.Equal("8", f.punteggio.Text)
        Assert.Equal(Color.Red, f.RadioButton1.BackColor)
    End Sub

    <Fact>
    Public Sub annulla_passa_da_proprio_a_comune_e_cambiare_parola_azzera_le_scelte()
        Dim f As Form1 = apri(file_esercizio(cane.Concat(gatta).ToArray()))
        ' annulla_proprio switches from the proprio group to the comune group, selecting
        ' RadioButton4 in it.
        f.annulla_proprio.PerformClick()
        Assert.True(f.GroupBox2.Enabled)
        Assert.False(f.GroupBox1.Enabled)
        Assert.True(f.RadioButton4.Checked)
        f.annulla_comune.PerformClick()
        Assert.True(f.GroupBox1.Enabled)
        Assert.False(f.GroupBox2.Enabled)
        Assert.True(f.RadioButton1.Checked)
        f.plurale.PerformClick()
        f.correggi.PerformClick()
        ' Changing word clears the score and resets the choices' colours.
        f.ComboBox1.SelectedItem = "gatta"
        Assert.Equal("", f.punteggio.Text)
        Assert.Equal(Color.LightGreen, f.singolare.BackColor)
        Assert.Equal(Color.DarkGray, f.plurale.BackColor)
    End Sub

    <Fact>
    Public Sub una_parola_uguale_a_una_riga_di_un_altro_record_e_corretta_col_suo_record()
        ' "1" is also cane's singolare line, which comes first in the file.
        Dim f As Form1 = apri(file_esercizio(cane.Concat({"1", "0", "2", "1", "1", "1", "0", "0", "0", "1"}).ToArray()))
        ' Sorted, "1" comes before "cane" and is shown first; it must be graded against its own
        ' record, not from cane's line "1".
        Assert.Equal("1", f.ComboBox1.Text)
        correggi_le_risposte_giuste_per_cane(f)
        ' The record of "1" has the same answers as cane's, so cane's answers score 9.
        Assert.Equal("9", f.punteggio.Text)
    End Sub

    <Fact>
    Public Sub invio_in_compito_non_scrive_nell_esercizio_aperto()
        Dim perc As String = file_esercizio(cane)
        Dim f As Form1 = apri(perc)
        Dim prima As Byte() = File.ReadAllBytes(perc)
        f.CompitoToolStripMenuItem.PerformClick()
        f.ComboBox1.Text = "gatta"
        chiama(f.ComboBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        ' In Compito mode, Enter does not write into the open exercise.
        Assert.Equal(prima, File.ReadAllBytes(perc))
    End Sub

    <Fact>
    Public Sub un_file_senza_parole_e_rifiutato()
        Dim f As Form1 = avvia()
        GetType(Form1).GetField("path_file_chiamante", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, file_esercizio())
        ' A file holding only the signature has no words and is refused with one message.
        Assert.Equal(1, con_risposte(Sub() chiama(f, "apri_esercizio")))
        Assert.Empty(f.ComboBox1.Items)
        ' Correcting with no word gives a message and no score.
        Assert.Equal(1, con_risposte(Sub() f.correggi.PerformClick()))
        Assert.Equal("", f.punteggio.Text)
    End Sub
End Class
