Imports QuickGraph

' Un lien de liens.txt : une arête orientée du graphe, de sommetNom (Source) vers Target, et sa distance.
Public Class Lien
    Inherits Edge(Of String)

    Public distance As Double

    Public Sub New(ByVal sommetNom As String, ByVal destinationNom As String, ByVal distance As Double)
        MyBase.New(sommetNom, destinationNom)
        Me.distance = distance
    End Sub

    Public ReadOnly Property sommetNom() As String
        Get
            Return Source
        End Get
    End Property
End Class
