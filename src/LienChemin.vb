' Un lien d'un chemin de chemins.txt : ID du chemin, Source et Destination.
Public Class LienChemin
    Public ID As String
    Public Source As String
    Public Destination As String
End Class
