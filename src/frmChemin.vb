''' <summary>
''' Reads chemins.txt at load, one path link per line as ID;Source;Destination. It keeps every link
''' and offers each distinct ID once in a sorted combo box, with the first one preselected. OK
''' stores the selected ID as objCheminSel on frmCarte's default instance and appends every link
''' read from the file, whatever its ID, to that form's listeLienChemin. Cancel only closes and
''' leaves frmCarte untouched.
''' </summary>
Public Class frmChemin

    Private listeLiensChemin As New List(Of LienChemin)

    Private Sub frmChemin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' chemins.txt, à côté du programme : un lien de chemin par ligne, ID;Source;Destination
        For Each ligne As String In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "chemins.txt"))
            Dim champs() As String = ligne.Split(";"c)
            listeLiensChemin.Add(New LienChemin With {.ID = champs(0), .Source = champs(1), .Destination = champs(2)})
            If Not cboChoixChemin.Items.Contains(champs(0)) Then cboChoixChemin.Items.Add(champs(0))
        Next
        cboChoixChemin.Sorted = True
        If cboChoixChemin.Items.Count > 0 Then cboChoixChemin.SelectedIndex = 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        frmCarte.objCheminSel = New Chemin With {.ID = CStr(cboChoixChemin.SelectedItem)}
        frmCarte.listeLienChemin.AddRange(listeLiensChemin)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
