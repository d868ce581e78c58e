Imports QuickGraph
Imports QuickGraph.Algorithms.ShortestPath

Public Class frmCarte

    ''' <summary>
    ''' Every edge added to this graph is a Lien, which lets the weight function at load cast edges
    ''' back to Lien to read their distance.
    ''' </summary>
    Public listeLiens As New List(Of Lien)
    Public listeLienChemin As New List(Of LienChemin)
    Public objGraph As New AdjacencyGraph(Of String, Edge(Of String))
    Public objFloydWarshall As FloydWarshallAllShortestPathAlgorithm(Of String, Edge(Of String))
    Public objCheminSel As Chemin
    Public grapheVisuel As Microsoft.Glee.Drawing.Graph

    Private Sub frmCarte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' liens.txt, à côté du programme : un lien par ligne, Source;Destination;Distance
        For Each ligne As String In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "liens.txt"))
            ' A line with fewer than three fields, an empty line included, throws on the index. A
            ' third field that CDbl cannot read in the current culture throws a conversion error.
            Dim champs() As String = ligne.Split(";"c)
            Dim objLien As New Lien(champs(0), champs(1), CDbl(champs(2)))
            listeLiens.Add(objLien)
            ' AddVerticesAndEdge also adds any city not yet in the graph, so the vertices come
            ' only from the link lines.
            objGraph.AddVerticesAndEdge(objLien)
        Next
        ' Distances are computed once, here at load, so links added to listeLiens later never
        ' reach the graph or objFloydWarshall.
        objFloydWarshall = New FloydWarshallAllShortestPathAlgorithm(Of String, Edge(Of String))(objGraph, Function(lien) CType(lien, Lien).distance)
        objFloydWarshall.Compute()
    End Sub

    Private Sub btnSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSource.Click
        Dim frm As New frmSource()
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, hence the explicit Dispose.
        frm.Dispose()
    End Sub

    Private Sub btnCarte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCarte.Click
        frmMaCarte.Show()
    End Sub
End Class
