Imports Carte
Imports Microsoft.Glee.Drawing
Imports System.Windows.Forms
Imports Xunit

' Les jobs de Carte, par les formulaires du programme tels qu'il les joint (instances par défaut).
Public Class CarteTests

    Private Function ChargerCarte() As frmCarte
        ' Assigning Nothing to a My.Forms default instance disposes it, so the next access builds
        ' a fresh frmCarte whose Load reads liens.txt again, giving each test new lists and a new
        ' graph.
        Carte.My.Forms.frmCarte = Nothing
        Carte.My.Forms.frmCarte.Show()
        Return Carte.My.Forms.frmCarte
    End Function

    ' Affiche la carte ; reponse répond au dialogue des chemins quand il est ouvert.
    Private Function AfficherCarte(ByVal reponse As Action(Of frmChemin)) As Graph
        ' Idle fires on each idle pass of whatever message loop is pumping, so a modal frmChemin
        ' opened while frmMaCarte is being shown is answered from inside its own loop.
        Dim hdlIdle As EventHandler = Sub(sender, e)
                                          Dim frm As frmChemin = Application.OpenForms.OfType(Of frmChemin)().FirstOrDefault()
                                          If frm IsNot Nothing Then reponse(frm)
                                      End Sub
        AddHandler Application.Idle, hdlIdle
        Carte.My.Forms.frmMaCarte = Nothing
        Carte.My.Forms.frmMaCarte.Show()
        ' Removing the handler once Show returns keeps it from firing during later tests.
        RemoveHandler Application.Idle, hdlIdle
        ' This reads the graph that frmMaCarte is expected to have stored on the default frmCarte.
        Return Carte.My.Forms.frmCarte.grapheVisuel
    End Function

    Private Function Arete(ByVal graphe As Graph, ByVal source As String, ByVal target As String) As Edge
        ' Single throws when no edge or more than one edge matches, so every lookup also checks
        ' that exactly one such edge exists.
        Return graphe.Edges.Single(Function(a) a.Source = source AndAlso a.Target = target)
    End Function

    <Fact>
    Public Sub LeDemarrageChargeLaCarte()
        Dim frm As frmCarte = ChargerCarte()
        Dim dblDistance As Double
        ' Both counts are six because each line of liens.txt becomes exactly one Lien and one
        ' graph edge.
        Assert.Equal(6, frm.listeLiens.Count)
        Assert.Equal(6, frm.objGraph.EdgeCount)
        Assert.True(frm.objFloydWarshall.TryGetDistance("Paris", "Marseille", dblDistance))
        Assert.Equal(780.0, dblDistance)
    End Sub

    <Fact>
    Public Sub OrigineChoisieDansTxtSource()
        Dim frm As frmCarte = ChargerCarte()
        ' frmSource is expected to list Bordeaux, Lyon and Paris. So this lowercase "paris" source
        ' must merge with "Paris", and Lille, which appears only as a destination, must not be
        ' listed.
        frm.listeLiens.Add(New Lien("paris", "Lille", 1))
        Dim frmChoix As New frmSource()
        frmChoix.Show()
        Assert.Equal(New Object() {"Bordeaux", "Lyon", "Paris"}, frmChoix.cboChoixSource.Items.Cast(Of Object)().ToArray())
        ' Index 1 of that sorted list is Lyon, which OK must copy into frmCarte's txtSource.
        frmChoix.cboChoixSource.SelectedIndex = 1
        frmChoix.btnOK.PerformClick()
        Assert.Equal("Lyon", frm.txtSource.Text)
    End Sub

    <Fact>
    Public Sub OrigineSurCarteVide()
        Dim frm As frmCarte = ChargerCarte()
        ' With no links the combo stays empty, and OK must then clear txtSource rather than keep
        ' "Lyon".
        frm.listeLiens.Clear()
        frm.txtSource.Text = "Lyon"
        Dim frmChoix As New frmSource()
        frmChoix.Show()
        Assert.Equal(0, frmChoix.cboChoixSource.Items.Count)
        frmChoix.btnOK.PerformClick()
        Assert.Equal("", frm.txtSource.Text)
    End Sub

    <Fact>
    Public Sub CheminChoisi()
        Dim frm As frmCarte = ChargerCarte()
        Dim frmChoix As New frmChemin()
        frmChoix.Show()
        ' The IDs sort as strings, so "10" would come before "2". Here index 1 is expected to be
        ' ID "2".
        frmChoix.cboChoixChemin.SelectedIndex = 1
        frmChoix.btnOK.PerformClick()
        Assert.Equal("2", frm.objCheminSel.ID)
        ' listeLienChemin holds the links of every path, so the check filters on ID "2" as well as
        ' the endpoints.
        Assert.Contains(frm.listeLienChemin, Function(l) l.ID = "2" AndAlso l.Source = "Paris" AndAlso l.Destination = "Bordeaux")
    End Sub

    <Fact>
    Public Sub LaCarteMontreDistancesEtChemin()
        ChargerCarte()
        ' The dialog preselects the first path, so OK chooses it.
        Dim graphe As Graph = AfficherCarte(Sub(frm) frm.btnOK.PerformClick())
        Assert.Equal(6, graphe.Edges.Count)
        ' The label is the distance written with no decimals, so 780 gives "780". Links of the
        ' chosen path come out red or 2 wide, while Paris to Bordeaux stays blue and 1 wide.
        Assert.Equal("780", Arete(graphe, "Paris", "Marseille").Attr.Label)
        Assert.Equal(Color.Red, Arete(graphe, "Paris", "Lyon").Attr.Color)
        Assert.Equal(2, Arete(graphe, "Lyon", "Marseille").Attr.LineWidth)
        Assert.Equal(Color.Blue, Arete(graphe, "Paris", "Bordeaux").Attr.Color)
        Assert.Equal(1, Arete(graphe, "Paris", "Bordeaux").Attr.LineWidth)
    End Sub

    <Fact>
    Public Sub RèglesDuSurlignage()
        Dim frm As frmCarte = ChargerCarte()
        ' Casse différente : surligné ; sens inverse : pas surligné.
        Dim graphe As Graph = AfficherCarte(Sub(frmChoix)
                                                frmChoix.btnOK.PerformClick()
                                                ' The clear must come after OK, because OK appends
                                                ' every link from chemins.txt; the hand-made links
                                                ' must be in place before frmMaCarte builds the
                                                ' graph.
                                                frm.listeLienChemin.Clear()
                                                frm.listeLienChemin.Add(New LienChemin With {.ID = "1", .Source = "PARIS", .Destination = "lyon"})
                                                frm.listeLienChemin.Add(New LienChemin With {.ID = "1", .Source = "Marseille", .Destination = "Lyon"})
                                            End Sub)
        Assert.Equal(Color.Red, Arete(graphe, "Paris", "Lyon").Attr.Color)
        Assert.Equal(Color.Blue, Arete(graphe, "Lyon", "Marseille").Attr.Color)
        ' Annuler : rien n'est surligné.
        graphe = AfficherCarte(Sub(frmChoix) frmChoix.btnCancel.PerformClick())
        Assert.DoesNotContain(graphe.Edges, Function(a) a.Attr.Color = Color.Red)
    End Sub

End Class
