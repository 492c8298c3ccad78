Option Strict Off
Public Class Elenco
#Region "DICHIARAZIONE VARIABILI"
    'ridimensiona il carattere del file
    Dim dim_char As Single = 12
    'nome del font carattere
    Dim str_font As String = "Microsoft Sans Serif"
#End Region

    Private Sub EliminaParolaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminaParolaToolStripMenuItem.Click
        'la parola è stata selezionata dalla ListBox1
        If ListBox1.SelectedItem = "" Then
            MsgBox("Parola da Eliminare non Selezionata", MsgBoxStyle.Information, "Info")
            Exit Sub
        End If

        ' The file is checked before confirmation is asked; on failure the status label of Form1
        ' is cleared.
        If controlli_file(perc_file, perc_file_tmp, array_linee_file, firma_no_cript) = False Then
            Form1.file.Text = ""
            Exit Sub
        End If

        Dim risp As MsgBoxResult
        risp = MsgBox("Eliminare la Parola: " & ListBox1.SelectedItem, MsgBoxStyle.YesNo, "Info")
        If risp = MsgBoxResult.No Then Exit Sub

        'elimina la parola nel file e il file di backup
        elimina_parola(perc_file, perc_file_tmp, array_linee_file, ListBox1.SelectedItem)
        'legge le parole contenute nel file
        leggi_parole(array_linee_file)

    End Sub

#Region "LEGGI PAROLE"
    Public Sub leggi_parole(ByRef array_file() As String)
        ListBox1.Items.Clear()
        ' An array of length 1 lists nothing, and the loop stops at Length - 2, so the last
        ' element is never listed.
        If Not array_file.Length = 1 Then
            For i As Int64 = 0 To array_file.Length - 2
                ' carica tutte le parole nell'elenco
                ListBox1.Items.Add(array_file(i))
                ' Together with the loop's own step, i advances by 10, so only the first line of
                ' each ten-line block is listed; with 30 lines the nouns come from indices 0, 10
                ' and 20.
                i += 9
            Next
        End If
    End Sub
#End Region

#Region "ELIMINA UNA PAROLA DAL FILE"
    ''' <summary>
    ''' Legge riga per riga il file per cercare la parola
    ''' da eliminare, se la trova crea un array che escluderà la parola
    ''' e riscrive il file, inoltre copia il file temporaneo che contiene
    ''' le prime parole, nel file principale
    ''' </summary>
    ''' <param name="path_file"></param>
    ''' <param name="path_file_tmp"></param>
    ''' <param name="array_file"></param>
    ''' <param name="parola"></param>
    ''' <remarks></remarks>
    Private Sub elimina_parola(ByVal path_file As String, ByVal path_file_tmp As String, ByRef array_file() As String, ByVal parola As String)
        Dim array_file_new() As String
        Dim esci As Boolean = False

        'elimina la parola, sostituendola con "": solo la prima riga di ogni blocco e' una parola
        For i As Int64 = 0 To array_file.Length - 1 Step 10
            If parola = array_file(i) Then
                ' The whole ten-line block, from i to i + 9, must fit in the array; otherwise
                ' nothing is written and the files stay as they are.
                If i + 9 <= array_file.Length - 1 Then
                    For ii As Integer = i To i + 9
                        array_file(ii) = ""
                    Next
                    'una sola parola: l'array cala di un blocco
                    Exit For
                Else
                    MsgBox("Numero delle parole di backup errato, Fine Lavoro!!", MsgBoxStyle.Information, "Info")
                    esci = True
                    Exit For
                End If
            End If
        Next
        'chiude tutto
        If esci Then Exit Sub

        'crea il nuovo array con ""
        ReDim array_file_new(array_file.Length - 1 - 10)

        'elimina le righe con "" dal file
        Dim n As Integer = 0
        For i As Int64 = 0 To array_file.Length - 1
            If Not array_file(i) = "" Then
                array_file_new(n) = array_file(i)
                n += 1
            End If
        Next
        ' The array shrinks by exactly one block, so 30 lines become 20.
        ReDim array_file(array_file.Length - 1 - 10)

        ' The new content goes to the temporary file first, so the main file is replaced only
        ' after writing and encryption succeed.
        Dim obj_sw As New System.IO.StreamWriter(path_file_tmp)


        'riscrive il nuovo file escludendo le righe della parola eliminata
        For i As Int64 = 0 To array_file.Length - 1
            array_file(i) = array_file_new(i)
            obj_sw.WriteLine(array_file(i))
        Next

        obj_sw.Close()
        obj_sw.Dispose()

        ' If encryption fails, the temporary copy is deleted and the main file is left untouched.
        If My.Computer.FileSystem.FileExists(path_file_tmp) Then
            'vede se è stato criptato
            If cript_file(path_file_tmp) = False Then
                'errore nella criptazione
                FileIO.FileSystem.DeleteFile(path_file_tmp, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                Form1.file.Text = ""
                MsgBox("Err.2 - Elaborazione File, Operazione Annullata!!", MsgBoxStyle.Information, "Info")
                Exit Sub
            End If
        End If
        'copia il file temporaneo nel file principale
        System.IO.File.Copy(path_file_tmp, path_file, True)
        'elimina il file temporaneo
        If My.Computer.FileSystem.FileExists(perc_file_tmp) Then
            FileIO.FileSystem.DeleteFile(perc_file_tmp, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
        End If
    End Sub
#End Region

    Private Sub Elenco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        file.Text = perc_file
        ListBox1.Font = New Font(str_font, dim_char, FontStyle.Regular)
        ListBox1.Sorted = True
        leggi_parole(array_linee_file)
    End Sub

    Private Sub CarattereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CarattereToolStripMenuItem.Click
        ' The font size stays between 5 and 25 points, changing by 1 per click from the starting
        ' 12.
        If dim_char >= 25 Then
            MsgBox(" Diminuire la dimensione del carattere", MsgBoxStyle.Information, "Info")
            Exit Sub
        End If
        dim_char += 1
        ListBox1.Font = New Font(str_font, dim_char, FontStyle.Regular)
    End Sub

    Private Sub CarattereToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CarattereToolStripMenuItem1.Click
        If dim_char <= 5 Then
            MsgBox(" Aumentare la dimensione del carattere", MsgBoxStyle.Information, "Info")
            Exit Sub
        End If
        dim_char -= 1
        ListBox1.Font = New Font(str_font, dim_char, FontStyle.Regular)
    End Sub
End Class
