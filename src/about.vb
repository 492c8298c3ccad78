''' <summary>
''' Fills Label1 on load with the program name and, on the next line, its version.
''' </summary>
Public Class about
    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = softw + vbCrLf + "Versione " + vers
    End Sub
End Class
