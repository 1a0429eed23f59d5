''' <summary>
''' Form1 creates one as Incorrect and calls nothing on it.
''' </summary>
Public Class Wrong
End Class
