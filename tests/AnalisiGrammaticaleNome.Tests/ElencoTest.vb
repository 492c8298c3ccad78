Imports Analisi_Grammaticale_Nome.My

''' <summary>
''' Checks Elenco: deleting a word removes exactly its ten-line record from the encrypted file, and
''' the font buttons keep the list's size within bounds.
''' </summary>
Public Class ElencoTest
    Inherits ProvaForm

    <Fact>
    Public Sub elimina_parola_toglie_il_suo_record_e_lascia_intere_le_altre()
        Dim perc As String = file_esercizio(cane.Concat(gatta).Concat(zebra).ToArray())
        modifica(perc)
        Dim elenco As Elenco = elenco_aperto()
        elenco.ListBox1.SelectedItem = "gatta"
        Assert.Equal(1, con_risposte(Sub() elenco.EliminaParolaToolStripMenuItem.PerformClick()))
        ' The whole record of gatta goes, while cane and zebra and the signature stay as they
        ' were.
        Assert.Equal(cane.Concat(zebra).Concat({firma_no_cript}), leggi_esercizio(perc))
        Assert.Equal({"cane", "zebra"}, elenco.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub elimina_parola_toglie_un_solo_record_anche_se_la_parola_torna_nel_file()
        ' "1" is also cane's singolare line, and stands twice as a word.
        Dim uno As String() = {"1", "0", "2", "1", "1", "1", "0", "0", "0", "1"}
        ' The file holds cane and then two records named "1", while cane's fourth line is also
        ' "1"; only a record's first line may match, and only once.
        Dim perc As String = file_esercizio(cane.Concat(uno).Concat(uno).ToArray())
        modifica(perc)
        Dim elenco As Elenco = elenco_aperto()
        elenco.ListBox1.SelectedItem = "1"
        Assert.Equal(1, con_risposte(Sub() elenco.EliminaParolaToolStripMenuItem.PerformClick()))
        Assert.Equal(cane.Concat(uno).Concat({firma_no_cript}), leggi_esercizio(perc))
        ' "1" sorts before "cane", and one "1" remains.
        Assert.Equal({"1", "cane"}, elenco.ListBox1.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub elimina_parola_senza_scelta_o_con_record_incompleto_lascia_il_file()
        ' gatta has only four of its ten lines.
        Dim perc As String = file_esercizio(cane.Concat({"gatta", "0", "2", "1"}).ToArray())
        modifica(perc)
        Dim elenco As Elenco = elenco_aperto()
        Dim prima As Byte() = File.ReadAllBytes(perc)
        ' With no word selected, one message and no change.
        Assert.Equal(1, con_risposte(Sub() elenco.EliminaParolaToolStripMenuItem.PerformClick()))
        elenco.ListBox1.SelectedItem = "gatta"
        ' An incomplete record gives two messages and leaves the file untouched.
        Assert.Equal(2, con_risposte(Sub() elenco.EliminaParolaToolStripMenuItem.PerformClick()))
        Assert.Equal(prima, File.ReadAllBytes(perc))
    End Sub

    <Fact>
    Public Sub il_carattere_resta_tra_5_e_25()
        Dim elenco As Elenco = MyProject.Forms.Elenco
        elenco.Show()
        Dim altezza As Integer = elenco.ListBox1.ItemHeight
        ' Fourteen increases pass the top; only the one refusal is shown and the size stops at 25.
        Assert.Equal(1, con_risposte(Sub()
                                         For volta As Integer = 1 To 14
                                             elenco.CarattereToolStripMenuItem.PerformClick()
                                         Next
                                     End Sub))
        Assert.Equal(25.0F, elenco.ListBox1.Font.Size)
        ' The item height grows with the font, so the rows are re-measured.
        Assert.True(elenco.ListBox1.ItemHeight > altezza)
        ' Twenty-one decreases from 25 end at 5 with a single refusal.
        Assert.Equal(1, con_risposte(Sub()
                                         For volta As Integer = 1 To 21
                                             elenco.CarattereToolStripMenuItem1.PerformClick()
                                         Next
                                     End Sub))
        Assert.Equal(5.0F, elenco.ListBox1.Font.Size)
    End Sub
End Class
