' Stand-in for GLEE's drawing model (Microsoft.Glee.Drawing), which no registry serves: a graph of
' nodes and edges, each with the attributes that Carte sets. It lays nothing out.
Namespace Microsoft.Glee.Drawing

    Public Enum Style
        Filled
        Dashed
        BoldStyle
    End Enum

    Public Enum Shape
        Ellipse
    End Enum

    Public NotInheritable Class Color
        Public Shared ReadOnly Black As Global.System.Drawing.Color = Global.System.Drawing.Color.Black
        Public Shared ReadOnly GreenYellow As Global.System.Drawing.Color = Global.System.Drawing.Color.GreenYellow
        Public Shared ReadOnly Blue As Global.System.Drawing.Color = Global.System.Drawing.Color.Blue
        Public Shared ReadOnly Red As Global.System.Drawing.Color = Global.System.Drawing.Color.Red
    End Class

    Public Class Attr
        Public Color As Global.System.Drawing.Color
        Public Fillcolor As Global.System.Drawing.Color
        Public Fontcolor As Global.System.Drawing.Color
        Public LineWidth As Integer
        Public Shape As Shape
        Public FontName As String
        Public Fontsize As Integer
        Public Label As String
        Public ReadOnly Styles As New List(Of Style)

        Public Sub AddStyle(ByVal style As Style)
            Styles.Add(style)
        End Sub
    End Class

    Public Class Node
        Public ReadOnly Id As String
        Public ReadOnly Attr As New Attr()

        Public Sub New(ByVal id As String)
            Me.Id = id
        End Sub
    End Class

    Public Class Edge
        Public ReadOnly Source As String
        Public ReadOnly Target As String
        Public ReadOnly Attr As New Attr()

        Public Sub New(ByVal source As String, ByVal target As String)
            Me.Source = source
            Me.Target = target
        End Sub
    End Class

    Public Class Graph
        Public ReadOnly Nodes As New List(Of Node)
        Public ReadOnly Edges As New List(Of Edge)

        Public Function AddNode(ByVal id As String) As Node
            Nodes.Add(New Node(id))
            Return Nodes(Nodes.Count - 1)
        End Function

        ''' <summary>
        ''' Unlike GLEE's Graph.AddEdge, which also creates any missing source or target node, this
        ''' stub only records the edge. Its AddNode likewise never looks for an existing node with
        ''' that id.
        ''' </summary>
        Public Function AddEdge(ByVal source As String, ByVal target As String) As Edge
            Edges.Add(New Edge(source, target))
            Return Edges(Edges.Count - 1)
        End Function
    End Class

End Namespace
