''' <summary>
''' Adds no members or handlers of its own to the info form.
''' </summary>
Public Class info
End Class
