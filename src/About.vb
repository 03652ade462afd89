''' <summary>
''' Help > About RC 4.0...: the program's name and version. Form1 shows it modally; OK closes it.
''' </summary>
Public Class About

End Class
