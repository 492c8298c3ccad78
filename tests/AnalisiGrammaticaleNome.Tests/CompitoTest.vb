''' <summary>
''' Checks Compito mode, where Salva Parola saves the word's picture into a chosen folder and
''' numbers a name already taken.
''' </summary>
Public Class CompitoTest
    Inherits ProvaForm

    <Fact>
    Public Sub salva_parola_salva_l_immagine_come_parola_jpg_poi_numerata()
        Dim f As Form1 = avvia()
        f.CompitoToolStripMenuItem.PerformClick()
        Assert.Equal("Salva Parola", f.correggi.Text)
        Dim messaggi As Integer = 0
        For volta As Integer = 1 To 3
            f.ComboBox1.Text = "cane"
            messaggi += con_risposte(Sub() f.correggi.PerformClick(), Function(m) scegli_cartella(f, m))
            Assert.Equal("", f.ComboBox1.Text)
        Next
        Assert.Equal({"cane.jpg", "cane_ 1_.jpg", "cane_ 2_.jpg"}, Directory.GetFiles(cartella).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        Assert.Equal(2, messaggi)
        ' FF D8 opens every JPEG file, so the picture is really encoded as JPEG, not only named
        ' .jpg.
        Assert.Equal({&HFF, &HD8}, File.ReadAllBytes(Path.Combine(cartella, "cane.jpg")).Take(2).Select(Function(b) CInt(b)))
    End Sub
End Class
