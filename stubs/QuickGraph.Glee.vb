' Stand-in for QuickGraph's GLEE adapter (QuickGraph.Glee), which no registry serves: it builds a
' GLEE graph from a QuickGraph graph, one node per vertex and one edge per edge, and hands each to
' the handlers as it is added.
Imports System.Runtime.CompilerServices
Imports Microsoft.Glee.Drawing

Namespace QuickGraph.Glee

    Public Delegate Sub GleeVertexNodeEventHandler(Of TVertex)(ByVal sender As Object, ByVal e As GleeVertexEventArgs(Of TVertex))
    Public Delegate Sub GleeEdgeEventHandler(Of TVertex, TEdge As IEdge(Of TVertex))(ByVal sender As Object, ByVal e As GleeEdgeEventArgs(Of TVertex, TEdge))

    Public Class GleeVertexEventArgs(Of TVertex)
        Inherits EventArgs
        Public ReadOnly Vertex As TVertex
        Public ReadOnly Node As Node

        Public Sub New(ByVal vertex As TVertex, ByVal node As Node)
            Me.Vertex = vertex
            Me.Node = node
        End Sub
    End Class

    Public Class GleeEdgeEventArgs(Of TVertex, TEdge As IEdge(Of TVertex))
        Inherits EventArgs
        Public ReadOnly Edge As TEdge
        Public ReadOnly GEdge As Microsoft.Glee.Drawing.Edge

        Public Sub New(ByVal edge As TEdge, ByVal gEdge As Microsoft.Glee.Drawing.Edge)
            Me.Edge = edge
            Me.GEdge = gEdge
        End Sub
    End Class

    Public Class GleeGraphPopulator(Of TVertex, TEdge As IEdge(Of TVertex))
        Public Event NodeAdded As GleeVertexNodeEventHandler(Of TVertex)
        Public Event EdgeAdded As GleeEdgeEventHandler(Of TVertex, TEdge)
        Public ReadOnly VisitedGraph As IVertexAndEdgeListGraph(Of TVertex, TEdge)
        Public GleeGraph As Graph

        Public Sub New(ByVal visitedGraph As IVertexAndEdgeListGraph(Of TVertex, TEdge))
            Me.VisitedGraph = visitedGraph
        End Sub

        Public Sub Compute()
            GleeGraph = New Graph()
            For Each sommet As TVertex In VisitedGraph.Vertices
                RaiseEvent NodeAdded(Me, New GleeVertexEventArgs(Of TVertex)(sommet, GleeGraph.AddNode(sommet.ToString())))
            Next
            For Each arete As TEdge In VisitedGraph.Edges
                Dim gEdge As Microsoft.Glee.Drawing.Edge = GleeGraph.AddEdge(arete.Source.ToString(), arete.Target.ToString())
                RaiseEvent EdgeAdded(Me, New GleeEdgeEventArgs(Of TVertex, TEdge)(arete, gEdge))
            Next
        End Sub
    End Class

    Public Module GleeGraphExtensions

        <Extension()> _
        Public Function CreateGleePopulator(Of TVertex, TEdge As IEdge(Of TVertex))(ByVal graph As IVertexAndEdgeListGraph(Of TVertex, TEdge)) As GleeGraphPopulator(Of TVertex, TEdge)
            Return New GleeGraphPopulator(Of TVertex, TEdge)(graph)
        End Function

        <Extension()> _
        Public Function ToGleeGraph(Of TVertex, TEdge As IEdge(Of TVertex))(ByVal graph As IVertexAndEdgeListGraph(Of TVertex, TEdge), ByVal nodeAdded As GleeVertexNodeEventHandler(Of TVertex), ByVal edgeAdded As GleeEdgeEventHandler(Of TVertex, TEdge)) As Graph
            Dim populator As GleeGraphPopulator(Of TVertex, TEdge) = graph.CreateGleePopulator()
            AddHandler populator.NodeAdded, nodeAdded
            AddHandler populator.EdgeAdded, edgeAdded
            populator.Compute()
            Return populator.GleeGraph
        End Function

    End Module

End Namespace
