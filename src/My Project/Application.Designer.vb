Namespace My
    ''' <summary>
    ''' Avvio del programma: il framework applicativo di Visual Basic apre Form1 come form principale.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Analisi_Grammaticale_Nome.Form1
        End Sub
    End Class
End Namespace
