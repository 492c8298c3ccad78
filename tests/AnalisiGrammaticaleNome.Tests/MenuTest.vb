''' <summary>
''' Checks that About and Info show their windows and that the status link opens the program's page
''' through the system's URL opener.
''' </summary>
Public Class MenuTest
    Inherits ProvaForm

    <Fact>
    Public Sub info_e_about_mostrano_le_loro_finestre()
        Dim f As Form1 = avvia()
        Dim mostrate As New List(Of String)
        Dim chiudi As Func(Of Form, Boolean) = Function(m)
                                                   ' Single fails unless each window has exactly one
                                                   ' Label.
                                                   mostrate.Add(m.Name + ": " + controlli(m).OfType(Of Label)().Single().Text)
                                                   m.Close()
                                                   Return True
                                               End Function
        con_risposte(Sub() f.AboutToolStripMenuItem.PerformClick(), chiudi)
        con_risposte(Sub() f.InfoToolStripMenuItem.PerformClick(), chiudi)
        Assert.Equal("about: " + softw + vbCrLf + "Versione " + vers, mostrate(0))
        Assert.StartsWith("info: Esercizio:", mostrate(1))
    End Sub

    <Fact>
    Public Sub il_link_apre_la_pagina_del_programma_nel_browser()
        ' A browser in the test's folder that notes the address it is given.
        Dim browser As String = Path.Combine(cartella, "xdg-open")
        Dim aperto As String = Path.Combine(cartella, "aperto")
        ' A shell script that writes its first argument into the file aperto.
        File.WriteAllText(browser, "#!/bin/sh" + vbLf + "echo ""$1"" > """ + aperto + """" + vbLf)
        Process.Start("chmod", "+x " + browser).WaitForExit()
        Dim percorso As String = Environment.GetEnvironmentVariable("PATH")
        ' The folder is put first in PATH so this xdg-open is found before the system one.
        Environment.SetEnvironmentVariable("PATH", cartella + ":" + percorso)
        Try
            avvia().ToolStripStatusLabel1.PerformClick()
            Dim attesa As Stopwatch = Stopwatch.StartNew()
            ' The opener runs in another process, so the file is polled every 100 ms for up to 10
            ' seconds.
            While Not File.Exists(aperto) AndAlso attesa.ElapsedMilliseconds < 10000
                Threading.Thread.Sleep(100)
            End While
            Assert.Equal("http://www.esercizi-scuola.example", File.ReadAllText(aperto).Trim())
        Finally
            ' PATH is restored even when the assertion fails.
            Environment.SetEnvironmentVariable("PATH", percorso)
        End Try
    End Sub
End Class
