Imports System.Reflection
Imports Analisi_Grammaticale_Nome.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Base of the tests that open forms: resets Module1's state and gives a folder of its own before
''' each test, closes every form and drops the default instances after it.
''' </summary>
Public MustInherit Class ProvaForm
    Implements IDisposable

    Protected ReadOnly cartella As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ' Records in the exercise file's layout: word, proprio, comune, singolare, maschile,
    ' primitivo, alterato, composto, astratto, individuale.
    Protected Shared ReadOnly cane As String() = {"cane", "0", "2", "1", "1", "1", "0", "0", "0", "1"}
    Protected Shared ReadOnly gatta As String() = {"gatta", "0", "2", "1", "0", "1", "0", "0", "0", "1"}
    Protected Shared ReadOnly zebra As String() = {"zebra", "0", "2", "1", "0", "1", "0", "0", "0", "1"}

    Protected Sub New()
        perc_file = ""
        ReDim array_linee_file(0)
        fine_lavoro = False
        modo_docente = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            f.Close()
        Next
        MyProject.Forms.Form1 = Nothing
        MyProject.Forms.Elenco = Nothing
        MyProject.Forms.login = Nothing
        Directory.Delete(cartella, True)
    End Sub

    ''' <summary>An encrypted exercise file in the test's folder holding the given lines and the signature.</summary>
    Protected Function file_esercizio(ByVal ParamArray righe() As String) As String
        Dim perc As String = Path.Combine(cartella, "esercizio" + ext)
        File.WriteAllLines(perc, righe.Concat({firma_no_cript}))
        Assert.True(cript_file(perc))
        Return perc
    End Function

    Protected Function leggi_esercizio(ByVal perc As String) As String()
        Dim righe() As String = Nothing
        Assert.True(controlli_file(perc, perc_file_tmp, righe, firma_no_cript))
        File.Delete(perc_file_tmp)
        Return righe
    End Function

    ''' <summary>Starts the main form as the program does: its Load shows the login, which is filled and entered.</summary>
    Protected Function avvia(Optional ByVal docente As Boolean = False) As Form1
        Dim f As Form1 = MyProject.Forms.Form1
        con_risposte(Sub() f.Show(), Function(m)
                                         Dim l = TryCast(m, login)
                                         If l Is Nothing Then Return False
                                         l.nome.Text = "Mario"
                                         l.cognome.Text = "Rossi"
                                         l.docente.Checked = docente
                                         l.entra.PerformClick()
                                         Return True
                                     End Function)
        Return f
    End Function

    ''' <summary>Starts in teacher mode and opens the file with Modifica Esercizio, which opens the word list.</summary>
    Protected Function modifica(ByVal perc As String) As Form1
        Dim f As Form1 = avvia(docente:=True)
        con_risposte(Sub() f.ModificaToolStripMenuItem.PerformClick(), Function(m) scegli_file(m, perc))
        Return f
    End Function

    Protected Shared Function elenco_aperto() As Elenco
        Return Application.OpenForms.OfType(Of Elenco)().Single()
    End Function

    ''' <summary>
    ''' Runs azione while a timer answers the topmost modal form: risposta first, and what it leaves
    ''' (a MsgBox) is closed with Yes. Returns how many forms were left to that default answer. The
    ''' answer runs after the tick, because Mono does not tick a timer again inside its own Tick.
    ''' </summary>
    Protected Shared Function con_risposte(ByVal azione As Action, Optional ByVal risposta As Func(Of Form, Boolean) = Nothing) As Integer
        Dim messaggi As Integer = 0
        Dim in_corso As New HashSet(Of Form)
        Dim risposti As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   risposti.RemoveWhere(Function(f) Not f.Visible)
                                   Dim modale = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not risposti.Contains(f))
                                   If modale Is Nothing OrElse Not in_corso.Add(modale) Then Exit Sub
                                   modale.BeginInvoke(New MethodInvoker(Sub()
                                                                            If risposta Is Nothing OrElse Not risposta(modale) Then
                                                                                messaggi += 1
                                                                                modale.DialogResult = DialogResult.Yes
                                                                            End If
                                                                            ' A form that stays open without a result is answered again.
                                                                            If modale.DialogResult <> DialogResult.None Then risposti.Add(modale)
                                                                            in_corso.Remove(modale)
                                                                        End Sub))
                               End Sub
        timer.Start()
        Try
            azione()
        Finally
            timer.Dispose()
        End Try
        Return messaggi
    End Function

    ''' <summary>Answers the folder dialog of Form1 with the test's folder.</summary>
    Protected Function scegli_cartella(ByVal f As Form1, ByVal dialogo As Form) As Boolean
        If dialogo.Text <> "Browse For Folder" Then Return False
        f.FolderBrowserDialog1.SelectedPath = cartella
        dialogo.DialogResult = DialogResult.OK
        Return True
    End Function

    ''' <summary>Answers Mono's file dialog: types the path into the file name box and presses Open.</summary>
    Protected Shared Function scegli_file(ByVal dialogo As Form, ByVal perc As String) As Boolean
        If dialogo.Text <> "Open" Then Return False
        Dim tutti = controlli(dialogo)
        tutti.First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = perc
        CType(tutti.First(Function(c) c.Text = "Open" AndAlso TypeOf c Is Button), Button).PerformClick()
        Return True
    End Function

    Protected Shared Function controlli(ByVal padre As Control) As List(Of Control)
        Dim tutti As New List(Of Control)
        For Each c As Control In padre.Controls
            tutti.Add(c)
            tutti.AddRange(controlli(c))
        Next
        Return tutti
    End Function

    Protected Shared Function chiama(ByVal ogg As Object, ByVal nome As String, ByVal ParamArray argomenti() As Object) As Object
        Return ogg.GetType().GetMethod(nome, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ogg, argomenti)
    End Function
End Class
