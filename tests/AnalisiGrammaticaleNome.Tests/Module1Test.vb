''' <summary>
''' Checks Module1's file functions: encrypting exercise files, reading them back with the signature
''' check, and the blank-text check.
''' </summary>
Public Class Module1Test
    Inherits ProvaForm

    <Fact>
    Public Sub cript_file_cifra_e_controlli_file_rilegge_riga_per_riga()
        Dim perc As String = file_esercizio(cane.Concat(gatta).ToArray())
        ' Encrypted, the plain word no longer appears in the file.
        Assert.DoesNotContain("gatta", File.ReadAllText(perc))
        Assert.Equal(cane.Concat(gatta).Concat({firma_no_cript}), leggi_esercizio(perc))
        ' A missing file makes ReadAllBytes throw inside the Try, so cript_file returns False.
        Assert.False(cript_file(Path.Combine(cartella, "manca" + ext)))
    End Sub

    <Fact>
    Public Sub controlli_file_rifiuta_con_un_messaggio_cio_che_non_e_un_esercizio()
        Dim senza_firma As String = Path.Combine(cartella, "senza_firma" + ext)
        File.WriteAllLines(senza_firma, cane)
        cript_file(senza_firma)
        Dim in_chiaro As String = Path.Combine(cartella, "in_chiaro" + ext)
        File.WriteAllLines(in_chiaro, cane.Concat({firma_no_cript}))
        ' Three refusals: encrypted but without the signature, not encrypted so decryption fails,
        ' and missing.
        For Each perc In {senza_firma, in_chiaro, Path.Combine(cartella, "manca" + ext)}
            Dim righe() As String = {"prima"}
            Assert.Equal(1, con_risposte(Sub() Assert.False(controlli_file(perc, perc_file_tmp, righe, firma_no_cript))))
            ' array_file is assigned only on success, so the caller's array is kept.
            Assert.Equal({"prima"}, righe)
        Next
    End Sub

    <Fact>
    Public Sub check_dati_ins_rifiuta_un_testo_vuoto()
        Assert.False(check_dati_ins(""))
        Assert.False(check_dati_ins("   "))
        Assert.True(check_dati_ins("cane"))
    End Sub
End Class
