' Runs a grammar exercise form where each word of an exercise file is classified through a set of
' choices. A teacher adds words together with their correct classification, and a student picks a
' word, classifies it and has it marked and scored. Words are kept as ten-line records (the word
' followed by nine numeric codes), ending with one firma_no_cript line; they are held in
' array_linee_file and written through a temporary file that goes through cript_file before it
' replaces the real file. Correction always runs in the same order: prepara_colori_controlli
' paints the student's picks red, correggi_parola paints the stored answers green, and
' calcola_punteggio counts what is still red. The six two-way choices are held in the var_ Boolean
' pairs rather than in controls, and the file-handling menu handlers delete the temporary file
' when they finish.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging

Public Class Form1
    ''' <summary>
    ''' Six pairs of flags, one pair per two-way choice; the click handlers and default_obj keep
    ''' exactly one flag of each pair True. inserisci_parola stores only the first flag of each
    ''' pair, while prepara_colori_controlli reads both.
    ''' </summary>
    Dim var_singolare As Boolean = False
    Dim var_plurale As Boolean = False
    Dim var_maschile As Boolean = False
    Dim var_femminile As Boolean = False
    Dim var_individuale As Boolean = False
    Dim var_collettivo As Boolean = False
    Dim var_astratto As Boolean = False
    Dim var_concreto As Boolean = False
    Dim var_composto As Boolean = False
    Dim var_noncomposto As Boolean = False
    Dim var_primitivo As Boolean = False
    Dim var_derivato As Boolean = False
    ''' <summary>
    ''' Exercise path taken from the command line by Form1_Load; apri_esercizio uses it once instead
    ''' of showing the open dialog, then clears it.
    ''' </summary>
    Dim path_file_chiamante As String = ""

    ''' <summary>
    ''' Finds the first free copy number for a file name by recursion. A return of 0 means
    ''' path_file+ext is free; otherwise it probes path_file_ n_ext, counting n up from 1 until a
    ''' name is missing. Str puts a leading space before positive numbers, so if compito.jpg and
    ''' compito_ 1_.jpg both exist the result is 2. The caller must build the saved name with the
    ''' same Str(n) pattern.
    ''' </summary>
    Private Function check_esistenza_file(ByVal path_dir As String, ByVal path_file As String, ByVal ext As String, ByVal n As Long) As Long
        If n = 0 Then
            If System.IO.File.Exists(path_dir + "\" + path_file + ext) Then
                n = n + 1
                n = check_esistenza_file(path_dir, path_file, ext, n)
            End If
        Else
            If System.IO.File.Exists(path_dir + "\" + path_file + "_" + Str(n) + "_" + ext) Then
                n = n + 1
                n = check_esistenza_file(path_dir, path_file, ext, n)
            End If
        End If
        Return n
    End Function
    ''' <summary>
    ''' Saves a JPEG of the screen area covered by the form into a folder the user picks, named
    ''' after the word, and returns True only once the image is written. Because the form's Location
    ''' and Size are used, anything lying over the form at that moment is captured too. Cancelling
    ''' the folder dialog, or any exception, returns False, and pre_correggi_parola then leaves the
    ''' typed word in the combo.
    ''' </summary>
    Private Function salva_compito(ByVal frm As Form, ByVal parola As String) As Boolean
        ' The bitmap takes the form's outer size, border and title bar included, to match the Size
        ' passed to CopyFromScreen.
        Dim bmpScreenCapture As New Bitmap(frm.Width, frm.Height)
        Dim g As Graphics = Graphics.FromImage(bmpScreenCapture)
        Dim n As Long

        Try
            'screenshot focused window
            g.CopyFromScreen(frm.Location, New Point(0, 0), frm.Size)
            ' The screen has already been copied before this dialog opens, so the dialog never
            ' appears in the saved image.
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' A result of 0 means the plain name is free; any other value is the copy number
                ' used in the alternative name below.
                n = check_esistenza_file(FolderBrowserDialog1.SelectedPath, parola, ".jpg", 0)
                If n = 0 Then
                    bmpScreenCapture.Save(Path.Combine(FolderBrowserDialog1.SelectedPath, parola + ".jpg"), ImageFormat.Jpeg)
                Else
                    ' Built with the same Str(n) pattern that check_esistenza_file probed, so the
                    ' name is the one it found free.
                    bmpScreenCapture.Save(Path.Combine(FolderBrowserDialog1.SelectedPath, parola + "_" + Str(n) + "_" + ".jpg"), ImageFormat.Jpeg)
                    MsgBox("Il File: " + FolderBrowserDialog1.SelectedPath + "\" + parola + ".jpg" + " e' gia' esistente nella cartella selezionata, e' stato Salvato come: " + FolderBrowserDialog1.SelectedPath + "\" + parola + "_" + Str(n) + "_" + ".jpg", MsgBoxStyle.Information, "Info")
                End If
            Else
                ' On cancel the graphics object and bitmap are released here, because this path
                ' returns before the release at the end.
                g.Dispose()
                bmpScreenCapture.Dispose()
                Return False
            End If
        Catch ex As Exception
            g.Dispose()
            bmpScreenCapture.Dispose()
            MsgBox("Err - Immagine non Salvata - " + ex.Message, MsgBoxStyle.Information, "Info")
            Return False
        End Try

        g.Dispose()
        bmpScreenCapture.Dispose()

        Return True

    End Function
    ''' <summary>
    ''' Closes every open form except the one at index 0 of OpenForms. It always closes the last
    ''' form, because each Close removes that form from the collection and the count is read again
    ''' on every pass. When close_app is True, this form closes afterwards.
    ''' </summary>
    Private Sub chiudi_form(ByVal close_app As Boolean)
        While (My.Application.OpenForms.Count > 1)
            Dim i As Integer = My.Application.OpenForms.Count - 1
            My.Application.OpenForms.Item(i).Close()
        End While
        If close_app Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Matches forms by their Name property. Callers use it to decide whether to refresh the Elenco
    ''' form or show it.
    ''' </summary>
    Private Function verifica_form_aperto(ByVal nome_Form As String) As Boolean
        For Each f As Form In Application.OpenForms
            If f.Name = nome_Form Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Creates an exercise file holding only the firma_no_cript line and runs cript_file on it. It
    ''' returns the full path, or the marker "no_creato" when the user cancels, the name fails
    ''' check_dati_ins, overwriting is refused or any step fails. When a step fails after the file
    ''' was written, the file is deleted permanently so that no half-made exercise is left behind.
    ''' </summary>
    Private Function crea_nuovo_file(ByVal ext As String) As String
        Dim ris As String
        Dim perc As String = ""
        Dim nome_file As String = ""
        Dim msg As String
        Try
            ' Clearing the path stops the dialog from opening on the folder picked last time.
            FolderBrowserDialog1.SelectedPath = ""
            If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                perc = FolderBrowserDialog1.SelectedPath
            Else
                Return "no_creato"
            End If


            ' InputBox returns an empty string on Cancel; that value, like any other name, must
            ' pass check_dati_ins before the extension is added.
            nome_file = InputBox("Inserisci nome file, senza estensione.", "Info", "")
            If check_dati_ins(nome_file) = True Then
                nome_file = nome_file + ext
            Else
                Return "no_creato"
            End If
            ' Answering Yes goes on to FileMode.Create below, which truncates the existing file to
            ' zero length.
            If My.Computer.FileSystem.FileExists(perc + "\" + nome_file) Then
                msg = MsgBox("Nel Percorso Selezionato il File e' già esistente, sovrascrivere ?", MsgBoxStyle.YesNo, "Info")
                If msg = vbNo Then
                    Return "no_creato"
                End If
            End If
            ' The file is created or truncated and closed first, then reopened by the StreamWriter
            ' to write its single line.
            Dim newfile As New FileStream(perc + "\" + nome_file, FileMode.Create)
            newfile.Close()
            newfile.Dispose()
            Dim sw As New StreamWriter(perc + "\" + nome_file)
            sw.WriteLine(firma_no_cript)
            sw.Close()
            sw.Dispose()
            ' A False result from cript_file counts as failure: the file just written is removed
            ' and the marker is returned.
            If cript_file(perc + "\" + nome_file) = False Then
                MsgBox("File non Creato", MsgBoxStyle.Information, "Info")
                Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(perc + "\" + nome_file, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)

                Return "no_creato"
            Else
                ris = perc + "\" + nome_file
            End If
        Catch ex As Exception
            MsgBox("File non Creato, operazione annullata " + ex.Message, MsgBoxStyle.Information, "Info")
            If My.Computer.FileSystem.FileExists(perc + "\" + nome_file) Then
                Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(perc + "\" + nome_file, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
            End If
            Return "no_creato"

        End Try

        Return ris
    End Function
    ''' <summary>
    ''' True hides the four teacher menu items. Form1_Load calls it with True before the login and
    ''' again with False only when modo_docente is set.
    ''' </summary>
    Private Sub modo_start_programma(ByVal modo_solo_utente As Boolean)
        If modo_solo_utente Then
            ModificaToolStripMenuItem.Visible = False
            CreaEsercizioToolStripMenuItem.Visible = False
            InserisciParolaToolStripMenuItem.Visible = False
            ElencoParoleToolStripMenuItem.Visible = False
        Else
            ModificaToolStripMenuItem.Visible = True
            CreaEsercizioToolStripMenuItem.Visible = True
            InserisciParolaToolStripMenuItem.Visible = True
            ElencoParoleToolStripMenuItem.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Prepares the form for a student. With esercizio the combo becomes a pick-only list and the
    ''' button reads CORREGGI; with compito the combo takes free text and the button reads "Salva
    ''' Parola". pre_correggi_parola uses the button text as its mode switch, so these exact strings
    ''' must stay in step with it. Items are cleared here, so callers refill the combo afterwards.
    ''' </summary>
    Private Sub set_obj_alunno(ByVal esercizio As Boolean, ByVal compito As Boolean)
        ComboBox1.Items.Clear()
        If esercizio Then
            ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
            correggi.Enabled = True
            correggi.Text = "CORREGGI"
        End If
        If compito Then
            ComboBox1.DropDownStyle = ComboBoxStyle.Simple
            correggi.Enabled = True
            correggi.Text = "Salva Parola"
        End If
        ' Closes the word list so that it does not stay on screen while a student is answering.
        If verifica_form_aperto("Elenco") = True Then
            Elenco.Close()
        End If
        default_obj()
        ' The insert and list menus are hidden even after a teacher login; they come back only
        ' through set_obj_teacher, via Modifica or Crea Esercizio.
        InserisciParolaToolStripMenuItem.Visible = False
        ElencoParoleToolStripMenuItem.Visible = False
        ComboBox1.Focus()
    End Sub
    ''' <summary>
    ''' Prepares the form for entering words. The combo takes free text, the correction button is
    ''' disabled and the word-insert and list menus are shown. This state is also what lets Enter in
    ''' ComboBox1_KeyDown insert a word.
    ''' </summary>
    Private Sub set_obj_teacher()
        If verifica_form_aperto("Elenco") = True Then
            Elenco.Close()
        End If
        default_obj()
        InserisciParolaToolStripMenuItem.Visible = True
        ElencoParoleToolStripMenuItem.Visible = True
        correggi.Enabled = False
        correggi.Text = "CORREGGI"
        ComboBox1.Items.Clear()
        ComboBox1.DropDownStyle = ComboBoxStyle.Simple

        ComboBox1.Focus()

    End Sub
    ''' <summary>
    ''' Restores the answer controls to their starting state: proprio active with its first choice,
    ''' the first alterato choice, and the first side of every pair selected and green. It also
    ''' clears the score, so a new word never shows the colours or score of the last correction.
    ''' </summary>
    Private Sub default_obj()
        punteggio.Text = ""

        ' Checking RadioButton1 fires its CheckedChanged handler, which paints it green and
        ' disables GroupBox2.
        RadioButton1.Checked = True
        RadioButton1.BackColor = Color.LightGreen
        RadioButton2.BackColor = Color.LightGoldenrodYellow
        RadioButton3.BackColor = Color.LightGoldenrodYellow
        ' Checking RadioButton4 fires its handler, which paints it green and disables GroupBox1.
        ' The lines after this repaint it and re-enable GroupBox1, so this order must be kept.
        RadioButton4.Checked = True
        RadioButton4.BackColor = Color.LightGoldenrodYellow
        RadioButton5.BackColor = Color.LightGoldenrodYellow
        RadioButton6.BackColor = Color.LightGoldenrodYellow
        RadioButton7.Checked = True
        RadioButton7.BackColor = Color.LightGreen
        RadioButton8.BackColor = Color.LightGoldenrodYellow
        RadioButton9.BackColor = Color.LightGoldenrodYellow
        RadioButton10.BackColor = Color.LightGoldenrodYellow
        RadioButton11.BackColor = Color.LightGoldenrodYellow
        ' Final state: the proprio group is in use and the comune group is greyed out, even though
        ' RadioButton4 stays checked inside it.
        GroupBox1.Enabled = True
        GroupBox2.Enabled = False
        ' For each pair the first flag starts True and green, and the second starts False and
        ' DarkGray.
        var_singolare = True
        var_plurale = False
        singolare.BackColor = Color.LightGreen
        plurale.BackColor = Color.DarkGray
        var_maschile = True
        var_femminile = False
        maschile.BackColor = Color.LightGreen
        femminile.BackColor = Color.DarkGray
        var_individuale = True
        var_collettivo = False
        individuale.BackColor = Color.LightGreen
        collettivo.BackColor = Color.DarkGray
        var_astratto = True
        var_concreto = False
        astratto.BackColor = Color.LightGreen
        concreto.BackColor = Color.DarkGray
        var_composto = True
        var_noncomposto = False
        composto.BackColor = Color.LightGreen
        noncomposto.BackColor = Color.DarkGray

        var_primitivo = True
        var_derivato = False
        primitivo.BackColor = Color.LightGreen
        derivato.BackColor = Color.DarkGray

    End Sub
    ''' <summary>
    ''' Paints the student's answer red: the checked button of whichever of GroupBox1 and GroupBox2
    ''' is enabled, the checked button among RadioButton7 to RadioButton11, and the chosen side of
    ''' each of the six var_ pairs. A checked button inside a disabled group is skipped, so the
    ''' default RadioButton4 is not counted while proprio is in use.
    ''' </summary>
    Public Sub prepara_colori_controlli()
        If GroupBox1.Enabled Then
            If RadioButton1.Checked Then
                RadioButton1.BackColor = Color.Red
            End If
            If RadioButton2.Checked Then
                RadioButton2.BackColor = Color.Red
            End If
            If RadioButton3.Checked Then
                RadioButton3.BackColor = Color.Red
            End If
        End If
        If GroupBox2.Enabled Then
            If RadioButton4.Checked Then
                RadioButton4.BackColor = Color.Red
            End If
            If RadioButton5.Checked Then
                RadioButton5.BackColor = Color.Red
            End If
            If RadioButton6.Checked Then
                RadioButton6.BackColor = Color.Red
            End If
        End If
        If RadioButton7.Checked Then
            RadioButton7.BackColor = Color.Red
        End If
        If RadioButton8.Checked Then
            RadioButton8.BackColor = Color.Red
        End If
        If RadioButton9.Checked Then
            RadioButton9.BackColor = Color.Red
        End If
        If RadioButton10.Checked Then
            RadioButton10.BackColor = Color.Red
        End If
        If RadioButton11.Checked Then
            RadioButton11.BackColor = Color.Red
        End If
        If var_singolare Then
            singolare.BackColor = Color.Red
        End If
        If var_plurale Then
            plurale.BackColor = Color.Red
        End If
        If var_maschile Then
            maschile.BackColor = Color.Red
        End If
        If var_femminile Then
            femminile.BackColor = Color.Red
        End If
        If var_primitivo Then
            primitivo.BackColor = Color.Red
        End If
        If var_derivato Then
            derivato.BackColor = Color.Red
        End If
        If var_composto Then
            composto.BackColor = Color.Red
        End If
        If var_noncomposto Then
            noncomposto.BackColor = Color.Red
        End If
        If var_astratto Then
            astratto.BackColor = Color.Red
        End If
        If var_concreto Then
            concreto.BackColor = Color.Red
        End If
        If var_individuale Then
            individuale.BackColor = Color.Red
        End If
        If var_collettivo Then
            collettivo.BackColor = Color.Red
        End If

    End Sub
    ''' <summary>
    ''' Paints the stored correct answer green from the record whose word is at index i. The offsets
    ''' are: i+1 proprio (1-3 to RadioButton1-3), i+2 comune (1-3 to RadioButton4-6), i+3 singolare,
    ''' i+4 maschile, i+5 primitivo, i+6 alterato (1-4 to RadioButton7-10, 0 to RadioButton11), i+7
    ''' composto, i+8 astratto and i+9 individuale. This order must match the write order in
    ''' inserisci_parola. The lines are strings compared with numbers, so each one is converted
    ''' numerically.
    ''' </summary>
    Private Sub correggi_parola(ByRef array_file() As String, ByVal i As Long)
        ' inserisci_parola writes 0 into whichever of the proprio and comune slots was not in use,
        ' so a 0 colours nothing in that block.
        If (array_file(i + 1)) <> 0 Then
            If (array_file(i + 1) = 1) Then
                RadioButton1.BackColor = Color.LightGreen
            End If
            If (array_file(i + 1) = 2) Then
                RadioButton2.BackColor = Color.LightGreen
            End If
            If (array_file(i + 1) = 3) Then
                RadioButton3.BackColor = Color.LightGreen
            End If
        End If
        If (array_file(i + 2)) <> 0 Then
            If array_file(i + 2) = 1 Then
                RadioButton4.BackColor = Color.LightGreen
            End If
            If array_file(i + 2) = 2 Then
                RadioButton5.BackColor = Color.LightGreen
            End If
            If array_file(i + 2) = 3 Then
                RadioButton6.BackColor = Color.LightGreen
            End If
        End If
        ' For the pairs, 1 greens the first control and any other value greens the second,
        ' matching the 1/0 written from the first flag of each pair.
        If (array_file(i + 3)) = 1 Then
            singolare.BackColor = Color.LightGreen
        Else
            plurale.BackColor = Color.LightGreen
        End If

        If (array_file(i + 4)) = 1 Then
            maschile.BackColor = Color.LightGreen
        Else
            femminile.BackColor = Color.LightGreen
        End If

        If (array_file(i + 5)) = 1 Then
            primitivo.BackColor = Color.LightGreen
        Else
            derivato.BackColor = Color.LightGreen
        End If
        If (array_file(i + 6)) = 1 Then
            RadioButton7.BackColor = Color.LightGreen
        End If
        If (array_file(i + 6)) = 2 Then
            RadioButton8.BackColor = Color.LightGreen
        End If
        If (array_file(i + 6)) = 3 Then
            RadioButton9.BackColor = Color.LightGreen
        End If
        If (array_file(i + 6)) = 4 Then
            RadioButton10.BackColor = Color.LightGreen
        End If
        If (array_file(i + 6)) = 0 Then
            RadioButton11.BackColor = Color.LightGreen
        End If

        If (array_file(i + 7)) = 1 Then
            composto.BackColor = Color.LightGreen
        Else
            noncomposto.BackColor = Color.LightGreen
        End If

        If (array_file(i + 8)) = 1 Then
            astratto.BackColor = Color.LightGreen
        Else
            concreto.BackColor = Color.LightGreen
        End If

        If (array_file(i + 9)) = 1 Then
            individuale.BackColor = Color.LightGreen
        Else
            collettivo.BackColor = Color.LightGreen
        End If

    End Sub
    ''' <summary>
    ''' Runs whichever action the button text currently selects. With "Salva Parola" it saves a
    ''' screenshot and clears the typed word on success. With CORREGGI it finds the word's record
    ''' and marks and scores the answer.
    ''' </summary>
    Private Sub pre_correggi_parola(ByRef array_file() As String, ByVal parola As String)
        Dim i As Integer
        Dim j As Long

        If correggi.Text = "Salva Parola" Then
            If salva_compito(Me, parola) Then
                ComboBox1.Text = ""
            Else
                Return
            End If
            Exit Sub
        End If
        If correggi.Text = "CORREGGI" Then
            ' A length of 1 or less means the loaded array holds no ten-line record.
            If array_file.Length <= 1 Then
                MsgBox("File Vuoto,Operazione Annullata", MsgBoxStyle.Information, "Info")
                Exit Sub
            End If
            ' Finds the word's record by exact text match on the first line of each record. If
            ' there is no match, i stays 0 and the first record in the file is used.
            For j = 0 To array_file.Length - 1 Step 10
                If (parola = array_file(j)) Then
                    i = j
                    Exit For
                End If
            Next
            ' Red comes first and green second. A control painted twice ends green, so only wrong
            ' picks stay red; swapping these calls would leave every pick red.
            prepara_colori_controlli()

            correggi_parola(array_file, i)
            calcola_punteggio()

        End If
    End Sub
    ''' <summary>
    ''' Starts at 9 and takes off one point for each control still red after correggi_parola. For
    ''' example, a student who chose singolare for a plural word but got everything else right
    ''' leaves only singolare red and scores 8. The score goes into the label through an implicit
    ''' Integer-to-String conversion.
    ''' </summary>
    Private Sub calcola_punteggio()
        Dim punteggio_finale As Integer = 9
        If RadioButton1.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If RadioButton2.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If RadioButton3.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If

        If RadioButton4.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If RadioButton5.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If RadioButton6.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If

        If RadioButton7.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If RadioButton8.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If RadioButton9.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If RadioButton10.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If RadioButton11.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If

        If singolare.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If plurale.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If

        If maschile.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If femminile.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If

        If primitivo.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If derivato.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If

        If astratto.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If concreto.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If individuale.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If collettivo.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If

        If composto.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If
        If noncomposto.BackColor = Color.Red Then
            punteggio_finale = punteggio_finale - 1
        End If

        Me.punteggio.Text = punteggio_finale
    End Sub
    ''' <summary>
    ''' Passes the shared line array and the word currently shown in the combo, whether picked from
    ''' the list or typed.
    ''' </summary>
    Private Sub correggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles correggi.Click
        pre_correggi_parola(array_linee_file, ComboBox1.Text)
    End Sub


    ''' <summary>
    ''' Appends the word and its current classification as a ten-line record, followed by a fresh
    ''' firma_no_cript line, both to path_file_tmp and to array_file. Every old line except the last
    ''' is copied first, and the last array slot is overwritten by the word; so a one-element array
    ''' grows to 11 elements and a 21-element array to 31. The temporary file is copied over
    ''' path_file only after cript_file succeeds, but the array is extended even when that step
    ''' fails.
    ''' </summary>
    Private Function inserisci_parola(ByVal path_file As String, ByVal path_file_tmp As String, ByVal parola As String, ByRef array_file() As String) As Boolean
        Dim sw As StreamWriter
        Dim campo As String
        Dim i As Long
        Dim n_campo As Integer
        Try
            sw = New StreamWriter(path_file_tmp)
            campo = "Default"

            ' With a single element there is nothing to copy, because that element is about to be
            ' overwritten by the word.
            If array_file.Length > 1 Then
                For i = 0 To array_file.Length - 2
                    sw.WriteLine(array_file(i))
                Next
            End If

            ' Writes fields 1 to 10 as one record and field 11 as the new last line.
            ' correggi_parola reads the same positions as offsets 0 to 9, so reordering a field
            ' here requires the same change there.
            For n_campo = 1 To 11
                Select Case n_campo
                    Case 1
                        campo = parola
                        sw.WriteLine(campo)
                        ' The word reuses the array's last slot; every later field grows the array
                        ' by one through ReDim Preserve.
                        array_file(array_file.Length - 1) = campo
                    Case 2 'proprio
                        If GroupBox1.Enabled Then
                            If RadioButton1.Checked Then
                                campo = "1"
                            End If
                            If RadioButton2.Checked Then
                                campo = "2"
                            End If
                            If RadioButton3.Checked Then
                                campo = "3"
                            End If
                            sw.WriteLine(campo)
                            ReDim Preserve array_file(array_file.Length)
                            array_file(array_file.Length - 1) = campo
                        Else
                            ' A greyed-out proprio group is stored as 0, which correggi_parola
                            ' treats as nothing to colour.
                            campo = "0"
                            sw.WriteLine(campo)
                            ReDim Preserve array_file(array_file.Length)
                            array_file(array_file.Length - 1) = campo
                        End If
                    Case 3 'comune
                        If GroupBox2.Enabled Then
                            If RadioButton4.Checked Then
                                campo = "1"
                            End If
                            If RadioButton5.Checked Then
                                campo = "2"
                            End If
                            If RadioButton6.Checked Then
                                campo = "3"
                            End If
                            sw.WriteLine(campo)
                            ReDim Preserve array_file(array_file.Length)
                            array_file(array_file.Length - 1) = campo
                        Else
                            campo = "0"
                            sw.WriteLine(campo)
                            ReDim Preserve array_file(array_file.Length)
                            array_file(array_file.Length - 1) = campo
                        End If
                    ' Only the first flag of each pair is stored: 1 when it is set and 0 when the
                    ' second side was chosen.
                    Case 4 'singolare
                        If var_singolare Then
                            campo = "1"
                        Else
                            campo = "0"
                        End If
                        sw.WriteLine(campo)
                        ReDim Preserve array_file(array_file.Length)
                        array_file(array_file.Length - 1) = campo
                    Case 5 'maschile
                        If var_maschile Then
                            campo = "1"
                        Else
                            campo = "0"
                        End If
                        sw.WriteLine(campo)
                        ReDim Preserve array_file(array_file.Length)
                        array_file(array_file.Length - 1) = campo

                    Case 6 'primitivo
                        If var_primitivo Then
                            campo = "1"
                        Else
                            campo = "0"
                        End If
                        sw.WriteLine(campo)
                        ReDim Preserve array_file(array_file.Length)
                        array_file(array_file.Length - 1) = campo

                    ' RadioButton11 is stored as 0, the value correggi_parola maps back to
                    ' RadioButton11.
                    Case 7 'alterato
                        If RadioButton7.Checked Then
                            campo = "1"
                        End If
                        If RadioButton8.Checked Then
                            campo = "2"
                        End If
                        If RadioButton9.Checked Then
                            campo = "3"
                        End If
                        If RadioButton10.Checked Then
                            campo = "4"
                        End If
                        If RadioButton11.Checked Then
                            campo = "0"
                        End If
                        sw.WriteLine(campo)
                        ReDim Preserve array_file(array_file.Length)
                        array_file(array_file.Length - 1) = campo

                    Case 8 'composto
                        If var_composto Then
                            campo = "1"
                        Else
                            campo = "0"
                        End If
                        sw.WriteLine(campo)
                        ReDim Preserve array_file(array_file.Length)
                        array_file(array_file.Length - 1) = campo

                    Case 9 'astratto
                        If var_astratto Then
                            campo = "1"
                        Else
                            campo = "0"
                        End If
                        sw.WriteLine(campo)
                        ReDim Preserve array_file(array_file.Length)
                        array_file(array_file.Length - 1) = campo

                    Case 10 'individuale
                        If var_individuale Then
                            campo = "1"
                        Else
                            campo = "0"
                        End If
                        sw.WriteLine(campo)
                        ReDim Preserve array_file(array_file.Length)
                        array_file(array_file.Length - 1) = campo


                    Case 11
                        'firma
                        campo = firma_no_cript
                        sw.WriteLine(campo)
                        ReDim Preserve array_file(array_file.Length)
                        array_file(array_file.Length - 1) = campo

                End Select
            Next

            sw.Close()
            sw.Dispose()

            ' The real file is only replaced, with overwrite allowed, after cript_file has
            ' processed the temporary copy.
            If cript_file(path_file_tmp) = False Then
                MsgBox("Err.2 - Elaborazione File, Operazione Annullata!!", MsgBoxStyle.Information, "Info")
                Return False
            Else
                System.IO.File.Copy(path_file_tmp, path_file, True)
            End If

        Catch ex As Exception
            MsgBox("Parola non Inserita, operazione annullata " + ex.Message, MsgBoxStyle.Information, "Info")
            Return False
        End Try

        Return True
    End Function
    ''' <summary>
    ''' Reports True when any line equals the word exactly, including case. Every line is scanned,
    ''' not just word lines, so a word equal to a code such as "1" or to the firma line also counts
    ''' as present.
    ''' </summary>
    Private Function parola_esistente(ByVal parola As String, ByRef array_file() As String) As Boolean
        Dim res As Boolean = False
        Dim i As Long

        For i = 0 To array_file.Length - 1
            If parola = array_file(i) Then
                res = True
                Exit For
            End If
        Next
        Return res
    End Function
    ''' <summary>
    ''' Inserts the word in the combo in this order: validate the text, check the file again with
    ''' controlli_file, reject duplicates, write the record, then refresh or open the word list. Any
    ''' failure of the file check or the write drops the loaded file.
    ''' </summary>
    Private Sub pre_ins_parola()
        Dim parol_esistente As Boolean

        If check_dati_ins(ComboBox1.Text) = False Then
            MsgBox("Dato da inserire Errato", MsgBoxStyle.Information, "Info")
            Exit Sub
        End If
        ' The file is checked again before every insert. A False result clears the path, the array
        ' and the word list through annulla_caricamento_file.
        If controlli_file(perc_file, perc_file_tmp, array_linee_file, firma_no_cript) = False Then
            annulla_caricamento_file()
            Exit Sub
        End If

        parol_esistente = parola_esistente(ComboBox1.Text, array_linee_file)

        If parol_esistente Then
            MsgBox("Parola gia' presente nel File", MsgBoxStyle.Information, "Info")
            Exit Sub
        End If

        If inserisci_parola(perc_file, perc_file_tmp, ComboBox1.Text, array_linee_file) Then

            ' An open list is refreshed from the updated array; otherwise the list is shown.
            If verifica_form_aperto("Elenco") Then
                Elenco.leggi_parole(array_linee_file)
            Else
                Elenco.Show()

            End If
            ComboBox1.Text = ""
        Else
            annulla_caricamento_file()
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Drops the loaded exercise by resetting the path, the label and the array. The array is cut
    ''' to one element, which the rest of the form treats as an empty file; any temporary file is
    ''' deleted and the word list is closed.
    ''' </summary>
    Private Sub annulla_caricamento_file()
        perc_file = ""
        file.Text = ""
        ReDim array_linee_file(0)
        If My.Computer.FileSystem.FileExists(perc_file_tmp) Then
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(perc_file_tmp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        End If
        If verifica_form_aperto("Elenco") Then
            Elenco.Close()
        End If
    End Sub
    ''' <summary>
    ''' Adds every tenth line, the word of each record, to the combo. The bound Length-2 leaves out
    ''' the final line: with 21 elements it visits indexes 0 and 10 but not 20.
    ''' </summary>
    Private Sub popola_combo(ByRef array_file() As String)
        Dim i As Long
        For i = 0 To array_file.Length - 2 Step 10
            ComboBox1.Items.Add(array_file(i))
        Next
    End Sub
    ''' <summary>
    ''' Loads an exercise for a student. The path comes from path_file_chiamante if it is set,
    ''' otherwise from the open dialog. The file is checked with controlli_file, the form is
    ''' switched to exercise mode, and the words are listed.
    ''' </summary>
    Private Sub apri_esercizio()
        If path_file_chiamante = "" Then
            Me.OpenFileDialog1.FileName = ""
            Me.OpenFileDialog1.Filter = "Apri File |*" + ext
            If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                perc_file = Me.OpenFileDialog1.FileName
            Else
                Exit Sub
            End If
        Else
            perc_file = path_file_chiamante
            ' Cleared after one use, so later openings from the menu show the dialog.
            path_file_chiamante = ""
        End If


        file.Text = perc_file
        ReDim array_linee_file(0)

        If controlli_file(perc_file, perc_file_tmp, array_linee_file, firma_no_cript) = False Then
            annulla_caricamento_file()
            Exit Sub
        End If

        ' Exercise mode is set before the empty-file test, so an empty file still leaves the form
        ' in exercise mode with an empty list.
        set_obj_alunno(True, False)
        If array_linee_file.Length <= 1 Then
            MsgBox("File Vuoto, Operazione Annullata", MsgBoxStyle.Information, "Info")
            Exit Sub
        End If
        popola_combo(array_linee_file)
        If ComboBox1.Items.Count > 0 Then
            ' Because the combo is sorted in Form1_Load, index 0 is the first word in alphabetical
            ' order. Selecting it fires SelectedIndexChanged, which resets the answer controls.
            ComboBox1.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' While fine_lavoro is False, closing this form first closes every other open form.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If fine_lavoro = False Then
            chiudi_form(False)
        End If
    End Sub

    ''' <summary>
    ''' Once fine_lavoro is set, the next activation of this form closes all other forms and then
    ''' this one.
    ''' </summary>
    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If fine_lavoro Then
            chiudi_form(True)
        End If
    End Sub

    ''' <summary>
    ''' Hides the teacher menus and resets the controls, then opens the login form modally;
    ''' modo_docente and the user fields are read only after it closes, so this order matters. It
    ''' also deletes a temporary file left over from earlier, and opens the first command-line
    ''' argument as an exercise.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        modo_start_programma(True)
        ComboBox1.Sorted = True
        InserisciParolaToolStripMenuItem.Visible = False
        ElencoParoleToolStripMenuItem.Visible = False
        file.Text = ""

        default_obj()
        login.ShowDialog()
        If modo_docente Then
            modo_start_programma(False)
        End If
        n_utente.Text = nome_utente
        Me.Text = softw + " " + vers + " - ALUNNO: " + dati_utente

        ' A temporary file left over from earlier is removed before any file is loaded.
        If My.Computer.FileSystem.FileExists(perc_file_tmp) Then
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(Module1.perc_file_tmp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        End If

        If My.Application.CommandLineArgs.Count > 0 Then
            path_file_chiamante = My.Application.CommandLineArgs(0)
            apri_esercizio()
        End If

    End Sub

    ''' <summary>
    ''' Choosing a proprio option greys out the comune group, so prepara_colori_controlli and
    ''' inserisci_parola ignore the comune choice.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            RadioButton1.BackColor = Color.LightGreen
            GroupBox2.Enabled = False
        Else
            RadioButton1.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked Then
            RadioButton2.BackColor = Color.LightGreen
            GroupBox2.Enabled = False
        Else
            RadioButton2.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            RadioButton3.BackColor = Color.LightGreen
            GroupBox2.Enabled = False
        Else
            RadioButton3.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    ''' <summary>
    ''' Choosing a comune option greys out the proprio group, the mirror of the RadioButton1 to
    ''' RadioButton3 handlers.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then
            RadioButton4.BackColor = Color.LightGreen
            GroupBox1.Enabled = False
        Else
            RadioButton4.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then
            RadioButton5.BackColor = Color.LightGreen
            GroupBox1.Enabled = False
        Else
            RadioButton5.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked Then
            RadioButton6.BackColor = Color.LightGreen
            GroupBox1.Enabled = False
        Else
            RadioButton6.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    ''' <summary>
    ''' The alterato buttons only change their own colour; they do not enable or disable any group.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        If RadioButton7.Checked Then
            RadioButton7.BackColor = Color.LightGreen
        Else
            RadioButton7.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked Then
            RadioButton8.BackColor = Color.LightGreen
        Else
            RadioButton8.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    Private Sub RadioButton9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked Then
            RadioButton9.BackColor = Color.LightGreen
        Else
            RadioButton9.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    Private Sub RadioButton10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked Then
            RadioButton10.BackColor = Color.LightGreen
        Else
            RadioButton10.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub
    Private Sub RadioButton11_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked Then
            RadioButton11.BackColor = Color.LightGreen
        Else
            RadioButton11.BackColor = Color.LightGoldenrodYellow
        End If
    End Sub

    ''' <summary>
    ''' Switches from proprio to comune. Checking RadioButton4 fires its handler, which disables
    ''' GroupBox1. The explicit settings after it leave only GroupBox2 enabled, so the comune choice
    ''' is the one that gets stored and marked.
    ''' </summary>
    Private Sub annulla_proprio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles annulla_proprio.Click
        RadioButton4.Checked = True
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        GroupBox2.Enabled = True
        GroupBox1.Enabled = False
    End Sub

    ''' <summary>
    ''' Switches back to proprio, the mirror of annulla_proprio_Click: checking RadioButton1
    ''' disables GroupBox2, and GroupBox1 is then enabled.
    ''' </summary>
    Private Sub annulla_comune_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles annulla_comune.Click
        RadioButton1.Checked = True
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        RadioButton6.Checked = False
        GroupBox1.Enabled = True
        GroupBox2.Enabled = False
    End Sub

    ''' <summary>
    ''' Each pair handler sets its own flag and clears the other, with matching colours, so a pair
    ''' never has both sides or neither side selected.
    ''' </summary>
    Private Sub plurale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles plurale.Click
        var_plurale = True
        var_singolare = False
        plurale.BackColor = Color.LightGreen
        singolare.BackColor = Color.DarkGray
    End Sub

    Private Sub singolare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles singolare.Click
        var_singolare = True
        var_plurale = False
        singolare.BackColor = Color.LightGreen
        plurale.BackColor = Color.DarkGray
    End Sub

    Private Sub maschile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maschile.Click
        var_maschile = True
        var_femminile = False
        maschile.BackColor = Color.LightGreen
        femminile.BackColor = Color.DarkGray
    End Sub

    Private Sub femminile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles femminile.Click
        var_femminile = True
        var_maschile = False
        femminile.BackColor = Color.LightGreen
        maschile.BackColor = Color.DarkGray
    End Sub

    Private Sub individuale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles individuale.Click
        var_individuale = True
        var_collettivo = False
        individuale.BackColor = Color.LightGreen
        collettivo.BackColor = Color.DarkGray

    End Sub

    Private Sub collettivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles collettivo.Click
        var_collettivo = True
        var_individuale = False
        collettivo.BackColor = Color.LightGreen
        individuale.BackColor = Color.DarkGray
    End Sub

    Private Sub astratto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles astratto.Click
        var_astratto = True
        var_concreto = False
        astratto.BackColor = Color.LightGreen
        concreto.BackColor = Color.DarkGray
    End Sub

    Private Sub concreto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles concreto.Click
        var_concreto = True
        var_astratto = False
        concreto.BackColor = Color.LightGreen
        astratto.BackColor = Color.DarkGray
    End Sub
    Private Sub composto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles composto.Click
        var_composto = True
        var_noncomposto = False
        composto.BackColor = Color.LightGreen
        noncomposto.BackColor = Color.DarkGray
    End Sub

    Private Sub noncomposto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles noncomposto.Click
        var_noncomposto = True
        var_composto = False
        noncomposto.BackColor = Color.LightGreen
        composto.BackColor = Color.DarkGray
    End Sub

    Private Sub primitivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles primitivo.Click
        var_primitivo = True
        var_derivato = False
        primitivo.BackColor = Color.LightGreen
        derivato.BackColor = Color.DarkGray
    End Sub

    Private Sub derivato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles derivato.Click
        var_derivato = True
        var_primitivo = False
        derivato.BackColor = Color.LightGreen
        primitivo.BackColor = Color.DarkGray
    End Sub

    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ' Mono does not hand a web address to the desktop's browser by itself; xdg-open does.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", "http://www.esercizi-scuola.example")
            Exit Sub
        End If
        Process.Start("http://www.esercizi-scuola.example")
    End Sub

    Private Sub ToolStripStatusLabel1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.MouseLeave
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The hand cursor is set on every mouse move over the label and reset when the mouse leaves
    ''' it.
    ''' </summary>
    Private Sub ToolStripStatusLabel1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ToolStripStatusLabel1.MouseMove
        Cursor.Current = Cursors.Hand
    End Sub


    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        about.ShowDialog()
    End Sub

    ''' <summary>
    ''' Inserts the typed word, resets the answer controls for the next word and removes the
    ''' temporary file.
    ''' </summary>
    Private Sub InserisciParolaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InserisciParolaToolStripMenuItem.Click
        pre_ins_parola()
        default_obj()
        If My.Computer.FileSystem.FileExists(perc_file_tmp) Then
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(perc_file_tmp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        End If
    End Sub

    ''' <summary>
    ''' Opens an existing exercise for editing. The file is checked, the form switches to teacher
    ''' mode, and the word list is refreshed or shown. A failed check drops the file and leaves the
    ''' form as it was.
    ''' </summary>
    Private Sub ModificaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificaToolStripMenuItem.Click
        Me.OpenFileDialog1.FileName = ""
        Me.OpenFileDialog1.Filter = "Apri File |*" + ext
        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            perc_file = Me.OpenFileDialog1.FileName
            file.Text = perc_file
            ReDim array_linee_file(0)

            If controlli_file(perc_file, perc_file_tmp, array_linee_file, firma_no_cript) = False Then
                annulla_caricamento_file()
                Exit Sub
            End If

            set_obj_teacher()
            If verifica_form_aperto("Elenco") Then
                Elenco.leggi_parole(array_linee_file)
            Else
                Elenco.Show()

            End If

            If My.Computer.FileSystem.FileExists(perc_file_tmp) Then
                Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(perc_file_tmp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Creates a new exercise file and opens it in teacher mode. The word list is closed and
    ''' reopened so that it shows the new file, not the one loaded before.
    ''' </summary>
    Private Sub CreaEsercizioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreaEsercizioToolStripMenuItem.Click

        Dim ris As String

        ris = crea_nuovo_file(ext)

        ' Both the cancel marker and an empty result leave the current state untouched.
        If ris <> "no_creato" And ris <> "" Then
            perc_file = ris
            ' One element matches a new file that holds only the firma line, so the first insert
            ' overwrites it with the word and adds the firma line again at the end.
            ReDim array_linee_file(0)
            file.Text = ris
            set_obj_teacher()
            If verifica_form_aperto("Elenco") Then
                Elenco.Close()
                Elenco.Show()
            Else
                Elenco.Show()

            End If
            If My.Computer.FileSystem.FileExists(perc_file_tmp) Then
                Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(Module1.perc_file_tmp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Needs a file already loaded. The file is checked again before the list is shown, and a
    ''' failed check clears the file label.
    ''' </summary>
    Private Sub ElencoParoleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ElencoParoleToolStripMenuItem.Click
        If perc_file = "" Then
            MsgBox("Selezionare il file da Elaborare", MsgBoxStyle.Information, "Info")
            Exit Sub
        End If
        If controlli_file(perc_file, perc_file_tmp, array_linee_file, firma_no_cript) = False Then
            file.Text = ""
            Exit Sub
        End If
        If verifica_form_aperto("Elenco") = False Then
            Elenco.Show()
        End If
        If My.Computer.FileSystem.FileExists(perc_file_tmp) Then
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(perc_file_tmp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)

        End If
    End Sub

    ''' <summary>
    ''' Loads an exercise through the open dialog, then removes the temporary file.
    ''' </summary>
    Private Sub EsercizioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsercizioToolStripMenuItem.Click
        apri_esercizio()
        If My.Computer.FileSystem.FileExists(perc_file_tmp) Then
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(perc_file_tmp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
        End If
    End Sub

    ''' <summary>
    ''' Compito mode needs no exercise file. The student types a word, classifies it, and the button
    ''' saves a screenshot instead of correcting.
    ''' </summary>
    Private Sub CompitoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompitoToolStripMenuItem.Click
        file.Text = ""
        set_obj_alunno(False, True)
    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        ' Enter inserts a word only in the free-text ComboBox style, only when some text has
        ' been typed and only while Inserisci Parola is offered (teacher mode, not Compito).
        If ComboBox1.DropDownStyle = ComboBoxStyle.Simple And ComboBox1.Text <> "" And InserisciParolaToolStripMenuItem.Available Then
            If e.KeyCode = Keys.Enter Then
                ' Same sequence as the Inserisci Parola menu item: insert, reset the answer
                ' controls, remove the temporary file.
                pre_ins_parola()
                default_obj()
                If My.Computer.FileSystem.FileExists(perc_file_tmp) Then
                    Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(perc_file_tmp, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.DeletePermanently)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Choosing another word clears the colours and score left by the last correction.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        default_obj()
    End Sub

    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        info.ShowDialog()
    End Sub
End Class
