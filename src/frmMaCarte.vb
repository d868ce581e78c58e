' Displays the graph held by frmCarte in a viewer. On load it clears the previous drawing and path
' links, runs the frmChemin dialog modally, and then converts frmCarte.objGraph into a drawable
' graph. Two handlers style each node and edge as that graph is created. They label edges with
' Floyd-Warshall distances and mark the edges of the selected path in red.
Option Compare Text
Imports QuickGraph.Glee
Imports QuickGraph


Public Class frmMaCarte

    Private Sub frmMaCarte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'si relancement du graphe
        GViewer_FW.Graph = Nothing
        GViewer_FW.Refresh()
        ' Emptied before the dialog runs, so the edge highlighting below only sees links recorded
        ' after this point.
        frmCarte.listeLienChemin.Clear()

        Dim frm As New frmChemin()
        ' ShowDialog blocks until frmChemin closes, so whatever it leaves in frmCarte is in place
        ' before the graph is built.
        frm.ShowDialog()
        frm.Dispose()

        Dim hdlNode As New GleeVertexNodeEventHandler(Of String)(AddressOf populator_NodeAdded)
        Dim hdlEdge As New GleeEdgeEventHandler(Of String, Edge(Of String))(AddressOf populator_EdgeAdded)

        Dim populator As GleeGraphPopulator(Of String, Edge(Of String)) = frmCarte.objGraph.CreateGleePopulator()
        populator.Compute()
        ' The two handlers are passed in here, so each vertex and edge is styled as the drawing is
        ' built rather than after it is assigned to the viewer.
        frmCarte.grapheVisuel = populator.VisitedGraph.ToGleeGraph(hdlNode, hdlEdge)
        GViewer_FW.SaveButtonVisible = True
        GViewer_FW.AutoScroll = True

        'layout
        GViewer_FW.Graph = frmCarte.grapheVisuel

    End Sub

    Private Sub populator_NodeAdded(ByVal sender As Object, ByVal e As GleeVertexEventArgs(Of String))

        'affect Style and colors
        Dim gNode As Microsoft.Glee.Drawing.Node = e.Node
        gNode.Attr.Color = Microsoft.Glee.Drawing.Color.Black
        gNode.Attr.Fillcolor = Microsoft.Glee.Drawing.Color.GreenYellow
        gNode.Attr.LineWidth = 1
        gNode.Attr.Shape = Microsoft.Glee.Drawing.Shape.Ellipse
        gNode.Attr.AddStyle(Microsoft.Glee.Drawing.Style.Filled)
        gNode.Attr.Fontcolor = Microsoft.Glee.Drawing.Color.Black
        gNode.Attr.FontName = "Times New Roman"
        gNode.Attr.Fontsize = 8

        ' The vertex itself is the string shown as the node's text.
        gNode.Attr.Label = e.Vertex

    End Sub

    Private Sub populator_EdgeAdded(ByVal sender As Object, ByVal e As GleeEdgeEventArgs(Of String, Edge(Of String)))
        ' style laisse bas
        Dim gEdge As Microsoft.Glee.Drawing.Edge = e.GEdge


        Dim dblDistance As Double = 0
        gEdge.Attr.Color = Microsoft.Glee.Drawing.Color.Blue
        gEdge.Attr.LineWidth = 1



        gEdge.Attr.AddStyle(Microsoft.Glee.Drawing.Style.Dashed)
        gEdge.Attr.AddStyle(Microsoft.Glee.Drawing.Style.BoldStyle)

        gEdge.Attr.FontName = "Verdana"
        gEdge.Attr.Fontsize = 8
        gEdge.Attr.Fontcolor = Microsoft.Glee.Drawing.Color.Red


        ' The label is the stored shortest distance between the edge's endpoints, which need not
        ' equal the edge's own weight; if no distance is found, the edge stays unlabelled.
        If frmCarte.objFloydWarshall.TryGetDistance(e.Edge.Source, e.Edge.Target, dblDistance) Then
            gEdge.Attr.Label = dblDistance.ToString
        End If

        If frmCarte.objCheminSel IsNot Nothing Then
            ' Items are late-bound Objects, so ID, Source and Destination are resolved at run
            ' time. Only links of the selected path whose endpoints match this edge in the same
            ' direction recolor it, and under Option Compare Text the names match regardless of
            ' case.
            For Each lienmodif As Object In frmCarte.listeLienChemin
                If lienmodif.ID = frmCarte.objCheminSel.ID Then
                    If e.Edge.Source = lienmodif.Source And e.Edge.Target = lienmodif.Destination Then
                        gEdge.Attr.LineWidth = 2
                        gEdge.Attr.Color = Microsoft.Glee.Drawing.Color.Red
                    End If
                End If
            Next
        End If


    End Sub

End Class
