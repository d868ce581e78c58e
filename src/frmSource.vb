' Lets the user pick a source vertex. On load it fills a sorted combo box with each distinct
' sommetNom found in frmCarte.listeLiens, and OK copies the choice into frmCarte.txtSource before
' closing.
Option Compare Text
Public Class frmSource

    Private Sub frmSource_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim blnNouveau As Boolean = True
        Dim varCmt As Integer = 0

        Me.AcceptButton = btnOK
        Me.CancelButton = btnCancel
        Me.MaximumSize = New Size(276, 158)


        ' Duplicates are skipped by scanning the items already added. Under Option Compare Text,
        ' names that differ only in case count as the same, so only the first spelling met is
        ' kept.
        For Each lienTemp As Object In frmCarte.listeLiens
            blnNouveau = True
            ' varCmt counts the names added; while it is zero the list is empty, so the scan is
            ' skipped.
            If varCmt > 0 Then
                For Each nom As Object In cboChoixSource.Items
                    If nom = lienTemp.sommetNom Then
                        blnNouveau = False
                    End If
                Next
            End If
            If blnNouveau = True Then
                cboChoixSource.Items.Add(lienTemp.sommetNom)


                varCmt = varCmt + 1
            End If
        Next

        cboChoixSource.DisplayMember = "NomSource"
        cboChoixSource.Sorted = True
        ' Sorting makes index 0 the alphabetically first name. With no links the list is empty and
        ' nothing is selected.
        If cboChoixSource.Items.Count > 0 Then cboChoixSource.SelectedIndex = 0

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        frmCarte.txtSource.Text = CStr(cboChoixSource.SelectedItem)
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
