' Stand-in for GLEE's viewer control (Microsoft.Glee.GraphViewerGdi.GViewer), which no registry
' serves. No layout engine: it writes each edge of its graph as a line of text, source, target and
' label, in the edge's colour, in bold where the edge is 2 wide.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Microsoft.Glee.GraphViewerGdi

    Public Class GViewer
        Inherits UserControl

        Public AsyncLayout, BackwardEnabled, ForwardEnabled, NavigationVisible, PanButtonPressed, SaveButtonVisible As Boolean
        Public MouseHitDistance, ZoomF, ZoomFraction, ZoomWindowThreshold As Double
        Private graphe As Microsoft.Glee.Drawing.Graph

        Public Property Graph() As Microsoft.Glee.Drawing.Graph
            Get
                Return graphe
            End Get
            Set(ByVal value As Microsoft.Glee.Drawing.Graph)
                graphe = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If graphe Is Nothing Then Return
            Dim y As Integer = 0
            For Each arete As Microsoft.Glee.Drawing.Edge In graphe.Edges
                Using police As New Font(Font, If(arete.Attr.LineWidth = 2, FontStyle.Bold, FontStyle.Regular)), pinceau As New SolidBrush(arete.Attr.Color)
                    e.Graphics.DrawString(arete.Source & " -> " & arete.Target & " : " & arete.Attr.Label, police, pinceau, 0, y)
                    y += police.Height
                End Using
            Next
        End Sub
    End Class

End Namespace
