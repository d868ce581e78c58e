<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChemin
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblChoixChemin = New System.Windows.Forms.Label
        Me.cboChoixChemin = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(178, 88)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 17
        Me.btnCancel.Text = "Annuler"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(16, 88)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblChoixChemin
        '
        Me.lblChoixChemin.AutoSize = True
        Me.lblChoixChemin.BackColor = System.Drawing.SystemColors.Info
        Me.lblChoixChemin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChoixChemin.Location = New System.Drawing.Point(16, 13)
        Me.lblChoixChemin.Name = "lblChoixChemin"
        Me.lblChoixChemin.Size = New System.Drawing.Size(185, 13)
        Me.lblChoixChemin.TabIndex = 15
        Me.lblChoixChemin.Text = "Selectionner Un Chemin"
        '
        'cboChoixChemin
        '
        Me.cboChoixChemin.FormattingEnabled = True
        Me.cboChoixChemin.Location = New System.Drawing.Point(16, 48)
        Me.cboChoixChemin.Name = "cboChoixChemin"
        Me.cboChoixChemin.Size = New System.Drawing.Size(237, 21)
        Me.cboChoixChemin.TabIndex = 14
        '
        'frmChemin
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(268, 124)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblChoixChemin)
        Me.Controls.Add(Me.cboChoixChemin)
        Me.MaximizeBox = False
        Me.Name = "frmChemin"
        Me.Text = "Chemin"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblChoixChemin As System.Windows.Forms.Label
    Friend WithEvents cboChoixChemin As System.Windows.Forms.ComboBox
End Class
