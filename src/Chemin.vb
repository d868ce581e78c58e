' Un chemin de chemins.txt, désigné par son ID.
Public Class Chemin
    Public ID As String
End Class
