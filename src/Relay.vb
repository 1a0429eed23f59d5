''' <summary>
''' The current question as Form1 keeps it: the five drawn table indexes shown as choices
''' (Answer1 to Answer5), which of them is the question (Result, 0 to 4), and the mode code
''' (Mode, 1 to 6). Each RePrompt in Form1 writes all of it; the answer handlers, Skip and
''' New read it.
''' </summary>
Public Class Relay
    Public Answer1 As Integer
    Public Answer2 As Integer
    Public Answer3 As Integer
    Public Answer4 As Integer
    Public Answer5 As Integer
    Public Result As Integer
    Public Mode As Integer
End Class
