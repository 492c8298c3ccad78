Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Module Module1
#Region "DICHIARAZIONE VARIABILI"
    'file dell'esercizio caricato
    Public perc_file As String = ""
    'file di lavoro in chiaro, cancellato dai chiamanti dopo ogni operazione
    Public perc_file_tmp As String = Path.Combine(Path.GetTempPath(), "analisi_grammaticale_nome.tmp")
    'righe del file, la firma e' l'ultima
    Public array_linee_file(0) As String
    'ultima riga di ogni file esercizio
    Public firma_no_cript As String = "#ANALISI GRAMMATICALE NOME#"
    Public ext As String = ".agn"
    Public fine_lavoro As Boolean = False
    Public modo_docente As Boolean = False
    Public nome_utente As String = ""
    Public dati_utente As String = ""
    Public softw As String = "Analisi Grammaticale Nome"
    Public vers As String = "1.0"
    'chiave e vettore della cifratura dei file esercizio
    Dim chiave As Byte() = Encoding.ASCII.GetBytes("AnalisiGrammaticaleNome-Esercizi")
    Dim vettore As Byte() = Encoding.ASCII.GetBytes("Nome-Proprio-Com")
#End Region

    ''' <summary>
    ''' False for an empty or blank text. It shows nothing: the callers give the message.
    ''' </summary>
    Public Function check_dati_ins(ByVal dato As String) As Boolean
        Return Not String.IsNullOrWhiteSpace(dato)
    End Function

    ''' <summary>
    ''' Encrypts the file in place with AES. False on any failure.
    ''' </summary>
    Public Function cript_file(ByVal path_file As String) As Boolean
        Try
            File.WriteAllBytes(path_file, trasforma(path_file, True))
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Decrypts path_file into path_file_tmp and loads its lines into array_file, the signature
    ''' last. A missing file, one that does not decrypt, or one whose last line is not the
    ''' signature is refused with a message.
    ''' </summary>
    Public Function controlli_file(ByVal path_file As String, ByVal path_file_tmp As String, ByRef array_file() As String, ByVal firma As String) As Boolean
        If Not File.Exists(path_file) Then
            MsgBox("File non trovato: " + path_file, MsgBoxStyle.Information, "Info")
            Return False
        End If
        Try
            File.WriteAllBytes(path_file_tmp, trasforma(path_file, False))
            Dim linee As String() = File.ReadAllLines(path_file_tmp)
            If linee.Length = 0 OrElse linee(linee.Length - 1) <> firma Then
                MsgBox("Il File non e' un esercizio valido", MsgBoxStyle.Information, "Info")
                Return False
            End If
            array_file = linee
        Catch ex As Exception
            MsgBox("Il File non e' un esercizio valido", MsgBoxStyle.Information, "Info")
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The file's bytes encrypted (cripta) or decrypted with AES and the key of Module1.
    ''' </summary>
    Private Function trasforma(ByVal path_file As String, ByVal cripta As Boolean) As Byte()
        Dim dati As Byte() = File.ReadAllBytes(path_file)
        Using aes_cript As Aes = Aes.Create()
            Dim cifratura As ICryptoTransform = If(cripta, aes_cript.CreateEncryptor(chiave, vettore), aes_cript.CreateDecryptor(chiave, vettore))
            Return cifratura.TransformFinalBlock(dati, 0, dati.Length)
        End Using
    End Function
End Module
